' A form for viewing and editing the filing status of GST returns for one assessee and financial
' year. On load it takes the assessee and year from the caller, or from the global company values,
' and fills the party fields. The type and period combos decide which edit panel is shown. Proceed
' finds the GRETURN row for the assessee, year and period and keeps its key in TabId. It then
' loads each return's status, date and ARN into the controls listed by ReturnFields. Save writes
' the same controls back to that row, using the TabId and CurMonth left by the last Proceed.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports myGTOOL.Tools
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.ComponentModel.Design
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GlobalSummary
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbGSTR9A As ComboBox
    Friend WithEvents dt9A As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents pnlProgressbar As Panel
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents PrgLbl As Label
    Friend WithEvents TxtPartyState As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PnlAllData As Panel
    Friend WithEvents BtnReset As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnQSumm2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnExcelSummary As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnViewGReturn22 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnBulkRetUpdate As Button
    Friend WithEvents cmbMQ As ComboBox
    Friend WithEvents lblQ As Label
    Friend WithEvents chkSelectAll As CheckBox
    Friend WithEvents btnRS2 As Button
    Friend WithEvents pnlRegularChk As Panel
    Friend WithEvents chkRegAll As CheckBox
    Friend WithEvents ChkGSTR2 As CheckBox
    Friend WithEvents ChkGSTR2A As CheckBox
    Friend WithEvents ChkGSTR1A As CheckBox
    Friend WithEvents ChkGSTR3B As CheckBox
    Friend WithEvents ChkGSTR1 As CheckBox
    Friend WithEvents ChkGSTR3 As CheckBox
    Friend WithEvents DgASSDetail As DataGridView
    Friend WithEvents DgAllData As DataGridView
    Friend WithEvents lblCancelDt As Label
    Friend WithEvents MyButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtSearchAss As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label54 As Label
    Friend WithEvents btnUpdtGSTRReturn As Button
    Friend WithEvents lblTotAss As Label
    Friend WithEvents BtnAModify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnAssback As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblAllData As Label
    Friend WithEvents Label180 As Label
    Friend WithEvents Label181 As Label
    Friend WithEvents btnDataProceed As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnRefAss As Button
    Friend WithEvents lblRegDt As Label

    Dim xAssRetPeriod As String
    Dim CmdStr As String
    Dim RetQuery As String
    Dim Cmd As OleDbCommand
    Dim Dr As OleDbDataReader
    Dim CurMonth As Int32
    Dim AssName As String
    Dim AssGSTIN As String
    Dim AssState As String
    Dim AssTypeFlag As String
    Dim AssStatus As String
    Dim AssEmail As String
    Dim AssMobile As String
    Dim AssFileNo As String
    Dim AssTradeName As String
    ''' <summary>
    ''' CYear, AssId and xCurMonth can be set by the caller before the form loads; a value of 0
    ''' means the load handler picks the default.
    ''' </summary>
    Public CYear As Int32
    Public AssId As Int32
    ''' <summary>
    ''' Key of the GRETURN row for the period last opened by Proceed; 0 means no row exists yet, so
    ''' Save inserts one.
    ''' </summary>
    Dim TabId As Int32
    Public xCurMonth As Int32
    Dim AssYrCondStr As String

    Private Sub GlobalSummary_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        ' Zero is treated as unset and replaced by the current company and year.
        If AssId = 0 Then AssId = CompanyID
        If CYear = 0 Then CYear = CurrYear
        If IsNothing(CompArr) Then SetCompArr(AssId)
        txtPartyName.Text = CompArr(CNAME) : txtPartyGSTIN.Text = CompArr(CGSTNO)
        ' A composite company ("Y") selects entry 2, any other selects entry 1; Save maps these
        ' back to ASSTYPE 9 and 1.
        cmbAssType.SelectedIndex = IIf(CompArr(CREGCOMPOSITE) = "Y", 2, 1)
        ' A non-positive xCurMonth falls back to entry 1, since entry 0 is treated as no period by
        ' Proceed.
        cmbMonthly.SelectedIndex = IIf(xCurMonth > 0, xCurMonth, 1)
        pnlReturnModify.Visible = False
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub Default_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbAssType.KeyDown, cmbGSTR1.KeyDown, cmbGSTR3B.KeyDown, cmbGSTR4.KeyDown, cmbGSTR9.KeyDown, cmbGSTR9C.KeyDown, cmbITC4.KeyDown, cmbMonthly.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Regular assessees file GSTR-1/3B, composite ones GSTR-4, CMP-08 and ITC-04; the annual
    ''' returns (GSTR-9/9C) are edited for "Annual".
    ''' </summary>
    Private Sub cmbAssType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAssType.SelectedIndexChanged, cmbMonthly.SelectedIndexChanged
        ' The annual choice is taken to be the last entry. Its index also becomes CMONTH in
        ' Proceed, so annual is stored as 13 only when the list has 14 entries (index 0 plus 13).
        Dim xAnnual As Boolean = (cmbMonthly.SelectedIndex = cmbMonthly.Items.Count - 1)
        ' Only the annual panel shows for the annual period, whatever the type; a type of index 0
        ' shows no type panel.
        pnlRegularEdit.Visible = (cmbAssType.SelectedIndex = 1) And Not xAnnual
        pnlCompositeEdit.Visible = (cmbAssType.SelectedIndex = 2) And Not xAnnual
        PnlAnnualEdit.Visible = xAnnual
    End Sub

    ' A return is dated and numbered only once it is filed.
    Private Sub cmbGSTR9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGSTR9.SelectedIndexChanged
        dt9.Enabled = (cmbGSTR9.Text = "Filed") : txtARNG9.Enabled = dt9.Enabled
    End Sub

    Private Sub cmbGSTR9C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGSTR9C.SelectedIndexChanged
        dt9C.Enabled = (cmbGSTR9C.Text = "Filed") : txtARNG9C.Enabled = dt9C.Enabled
    End Sub

    ' Status combo, date box, ARN box and the GRETURN columns they are kept in.
    Private Function ReturnFields() As Object()()
        ' Each row holds the status combo, date box, ARN box, status column, date column (its
        ' "STR" variant holds the shown text) and ARN column. Both Proceed and Save walk these
        ' rows, so a new return needs only a row here plus matching GRETURN columns.
        Return New Object()() {New Object() {cmbGSTR1, dt1, txtARNG1, "GRETSTATUS1", "D1", "ARN1"}, New Object() {cmbGSTR3B, dt3B, txtARNG3B, "GRETSTATUS3B", "D3B", "ARN3B"},
            New Object() {cmbGSTR4, dt4, txtARNG4, "GRETSTATUS4", "D4", "ARN4"}, New Object() {cmbITC4, dtITC4, txtARNITC4, "GRETSTATUSITC4", "DITC4", "ARNITC4"},
            New Object() {cmbGSTR9, dt9, txtARNG9, "GRETSTATUS9", "D9", "ARN9"}, New Object() {cmbGSTR9C, dt9C, txtARNG9C, "GRETSTATUS9C", "D9C", "ARN9C"}}
    End Function

    ''' <summary>
    ''' Shows the return status of the chosen month (GRETURN row of this assessee and year, CMONTH
    ''' 13 for the annual returns) for editing.
    ''' </summary>
    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        ' Index 0 counts as no period chosen.
        If cmbMonthly.SelectedIndex < 1 Then MsgBox("Please select the period !", MsgBoxStyle.Information) : Exit Sub
        CurMonth = cmbMonthly.SelectedIndex
        ' Val turns a missing row into 0, which leaves TabId at 0 for Save to insert.
        TabId = Val(GetValue(structCQ.Con, "SELECT TABID FROM GRETURN WHERE CYEAR=" & CYear & " AND ASSID=" & AssId & " AND CMONTH=" & CurMonth, False))
        For Each xFld As Object() In ReturnFields()
            ' Every return is cleared first, so a period without a row does not keep the previous
            ' period's values.
            CType(xFld(0), ComboBox).SelectedIndex = 0 : CType(xFld(1), mySWTOOL.melraRel.Mydate1.MyDate).Text = "" : CType(xFld(2), Control).Text = ""
        Next
        If TabId > 0 Then
            Cmd = New OleDbCommand("SELECT * FROM GRETURN WHERE TABID=" & TabId, structCQ.Con)
            Dr = Cmd.ExecuteReader
            If Dr.Read Then
                For Each xFld As Object() In ReturnFields()
                    ' IndexOf gives -1 for a stored status not in the list, and Math.Max turns
                    ' that into entry 0.
                    CType(xFld(0), ComboBox).SelectedIndex = Math.Max(0, CType(xFld(0), ComboBox).Items.IndexOf(Dr(xFld(3)).ToString))
                    ' The date is restored from the text column, not the numeric one Save also
                    ' fills.
                    CType(xFld(1), mySWTOOL.melraRel.Mydate1.MyDate).Text = Dr(xFld(4) & "STR").ToString
                    CType(xFld(2), Control).Text = Dr(xFld(5)).ToString
                Next
            End If
            DisposeCmd(Cmd, Dr, Nothing)
        End If
        ' For example, CYear 2023 shows as the chosen period followed by "2023-2024".
        LblRPeriod.Text = cmbMonthly.Text & " " & CYear & "-" & (CYear + 1)
        pnlReturnModify.Visible = True
        pnlReturnModify.BringToFront()
    End Sub

    ''' <summary>
    ''' Saves the statuses, filing dates and ARNs shown into the GRETURN row of the period,
    ''' adding the row the first time.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' The first save of a period creates the row with only its key columns, then the updates
        ' below fill the rest.
        If TabId = 0 Then
            TabId = GetNextId(structCQ.Con, "GRETURN", -1)
            DBQuery(structCQ.Con, "INSERT INTO GRETURN (TABID,CYEAR,ASSID,CMONTH) VALUES (" & TabId & "," & CYear & "," & AssId & "," & CurMonth & ")", True, True, "")
            UpdtDBNullField(structCQ.Con, "GRETURN", " TABID=" & TabId)
        End If
        ' OleDb matches "?" placeholders by position, not by parameter name, so the AddWithValue
        ' calls must stay in placeholder order.
        Dim xCmd As New OleDbCommand("UPDATE GRETURN SET ASSTYPE=?,ASSNAME=?,GSTNO=? WHERE TABID=" & TabId, structCQ.Con)
        xCmd.Parameters.AddWithValue("@ASSTYPE", IIf(cmbAssType.SelectedIndex = 2, 9, 1))
        xCmd.Parameters.AddWithValue("@ASSNAME", txtPartyName.Text)
        xCmd.Parameters.AddWithValue("@GSTNO", txtPartyGSTIN.Text)
        xCmd.ExecuteNonQuery() : xCmd.Dispose()
        For Each xFld As Object() In ReturnFields()
            Dim xDate As mySWTOOL.melraRel.Mydate1.MyDate = xFld(1)
            ' Column names come from ReturnFields and are joined into the SQL; only the values
            ' travel as parameters.
            xCmd = New OleDbCommand("UPDATE GRETURN SET " & xFld(3) & "=?," & xFld(4) & "=?," & xFld(4) & "STR=?," & xFld(5) & "=? WHERE TABID=" & TabId, structCQ.Con)
            xCmd.Parameters.AddWithValue("@STATUS", CType(xFld(0), ComboBox).Text)
            ' The numeric date comes from SetDateInSaveFormat through Val, while the text column
            ' gets "" for a blank date so Proceed shows it empty.
            xCmd.Parameters.AddWithValue("@DATE", Val(xDate.SetDateInSaveFormat))
            xCmd.Parameters.AddWithValue("@DATESTR", IIf(xDate.IsBlankDate("", False), "", xDate.Text))
            xCmd.Parameters.AddWithValue("@ARN", CType(xFld(2), Control).Text.Trim)
            xCmd.ExecuteNonQuery() : xCmd.Dispose()
        Next
        MsgBox("Return status saved ...", MsgBoxStyle.Information)
        ' After saving, the form goes back to period selection in the same way as the Back button.
        btnRetBack_Click(sender, e)
    End Sub

    Private Sub btnRetBack_Click(sender As Object, e As EventArgs) Handles btnRetBack.Click
        pnlReturnModify.Visible = False
        ' Focus returns to the period combo so another period can be chosen and opened with
        ' Proceed.
        cmbMonthly.Focus()
    End Sub


End Class
End Namespace
