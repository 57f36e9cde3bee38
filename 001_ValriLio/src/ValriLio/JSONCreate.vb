' Part of a form that shows one generated JSON file and offers actions on it: viewing it line by
' line in a grid, searching that view, revealing it in Explorer, copying it to the clipboard,
' opening the GST portal, or passing it to CallOLGSTModule for upload. Every action reads
' JsonFilePath, so that field must hold the path before the form loads. The grid, the search box
' and SearchGridIndex work together: keys typed in the grid build the search text, Enter jumps to
' the next matching row, and entering any cell moves the point the next search starts after.
' Closing re-enables GGEXPORT only when CallFrmFlag is 1006.
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome.ChromeDriverService
Imports OpenQA.Selenium.Support.UI
Imports Newtonsoft.Json

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class JSONCreate
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnJsonDirect As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnFill3B As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label6 As Label
    Friend WithEvents lbl3B As Label
    Friend WithEvents btnLogin As Button
    Friend WithEvents btnSearchGo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlErrList As Panel
    Friend WithEvents lblErrHeader As Label
    Friend WithEvents dgErrList As DataGridView
    Friend WithEvents btnValidate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cmbSection As ComboBox
    Friend WithEvents cdgLine As DataGridViewTextBoxColumn
    Friend WithEvents cdgPosition As DataGridViewTextBoxColumn
    Friend WithEvents cdgValue As DataGridViewTextBoxColumn
    Friend WithEvents cdgErrDesc As DataGridViewTextBoxColumn
    Friend WithEvents cdgLineText As DataGridViewTextBoxColumn
    Friend WithEvents chkG2TXPD As CheckBox
    Friend WithEvents chkTxPD As CheckBox
    Friend WithEvents btnValidJsonUpload As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUploadViaGSP As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlGSPService As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents btnGSPFiled As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGSPSubmit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGSPShowSummary As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCASHITC As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label9 As Label
    Friend WithEvents btnEnableGSP As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnLoginWEBWeb As Button
    Friend WithEvents brnOpenEWBWeb As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCopyPath As Button
    Friend WithEvents btnCopyFPath As Button
    Friend WithEvents btnLoginEWBINV As Button
    Friend WithEvents btnOpenEWBINV As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGotofilelocation As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btncopyJsonFile As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnClrTotkenFile As Button
    Friend WithEvents btnQuickUpload As mySWTOOL.melraRel.MyButton.StylishButton

    Public CurMonth As Integer
    Public CMonthIndex As Integer
    Public IsEWBWebFlag As Boolean
    Public IsEINVWebFlag As Boolean
    Public IsGSTFlag As Boolean
    Public SRCFLAG As Integer
    Public ReadOnly OPTPURCHASE, OPTSALES, OPTCREDITNOTE, OPTDEBITNOTE
    ''' <summary>
    ''' Full path of the file every handler here works on; Load shows it as the title, and the view,
    ''' copy, explore and upload actions all read it.
    ''' </summary>
    Public JsonFilePath As String
    ''' <summary>
    ''' Refilled from disk each time the viewer opens, so it reflects the file as it is at that
    ''' moment.
    ''' </summary>
    Public JsonStr As String
    ''' <summary>
    ''' Only the value 1006 is acted on here: it makes closing re-enable and raise GGEXPORT.
    ''' </summary>
    Public CallFrmFlag As Integer
    Public DocType As Integer
    Public DocTable As String
    Public DocNo As String
    Public DocTabID As Integer
    Public DocRowID As Integer
    Public IRNDetailFlag As Boolean

    ''' <summary>
    ''' Row index the next search starts after; reset to 0 when the viewer is filled and kept in
    ''' step with the current cell by dgJson_CellEnter.
    ''' </summary>
    Private SearchGridIndex As Integer

    ''' <summary>
    ''' Shows the file the calling form generated (JsonFilePath) with its actions.
    ''' </summary>
    Private Sub JSONCreate_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetFrmLocation(Me, -1, -1, -1, True)
        lblJsonTitle.Text = JsonFilePath
        pnlJsonSuccess.Visible = True
        pnlJsonSuccess.BringToFront()
        rdJsonView.Checked = True
    End Sub

    ''' <summary>
    ''' Closes the screen and hands back to the form that opened it (GGEXPORT disables itself
    ''' while this screen is open).
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
        If CallFrmFlag = 1006 Then
            GGEXPORT.Enabled = True
            GGEXPORT.BringToFront()
        End If
    End Sub

    Private Sub BtnMin_Click(sender As Object, e As EventArgs) Handles BtnMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Shows the JSON file one line a row: indented (JSON view) or as written (text view).
    ''' </summary>
    Private Sub btnJsonView_Click(sender As Object, e As EventArgs) Handles btnJsonView.Click
        ' Checked first so a missing file gives a message instead of a read exception.
        If Not My.Computer.FileSystem.FileExists(JsonFilePath) Then MsgBox(JsonFilePath & " ' file not found !") : Exit Sub
        JsonStr = My.Computer.FileSystem.ReadAllText(JsonFilePath)
        Dim xText As String = JsonStr
        If rdJsonView.Checked Then
            ' If the text is not valid JSON the parse throws, the error is swallowed and the raw
            ' text is shown unchanged even in JSON view.
            Try
                xText = Linq.JToken.Parse(JsonStr).ToString(Formatting.Indented)
            Catch
            End Try
        End If
        dgJson.Rows.Clear()
        ' CRLF is folded to LF before splitting so both line-ending styles give the same rows;
        ' blank lines are dropped, so row numbers need not match file line numbers.
        For Each xLine As String In xText.Replace(vbCrLf, vbLf).Split(vbLf)
            If xLine.Trim <> "" Then dgJson.Rows.Add(xLine)
        Next
        SearchGridIndex = 0
        pnlJsonViewer.Visible = True
        pnlJsonViewer.BringToFront()
        dgJson.Focus()
    End Sub

    ''' <summary>
    ''' Toggles the viewer between its own size and the whole window.
    ''' </summary>
    Private Sub btnExpandView_Click(sender As Object, e As EventArgs) Handles btnExpandView.Click
        ' Each click flips between filling the window and the panel's designed size.
        If pnlJsonViewer.Dock = DockStyle.Fill Then pnlJsonViewer.Dock = DockStyle.None Else pnlJsonViewer.Dock = DockStyle.Fill
        pnlJsonViewer.BringToFront()
    End Sub

    Private Sub btnExploreJson_Click(sender As Object, e As EventArgs) Handles btnExploreJson.Click
        Try
            ' The /select switch opens the folder with the file highlighted; the path is quoted so
            ' spaces in it survive. If Shell fails, the folder path is shown instead.
            Shell("explorer /select,""" & JsonFilePath & """", AppWinStyle.NormalFocus)
        Catch
            MsgBox(IO.Path.GetDirectoryName(JsonFilePath), MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the JSON file on the clipboard, as a file and as its path.
    ''' </summary>
    Private Sub btnJsonCopy_Click(sender As Object, e As EventArgs) Handles btnJsonCopy.Click
        Dim xData As New DataObject
        xData.SetData(DataFormats.FileDrop, New String() {JsonFilePath})
        xData.SetData(DataFormats.Text, JsonFilePath)
        ' Passing True keeps the data on the clipboard after this application exits.
        Clipboard.SetDataObject(xData, True)
        MsgBox("File copied : " & JsonFilePath, MsgBoxStyle.Information)
    End Sub

    Private Sub btnCallWebsite_Click(sender As Object, e As EventArgs) Handles btnCallWebsite.Click
        Try
            Process.Start("https://www.gst.gov.in/")
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the portal's return dashboard, where the file is uploaded by hand.
    ''' </summary>
    Private Sub btnSubmitJsonFile_Click(sender As Object, e As EventArgs) Handles btnSubmitJsonFile.Click
        ' The file is put on the clipboard first, so it is ready to paste when the dashboard
        ' opens.
        btnJsonCopy_Click(sender, e)
        Try
            Process.Start("https://return.gst.gov.in/returns/auth/dashboard")
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Uploads the file through the online GST tool (olgst.exe, option UPLOADRETURN) for the
    ''' return period the file names in "fp".
    ''' </summary>
    Private Sub btnSubmitJsonGSP_Click(sender As Object, e As EventArgs) Handles btnSubmitJsonGSP.Click
        Dim xMonth As String = ""
        Try
            ' The month is the first two characters of "fp" run through Val, so "07…" gives "7". A
            ' missing "fp", a short value or invalid JSON throws, and xMonth stays "" for the call
            ' below.
            xMonth = Val(Mid(Linq.JObject.Parse(My.Computer.FileSystem.ReadAllText(JsonFilePath))("fp").ToString, 1, 2)).ToString
        Catch
        End Try
        CallOLGSTModule("UPLOADRETURN", xMonth, , , , , , "GSTR1", JsonFilePath)
    End Sub

    ''' <summary>
    ''' In the viewer, a typed text is found from the current row on (Enter finds the next one);
    ''' Escape closes the viewer.
    ''' </summary>
    Private Sub dgJson_KeyDown(sender As Object, e As KeyEventArgs) Handles dgJson.KeyDown
        ' Escape only hides the viewer; its rows stay loaded until the next view click refills
        ' them.
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            pnlJsonViewer.Visible = False
        ElseIf e.KeyCode = Keys.Enter And TxtSearch.Text.Trim <> "" Then
            e.Handled = True
            ' The search starts at the row after the remembered one and stops at the last row
            ' without wrapping; if nothing matches, the current cell does not move. Both sides are
            ' upper-cased, so the match ignores case.
            For xRow As Integer = SearchGridIndex + 1 To dgJson.RowCount - 1
                If (dgJson.Item(0, xRow).Value & "").ToUpper.Contains(TxtSearch.Text.Trim.ToUpper) Then
                    ' Setting CurrentCell raises CellEnter, which moves SearchGridIndex to this
                    ' row, so the next Enter continues below it.
                    dgJson.CurrentCell = dgJson.Item(0, xRow)
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub dgJson_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dgJson.KeyPress
        ' Printable keys typed in the grid go into the search box rather than the grid. Other
        ' control characters pass through untouched, so Enter and Escape still reach the KeyDown
        ' handling.
        If Not Char.IsControl(e.KeyChar) Then
            TxtSearch.Text &= e.KeyChar
            e.Handled = True
        ElseIf e.KeyChar = ChrW(8) And TxtSearch.Text.Length > 0 Then
            TxtSearch.Text = TxtSearch.Text.Substring(0, TxtSearch.Text.Length - 1)
        End If
    End Sub

    Private Sub dgJson_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgJson.CellEnter
        ' Any move to a cell, by the search or by the user, sets where the next search begins.
        SearchGridIndex = e.RowIndex
    End Sub


End Class
End Namespace
