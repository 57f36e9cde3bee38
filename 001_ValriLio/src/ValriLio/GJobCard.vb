Imports System.Data.OleDb
Imports mySWTOOL.melraRel.Mydate1
Imports mySWTOOL.melraRel.MyHelpTextBox

Namespace ValriLio
''' <summary>
''' Job card (MDISAcc's JOB CARD): JOB ENTRY (DetGridFlag False) keeps the year's jobs in JOBCARD
''' (date, party, the job, its amount, status and remark; New / Save / Remove); JOB ANALYSIS
''' (DetGridFlag True) lists them, all or of the status chosen, with the days each has been open and
''' the totals, printed through PrintOpt (PrintJobCard).
''' </summary>
Public Class GJobCard
    Inherits System.Windows.Forms.Form

    Public DetGridFlag As Boolean
    Friend LblTitle As New Label
    Friend DtDate As New MyDate
    Friend TxtParty As New MyHelpBox With {.ReadOnly = True, .DbSourceType = mySWTOOL.melraRel.DbSrcTy.ACCYEAR, .DbSourceFile = "ACCYEAR.mdb", .DbTableName = "BALANCE",
        .DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}, .DbFieldWidth = New Integer() {400, 150, 120, 1, 1}, .DbGridHeadText = New String() {"A/C", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}}
    Friend TxtJob As New TextBox, TxtAmount As New TextBox, TxtRemark As New TextBox
    Friend CboStatus As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents CboShow As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents DgJobs As New DataGridView
    Friend WithEvents BtnNew As New Button With {.Text = "&New"}, Btnsave As New Button With {.Text = "&Save"}, BtnRem As New Button With {.Text = "&Remove"}
    Friend WithEvents BtnProceed As New Button, btn_exit As New Button
    ' The SRNO of the job on screen (0: a new one).
    Private JobId As Integer
    Private ReadOnly Status() As String = {"PENDING", "IN PROCESS", "COMPLETED"}

    Public Sub New()
        RepForm.Lay(Me, LblTitle, New Object() {"Date", DtDate, "Party", TxtParty, "Job", TxtJob, "Amount", TxtAmount, "Status", CboStatus, "Remark", TxtRemark, "Show", CboShow}, BtnProceed, btn_exit)
        CboStatus.Items.AddRange(Status) : CboShow.Items.Add("ALL") : CboShow.Items.AddRange(Status)
        DgJobs.SetBounds(465, 40, 290, ClientSize.Height - 50) : DgJobs.AllowUserToAddRows = False : DgJobs.ReadOnly = True : DgJobs.RowHeadersVisible = False
        DgJobs.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        For Each xCol In {"DATE", "PARTY", "JOB", "AMOUNT", "STATUS", "DAYS", "REMARK", "SRNO"} : DgJobs.Columns.Add("Dg" & xCol, xCol) : Next
        DgJobs.Columns("DgSRNO").Visible = False
        BtnNew.SetBounds(120, BtnProceed.Top, 70, 30) : Btnsave.SetBounds(195, BtnProceed.Top, 70, 30) : BtnRem.SetBounds(270, BtnProceed.Top, 70, 30)
        Controls.AddRange(New Control() {DgJobs, BtnNew, Btnsave, BtnRem})
        ClientSize = New System.Drawing.Size(760, ClientSize.Height)
        LblTitle.Width = ClientSize.Width
    End Sub

    Private Sub GJobCard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        LblTitle.Text = IIf(DetGridFlag, "JOB ANALYSIS", "JOB ENTRY") : Text = LblTitle.Text
        TxtParty.DbSourcePath = YEARPATH
        For Each xCtl As Control In New Control() {BtnNew, Btnsave, BtnRem}
            xCtl.Visible = Not DetGridFlag
        Next
        BtnProceed.Text = IIf(DetGridFlag, "&Proceed", "&Print")
        CboShow.SelectedIndex = 0
        BtnNew_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The jobs of the status chosen under Show (ALL: every job) in the grid, in date order.
    ''' </summary>
    Private Sub FillJobs()
        DgJobs.Rows.Clear()
        Dim xCmd As New OleDbCommand("SELECT [DATE], PARTYNM, JOB, AMOUNT, STATUS, REMARK, SRNO FROM JOBCARD" & IIf(CboShow.SelectedIndex > 0, " WHERE STATUS = ?", "") & " ORDER BY [DATE], SRNO", structY.Con)
        If CboShow.SelectedIndex > 0 Then xCmd.Parameters.AddWithValue("@S", CboShow.Text)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xDays As String = IIf(xDr("STATUS") & "" = "COMPLETED", "", CStr(Math.Max(GstTool.MyGetDayDiff(xDr("DATE") & "", Tool.DateTodayStr, True), 0)))
            DgJobs.Rows.Add(SetDateInShowFormat(xDr("DATE") & ""), xDr("PARTYNM") & "", xDr("JOB") & "", Format(Val(xDr("AMOUNT") & ""), "0.00"), xDr("STATUS") & "", xDays, xDr("REMARK") & "", xDr("SRNO"))
        End While
        DisposeCmd(xCmd, xDr, Nothing)
    End Sub

    Private Sub CboShow_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboShow.SelectedIndexChanged
        FillJobs()
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        JobId = 0
        DtDate.Text = Format(Now, "dd/MM/yyyy") : TxtParty.Text = "" : TxtJob.Text = "" : TxtAmount.Text = "" : TxtRemark.Text = ""
        CboStatus.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The job picked in the grid comes on screen to be modified.
    ''' </summary>
    Private Sub DgJobs_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgJobs.CellDoubleClick
        If IsNothing(DgJobs.CurrentRow) Or DetGridFlag Then Exit Sub
        JobId = Val(DgJobs.CurrentRow.Cells("DgSRNO").Value & "")
        Dim xCmd As New OleDbCommand("SELECT [DATE], PARTY, JOB, AMOUNT, STATUS, REMARK FROM JOBCARD WHERE SRNO = ?", structY.Con)
        xCmd.Parameters.AddWithValue("@J", JobId)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        If xDr.Read Then
            DtDate.Text = SetDateInShowFormat(xDr("DATE") & "") : TxtParty.SetHelpValue(Val(xDr("PARTY") & ""))
            TxtJob.Text = xDr("JOB") & "" : TxtAmount.Text = Val(xDr("AMOUNT") & "") : TxtRemark.Text = xDr("REMARK") & ""
            CboStatus.SelectedIndex = Math.Max(Array.IndexOf(Status, xDr("STATUS") & ""), 0)
        End If
        DisposeCmd(xCmd, xDr, Nothing)
    End Sub

    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        If DtDate.IsBlankDate() Then MsgBox("PLEASE ENTER THE DATE !", MsgBoxStyle.Information) : DtDate.Focus() : Exit Sub
        If TxtJob.Text.Trim = "" Then MsgBox("PLEASE ENTER THE JOB !", MsgBoxStyle.Information) : TxtJob.Focus() : Exit Sub
        Dim xParty As Integer = If(TxtParty.Text.Trim = "" OrElse IsNothing(TxtParty.HelpValues), 0, Val(TxtParty.HelpValues(TxtParty.DbFieldNames.Length - 1) & ""))
        If JobId = 0 Then
            JobId = GetNextId(structY.Con, "JOBCARD", -1)
            DBQueryP(structY.Con, "INSERT INTO JOBCARD (SRNO) VALUES (?)", JobId)
        End If
        DBQueryP(structY.Con, "UPDATE JOBCARD SET [DATE] = ?, PARTY = ?, PARTYNM = ?, JOB = ?, AMOUNT = ?, STATUS = ?, REMARK = ? WHERE SRNO = ?",
                 DtDate.SetDateInSaveFormat, xParty, IIf(xParty > 0, TxtParty.Text.Trim, ""), TxtJob.Text.Trim, Val(TxtAmount.Text), CboStatus.Text, TxtRemark.Text.Trim, JobId)
        FillJobs()
        BtnNew_Click(sender, e)
    End Sub

    Private Sub BtnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        If IsNothing(DgJobs.CurrentRow) Then Exit Sub
        If MsgBox("REMOVE THIS JOB ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        DBQueryP(structY.Con, "DELETE FROM JOBCARD WHERE SRNO = ?", Val(DgJobs.CurrentRow.Cells("DgSRNO").Value & ""))
        FillJobs()
        BtnNew_Click(sender, e)
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        ViewReport(PRN_JOBCARD, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' The jobs of the grid (the status chosen under Show) with the total amount, into plbs.filestr.
    ''' </summary>
    Public Sub PrintJobCard()
        FillJobs()
        Dim xRows As New List(Of String()), xTot As Double
        For R As Integer = 0 To DgJobs.RowCount - 1
            Dim xRow(6) As String
            For I As Integer = 0 To 6 : xRow(I) = DgJobs.Rows(R).Cells(I).Value & "" : Next
            xRows.Add(xRow)
            xTot += Val(xRow(3))
        Next
        plbs.filestr = RepForm.Report({"JOB CARD : " & CboShow.Text}, {"DATE", "PARTY", "JOB", "AMOUNT", "STATUS", "DAYS", "REMARK"}, {10, 24, 30, -12, 10, -5, 20},
                                     xRows, {"", "TOTAL : " & xRows.Count & " JOBS", "", Format(xTot, "0.00"), "", "", ""})
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub
End Class
End Namespace
