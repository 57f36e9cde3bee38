' Shared helpers used by the application's forms. SetHlp hands a calling control and display
' settings to the SmartText form and shows it modally. Four Set…Path routines each load an
' external program's executable path from a text file in the startup folder, and ask the user to
' pick the file when the stored path does not exist. SetDefOpenPath only reloads those same files.
' SetLockSetup fills the module's lock state from the LOCKSETUP table over structY's connection,
' and the small helpers cover Y/N conversion, capitalising, opening a URL in a browser and
' rejecting a blank textbox.
Imports System.Net.Mail
Imports System.IO
Imports System.IO.StringWriter
Imports System.Runtime.InteropServices

Namespace ValriLio
Partial Module Tool


    ''' <summary>
    ''' SmartText receives everything through its members rather than arguments, so each member is
    ''' set before ShowDialog. The control type is matched by comparing full type-name strings. A
    ''' control derived from TextBox, other than MyTextbox, matches neither branch, so TxtNm and
    ''' CmbNm keep whatever a previous call left in them.
    ''' </summary>
    Public Sub SetHlp(HlpTxtbox As Object, HlpFlg As Integer, HlpHeader As String, HlpGrdHead As String, ByRef FormNm As Form, Optional HlpTxtbox1 As TextBox = Nothing)

        If HlpTxtbox.GetType.ToString = GetType(ComboBox).ToString Then
            SmartText.CmbNm = HlpTxtbox
        ElseIf HlpTxtbox.GetType.ToString = GetType(TextBox).ToString Or HlpTxtbox.GetType.ToString = GetType(mySWTOOL.melraRel.myTextbox1.MyTextbox).ToString Then
            SmartText.TxtNm = HlpTxtbox
        End If

        ' Keeps the modal dialog off the Windows taskbar, so only the calling window shows there.
        SmartText.ShowInTaskbar = False
        ' TxtNm1 is assigned on every call, so omitting the optional box sets it back to Nothing
        ' rather than keeping an earlier value.
        SmartText.TxtNm1 = HlpTxtbox1
        SmartText.HlpFlg = HlpFlg
        SmartText.HeadTxt = HlpHeader
        SmartText.ColHeadTxt = HlpGrdHead
        SmartText.FrmNm = FormNm
        ' ShowDialog blocks until the dialog is dismissed, so Close and the return to the caller
        ' happen only after that.
        SmartText.ShowDialog()
        SmartText.Close()
    End Sub

    ' Store location of important Files

    Public Sub SetWordPath()
        ' The four Set…Path routines share one pattern. A stored path is read, and the dialog
        ' opens when that path, or the still-unset variable, does not name an existing file. For
        ' example, if WPATH.TXT points at a removed install, FileExists fails, the dialog opens
        ' and the new choice overwrites the file. The outer Catch hides any other error without a
        ' message.
        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\WPATH.TXT") Then
                ' The text is read whole with no trimming, so the file must hold exactly the path
                ' as written at 44; extra characters make the FileExists test below fail.
                WordPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\WPATH.TXT")
            End If
            If My.Computer.FileSystem.FileExists(WordPath) = False Then
                Dim opFiledlg As New OpenFileDialog
                opFiledlg.Title = "SELECT WORD APPLICATION PATH OF MICROSOFT OFFICE TO OPEN DOC FILE (path of winword.exe)" _
                                    + vbCrLf + "(C:\Program Files\Microsoft Office\Office12\WINWORD.EXE)"
                opFiledlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                ' Any result other than Cancel is taken as a choice. On Cancel, WordPath keeps its
                ' old, non-existent value and the dialog returns on the next call.
                If opFiledlg.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    WordPath = opFiledlg.FileName
                    Try
                        ' The inner Try only reports a failed save, for example when the startup
                        ' folder is read-only. The chosen path stays in WordPath for this session
                        ' even then. Passing False replaces the file instead of appending to it.
                        My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\WPATH.TXT", WordPath, False)
                    Catch ex As Exception
                        MsgBox(ex.Message, vbExclamation)
                    End Try
                End If
            End If
        Catch
        End Try
    End Sub

    Public Sub SetHTMLPath()
        ' Same pattern as SetWordPath, with HTMLPATH.TXT and HtmPath.
        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\HTMLPATH.TXT") Then
                HtmPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\HTMLPATH.TXT")
            End If
            If My.Computer.FileSystem.FileExists(HtmPath) = False Then
                Dim opFiledlg As New OpenFileDialog
                opFiledlg.Title = "SELECT INTERNET EXPLORER OR GOOGLE PATH TO OPEN HTML FILE (path of iexplore.exe or chrome.exe)" _
                                    + vbCrLf + "(C:\Program Files\Internet Explorer  or  C:\Program Files\Google\Chrome\Application)"
                opFiledlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                If opFiledlg.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    HtmPath = opFiledlg.FileName
                    Try
                        My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\HTMLPATH.TXT", HtmPath, False)
                    Catch ex As Exception
                        MsgBox(ex.Message, vbExclamation)
                    End Try
                End If
            End If
        Catch
        End Try
    End Sub

    Public Sub SetPDFPath()
        ' Same pattern as SetWordPath, with PDFPATH.TXT and PDFPath. The dialog starts in the
        ' Adobe folder under Program Files.
        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\PDFPATH.TXT") Then
                PDFPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\PDFPATH.TXT")
            End If
            If My.Computer.FileSystem.FileExists(PDFPath) = False Then
                Dim opFiledlg As New OpenFileDialog
                opFiledlg.Title = "SELECT ACROBATE READER APPLICATION PATH TO OPEN PDF FILE (path of AcroRd32.exe)"
                opFiledlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\Adobe"
                If opFiledlg.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    PDFPath = opFiledlg.FileName
                    Try
                        My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\PDFPATH.TXT", PDFPath, False)
                    Catch ex As Exception
                        MsgBox(ex.Message, vbExclamation)
                    End Try
                End If
            End If
        Catch
        End Try
    End Sub

    Public Sub SetExcelPath()
        ' Same pattern as SetWordPath, with XPATH.TXT and ExcelPath.
        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\XPATH.TXT") Then
                ExcelPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\XPATH.TXT")
            End If
            If My.Computer.FileSystem.FileExists(ExcelPath) = False Then
                Dim opFiledlg As New OpenFileDialog
                opFiledlg.Title = "SELECT EXCEL APPLICATION PATH OF MICROSOFT OFFICE TO OPEN XLS FILE (path of EXCEL.exe)"
                opFiledlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                If opFiledlg.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    ExcelPath = opFiledlg.FileName
                    Try
                        My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\XPATH.TXT", ExcelPath, False)
                    Catch ex As Exception
                        MsgBox(ex.Message, vbExclamation)
                    End Try
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rows 1 to 12 of LockSetupArr hold January to December. Columns 1 to 7 hold BPAY, BCHQ, CPAY,
    ''' CREC, JV, PURC and SAL in that order; for example, MARJV = 1 sets LockSetupArr(3, 5) to 1.
    ''' Val turns an empty or non-numeric cell into 0. Both single flags are reset first, so a
    ''' failed query or a missing row leaves them unlocked.
    ''' </summary>
    Public Sub SetLockSetup()
        Try
            LockOpBalance = False

            LockPartyLedg = False

            ' This overwrites the shared structY.Cmd and structY.Dr, and needs structY.Con to be
            ' open already. Only the first row the reader returns is used.
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM LOCKSETUP", structY.Con)


            structY.Dr = structY.Cmd.ExecuteReader
            ' A year without a LOCKSETUP row has no month locked: the locks of a year opened
            ' before are cleared first.
            Array.Clear(LockSetupArr, 0, LockSetupArr.Length)
            ' The Boolean returned by Read is not checked. HasRows decides instead, and an empty
            ' table leaves the cleared array untouched.
            structY.Dr.Read()
            If structY.Dr.HasRows Then
                ' All 84 cells share one Try. If a column is missing, filling stops at that cell:
                ' cells already set keep their values and the rest stay 0 from the clear above.
                Try
                    LockSetupArr(1, 1) = Val(structY.Dr("JANBPAY").ToString)
                    LockSetupArr(1, 2) = Val(structY.Dr("JANBCHQ").ToString)
                    LockSetupArr(1, 3) = Val(structY.Dr("JANCPAY").ToString)
                    LockSetupArr(1, 4) = Val(structY.Dr("JANCREC").ToString)
                    LockSetupArr(1, 5) = Val(structY.Dr("JANJV").ToString)
                    LockSetupArr(1, 6) = Val(structY.Dr("JANPURC").ToString)
                    LockSetupArr(1, 7) = Val(structY.Dr("JANSAL").ToString)

                    LockSetupArr(2, 1) = Val(structY.Dr("FEBBPAY").ToString)
                    LockSetupArr(2, 2) = Val(structY.Dr("FEBBCHQ").ToString)
                    LockSetupArr(2, 3) = Val(structY.Dr("FEBCPAY").ToString)
                    LockSetupArr(2, 4) = Val(structY.Dr("FEBCREC").ToString)
                    LockSetupArr(2, 5) = Val(structY.Dr("FEBJV").ToString)
                    LockSetupArr(2, 6) = Val(structY.Dr("FEBPURC").ToString)
                    LockSetupArr(2, 7) = Val(structY.Dr("FEBSAL").ToString)

                    LockSetupArr(3, 1) = Val(structY.Dr("MARBPAY").ToString)
                    LockSetupArr(3, 2) = Val(structY.Dr("MARBCHQ").ToString)
                    LockSetupArr(3, 3) = Val(structY.Dr("MARCPAY").ToString)
                    LockSetupArr(3, 4) = Val(structY.Dr("MARCREC").ToString)
                    LockSetupArr(3, 5) = Val(structY.Dr("MARJV").ToString)
                    LockSetupArr(3, 6) = Val(structY.Dr("MARPURC").ToString)
                    LockSetupArr(3, 7) = Val(structY.Dr("MARSAL").ToString)

                    LockSetupArr(4, 1) = Val(structY.Dr("APRBPAY").ToString)
                    LockSetupArr(4, 2) = Val(structY.Dr("APRBCHQ").ToString)
                    LockSetupArr(4, 3) = Val(structY.Dr("APRCPAY").ToString)
                    LockSetupArr(4, 4) = Val(structY.Dr("APRCREC").ToString)
                    LockSetupArr(4, 5) = Val(structY.Dr("APRJV").ToString)
                    LockSetupArr(4, 6) = Val(structY.Dr("APRPURC").ToString)
                    LockSetupArr(4, 7) = Val(structY.Dr("APRSAL").ToString)

                    LockSetupArr(5, 1) = Val(structY.Dr("MAYBPAY").ToString)
                    LockSetupArr(5, 2) = Val(structY.Dr("MAYBCHQ").ToString)
                    LockSetupArr(5, 3) = Val(structY.Dr("MAYCPAY").ToString)
                    LockSetupArr(5, 4) = Val(structY.Dr("MAYCREC").ToString)
                    LockSetupArr(5, 5) = Val(structY.Dr("MAYJV").ToString)
                    LockSetupArr(5, 6) = Val(structY.Dr("MAYPURC").ToString)
                    LockSetupArr(5, 7) = Val(structY.Dr("MAYSAL").ToString)

                    LockSetupArr(6, 1) = Val(structY.Dr("JUNBPAY").ToString)
                    LockSetupArr(6, 2) = Val(structY.Dr("JUNBCHQ").ToString)
                    LockSetupArr(6, 3) = Val(structY.Dr("JUNCPAY").ToString)
                    LockSetupArr(6, 4) = Val(structY.Dr("JUNCREC").ToString)
                    LockSetupArr(6, 5) = Val(structY.Dr("JUNJV").ToString)
                    LockSetupArr(6, 6) = Val(structY.Dr("JUNPURC").ToString)
                    LockSetupArr(6, 7) = Val(structY.Dr("JUNSAL").ToString)

                    LockSetupArr(7, 1) = Val(structY.Dr("JULBPAY").ToString)
                    LockSetupArr(7, 2) = Val(structY.Dr("JULBCHQ").ToString)
                    LockSetupArr(7, 3) = Val(structY.Dr("JULCPAY").ToString)
                    LockSetupArr(7, 4) = Val(structY.Dr("JULCREC").ToString)
                    LockSetupArr(7, 5) = Val(structY.Dr("JULJV").ToString)
                    LockSetupArr(7, 6) = Val(structY.Dr("JULPURC").ToString)
                    LockSetupArr(7, 7) = Val(structY.Dr("JULSAL").ToString)

                    LockSetupArr(8, 1) = Val(structY.Dr("AUGBPAY").ToString)
                    LockSetupArr(8, 2) = Val(structY.Dr("AUGBCHQ").ToString)
                    LockSetupArr(8, 3) = Val(structY.Dr("AUGCPAY").ToString)
                    LockSetupArr(8, 4) = Val(structY.Dr("AUGCREC").ToString)
                    LockSetupArr(8, 5) = Val(structY.Dr("AUGJV").ToString)
                    LockSetupArr(8, 6) = Val(structY.Dr("AUGPURC").ToString)
                    LockSetupArr(8, 7) = Val(structY.Dr("AUGSAL").ToString)

                    LockSetupArr(9, 1) = Val(structY.Dr("SEPBPAY").ToString)
                    LockSetupArr(9, 2) = Val(structY.Dr("SEPBCHQ").ToString)
                    LockSetupArr(9, 3) = Val(structY.Dr("SEPCPAY").ToString)
                    LockSetupArr(9, 4) = Val(structY.Dr("SEPCREC").ToString)
                    LockSetupArr(9, 5) = Val(structY.Dr("SEPJV").ToString)
                    LockSetupArr(9, 6) = Val(structY.Dr("SEPPURC").ToString)
                    LockSetupArr(9, 7) = Val(structY.Dr("SEPSAL").ToString)

                    LockSetupArr(10, 1) = Val(structY.Dr("OCTBPAY").ToString)
                    LockSetupArr(10, 2) = Val(structY.Dr("OCTBCHQ").ToString)
                    LockSetupArr(10, 3) = Val(structY.Dr("OCTCPAY").ToString)
                    LockSetupArr(10, 4) = Val(structY.Dr("OCTCREC").ToString)
                    LockSetupArr(10, 5) = Val(structY.Dr("OCTJV").ToString)
                    LockSetupArr(10, 6) = Val(structY.Dr("OCTPURC").ToString)
                    LockSetupArr(10, 7) = Val(structY.Dr("OCTSAL").ToString)

                    LockSetupArr(11, 1) = Val(structY.Dr("NOVBPAY").ToString)
                    LockSetupArr(11, 2) = Val(structY.Dr("NOVBCHQ").ToString)
                    LockSetupArr(11, 3) = Val(structY.Dr("NOVCPAY").ToString)
                    LockSetupArr(11, 4) = Val(structY.Dr("NOVCREC").ToString)
                    LockSetupArr(11, 5) = Val(structY.Dr("NOVJV").ToString)
                    LockSetupArr(11, 6) = Val(structY.Dr("NOVPURC").ToString)
                    LockSetupArr(11, 7) = Val(structY.Dr("NOVSAL").ToString)

                    LockSetupArr(12, 1) = Val(structY.Dr("DECBPAY").ToString)
                    LockSetupArr(12, 2) = Val(structY.Dr("DECBCHQ").ToString)
                    LockSetupArr(12, 3) = Val(structY.Dr("DECCPAY").ToString)
                    LockSetupArr(12, 4) = Val(structY.Dr("DECCREC").ToString)
                    LockSetupArr(12, 5) = Val(structY.Dr("DECJV").ToString)
                    LockSetupArr(12, 6) = Val(structY.Dr("DECPURC").ToString)
                    LockSetupArr(12, 7) = Val(structY.Dr("DECSAL").ToString)

                Catch
                End Try

                Try
                    ' Only a value of exactly 1 locks; 0, 2 or an empty cell leave the flag False.
                    ' It has its own Try, so a missing OPBAL column does not stop PARTYLDG from
                    ' being read.
                    LockOpBalance = IIf(Val(structY.Dr("OPBAL").ToString) = 1, True, False)
                Catch
                End Try

                Try
                    LockPartyLedg = IIf(Val(structY.Dr("PARTYLDG").ToString) = 1, True, False)
                Catch
                End Try

            End If


        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
        ' This sits outside the Try, so the shared command and reader are passed to DisposeCmd on
        ' both the success path and the error path.
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
    End Sub

    Public Function SetYN(xVal As Boolean) As String
        ' False gives "N" and True gives "Y", the reverse of GetYN for those two strings.
        Return IIf(xVal = False, "N", "Y")
    End Function
    Public Function GetYN(xVal As String) As Boolean
        ' Only the exact string "N" gives False. "n", " N", an empty string and Nothing (which VB
        ' compares as an empty string) all give True.
        Return IIf(xVal = "N", False, True)
    End Function
    Public Function Get1stCapital(xStr As String) As String
        Dim RtrnStr As String = xStr
        ' Strings of 0 or 1 characters are returned as they are, so "a" stays "a" while "aBC"
        ' becomes "Abc". A Nothing argument throws when Length is read.
        If xStr.Length > 1 Then
            RtrnStr = UCase(Mid(xStr, 1, 1)) + LCase(Mid(xStr, 2))
        End If
        Return RtrnStr
    End Function

    ''' <summary>
    ''' Reads the same four files as the Set…Path routines, but never checks that the stored paths
    ''' exist and never prompts. It has no Try, so a read error reaches the caller.
    ''' </summary>
    Public Sub SetDefOpenPath()
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\WPATH.TXT") Then
            WordPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\WPATH.TXT")
        End If
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\PDFPATH.TXT") Then
            PDFPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\PDFPATH.TXT")
        End If
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\XPATH.TXT") Then
            ExcelPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\XPATH.TXT")
        End If
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\HTMLPATH.TXT") Then
            HtmPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\HTMLPATH.TXT")
        End If
    End Sub


    ''' <summary>
    ''' Tries Chrome at its fixed install path, then Internet Explorer at its fixed path, then
    ''' IEPath, and stops at the first launch that does not throw. If none of the three files
    ''' exists, it returns without opening anything and without a message.
    ''' </summary>
    Public Sub OpenWebPage(PageUrl As String, IEPath As String, Optional xWStyle As AppWinStyle = AppWinStyle.MaximizedFocus)

        Dim OpnFlg As Boolean = False
        ' Each double quote in the URL becomes %22, so the URL cannot end the quoted argument on
        ' the command line. For example, a"b is passed as a%22b.
        Dim SafeUrl As String = Replace(PageUrl, """", "%22")

        If My.Computer.FileSystem.FileExists("C:\Program Files\Google\Chrome\Application\chrome.exe") Then
            Try
                ' With Wait set to False, Shell returns as soon as the process starts, so OpnFlg
                ' means only that the launch did not throw.
                Shell("""C:\Program Files\Google\Chrome\Application\chrome.exe"" """ + SafeUrl + """", xWStyle, False, -1)
                OpnFlg = True
            Catch
            End Try
        End If

        If OpnFlg = False Then
            If My.Computer.FileSystem.FileExists("C:\Program Files\Internet Explorer\iexplore.exe") Then
                Try
                    Shell("""C:\Program Files\Internet Explorer\iexplore.exe"" """ + SafeUrl + """", xWStyle, False, -1)
                    OpnFlg = True
                Catch
                End Try
            End If
        End If

        If OpnFlg = False Then
            If My.Computer.FileSystem.FileExists(IEPath) Then
                Try
                    ' Unlike the two fixed paths above, IEPath is placed on the command line
                    ' without surrounding quotes.
                    Shell(IEPath + " """ + SafeUrl + """", xWStyle, False, -1)
                    OpnFlg = True
                Catch
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Trim runs first, so text made only of spaces counts as empty. On failure the message is
    ''' shown, focus moves to the box and False is returned; otherwise it returns True with no side
    ''' effects.
    ''' </summary>
    Public Function CheckMsgFlag(ByRef TxtBx As TextBox, ErrMsg As String) As Boolean
        Dim xRetFlg As Boolean = True
        If TxtBx.Text.Trim = "" Then
            MsgBox(ErrMsg, vbInformation)
            TxtBx.Focus()
            xRetFlg = False
        End If
        Return xRetFlg
    End Function


End Module
End Namespace
