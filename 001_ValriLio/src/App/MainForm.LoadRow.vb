' Refreshes one row of the items grid from the database. It builds a one-parameter OleDb query
' whose text depends on whether the active operation count equals mode three, keyed by the value
' in that row's key cell. It then copies columns of the first returned record into the row's
' cells. A full load copies two groups of columns, while a partial update copies only the second
' group. Errors from the outer block are reported in a message box.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports mySWTOOL.melraRel
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class MainForm
    Inherits Form

    Public Sub LoadRow(rowIndex As Integer, Optional partialUpdate As Boolean = False)
        Try
            ' The query text is joined from string-table pieces, with IIf picking one of two
            ' middle fragments. The trailing "?" is the single positional placeholder filled
            ' below.
            Dim fr As New OleDb.OleDbCommand(StringTable.GetCachedString2947() & IIf(_activeOperationCount = _modeThree, StringTable.CachedText1270(), StringTable.CachedText1269()) & StringTable.LazyString2126() & "?", DataHelpers.ConnectionHolder2.connectionString)
            ' OleDb binds parameters by position, not by name, so the "?" name is only a label.
            ' The value comes from the key cell of the same row being refreshed.
            fr.Parameters.AddWithValue("?", GetItemsGrid()(StringTable.CachedString773(), rowIndex).Value)
            Dim ds = fr.ExecuteReader
            ' Read is called only once, so just the first matching record is used. If there are no
            ' rows, HasRows is false and the grid row is left unchanged.
            ds.Read()
            If ds.HasRows Then
                If Not partialUpdate Then
                    ' The empty Catch means a failure on any cell in this group silently skips the
                    ' rest of the group. The second group below still runs.
                    Try
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2633()).Value = ds(StringTable.GetStringSlot2632())
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2635()).Value = ds(StringTable.GetStringSlot2634())
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2638()).Value = ds(StringTable.GetStringSlot2636())
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2639()).Value = ds(StringTable.GetStringSlot2368())
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2640()).Value = ds(StringTable.GetStringSlot2370())
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.CachedString724()).Value = ds(StringTable.CachedString723())
                        ' The same source column fills two cells: one gets the raw value, the
                        ' other gets it formatted by SetDateInShowFormat.
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.LazyString1949()).Value = SetDateInShowFormat(ds(StringTable.CachedString723()))
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2641()).Value = ds(StringTable.GetStringSlot2395())
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.CachedString729()).Value = ds(StringTable.GetFieldName())
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2643()).Value = ds(StringTable.GetStringSlot2642())
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2645()).Value = ds(StringTable.GetStringSlot2417())
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.CachedString733()).Value = ds(StringTable.CachedString732())
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.CachedString769()).Value = ds(StringTable.CachedString767())
                        GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2674()).Value = ds(StringTable.GetStringSlot2366())
                    Catch
                    End Try
                End If
                ' This group runs whenever a record exists, whether or not partialUpdate is set.
                GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2648()).Value = ds(StringTable.GetStringSlot2647())
                GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2654()).Value = ds(StringTable.GetStringSlot2652())
                GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2651()).Value = ds(StringTable.GetStringSlot2649())
                GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2671()).Value = ds(StringTable.GetStringSlot2669())
                GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2657()).Value = ds(StringTable.GetStringSlot2655())
                GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2663()).Value = ds(StringTable.GetStringSlot2661())
                GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2665()).Value = ds(StringTable.GetStringSlot2560())
                GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetCachedString2854()).Value = ds(StringTable.GetStringSlot2658())
                GetItemsGrid().Rows(rowIndex).Cells(StringTable.GetStringSlot2668()).Value = ds(StringTable.GetStringSlot2666())
            End If
            ds.Close()
        Catch ex As Exception
            ' The message is shown and the method returns without rethrowing. Cells assigned
            ' before the failure keep their new values.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
End Namespace
