' Envelope-printing form. On load it fills the saved-format combo from UENV, shows the setup and
' calls SetAsDefaultOption(False); on close it calls SetAsDefaultOption(True) and restores the
' main window's toolbar and menu. Choosing customer or supplier fills the party grid from PARTY,
' filtered by type, while manual mode hides the grid and focuses the free-text box. Escape and
' Alt+F4 step back through whichever panel is open before the form itself closes.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GEnvelope
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnUBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblDetText As System.Windows.Forms.Label
    Friend WithEvents BtnUsrDef As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlBillhelp As System.Windows.Forms.Panel
    Friend WithEvents BtnBCopy As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBillBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents DgBM As System.Windows.Forms.DataGridView
    Friend WithEvents DgBMacNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBMacDes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboUFormat As System.Windows.Forms.ComboBox
    Friend WithEvents CboUFormEnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtTagLine As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblEnvSize As System.Windows.Forms.Label
    Friend WithEvents BtnSetup As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ChkSetDef As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Besides calling SetAsDefaultOption, closing shows ToolStrip2 again, opens the tools
    ''' drop-down and selects the envelope-printing item on the main window.
    ''' </summary>
    Private Sub GEnvelope_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        SetAsDefaultOption(True)
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.toolstripTools.ShowDropDown()
        MDISAcc.ENVELOPEPRINTINGToolStripMenuItem.Select()
    End Sub

    Private Sub GEnvelope_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' Both keys go through btn_exit_Click so they close the topmost open panel rather than the
        ' whole form. Setting e.Handled stops the key being processed any further.
        If e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True : btn_exit_Click(sender, e) : Exit Sub
        End If
        ' Function keys act only while the user-format panel is shown. F6 and F10 also need the
        ' entry panel enabled. A plain F4 reaches the delete branch because Alt+F4 was caught
        ' above.
        If PnlUsr.Visible Then
            If e.KeyCode = Keys.F2 Then
                BtnUNew_Click(sender, e)
            ElseIf e.KeyCode = Keys.F3 Then
                BtnUMod_Click(sender, e)
            ElseIf e.KeyCode = Keys.F4 Then
                BtnUDel_Click(sender, e)
            ElseIf e.KeyCode = Keys.F5 Then
                BtnUView_Click(sender, e)
            ElseIf e.KeyCode = Keys.F6 And PnlUEnt.Enabled Then
                BtnUEntBack_Click(sender, e)
            ElseIf e.KeyCode = Keys.F10 And PnlUEnt.Enabled Then
                BtnUSave_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub GEnvelope_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden while it is positioned and its three grids are styled, and is
        ' shown only afterwards.
        Me.Hide() : SetFrmLocation(Me, -1, -1, -1, True) : MDISAcc.tStripNeMo.Text = LblTitle.Text
        DGridSkin(DGrdLst, -1) : DGridSkin(DgUForm, -1) : DGridSkin(DgBM, -1)
        FillMultiList(structM.Con, "SELECT FORMNAME,SRNO FROM UENV ORDER BY FORMNAME", cboUFormat, {77, 10}, False)
        MyBase.Show() : ShowSetup()
        ' This needs CboFormat to hold at least one item, or setting the index throws.
        CboFormat.SelectedIndex = 0
        SetAsDefaultOption(False)
    End Sub

    Private Sub btn_exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        ' Panels are checked in a fixed order: bill help, then customer/supplier, then the user
        ' panel, which leaves entry mode before the panel itself. Only when none is open does the
        ' form close, so repeated Escape unwinds one level at a time.
        If PnlBillhelp.Visible Then
            BtnBillBack_Click(sender, e)
        ElseIf PnlCustSup.Visible Then
            PnlCustSup.Visible = False : PnlMain.Visible = True : PnlMain.BringToFront()
        ElseIf PnlUsr.Visible Then
            If PnlUEnt.Enabled Then BtnUEntBack_Click(sender, e) Else BtnUBack_Click(sender, e)
        Else
            Me.Close()
        End If
    End Sub


    Private Sub FillGrid()
        Try
            ' The grid is filled only for the customer or supplier option, and only once its
            ' columns exist.
            If (OptCust.Checked Or OptSupplier.Checked) And DGrdLst.ColumnCount > 0 Then
                DGrdLst.Visible = True : Dim i As Integer = 0
                DGrdLst.Rows.Clear()
                ' The TYPE filter comes from T_CUSTOMER or T_SUPPLIER, and rows are ordered by
                ' name.
                structC.Cmd = New OleDbCommand("SELECT * FROM PARTY " & IIf(OptCust.Checked, " WHERE TYPE = " & T_CUSTOMER, " WHERE TYPE = " & T_SUPPLIER) & " ORDER BY NAME", structC.Con)
                structC.Dr = structC.Cmd.ExecuteReader
                Do While structC.Dr.Read()
                    ' Rows.Add(1) appends one row, and i tracks its index, which relies on the
                    ' grid being cleared just before. Each row starts unselected.
                    DGrdLst.Rows.Add(1)
                    DGrdLst.Item(DgSel.Name, i).Value = False
                    DGrdLst.Item(DgPARTYNM.Name, i).Value = structC.Dr("NAME").ToString
                    DGrdLst.Item(DgGSTNO.Name, i).Value = structC.Dr("GSTNO").ToString
                    DGrdLst.Item(DgGREGTYPE.Name, i).Value = structC.Dr("GREGTYPE").ToString
                    DGrdLst.Item(DgArea.Name, i).Value = structC.Dr("AREA").ToString
                    DGrdLst.Item(DgCity.Name, i).Value = structC.Dr("CITY").ToString
                    DGrdLst.Item(DgState.Name, i).Value = structC.Dr("state").ToString
                    DGrdLst.Item(DgSRNO.Name, i).Value = structC.Dr("SRNO")
                    i += 1
                Loop
                DisposeCmd(structC.Cmd, structC.Dr, Nothing)
                DGrdLst.Focus()
            Else
                DGrdLst.Visible = False : TxtManual.Focus()
            End If
        Catch ex As Exception
            ' On error the message is shown and the grid keeps whatever rows were already added.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three option buttons. CheckedChanged fires for both the button being
    ''' cleared and the one being set, so a switch can run FillGrid twice.
    ''' </summary>
    Private Sub OptCust_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptManual.CheckedChanged, OptSupplier.CheckedChanged, OptCust.CheckedChanged
        TxtManual.Visible = OptManual.Checked
        BtnSetup.Visible = OptCust.Checked Or OptSupplier.Checked
        Label3.Visible = OptCust.Checked Or OptSupplier.Checked
        TxtSearch.Visible = OptCust.Checked Or OptSupplier.Checked
        FillGrid()
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        ' Every row's selection cell is set to the checkbox state, overwriting any rows ticked one
        ' by one.
        For i As Integer = 0 To DGrdLst.RowCount - 1 : DGrdLst.Item("DgSel", i).Value = chkSelectAll.Checked : Next
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        PrintEnvelope()
    End Sub
End Class
End Namespace
