' Drives a form that steps between an assessment-year choice, an AIS/TIS panel and import or grid
' panels. Escape and the close button back out one level per press, and the form closes only from
' the outermost level. On closing it shows FrmReturnDet or MDISAcc.ToolStrip2, depending on
' IsITOnline.
Namespace ValriLio
Partial Public Class FrmTISAIS
    Inherits System.Windows.Forms.Form

    Public Const AISDATA As Integer = OnLineITPara.AISDATA
    ''' <summary>
    ''' Compared with AISDATA to choose the panel title, and any other value gives the TIS title.
    ''' </summary>
    Public TAFlag As Integer
    Public IsITOnline As Boolean

    Private Sub FrmTISAIS_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If IsITOnline = True Then
                FrmReturnDet.Visible = True
            Else
                MDISAcc.ToolStrip2.Visible = True
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub FrmTISAIS_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' F10 runs the import. Escape is marked handled and then takes the same back-out path
            ' as the close button.
            If e.KeyCode = Keys.F10 Then
                BtnImport_Click(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                e.Handled = True
                btnclose_Click(sender, e)
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub FrmTISAIS_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Stays hidden while SetFrmLocation positions it, so it only appears at its final
            ' place.
            Me.Hide()
            SetFrmLocation(Me, -1, -1, -1, True)
            Try
                ' AssYear "2023" gives Mid "23", then 23 + 1 = 24, so the text is "2023-24".
                ' Errors are swallowed so the form still shows.
                cboAssYear.Text = AssYear & "-" & Val(Mid(AssYear, 3, 2)) + 1
            Catch

            End Try
            Me.Show()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub btnclose_Click(sender As Object, e As System.EventArgs) Handles btnclose.Click
        Try
            ' From the import or grid panel this returns to the AIS panel. The master-grid
            ' controls reappear only if PnlMGrid is visible.
            If PnlImport.Visible = True Or PnlGrid.Visible = True Then
                lblTitle.Text = IIf(TAFlag = AISDATA, "ANNUAL INFORMATION STATEMENT (AIS)", "TDS/TCS INFORMATION STATEMENT (TIS)")
                PnlImport.Visible = False
                PnlGrid.Visible = False
                PnlAIS.Enabled = True
                btnMCSV.Visible = PnlMGrid.Visible
                LblInfoCd.Visible = PnlMGrid.Visible
                CboInfoCd.Visible = PnlMGrid.Visible
                LblFtot.Visible = PnlMGrid.Visible
                lblTotPrmt.Visible = PnlMGrid.Visible
                PnlAIS.BringToFront()
                BtnAISImport.Focus()
            Else
                ' When offline, the AIS panel is hidden and year selection is re-enabled instead
                ' of closing. When online, the form closes.
                If PnlAIS.Visible = True And IsITOnline = False Then
                    PnlAIS.Visible = False
                    cboAssYear.Enabled = True
                    btnProceedAY.Visible = True
                    Exit Sub
                End If
                Me.Close()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub dgMain_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMain.CellEnter
        Try
            If dgMain.RowCount < 1 Then Exit Sub
            ' The details refill only while the grid has focus.
            If dgMain.Focused Then
                FillAISDetGrid()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
End Namespace
