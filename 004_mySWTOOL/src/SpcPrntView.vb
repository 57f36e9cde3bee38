' Shows the HTML report file named by PrintColSet.FilePath in a web browser control and lets the
' user preview it, print it, save a copy or export it as an .xls file. Load navigates to the file
' and lays out the controls. Every action after that reads the file path back from the browser's
' Url, so it works on whatever page is loaded. Function keys reach the same button handlers from
' both the form and the browser.
Imports System.Windows.Forms
Imports mySWTOOL.melraRel
Public Class SpcPrntView

    Private Sub BtnPrnPrvw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrnPrvw.Click
        ' The page is reloaded first so that the preview reflects the current contents of the file
        ' on disk.
        Me.WebBrsPrnt.Refresh()
        Me.WebBrsPrnt.ShowPrintPreviewDialog()
    End Sub

    Private Sub BtnSPrnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSPrnt.Click
        Me.WebBrsPrnt.ShowPrintDialog()
    End Sub
    Private Sub BtnSPrntBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSPrntBack.Click
        Me.Close()

    End Sub
    Private Sub SpcPrntView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub SpcPrntView_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F3 and F7 act only while their buttons are enabled. F5 prints, F8 previews, and Escape
        ' or F6 closes the form. F4 is matched but does nothing.
        Select Case e.KeyCode
            Case Keys.F3
                If Me.BtnSaveAs.Enabled = True Then
                    Call BtnSaveAs_Click(sender, e)
                End If
            Case Keys.F7
                If Me.BtnExptExl.Enabled = True Then
                    Call BtnExptExl_Click(sender, e)
                End If
            Case Keys.F5
                Call BtnSPrnt_Click(sender, e)
            Case Keys.F8
                Call BtnPrnPrvw_Click(sender, e)
            Case Keys.Escape, Keys.F6
                e.Handled = True
                Call BtnSPrntBack_Click(sender, e)
            Case Keys.F4
        End Select
    End Sub


    ''' <summary>
    ''' The layout is derived from the form height. For example, a height of 600 with Label1 at 30
    ''' gives a panel of 570. With buttons 25 high, the browser is then 530 high, and the buttons
    ''' sit 5 pixels below it.
    ''' </summary>
    Private Sub SpcPrntView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.PnlSpcPrnt.Visible = True
        Me.LblFlNm.Text = PrintColSet.FilePath + "\" + "GenTblRep.Html"
        Me.WebBrsPrnt.Navigate(PrintColSet.FilePath + "\" + "GenTblRep.Html")
        Call SetChildOfMdiParent(PrintColSet.DGrdCom, Me)
        Me.PnlSpcPrnt.Height = Me.Height - Me.Label1.Height
        Me.WebBrsPrnt.Height = Me.PnlSpcPrnt.Height - Me.BtnPrnPrvw.Height - 15
        Me.BtnPrnPrvw.Top = WebBrsPrnt.Bottom + 5
        Me.BtnSPrnt.Top = BtnPrnPrvw.Top
        Me.BtnExptExl.Top = BtnPrnPrvw.Top
        Me.BtnSaveAs.Top = BtnPrnPrvw.Top
        Me.BtnSPrntBack.Top = BtnPrnPrvw.Top
        ' The label is centred vertically on the button row.
        Me.LblFlNm.Top = BtnPrnPrvw.Top + BtnPrnPrvw.Height / 2 - LblFlNm.Height / 2
    End Sub


    Private Sub WebBrsPrnt_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles WebBrsPrnt.PreviewKeyDown
        ' These are the same shortcuts as the form's KeyDown, mirrored for the browser control.
        ' Escape and F6 are not marked handled here.
        Select Case e.KeyCode
            Case Keys.F3
                If Me.BtnSaveAs.Enabled = True Then
                    Call BtnSaveAs_Click(sender, e)
                End If
            Case Keys.F7
                If Me.BtnExptExl.Enabled = True Then
                    Call BtnExptExl_Click(sender, e)
                End If
            Case Keys.F5
                Call BtnSPrnt_Click(sender, e)
            Case Keys.F8
                Call BtnPrnPrvw_Click(sender, e)
            Case Keys.Escape, Keys.F6
                Call BtnSPrntBack_Click(sender, e)
            Case Keys.F4
        End Select
    End Sub


    Private Sub BtnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveAs.Click
        ' Nothing happens unless a page is loaded and its local file still exists. The dialog
        ' opens in the startup folder with the current file name filled in, and an existing target
        ' is overwritten.
        If Me.WebBrsPrnt.Url.AbsolutePath.Trim <> "" Then
            If My.Computer.FileSystem.FileExists(Me.WebBrsPrnt.Url.LocalPath.Trim) = True Then
                Dim Sav As New SaveFileDialog()
                Sav.InitialDirectory = Application.StartupPath
                Sav.FileName = My.Computer.FileSystem.GetFileInfo(Me.WebBrsPrnt.Url.LocalPath).Name
                If Sav.ShowDialog = Windows.Forms.DialogResult.OK Then
                    My.Computer.FileSystem.CopyFile(Me.WebBrsPrnt.Url.LocalPath, Sav.FileName, True)
                End If
            End If
        End If
    End Sub

    Private Sub BtnExptExl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExptExl.Click
        If My.Computer.FileSystem.FileExists(Me.WebBrsPrnt.Url.LocalPath.Trim) = True Then
            ' The HTML file is copied under an .xls name in ExlFiles, built from the day, month
            ' and year. Exporting twice on the same day overwrites the earlier copy.
            Dim ExlFleNm As String = Application.StartupPath + "\ExlFiles\" + Padleft(Today.Day, 2, "0"c) + Padleft(Today.Month, 2, "0"c) + Padleft(Today.Year, 2, "0"c) + ".xls"
            My.Computer.FileSystem.CopyFile(Me.WebBrsPrnt.Url.LocalPath, ExlFleNm, True)
            If MsgBox("Would you like to show Excel File !", MsgBoxStyle.YesNo, "VALRILIO") = MsgBoxResult.Yes Then
                ' Any failure to launch Explorer is reported as Excel not being found.
                Try
                    Call Shell("Explorer.Exe " + ExlFleNm, AppWinStyle.NormalFocus)
                Catch
                    Call MsgBox("Excel Not Found ! Check Your Path in Main Screen -> Software Setup -> Defual Path", MsgBoxStyle.OkOnly, "VALRILIO")
                End Try
            End If
        End If
    End Sub
End Class
