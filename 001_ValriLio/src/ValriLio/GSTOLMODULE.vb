' Hands a job to the external olgst.exe through a text file. CallOLGSTModule takes login, company
' and period values either from this module's public fields or from an array the caller passes. It
' writes them one per line, mostly through NEntry.Conv2SecText, into olgst.txt in a per-company,
' per-year folder, then starts olgst.exe from the application folder. Several path fields supply
' default folders. Inside the call the steps run in a fixed order: validate, build the text,
' replace the file, start the process, then optionally wait.
Imports System.ComponentModel
Imports myGTOOL.StrTool

Namespace ValriLio
Module GSTOLModule
    Private sender As Object
    Private e As EventArgs
    ''' <summary>
    ''' Without an AssArr argument, CallOLGSTModule takes the GST user id, password, GSTIN, name,
    ''' type flag and state code from these fields, so callers must set them first.
    ''' </summary>
    Public AssUserIdGST, AssUserPassGST, AssGSTIN, AssName, AssType, AssTypeFlag, AssStateCode As String
    Public AssUserIdTAX, AssITPassword, AssPAN, AssPANName, AssStatus, AssDob As String
    Public AssUserIdTDS, AssUserPassTDS, AssTAN, AssTANName As String
    Public RetyrnType As String = ""
    Public RerutnPara As String = ""
    Public jsonpath As String = ""
    Public MainCooki As New System.Net.CookieContainer
    Public GSTINO, B2BGSTINO As String
    Public InvNo As String
    ''' <summary>
    ''' MAINUPDTPATH is the base for the olgst.txt folder when no update path is supplied;
    ''' RETURNPATH and ASSUPDTPATH are read as defaults only when AssArr is Nothing.
    ''' </summary>
    Public MAINUPDTPATH As String = ""
    Public XLS2CSVPATH As String = ""
    Public RETURNPATH As String = ""
    Public ASSPATH As String = ""
    Public YEARUPDTPATH As String = ""
    Public ASSUPDTPATH As String = ""
    Public ASSRETURNPATH As String = ""
    Public Period, FirstMonth As String
    Public components As IContainer = Nothing
    ''' <summary>
    ''' Indexes into AssArr. Index 0 is never read, and PASSARRLEN equals the highest index, so an
    ''' array declared with upper bound PASSARRLEN (16 slots) holds them all.
    ''' </summary>
    Public Const PASSUSERID As Integer = 1
    Public Const PASSUSERPASS As Integer = 2
    Public Const PASSID As Integer = 3
    Public Const PASSGSTIN As Integer = 4
    Public Const PASSNAME As Integer = 5
    Public Const PASSRETPERIOD As Integer = 6
    Public Const PASSTYPEFLAG As Integer = 7
    Public Const PASSSTATECODE As Integer = 8
    Public Const PASSRETPERIODQ1 As Integer = 9
    Public Const PASSRETPERIODQ2 As Integer = 10
    Public Const PASSRETPERIODQ3 As Integer = 11
    Public Const PASSRETPERIODQ4 As Integer = 12
    Public Const PASSPATH As Integer = 13
    Public Const PRETURNPATH As Integer = 14
    Public Const PASSUPDTPATH As Integer = 15
    Public Const PASSARRLEN As Integer = 15
    ''' <summary>
    ''' The default xSignOption of "1" equals USEOTP.
    ''' </summary>
    Public Const USEOTP As String = "1"
    Public Const USEDSC As String = "2"

    ''' <summary>
    ''' Returns True once olgst.exe has been started (and, with WaitFlag, waited on); it does not
    ''' report what olgst.exe did. False comes from missing credentials, an empty OptionStr, a
    ''' failed write of olgst.txt or a missing olgst.exe.
    ''' </summary>
    Public Function CallOLGSTModule(ByVal OptionStr As String, Optional ByVal xMonthStr As String = "", Optional ByVal xFDate As String = "", Optional ByVal xTDate As String = "", Optional ByVal WaitFlag As Boolean = False, Optional ByVal AssArr As Object = Nothing, Optional ByVal WaitTime As Integer = 1000, Optional ByVal xGSTReturn As String = "", Optional ByVal xFilePath As String = "", Optional ByVal xAssSignPAN As String = "", Optional ByVal xAssSignMobile As String = "", Optional ByVal xAssSigneMail As String = "", Optional ByVal xAssSignName As String = "", Optional ByVal xSignOption As String = "1", Optional ByVal xAssSignLName As String = "", Optional ByVal xAssSignDesg As String = "", Optional ByVal isNILReturn As Boolean = False) As Boolean
        ' CurrYear is saved here and written back just before returning True; the early False
        ' returns skip that write-back.
        Dim d As Integer = CurrYear
        Dim MultiOption As String = "N"
        Dim xIsWinAcc As Boolean = False
        Dim xPassUserId As String = AssUserIdGST
        Dim xPassUserPass As String = AssUserPassGST
        Dim xPassID As Integer = CompanyID
        Dim xPassGSTIN As String = AssGSTIN
        Dim xPassName As String = AssName
        Dim xPassRetPeriod As String = AssRetPeriod
        Dim xPassTypeFlag As String = AssTypeFlag
        Dim xPassStateCode As String = AssStateCode
        Dim xPassRetPeriodQ1 As String = AssRetPeriodQ1
        Dim xPassRetPeriodQ2 As String = AssRetPeriodQ2
        Dim xPassRetPeriodQ3 As String = AssRetPeriodQ3
        Dim xPassRetPeriodQ4 As String = AssRetPeriodQ4
        Dim xReturnPath As String = RETURNPATH
        Dim xAssReturnPath As String = ASSRETURNPATH
        Dim xCompPath As String = GCOMPPATH
        Dim xAssUpdtPath As String = ASSUPDTPATH

        ' When AssArr is given, every value comes from it instead of the module fields; an array
        ' with fewer than 16 slots throws here.
        If Not IsNothing(AssArr) Then
            xPassUserId = CType(AssArr(PASSUSERID), String)
            xPassUserPass = CType(AssArr(PASSUSERPASS), String)
            xPassID = CType(AssArr(PASSID), Integer)
            xPassGSTIN = CType(AssArr(PASSGSTIN), String)
            xPassName = CType(AssArr(PASSNAME), String)
            xPassRetPeriod = CType(AssArr(PASSRETPERIOD), String)
            xPassTypeFlag = CType(AssArr(PASSTYPEFLAG), String)
            xPassStateCode = CType(AssArr(PASSSTATECODE), String)
            xPassRetPeriodQ1 = CType(AssArr(PASSRETPERIODQ1), String)
            xPassRetPeriodQ2 = CType(AssArr(PASSRETPERIODQ2), String)
            xPassRetPeriodQ3 = CType(AssArr(PASSRETPERIODQ3), String)
            xPassRetPeriodQ4 = CType(AssArr(PASSRETPERIODQ4), String)
            xCompPath = CType(AssArr(PASSPATH), String)
            xReturnPath = CType(AssArr(PRETURNPATH), String)
            xAssUpdtPath = CType(AssArr(PASSUPDTPATH), String)
        End If
        ' The folder olgst.exe reads its olgst.txt from: UPDTFILE\A<company id in 5 digits>\<year>.
        If xAssUpdtPath = "" Then xAssUpdtPath = MAINUPDTPATH & "\A" & Padleft(CStr(xPassID), 5, "0"c) & "\" & CurrYear

        ' The default covers twelve months in April-to-March order.
        If xMonthStr = "" Then xMonthStr = "4,5,6,7,8,9,10,11,12,1,2,3"

        ' The check runs after AssArr is applied, so it tests the array's credentials when one is
        ' passed, and nothing has been written to disk yet.
        If xPassUserId = "" Or xPassUserPass = "" Then
            MsgBox("Login ID or Password is not available !", MsgBoxStyle.Exclamation, "GST LOGIN INFORMATION MISSING")
            Return False
        End If

        If OptionStr = "" Then
            MsgBox("Please Select Option(s)!", MsgBoxStyle.Critical)
            Return False
        End If

        ' A comma anywhere after the first character marks several options: "A,B" gives "Y", while
        ' a leading comma (index 0) leaves "N".
        If OptionStr.IndexOf(",") > 0 Then MultiOption = "Y"

        ' The lines carry no labels, so each value is known only by its position; adding, dropping
        ' or reordering a line shifts every later field.
        Dim DS1 As String = ""
        DS1 &= NEntry.Conv2SecText(CurrYear) & vbCrLf
        DS1 &= NEntry.Conv2SecText(xPassUserId) & vbCrLf
        DS1 &= NEntry.Conv2SecText(xPassUserPass) & vbCrLf
        DS1 &= NEntry.Conv2SecText(CStr(xPassID)) & vbCrLf
        DS1 &= NEntry.Conv2SecText(xPassGSTIN) & vbCrLf
        DS1 &= NEntry.Conv2SecText(xPassName) & vbCrLf
        DS1 &= NEntry.Conv2SecText(xPassRetPeriod) & vbCrLf
        DS1 &= NEntry.Conv2SecText(xPassTypeFlag) & vbCrLf
        DS1 &= NEntry.Conv2SecText(xPassStateCode) & vbCrLf
        DS1 &= NEntry.Conv2SecText(OptionStr) & vbCrLf
        ' Only an OptionStr exactly equal to one of these two gets the month string written as is,
        ' without Conv2SecText; a combined string such as "GSTINVERIFY,X" takes the Else branch.
        If OptionStr = "GSTINVERIFY" Or OptionStr = "GSTINVERIFYP" Then
            DS1 &= xMonthStr & vbCrLf
        Else
            DS1 &= NEntry.Conv2SecText(xMonthStr) & vbCrLf
        End If
        DS1 &= NEntry.Conv2SecText("N") & vbCrLf
        DS1 &= NEntry.Conv2SecText(xCompPath) & vbCrLf
        DS1 &= NEntry.Conv2SecText(YEARPATH) & vbCrLf
        ' Example: with a blank return path and company id 42, the folder becomes
        ' LanFilePath\GRETURN\A00042, and \PSGSTIN or \GSTDIRECT is then added below it.
        If xReturnPath.Trim = "" Then xReturnPath = LanFilePath & "\GRETURN\A" & Padleft(CStr(xPassID), 5, "0"c)
        If OptionStr = "GSTINVERIFY" Or OptionStr = "GSTINVERIFYP" Then
            xAssReturnPath = xReturnPath & "\PSGSTIN"
        Else
            xAssReturnPath = xReturnPath & "\GSTDIRECT"
        End If
        ' The folder is created before its path is written into the file, so it exists by the time
        ' olgst.exe starts.
        If Not My.Computer.FileSystem.DirectoryExists(xAssReturnPath) Then My.Computer.FileSystem.CreateDirectory(xAssReturnPath)
        DS1 &= NEntry.Conv2SecText(xAssReturnPath) & vbCrLf
        DS1 &= NEntry.Conv2SecText(MultiOption) & vbCrLf
        DS1 &= NEntry.Conv2SecText("Y") & vbCrLf
        DS1 &= NEntry.Conv2SecText(xFDate) & vbCrLf
        DS1 &= NEntry.Conv2SecText(xTDate) & vbCrLf
        DS1 &= NEntry.Conv2SecText(xPassRetPeriodQ1) & vbCrLf
        DS1 &= NEntry.Conv2SecText(xPassRetPeriodQ2) & vbCrLf
        DS1 &= NEntry.Conv2SecText(xPassRetPeriodQ3) & vbCrLf
        DS1 &= NEntry.Conv2SecText(xPassRetPeriodQ4) & vbCrLf
        ' If any of these lines throws, DS1 keeps the lines added before the failure and the
        ' shorter text is written without an error.
        Try
            DS1 &= NEntry.Conv2SecText(xGSTReturn) & vbCrLf
            DS1 &= NEntry.Conv2SecText(xFilePath) & vbCrLf
            DS1 &= NEntry.Conv2SecText(xAssSignPAN) & vbCrLf
            DS1 &= NEntry.Conv2SecText(xSignOption) & vbCrLf
            DS1 &= NEntry.Conv2SecText(xAssSignMobile) & vbCrLf
            DS1 &= NEntry.Conv2SecText(xAssSigneMail) & vbCrLf
            DS1 &= NEntry.Conv2SecText(xAssSignName) & vbCrLf
            DS1 &= NEntry.Conv2SecText(xAssSignLName) & vbCrLf
            DS1 &= NEntry.Conv2SecText(xAssSignDesg) & vbCrLf
            DS1 &= NEntry.Conv2SecText(IIf(isNILReturn, "Y", "N")) & vbCrLf
        Catch
        End Try

        ' Errors here, such as the file not existing, are ignored.
        Try
            My.Computer.FileSystem.DeleteFile(xAssUpdtPath & "\olgst.txt")
        Catch
        End Try

        If Not My.Computer.FileSystem.DirectoryExists(xAssUpdtPath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(xAssUpdtPath)
            Catch
            End Try
        End If

        Try
            ' Because the old file was deleted above, appending normally yields a file holding
            ' only DS1; if that delete failed, DS1 follows the old contents.
            My.Computer.FileSystem.WriteAllText(xAssUpdtPath & "\olgst.txt", DS1, True)
        Catch
            Return False
        End Try

        Dim xProc As Process = Nothing
        ' The executable must sit in the application's startup folder; its arguments are the
        ' company id, Tool.CurrYear and the literal ACC, each quoted, and olgst.txt itself is not
        ' named.
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\olgst.exe") Then
            xProc = Process.Start(IO.Path.Combine(Application.StartupPath, "olgst.exe"), """" & xPassID & """ """ & Tool.CurrYear & """ ""ACC""")
        Else
            Return False
        End If

        Try
            ' Each loop pass below sleeps at least 20 ms, so the default 1000 gives 100,000
            ' passes, a cap of roughly 2,000 seconds or more; if the multiplication overflows and
            ' throws, WaitTime keeps its original value.
            WaitTime = WaitTime * 100
        Catch
        End Try

        ' Without WaitFlag the function returns right after starting the process, while olgst.exe
        ' may still be running.
        If WaitFlag Then
            Dim xCount As Integer = 0
            Do While True
                System.Threading.Thread.Sleep(20)
                ' The wait ends when the olgst.exe started above has ended.
                If xProc Is Nothing OrElse xProc.HasExited Then Exit Do
                xCount += 1
                ' Once the pass count exceeds WaitTime the loop stops even if olgst.exe is still
                ' running, and the function still returns True.
                If xCount > WaitTime Then Exit Do
            Loop
        End If
        CurrYear = d
        Return True
    End Function


End Module
End Namespace
