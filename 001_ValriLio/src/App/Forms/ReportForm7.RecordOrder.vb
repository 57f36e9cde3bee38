' Sorts the current account record of DataHelpers.Db into a debit or a credit row list by the sign
' of its amount, and adds that amount to the matching running total. When includeOpening is set,
' an opening amount for the same account is queried and stored in slot 4, on the same row when its
' sign matches that row's side and otherwise on a separate row. Callers pass the same lists and
' totals on every call, so rows and sums build up across records.
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm7
    Inherits Form

    ''' <summary>
    ''' Controls every opening-amount step; when it is False, no query runs and slot 4 stays empty.
    ''' </summary>
    Dim includeOpening As Boolean

    ''' <summary>
    ''' Each row is a five-slot array: slot 1 holds the code, slot 2 the name, slot 3 the period
    ''' amount and slot 4 the opening amount, while slot 0 is left unset. A negative amount goes to
    ''' credit and a positive one to debit. A zero amount adds no period row. The function always
    ''' returns True.
    ''' </summary>
    Public Function RecordOrder(ByRef debitRows As ArrayList, ByRef creditRows As ArrayList, ByRef debitTotal As Double, ByRef creditTotal As Double, mode As Integer, ByRef debitOpening As Double, ByRef creditOpening As Double)

        ' openingAdded records whether the opening was attached to a period row, and the fallback
        ' at the end depends on it.
        Dim opening = 0.0
        Dim openingAdded = False
        If includeOpening Then
            If mode = 1 Then
                ' In mode 1 the opening keeps its sign, so it can land on either side.
                opening = (Val(DataHelpers.GetScalarValue(DataHelpers.Archiver.Connection, StringTable.StringAt32858() & DataHelpers.Db.Items(StringTable.AccountKey()), True)))
            Else
                ' Outside mode 1 the value is made absolute, so opening is never negative here and
                ' can only attach to debit.
                opening = Math.Abs(Val(DataHelpers.GetScalarValue(DataHelpers.Archiver.Connection, StringTable.StringAt32859() & DataHelpers.Db.Items(StringTable.AccountKey()), True)))
            End If
        End If

        Dim index As Double
        ' An upper bound of 4 gives slots 0 to 4.
        Dim template(4)
        Dim balance As Double

        If mode = 1 Then
            If DataHelpers.Db.Items(StringTable.GetString14474()) < 0 Then
                ' Clone gives each row its own array. Adding template itself would make every row
                ' share and overwrite the same slots.
                creditRows.Add(template.Clone())
                index = creditRows.Count - 1
                creditRows(index)(1) = DataHelpers.Db.Items(StringTable.CodeKey())
                creditRows(index)(2) = DataHelpers.Db.Items(StringTable.NameKey())
                creditRows(index)(3) = Math.abs(DataHelpers.Db.Items(StringTable.GetString14474()))
                creditTotal += Math.abs(DataHelpers.Db.Items(StringTable.GetString14474()))
                If includeOpening Then
                    If opening < 0 Then
                        openingAdded = True
                        creditRows(index)(4) = Math.Abs(opening)
                        creditOpening += creditRows(index)(4)
                    End If
                End If

            ElseIf DataHelpers.Db.Items(StringTable.GetString14474()) > 0 Then
                debitRows.Add(template.Clone())
                index = debitRows.Count - 1
                debitRows(index)(1) = DataHelpers.Db.Items(StringTable.CodeKey())
                debitRows(index)(2) = DataHelpers.Db.Items(StringTable.NameKey())
                debitRows(index)(3) = Math.abs(DataHelpers.Db.Items(StringTable.GetString14474()))
                debitTotal += Math.abs(DataHelpers.Db.Items(StringTable.GetString14474()))
                If includeOpening Then
                    If opening > 0 Then
                        openingAdded = True
                        debitRows(index)(4) = Math.Abs(opening)
                        debitOpening += debitRows(index)(4)
                    End If
                End If

            End If
        Else
            ' For example, 100 + 50 - 200 = -50 gives a credit row with 50 in slot 3 and adds 50
            ' to creditTotal.
            balance = DataHelpers.Db.Items(StringTable.ResourceString14267()) + DataHelpers.Db.Items(StringTable.StringAt32844()) - DataHelpers.Db.Items(StringTable.StringAt32845())

            If balance < 0 Then
                creditRows.Add(template.Clone())
                index = creditRows.Count - 1
                creditRows(index)(1) = DataHelpers.Db.Items(StringTable.CodeKey())
                creditRows(index)(2) = DataHelpers.Db.Items(StringTable.NameKey())
                creditRows(index)(3) = Math.Abs(balance)
                creditTotal += Math.Abs(balance)

                ' The opening is attached only when its sign matches this row's side. A positive
                ' opening on a credit row is left for the fallback.
                If includeOpening Then
                    If opening < 0 Then
                        openingAdded = True
                        creditRows(index)(4) = Math.Abs(opening)
                        creditOpening += creditRows(index)(4)
                    End If
                End If

            ElseIf balance > 0 Then
                debitRows.Add(template.Clone())
                index = debitRows.Count - 1
                debitRows(index)(1) = DataHelpers.Db.Items(StringTable.CodeKey())
                debitRows(index)(2) = DataHelpers.Db.Items(StringTable.NameKey())
                debitRows(index)(3) = Math.Abs(balance)
                debitTotal += Math.Abs(balance)
                If includeOpening Then
                    If opening > 0 Then
                        openingAdded = True
                        debitRows(index)(4) = Math.Abs(opening)
                        debitOpening += debitRows(index)(4)
                    End If
                End If

            End If
        End If

        ' An opening with no matching row, because the balance was zero or had the opposite sign,
        ' gets its own row with slot 3 empty. With the -50 balance and an opening of 30, a debit
        ' row holds 30 in slot 4. A zero opening adds nothing.
        If includeOpening And Not openingAdded Then
            If opening < 0 Then
                creditRows.Add(template.Clone())
                index = creditRows.Count - 1
                creditRows(index)(1) = DataHelpers.Db.Items(StringTable.CodeKey())
                creditRows(index)(2) = DataHelpers.Db.Items(StringTable.NameKey())
                creditRows(index)(4) = Math.Abs(opening)
                creditOpening += creditRows(index)(4)
            ElseIf opening > 0 Then
                debitRows.Add(template.Clone())
                index = debitRows.Count - 1
                debitRows(index)(1) = DataHelpers.Db.Items(StringTable.CodeKey())
                debitRows(index)(2) = DataHelpers.Db.Items(StringTable.NameKey())
                ' opening is already positive in this branch, so no Abs is needed.
                debitRows(index)(4) = opening
                debitOpening += debitRows(index)(4)
            End If
        End If
        Return True
    End Function

End Class
End Namespace
