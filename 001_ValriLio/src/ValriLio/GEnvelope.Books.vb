Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Namespace ValriLio
''' <summary>
''' Envelope printing (MDISAcc's ENVELOPE PRINTING): the Word objects PrintEnvelope fills, the field
''' setup and the default choices (kept in UsrEnvPath\ENVSETUP.TXT), the party list search and the
''' user-defined envelope formats (UENV of MASTERS, files in UsrEnvPath).
''' </summary>
Partial Public Class GEnvelope
    Inherits System.Windows.Forms.Form

    Private W As Word.Application
    Private D As Word.Documents
    Private WDOC As Word.Document
    Private UFormSrNo As Integer = 0

    ''' <summary>
    ''' The fields that go on the envelope and their file names in the setup file.
    ''' </summary>
    Private Function SetupBoxes() As Object()()
        Return New Object()() {New Object() {ChkcsName, "NAME"}, New Object() {ChkcsAdd1, "ADDRESS"}, New Object() {ChkcsGSTNo, "GSTIN"}, New Object() {ChkcsCPer, "PERSON"},
            New Object() {ChkcsPhone, "PHONE"}, New Object() {ChkcsMobno, "MOBILE"}, New Object() {ChkcsEmail, "EMAIL"}, New Object() {ChkcsVendorid, "VENDORID"}}
    End Function

    Private Function SetupFile() As String
        Return UsrEnvPath & "\ENVSETUP.TXT"
    End Function

    Private Function ReadSetup() As Dictionary(Of String, String)
        Dim xSet As New Dictionary(Of String, String)
        If My.Computer.FileSystem.FileExists(SetupFile) Then
            For Each xLine As String In IO.File.ReadAllLines(SetupFile)
                If xLine.Contains("=") Then xSet(Split(xLine, "=")(0)) = Mid(xLine, InStr(xLine, "=") + 1)
            Next
        End If
        Return xSet
    End Function

    Private Shared Function SetupVal(ByVal xSet As Dictionary(Of String, String), ByVal xKey As String) As String
        Return If(xSet.ContainsKey(xKey), xSet(xKey), "")
    End Function

    Private Sub WriteSetup(ByVal xSet As Dictionary(Of String, String))
        If Not My.Computer.FileSystem.DirectoryExists(UsrEnvPath) Then My.Computer.FileSystem.CreateDirectory(UsrEnvPath)
        IO.File.WriteAllLines(SetupFile, xSet.Select(Function(x) x.Key & "=" & x.Value).ToArray)
    End Sub

    ''' <summary>
    ''' The saved field setup (name and address when none is saved) and tag line.
    ''' </summary>
    Private Sub ShowSetup()
        Dim xSet = ReadSetup()
        For Each xPair In SetupBoxes()
            xPair(0).Checked = IIf(xSet.ContainsKey(xPair(1)), SetupVal(xSet, xPair(1)) = "Y", xPair(1) = "NAME" Or xPair(1) = "ADDRESS")
        Next
        If xSet.ContainsKey("TAGLINE") Then TxtTagLine.Text = xSet("TAGLINE")
    End Sub

    Private Sub BtnSetup_Click(sender As Object, e As EventArgs) Handles BtnSetup.Click
        ShowSetup()
        PnlCustSup.Visible = True : PnlMain.Visible = False : PnlCustSup.BringToFront() : ChkcsName.Focus()
    End Sub

    Private Sub BtnSaveSetup_Click(sender As Object, e As EventArgs) Handles BtnSaveSetup.Click
        Dim xSet = ReadSetup()
        For Each xPair In SetupBoxes()
            xSet(xPair(1)) = IIf(xPair(0).Checked, "Y", "N")
        Next
        xSet("TAGLINE") = TxtTagLine.Text.Trim
        WriteSetup(xSet)
        PnlCustSup.Visible = False : PnlMain.Visible = True : PnlMain.BringToFront()
    End Sub

    ''' <summary>
    ''' Saves (xSave) or brings back the envelope size, user format and list chosen last, when "Set as
    ''' default" is ticked.
    ''' </summary>
    Private Sub SetAsDefaultOption(ByVal xSave As Boolean)
        Dim xSet = ReadSetup()
        If xSave Then
            If Not ChkSetDef.Checked Then Exit Sub
            xSet("FORMAT") = CboFormat.SelectedIndex : xSet("UFORMAT") = Val(SubStr(cboUFormat.Text, 80, 0).Trim)
            xSet("LIST") = IIf(OptCust.Checked, "C", IIf(OptSupplier.Checked, "S", "M"))
            WriteSetup(xSet)
        ElseIf xSet.ContainsKey("FORMAT") Then
            ChkSetDef.Checked = True
            CboFormat.SelectedIndex = Math.Min(Val(xSet("FORMAT")), CboFormat.Items.Count - 1)
            For I As Integer = 0 To cboUFormat.Items.Count - 1
                If Val(SubStr(cboUFormat.Items(I).ToString, 80, 0).Trim) = Val(SetupVal(xSet, "UFORMAT")) Then cboUFormat.SelectedIndex = I
            Next
            OptCust.Checked = (SetupVal(xSet, "LIST") = "C") : OptSupplier.Checked = (SetupVal(xSet, "LIST") = "S")
            OptManual.Checked = Not OptCust.Checked And Not OptSupplier.Checked
        End If
    End Sub

    ''' <summary>
    ''' The size of the chosen envelope (mm); "Other" takes a user-defined format.
    ''' </summary>
    Private Sub CboFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFormat.SelectedIndexChanged
        Dim xSizes() As String = {"114 x 162 mm", "110 x 220 mm", "162 x 229 mm", "229 x 324 mm"}
        LblEnvSize.Text = If(CboFormat.SelectedIndex >= 0 And CboFormat.SelectedIndex < xSizes.Length, xSizes(Math.Max(CboFormat.SelectedIndex, 0)), "")
        cboUFormat.Visible = (CboFormat.SelectedIndex >= xSizes.Length) : BtnUsrDef.Visible = cboUFormat.Visible
        If cboUFormat.Visible And cboUFormat.SelectedIndex < 0 And cboUFormat.Items.Count > 0 Then cboUFormat.SelectedIndex = 0
    End Sub

    Private Sub EntryField_KeyDown(sender As Object, e As KeyEventArgs) Handles CboFormat.KeyDown, CboUFormEnt.KeyDown, CboUOther.KeyDown, ChkcsAdd1.KeyDown, ChkcsCPer.KeyDown, ChkcsEmail.KeyDown,
        ChkcsGSTNo.KeyDown, ChkcsMobno.KeyDown, ChkcsName.KeyDown, ChkcsPhone.KeyDown, ChkcsVendorid.KeyDown, cboUFormat.KeyDown, chkSelectAll.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' The party list: the search moves to the first name that starts with the text typed; Down
    ''' goes into the list, where Space ticks or clears the party.
    ''' </summary>
    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged
        For Each xRow As DataGridViewRow In DGrdLst.Rows
            If (xRow.Cells(DgPARTYNM.Name).Value & "").StartsWith(TxtSearch.Text.Trim, StringComparison.OrdinalIgnoreCase) Then
                DGrdLst.CurrentCell = xRow.Cells(DgPARTYNM.Name) : Exit For
            End If
        Next
    End Sub

    Private Sub TxtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtSearch.KeyDown
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then DGrdLst.Focus() : e.Handled = True
    End Sub

    Private Sub DGrdLst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DGrdLst.KeyPress
        If e.KeyChar = " "c And Not IsNothing(DGrdLst.CurrentRow) Then
            DGrdLst.CurrentRow.Cells(DgSel.Name).Value = Not CBool(DGrdLst.CurrentRow.Cells(DgSel.Name).Value) : e.Handled = True
        ElseIf Char.IsLetterOrDigit(e.KeyChar) Then
            TxtSearch.Focus() : TxtSearch.Text = e.KeyChar : TxtSearch.SelectionStart = 1 : e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A tick given with the mouse counts at once (PrintEnvelope reads the cell values).
    ''' </summary>
    Private Sub DGrdLst_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        If DGrdLst.IsCurrentCellDirty Then DGrdLst.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

#Region "User-defined envelope formats (UENV)"
    Private Sub FillUFormats()
        Dim xSel As Integer = Val(SubStr(cboUFormat.Text, 80, 0).Trim)
        FillMultiList(structM.Con, "SELECT FORMNAME,SRNO FROM UENV ORDER BY FORMNAME", cboUFormat, {77, 10}, False)
        FillMultiList(structM.Con, "SELECT FORMNAME,SRNO FROM UENV ORDER BY FORMNAME", CboUOther, {77, 10}, False)
        For I As Integer = 0 To cboUFormat.Items.Count - 1
            If Val(SubStr(cboUFormat.Items(I).ToString, 80, 0).Trim) = xSel Then cboUFormat.SelectedIndex = I
        Next
        DgUForm.Rows.Clear()
        Dim xCmd As New OleDbCommand("SELECT * FROM UENV ORDER BY FORMNAME", structM.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            DgUForm.Rows.Add(xDr("FORMNAME") & "", xDr("UDESC") & "", xDr("FLNAME") & "", xDr("COPYFROM") & "", xDr("SRNO"))
        End While
        DisposeCmd(xCmd, xDr, Nothing)
    End Sub

    Private Sub BtnUsrDef_Click(sender As Object, e As EventArgs) Handles BtnUsrDef.Click
        FillUFormats()
        PnlUsr.Visible = True : PnlUsr.BringToFront() : PnlUEnt.Visible = False : PnlUEnt.Enabled = False : PnlUGrd.Enabled = True : DgUForm.Focus()
    End Sub

    Private Sub BtnUBack_Click(sender As Object, e As EventArgs) Handles BtnUBack.Click
        PnlUsr.Visible = False : PnlBillhelp.Visible = False : PnlMain.BringToFront()
    End Sub

    ''' <summary>
    ''' The default format (SRNO 100, made at login) is neither renamed nor removed.
    ''' </summary>
    Private Sub DgUForm_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgUForm.CellEnter
        Dim xDefault As Boolean = (Val(DgUForm.Rows(e.RowIndex).Cells(DgDSrno.Name).Value & "") = 100)
        BtnUMod.Enabled = Not xDefault : BtnUDel.Enabled = Not xDefault
    End Sub

    Private Sub BtnUNew_Click(sender As Object, e As EventArgs) Handles BtnUNew.Click
        UFormSrNo = 0 : TxtUFormNm.Text = "" : TxtUDescr.Text = "" : CboUFormEnt.SelectedIndex = 1
        PnlUEnt.Visible = True : PnlUEnt.Enabled = True : PnlUEnt.BringToFront() : PnlUGrd.Enabled = False : TxtUFormNm.Focus()
    End Sub

    Private Sub BtnUMod_Click(sender As Object, e As EventArgs) Handles BtnUMod.Click
        If IsNothing(DgUForm.CurrentRow) OrElse Not BtnUMod.Enabled Then Exit Sub
        UFormSrNo = Val(DgUForm.CurrentRow.Cells(DgDSrno.Name).Value & "")
        TxtUFormNm.Text = DgUForm.CurrentRow.Cells(DgFormNm.Name).Value & "" : TxtUDescr.Text = DgUForm.CurrentRow.Cells(DgDesc.Name).Value & ""
        PnlUEnt.Visible = True : PnlUEnt.Enabled = True : PnlUEnt.BringToFront() : PnlUGrd.Enabled = False : TxtUDescr.Focus()
    End Sub

    Private Sub BtnUEntBack_Click(sender As Object, e As EventArgs) Handles BtnUEntBack.Click
        PnlUEnt.Visible = False : PnlUEnt.Enabled = False : PnlUGrd.Enabled = True : DgUForm.Focus()
    End Sub

    Private Sub CboUFormEnt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboUFormEnt.SelectedIndexChanged
        CboUOther.Visible = (CboUFormEnt.SelectedIndex = CboUFormEnt.Items.Count - 1)
        If CboUOther.Visible And CboUOther.SelectedIndex < 0 And CboUOther.Items.Count > 0 Then CboUOther.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' A new format is a copy of a standard envelope (ENVELOPE\ENVELOPE*.doc) or of another user
    ''' format, kept in UsrEnvPath under the format's name; a modified one keeps its file.
    ''' </summary>
    Private Sub BtnUSave_Click(sender As Object, e As EventArgs) Handles BtnUSave.Click
        Try
            Dim xName As String = TxtUFormNm.Text.Trim.ToUpper
            If xName = "" Then MsgBox("PLEASE ENTER FORMAT NAME !", MsgBoxStyle.Information, "ERROR") : TxtUFormNm.Focus() : Exit Sub
            If Val(GetValueP(structM.Con, "SELECT COUNT(*) FROM UENV WHERE FORMNAME = ? AND SRNO <> ?", xName, UFormSrNo)) > 0 Then
                MsgBox("FORMAT NAME ALREADY EXISTS !", MsgBoxStyle.Information, "ERROR") : TxtUFormNm.Focus() : Exit Sub
            End If
            If UFormSrNo = 0 Then
                Dim xFrom As Integer = IIf(CboUOther.Visible, Val(SubStr(CboUOther.Text, 80, 0).Trim), 0)
                Dim xSource As String = IIf(xFrom > 0, UsrEnvPath & "\" & GetValueP(structM.Con, "SELECT FLNAME FROM UENV WHERE SRNO = ?", xFrom), eSUPPORTPATH & "\ENVELOPE\ENVELOPE" & CboUFormEnt.Text & ".doc")
                UFormSrNo = Math.Max(GetNextId(structM.Con, "UENV", -1), 101)
                If Not My.Computer.FileSystem.DirectoryExists(UsrEnvPath) Then My.Computer.FileSystem.CreateDirectory(UsrEnvPath)
                If My.Computer.FileSystem.FileExists(xSource) Then My.Computer.FileSystem.CopyFile(xSource, UsrEnvPath & "\" & xName & ".DOC", True)
                DBQueryP(structM.Con, "INSERT INTO UENV (SRNO,UDESC,FORMNAME,FLNAME,COPYFROM) VALUES (?,?,?,?,?)", UFormSrNo, TxtUDescr.Text.Trim, xName, xName & ".DOC", xFrom)
            Else
                DBQueryP(structM.Con, "UPDATE UENV SET FORMNAME = ?, UDESC = ? WHERE SRNO = ?", xName, TxtUDescr.Text.Trim, UFormSrNo)
            End If
            FillUFormats()
            BtnUEntBack_Click(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub BtnUDel_Click(sender As Object, e As EventArgs) Handles BtnUDel.Click
        If IsNothing(DgUForm.CurrentRow) OrElse Not BtnUDel.Enabled Then Exit Sub
        If MsgBox("Do you Really Wish to Remove this Format ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Delete Confirmation") <> MsgBoxResult.Yes Then Exit Sub
        Dim xFile As String = UsrEnvPath & "\" & DgUForm.CurrentRow.Cells(DgFileNm.Name).Value
        If My.Computer.FileSystem.FileExists(xFile) Then My.Computer.FileSystem.DeleteFile(xFile)
        DBQueryP(structM.Con, "DELETE FROM UENV WHERE SRNO = ?", Val(DgUForm.CurrentRow.Cells(DgDSrno.Name).Value & ""))
        FillUFormats()
    End Sub

    ''' <summary>
    ''' Opens the format's file in the word processor (WordPath) to be edited.
    ''' </summary>
    Private Sub BtnUView_Click(sender As Object, e As EventArgs) Handles BtnUView.Click
        If IsNothing(DgUForm.CurrentRow) Then Exit Sub
        Dim xFile As String = UsrEnvPath & "\" & DgUForm.CurrentRow.Cells(DgFileNm.Name).Value
        If WordPath.Trim = "" Then SetWordPath()
        If WordPath.Trim <> "" Then Shell(WordPath & " """ & xFile & """", AppWinStyle.NormalFocus) Else MsgBox(xFile, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The macros PrintEnvelope replaces in a format.
    ''' </summary>
    Private Sub BtnBHelp_Click(sender As Object, e As EventArgs) Handles BtnBHelp.Click
        If DgBM.RowCount = 0 Then
            For Each xMac As String() In {New String() {"?name?", "Party name"}, New String() {"?addr?", "Address (three lines)"}, New String() {"?add1?", "Building and first address line"},
                New String() {"?add2?", "Second address line"}, New String() {"?area?", "Area"}, New String() {"?city?", "City"}, New String() {"?pin?", "PIN code"}, New String() {"?state?", "State"},
                New String() {"?gstin?", "GSTIN"}, New String() {"?cperson?", "Contact person"}, New String() {"?vid?", "Vendor id"}, New String() {"?phmo?", "Phone and mobile"},
                New String() {"?ph?", "Phone"}, New String() {"?mo?", "Mobile"}, New String() {"?email?", "E-mail"}, New String() {"?tagline?", "Tag line"},
                New String() {"?compname?", "Company name"}, New String() {"?compgstn?", "Company GSTIN"}, New String() {"?compadd1?", "Company address line 1"},
                New String() {"?compadd2?", "Company address line 2"}, New String() {"?comparea?", "Company area"}, New String() {"?compcity?", "Company city"},
                New String() {"?comppin?", "Company PIN code"}, New String() {"?compstat?", "Company state"}, New String() {"?compph?", "Company phone"},
                New String() {"?compmo?", "Company mobile"}, New String() {"?compemail?", "Company e-mail"}, New String() {"?compweb?", "Company website"}}
                DgBM.Rows.Add(xMac)
            Next
        End If
        PnlBillhelp.Visible = True : PnlBillhelp.BringToFront() : DgBM.Focus()
    End Sub

    Private Sub BtnBCopy_Click(sender As Object, e As EventArgs) Handles BtnBCopy.Click
        If Not IsNothing(DgBM.CurrentRow) Then Clipboard.SetText(DgBM.CurrentRow.Cells(DgBMacNm.Name).Value & " ")
    End Sub

    Private Sub BtnBillBack_Click(sender As Object, e As EventArgs) Handles BtnBillBack.Click
        PnlBillhelp.Visible = False
    End Sub
#End Region

End Class
End Namespace
