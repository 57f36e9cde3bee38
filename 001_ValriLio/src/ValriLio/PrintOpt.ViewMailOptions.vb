' Lets the user act on a generated report file named in LblFlName: view, print, mail, copy,
' export, or open it in Word or as PDF, with each option either run by a click or chosen through a
' radio option that doClick dispatches. The Word paths read the report, convert its text when the
' DOS or Windows print mode calls for it, and write it as a .DOC under a WORDVIEW folder before
' starting the program at WordPath. The other handlers toggle the email and print panels, save
' default print settings by line position in PrnFile.mdb, zoom the preview browser, and adjust
' invoice print options from setup values in GSetupArr.
Imports System.IO
Imports mySWTOOL.melraRel.MySystemTool
Imports System.Drawing.Printing
Imports MyACCTOOL.ACCTools
Imports MyACCTOOL.GSTTools
Namespace ValriLio
Partial Public Class PrintOpt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Command IDs passed to the browser's ExecWB; Zoom uses only the optical zoom ID.
    ''' </summary>
    Private Enum Exec
        OLECMDID_OPTICAL_ZOOM = 63
        OLECMDID_PRINTPREVIEW = 50
    End Enum
    ''' <summary>
    ''' Execution options for ExecWB; Zoom sends DONTPROMPTUSER so the zoom change shows no dialog.
    ''' </summary>
    Private Enum ExecOpt
        OLECMDEXECOPT_DODEFAULT = 0
        OLECMDEXECOPT_PROMPTUSER = 1
        OLECMDEXECOPT_DONTPROMPTUSER = 2
        OLECMDEXECOPT_SHOWHELP = 3
    End Enum

    Private Sub WORDVIEW_Click(sender As Object, e As EventArgs) Handles WordView.Click
        Try
            Dim WordFile As String = ""
            If Not My.Computer.FileSystem.DirectoryExists(YEARPATH & "\WORDVIEW") Then
                My.Computer.FileSystem.CreateDirectory(YEARPATH & "\WORDVIEW")
            End If
            ' Mid is 1-based while LastIndexOf is 0-based, hence loc + 2: for "C:\R\A.TXT" loc is
            ' 4 and Mid(s, 6, 5) gives "A.TXT"; with no backslash loc is -1 and the whole name is
            ' kept.
            Dim loc As Integer = LblFlName.Text.LastIndexOf("\")
            Dim FName As String = Mid(LblFlName.Text, loc + 2, LblFlName.Text.Length - loc - 1)
            ' When a file type is chosen, the extension is cut: in "A.TXT" the dot is at 1, so
            ' Mid(FName, 1, 1) leaves "A".
            If CmbFlTy.Text.Trim <> "" Then
                loc = FName.LastIndexOf(".")
                FName = Mid(FName, 1, loc)
            End If
            Dim str As String = My.Computer.FileSystem.ReadAllText(LblFlName.Text)
            ' The text is converted through WrtViewFile in Windows mode, or in DOS mode without
            ' printer characters; otherwise the raw file text is used.
            If (RdDos.Checked And Not ChkPrntChr.Checked) Or RdWin.Checked Then
                str = WrtViewFile(LblFlName.Text)
            End If
            ' Each PAGEBREAK marker becomes an HTML break with page-break-before, which Word
            ' renders as a new page.
            Dim newpage As String = vbCrLf & "<br clear=all style='page-break-before:always'>" & vbCrLf
            str = str.Replace(PAGEBREAK, newpage)

            WordFile = YEARPATH + "\WORDVIEW\" + FName + ".DOC"

            If My.Computer.FileSystem.FileExists(WordFile) Then
                ' Answering No leaves the existing file untouched and returns before Word is
                ' started.
                If MsgBox(WordFile & vbCrLf & "File already exist !" & vbCrLf & "Do you wish to Overwrite it ?", vbYesNo + vbCritical) = vbYes Then
                    My.Computer.FileSystem.WriteAllText(WordFile, str, False)
                Else
                    Exit Sub
                End If
            Else
                My.Computer.FileSystem.WriteAllText(WordFile, str, False)
            End If

            ' Word is started only when the configured executable exists; the path is quoted so
            ' spaces in it survive the command line.
            If My.Computer.FileSystem.FileExists(WordPath) Then
                If My.Computer.FileSystem.FileExists(WordFile) Then
                    Shell(WordPath & " """ & WordFile & """", AppWinStyle.NormalFocus)
                End If
            Else
                MsgBox("Go to software setup and set Word Path !")
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the action of whichever option is checked, testing them in this order, so only the
    ''' first checked option acts; PdfView and WordView have no button handler and are run directly.
    ''' </summary>
    Sub doClick()
        If OptView.Checked Then
            BtnView_Click(OptView, Nothing)
        ElseIf OptPrint.Checked Then
            BtnPrnt_Click(OptPrint, Nothing)
        ElseIf OptEmail.Checked Then
            BtnMail_Click(OptEmail, Nothing)
        ElseIf OptCopy.Checked Then
            BtnFile_Click(OptCopy, Nothing)
        ElseIf OptExport.Checked Then
            BtnExport_Click(OptExport, Nothing)
        ElseIf WordView.Checked Then

            ShowWordView()
        ElseIf PdfView.Checked Then
            SetWordorPDFFile(LblFlName.Text, True)
        ElseIf OptBack.Checked Then
            BtnExit_Click(OptBack, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Clicking an option both checks it and runs it at once; WordView is not listed here, since
    ''' its Click goes to WORDVIEW_Click.
    ''' </summary>
    Private Sub OptView_MouseClick(sender As Object, e As MouseEventArgs) Handles OptView.MouseClick, OptPrint.MouseClick, OptEmail.MouseClick, OptCopy.MouseClick, OptExport.MouseClick, PdfView.MouseClick, OptBack.MouseClick
        doClick()
    End Sub

    Private Sub BtnEPad_MouseHover(sender As Object, e As EventArgs) Handles OptView.MouseHover, OptPrint.MouseHover, OptEmail.MouseHover, OptCopy.MouseHover, OptExport.MouseHover, WordView.MouseHover, OptBack.MouseHover
        MyPrnShowToolTip(sender)
    End Sub
    Private PrnToolTip As ToolTip
    ''' <summary>
    ''' The control name is upper-cased, so the match ignores case; a name with no case gets empty
    ''' tooltip text.
    ''' </summary>
    Sub MyPrnShowToolTip(ByRef pCntrl As Object)
        If IsNothing(PrnToolTip) Then PrnToolTip = New ToolTip
        Dim toolTip1 As ToolTip = PrnToolTip
        Dim tooltxt As String = ""
        ' Clears text left from an earlier hover. The form's one ToolTip shows it for 1000 ms.
        toolTip1.SetToolTip(pCntrl, "")
        Select Case UCase(pCntrl.Name)
            Case "OPTVIEW"
                tooltxt = "VIEW Generated File/Report"
            Case "OPTPRINT"
                tooltxt = "PRINT Generated File/Report"
            Case "OPTEMAIL"
                tooltxt = "E-MAIL Generated File/Report"
            Case "OPTCOPY"
                tooltxt = "COPY Generated File/Report"
            Case "OPTEXPORT"
                tooltxt = "EXPORT Generated File/Report (.Doc or .Html or .TXT)"
            Case "OPTVALIDATE"
                tooltxt = "VALIDATE e-File (.XML File)"
            Case "WORDVIEW"
                tooltxt = "View file in MS-Word"
            Case "OPTBACK"
                tooltxt = "BACK to Previous Option"
        End Select
        toolTip1.Show(tooltxt, pCntrl, 1000)
    End Sub

    Private Sub SetDefPrintOption()

        If ChkDefStup.Checked Then
            Try
                If My.Computer.FileSystem.FileExists(DATAPATH & "\PrnFile.mdb") Then
                    Dim Flname As String = DATAPATH & "\PrnFile.mdb"
                    Dim str() As String = System.IO.File.ReadAllLines(Flname)
                    If RdDos.Checked Then
                        ' Each label is padded to 25 characters before its value, keeping the
                        ' values in one column.
                        str(1) = "Page Length        : ".PadRight(25) + CStr(TxtPgLen.Value)
                        str(2) = "Top Margin         : ".PadRight(25) + CStr(TxtWinTop.Value)
                        str(3) = "Left Margin        : ".PadRight(25) + CStr(TxtWinLeft.Value)
                        ' Stored inverted: a checked box writes 0, an unchecked one writes 1.
                        str(5) = "Printer Character  : ".PadRight(25) + CStr(IIf(ChkPrntChr.Checked, 0, 1))
                        str(11) = "Defualt Printer    : ".PadRight(25) + CStr(0)
                    ElseIf RdWin.Checked Then
                        str(8) = "Page Length        : ".PadRight(25) + CStr(TxtPgLen.Value)
                        str(9) = "Top Margin         : ".PadRight(25) + CStr(TxtWinTop.Value)
                        str(10) = "Left Margin        : ".PadRight(25) + CStr(TxtWinLeft.Value)
                        str(11) = "Defualt Printer    : ".PadRight(25) + CStr(1)
                    ElseIf RdSpec.Checked Then
                        str(11) = "Defualt Printer    : ".PadRight(25) + CStr(2)
                    End If
                    If str.Length > 14 Then
                        If str(12).Trim = "" Then
                            str(12) = "PDF Setup"
                            str(13) = "Printer Name       : ".PadRight(25)
                        End If
                    End If
                    System.IO.File.WriteAllLines(DATAPATH & "\PrnFile.mdb", str)
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    Private Sub BtnSendMail_Click(sender As Object, e As EventArgs) Handles BtnSendMail.Click
        ' The address box must be non-blank before anything is sent.
        If TxtCC.Text.Trim <> "" Then
            SendEmail(TxtCC.Text, TxtAttach.Text, TxtEmailSub.Text, TxtEmailDesc.Text, True, "")
        Else
            MsgBox("Enter To Email Address !")
            TxtCC.Focus()
        End If
    End Sub

    Private Sub btneMail_Click(sender As Object, e As EventArgs) Handles btneMail.Click
        BtnMail_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Returns to the selection panel if email was chosen as the main option, otherwise to the
    ''' special print panel.
    ''' </summary>
    Private Sub BtnEmailBack_Click(sender As Object, e As EventArgs) Handles BtnEmailBack.Click
        PnlEmail.Visible = False
        If OptEmail.Checked = False Then
            PnlSpcPrnt.Visible = True
            PnlSpcPrnt.BringToFront()
            BtnViewBack.Focus()
        Else
            PnlSel.Visible = True
            PnlSel.BringToFront()
            OptBack.Focus()
        End If
    End Sub

    Private Sub BtnHelp_Click(sender As Object, e As EventArgs) Handles BtnHelp.Click
        ' This form stays disabled while Mailinfo is open.
        Enabled = False
        Mailinfo.Show()
    End Sub

    ''' <summary>
    ''' Toggles an HTML rendering of the email body over the editor; the button text shows which way
    ''' the next click goes.
    ''' </summary>
    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        If WebBrowser2.Visible = True Then
            WebBrowser2.SendToBack()
            WebBrowser2.Visible = False
            btnPreview.Text = "Preview"
        Else
            btnPreview.Text = "Back"
            WebBrowser2.Visible = True
            WebBrowser2.DocumentText = TxtEmailDesc.Text
            WebBrowser2.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Zoom rises in steps of 20 and is capped at 200, so 180 goes to 200 and 200 stays at 200.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        wZoom += 20
        If wZoom > 200 Then wZoom = 200
        Zoom(wZoom)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Zoom falls in steps of 20 and never goes below 100.
        wZoom -= 20
        If wZoom < 100 Then wZoom = 100
        Zoom(wZoom)
    End Sub

    Private Sub Zoom(ByVal z As Integer)
        Try
            Dim o As Object = Nothing
            With WebBrowser1.ActiveXInstance
                .ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_DONTPROMPTUSER, z, IntPtr.Zero)
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A .doc report opens in Word as is. Any other report is written as a .DOC under
    ''' REPORTPATH\WORDVIEW, named like WORDVIEW_Click does but without replacing page breaks, and
    ''' Word is then started through SetWordPath.
    ''' </summary>
    Private Sub ShowWordView()
        If My.Computer.FileSystem.GetFileInfo(LblFlName.Text).Extension.ToLower = ".doc" Then
            If My.Computer.FileSystem.FileExists(WordPath) Then
                Shell(WordPath & " """ & LblFlName.Text & """", AppWinStyle.NormalFocus)
            End If
        Else
            Dim defReport As String = REPORTPATH
            Try
                Dim WordFile As String = ""
                If Not My.Computer.FileSystem.DirectoryExists(defReport & "\WORDVIEW") Then
                    My.Computer.FileSystem.CreateDirectory(defReport & "\WORDVIEW")
                End If
                Dim loc As Integer = LblFlName.Text.LastIndexOf("\")
                Dim FName As String = Mid(LblFlName.Text, loc + 2, LblFlName.Text.Length - loc - 1)
                If CmbFlTy.Text.Trim <> "" Then
                    loc = FName.LastIndexOf(".")
                    FName = Mid(FName, 1, loc)
                End If
                Dim str As String = My.Computer.FileSystem.ReadAllText(LblFlName.Text)
                If (RdDos.Checked And Not ChkPrntChr.Checked) Or RdWin.Checked Then
                    str = WrtViewFile(LblFlName.Text)
                End If

                WordFile = defReport + "\WORDVIEW\" + FName + ".DOC"

                If My.Computer.FileSystem.FileExists(WordFile) Then
                    If MsgBox(WordFile & vbCrLf & "File already exist !" & vbCrLf & "Do you wish to Overwrite it ?", vbYesNo + vbCritical) = vbYes Then
                        My.Computer.FileSystem.WriteAllText(WordFile, str, False)
                    Else
                        Exit Sub
                    End If
                Else
                    My.Computer.FileSystem.WriteAllText(WordFile, str, False)
                End If
                If My.Computer.FileSystem.FileExists(WordFile) Then
                    SetWordPath()
                    Shell(WordPath & " """ & WordFile & """", AppWinStyle.NormalFocus)
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Index 16 reveals the customer format list, and indices 10 and 11 show the half-copy option;
    ''' the adjust-lines value is set last, at the end of this handler.
    ''' </summary>
    Private Sub CboInvType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboInvType.SelectedIndexChanged
        CboCustInv.Visible = IIf(CboInvType.SelectedIndex = 16, True, False)
        If CboInvType.SelectedIndex <> 16 Then txtUDNo.Visible = False
        ' Setting SelectedIndex raises CboCustInv_SelectedIndexChanged, which may write txtAdjLn;
        ' that value is then replaced further down in this handler.
        If CboCustInv.SelectedIndex = -1 Then CboCustInv.SelectedIndex = 0
        ChkHalf2Copy.Visible = IIf(CboInvType.SelectedIndex = 10 Or CboInvType.SelectedIndex = 11, True, False)
        Select Case CboInvType.SelectedIndex
            Case 2, 3, 5, 11
                ChkDupl.Text = "Duplicate Copy for the use the supplier"
                ChkTripl.Visible = False
                ChkTripl.Checked = False

            Case Else
                ChkDupl.Text = "Duplicate Copy for the use the transporter"
                ChkTripl.Visible = True
                ChkTripl.Checked = IIf(GSetupArr(GTRIPCOPY) = "Y", True, False)

        End Select
        chkAgentCopy.Visible = True
        chkAgentCopy.Checked = IIf(GSetupArr(GAGENTCOPY) = "Y", True, False)
        ' The base is GADJLINES plus 0 for types 4 and 5, plus 1 for type 1 and minus 1 otherwise:
        ' with GADJLINES 3, type 1 gives 4, type 4 gives 3 and type 0 gives 2.
        Dim tmplen As Integer = GSetupArr(GADJLINES) + IIf(CboInvType.SelectedIndex = 4 Or CboInvType.SelectedIndex = 5, 0, IIf(CboInvType.SelectedIndex = 1, 1, -1))
        ' Types 10 and 11 and customer formats C014 and C015 use GHALFLINES instead; if reading it
        ' throws, 5 is used.
        If CboInvType.SelectedIndex = 10 Or CboInvType.SelectedIndex = 11 Or CboCustInv.Text = "C014" Or CboCustInv.Text = "C015" Then ' Sales with Export Amnt
            Try
                tmplen = GSetupArr(GHALFLINES)
            Catch ex As Exception
                tmplen = 5
            End Try
        End If
        txtAdjLn.Text = tmplen
        ChkPTaxOpt.Visible = IIf(CboInvType.SelectedIndex = 0 Or CboInvType.SelectedIndex = 2, True, False)
    End Sub

    Private Sub btnSetup_Click(sender As Object, e As EventArgs) Handles btnSetup.Click
        ' Hides this form and opens the GST setup in print mode.
        Hide()
        GSTSetup.PrintFlag = True
        GSTSetup.Show()
    End Sub

    Private Sub CboCustInv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCustInv.SelectedIndexChanged
        ' "OTHER" in any case reveals the user-defined number box; C014 and C015 switch the adjust
        ' lines to the half-page value.
        If CboCustInv.Text.ToUpper = "OTHER" Then
            txtUDNo.Visible = True
        Else
            txtUDNo.Visible = False
            If CboCustInv.Text = "C014" Or CboCustInv.Text = "C015" Then
                txtAdjLn.Text = GSetupArr(GHALFLINES)
            End If
        End If
    End Sub

End Class
End Namespace
