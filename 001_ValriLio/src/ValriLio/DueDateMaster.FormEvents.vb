Namespace ValriLio
Partial Public Class DueDateMaster
    Inherits System.Windows.Forms.Form

    Private Sub DueDateMaster_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If FrmFlag = TRANSACTION Then
            MDISAcc.ToolStrip2.Visible = True
            MDISAcc.ToolStripOnline.ShowDropDown()
            MDISAcc.GSTDUEDATEToolStripMenuItem.Select()
        Else
            If MDISAcc.Visible Then
            Else
                Login.Show() 'if login screen is not display on form close that time it will pop up...24 july 2017
            End If
        End If
    End Sub

    Private Sub DueDateMaster_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape and Alt+F4 are both routed through the close button.
        If (e.Alt And e.KeyCode = Keys.F4) Or e.KeyCode = Keys.Escape Then
            e.Handled = True
            BtnClose_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            btnSaveComposite_Click(sender, e)
        End If
    End Sub

    Private Sub DueDateMaster_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' AssId and CYear are always reset to the current company and year, so values a caller
        ' sets before showing the form are replaced.
        SetFrmLocation(Me, -1, -1, -1, True) : AssId = CompanyID : CYear = CurrYear
        If IsNothing(CompArr) Then SetCompArr(AssId)
        txtPartyName.Text = CompArr(CNAME) : txtPartyGSTIN.Text = CompArr(CGSTNO) : TxtPartyState.Text = CompArr(CSTATE)
        AssTypeFlag = CompArr(CCTYPEID)
        ' A composite registration ("Y") selects index 9 and any other value selects 1, replacing
        ' the type read from CompArr. In the TRANSACTION path the flag comes from CompArr.
        ' Otherwise it comes from the row selected in the Company grid, and with no selected row
        ' the CCTYPEID value stays.
        If FrmFlag = TRANSACTION Then AssTypeFlag = IIf(CompArr(CREGCOMPOSITE) = "Y", 9, 1) Else If Not IsNothing(Company.DgCmpList.CurrentRow) Then AssTypeFlag = IIf(GetValue(structCQ.Con, "SELECT GTYPE FROM COMPANY WHERE SRNO=" & Company.DgCmpList.CurrentRow.Cells("DGSRNO").Value, True) = "Y", 9, 1)
        ' The type is fixed before ShowRecord runs, and the panel is then disabled so it cannot be
        ' changed.
        cmbAssType.SelectedIndex = IIf(AssTypeFlag = 1, 1, 2) : ShowRecord() : pnlAssType.Enabled = False : cmbAssType.Focus()
    End Sub

    Private Sub btnSaveComposite_Click(sender As Object, e As EventArgs) Handles btnSaveComposite.Click
        ' Saving always closes the form afterwards, whether started by F10 or the button.
        SaveRecord() : BtnClose_Click(sender, e)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub Default_KeyDown(sender As Object, e As KeyEventArgs) Handles RdMonthly.KeyDown, RdQrt.KeyDown, cmbAssType.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Index 1 (regular) shows the GSTR-1/3B/ITC-04 dates, index 2 (composite) the CMP-08 ones.
    ''' </summary>
    Private Sub cmbAssType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAssType.SelectedIndexChanged
        pnlRegular.Visible = (cmbAssType.SelectedIndex = 1)
        pnlComposite.Visible = (cmbAssType.SelectedIndex = 2)
        AssTypeFlag = IIf(cmbAssType.SelectedIndex = 2, 9, 1)
    End Sub

    ''' <summary>
    ''' Shows the dates saved in AMASTER for this year and assessee (the ...STR columns SaveRecord
    ''' writes) and the monthly/quarterly choice.
    ''' </summary>
    Private Sub ShowRecord()
        Cmd = New OleDb.OleDbCommand("SELECT * FROM AMASTER WHERE CYEAR=" & CYear & " AND ASSID=" & AssId, structCQ.Con)
        dr = Cmd.ExecuteReader
        If dr.Read Then
            For Each xPair As String() In DueDateFields()
                Try
                    CType(Me.Controls.Find(xPair(0), True)(0), mySWTOOL.melraRel.Mydate1.MyDate).Text = dr(xPair(1) & "STR").ToString
                Catch
                End Try
            Next
            If dr("RETFLAG").ToString = "Q" Then RdQrt.Checked = True Else RdMonthly.Checked = True
        End If
        DisposeCmd(Cmd, dr, Nothing)
    End Sub

    ''' <summary>
    ''' The date boxes and the AMASTER columns they are saved in.
    ''' </summary>
    Private Function DueDateFields() As ArrayList
        Dim xList As New ArrayList
        For i As Integer = 1 To 12
            xList.Add(New String() {"dt1Due" & i, "G1DT" & i})
            xList.Add(New String() {"dt3BDue" & i, "G3BDT" & i})
        Next
        For i As Integer = 1 To 4
            xList.Add(New String() {"dtITC4DueQ" & i, "ITC4Q" & i})
            xList.Add(New String() {"dtCmp08DueQ" & i, "CMP08Q" & i})
        Next
        xList.Add(New String() {"dt1Due13", "GANNUALDT"})
        xList.Add(New String() {"dt1Due14", "GAUDITDT"})
        xList.Add(New String() {"dtCmp08Anl", "GANNUALDT"})
        Return xList
    End Function

    ''' <summary>
    ''' Fills the statutory due dates of the year: GSTR-1 on the 11th and GSTR-3B on the 20th of
    ''' the next month (quarterly: the 13th and 22nd after the quarter's last month), ITC-04 and
    ''' CMP-08 on the 25th and 18th after each quarter, the annual returns on 31 December and
    ''' 30 April of the next year.
    ''' </summary>
    Private Sub btnAutoFillDateComposite_Click(sender As Object, e As EventArgs) Handles btnAutoFillDateComposite.Click
        For i As Integer = 1 To 12
            Dim xNext As Date = DateSerial(CYear, i + 4, 1)
            Dim xQtrEnd As Boolean = (i Mod 3 = 0)
            CType(Me.Controls.Find("dt1Due" & i, True)(0), mySWTOOL.melraRel.Mydate1.MyDate).SetDateInShowFormat(IIf(RdQrt.Checked And Not xQtrEnd, "", Format(xNext, "yyyyMM") & IIf(RdQrt.Checked, "13", "11")), False)
            CType(Me.Controls.Find("dt3BDue" & i, True)(0), mySWTOOL.melraRel.Mydate1.MyDate).SetDateInShowFormat(IIf(RdQrt.Checked And Not xQtrEnd, "", Format(xNext, "yyyyMM") & IIf(RdQrt.Checked, "22", "20")), False)
        Next
        For q As Integer = 1 To 4
            Dim xNext As Date = DateSerial(CYear, q * 3 + 4, 1)
            CType(Me.Controls.Find("dtITC4DueQ" & q, True)(0), mySWTOOL.melraRel.Mydate1.MyDate).SetDateInShowFormat(Format(xNext, "yyyyMM") & "25", False)
            CType(Me.Controls.Find("dtCmp08DueQ" & q, True)(0), mySWTOOL.melraRel.Mydate1.MyDate).SetDateInShowFormat(Format(xNext, "yyyyMM") & "18", False)
        Next
        dt1Due13.SetDateInShowFormat((CYear + 1) & "1231", False)
        dt1Due14.SetDateInShowFormat((CYear + 1) & "1231", False)
        dtCmp08Anl.SetDateInShowFormat((CYear + 1) & "0430", False)
    End Sub


End Class
End Namespace
