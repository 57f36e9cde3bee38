' Reads a JSON file, walks the sections under its "partB" object and writes the rows it finds to
' the TISAISMast and TISAISDet tables through SaveMainRecord and SaveDetailRecord, showing
' progress on pgbar1. In sections laid out as a summary row ("l2") followed by detail rows ("l1"),
' the summary is saved first. The id it returns is held in MTabid and passed to every detail row
' saved after it. In a normal run, old rows for the current TAFlag are deleted before any insert,
' so the import replaces earlier imports instead of adding to them. With NexyAYSelfATFlag set,
' nothing is deleted, and only payment rows whose year label is built from Tool.AssYear are saved.
Imports System.Data.OleDb
Imports Newtonsoft.Json.Linq
Partial Public Class EtaxOLApi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves one JSON file into the two AIS tables. An error inside a section or element is shown
    ''' in a message box titled with the section key, and the loop moves on, so a bad entry costs
    ''' only that entry. A file that is not valid JSON makes JObject.Parse throw out of this method,
    ''' because no handler surrounds that call.
    ''' </summary>
    Public Sub SaveAISData(ByVal xFileName As String, Optional NexyAYSelfATFlag As Boolean = False)
        ' The connection defaults to Tool.StructA.Con, and Tool.StructY.Con is used when
        ' Tool.isAccountFlag is set. The Else branch runs only without the account flag, so the
        ' method quits silently when StructA is not open in that mode; in account mode the StructA
        ' open flag is not checked.
        Dim xCon As OleDbConnection = Tool.StructA.Con
        If Tool.isAccountFlag Then xCon = Tool.StructY.Con Else If Not Tool.StructAOpenFlag Then Exit Sub
        ' TAFlag is set to 2 before the deletes because the DELETE filters below read it. It stays
        ' 2 on AISTool after this method returns.
        AISTool.TAFlag = 2
        ' A missing file ends the method with no message and no change to the tables.
        If My.Computer.FileSystem.FileExists(xFileName) Then
            Dim jsonString As String = My.Computer.FileSystem.ReadAllText(xFileName)
            Dim aisobj As JObject = JObject.Parse(jsonString)
            Dim part As JToken = aisobj("partB")
            ' Without a "partB" object, the method exits before the progress bar is shown or any
            ' row is deleted.
            If IsNothing(part) Then Exit Sub
            Dim NewIdx As Integer = 0
            ' vrInt is reused as the row index across all sections; the summary paths reset it to
            ' 0 so that only the first row of "l2" is read.
            Dim vrInt As Integer = 0
            Dim sections As JToken = part("sections")
            pgbar1.Visible = True
            ' One step is added after each pass of the section loop, whatever the section held, so
            ' the bar reaches Maximum when the loop ends.
            pgbar1.Maximum = sections.Count
            pgbar1.Step = 1
            ' In the self mode the deletes are skipped, so rows saved by an earlier normal run
            ' stay and payment rows are added to them.
            If Not NexyAYSelfATFlag Then
                If Tool.isAccountFlag Then
                    ' In account mode, only rows of the current CYEAR, ASSID and TAFlag are
                    ' removed from both tables, leaving other years and assessees untouched.
                    Tool.DBQuery(xCon, "DELETE FROM TISAISMast WHERE CYEAR=" & Tool.AssYear & " AND ASSID=" & Tool.AssId & " AND TAFlag=" & AISTool.TAFlag, True)
                    Tool.DBQuery(xCon, "DELETE FROM TISAISDet WHERE CYEAR=" & Tool.AssYear & " AND ASSID=" & Tool.AssId & " AND TAFlag=" & AISTool.TAFlag, True)
                Else
                    ' Outside account mode, both tables lose every row with TAFlag 0 or the
                    ' current TAFlag, whatever its year or assessee.
                    Tool.DBQuery(xCon, "DELETE FROM TISAISMast WHERE TAFlag=0 OR TAFlag=" & AISTool.TAFlag, True)
                    Tool.DBQuery(xCon, "DELETE FROM TISAISDet WHERE TAFlag=0 OR TAFlag=" & AISTool.TAFlag, True)
                End If
            End If
            ' Each section has its own Try, so an error in one section shows its key as the
            ' message title and the loop continues. The progress step after the Try still runs.
            For j As Integer = 0 To sections.Count - 1
                Try
                    ' MTabid is not a local variable and is reset to -1 for each section. Sections
                    ' that save no summary row (paymentOfTaxes and demandAndRefund) therefore pass
                    ' -1 as the parent id of their detail rows.
                    MTabid = -1
                    ' Keys not listed here are skipped, and no rows are saved for them.
                    Select Case sections(j)("sectionKey")
                        Case "tdsTcs"
                            If Not NexyAYSelfATFlag Then
                                Dim elements As JToken = sections.Item(j)("elements")
                                If Not IsNothing(elements) Then
                                    For i As Integer = 0 To elements.Count - 1
                                        Try
                                            ' Only the first row of the columnData under "l2" is
                                            ' read, as the summary; "l1" holds the detail rows
                                            ' that belong to it.
                                            Dim l2 = elements(i).Item("l2")
                                            If Not IsNothing(l2) Then
                                                Dim ColumnData = l2("columnData")
                                                If Not IsNothing(ColumnData) Then
                                                    vrInt = 0
                                                    ' The array is declared with an upper bound equal to
                                                    ' the column count, so columns are stored 1-based
                                                    ' and index 0 is never set. For 8 columns, slots 1
                                                    ' to 8 hold the values.
                                                    Dim vrFinalFld(ColumnData(vrInt).Count) As Object
                                                    Dim l1 As JToken
                                                    For xj As Integer = 0 To ColumnData(vrInt).Count - 1
                                                        Try
                                                            ' Apostrophes become spaces before a value is
                                                            ' stored; if that call fails, the raw text is stored
                                                            ' instead.
                                                            vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString.Replace("'", " ")
                                                        Catch
                                                            vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString
                                                        End Try
                                                        Try
                                                            ' Only the third column has each "???" turned into
                                                            ' "-".
                                                            If xj = 2 Then vrFinalFld(xj + 1) = Replace(vrFinalFld(xj + 1), "???", "-")
                                                        Catch
                                                        End Try
                                                    Next
                                                    ' The row is saved with section code 1. Columns 5, 6
                                                    ' and 8 go through AISTool.GetAmountVal, and the
                                                    ' rest are passed as text. A summary row with fewer
                                                    ' than 8 columns raises an index error, which is
                                                    ' caught below, and the whole element is skipped
                                                    ' along with its detail rows.
                                                    MTabid = SaveMainRecord(1, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(4), AISTool.GetAmountVal(vrFinalFld(5)), AISTool.GetAmountVal(vrFinalFld(6)), vrFinalFld(7), AISTool.GetAmountVal(vrFinalFld(8)))
                                                    l1 = elements(i).Item("l1")
                                                    ' Detail rows are read only when "l1" is present and
                                                    ' its text is not "null"; otherwise the summary row
                                                    ' stands alone.
                                                    If Not IsNothing(l1) AndAlso l1.ToString <> "null" Then
                                                        ColumnData = l1("columnData")
                                                        If Not IsNothing(ColumnData) Then
                                                            For vrInt = 0 To ColumnData.Count - 1
                                                                ' ReDim without Preserve gives each detail row a
                                                                ' fresh array sized to its own column count, so no
                                                                ' values carry over from the row before.
                                                                ReDim vrFinalFld(ColumnData(vrInt).Count)
                                                                For xj As Integer = 0 To ColumnData(vrInt).Count - 1
                                                                    Try
                                                                        vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString.Replace("'", " ")
                                                                    Catch
                                                                        vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString
                                                                    End Try
                                                                Next
                                                                ' The saved order differs from the column order:
                                                                ' columns 1, 2, 3 and 7 go first as text, then 4, 5
                                                                ' and 6 as amounts, then 8. A row c1..c8 is saved as
                                                                ' c1, c2, c3, c7, amt(c4), amt(c5), amt(c6), c8.
                                                                SaveDetailRecord(MTabid, 1, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(7), AISTool.GetAmountVal(vrFinalFld(4)), AISTool.GetAmountVal(vrFinalFld(5)), AISTool.GetAmountVal(vrFinalFld(6)), vrFinalFld(8))
                                                            Next
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        Catch
                                            ' An element's error is reported, and the loop moves
                                            ' to the next element of the same section.
                                            MsgBox(Err.Description, , sections(j)("sectionKey").ToString)
                                        End Try
                                    Next
                                End If
                            End If
                        ' This section has the same summary-and-detail shape as tdsTcs, but the
                        ' detail layout depends on the code held in the summary's second column.
                        Case "sft"
                            If Not NexyAYSelfATFlag Then
                                Dim elements As JToken = sections.Item(j)("elements")
                                If Not IsNothing(elements) Then
                                    For i As Integer = 0 To elements.Count - 1
                                        Try
                                            Dim l2 = elements(i).Item("l2")
                                            If Not IsNothing(l2) Then
                                                Dim ColumnData = l2("columnData")
                                                If Not IsNothing(ColumnData) Then
                                                    vrInt = 0
                                                    Dim vrFinalFld(ColumnData(vrInt).Count) As Object
                                                    Dim vrField As String = ""
                                                    Dim l1 As JToken
                                                    For xj As Integer = 0 To ColumnData(vrInt).Count - 1
                                                        Try
                                                            vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString.Replace("'", " ")
                                                        Catch
                                                            vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString
                                                        End Try
                                                        Try
                                                            If xj = 2 Then vrFinalFld(xj + 1) = Replace(vrFinalFld(xj + 1), "???", "-")
                                                        Catch
                                                        End Try
                                                    Next
                                                    ' The second summary column is kept in vrField
                                                    ' because the detail layout below is chosen by it
                                                    ' after vrFinalFld has been overwritten.
                                                    vrField = vrFinalFld(2)
                                                    ' The row is saved with section code 2. Unlike
                                                    ' tdsTcs, column 5 is passed as text, and only
                                                    ' columns 6 and 8 are converted to amounts.
                                                    MTabid = SaveMainRecord(2, vrFinalFld(1), vrField, vrFinalFld(3), vrFinalFld(4), vrFinalFld(5), AISTool.GetAmountVal(vrFinalFld(6)), vrFinalFld(7), AISTool.GetAmountVal(vrFinalFld(8)))
                                                    l1 = elements(i).Item("l1")
                                                    If Not IsNothing(l1) AndAlso l1.ToString <> "null" Then
                                                        ColumnData = l1("columnData")
                                                        If Not IsNothing(ColumnData) Then
                                                            For vrInt = 0 To ColumnData.Count - 1
                                                                ReDim vrFinalFld(ColumnData(vrInt).Count)
                                                                For xj As Integer = 0 To ColumnData(vrInt).Count - 1
                                                                    Try
                                                                        vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString.Replace("'", " ")
                                                                    Catch
                                                                        vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString
                                                                    End Try
                                                                Next
                                                                ' Each code has its own column order. A code not
                                                                ' listed here still has its summary row saved, but
                                                                ' none of its detail rows.
                                                                Select Case vrField
                                                                    Case "SFT-003(P)", "SFT-003(R)"
                                                                        ' Column 5 of these rows is not passed on; columns 6
                                                                        ' to 8 are the amounts.
                                                                        SaveDetailRecord(MTabid, 2, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(4), AISTool.GetAmountVal(vrFinalFld(6)), AISTool.GetAmountVal(vrFinalFld(7)), AISTool.GetAmountVal(vrFinalFld(8)), vrFinalFld(9), vrFinalFld(10))
                                                                    Case "SFT-005", "SFT-009", "SFT-010"
                                                                        ' The omitted trailing arguments take
                                                                        ' SaveDetailRecord's optional defaults. Here columns
                                                                        ' 3 and 4 are amounts, and 5 and 6 are text.
                                                                        SaveDetailRecord(MTabid, 2, vrFinalFld(1), vrFinalFld(2), vrFinalFld(5), vrFinalFld(6), AISTool.GetAmountVal(vrFinalFld(3)), AISTool.GetAmountVal(vrFinalFld(4)),)
                                                                    Case "SFT-015"
                                                                        SaveDetailRecord(MTabid, 2, vrFinalFld(1), vrFinalFld(2), vrFinalFld(4), vrFinalFld(5), AISTool.GetAmountVal(vrFinalFld(3)),)
                                                                    Case "SFT-016(TD)", "SFT-016(RD)", "SFT-016(SB)", "SFT-016(OD)"
                                                                        ' The two empty arguments skip the second and third
                                                                        ' amount parameters, so columns 6 and 7 land in the
                                                                        ' text parameters after them.
                                                                        SaveDetailRecord(MTabid, 2, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(4), AISTool.GetAmountVal(vrFinalFld(5)),,, vrFinalFld(6), vrFinalFld(7))
                                                                    Case "SFT-17-LES(M)", "SFT-17-EMF(M)"
                                                                        ' This is the longest layout: three amounts from
                                                                        ' columns 8 to 10, six text values, then four more
                                                                        ' amounts from columns 11 to 14. A row shorter than
                                                                        ' 16 columns raises an index error, which ends the
                                                                        ' element's remaining detail rows and is reported.
                                                                        SaveDetailRecord(MTabid, 2, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(4), AISTool.GetAmountVal(vrFinalFld(8)), AISTool.GetAmountVal(vrFinalFld(9)), AISTool.GetAmountVal(vrFinalFld(10)), vrFinalFld(5), vrFinalFld(6), vrFinalFld(7), vrFinalFld(15), vrFinalFld(16), AISTool.GetAmountVal(vrFinalFld(11)), AISTool.GetAmountVal(vrFinalFld(12)), AISTool.GetAmountVal(vrFinalFld(13)), AISTool.GetAmountVal(vrFinalFld(14)))
                                                                    Case "SFT-17-LES(OC)"
                                                                        SaveDetailRecord(MTabid, 2, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(4), AISTool.GetAmountVal(vrFinalFld(7)), AISTool.GetAmountVal(vrFinalFld(8)), AISTool.GetAmountVal(vrFinalFld(9)), vrFinalFld(5), vrFinalFld(6), vrFinalFld(11), vrFinalFld(12),, AISTool.GetAmountVal(vrFinalFld(10)))
                                                                    Case "SFT-17(Pur)"
                                                                        ' Column 2 is passed last, after column 8, rather
                                                                        ' than in the second position.
                                                                        SaveDetailRecord(MTabid, 2, vrFinalFld(1), vrFinalFld(3), vrFinalFld(4), vrFinalFld(7), AISTool.GetAmountVal(vrFinalFld(5)), AISTool.GetAmountVal(vrFinalFld(6)),, vrFinalFld(8), vrFinalFld(2))
                                                                    Case "SFT-18-EMF(M)", "SFT-18-OTU(M)"
                                                                        ' Columns 3 and 5 take the second and third
                                                                        ' positions, and column 2 goes last. Column 12's
                                                                        ' amount is passed after the amounts from columns 13
                                                                        ' to 16.
                                                                        SaveDetailRecord(MTabid, 2, vrFinalFld(1), vrFinalFld(3), Replace(vrFinalFld(5), "'", " "), vrFinalFld(4), AISTool.GetAmountVal(vrFinalFld(9)), AISTool.GetAmountVal(vrFinalFld(10)), AISTool.GetAmountVal(vrFinalFld(11)), vrFinalFld(6), vrFinalFld(7), vrFinalFld(8), vrFinalFld(17), vrFinalFld(18), AISTool.GetAmountVal(vrFinalFld(13)), AISTool.GetAmountVal(vrFinalFld(14)), AISTool.GetAmountVal(vrFinalFld(15)), AISTool.GetAmountVal(vrFinalFld(16)), AISTool.GetAmountVal(vrFinalFld(12)), vrFinalFld(2))
                                                                    Case "SFT-18(Pur)"
                                                                        SaveDetailRecord(MTabid, 2, vrFinalFld(1), vrFinalFld(3), vrFinalFld(5), vrFinalFld(8), AISTool.GetAmountVal(vrFinalFld(6)), AISTool.GetAmountVal(vrFinalFld(7)),, vrFinalFld(9), vrFinalFld(4), vrFinalFld(2))
                                                                    Case "SFT-012"
                                                                        SaveDetailRecord(MTabid, 2, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(4), AISTool.GetAmountVal(vrFinalFld(7)), AISTool.GetAmountVal(vrFinalFld(8)), AISTool.GetAmountVal(vrFinalFld(9)), vrFinalFld(5), vrFinalFld(6), vrFinalFld(11), vrFinalFld(12),, AISTool.GetAmountVal(vrFinalFld(10)))
                                                                End Select
                                                            Next
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        Catch
                                            MsgBox(Err.Description, , sections(j)("sectionKey").ToString)
                                        End Try
                                    Next
                                End If
                            End If
                        ' Payment rows are saved in both modes. Their elements carry columnData
                        ' directly, with no summary row, and each row is saved with section code 3
                        ' under the MTabid of -1 set above.
                        Case "paymentOfTaxes"
                            Dim elements As JToken = sections.Item(j)("elements")
                            If Not IsNothing(elements) Then
                                For i As Integer = 0 To elements.Count - 1
                                    Try
                                        Dim ColumnData = elements(i).Item("columnData")
                                        If Not IsNothing(ColumnData) Then
                                            For vrInt = 0 To ColumnData.Count - 1
                                                Dim vrFinalFld(ColumnData(vrInt).Count) As Object
                                                For xj As Integer = 0 To ColumnData(vrInt).Count - 1
                                                    Try
                                                        vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString.Replace("'", " ")
                                                    Catch
                                                        vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString
                                                    End Try
                                                Next
                                                ' vrest marks a row whose first column equals the
                                                ' year label; it is only consulted in the self mode.
                                                Dim vrest As Boolean = False
                                                Try
                                                    ' The label is Tool.AssYear, a dash, and the last
                                                    ' two digits of the next year. For an AssYear of
                                                    ' 2023 the label is "2023-24", since Mid takes
                                                    ' characters 3 and 4 of "2024". A conversion error
                                                    ' leaves vrest False, and the row is skipped in the
                                                    ' self mode.
                                                    If NexyAYSelfATFlag And vrFinalFld(1) = Tool.AssYear & "-" & Mid(Tool.AssYear + 1, 3, 2) Then vrest = True
                                                Catch
                                                End Try
                                                ' Normal runs save every row; the self mode saves
                                                ' only rows with the matching label.
                                                If Not NexyAYSelfATFlag Or vrest Then
                                                    ' The array length is the column count plus one, so
                                                    ' rows with 12 or more columns take the first
                                                    ' layout, which reads columns 11 and 12. With 11
                                                    ' columns the length is 12, and the shorter layout
                                                    ' is used, where columns 9 and 10 move into the text
                                                    ' slots.
                                                    If Not vrFinalFld.Length < 13 Then
                                                        SaveDetailRecord(MTabid, 3, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(10), AISTool.GetAmountVal(vrFinalFld(4)), AISTool.GetAmountVal(vrFinalFld(5)), AISTool.GetAmountVal(vrFinalFld(6)), vrFinalFld(12), vrFinalFld(9), vrFinalFld(11),,, AISTool.GetAmountVal(vrFinalFld(7)), AISTool.GetAmountVal(vrFinalFld(8)))
                                                    Else
                                                        SaveDetailRecord(MTabid, 3, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(9), AISTool.GetAmountVal(vrFinalFld(4)), AISTool.GetAmountVal(vrFinalFld(5)), AISTool.GetAmountVal(vrFinalFld(6)), vrFinalFld(10),,,,, AISTool.GetAmountVal(vrFinalFld(7)), AISTool.GetAmountVal(vrFinalFld(8)))
                                                    End If
                                                End If
                                            Next
                                        End If
                                    Catch
                                        MsgBox(Err.Description, , sections(j)("sectionKey").ToString)
                                    End Try
                                Next
                            End If
                        ' Demand and refund rows sit one level deeper, under "subSections". Each
                        ' subsection holds its own "sectionKey" and "elements".
                        Case "demandAndRefund"
                            If Not NexyAYSelfATFlag Then
                                Dim elements As JToken = sections.Item(j)("subSections")
                                If Not IsNothing(elements) Then
                                    For i As Integer = 0 To elements.Count - 1
                                        Try
                                            Dim bkelements As JToken = elements.Item(i)("elements")
                                            If Not IsNothing(bkelements) Then
                                                For m As Integer = 0 To bkelements.Count - 1
                                                    Try
                                                        Dim ColumnData = bkelements(m).Item("columnData")
                                                        If Not IsNothing(ColumnData) Then
                                                            For vrInt = 0 To ColumnData.Count - 1
                                                                Dim vrFinalFld(ColumnData(vrInt).Count) As Object
                                                                For xj As Integer = 0 To ColumnData(vrInt).Count - 1
                                                                    Try
                                                                        vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString.Replace("'", " ")
                                                                    Catch
                                                                        vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString
                                                                    End Try
                                                                Next
                                                                ' Subsections keyed "demand" save six columns with
                                                                ' code 4. Every other key saves five columns with
                                                                ' code 5, and column 5 takes the text slot that
                                                                ' column 6 fills for demands.
                                                                If elements(i).Item("sectionKey").ToString = "demand" Then
                                                                    SaveDetailRecord(MTabid, 4, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(6), AISTool.GetAmountVal(vrFinalFld(4)), AISTool.GetAmountVal(vrFinalFld(5)))
                                                                Else
                                                                    SaveDetailRecord(MTabid, 5, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(5), AISTool.GetAmountVal(vrFinalFld(4)))
                                                                End If
                                                            Next
                                                        End If
                                                    Catch
                                                        ' Error titles here use the subsection key, not the
                                                        ' section key.
                                                        MsgBox(Err.Description, , elements(i).Item("sectionKey").ToString)
                                                    End Try
                                                Next
                                            End If
                                        Catch
                                            MsgBox(Err.Description, , elements(i).Item("sectionKey").ToString)
                                        End Try
                                    Next
                                End If
                            End If
                        ' This section has the same summary-and-detail shape and is saved with
                        ' section code 6. The detail layout is chosen by the summary's second
                        ' column.
                        Case "other-info"
                            If Not NexyAYSelfATFlag Then
                                Dim elements As JToken = sections.Item(j)("elements")
                                If Not IsNothing(elements) Then
                                    Dim vrField As String = ""
                                    For i As Integer = 0 To elements.Count - 1
                                        Try
                                            Dim l2 = elements(i).Item("l2")
                                            If Not IsNothing(l2) Then
                                                Dim ColumnData = l2("columnData")
                                                If Not IsNothing(ColumnData) Then
                                                    vrInt = 0
                                                    Dim vrFinalFld(ColumnData(vrInt).Count) As Object
                                                    Dim l1 As JToken
                                                    For xj As Integer = 0 To ColumnData(vrInt).Count - 1
                                                        Try
                                                            vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString.Replace("'", " ")
                                                        Catch
                                                            vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString
                                                        End Try
                                                    Next
                                                    vrField = vrFinalFld(2)
                                                    ' Columns 5, 6 and 8 are amounts here, as in tdsTcs;
                                                    ' the "???" clean-up of the third column is not
                                                    ' applied in this section.
                                                    MTabid = SaveMainRecord(6, vrFinalFld(1), vrField, vrFinalFld(3), vrFinalFld(4), AISTool.GetAmountVal(vrFinalFld(5)), AISTool.GetAmountVal(vrFinalFld(6)), vrFinalFld(7), AISTool.GetAmountVal(vrFinalFld(8)))
                                                    l1 = elements(i).Item("l1")
                                                    If Not IsNothing(l1) AndAlso l1.ToString <> "null" Then
                                                        ColumnData = l1("columnData")
                                                        If Not IsNothing(ColumnData) Then
                                                            For vrInt = 0 To ColumnData.Count - 1
                                                                ReDim vrFinalFld(ColumnData(vrInt).Count)
                                                                For xj As Integer = 0 To ColumnData(vrInt).Count - 1
                                                                    Try
                                                                        vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString.Replace("'", " ")
                                                                    Catch
                                                                        vrFinalFld(xj + 1) = ColumnData(vrInt)(xj).ToString
                                                                    End Try
                                                                Next

                                                                ' Codes other than these four save no detail rows.
                                                                Select Case vrField
                                                                    Case "INT-REF-001"
                                                                        SaveDetailRecord(MTabid, 6, vrFinalFld(1), vrFinalFld(2), vrFinalFld(5), vrFinalFld(6), AISTool.GetAmountVal(vrFinalFld(3)), AISTool.GetAmountVal(vrFinalFld(4)))
                                                                    Case "TDS-Ann.II-SAL"
                                                                        ' Only columns 1 to 9 are read; the omitted trailing
                                                                        ' arguments keep their defaults.
                                                                        SaveDetailRecord(MTabid, 6, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(8), AISTool.GetAmountVal(vrFinalFld(4)), AISTool.GetAmountVal(vrFinalFld(5)), AISTool.GetAmountVal(vrFinalFld(6)), vrFinalFld(9),,,,, AISTool.GetAmountVal(vrFinalFld(7)),,,)
                                                                    Case "EXC-GSTR3B"
                                                                        SaveDetailRecord(MTabid, 6, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(6), AISTool.GetAmountVal(vrFinalFld(4)), AISTool.GetAmountVal(vrFinalFld(5)),, vrFinalFld(7))
                                                                    Case "EXC-GSTR1(P)"
                                                                        ' Column 5 is the only amount here, and column 4 is
                                                                        ' passed last.
                                                                        SaveDetailRecord(MTabid, 6, vrFinalFld(1), vrFinalFld(2), vrFinalFld(3), vrFinalFld(7), AISTool.GetAmountVal(vrFinalFld(5)),,, vrFinalFld(6), vrFinalFld(4))
                                                                End Select
                                                            Next
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        Catch
                                            MsgBox(Err.Description, , sections(j)("sectionKey").ToString)
                                        End Try
                                    Next
                                End If
                            End If
                    End Select
                Catch
                    ' Errors not caught inside a section case land here; that section is
                    ' abandoned, but the loop continues with the next one.
                    MsgBox(Err.Description, , sections(j)("sectionKey").ToString)
                End Try
                ' This runs after the Try, so the bar advances even for a failed or skipped
                ' section.
                pgbar1.PerformStep()
            Next
            ' The success message is shown in normal runs even if some elements reported errors;
            ' the self mode finishes without any message.
            If Not NexyAYSelfATFlag Then MsgBox("AIS Data collected successfully ...", vbInformation, "ONLINE EASYOFFICE TOOL")
            ' The bar's value is reset to 0 and repainted; its Visible setting is left as it is.
            pgbar1.Value = 0
            pgbar1.Update()
        End If
    End Sub

End Class
