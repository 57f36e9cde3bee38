Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Import of account masters from the maker's other programs (MDISAcc's IMPORT MASTER FROM ...
''' items: EGSTParty, ETAXParty, EVATParty). The files of those programs are not in the repo and
''' no code here reads them, so the accounts are read from a database in this program's own
''' account layout (an ACCDATA.mdb: PARTY, and ACCOUNT for the schedules' names). Show lists its
''' accounts, ticked unless this company already has one of that name; Import adds the ticked ones
''' to PARTY and to the year's BALANCE, their schedules matched by name in this company's ACCOUNT.
''' </summary>
Public Class EGSTParty
    Inherits System.Windows.Forms.Form

    Friend WithEvents Dg As New DataGridView
    Friend WithEvents TxtFile As New TextBox
    Friend WithEvents BtnBrowse As New Button With {.Text = "..."}
    Friend WithEvents BtnProceed As New Button With {.Text = "&Show"}
    Friend WithEvents BtnImport As New Button With {.Text = "&Import"}
    Friend WithEvents btn_exit As New Button With {.Text = "E&xit"}
    Friend LblTitle As New Label
    Private ReadOnly Fields As String() = {"NAME", "TYPE", "PTYPE", "GSTNO", "PANO", "ADD1", "ADD2", "AREA", "CITY", "STATE", "PIN", "PHONE", "EMAIL", "PERSON", "GREGID", "GREGTYPE", "DBGROUP", "CRGROUP", "DBSIDE", "CRSIDE"}
    Private Rows As New List(Of Object())

    Public Sub New()
        RepLayout(Me, LblTitle, "IMPORT ACCOUNT MASTER", Dg, {"ACCOUNT", "TYPE", "GSTIN", "CITY"}, 30, BtnProceed, BtnImport, btn_exit)
        Dim xMark As New DataGridViewCheckBoxColumn With {.Name = "DgMark", .HeaderText = "", .Width = 30}
        Dg.Columns.Insert(0, xMark) : Dg.ReadOnly = False
        For I As Integer = 1 To Dg.Columns.Count - 1 : Dg.Columns(I).ReadOnly = True : Next
        Dim xLbl As New Label With {.Text = "FILE", .AutoSize = True, .Location = New Point(6, 38)}
        TxtFile.SetBounds(50, 34, 480, 24) : BtnBrowse.SetBounds(535, 33, 40, 26)
        Controls.AddRange(New Control() {xLbl, TxtFile, BtnBrowse})
    End Sub

    Private Sub EGSTParty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        Using xDlg As New OpenFileDialog With {.Filter = "Account data (*.mdb)|*.mdb|All files (*.*)|*.*"}
            If xDlg.ShowDialog = DialogResult.OK Then TxtFile.Text = xDlg.FileName : BtnProceed.PerformClick()
        End Using
    End Sub

    Private Function OpenSource() As OleDbConnection
        If TxtFile.Text.Trim = "" OrElse Not IO.File.Exists(TxtFile.Text.Trim) Then MsgBox("Please select the file of the accounts !", MsgBoxStyle.Information) : TxtFile.Focus() : Return Nothing
        Dim xCon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TxtFile.Text.Trim & ";Jet OLEDB:Database Password=" & RegTool.MstrPswd)
        xCon.Open()
        Return xCon
    End Function

    ''' <summary>
    ''' Reads the file's accounts into the list, with their schedules' names.
    ''' </summary>
    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        Dim xCon As OleDbConnection = OpenSource()
        If xCon Is Nothing Then Exit Sub
        Try
            Rows.Clear() : Dg.Rows.Clear()
            Dim xCmd As New OleDbCommand("SELECT " & String.Join(",", Fields) & " FROM PARTY ORDER BY NAME", xCon)
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            While xDr.Read
                Dim xRow(Fields.Length - 1) As Object
                For I As Integer = 0 To Fields.Length - 1 : xRow(I) = IIf(IsDBNull(xDr(I)), IIf(xDr.GetFieldType(I) Is GetType(String), "", 0), xDr(I)) : Next
                Rows.Add(xRow)
            End While
            DisposeCmd(xCmd, xDr, Nothing)
            For Each xRow In Rows
                For I As Integer = 16 To 17
                    If xRow(I).ToString.Trim = "" Then xRow(I) = GetValueP(xCon, "SELECT NAME FROM ACCOUNT WHERE SRNO = ?", xRow(I + 2))
                Next
                Dim xNew As Boolean = Val(GetValueP(structC.Con, "SELECT COUNT(*) FROM PARTY WHERE NAME = ?", xRow(0))) = 0
                Dg.Rows.Add(xNew, xRow(0), xRow(2), xRow(3), xRow(8))
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        Finally
            xCon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adds each ticked account that this company has not got yet, and says how many were added.
    ''' </summary>
    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click
        If Dg.RowCount = 0 Then MsgBox("No account to import !", MsgBoxStyle.Information) : Exit Sub
        Dg.EndEdit()
        Dim xCount As Integer = 0
        For I As Integer = 0 To Dg.RowCount - 1
            Dim xRow As Object() = Rows(I)
            If Not CBool(Dg.Rows(I).Cells(0).Value) OrElse Val(GetValueP(structC.Con, "SELECT COUNT(*) FROM PARTY WHERE NAME = ?", xRow(0))) > 0 Then Continue For
            Dim xDbId As Integer = Val(GetValueP(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = ?", xRow(16)))
            Dim xCrId As Integer = Val(GetValueP(structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = ?", xRow(17)))
            Dim xId As Integer = GetNextId(structC.Con, "PARTY", -1)
            Dim xVals As New List(Of Object) From {xId}
            xVals.AddRange(xRow.Take(18)) : xVals.Add(xDbId) : xVals.Add(xCrId)
            DBQueryP(structC.Con, "INSERT INTO PARTY (SRNO," & String.Join(",", Fields) & ") VALUES (?" & String.Concat(Enumerable.Repeat(",?", Fields.Length)) & ")", xVals.ToArray)
            UpdtDBNullField(structC.Con, "PARTY", " SRNO=" & xId)
            DBQueryP(structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE,PARTYPTY,GSTNO,GREGID,GREGTYPE,PAREA,PCITY,STATE,DBNAME,CRNAME,DBID,CRID) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?)",
                     xId, xRow(0), xRow(1), xRow(2), xRow(3), xRow(14), xRow(15), xRow(7), xRow(8), xRow(9), xRow(16), xRow(17), xDbId, xCrId)
            UpdtDBNullField(structY.Con, "BALANCE", " SRNO=" & xId)
            Dg.Rows(I).Cells(0).Value = False
            xCount += 1
        Next
        MsgBox(xCount & " account(s) imported ...", MsgBoxStyle.Information)
    End Sub

End Class

''' <summary>Account masters imported from the maker's taxation program (see EGSTParty).</summary>
Public Class ETAXParty
    Inherits EGSTParty
End Class

''' <summary>Account masters imported from the maker's VAT program (see EGSTParty).</summary>
Public Class EVATParty
    Inherits EGSTParty
End Class
End Namespace
