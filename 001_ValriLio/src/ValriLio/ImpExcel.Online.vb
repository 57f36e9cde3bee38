Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The bank statement import screen's state, its start (bank and format lists), and the handlers that
''' join its buttons to the import (ImpModule.IMPORT_XLS_CsvFile with the layout set up in ImpFormat)
''' and to the transfer into the bank book.
''' </summary>
Partial Public Class ImpExcel
    Inherits System.Windows.Forms.Form

    Public DefPartyId As Integer
    Public IsICICIFlag As Boolean
    Dim cmdstr As String
    Dim BankID As Integer
    Dim PName As String
    Dim PType As Integer
    Dim PartyId As Integer
    Dim xSrNo As Integer
    Dim HlpOpenFlag As Boolean

    Private Sub ImpExcel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CboBank.DbSourcePath = YEARPATH
        ' Bank layouts are the IMPFORMAT rows saved without an import option (ImpFormat opened from
        ' the bank import setup menu item).
        cmbFormat.Items.Clear() : cmbFrmID.Items.Clear()
        Try
            Dim Cmd As New OleDbCommand("SELECT SRNO,FORMNM FROM IMPFORMAT WHERE IOPT = '' OR IOPT IS NULL ORDER BY FORMNM", structM.Con)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            While Dr.Read
                cmbFormat.Items.Add(Dr("FORMNM").ToString.Trim) : cmbFrmID.Items.Add(Dr("SRNO").ToString)
            End While
            DisposeCmd(Cmd, Dr, Nothing)
        Catch
        End Try
        If cmbFormat.Items.Count > 0 Then cmbFormat.SelectedIndex = 0
        PnlGrid.Visible = False : pnlbank.Enabled = True
    End Sub

    ''' <summary>Opens the staged lines of the chosen bank.</summary>
    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If CboBank.Text.Trim = "" Then
            MsgBox("Please select Bank A/c !", MsgBoxStyle.Information)
            CboBank.Focus() : Exit Sub
        End If
        BankID = Val(CboBank.HelpValues(CboBank.DbFieldNames.Length - 1) & "")
        cmdstr = "SELECT * FROM XLSIMP WHERE BANKID = " & BankID & " ORDER BY BDATE,SRNUMBER"
        pnlbank.Enabled = False
        PnlGrid.Visible = True : PnlGrid.BringToFront()
        PnlButtons.Visible = True
        FillGrid()
        SetGridColor()
    End Sub

    Private Sub btnFileBrw_Click(sender As Object, e As EventArgs) Handles btnFileBrw.Click
        OpenFileDialog1.Filter = "CSV File (*.csv)|*.csv|All Files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then txtFileName.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>Imports the chosen CSV file with the chosen bank layout into XLSIMP for this bank.</summary>
    Private Sub btnStartImport_Click(sender As Object, e As EventArgs) Handles btnStartImport.Click
        If cmbFormat.SelectedIndex < 0 Then
            MsgBox("Please select Import Format !", MsgBoxStyle.Information) : Exit Sub
        End If
        Dim FrmArr As ArrayList = GetBankFormat(Val(cmbFrmID.Items(cmbFormat.SelectedIndex)))
        If FrmArr.Count = 0 Then Exit Sub
        If IMPORT_XLS_CsvFile(txtFileName.Text, FrmArr, Math.Max(Val(TxtImpStart.Text), 1), BankID) Then
            UpdtDBNullField(structY.Con, "XLSIMP", "")
            Button4_Click(sender, e)
            FillGrid()
        End If
    End Sub

    Private Sub btnFormatSetup_Click(sender As Object, e As EventArgs) Handles btnFormatSetup.Click
        ImpFormat.Show()
    End Sub
End Class
End Namespace
