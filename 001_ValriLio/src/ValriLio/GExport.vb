' A Windows Forms dialog for exporting GST data, where check boxes pick the data categories, radio
' buttons and combo boxes pick a period, and two radio buttons pick CSV or Excel. Loading fills
' the date range from the shared start and end dates and picks a default month. Escape and F10
' reuse the exit and import click handlers, and closing gives control back to the parent MDI
' window's toolbar and menu. Two helpers turn stored values into export text: a party's GREGID
' code into a registration type name, and a unit label into a unit code.
Imports mySWTOOL
Imports myGTOOL
Namespace ValriLio
Partial Public Class GExport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses, such as the one on btn_exit_Click, can bind to
    ''' these controls.
    ''' </summary>
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As Label
    Friend WithEvents ChkAdvRec As CheckBox
    Friend WithEvents ChkOutward As CheckBox
    Friend WithEvents ChkInward As CheckBox
    Friend WithEvents ChkDbCr As CheckBox
    Friend WithEvents BtnImport As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkAll As CheckBox
    Friend WithEvents RdPeriod As RadioButton
    Friend WithEvents RdAnnaul As RadioButton
    Friend WithEvents CboQrt As ComboBox
    Friend WithEvents CboMonth As ComboBox
    Friend WithEvents RdQtr As RadioButton
    Friend WithEvents RdMonthly As RadioButton
    Friend WithEvents Label291 As Label
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblDATE As Label
    Friend WithEvents LblTODate As Label
    Friend WithEvents BtnViewFile As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblFileNm As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PnlView As Panel
    Friend WithEvents LblFileDate As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents RdCSV As RadioButton
    Friend WithEvents RdExcel As RadioButton
    Friend WithEvents btnFileLoc As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents chkPreINV As CheckBox
    Friend WithEvents ChkPrintServQ As CheckBox

    Private Sub GExport_FormClosing(sender As Object, e As FormClosingEventArgs)
        ' Restores the MDI toolbar, reopens its return drop-down and selects the export-data item,
        ' so focus goes back to the menu entry for this form.
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.GRETURNToolstrip.ShowDropDown()
        MDISAcc.EXPORTGSTDATAToolStripMenuItem.Select()
    End Sub

    Private Sub GExport_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            ' Only Escape is marked handled; F10 calls the import handler and leaves the key event
            ' unhandled.
            e.Handled = True
            Call btn_exit_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            Call BtnImport_Click(sender, e)
        End If
    End Sub

    Private Sub GExport_Load(sender As Object, e As EventArgs)
        Try
            '------------------------------------------------------------------
            Me.Hide()
            SetFrmLocation(Me, -1, -1, -1, True)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            DtFrom.Text = GetDateInEntryFormat(StDate, True)
            DtTo.Text = GetDateInEntryFormat(NdDate, True)
            ' For years from 2018 on, the first month entry is the default; for earlier years, the
            ' fourth entry is.
            If CurrYear >= 2018 Then
                CboMonth.SelectedIndex = 0
            Else
                CboMonth.SelectedIndex = 3
            End If
            ChkOutward.Focus()
            '------------------------------------------------------------------
        Catch
            '------------------------------------------------------------------
            '------------------------------------------------------------------
        End Try
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    Private Function GetPartyType(ByVal xParty As Integer)
        Dim xPartyType As String = ""
        Dim PName As Object

        ' The party's GREGID is looked up by SRNO, and codes "1" to "6" map to names; for example,
        ' "3" gives "Unregistered", and any other value, including no row, gives "Unknown".
        PName = GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & xParty, True)

        If PName = "1" Then
            xPartyType = "Regular"
        ElseIf PName = "2" Then
            xPartyType = "Consumer"
        ElseIf PName = "3" Then
            xPartyType = "Unregistered"
        ElseIf PName = "4" Then
            xPartyType = "Composite"
        ElseIf PName = "5" Then
            xPartyType = "ISD"
        ElseIf PName = "6" Then
            xPartyType = "UIN Holder"
        Else
            xPartyType = "Unknown"
        End If
        Return xPartyType
    End Function

    Private Function GetGUnit(xgUnitStr As String) As String
        Dim xUnitValu As String = ""
        ' The match must be exact, so "Kgs." maps to "KGS-Kilograms" but "Kgs" falls through to
        ' the empty string.
        Select Case xgUnitStr
            Case "Metre"
                xUnitValu = "MTR-METER"
            Case "Kgs."
                xUnitValu = "KGS-Kilograms"
            Case "No."
                xUnitValu = "NOS-Numbers"
            Case "Grams"
                xUnitValu = "GMS-GRAMS"
            Case Else
                xUnitValu = ""
        End Select
        Return xUnitValu
    End Function
End Class
End Namespace
