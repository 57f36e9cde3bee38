' Maps small integer codes to localized StringTable text and field widths, turns column numbers
' into letters, and checks a date string against a yearly window. Each function starts from a
' default result and overwrites it only when a case matches, so an unknown code returns that
' default instead of raising. GetFieldSize and GetFieldFormat choose their layout with the same
' test, DataHelpers.currentPeriod = 2017 with pre_atResiter False, so callers should pass the same
' flag to both to stay on one layout.
Option Explicit On

Imports App.Forms
Imports Localization

Namespace App
Module AppUtils
    Public IsEnabled As Boolean = False
    Public CurrentLabel As String = StringTable.BlankText()
    Public Const PrimaryMessageId As Integer = 3101
    Public Const SecondaryMessageId As Integer = 3102

    '傳入chooseinput，選擇第幾個選項，回傳該選項的字串
    Public Function GetLabel(ByVal chooseInput As Integer, Optional ByVal failureValue As String = "", Optional formatUpper As Boolean = False, Optional cutLength As Integer = 0) As String
        ' Any chooseInput outside 1 to 12 keeps failureValue. Codes 1 to 3 and 4 to 12 read two
        ' separate runs of StringTable entries.
        GetLabel = failureValue
        Select Case chooseInput
            Case 1
                GetLabel = StringTable.GetString880()
            Case 2
                GetLabel = StringTable.GetString881()
            Case 3
                GetLabel = StringTable.GetString882()
            Case 4
                GetLabel = StringTable.GetString871()
            Case 5
                GetLabel = StringTable.GetString872()
            Case 6
                GetLabel = StringTable.GetString873()
            Case 7
                GetLabel = StringTable.GetString874()
            Case 8
                GetLabel = StringTable.GetString875()
            Case 9
                GetLabel = StringTable.GetString876()
            Case 10
                GetLabel = StringTable.GetString877()
            Case 11
                GetLabel = StringTable.GetString878()
            Case 12
                GetLabel = StringTable.GetString879()

        End Select
        ' Uppercasing runs before truncation, so the cut counts characters of the uppercased text.
        ' For example, GetLabel(3, , True, 2) returns the first two characters of the uppercased
        ' GetString882.
        If formatUpper = True Then
            GetLabel = GetLabel.ToUpper
        End If
        ' A cutLength of zero or less, or one not shorter than the text, leaves the whole string.
        ' Mid is 1-based, so this keeps the first cutLength characters.
        If cutLength > 0 And cutLength < GetLabel.Length Then
            GetLabel = Mid(GetLabel, 1, cutLength)
        End If
    End Function

    '傳入chooseinput，依照傳入的數字，回傳對應的字串
    Public Function GetDisplayValue(ByVal chooseInput As Integer, Optional cut_closehour As Boolean = True, Optional reject_biginer As Boolean = False, Optional service_manager As Boolean = False) As Object
        ' Returns GetString868 for any code the active branch does not map. Flags take priority in
        ' a fixed order: service_manager, then reject_biginer, then cut_closehour.
        GetDisplayValue = StringTable.GetString868()
        If service_manager Then
            Select Case chooseInput
                Case 6
                    GetDisplayValue = StringTable.GetString883()
                Case 9
                    GetDisplayValue = StringTable.FieldFormatText9()
                Case 12
                    GetDisplayValue = StringTable.GetString885()
                Case 3
                    GetDisplayValue = StringTable.GetString886()
            End Select
        Else
            If reject_biginer Then
                ' For period 2017, this branch also maps code 7 and uses GetText3661 for code 9.
                ' Every other period gives the same table as the service_manager branch.
                If DataHelpers.currentPeriod = 2017 Then
                    Select Case chooseInput
                        Case 6
                            GetDisplayValue = StringTable.GetString883()
                        Case 7
                            GetDisplayValue = StringTable.GetString874()
                        Case 9
                            GetDisplayValue = StringTable.GetText3661()
                        Case 12
                            GetDisplayValue = StringTable.GetString885()
                        Case 3
                            GetDisplayValue = StringTable.GetString886()
                    End Select
                Else
                    Select Case chooseInput
                        Case 6
                            GetDisplayValue = StringTable.GetString883()
                        Case 9
                            GetDisplayValue = StringTable.FieldFormatText9()
                        Case 12
                            GetDisplayValue = StringTable.GetString885()
                        Case 3
                            GetDisplayValue = StringTable.GetString886()
                    End Select
                End If
            Else
                ' With the default cut_closehour True, codes 1 to 4 map to four strings; with
                ' False, codes 13 to 16 map to the same four. For example, GetDisplayValue(2)
                ' gives GetString884, but GetDisplayValue(2, False) gives GetString868.
                If cut_closehour Then
                    Select Case chooseInput
                        Case 1
                            GetDisplayValue = StringTable.GetString883()
                        Case 2
                            GetDisplayValue = StringTable.GetString884()
                        Case 3
                            GetDisplayValue = StringTable.GetString885()
                        Case 4
                            GetDisplayValue = StringTable.GetString886()
                    End Select
                Else
                    Select Case chooseInput
                        Case 13
                            GetDisplayValue = StringTable.GetString883()
                        Case 14
                            GetDisplayValue = StringTable.GetString884()
                        Case 15
                            GetDisplayValue = StringTable.GetString885()
                        Case 16
                            GetDisplayValue = StringTable.GetString886()
                    End Select
                End If
            End If
        End If
    End Function


    '傳入一數字，依序取出英文字母對應該數字
    Public Function GetColumnLetter(ByVal chooseInput As Integer) As Object
        ' Builds a spreadsheet-style column name from the characters of AlphabetText. Inputs 1 to
        ' 26 take one character; inputs 27 to 52 take the first character followed by the
        ' character at chooseInput - 26, so 28 gives the first and then the second character.
        GetColumnLetter = StringTable.BlankText()
        Dim infStr As String = StringTable.AlphabetText()
        Try
            ' Zero or a negative number makes Mid throw, and the empty Catch then leaves
            ' BlankText. Values above 52 match no branch and also return BlankText.
            If chooseInput <= 26 Then
                GetColumnLetter = Mid(infStr, chooseInput, 1)
            ElseIf chooseInput <= 52 Then
                GetColumnLetter = Mid(infStr, 1, 1) & Mid(infStr, chooseInput - 26, 1)
            End If

        Catch ex As Exception

        End Try
    End Function

    '傳入欄位代碼，回傳該欄位的index
    Public Function GetFieldSize(ByVal inputCol As Integer, Optional pre_atResiter As Boolean = False) As Integer
        ' Unknown column codes return 0.
        GetFieldSize = 0
        ' The 2017 layout has six columns and puts a width of 7 at position 2, so later positions
        ' move down by one. Input 3 gives 9 here but 12 in the other layout.
        If DataHelpers.currentPeriod = 2017 And pre_atResiter = False Then
            Select Case inputCol
                Case 1
                    GetFieldSize = 6
                Case 2
                    GetFieldSize = 7
                Case 3
                    GetFieldSize = 9
                Case 4
                    GetFieldSize = 12
                Case 5
                    GetFieldSize = 3
                Case 6
                    GetFieldSize = 20
            End Select
        Else
            Select Case inputCol
                Case 1
                    GetFieldSize = 6
                Case 2
                    GetFieldSize = 9
                Case 3
                    GetFieldSize = 12
                Case 4
                    GetFieldSize = 3
                Case 5
                    GetFieldSize = 20
            End Select

        End If
    End Function

    '傳入欄位所在index，回傳要顯示的欄位名稱
    Public Function GetFieldFormat(inputCol As Integer, Optional withKey As Boolean = False, Optional pre_atResiter As Boolean = False) As String
        ' With withKey True, inputCol is a position (1 to 5 or 1 to 4). With withKey False, it is
        ' one of the codes 6, 7, 9, 12 or 3, the same codes GetDisplayValue maps under
        ' service_manager or reject_biginer.
        GetFieldFormat = StringTable.BlankText()
        If withKey Then

            If DataHelpers.currentPeriod = 2017 And pre_atResiter = False Then
                Select Case inputCol
                    Case 1
                        GetFieldFormat = StringTable.ColumnLabel1()
                    Case 2
                        GetFieldFormat = StringTable.ColumnLabel2()
                    Case 3
                        GetFieldFormat = StringTable.ColumnLabel3()
                    Case 4
                        GetFieldFormat = StringTable.ColumnLabel4()
                    Case 5
                        GetFieldFormat = StringTable.ColumnLabel5()
                End Select
            Else
                ' Outside the 2017 layout, ColumnLabel3 is dropped and ColumnLabel2Alt replaces
                ' ColumnLabel2, so positions move. Position 3 here gives ColumnLabel4, where the
                ' 2017 layout gives ColumnLabel3.
                Select Case inputCol
                    Case 1
                        GetFieldFormat = StringTable.ColumnLabel1()
                    Case 2
                        GetFieldFormat = StringTable.ColumnLabel2Alt()
                    Case 3
                        GetFieldFormat = StringTable.ColumnLabel4()
                    Case 4
                        GetFieldFormat = StringTable.ColumnLabel5()
                End Select
            End If
        Else
            If DataHelpers.currentPeriod = 2017 And pre_atResiter = False Then
                Select Case inputCol
                    Case 6
                        GetFieldFormat = StringTable.ColumnLabel1()
                    Case 7
                        GetFieldFormat = StringTable.ColumnLabel2()
                    Case 9
                        GetFieldFormat = StringTable.ColumnLabel3()
                    Case 12
                        GetFieldFormat = StringTable.ColumnLabel4()
                    Case 3
                        GetFieldFormat = StringTable.ColumnLabel5()
                End Select
            Else
                ' Code 7 has no label in this layout and falls through to BlankText. Code 9 gives
                ' ColumnLabel2Alt, matching position 2 in the keyed branch.
                Select Case inputCol
                    Case 6
                        GetFieldFormat = StringTable.ColumnLabel1()
                    Case 9
                        GetFieldFormat = StringTable.ColumnLabel2Alt()
                    Case 12
                        GetFieldFormat = StringTable.ColumnLabel4()
                    Case 3
                        GetFieldFormat = StringTable.ColumnLabel5()
                End Select
            End If

        End If
        Return GetFieldFormat
    End Function

    '傳入日期字串，判斷是否在範圍內
    Public Function IsInRange(inputString As String) As Boolean
        ' Any exception, such as CInt failing on a converted value, leaves the result False.
        IsInRange = False
        Dim tmpInt As Integer = 0
        Dim maxInt As Integer = 0
        Dim checkInput As Integer = 0
        Try
            ' The lower bound, the upper bound and the input all go through
            ' DateHelper.ToCompactDate and CInt, so the check compares plain integers.
            tmpInt = CInt(DateHelper.ToCompactDate(PeriodHelpers.CurrentYearKey))
            maxInt = CInt(DateHelper.ToCompactDate(PeriodHelpers.NextYearKey))
            checkInput = CInt(DateHelper.ToCompactDate(inputString))
            ' A converted value of zero or less is accepted without a range check.
            If checkInput > 0 Then
                '判斷欄位接受的上限與下限
                If checkInput >= tmpInt And checkInput <= maxInt Then
                    IsInRange = True
                End If
            Else
                IsInRange = True
            End If
        Catch ex As Exception

        End Try
    End Function
End Module
End Namespace
