' Decrypts AIS payloads, parses amounts and HTML table fragments out of the decrypted text, and
' loads due dates into module-wide arrays that other code reads. AES_Decrypt uses HexToByteArray
' to unpack the IV and salt at the front of each payload, while GetAmountVal and GetHtmTableInfo
' work on plain text. FillDueDates reads the first SETUP row through Tool.StructY. If the table is
' empty, it computes defaults from Tool.AssYear and writes them back, so later calls take the read
' path. FillDueDates must run before DueDates, AdvcTaxDate or AdvcTaxDateN are used; until then
' they hold only default values.
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Text
Public Module AISTool
    ''' <summary>
    ''' TISDATA and AISDATA form one code set, and AIS_TDSTCS through TIS_DETAIL form a second,
    ''' numbered 1 to 7.
    ''' </summary>
    Public Const TISDATA = 1
    Public Const AISDATA = 2
    Public Const AIS_TDSTCS = 1
    Public Const AIS_SFT = 2
    Public Const AIS_PAYMENTOFTAXES = 3
    Public Const AIS_DEMAND = 4
    Public Const AIS_REFUND = 5
    Public Const AIS_OTHERINFO = 6
    Public Const TIS_DETAIL = 7
    Public TAFlag As Integer = 2
    ''' <summary>
    ''' Slots 1 to 10 are filled by FillDueDates and slot 0 is never set, so callers index from 1.
    ''' </summary>
    Public DueDates(10) As Date
    ''' <summary>
    ''' Slots 1 to 4 come from the CDueDt columns and slots 5 to 7 from the ODueDt columns; slot 0
    ''' is unused.
    ''' </summary>
    Public AdvcTaxDate(7) As Date
    ''' <summary>
    ''' Holds the same seven dates as AdvcTaxDate, but as yyyymmdd strings such as "20140615". They
    ''' are used when Tool.NDateFormatFlag is set and are converted into AdvcTaxDate at the end of
    ''' FillDueDates.
    ''' </summary>
    Public AdvcTaxDateN(7) As String
    Public eAckDueDays As Integer = 30

    ''' <summary>
    ''' Expects input as 32 hex characters of IV, then 32 hex characters of salt, then Base64
    ''' ciphertext. It derives a 32-byte key with PBKDF2-SHA256 over 1000 iterations and decrypts
    ''' with AES in CBC mode with PKCS7 padding. The steps before the Try can throw on short input
    ''' or a pass under 10 characters, and those errors reach the caller.
    ''' </summary>
    Public Function AES_Decrypt(ByVal input As String, ByVal pass As String) As String
        Dim iv As Byte()
        Dim salt As Byte()
        Dim encryptedintext As String
        ' 32 hex characters become the 16-byte IV that CBC mode requires.
        iv = HexToByteArray(input.Substring(0, 32))
        ' The salt must match the one used at encryption, or the derived key differs and
        ' decryption fails.
        salt = HexToByteArray(input.Substring(32, 32))
        encryptedintext = input.Substring(64)
        'Insert fixed string into pass at position 10
        pass = pass.Substring(0, 10) + "<PASSWORD_INFIX>" + pass.Substring(10)
        Dim DES As Rfc2898DeriveBytes = New Rfc2898DeriveBytes(pass, salt, 1000, HashAlgorithmName.SHA256)
        Dim AES As New RijndaelManaged
        AES.IV = iv
        AES.Padding = PaddingMode.PKCS7
        AES.Mode = CipherMode.CBC
        ' GetBytes(32) yields a 256-bit key, which selects AES-256.
        AES.Key = DES.GetBytes(32)
        Dim plainText = ""
        Try
            Dim aesDecrypt As ICryptoTransform = AES.CreateDecryptor()
            Dim inBlock As Byte() = Convert.FromBase64String(encryptedintext)
            ' Bytes are read as ASCII, so any byte above 127 becomes '?'.
            plainText = Encoding.ASCII.GetString(aesDecrypt.TransformFinalBlock(inBlock, 0, inBlock.Length))
        Catch ex As Exception
            ' On a bad key, corrupt padding or invalid Base64, the user sees a message box and the
            ' function returns an empty string instead of throwing.
            MsgBox("AIS ERROR : " & Err.Description, vbExclamation, Tool.AssDOB)
        End Try
        Return plainText
    End Function
    ''' <summary>
    ''' Returns the bytes for a hex string and left-pads odd-length input with "0". For example,
    ''' "ABC" becomes "0ABC" and yields {&amp;H0A, &amp;HBC}. An empty string gives an empty array,
    ''' and a non-hex character makes Convert.ToByte throw.
    ''' </summary>
    Public Function HexToByteArray(hexString As String) As Byte()
        Dim cnt = hexString.Length
        ' arrCnt ends up as the array's upper bound, not its length, which is why New Byte(arrCnt)
        ' and the loop both use it directly.
        Dim arrCnt = cnt \ 2

        If cnt Mod 2 = 0 Then
            ' Even length: 64 characters give arrCnt = 31, so 32 bytes.
            arrCnt -= 1
        Else
            ' Odd length: 3 characters give arrCnt = 1 after padding, so 2 bytes; no decrement is
            ' needed.
            hexString = "0" + hexString
        End If

        Dim result = New Byte(arrCnt) {}

        For i As Integer = 0 To arrCnt
            result(i) = Convert.ToByte(hexString.Substring(i * 2, 2), 16)
        Next i
        Return result
    End Function
    ''' <summary>
    ''' Strips commas so grouped figures parse; "1,23,456.50" becomes 123456.5. Val stops at the
    ''' first non-numeric character and returns 0 for text with no leading number. A Nothing
    ''' argument throws in Trim, which is caught and gives 0.
    ''' </summary>
    Public Function GetAmountVal(ByVal xAmtstr As String) As Double
        Dim RetVal As Double = 0
        Try
            RetVal = Val(xAmtstr.Trim.Replace(",", ""))
        Catch
        End Try
        GetAmountVal = RetVal
    End Function

    ''' <summary>
    ''' Returns a 4-slot array with slot 0 unused. Slot 1 holds the text inside the first start/end
    ''' tag pair, slot 2 the text before the start tag, and slot 3 the text after the end tag. If
    ''' the start tag is absent, or any step throws, all slots stay Nothing. Callers can loop by
    ''' passing slot 3 back in to read the next row.
    ''' </summary>
    Public Function GetHtmTableInfo(ByVal trStartTag As String, ByVal trEndTag As String, Optional ByVal xTOutText As String = "") As Object()
        Dim trStart2 As Integer
        Dim trEnd2 As Integer
        Dim trText As String = ""
        Dim RetDat(3) As Object
        Try
            trStart2 = xTOutText.IndexOf(trStartTag)
            If trStart2 > -1 Then
                ' IndexOf finds the first end tag anywhere in the text, not necessarily after
                ' trStart2. trEnd2 is the zero-based position just past that tag.
                trEnd2 = xTOutText.IndexOf(trEndTag) + trEndTag.Length
                ' For "ab<tr>xy</tr>cd", trStart2 = 2 and trEnd2 = 13. Mid starts at 1-based
                ' position 7 with length (13 - 7) - 4 = 2, giving "xy". The length works out to
                ' the exact inner text when the end tag is one character longer than the start
                ' tag, as with <tr> and </tr>.
                trText = Mid(xTOutText, trStart2 + trStartTag.Length + 1, ((trEnd2) - (trStart2 + trStartTag.Length + 1)) - trStartTag.Length)
                RetDat(1) = trText
                ' Mid is 1-based, so length trStart2 takes every character before the start tag:
                ' "ab" in the example.
                RetDat(2) = Mid(xTOutText, 1, trStart2)
                ' Starts at 1-based position trEnd2 + 1, the first character after the end tag:
                ' "cd" in the example.
                RetDat(3) = Mid(xTOutText, trEnd2 + 1)
            End If
        Catch
        End Try
        GetHtmTableInfo = RetDat
    End Function

    ''' <summary>
    ''' Tool.StructY.Con must already be open. The query and first read are outside any Try, so
    ''' database errors reach the caller.
    ''' </summary>
    Sub FillDueDates()
        ' Advance tax dates fall in the year before the assessment year except the March
        ' instalment. With AssYear 2015 they run from 15/06/2014 to 15/03/2015.
        Dim AssPYear As Integer = Tool.AssYear - 1
        Const RET_SALARY_IT = 13
        Const RET_SALARYPRESUMEBUS = 15

        Tool.StructY.Cmd = New OleDbCommand("select * from setup", Tool.StructY.Con)
        Tool.StructY.Dr = Tool.StructY.Cmd.ExecuteReader
        ' Only the first row of SETUP is used.
        Tool.StructY.Dr.Read()

        If Tool.StructY.Dr.HasRows Then
            ' Two column sets are stored. The ones ending in "1" are read with SetDateInShowFormat
            ' under the N date format; the plain names are read with GetDateInEntryFormat.
            If Tool.NDateFormatFlag Then
                DueDates(1) = CDate(DateTool.SetDateInShowFormat(Tool.StructY.Dr.Item("fsal1"), True))
                DueDates(2) = CDate(DateTool.SetDateInShowFormat(Tool.StructY.Dr.Item("esal1"), True))
                DueDates(3) = CDate(DateTool.SetDateInShowFormat(Tool.StructY.Dr.Item("fnonadt1"), True))
                DueDates(4) = CDate(DateTool.SetDateInShowFormat(Tool.StructY.Dr.Item("enonadt1"), True))
                DueDates(5) = CDate(DateTool.SetDateInShowFormat(Tool.StructY.Dr.Item("faudt1"), True))
                DueDates(6) = CDate(DateTool.SetDateInShowFormat(Tool.StructY.Dr.Item("eaudt1"), True))
                DueDates(7) = CDate(DateTool.SetDateInShowFormat(Tool.StructY.Dr.Item("fcmp1"), True))
                DueDates(8) = CDate(DateTool.SetDateInShowFormat(Tool.StructY.Dr.Item("ecmp1"), True))
                Try
                    DueDates(9) = CDate(DateTool.SetDateInShowFormat(Tool.StructY.Dr.Item("IT92DUEDT1"), True))
                    DueDates(10) = CDate(DateTool.SetDateInShowFormat(Tool.StructY.Dr.Item("IT92EDUEDT1"), True))
                Catch
                    ' And binds tighter than Or, so from AssYear 2012 every status gets 30
                    ' November. In 2011 only statuses 13 and 15 get it, and all other cases copy
                    ' slots 7 and 8.
                    If (Tool.AssStatus = RET_SALARY_IT Or Tool.AssStatus = RET_SALARYPRESUMEBUS) And Tool.AssYear >= 2011 Or Tool.AssYear >= 2012 Then
                        DueDates(9) = Tool.ConvToDt("30/11/" & Tool.AssYear)
                        DueDates(10) = Tool.ConvToDt("30/11/" & Tool.AssYear)
                    Else
                        DueDates(9) = DueDates(7)
                        DueDates(10) = DueDates(8)
                    End If
                End Try
                ' Val turns the stored text into a number, and the assignment turns it back into a
                ' string. A stored "20140615" stays the same, while empty text becomes "0" and
                ' then fails to convert in the final block.
                AdvcTaxDateN(1) = Val(Tool.StructY.Dr("CDueDt11").ToString)
                AdvcTaxDateN(2) = Val(Tool.StructY.Dr("CDueDt21").ToString)
                AdvcTaxDateN(3) = Val(Tool.StructY.Dr("CDueDt31").ToString)
                AdvcTaxDateN(4) = Val(Tool.StructY.Dr("CDueDt41").ToString)
                AdvcTaxDateN(5) = Val(Tool.StructY.Dr("ODueDt21").ToString)
                AdvcTaxDateN(6) = Val(Tool.StructY.Dr("ODueDt31").ToString)
                AdvcTaxDateN(7) = Val(Tool.StructY.Dr("ODueDt41").ToString)
            Else
                DueDates(1) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("fsal"), False, False))
                DueDates(2) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("esal"), False, False))
                DueDates(3) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("fnonadt"), False, False))
                DueDates(4) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("enonadt"), False, False))
                DueDates(5) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("faudt"), False, False))
                DueDates(6) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("eaudt"), False, False))
                DueDates(7) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("fcmp"), False, False))
                DueDates(8) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("ecmp"), False, False))
                Try
                    DueDates(9) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("IT92DUEDT"), False, False))
                    DueDates(10) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("IT92EDUEDT"), False, False))
                Catch
                    If (Tool.AssStatus = RET_SALARY_IT Or Tool.AssStatus = RET_SALARYPRESUMEBUS) And Tool.AssYear >= 2011 Or Tool.AssYear >= 2012 Then
                        DueDates(9) = Tool.ConvToDt("30/11/" & Tool.AssYear)
                        DueDates(10) = Tool.ConvToDt("30/11/" & Tool.AssYear)
                    Else
                        DueDates(9) = DueDates(7)
                        DueDates(10) = DueDates(8)
                    End If
                End Try
                ' Any failed column leaves that slot and all later slots at their previous values.
                Try
                    AdvcTaxDate(1) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("CDueDt1"), False, False))
                    AdvcTaxDate(2) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("CDueDt2"), False, False))
                    AdvcTaxDate(3) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("CDueDt3"), False, False))
                    AdvcTaxDate(4) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("CDueDt4"), False, False))
                    AdvcTaxDate(5) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("ODueDt2"), False, False))
                    AdvcTaxDate(6) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("ODueDt3"), False, False))
                    AdvcTaxDate(7) = CDate(DateTool.GetDateInEntryFormat(Tool.StructY.Dr.Item("ODueDt4"), False, False))
                Catch
                End Try
            End If
        Else
            ' With no SETUP row, defaults are built from Tool.AssYear, adjusted for specific
            ' years, and then saved. The saved row means the next call reads from the table
            ' instead.
            DueDates(1) = Tool.ConvToDt("31/07/" & Tool.AssYear)   '1: SAL
            DueDates(2) = Tool.ConvToDt("31/07/" & Tool.AssYear)   '2: EXSAL
            DueDates(3) = Tool.ConvToDt("31/07/" & Tool.AssYear)   '3: NA
            DueDates(4) = Tool.ConvToDt("31/07/" & Tool.AssYear)   '4: ENA
            ' Slots 5 to 8 default to 30 September for assessment years 2008 to 2020 and to 31
            ' October otherwise; for 2015 that gives 30/09/2015.
            DueDates(5) = Tool.ConvToDt(IIf(Tool.AssYear < 2008 Or Tool.AssYear > 2020, "31/10/", "30/09/") & Tool.AssYear)   '5: AU
            DueDates(6) = Tool.ConvToDt(IIf(Tool.AssYear < 2008 Or Tool.AssYear > 2020, "31/10/", "30/09/") & Tool.AssYear)   '6: EAU
            DueDates(7) = Tool.ConvToDt(IIf(Tool.AssYear < 2008 Or Tool.AssYear > 2020, "31/10/", "30/09/") & Tool.AssYear)
            DueDates(8) = Tool.ConvToDt(IIf(Tool.AssYear < 2008 Or Tool.AssYear > 2020, "31/10/", "30/09/") & Tool.AssYear)   '8: eF
            Try
                ' Only one of the two advance-date arrays is filled here, matching
                ' Tool.NDateFormatFlag. The final block derives AdvcTaxDate from the strings when
                ' the flag is set.
                If (Tool.NDateFormatFlag) Then
                    AdvcTaxDateN(1) = AssPYear & "0615"     '1: 15 jun 
                    AdvcTaxDateN(2) = AssPYear & "0915"    '2: 15 Sep 
                    AdvcTaxDateN(3) = AssPYear & "1215"    '3: 15 Dec 
                    AdvcTaxDateN(4) = Tool.AssYear & "0315"    '4: 15 Mar 
                    AdvcTaxDateN(5) = AssPYear & "0915"
                    AdvcTaxDateN(6) = AssPYear & "1215"
                    AdvcTaxDateN(7) = Tool.AssYear & "0315"
                Else
                    AdvcTaxDate(1) = Tool.ConvToDt("15/06/" & AssPYear)     '1: 15 jun 
                    AdvcTaxDate(2) = Tool.ConvToDt("15/09/" & AssPYear)    '2: 15 Sep 
                    AdvcTaxDate(3) = Tool.ConvToDt("15/12/" & AssPYear)    '3: 15 Dec 
                    AdvcTaxDate(4) = Tool.ConvToDt("15/03/" & Tool.AssYear)    '4: 15 Mar 
                    AdvcTaxDate(5) = Tool.ConvToDt("15/09/" & AssPYear)
                    AdvcTaxDate(6) = Tool.ConvToDt("15/12/" & AssPYear)
                    AdvcTaxDate(7) = Tool.ConvToDt("15/03/" & Tool.AssYear)
                End If
            Catch
            End Try
            Try
                If Tool.AssYear >= 2011 Then
                    DueDates(9) = Tool.ConvToDt("30/11/" & Tool.AssYear)
                    DueDates(10) = Tool.ConvToDt("30/11/" & Tool.AssYear)
                Else
                    DueDates(9) = DueDates(7)
                    DueDates(10) = DueDates(8)
                End If
            Catch
            End Try
            ' These year-specific blocks run after the general defaults and overwrite only the
            ' slots they name.
            Try
                If Tool.AssYear = 2012 Then
                    DueDates(2) = Tool.ConvToDt("31/08/2012")   '2: EXSAL
                    DueDates(4) = Tool.ConvToDt("31/08/2012")   '4: ENA
                End If
            Catch
            End Try
            Try
                If Tool.AssYear = 2013 Then
                    DueDates(2) = Tool.ConvToDt("05/08/2013")   '2: EXSAL
                    DueDates(4) = Tool.ConvToDt("05/08/2013")   '4: ENA
                End If
            Catch
            End Try
            Try
                If Tool.AssYear = 2015 Then
                    DueDates(2) = Tool.ConvToDt("07/09/2015")   '2: EXSAL
                    DueDates(4) = Tool.ConvToDt("07/09/2015")   '4: ENA
                    DueDates(6) = Tool.ConvToDt("31/10/2015")
                    DueDates(8) = Tool.ConvToDt("31/10/2015")
                End If
            Catch
            End Try
            Try
                If Tool.AssYear = 2016 Then
                    DueDates(2) = Tool.ConvToDt("05/08/2016")   '2: EXSAL
                    DueDates(4) = Tool.ConvToDt("05/08/2016")   '4: ENA
                    DueDates(6) = Tool.ConvToDt("17/10/2016")
                    DueDates(8) = Tool.ConvToDt("17/10/2016")
                End If
            Catch
            End Try

            Try
                If Tool.AssYear = 2014 Then
                    ' This override changes only the in-memory array; the UPDATE below writes the
                    ' standard 15 December date built from AssPYear.
                    AdvcTaxDate(3) = Tool.ConvToDt("17/12/2013") 'extended for 2014
                    AdvcTaxDate(6) = Tool.ConvToDt("17/12/2013")
                End If
            Catch
            End Try

            Try
                ' Every row is removed first, so after this block SETUP holds exactly one row.
                Tool.DBQuery(Tool.StructY.Con, "DELETE FROM SETUP", True)
                ' Dates are wrapped in # delimiters as date literals in the SQL text.
                Dim Q = "INSERT INTO SETUP (fsal,esal,fnonadt,enonadt,faudt,eaudt,fcmp,ecmp) VALUES(#"
                Q += DateTool.GetDateStrInSysFormat(DueDates(1), True) & "#,#" & DateTool.GetDateStrInSysFormat(DueDates(2), True) & "#,#"
                Q += DateTool.GetDateStrInSysFormat(DueDates(3), True) & "#,#" & DateTool.GetDateStrInSysFormat(DueDates(4), True) & "#,#"
                Q += DateTool.GetDateStrInSysFormat(DueDates(5), True) & "#,#" & DateTool.GetDateStrInSysFormat(DueDates(6), True) & "#,#"
                Q += DateTool.GetDateStrInSysFormat(DueDates(7), True) & "#,#" & DateTool.GetDateStrInSysFormat(DueDates(8), True) & "#)"
                Tool.DBQuery(Tool.StructY.Con, Q, True)
                Q = "Update SETUP Set [CDueDt1] = #" & DateTool.GetDateStrInSysFormat("15/06/" & AssPYear, True) & "#,"  '1: 15 jun 
                Q += "[CDueDt2] = #" & DateTool.GetDateStrInSysFormat("15/09/" & AssPYear, True) & "#,"   '2: 15 Sep 
                Q += "[CDueDt3] = #" & DateTool.GetDateStrInSysFormat("15/12/" & AssPYear, True) & "#,"   '3: 15 Dec 
                Q += "[CDueDt4] = #" & DateTool.GetDateStrInSysFormat("15/03/" & Tool.AssYear, True) & "#,"   '4: 15 Mar 
                Q += "[ODueDt2] = #" & DateTool.GetDateStrInSysFormat("15/09/" & AssPYear, True) & "#,"
                Q += "[ODueDt3] = #" & DateTool.GetDateStrInSysFormat("15/12/" & AssPYear, True) & "#,"
                Q += "[ODueDt4] = #" & DateTool.GetDateStrInSysFormat("15/03/" & Tool.AssYear, True) & "#,"
                ' eFileDays is written as 120 in the same row.
                Q += "[eFileDays] = 120"
                Tool.DBQuery(Tool.StructY.Con, Q, True)

                ' IT92DUEDT is saved as 30 November of the assessment year whatever the in-memory
                ' slot 9 holds.
                Tool.DBQuery(Tool.StructY.Con, "Update SETUP Set IT92DUEDT=#" & DateTool.GetDateStrInSysFormat("30/11/" & Tool.AssYear, True) & "#,IT92EDUEDT=#" & DateTool.GetDateStrInSysFormat("", True) & "#", False)
                Tool.DBQuery(Tool.StructY.Con, "Update SETUP Set [CDueDt11] = '" & AdvcTaxDateN(1) & "'," & "[CDueDt21] = '" & AdvcTaxDateN(2) & "'," & "[CDueDt31] = '" & AdvcTaxDateN(3) & "'," & "[CDueDt41] = '" & AdvcTaxDateN(4) & "'," & "[ODueDt21] = '" & AdvcTaxDateN(5) & "'," & "[ODueDt31] = '" & AdvcTaxDateN(6) & "'," & "[ODueDt41] = '" & AdvcTaxDateN(7) & "'", False)

            Catch
            End Try
        End If
        Try
            ' Runs on both paths, so the reader is closed however the dates were obtained; errors
            ' here are ignored.
            Tool.StructY.Cmd.Dispose()
            Tool.StructY.Dr.Close()
        Catch
        End Try
        Try
            ' Placed last so that AdvcTaxDateN has been filled by either branch first. A string
            ' that fails to convert skips this slot and all later ones.
            If Tool.NDateFormatFlag Then
                AdvcTaxDate(1) = CDate(DateTool.SetDateInShowFormat(AdvcTaxDateN(1), True))  '1: 15 jun 
                AdvcTaxDate(2) = CDate(DateTool.SetDateInShowFormat(AdvcTaxDateN(2), True))  '2: 15 Sep 
                AdvcTaxDate(3) = CDate(DateTool.SetDateInShowFormat(AdvcTaxDateN(3), True))  '3: 15 Dec 
                AdvcTaxDate(4) = CDate(DateTool.SetDateInShowFormat(AdvcTaxDateN(4), True))  '4: 15 Mar 
                AdvcTaxDate(5) = CDate(DateTool.SetDateInShowFormat(AdvcTaxDateN(5), True))
                AdvcTaxDate(6) = CDate(DateTool.SetDateInShowFormat(AdvcTaxDateN(6), True))
                AdvcTaxDate(7) = CDate(DateTool.SetDateInShowFormat(AdvcTaxDateN(7), True))
            End If
        Catch
        End Try
    End Sub
End Module
