' Fills the invoice list grid DGrdLst for a chosen accounting year. It reads from the shared
' current-year connection, or from a per-year database that it opens and closes itself. When
' DirectFillFlag is set, FillGrid builds a WHERE clause from the condition-string fields and
' passes it to SetDllGridFld on Pnlgrid. Otherwise it runs cmdstr or RetQueryStr through a data
' reader, tests each row in code against the filter combo boxes, and adds the rows that pass with
' UpdtDgRow. Both paths then recompute totals, disable controls, hide rows of parties flagged
' NTVIEWSINV for users whose type is not 1, and sort by date.
Imports mySWTOOL.melraRel.ToolModule
Imports myGTOOL.GstTool
Imports ValriLio.Tool
Imports ValriLio.Transactions

Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appended unchanged after the other conditions on the direct path and after cmdstr on the
    ''' reader path, but not when RetQueryStr is set, so any leading connector must be part of the
    ''' string itself.
    ''' </summary>
    Public MDICondstr As String = ""
    ''' <summary>
    ''' Together with the condition strings below, this is read only by the direct path, which
    ''' concatenates them after the ENTFLAG test in a fixed order; a Nothing or empty fragment adds
    ''' no text.
    ''' </summary>
    Private BTypeCondStr As String
    Private InvTypeCondStr As String
    Private ExFormatCondStr As String
    Private CashCondStr As String 'new bank
    Private PStateCondStr As String
    Private StatusCondStr As String
    Private MonthCondStr As String
    ''' <summary>
    ''' Appended only when AnalysisFlag is positive, like APartyCondStr.
    ''' </summary>
    Private AMonthCondStr As String
    Private APartyCondStr As String
    ''' <summary>
    ''' Chooses the fill path: True builds a query for Pnlgrid, False reads rows and filters them
    ''' here.
    ''' </summary>
    Private DirectFillFlag As Boolean
    ''' <summary>
    ''' Compared with ENTFLAG, on the direct path only.
    ''' </summary>
    Private EntType As Integer

    'filling Grid
    Private cmdstr As String
    ''' <summary>
    ''' OPTPURCHASE turns on a per-row party type lookup; OPTSALES enables the B2C split of the
    ''' export format filter.
    ''' </summary>
    Public OptionFlag As Integer 'which command button is pressed
    ''' <summary>
    ''' True keeps only job expense entries and False excludes them: by TRADACTYPE in SQL on the
    ''' direct path, and by the party TYPE for purchases on the reader path.
    ''' </summary>
    Public JobExpFlag As Boolean
    Public ReadOnly OPTPURCHASE As Integer = 1, OPTSALES As Integer = 2

    ''' <summary>
    ''' Zero turns the analysis filters off; any positive value drops cancelled rows, and the two
    ''' constants below also apply the pending amount and due date filters.
    ''' </summary>
    Public AnalysisFlag As Integer
    Public ReadOnly A_AMTPAYREC As Integer = 1, A_AMTPAYRECDUE As Integer = 2

    'for quick party
    Private xGridRowCnt As Integer
    ''' <summary>
    ''' Appended only on the direct path, after MDICondstr.
    ''' </summary>
    Private QPartyStr As String = ""
    ''' <summary>
    ''' Matched against the PARTY column when the party invoice option is checked; if it is zero,
    ''' only the typed party name can match.
    ''' </summary>
    Private PartyHelpID As Integer

    ''' <summary>
    ''' With the default of -1 the current year is used; on return xGridRowCnt holds the grid's row
    ''' count, hidden rows included.
    ''' </summary>
    Public Sub FillGrid(Optional ByVal xYr As Integer = -1)
        Dim conRGRID As OleDb.OleDbConnection
        Dim ConOpen As Boolean = False
        ' The current year (or -1) uses the shared structY connection, which must not be closed
        ' here. Any other positive year opens its own connection. A year of 0 or below, or a
        ' failed open, leaves the grid unchanged; a failed open also shows the error.
        If xYr = -1 Or xYr = CurrYear Then
            xYr = CurrYear
            conRGRID = structY.Con
            ' SetDllGridFld reads from Pnlgrid.DbSourcePath, so the path must name the same year
            ' as the connection.
            Pnlgrid.DbSourcePath = YEARPATH
            Pnlgrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
        Else
            Try
                If xYr > 0 Then
                    conRGRID = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" _
                                   & GCOMPPATH & "\" & xYr & "\ACCYEAR.MDB" & ";Jet OLEDB:Database Password=" & RegTool.MstrPswd & ";")
                    conRGRID.Open()
                    ConOpen = True
                    Pnlgrid.DbSourcePath = GCOMPPATH & "\" & xYr
                    Pnlgrid.DbSourceFile = GCOMPPATH & "\" & xYr & "\ACCYEAR.MDB"
                Else
                    Exit Sub
                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                Exit Sub
            End Try
        End If

        ' For the GPURCH table, these four columns are unbound and hidden before any rows are
        ' loaded.
        If PSTbName.ToUpper = "GPURCH" Then
            DgGARMFLG.DataPropertyName = "" : DgTOURFLG.DataPropertyName = ""
            DgLOGFLG.DataPropertyName = "" : DgCOURIER.DataPropertyName = ""
            DgGARMFLG.Visible = False
            DgTOURFLG.Visible = False
            DgLOGFLG.Visible = False
            DgCOURIER.Visible = False
        End If

        If DirectFillFlag Then
            Dim xCO As String = ""
            If RetQueryStr = "" Then
                ' Adds the default order only when the source query text has no ORDER; e.g. a
                ' cmdstr without ORDER gives " ORDER BY DATE, BILL".
                xCO = IIf(cmdstr.ToUpper.Trim.IndexOf("ORDER") = -1, " ORDER BY DATE, BILL", "")
            Else
                xCO = IIf(RetQueryStr.ToUpper.Trim.IndexOf("ORDER") = -1, " ORDER BY DATE, BILL", "")
            End If
            '08/01/2007
            DgEXFORMAT.DataPropertyName = "EXFORMAT" : DgCan.DataPropertyName = "CNCLFLG"

            'query str for pnlgrid
            queryStr = " WHERE ENTFLAG=" & EntType
            ' Cancelled entries are dropped in analysis mode, as the reader path does row by row.
            If AnalysisFlag > 0 Then queryStr += " AND CNCLFLG <> 'Y'"
            '25/03/2004--for removing all other Entries excep Job entry!
            If JobExpFlag Then
                queryStr += " AND TRADACTYPE = " & Transactions.T_JOBEXPENSE
            Else
                queryStr += " AND TRADACTYPE <> " & Transactions.T_JOBEXPENSE
            End If

            queryStr += MonthCondStr 'add condition of searching by Month
            queryStr += BTypeCondStr 'add condition of searching by BillType
            queryStr += InvTypeCondStr 'add condition of searching by Inv.Type (Book/Current etc..)
            queryStr += ExFormatCondStr 'Condstr for add condition of searching by ExFormat
            queryStr += CashCondStr 'add condition of searching by Cash (only For Sale Module)
            queryStr += PStateCondStr 'add condition of searching by State 

            queryStr += StatusCondStr 'add condition of searching by Cleared/Not Cleared 
            If AnalysisFlag > 0 Then queryStr += AMonthCondStr
            If AnalysisFlag > 0 Then queryStr += APartyCondStr

            'Condstr to refill Grid for Filtering or Searching by MDI Form
            If MDICondstr.Trim <> "" Then queryStr += MDICondstr 'CondStr from MDI on which Records can be searched!

            If QPartyStr.Trim <> "" Then queryStr += QPartyStr '20/11/2002

            ' This path hands over the data folder and password rather than conRGRID, and the
            ' WHERE clause goes in with the order clause.
            Call SetDllGridFld(Pnlgrid, Pnlgrid.DbSourcePath, queryStr & xCO, RegTool.MstrPswd)
            Call CalLabelTotal()
            Call DisableCtrl()

            ' Each row costs one PARTY lookup on structC.Con; any failure ends the loop silently
            ' and leaves the later rows visible.
            If Val(CurrUserType) <> 1 Then
                Try
                    For xCnt As Integer = 0 To Me.DGrdLst.RowCount - 1
                        If GetValue(structC.Con, "SELECT NTVIEWSINV FROM PARTY WHERE SRNO = " & DGrdLst.Item("DgParty", xCnt).Value, True) = "Y" Then
                            DGrdLst.Rows(xCnt).Visible = False
                        End If
                    Next
                Catch
                End Try
            End If
            'added 
            Try
                ' If sorting fails, the order from the query stands.
                DGrdLst.Sort(DgDATE, System.ComponentModel.ListSortDirection.Ascending)
            Catch ex As Exception

            End Try


        Else 'Sales Purchase Filling Without Query 28/05/2012
            Try
                Dim xcmd As OleDb.OleDbCommand = Nothing
                Dim bsGrid As New BindingSource
                Dim rsGrid As OleDb.OleDbDataReader

                Dim rowCnt As Integer = 0
                Dim ADD_IT As Boolean = False '20/11/2002
                Dim MM As Integer = 0
                Dim CO As String = ""  'for arraging Data in acsending Order
                If RetQueryStr = "" Then
                    CO = IIf(cmdstr.ToUpper.Trim.IndexOf("ORDER") = -1, " ORDER BY DATE, BILL", "")
                    If MDICondstr.Trim <> "" Then
                        ' MDICondstr sits between cmdstr and the order clause, so it must be a
                        ' bare condition fragment.
                        xcmd = New System.Data.OleDb.OleDbCommand(cmdstr & MDICondstr & CO, conRGRID) 'MDI Condstr
                    Else
                        xcmd = New System.Data.OleDb.OleDbCommand(cmdstr & CO, conRGRID)
                    End If
                Else 'taken from Query
                    CO = IIf(RetQueryStr.ToUpper.Trim.IndexOf("ORDER") = -1, " ORDER BY DATE, BILL", "")
                    ' RetQueryStr is executed exactly as given.
                    xcmd = New System.Data.OleDb.OleDbCommand(RetQueryStr, conRGRID)
                End If

                ' The reader is closed in the Finally block even when filtering throws; the outer
                ' Catch then shows the error and the rows added so far stay in the grid.
                rsGrid = xcmd.ExecuteReader
                Try
                ' Clearing first makes each refill replace the grid, which keeps rowCnt equal to
                ' the index of the next new row.
                DGrdLst.Rows.Clear()

                While rsGrid.Read
                    ' Each row starts as accepted, and every later filter runs only while ADD_IT
                    ' is still True, so a row is added only when all active filters pass.
                    ADD_IT = True '20/11/2002
                    '**********************
                    If OptionFlag = OPTPURCHASE Then
                        '29/01/2009
                        Dim xTType As Integer = GetValue(structC.Con, "SELECT TYPE FROM PARTY WHERE SRNO = " & rsGrid!TRADACC, True)
                        ' Purchase rows are classed by the TYPE of their TRADACC party, one PARTY
                        ' lookup per row.
                        If JobExpFlag Then '22/05/2012
                            ADD_IT = IIf(xTType = T_JOBEXPENSE, True, False)
                        Else
                            ADD_IT = IIf(xTType <> T_JOBEXPENSE, True, False)
                        End If
                    End If
                    ' Index 0 means all months, 1 to 12 are single months, and 13 to 16 are
                    ' quarters; a null date throws and drops the row.
                    If ADD_IT And CboMonth.SelectedIndex > 0 Then '20/11/2002
                        Try
                            MM = mySWTOOL.melraRel.ToolModule.GetMon(rsGrid!date, True)
                            If CboMonth.SelectedIndex = 13 Then
                                ADD_IT = IIf(MM = 4 Or MM = 5 Or MM = 6, True, False)
                            ElseIf CboMonth.SelectedIndex = 14 Then
                                ADD_IT = IIf(MM = 7 Or MM = 8 Or MM = 9, True, False)
                            ElseIf CboMonth.SelectedIndex = 15 Then
                                ADD_IT = IIf(MM = 10 Or MM = 11 Or MM = 12, True, False)
                            ElseIf CboMonth.SelectedIndex = 16 Then 'Jan To March
                                ADD_IT = IIf(MM = 1 Or MM = 2 Or MM = 3, True, False)
                            Else
                                ' Indexes 1 to 12 run from April to March: index 1 gives 1+3=4,
                                ' index 9 gives 12, and index 10 gives 10-9=1, since 10-1 exceeds
                                ' 8.
                                ADD_IT = IIf(MM = CboMonth.SelectedIndex + _
                                             IIf(CboMonth.SelectedIndex - 1 > 8, -9, 3), True, False)
                            End If
                        Catch 'Incase dATE IS NULL
                            ADD_IT = False
                        End Try
                    End If
                    ' Bill type and invoice type are compared with the combo index itself, so the
                    ' item order must match the stored codes.
                    If ADD_IT And CboFBType.SelectedIndex > 0 Then ADD_IT = IIf(rsGrid!btype = CboFBType.SelectedIndex, True, False)
                    If ADD_IT And CboFInvType.SelectedIndex > 0 Then ADD_IT = IIf(rsGrid!INVCTYPE = CboFInvType.SelectedIndex, True, False)
                    '21/11/2002
                    If ADD_IT And CboFExFormat.SelectedIndex > 0 Then
                        ' For sales with index 3 or 4, only B2C rows outside the InvoiceQ,
                        ' JobWorkQ, GSTDelQ and DeliveryQ types qualify. Index 4 keeps btype 1, or
                        ' btype 2 with AMOUNT up to 250000; index 3 keeps btype 2 above it. E.g.
                        ' btype 2 at 300000 shows only under index 3.
                        If OptionFlag = OPTSALES And (CboFExFormat.SelectedIndex = 3 Or CboFExFormat.SelectedIndex = 4) Then
                            If rsGrid!EXFORMAT = "B2C" Then
                                If rsGrid!InvcType <> ActInvType.InvoiceQ And rsGrid!InvcType <> ActInvType.JobWorkQ And _
                                    rsGrid!InvcType <> ActInvType.GSTDelQ And rsGrid!InvcType <> ActInvType.DeliveryQ Then
                                    If CboFExFormat.SelectedIndex = 4 Then
                                        ADD_IT = IIf(rsGrid!btype = 1 Or (rsGrid!btype = 2 And rsGrid!AMOUNT <= 250000), True, False)
                                    Else
                                        ADD_IT = IIf(rsGrid!btype = 2 And rsGrid!AMOUNT > 250000, True, False)
                                    End If
                                Else
                                    ADD_IT = False
                                End If
                            Else
                                ADD_IT = False
                            End If
                        Else
                            ' All other cases match EXFORMAT against the combo's text.
                            ADD_IT = IIf(rsGrid!EXFORMAT = CboFExFormat.Text, True, False)
                        End If
                    End If
                    ' Index 1 keeps rows with a positive CLINK, index 2 keeps rows where CLINK is
                    ' zero.
                    If ADD_IT And CboCLink.SelectedIndex > 0 Then ADD_IT = IIf((CboCLink.SelectedIndex = 1 And rsGrid!CLINK > 0) Or (CboCLink.SelectedIndex = 2 And rsGrid!CLINK = 0), True, False)
                    If ADD_IT And CboFPState.SelectedIndex > 0 Then ADD_IT = IIf(rsGrid!PSTATE = CboFPState.Text, True, False)
                    With Me
                        ' Applied only when a party id or a party name is given.
                        If ADD_IT And .rdSelectPartyInvoice.Checked And (PartyHelpID > 0 Or .txtAInvParty.Text.Trim <> "") Then
                            Try
                                ' A row matches on either the party id or the typed party name. If
                                ' the comparison throws, the row is left out.
                                ADD_IT = IIf(rsGrid!PARTY = PartyHelpID Or rsGrid!PARTYNM.ToString.Trim = .txtAInvParty.Text.Trim, True, False)
                            Catch
                                ADD_IT = False
                            End Try
                        End If
                    End With

                    If ADD_IT And AnalysisFlag > 0 Then
                        If rsGrid!CNCLFLG.ToString = "Y" Then
                            ADD_IT = False
                        Else
                            ' In both amount modes, rows with nothing pending (zero or negative
                            ' PENDAMT) are dropped.
                            If rsGrid!PENDAMT <= 0 And (AnalysisFlag = A_AMTPAYREC Or AnalysisFlag = A_AMTPAYRECDUE) Then
                                ADD_IT = False
                            ElseIf AnalysisFlag = A_AMTPAYREC Or AnalysisFlag = A_AMTPAYRECDUE Then
                                ' The cutoff is DtUptoIntDate if filled, else today. Due index 1,
                                ' or the due mode, keeps a positive day difference from Due to the
                                ' cutoff; index 2 keeps zero or negative. A blank Due leaves the
                                ' row in.
                                If cboDue.SelectedIndex = 1 Or AnalysisFlag = A_AMTPAYRECDUE Then
                                    If rsGrid!Due.ToString.Trim <> "" Then
                                        Dim xDays As Integer = 0
                                        If Not DtUptoIntDate.IsBlankDate("", False) Then
                                            xDays = MyGetDayDiff(rsGrid!Due, DtUptoIntDate.SetDateInSaveFormat, True)
                                        Else
                                            xDays = GstTool.MyGetDayDiff(rsGrid!Due, DateTodayStr, True)
                                        End If
                                        If xDays > 0 Then
                                            ADD_IT = True
                                        Else
                                            ADD_IT = False
                                        End If
                                    End If
                                ElseIf cboDue.SelectedIndex = 2 Then
                                    If rsGrid!Due.ToString.Trim <> "" Then
                                        Dim xDays As Integer = 0
                                        If Not DtUptoIntDate.IsBlankDate("", False) Then
                                            xDays = MyGetDayDiff(rsGrid!Due, DtUptoIntDate.SetDateInSaveFormat, True)
                                        Else
                                            xDays = GstTool.MyGetDayDiff(rsGrid!Due, DateTodayStr, True)
                                        End If
                                        If xDays > 0 Then
                                            ADD_IT = False
                                        Else
                                            ADD_IT = True
                                        End If
                                    End If
                                End If

                            End If
                            ' The clearing status filter applies only inside the analysis branch.
                            If ADD_IT Then 'only for Not All Option
                                '09/12/2006
                                If ADD_IT And CboClrSt.SelectedIndex > 0 Then ADD_IT = IIf(rsGrid!STATUS = CboClrSt.SelectedIndex, True, False)  'CODE UPDATED FOR SHOWING ONLY BALANCE DUE 
                            End If
                            ' Uses the same month and quarter index mapping as CboMonth.
                            If ADD_IT And CboAMonth.SelectedIndex > 0 Then
                                MM = mySWTOOL.melraRel.ToolModule.GetMon(rsGrid!date, True)
                                If CboAMonth.SelectedIndex = 13 Then
                                    ADD_IT = IIf(MM = 4 Or MM = 5 Or MM = 6, True, False)
                                ElseIf CboAMonth.SelectedIndex = 14 Then
                                    ADD_IT = IIf(MM = 7 Or MM = 8 Or MM = 9, True, False)
                                ElseIf CboAMonth.SelectedIndex = 15 Then
                                    ADD_IT = IIf(MM = 10 Or MM = 11 Or MM = 12, True, False)
                                ElseIf CboAMonth.SelectedIndex = 16 Then 'Jan To March
                                    ADD_IT = IIf(MM = 1 Or MM = 2 Or MM = 3, True, False)
                                Else
                                    ADD_IT = IIf(MM = CboAMonth.SelectedIndex + _
                                                 IIf(CboAMonth.SelectedIndex - 1 > 8, -9, 3), True, False)
                                End If
                            End If
                            If ADD_IT And RdASelParty.Checked And TxtAParty.Text.Trim <> "" Then
                                ' The selected party's id is taken from the last element of
                                ' TxtAParty.HelpValues.
                                ADD_IT = IIf(rsGrid!Party = TxtAParty.HelpValues(TxtAParty.HelpValues.Length - 1), True, False)
                            End If
                        End If
                    End If
                    If ADD_IT Then 'If the Conditions are OK
                        'Added 20/11/2002 PreviousVersion
                        DGrdLst.Rows.Add(1)
                        ' The empty row is added first so that UpdtDgRow can fill it at index
                        ' rowCnt.
                        UpdtDgRow(rowCnt, rsGrid)

                        rowCnt = rowCnt + 1
                    End If
                End While
                Finally
                rsGrid.Close()
                End Try
                xcmd.Dispose()

                'Added 20/11/2002
                Call CalLabelTotal()
                Call DisableCtrl()
                '09/12/2006

                If Val(CurrUserType) <> 1 Then
                    Try
                        For rowCnt = 0 To Me.DGrdLst.RowCount - 1
                            If GetValue(structC.Con, "SELECT NTVIEWSINV FROM PARTY WHERE SRNO = " & DGrdLst.Item("DgParty", rowCnt).Value, True) = "Y" Then
                                DGrdLst.Rows(rowCnt).Visible = False
                            End If
                        Next
                    Catch
                    End Try
                End If
                'added 
                Try
                    DGrdLst.Sort(DgDATE, System.ComponentModel.ListSortDirection.Ascending)
                Catch ex As Exception

                End Try

            Catch ex As Exception
                'Added 20/11/2002
                MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            End Try
        End If
        ' Only a connection opened in this call is closed; the shared structY connection stays
        ' open.
        If ConOpen Then conRGRID.Close()
        xGridRowCnt = DGrdLst.RowCount

        If DemoFlag Then
            If xGridRowCnt > MaxDemoRowCount Then
                ' Rows are hidden, not removed: with a limit of 50 and 80 rows, rows 50 to 79 are
                ' hidden and xGridRowCnt stays 80.
                For rowCnt As Integer = MaxDemoRowCount To xGridRowCnt - 1
                    Try
                        DGrdLst.Rows(rowCnt).Visible = False
                    Catch
                    End Try
                Next
                MsgBox("You can not view more Invoices in demo !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                DGrdLst.Focus()
            End If
        End If
    End Sub

End Class
End Namespace
