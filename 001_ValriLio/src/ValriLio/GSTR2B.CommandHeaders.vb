' Maps the name of a clicked command button to one report section, so that later code knows which
' section the form is showing. For that section it sets the section code, the header caption and a
' SELECT over Mastertable with the section's columns. CmndHeader uses the 2A mapping when
' FormFlag2A2B is 1 and the 2B mapping otherwise, then keeps the matched button in XcurrBtn.
Namespace ValriLio
Partial Class GSTR2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the button whose Name matches Curbtn after setting TypeStr, lblHeader.Text and
    ''' CmdStr; an unmatched name changes none of the three and returns Nothing.
    ''' </summary>
    Private Function CmndHeader2A(ByVal Curbtn As String) As Button
        Select Case Curbtn
            Case Btn2AISD.Name
                TypeStr = "ISD"
                lblHeader.Text = "ISD Credits (ISD)"
                ' There is no WHERE clause, so every row of Mastertable is read; the cases differ
                ' only in their column lists.
                CmdStr = "SELECT LBLTITLE,CMONTH,ISITC,PGSTIN,PNAME,CDTYPE,BILLNO,BILLDATE,BILLDATESTR,OISDNO,OISDDATE,OISDDATESTR,TOTALIGST,TOTALCGST,TOTALSGST,TOTALCESS,FILEDSTATUS,AMNDPERIODTXT,AMNDPERIOD,TABID FROM " & Mastertable & ""
                Return Btn2AISD
            Case Btn2AISDA.Name
                TypeStr = "ISDA"
                lblHeader.Text = "Amendments ISD Credits received (ISDA)"
                CmdStr = "SELECT LBLTITLE,CMONTH,OCDTYPE,OBILLNO,OBILLDATE,OBILLDATESTR,ISITC,PGSTIN,PNAME,CDTYPE,BILLNO,BILLDATE,BILLDATESTR,OISDNO,OISDDATE,OISDDATESTR,TOTALIGST,TOTALCGST,TOTALSGST,TOTALCESS,FILEDSTATUS,AMNDPERIODTXT,AMNDPERIOD,TABID FROM " & Mastertable & ""
                Return Btn2AISDA
            Case Btn2ATDS.Name
                TypeStr = "TDS"
                lblHeader.Text = "TDS Credit received (TDS)"
                CmdStr = "SELECT LBLTITLE,CMONTH,PGSTIN,PNAME,ORGAMNDPERIOD,NETVAL,TOTALIGST,TOTALCGST,TOTALSGST,TABID FROM " & Mastertable & ""
                Return Btn2ATDS
            Case Btn2ATDSA.Name
                TypeStr = "TDSA"
                lblHeader.Text = "TDS Credit received (TDSA)"
                CmdStr = "SELECT LBLTITLE,CMONTH,PGSTIN,PNAME,ORGAMNDPERIOD,AMNDPERIOD,NETVAL,TOTALIGST,TOTALCGST,TOTALSGST,TABID FROM " & Mastertable & ""
                Return Btn2ATDSA
            Case Btn2ATCS.Name
                TypeStr = "TCS"
                lblHeader.Text = "TCS Credit received (TCS)"
                CmdStr = "SELECT LBLTITLE,CMONTH,PGSTIN,PNAME,FILEDSTATUS,GROSSVAL,TOTALVAL,NETVAL,TOTALIGST,TOTALCGST,TOTALSGST,TABID FROM " & Mastertable & ""
                Return Btn2ATCS
            Case Btn2AIMPG.Name
                TypeStr = "IMPG"
                lblHeader.Text = "Import of Goods from Overseas on Bill of Entry (IMPG)"
                CmdStr = "SELECT LBLTITLE,CMONTH,ICEDATE,ICEDATESTR,PORTCODE,BILLNO,BILLDATE,BILLDATESTR,NETVAL,TOTALIGST,TOTALCESS,ISAMEND,TABID FROM " & Mastertable & ""
                Return Btn2AIMPG
            Case Btn2AIMPGSEZ.Name
                TypeStr = "IMPGSEZ"
                lblHeader.Text = "Import of Goods from SEZ Units/Developers on Bill of Entry (IMPGSEZ)"
                CmdStr = "SELECT LBLTITLE,CMONTH,PGSTIN,PNAME,ICEDATE,ICEDATESTR,PORTCODE,BILLNO,BILLDATE,BILLDATESTR,NETVAL,TOTALIGST,TOTALCESS,ISAMEND,TABID FROM " & Mastertable & ""
                Return Btn2AIMPGSEZ
        End Select
        Return Nothing
    End Function

    Private Sub CmndHeader(ByVal Curbtn As String)
        Dim tempBtn As Button = Nothing
        ' Any value other than 1, including 0, routes to CmndHeader2B.
        If FormFlag2A2B = 1 Then
            tempBtn = CmndHeader2A(Curbtn)
        Else
            tempBtn = CmndHeader2B(Curbtn)
        End If
        ' Curbtn must name a known button, because the next line needs a button that is not
        ' Nothing.
        XcurrBtn = tempBtn
        ' In the 2A cases this writes back the same name that Select Case matched on, for example
        ' Btn2ATDS.Name, so the button's name does not change.
        XcurrBtn.Name = Curbtn
    End Sub
End Class
End Namespace
