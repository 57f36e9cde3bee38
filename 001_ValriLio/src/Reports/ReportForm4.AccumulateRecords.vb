' Merges the five numbered slots of the current reader record into a list of summary row arrays. A
' slot is used only if its quantity is nonzero and its key is positive. It is matched to an
' existing row by key, or in one mode by key plus group key, and a new row is appended when none
' matches. CurrentStep sets each row's size and which value columns are summed, so rows must come
' from the same step. Any error abandons the remaining slots and shows its description.
Imports System.Data.OleDb
Imports System.Drawing.Text
Imports Microsoft.Office.Interop
Imports System.Runtime.CompilerServices
Imports mySWTOOL.STools
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports myGTOOL.GTools
Imports Localization
Namespace Reports
    Partial Public Class ReportForm4
        Inherits Form


        Private Sub AccumulateRecords(rows As ArrayList, reader As OleDbDataReader, Optional totals() As Double = Nothing)
            Dim index As Integer = 0
            Try
                For slot = 1 To 5
                    ' Both conditions are always evaluated because And does not short-circuit.
                    If reader(StringTable.GetQuantityPrefix & slot) <> 0 And reader(StringTable.GetStringSlot2491 & slot) > 0 Then
                        If CurrentStep = ChoiceOne Then
                            For index = 0 To rows.Count - 1
                                ' A row whose CallByName result is 4 or less can match here only
                                ' when ItemOnlyCheckBox is checked, and then by key alone.
                                If CallByName(rows(index), StringTable.GetString5707(), CallType.Get) > 4 Then
                                    If GetGroupKey(reader(StringTable.GetStringSlot2417).ToString) = rows(index)(4) And reader(StringTable.GetStringSlot2491 & slot) = rows(index)(0) Then
                                        Exit For
                                    End If
                                ElseIf Me.ItemOnlyCheckBox.Checked Then
                                    If reader(StringTable.GetStringSlot2491 & slot) = rows(index)(0) Then
                                        Exit For
                                    End If
                                End If
                            Next
                        Else
                            For index = 0 To rows.Count - 1
                                If reader(StringTable.GetStringSlot2491 & slot) = rows(index)(0) Then
                                    Exit For
                                End If
                            Next
                        End If
                        Dim row(IIf(CurrentStep = ChoiceOne, 4, 11)) As Object
                        ' If no row matched, the loop leaves index equal to rows.Count. With three
                        ' rows and no match, index is 3, so a new row is appended at position 3.
                        ' An empty list also gives index 0, which equals the count.
                        If index = rows.Count Then
                            row(0) = reader(StringTable.GetStringSlot2491 & slot)
                            ' If GetGroupKey fails, row(4) stays Nothing and the row is still
                            ' added.
                            Try
                                If CurrentStep = ChoiceOne Then
                                    row(4) = GetGroupKey(reader(StringTable.GetStringSlot2417).ToString)
                                End If
                            Catch
                            End Try
                            rows.Add(row)
                            index = rows.Count - 1
                        End If
                        ' The slots of a new row start as Nothing, which late-bound addition
                        ' treats as zero, so the first slot's values become the starting totals.
                        rows(index)(1) += reader(StringTable.GetQuantityPrefix & slot)
                        If CurrentStep = ChoiceSix Then
                            rows(index)(2) += reader(StringTable.GetValuePrefix1 & slot)
                            rows(index)(3) += reader(StringTable.GetValuePrefix2 & slot)
                            rows(index)(4) += reader(StringTable.GetValuePrefix3 & slot)
                        ElseIf CurrentStep = ChoiceTwo Then
                            rows(index)(2) += reader(StringTable.GetValuePrefix1 & slot)
                            rows(index)(3) += reader(StringTable.GetValuePrefix2 & slot)
                            rows(index)(4) += reader(StringTable.GetValuePrefix3 & slot)
                            ' ChoiceTwo adds the same three values to columns 6 to 8 as well as
                            ' columns 2 to 4.
                            rows(index)(6) += reader(StringTable.GetValuePrefix1 & slot)
                            rows(index)(7) += reader(StringTable.GetValuePrefix2 & slot)
                            rows(index)(8) += reader(StringTable.GetValuePrefix3 & slot)
                        End If
                    End If
                Next
            Catch
                MsgBox(Err.Description)
            End Try

        End Sub
    End Class
End Namespace
