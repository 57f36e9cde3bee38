' Shows one of three annual statements, chosen by Flag (1, 2 or 3 as in TRADING, PROLOSS and
' BLSHEET), in the grid Dg after the user picks a layout with three radio buttons and an optional
' end date. Load sets the title and buttons from Flag and copies Flag into ReportFlag. Proceed
' checks the date, swaps the selection panel PnlLedgAcc for PnlGrid, then calls P_L_T_R_B_L, which
' hands the work to the view routine for Flag. Exit and Escape step back one panel at a time
' (detail, then grid, then selection) before closing the form.
Imports mySWTOOL.melraRel
Imports myGTOOL.globaltool
Namespace ValriLio
Partial Public Class RTRPLBS
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlLedgAcc As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdDblDet As System.Windows.Forms.RadioButton
    Friend WithEvents RdDblSumm As System.Windows.Forms.RadioButton
    Friend WithEvents RdStdSingle As System.Windows.Forms.RadioButton
    Friend WithEvents PnlDet As System.Windows.Forms.Panel
    Friend WithEvents BtnDetBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblDetText As System.Windows.Forms.Label
    Friend WithEvents DgDet As System.Windows.Forms.DataGridView
    Friend WithEvents DgDDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGDArrId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PnlGrid As System.Windows.Forms.Panel
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents Dg As System.Windows.Forms.DataGridView
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnJV As System.Windows.Forms.Button
    Friend WithEvents DgDebDes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDebAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDebAmt1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDebType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDebSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDebArrId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCredDes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCredAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCredAmt1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCredType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCredSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCredArrId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkUptoDate As System.Windows.Forms.CheckBox
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate

    ''' <summary>
    ''' The caller must set Flag before Load runs, because Load, P_L_T_R_B_L and FormClosing all
    ''' branch on it. A value outside 1 to 3 keeps the designer title and adds no rows.
    ''' </summary>
    Public Flag As Integer

    Private ReportFlag As Integer
    ''' <summary>
    ''' These are declared without a type, so they are Object values, and Select Case compares Flag
    ''' against them.
    ''' </summary>
    Public ReadOnly TRADING = 1
    Public ReadOnly PROLOSS = 2
    Public ReadOnly BLSHEET = 3

    ''' <summary>
    ''' Proceed sets this True before filling the grid, and Print sets it False before calling
    ''' ViewReport. It stays False after printing until the next Proceed.
    ''' </summary>
    Private GridView As Boolean
    ''' <summary>
    ''' P_L_T_R_B_L rebuilds this on every run.
    ''' </summary>
    Private Tar As [Object]


    Private Sub RTRPLBS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' While SoftSetup is visible, closing only re-enables it and returns early, so the MDISAcc
        ' toolbar and menus are left alone.
        If SoftSetup.Visible = True Then
            SoftSetup.Enabled = True
            Exit Sub
        Else
            MDISAcc.ToolStrip2.Visible = True
            MDISAcc.toolstripAnnualState.ShowDropDown()
        End If

        ' Highlights the MDISAcc menu entry that matches the statement just closed.
        Select Case Flag
            Case TRADING
                MDISAcc.TRADINGACToolStripMenuItem.Select()
            Case PROLOSS
                MDISAcc.PROFITLOSSACToolStripMenuItem.Select()
            Case BLSHEET
                MDISAcc.BALANCESHEETToolStripMenuItem.Select()
        End Select


    End Sub

    Private Sub RTRPLBS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F10 Then
            BtnProceed_Click(sender, e)
        ElseIf e.KeyCode = Keys.F8 Then
            BtnPrint_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) = True Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub RTRPLBS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is positioned and its title and buttons are set, and
            ' is shown only afterwards.
            Me.Hide()
            SetFrmLocation(Me)

            btnJV.Visible = False
            chkUptoDate.Visible = True
            ' TRADING has no case here, so it keeps the designer title. Only the balance sheet
            ' shows btnJV.
            Select Case Flag

                Case PROLOSS
                    LblTitle.Text = "PROFIT && LOSS STATEMENT"
                    chkUptoDate.Visible = True
                Case BLSHEET
                    LblTitle.Text = "BALANCE SHEET"
                    Me.btnJV.Visible = True
                    chkUptoDate.Visible = True
            End Select
            ReportFlag = Flag
            MDISAcc.tStripNeMo.Text = LblTitle.Text

            Me.Show()
            FormSkin.DGridSkin(Dg)
            FormSkin.DGridSkin(DgDet)
            RdStdSingle.Focus()
        Catch
            MsgBox(Err.Description, vbInformation, Err.Source)
        End Try


    End Sub

    ''' <summary>
    ''' One handler serves all three radio buttons and the check box, and passes the key to
    ''' ContKyDwn.
    ''' </summary>
    Private Sub RdDblDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdStdSingle.KeyDown _
    , RdDblSumm.KeyDown, RdDblDet.KeyDown, chkUptoDate.KeyDown

        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click

        ' The order matters: the detail panel is closed first, then the grid returns to the
        ' selection panel, and only from the selection panel does the form close.
        If PnlDet.Visible = True Then
            BtnDetBack_Click(sender, e)
        ElseIf PnlGrid.Visible = True Then
            PnlGrid.Visible = False
            PnlLedgAcc.Visible = True
            BtnProceed.Focus()
        Else
            Close()
        End If
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Try
            GridView = False
            ViewReport(PRN_ANNUALSTATE, Me, True, False, False)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub


    Private Sub BtnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProceed.Click
        ' The date is checked only when DtTo is shown and not blank. It must fall between 01/04 of
        ' CurrYear and 31/03 of CurrYear+1, because + binds tighter than &. On failure, focus
        ' returns to DtTo and the panels stay unchanged.
        If DtTo.Visible Then
            If Not IsBlankDate(DtTo.Text) Then
                If Not IsValidDate(DtTo.Text, "01/04/" & CurrYear, "31/03/" & CurrYear + 1) Then
                    DtTo.Focus()
                    Exit Sub
                End If
            End If
        End If
        Try


            ' Clearing first stops a repeated Proceed from adding rows to the old ones.
            Dg.Rows.Clear()
            GridView = True

            PnlLedgAcc.Visible = False
            PnlGrid.Visible = True

            P_L_T_R_B_L()
            Dg.Focus()

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

    End Sub


    Public Function P_L_T_R_B_L()

        ' 1 is the single layout and 2 the double summary. Any other state, including no button
        ' checked, gives 3.
        Dim DispA As Integer = IIf(RdStdSingle.Checked = True, 1, IIf(RdDblSumm.Checked = True, 2, 3))

        ' Each run starts from a five-slot array: Nothing followed by four Double zeros.
        Tar = {Nothing, 0.0, 0.0, 0.0, 0.0}

        Select Case Flag

            Case TRADING

                ' Each view call is wrapped on its own, so a failure shows its message and returns
                ' False. The trading and profit-and-loss views get False as a second argument,
                ' while the balance sheet view gets only DispA.
                Try
                    TradView(DispA, False)
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    Return False
                End Try

            Case PROLOSS
                Try
                    P_lView(DispA, False)
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    Return False
                End Try

            Case BLSHEET
                Try
                    B_lView(DispA)
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    Return False
                End Try

        End Select


        ' The function has no declared return type, so it returns Object. It also returns True
        ' when Flag matches no case, and BtnProceed_Click ignores the result.
        Return True
    End Function

End Class
End Namespace
