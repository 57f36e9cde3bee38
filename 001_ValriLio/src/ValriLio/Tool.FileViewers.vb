' Helpers that map state codes to names, read one row of several columns through OleDb, switch
' form buttons between browse and edit mode, pull a month out of a date string, and build company
' data folders. They also open PDF, Excel, Word, PowerPoint and JSON files in external programs.
' The viewer launchers first resolve the program path through the Check…Path routines, which fill
' shared path variables, and then start the program with Shell. For a protected PDF, ShowPDFFile
' starts the viewer without waiting and then calls SendPDFPassword, so that the typed keys reach
' the viewer window that just opened.
Imports System.Data.OleDb
Imports System.Threading
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports MessagingToolkit.Barcode
Namespace ValriLio
Partial Module Tool

    ''' <summary>
    ''' Returns the state name for a two-digit code string such as "07". Codes not listed, including
    ''' "28", return the empty string set on the first line.
    ''' </summary>
    Public Function GetStateName(ByVal Statecode As String) As Object
        GetStateName = ""
        Try
            Select Case Statecode
                Case "01" : GetStateName = "Jammu & Kashmir"
                Case "02" : GetStateName = "Himachal Pradesh"
                Case "03" : GetStateName = "Punjab"
                Case "04" : GetStateName = "Chandigarh"
                Case "05" : GetStateName = "Uttarakhand"
                Case "06" : GetStateName = "Haryana"
                Case "07" : GetStateName = "Delhi"
                Case "08" : GetStateName = "Rajasthan"
                Case "09" : GetStateName = "Uttar Pradesh"
                Case "10" : GetStateName = "Bihar"
                Case "11" : GetStateName = "Sikkim"
                Case "12" : GetStateName = "Arunachal Pradesh"
                Case "13" : GetStateName = "Nagaland"
                Case "14" : GetStateName = "Manipur"
                Case "15" : GetStateName = "Mizoram"
                Case "16" : GetStateName = "Tripura"
                Case "17" : GetStateName = "Meghalaya"
                Case "18" : GetStateName = "Assam"
                Case "19" : GetStateName = "West Bengal"
                Case "20" : GetStateName = "Jharkhand"
                Case "21" : GetStateName = "Odisha"
                Case "22" : GetStateName = "Chhattisgarh"
                Case "23" : GetStateName = "Madhya Pradesh"
                Case "24" : GetStateName = "Gujarat"
                Case "25" : GetStateName = "Daman & Diu"
                Case "26" : GetStateName = "Dadra & Nagar Haveli"
                Case "27" : GetStateName = "Maharashtra"
                Case "29" : GetStateName = "Karnataka"
                Case "30" : GetStateName = "Goa"
                Case "31" : GetStateName = "Lakshdweep"
                Case "32" : GetStateName = "Kerala"
                Case "33" : GetStateName = "Tamil Nadu"
                Case "34" : GetStateName = "Puducherry"
                Case "35" : GetStateName = "Andaman & Nicobar Islands"
                Case "36" : GetStateName = "Telangana"
                Case "37" : GetStateName = "Andhra Pradesh"
                Case "97" : GetStateName = "Other Territory"
            End Select
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Takes the column names from the SELECT text itself. For "SELECT A,B FROM T", IndexOf("
    ''' FROM") is 10, so Mid(cmdstr, 7, 5) gives " A,B ", which trims and splits to {"A","B"}. The
    ''' result is an array of that length holding values from the first row only.
    ''' </summary>
    Public Function GetMultValue(ByRef con As OleDbConnection, ByVal cmdstr As String, Optional MsgDispFlg As Boolean = True) As Object
        GetMultValue = Nothing
        Dim cmd As OleDbCommand = Nothing, rdr As OleDbDataReader = Nothing, xfildval() As String = Nothing
        Try

            xfildval = Mid(cmdstr, 7, cmdstr.ToUpper.IndexOf(" FROM") - 5).Trim.Split(",")
            ' Sizes the result to one slot per listed column. If the query returns no rows, the
            ' slots stay Nothing.
            ReDim GetMultValue(xfildval.Length - 1)
            Try

                cmd = New OleDbCommand(cmdstr, con)
                rdr = cmd.ExecuteReader
                rdr.Read()
                If rdr.HasRows Then
                    For iv = 0 To xfildval.Length - 1
                        Try
                            ' Reads the column by its trimmed name from the split list. If a name
                            ' is not a column of the reader, the lookup throws and that slot is
                            ' set to "".
                            GetMultValue.SetValue(rdr(xfildval(iv).Trim), iv)
                        Catch
                            GetMultValue.SetValue("", iv)
                        End Try
                    Next
                End If
            Catch
            End Try
            cmd.Dispose()
            rdr.Close()
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Shows New, Modify, Remove, Exit and the search controls when VisVl is True, and shows Save
    ''' and Back instead when it is False. The optional header, query and print controls follow
    ''' VisVl only when they are passed.
    ''' </summary>
    Public Sub SetBtnVis(ByVal VisVl As Boolean, ByVal BtnNew As Button, ByVal BtnMod As Button, ByVal BtnRem As Button, ByVal BtnExt As Button, _
                                                ByVal BtnSave As Button, ByVal BtnBack As Button, Optional ByVal LblSrch As Label = Nothing, _
                                                Optional ByVal TxtSrch As TextBox = Nothing, Optional ByVal HeadLbl As Label = Nothing, _
                                                Optional ByVal BtnQry As Button = Nothing, Optional ByVal BtnPrint As Button = Nothing)

        BtnNew.Visible = VisVl : BtnMod.Visible = VisVl : BtnRem.Visible = VisVl : BtnExt.Visible = VisVl
        BtnSave.Visible = Not VisVl : BtnBack.Visible = Not VisVl
        LblSrch.Visible = VisVl : TxtSrch.Visible = VisVl
        Try
            If Not IsNothing(HeadLbl) Then HeadLbl.Visible = VisVl
            If Not IsNothing(BtnQry) Then BtnQry.Visible = VisVl
            If Not IsNothing(BtnPrint) Then BtnPrint.Visible = VisVl
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Returns characters 4-5 of DateStr as a number by default, and characters 5-6 when
    ''' SaveFrmtFlg is True. A string whose fourth and fifth characters are "07" gives 7. A blank or
    ''' non-numeric string gives 0.
    ''' </summary>
    Public Function GetMon(Optional ByVal DateStr As String = "", Optional ByVal SaveFrmtFlg As Boolean = False) As Integer
        GetMon = 0
        Try
            If DateStr.Trim <> "" Then
                If SaveFrmtFlg = False Then
                    GetMon = Val(Mid(DateStr, 4, 2))
                Else
                    GetMon = Val(Mid(DateStr, 5, 2))
                End If
            End If
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Returns False only when the count of LEDGER rows with the party on either the debit or the
    ''' credit side is zero. If the query throws, the result stays True.
    ''' </summary>
    Public Function CheckLedgerRec(ByVal xPartyid As Integer) As Boolean
        CheckLedgerRec = True
        Try
            If Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM LEDGER WHERE DbAcc=" & xPartyid & " OR CrAcc=" & xPartyid, False)) = 0 Then
                CheckLedgerRec = False
            End If
        Catch
        End Try
    End Function
    Public Sub UpdtClBalinGrid(ByRef xDgHelp As DataGridView, ByVal xSrno1 As Integer, ByVal xSrno2 As Integer, Optional ByVal xClbalNM As String = "DgPCLBAL")
        'USED To UPDATE REAL 'ClBal' VALUE IN HELP QUERY GRID FOR NEXT YEAR
        Try
            ' The last grid column must hold the BALANCE SRNO of the row. Only rows whose SRNO
            ' equals xSrno1 or xSrno2 get their closing-balance cell refreshed.
            For i = 0 To xDgHelp.RowCount - 1
                Select Case xDgHelp.Item(xDgHelp.ColumnCount - 1, i).Value
                    Case xSrno1
                        xDgHelp.Item(xClbalNM, i).Value = GetValue(structY.Con, "SELECT CLBAL FROM BALANCE WHERE SRNO=" & xSrno1, False)
                    Case xSrno2
                        xDgHelp.Item(xClbalNM, i).Value = GetValue(structY.Con, "SELECT CLBAL FROM BALANCE WHERE SRNO=" & xSrno2, False)
                End Select
            Next
        Catch
        End Try
    End Sub

    'Used in Company Definition
    Public Function GetGroupComppath(ByVal xCompid As Integer, Optional xGrpType As Integer = -1, Optional xGroupId As Integer = -1, Optional xFYr As Integer = -1, Optional xPathCompId As Integer = -1) As Object
        'Here If xFyr = -1 IMPIES ONLY FOR COMP LVEL ACTION PLS DON.T DELETE
        '30.09.2016

        GetGroupComppath = DATAPATH & "\" & xCompid
        ' Starts from DATAPATH\<xCompid>. For company 5, group type 2, group 3 and year 2, the
        ' result is DATAPATH\G3\5\2. For any other group type the result is DATAPATH\5\2.
        Try
            ' The part after the colon belongs to the same single-line If. NGLINK is therefore
            ' looked up only when the group type was also read from COMPANY.
            If xGrpType = -1 Then xGrpType = GetValue(structM.Con, "SELECT NGRPTYPE FROM COMPANY WHERE SRNO=" & xCompid, False) : If xGrpType = 2 And xGroupId = -1 Then xGroupId = GetValue(structM.Con, "SELECT NGLINK FROM COMPANY WHERE SRNO=" & xCompid, False)
            If xGrpType = 2 Then
                ' When a year is given without a path company, the company's own id becomes the
                ' subfolder under the group folder.
                If xPathCompId = -1 And xFYr > 0 Then xPathCompId = xCompid
                GetGroupComppath = DATAPATH & "\G" & xGroupId
                GetGroupComppath += IIf(xPathCompId > 0, "\" & xPathCompId, "")
            Else
            End If
            ' The year subfolder is added for both grouped and ungrouped companies.
            GetGroupComppath += IIf(xFYr > 0, "\" & xFYr, "")
        Catch
        End Try
    End Function

    Public Sub ShowPDFFile(ByVal xPdfFlie As String, Optional ByVal xPass As String = "", Optional xWait As Boolean = True, Optional ByVal LowrFlag As Boolean = True)
        If My.Computer.FileSystem.FileExists(xPdfFlie) Then
            ' Makes sure PDFPath holds a viewer path, either read from the stored setting file or
            ' chosen by the user.
            CheckPDFAcroPath()
            If My.Computer.FileSystem.FileExists(PDFPath) Then
                ' With xWait True and no password, Shell blocks until the viewer exits or 100000 ms
                ' pass. With a password it returns at once so the password can be sent.
                Shell("""" & PDFPath & """ """ & xPdfFlie & """", AppWinStyle.MaximizedFocus, xWait And xPass = "", 100000)
                If xPass <> "" Then
                    SendPDFPassword(xPass, LowrFlag)
                Else
                    Try
                        ' With no password given, builds one from AssPAN (lower or upper case,
                        ' following LowrFlag) and AssDob with "/", "-" and "." removed. It puts
                        ' the result on the clipboard so the user can paste it.
                        If LowrFlag = True Then xPass = AssPAN.ToLower & AssDob.Replace("/", "").Replace("-", "").Replace(".", "") _
                        Else xPass = AssPAN.ToUpper & AssDob.Replace("/", "").Replace("-", "").Replace(".", "")
                        My.Computer.Clipboard.Clear()
                        My.Computer.Clipboard.SetText(xPass, TextDataFormat.Text)
                    Catch
                    End Try
                End If
            Else
                Try
                    ' Deletes the stored setting file so that the next CheckPDFAcroPath call asks
                    ' for the viewer path again.
                    If My.Computer.FileSystem.FileExists(xPDFPath) Then My.Computer.FileSystem.DeleteFile(xPDFPath)
                Catch
                End Try
                CheckPDFAcroPath()
                If My.Computer.FileSystem.FileExists(PDFPath) Then
                    Shell("""" & PDFPath & """ """ & xPdfFlie & """", AppWinStyle.MaximizedFocus, False)
                End If
            End If
        Else
            MsgBox("Required File Not Found !")
        End If
    End Sub
    ''' <summary>
    ''' Types the password into whichever window has focus, then presses Enter. The short sleeps
    ''' give the viewer time between key events.
    ''' </summary>
    Public Sub SendPDFPassword(ByVal xPass As String, Optional ByVal LowrFlag As Boolean = True)
        Dim CpsFlag As Boolean = False
        Thread.Sleep(10)
        My.Computer.Clipboard.Clear()
        If LowrFlag = True Then      'Small Letter
            ' When CapsLock is on and lower case is wanted, sends a press (flag 0) and a release
            ' (&H2, key-up) of GANNUAL and sets CpsFlag.
            If My.Computer.Keyboard.CapsLock Then
                CpsFlag = True
                keybd_event(GANNUAL, 0, 0&, 0&)
                keybd_event(GANNUAL, 0, &H2, 0&)
                Thread.Sleep(50)
            End If
            My.Computer.Keyboard.SendKeys(xPass.ToLower)
        Else   'Captial Letter
            ' The mirror case: when upper case is wanted and CapsLock is off, sends the same press
            ' and release of GANNUAL.
            If My.Computer.Keyboard.CapsLock = False Then
                CpsFlag = True
                keybd_event(GANNUAL, 0, 0&, 0&)
                keybd_event(GANNUAL, 0, &H2, 0&)
                Thread.Sleep(50)
            End If
            My.Computer.Keyboard.SendKeys(xPass)
        End If
        Thread.Sleep(50)
        My.Computer.Keyboard.SendKeys("{ENTER}")
        ' Sends GANNUAL once more after Enter, but only if it was sent before typing.
        If CpsFlag Then
            keybd_event(GANNUAL, 0, 0&, 0&)
            keybd_event(GANNUAL, 0, &H2, 0&)
        End If
        ' Leaves the password on the clipboard in the requested case. If that fails, it retries
        ' once with an explicit text format and ignores a second failure.
        Try
            If LowrFlag = True Then
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(xPass.ToLower)
            Else
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(xPass.ToUpper)
            End If
        Catch
            Try
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(If(LowrFlag, xPass.ToLower, xPass.ToUpper), TextDataFormat.Text)
            Catch
            End Try
        End Try
    End Sub
    Public Sub ShowXlsFile(ByVal xXlsFlie As String)
        If My.Computer.FileSystem.FileExists(xXlsFlie) Then
            CheckExcelPath()
            If My.Computer.FileSystem.FileExists(ExcelPath) Then
                ' Opens the workbook in Excel without waiting for Excel to exit.
                Shell("""" & ExcelPath & """ """ & xXlsFlie & """", AppWinStyle.MaximizedFocus, False)
            Else
                Try
                    If My.Computer.FileSystem.FileExists(xXlsFlie) Then My.Computer.FileSystem.DeleteFile(xXlsFlie)
                Catch
                End Try
                ' Asks CheckExcelPath a second time and launches only if it now points to an
                ' existing file.
                CheckExcelPath()
                If My.Computer.FileSystem.FileExists(ExcelPath) Then
                    Shell("""" & ExcelPath & """ """ & xXlsFlie & """", AppWinStyle.MaximizedFocus, False)
                End If
            End If
        Else
            MsgBox("Required File Not Found !")
        End If
    End Sub

    Public Sub ShowDOCFile(ByVal xDocFlie As String)
        If My.Computer.FileSystem.FileExists(xDocFlie) Then
            CheckDOCwordPath()
            If My.Computer.FileSystem.FileExists(WordPath) Then
                Shell(WordPath & " """ & xDocFlie & """", AppWinStyle.MaximizedFocus, False)
            Else
                Try
                    ' Removes the stored Word path setting so that CheckDOCwordPath can ask again.
                    If My.Computer.FileSystem.FileExists(xDOCPath) Then My.Computer.FileSystem.DeleteFile(xDOCPath)
                Catch
                End Try
                CheckDOCwordPath()
                If My.Computer.FileSystem.FileExists(WordPath) Then
                    Shell(WordPath & " """ & xDocFlie & """", AppWinStyle.MaximizedFocus, False)
                End If
            End If
        Else
            MsgBox("Required File Not Found !")
        End If
    End Sub

    Public Sub ShowPPTFile(ByVal xPPTFlie As String)
        ' Looks for POWERPNT.EXE in the same folder as ExcelPath. For example,
        ' "C:\Office\EXCEL.EXE" gives "C:\Office\POWERPNT.EXE".
        Dim xPowerPntPath As String = ExcelPath.Substring(0, ExcelPath.LastIndexOf("\") + 1) & "POWERPNT.EXE"
        If My.Computer.FileSystem.FileExists(xPPTFlie) Then
            ' An empty (zero-byte) tutorial file is silently ignored, with no message.
            If My.Computer.FileSystem.GetFileInfo(xPPTFlie).Length > 0 Then
                If My.Computer.FileSystem.FileExists(xPowerPntPath) Then
                    ' Passes -s before the file name on the PowerPoint command line.
                    Shell(xPowerPntPath & " -s """ & xPPTFlie & """", AppWinStyle.MaximizedFocus, False)
                Else
                    MsgBox("Goto Setup and set Excel path to open Tutorial file !")
                End If
            End If
        Else
            MsgBox("Tutorial file not found !")
        End If
    End Sub

    Public Sub ShowJSONFile(ByVal JsonFlie As String, Optional ByVal isJSonViewer As Boolean = False, Optional OptFlag As Integer = -1, Optional ViewFlag As Boolean = True)
        'OptFlag : 0 - STRING 1 - JSon Obj
        If ViewFlag Then
            If My.Computer.FileSystem.FileExists(JsonFlie) Then
                Try
                    CheckJSONPath()
                    If JSonOpenPath.Trim <> "" Then
                        Shell("""" & JSonOpenPath & """ """ & JsonFlie & """", AppWinStyle.MaximizedFocus, False)
                    End If
                Catch

                End Try
            End If
        End If
    End Sub
    Public Sub CheckPDFAcroPath()
        Try
            ' xPDFPath is the file that stores the viewer's exe path. When it is missing, the user
            ' picks the exe, starting in ProgramFiles\Adobe if that folder exists, and the choice
            ' is saved.
            If Not My.Computer.FileSystem.FileExists(xPDFPath) Then
                Dim open As New OpenFileDialog
                open.Title = "TO OPEN PDF FILE - SELECT ADOBE ACROBAT READER EXE PATH"
                If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Adobe") Then
                    open.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Adobe"
                Else
                    open.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                End If
                ' If the dialog is cancelled or the name is blank, PDFPath keeps its old value and
                ' nothing is written.
                If open.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    If open.FileName.Trim() <> "" Then
                        PDFPath = open.FileName.Trim()
                        My.Computer.FileSystem.WriteAllText(xPDFPath, PDFPath, False)
                    End If
                End If
            Else
                ' Reads the whole setting file as the path, so the file must contain only the exe
                ' path.
                PDFPath = My.Computer.FileSystem.ReadAllText(xPDFPath)
            End If
        Catch
        End Try
    End Sub
End Module
End Namespace
