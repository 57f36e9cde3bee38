' Prints bills through Word and writes dated marker files for serial numbers. WordBillPrnt opens
' one Word session. It hands each marked grid row, or else the current bill, to PrintWordBill,
' then shows the output file path and shuts Word down. RegTool holds module-wide registration
' strings. Its two upload routines write a timestamp file into a year folder, one under AUPLOAD
' and one under GUPLOAD.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports System.IO
Imports System.Drawing.Printing

Namespace ValriLio
Partial Module WordPrint

    ''' <summary>
    ''' Always returns True, even after an error. Failures are reported only by message boxes. W and
    ''' D are not locals, so they keep their values after this function.
    ''' </summary>
    Function WordBillPrnt(ByVal AddReq As Boolean, Optional ByVal IsPdfFlag As Boolean = False, Optional ByVal IsSingleInvoce As Boolean = False)
        Dim TfedAmt As Double = 0
        Dim TsalAmt As Double = 0
        Dim Prnted As Integer
        Dim ErrNo As Integer = 0
        Dim ErrMsg As String = ""
        Dim NewClmWd As Integer = 1

        Try
            W = New Microsoft.Office.Interop.Word.Application
            D = W.Documents : WDOC = D.Add()
            PurcSale.PrnClubTax = IIf(SetupArr(SCLUBINV) = 1, True, False)
            ' Only marked rows print. A row that throws shows its index in the caption, and the
            ' loop goes on to the next row.
            If Not IsSingleInvoce Then
                For i = 0 To PurcSale.DGrdLst.RowCount - 1
                    Try
                        If PurcSale.DGrdLst(PurcSale.DgMARK.Name, i).Value Then
                            Prnted = 1
                            PrintWordBill(AddReq, i, IsPdfFlag)
                        End If
                    Catch Ex As Exception
                        MsgBox("WORD/9001/" & Err.Description, MsgBoxStyle.Critical, "B#" & i)
                    End Try
                Next
            End If
            ' Also runs when no row was marked, or when IsSingleInvoce is set. Then only
            ' CurrBillRecrod prints, and the CC box gets the current e-mail address.
            If Prnted = 0 Then
                PrintWordBill(AddReq, CurrBillRecrod, IsPdfFlag)
                PrintOpt.TxtCC.Text = CurreMailAddress
                Prnted = 1
            End If

            ' An empty REPORTPATH falls back to the startup folder, for example "<startup>\" &
            ' PrintFileName & ".pdf".
            PrintOpt.LblFlName.Text = IIf(REPORTPATH = "", System.Windows.Forms.Application.StartupPath, REPORTPATH) & "\" & plbs.PrintFileName & IIf(IsPdfFlag, ".pdf", ".doc")
            If Prnted = 0 Then MsgBox("Please select Bill from the list !", MsgBoxStyle.Information)
            Try
                D.Close()
            Catch Ex As Exception
            End Try
            W.Quit(False)
            ' Setting W to Nothing here stops the Finally block from quitting Word a second time.
            ' That block only acts when an exception skipped this line.
            W = Nothing
        Catch ex As Exception
            MsgBox("WORD/9002/" & Err.Description)
        Finally
            If W IsNot Nothing Then
                Try
                    W.Quit(False)
                Catch
                End Try
                W = Nothing
            End If
        End Try
        Return True
    End Function

End Module
Module RegTool
    Public xCloseSrNo As String = ",EA104123,EA103338,EA106374,EA106223,EA102555,EA108252,EA106209,EA103689,EA103796,EA106732,EA101427,EA108677,EA100416,EA105006,EA107836,EA106938,EA103992,EA103395,EA103993,EA104849,EA102462,EA102592,EA106766,EA109189,EA101402,EA101511,"
    Public xCloseSrNo24 As String = ",EA109814,EA109818,EA109817,EA109770,EA109774,EA109819,EA109785,EA109272,EA108992,EA104346,EA104535,EA104489,EA109564,EA109808,"
    Public MYStatus As String = ""
    Public MYSrno As String = ""
    Public MYMobile As String = ""
    Public UAppPath As String = ""
    Public MYDate As String = ""
    Public MstrPswd As String = "MASTER_PASSWORD_PLACEHOLDER"
    Public MOffPswd As String = "OFFICE_PASSWORD_PLACEHOLDER"
    Public EOMstrPswd As String = "EO_MASTER_PASSWORD_PLACEHOLDER"
    Public EGMstrPswd As String = "EG_MASTER_PASSWORD_PLACEHOLDER"
    Public SoftFlag As String = "D"
    ''' <summary>
    ''' Builds LanFilePath\AUPLOAD\&lt;UYear&gt;\&lt;xSrNo&gt;.txt. It recreates the file with the
    ''' current date and time and confirms only if the file then exists.
    ''' </summary>
    Public Sub UploadActFile(ByVal xSrNo As String, ByVal UYear As Integer)
        Dim xFName As String = xSrNo & ".txt"
        Dim ActLan As String = CreateDB.eNetVerNumber.Replace(".", "")
        Dim APath As String = LanFilePath & "\AUPLOAD\"

        APath = LanFilePath & "\AUPLOAD\" & UYear & "\"
        If Not My.Computer.FileSystem.DirectoryExists(APath) Then
            My.Computer.FileSystem.CreateDirectory(APath)
        End If
        Try
            ' A missing file makes the delete throw, and that is ignored.
            My.Computer.FileSystem.DeleteFile(APath & xFName)
        Catch
        End Try
        Try
            ' TimeOfDay text such as "14:05:09.1234567" is cut to its first 8 characters,
            ' "14:05:09".
            My.Computer.FileSystem.WriteAllText(APath & xFName, GetDateInEntryFormat(Now.Date, True) & " " & Now.TimeOfDay.ToString.Substring(0, 8), False)
        Catch
            ' If the timed write fails, the file is written with the date from DateToday alone.
            My.Computer.FileSystem.WriteAllText(APath & xFName, GetDateInEntryFormat(DateToday, True), False)
        End Try
        Try
            If My.Computer.FileSystem.FileExists(APath & xFName) Then
                MsgBox("File uploaded successfully at " & APath & xFName)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as UploadActFile, but the file goes under the GUPLOAD folder.
    ''' </summary>
    Public Sub UploadGSTFile(ByVal xSrNo As String, ByVal UYear As Integer)
        Dim xFName As String = xSrNo & ".txt"
        Dim ActLan As String = CreateDB.eNetVerNumber.Replace(".", "")
        Dim APath As String = LanFilePath & "\GUPLOAD\"

        APath = LanFilePath & "\GUPLOAD\" & UYear & "\"
        If Not My.Computer.FileSystem.DirectoryExists(APath) Then
            My.Computer.FileSystem.CreateDirectory(APath)
        End If
        Try
            My.Computer.FileSystem.DeleteFile(APath & xFName)
        Catch
        End Try
        Try
            My.Computer.FileSystem.WriteAllText(APath & xFName, GetDateInEntryFormat(Now.Date, True) & " " & Now.TimeOfDay.ToString.Substring(0, 8), False)
        Catch
            My.Computer.FileSystem.WriteAllText(APath & xFName, GetDateInEntryFormat(DateToday, True), False)
        End Try
        Try
            If My.Computer.FileSystem.FileExists(APath & xFName) Then
                MsgBox("File uploaded successfully at " & APath & xFName)
            End If
        Catch
        End Try
    End Sub
End Module
End Namespace
