Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Party master list (MDISAcc's PARTY MASTER REPORT): the ledger accounts of the company, all or of
''' the account type chosen, in name or city order, with their address, city, state, phone, GSTIN and
''' PAN; printed through PrintOpt (PrintPartyList).
''' </summary>
Public Class GPrintParty
    Inherits System.Windows.Forms.Form

    Friend LblTitle As New Label With {.Text = "PARTY MASTER LIST"}
    Friend CboType As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend RdSortName As New RadioButton With {.Text = "Name wise", .Checked = True}, RdSortCity As New RadioButton With {.Text = "City wise"}
    Friend WithEvents BtnProceed As New Button, btn_exit As New Button

    Public Sub New()
        RepForm.Lay(Me, LblTitle, New Object() {"Account type", CboType, "Order", RdSortName, "", RdSortCity}, BtnProceed, btn_exit)
        Text = LblTitle.Text
    End Sub

    Private Sub GPrintParty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        CboType.Items.Clear() : CboType.Items.Add("ALL")
        Dim xCmd As New OleDbCommand("SELECT DISTINCT PTYPE FROM PARTY WHERE PTYPE <> '' ORDER BY PTYPE", structC.Con)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read : CboType.Items.Add(xDr(0) & "") : End While
        DisposeCmd(xCmd, xDr, Nothing)
        CboType.SelectedIndex = 0
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        ViewReport(PRN_PARTYMASTER, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' The accounts chosen into plbs.filestr (file PARTYLIST); False, after saying so, when none fits.
    ''' </summary>
    Public Function PrintPartyList() As Boolean
        plbs.PrintFileName = "PARTYLIST"
        Dim xAll As Boolean = CboType.SelectedIndex <= 0, xRows As New List(Of String())
        Dim xCmd As New OleDbCommand("SELECT NAME, PTYPE, BUILDNO, ADD1, ADD2, AREA, CITY, STATE, PHONE, GSTNO, PANO FROM PARTY" & IIf(xAll, "", " WHERE PTYPE = ?") &
                                     " ORDER BY " & IIf(RdSortCity.Checked, "CITY, NAME", "NAME"), structC.Con)
        If Not xAll Then xCmd.Parameters.AddWithValue("@T", CboType.Text)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        While xDr.Read
            Dim xAdd As String = String.Join(", ", {"BUILDNO", "ADD1", "ADD2", "AREA"}.Select(Function(F) (xDr(F) & "").Trim).Where(Function(S) S <> ""))
            xRows.Add({xDr("NAME") & "", xDr("PTYPE") & "", xAdd, xDr("CITY") & "", xDr("STATE") & "", xDr("PHONE") & "", xDr("GSTNO") & "", xDr("PANO") & ""})
        End While
        DisposeCmd(xCmd, xDr, Nothing)
        If xRows.Count = 0 Then
            MsgBox("NO ACCOUNT TO PRINT !", MsgBoxStyle.Information)
            Return False
        End If
        plbs.filestr = RepForm.Report({LblTitle.Text & IIf(xAll, "", " : " & CboType.Text)}, {"NAME", "TYPE", "ADDRESS", "CITY", "STATE", "PHONE", "GSTIN", "PAN"}, {30, 12, 36, 15, 15, 12, 15, 10}, xRows, Nothing)
        Return True
    End Function

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub
End Class
End Namespace
