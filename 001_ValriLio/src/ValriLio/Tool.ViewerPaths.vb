' Finds and remembers the executables used to open web pages, Word documents, Excel files and JSON
' files, launches a browser on an address, and ends processes by name. Each program path is kept
' in a small settings file (xIEPath, xDOCPath, xXlsPath, xJSonPath) and loaded into a matching
' module field (HtmPath, WordPath, ExcelPath, JSonOpenPath). The Check routines read that file if
' it exists and otherwise ask the user to pick the program, then save the choice. ViewWebPage
' falls back to CheckIEPath when no known browser is found. All errors are swallowed, so a failed
' step leaves the fields as they were.
Imports myGTOOL.ClassMSword
Imports System.Data.OleDb

Imports System.IO

Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports System.Drawing.Imaging

Namespace ValriLio
Module Tool


    ''' <summary>
    ''' If the settings file is missing, asks for the browser executable and saves the trimmed
    ''' choice, overwriting any file content. Otherwise it loads the saved path into HtmPath as
    ''' stored, without trimming. Cancel or an empty name leaves both the file and HtmPath
    ''' unchanged, so the next call asks again.
    ''' </summary>
    Public Sub CheckIEPath()
        Try
            If (My.Computer.FileSystem.FileExists(xIEPath) = False) Then
                Dim fDialog As New OpenFileDialog
                fDialog.Title = "TO OPEN WEBPAGE OR HTML FILE - SELECT INERNET EXPLORER PATH"
                ' The dialog starts in the Program Files root when the Internet Explorer subfolder
                ' does not exist.
                If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Internet Explorer") Then
                    fDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Internet Explorer"
                Else
                    fDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                End If
                If fDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    If Not (fDialog.FileName.Trim = "") Then
                        HtmPath = fDialog.FileName.Trim
                        My.Computer.FileSystem.WriteAllText(xIEPath, HtmPath, False)
                    End If
                End If
            Else
                HtmPath = My.Computer.FileSystem.ReadAllText(xIEPath)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works the same way as CheckIEPath, but uses xDOCPath and WordPath and starts the dialog
    ''' under Microsoft Office when that folder exists.
    ''' </summary>
    Public Sub CheckDOCwordPath()
        'cac định dang can quan tam: doc và pdf word
        'Check duong dan file word.exe
        Try
            If (My.Computer.FileSystem.FileExists(xDOCPath) = False) Then
                Dim fDialog As New OpenFileDialog
                fDialog.Title = "TO OPEN DOC FILE - SELECT MICROSOFT WORD PATH (WORD.EXE)"
                If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Microsoft Office") Then
                    fDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Microsoft Office"
                Else
                    fDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                End If
                If fDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    If Not (fDialog.FileName.Trim = "") Then
                        WordPath = fDialog.FileName.Trim
                        My.Computer.FileSystem.WriteAllText(xDOCPath, WordPath, False)
                    End If
                End If
            Else
                WordPath = My.Computer.FileSystem.ReadAllText(xDOCPath)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works the same way for Excel, using xXlsPath and ExcelPath.
    ''' </summary>
    Public Sub CheckExcelPath()
        'cac định dang can quan tam: xls va pdf Excel excel.exe
        Try
            If (My.Computer.FileSystem.FileExists(xXlsPath) = False) Then
                Dim fDialog As New OpenFileDialog
                fDialog.Title = "TO OPEN PDF FILE - SELECT EXCEL APPLICATION EXE PATH"
                If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Microsoft Office") Then
                    fDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Microsoft Office"
                Else
                    fDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                End If
                If fDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    If Not (fDialog.FileName.Trim = "") Then
                        ExcelPath = fDialog.FileName.Trim
                        My.Computer.FileSystem.WriteAllText(xXlsPath, ExcelPath, False)
                    End If
                End If
            Else
                ExcelPath = My.Computer.FileSystem.ReadAllText(xXlsPath)
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Never shows a dialog. With no settings file, JSonOpenPath becomes Notepad.
    ''' </summary>
    Public Sub CheckJSONPath()
        'cac định dang can quan tam: Json Notedpad.exe
        Try
            If (My.Computer.FileSystem.FileExists(xJSonPath) = False) Then
                JSonOpenPath = "Notepad.exe "
            Else
                JSonOpenPath = My.Computer.FileSystem.ReadAllText(xJSonPath)
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Tries, in order, fixed Internet Explorer and Chrome install paths, then the saved browser in
    ''' HtmPath, and only then asks the user.
    ''' </summary>
    Public Sub ViewWebPage(ByVal xPageAddr As String)
        If (My.Computer.FileSystem.FileExists("C:\Program Files\Internet Explorer\iexplore.exe") = True) Then
            ' The quotes keep the space in "Program Files" inside a single path. For example, the
            ' address page.html gives "C:\Program Files\Internet Explorer\iexplore.exe" page.html.
            Shell("" & Chr(34) & "C:\Program Files\Internet Explorer\iexplore.exe" & Chr(34) & " " & xPageAddr, AppWinStyle.NormalFocus)
        ElseIf (My.Computer.FileSystem.FileExists("C:\Program Files\Google\Chrome\Application\chrome.exe") = True) Then
            Shell("" & Chr(34) & "C:\Program Files\Google\Chrome\Application\chrome.exe" & Chr(34) & " " & xPageAddr, AppWinStyle.NormalFocus)
        ElseIf ((My.Computer.FileSystem.FileExists(xIEPath) = True) And (xIEPath <> "")) Then
            Shell(HtmPath & " " & xPageAddr, AppWinStyle.NormalFocus)
        Else
            ' The page is opened only if the user picked a program, which creates the settings
            ' file.
            Call CheckIEPath()
            If (My.Computer.FileSystem.FileExists(xIEPath) = True) Then
                Shell(HtmPath & " " & xPageAddr, AppWinStyle.NormalFocus)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ends every process with this name on the local machine. Each Kill has its own Catch, so one
    ''' failure does not stop the others.
    ''' </summary>
    Public Sub CloseProcessAll(ByVal ProcName As String)
        Try
            Dim lstProcByName As System.Diagnostics.Process() = Process.GetProcessesByName(ProcName, My.Computer.Name)
            ' If this first Kill throws, its own Catch lets the loop below still run.
            If lstProcByName.Length > 0 Then
                Try
                    lstProcByName(0).Kill()
                Catch
                End Try
            End If
            ' The loop starts at index 0, so the first process gets a second Kill call; any error
            ' from it is caught inside the loop.
            For i As Integer = 0 To lstProcByName.Length - 1
                Try
                    lstProcByName(i).Kill()
                Catch
                End Try
            Next
        Catch
        End Try
    End Sub

End Module
End Namespace
