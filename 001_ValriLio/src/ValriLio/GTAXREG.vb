Imports mySWTOOL
Imports myGTOOL
Namespace ValriLio
Partial Public Class GTAXREG
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents ChkGrAmtDs As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdSALE As System.Windows.Forms.RadioButton
    Friend WithEvents rdPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents RdCNote As System.Windows.Forms.RadioButton
    Friend WithEvents RdDNote As System.Windows.Forms.RadioButton
    Friend WithEvents RdAdvPaid As System.Windows.Forms.RadioButton
    Friend WithEvents RdAdvRec As System.Windows.Forms.RadioButton
    Friend WithEvents RdCExp As System.Windows.Forms.RadioButton
    Friend WithEvents RdExp As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblTODate As System.Windows.Forms.Label
    Friend WithEvents RdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents RdAnnaul As System.Windows.Forms.RadioButton
    Friend WithEvents CboQrt As System.Windows.Forms.ComboBox
    Friend WithEvents CboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents RdQtr As System.Windows.Forms.RadioButton
    Friend WithEvents RdMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdSemi As System.Windows.Forms.RadioButton
    Friend WithEvents RdDetail As System.Windows.Forms.RadioButton
    Friend WithEvents RdSummary As System.Windows.Forms.RadioButton
    Friend WithEvents PnlOthInOut As System.Windows.Forms.Panel
    Friend WithEvents ChkCash As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBank As System.Windows.Forms.CheckBox
    Friend WithEvents RdIOPaid As System.Windows.Forms.RadioButton
    Friend WithEvents RdIOReceived As System.Windows.Forms.RadioButton
    Friend WithEvents RdOthInOut As System.Windows.Forms.RadioButton
    Friend WithEvents rdAll As System.Windows.Forms.RadioButton
    Friend WithEvents ChkUpdtLock As System.Windows.Forms.CheckBox

    Private Sub GTAXREG_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Closing restores the main toolbar and reopens the report menu on this item.
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.GREPORTToolStripDropDownButton1.ShowDropDown()
        MDISAcc.GSTTAXREGISTERToolStripMenuItem.Select()
    End Sub

    Private Sub GTAXREG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F10 Then
            ' F10 runs the same code as the Proceed button.
            Call BtnProceed_Click(sender, e)
        ElseIf e.KeyCode = (Keys.Escape) Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            Call btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub GTAXREG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Hide()
            SetFrmLocation(Me)
            Flag = Transactions.T_SALES
            ' The period defaults to StDate through NdDate.
            DtFrom.Text = GetDateInEntryFormat(StDate)
            DtTo.Text = GetDateInEntryFormat(NdDate)
            MDISAcc.tStripNeMo.Text = Me.LblTitle.Text
            ' This array is built once at load, when Flag has just been set to T_SALES, so the
            ' third entry is fixed here; changing Flag later does not rebuild it.
            xType = New String() {"T", "B", IIf(Flag = Transactions.T_PURCHASE Or Flag = Transactions.T_PURCHASERETURN, "I", "E"), "N", "G", "Z", "S", "O"}
            ITypeArr = New String() {"", "Input Purchase", "Capital Purchase", "Input Service", "Not eligible"}
            ' Show comes before Focus because a control on a hidden form cannot take focus.
            Me.Show()
            Me.rdSALE.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    Private Sub BtnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProceed.Click
        Try
            ViewReport(plbs.PRN_GSTTAXREG, Me)
            ' The lock setup is updated only after ViewReport returns without an exception; if the
            ' report throws, the message is shown and the lock setup stays unchanged.
            If ChkUpdtLock.Checked Then UpdtLockSetup()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
End Namespace
