' Fills the form's result grid one row at a time and handles the exit, key and selection events of
' the input side. AddResultRow appends a row to GridView1 and compares CurrentMode against
' StringTable entries to pick one of three column layouts. Each cell is read from the source row
' through FormatCellText, using the descriptor that ColumnValues holds for that column.
' FormatCellText and the date rewrite in the third layout join their pieces with the same
' StringTable.GetString1125 separator. While DataG is visible, the exit button leaves the results
' view through ReturnToParent, and it closes the form only when DataG is hidden.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports word = Microsoft.Office.Interop.Word
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium
Imports Newtonsoft.Json.Linq
Imports Localization
Imports App.Forms
Namespace App
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one row and fills it from row, an indexable source whose fields are picked by the
    ''' descriptors in ColumnValues. If CurrentMode matches none of the three branches, the added
    ''' row stays empty. Any exception that escapes the branches shows Err.Description in a message
    ''' box and leaves the row in the grid with whatever cells were already filled.
    ''' </summary>
    Private Sub AddResultRow(ByVal row As Object)
        Try
            Me.GridView1.Rows.Add(1)
            ' The new row is taken to be the last one, so rCount indexes it: with one row in the
            ' grid before the call, Count becomes 2 and rCount is 1.
            Dim rCount = Me.GridView1.Rows.Count() - 1
            ' Both modes named in this condition share one layout of eighteen columns.
            If CurrentMode = StringTable.CachedText1437 Or CurrentMode = StringTable.CachedString700 Then
                Me.GridView1.Item(StringTable.StringEntry11011, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot01))
                Me.GridView1.Item(StringTable.GetString3815, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyB))
                Me.GridView1.Item(StringTable.GetStringSlot2616, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyC))
                Me.GridView1.Item(StringTable.StringEntry11013, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyD))
                Me.GridView1.Item(StringTable.StringEntry11014, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyE))
                Me.GridView1.Item(StringTable.StringEntry11015, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyP))
                Me.GridView1.Item(StringTable.StringEntry11017, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyF))
                Me.GridView1.Item(StringTable.StringEntry11019, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyG))
                Me.GridView1.Item(StringTable.DateColumnKey, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyH))
                Me.GridView1.Item(StringTable.StringEntry11021, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyI))
                Me.GridView1.Item(StringTable.GetStringSlot2417, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyJ))
                Me.GridView1.Item(StringTable.StringEntry11022, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyK))
                Me.GridView1.Item(StringTable.StringEntry11024, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyL))
                Me.GridView1.Item(StringTable.StringEntry11025, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyM))
                Me.GridView1.Item(StringTable.StringEntry11027, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyN))
                Me.GridView1.Item(StringTable.StringEntry11029, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyO))
                Me.GridView1.Item(StringTable.StringEntry11031, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyQ))
                Me.GridView1.Item(StringTable.StringEntry11033, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnKeyR))
            ElseIf CurrentMode = StringTable.ImportModeKey Then
                ' The import layout writes fourteen columns; some column keys, such as
                ' CachedText6064 and StringEntry11049, appear again in the third layout with
                ' different source descriptors.
                Me.GridView1.Item(StringTable.CachedText1355, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot01))
                Me.GridView1.Item(StringTable.GetString9046, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot19))
                Me.GridView1.Item(StringTable.CachedText6064, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot20))
                Me.GridView1.Item(StringTable.StringEntry11050, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot21))
                Me.GridView1.Item(StringTable.StringEntry11064, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot22))
                Me.GridView1.Item(StringTable.StringEntry11065, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot23))
                Me.GridView1.Item(StringTable.StringEntry11066, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot24))
                Me.GridView1.Item(StringTable.StringEntry11067, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot25))
                Me.GridView1.Item(StringTable.StringEntry11049, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot26))
                Me.GridView1.Item(StringTable.StringEntry11069, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot27))
                Me.GridView1.Item(StringTable.StringEntry11071, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot28))
                Me.GridView1.Item(StringTable.StringEntry11073, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot29))
                Me.GridView1.Item(StringTable.StringEntry11075, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot30))
                Me.GridView1.Item(StringTable.StringEntry11076, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot31))
            ElseIf CurrentMode = StringTable.StringEntry10868 Or CurrentMode = StringTable.CachedText6210 Then
                Me.GridView1.Item(StringTable.GetText3673, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot01))
                Me.GridView1.Item(StringTable.GetString3827, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot32))
                ' Rewrites the value just placed in the GetString3827 cell, but only when it is 8
                ' or 9 characters long; any failure here is swallowed, so the cell keeps the
                ' FormatCellText result.
                Try
                    If Len(Me.GridView1.Item(StringTable.GetString3827, rCount).Value) = 8 Or Len(Me.GridView1.Item(StringTable.GetString3827, rCount).Value) = 9 Then
                        Dim kkk As String = StringTable.BlankText
                        ' Characters 1 to 2 form the first part, followed by the separator.
                        Dim Monthdisplay As String = Mid(Me.GridView1.Item(StringTable.GetString3827, rCount).Value, 1, 2) & StringTable.GetString1125
                        ' Characters 4 to 6, lowercased, are matched against twelve StringTable
                        ' keys, and each key appends its own replacement text; an unmatched key
                        ' falls back to characters 4 to 5 as they stand.
                        Dim aaa As String = Mid(Me.GridView1.Item(StringTable.GetString3827, rCount).Value, 4, 3).ToLower
                        Select Case aaa
                            Case StringTable.GetString4773
                                Monthdisplay &= StringTable.GetString4785
                            Case StringTable.GetString4774
                                Monthdisplay &= StringTable.GetString4786
                            Case StringTable.GetString4775
                                Monthdisplay &= StringTable.GetString4787
                            Case StringTable.GetString4776
                                Monthdisplay &= StringTable.GetString4788
                            Case StringTable.GetString4777
                                Monthdisplay &= StringTable.GetString4789
                            Case StringTable.GetString4778
                                Monthdisplay &= StringTable.GetString4790
                            Case StringTable.GetString4779
                                Monthdisplay &= StringTable.GetString4791
                            Case StringTable.GetString4780
                                Monthdisplay &= StringTable.GetString4792
                            Case StringTable.GetString4781
                                Monthdisplay &= StringTable.GetString4793
                            Case StringTable.GetString4782
                                Monthdisplay &= StringTable.MonthDisplay10
                            Case StringTable.GetString4783
                                Monthdisplay &= StringTable.GetString4794
                            Case StringTable.GetString4784
                                Monthdisplay &= StringTable.GetString4045
                            Case Else
                                Monthdisplay &= Mid(Me.GridView1.Item(StringTable.GetString3827, rCount).Value, 4, 2)
                        End Select
                        Monthdisplay &= StringTable.GetString1125
                        Try
                            ' The last part is read from character 8 on; Val turns it into a
                            ' number and the assignment stores it as text. For a 9-character value
                            ' ending in 24 this gives "24"; for an 8-character value only
                            ' character 8 is read, so a final 7 gives "7", and a non-digit gives
                            ' "0".
                            kkk = Val(Mid(Me.GridView1.Item(StringTable.GetString3827, rCount).Value, 8, 4))
                        Catch
                            kkk = DataHelpers.RunCounter
                        End Try
                        If IsNumeric(kkk) Then
                            ' A two-character result such as "24" is prefixed with GetString4795,
                            ' while any other length is appended unchanged.
                            If kkk.Length = 2 Then
                                kkk = StringTable.GetString4795 & kkk
                            End If
                        Else
                            ' When the text is not numeric, the last part is read again, starting
                            ' at character 7.
                            kkk = Val(Mid(Me.GridView1.Item(StringTable.GetString3827, rCount).Value, 7, 4))
                        End If
                        Monthdisplay &= kkk
                        ' The assembled text replaces the original cell value in the order first
                        ' part, separator, month text, separator, last part.
                        Me.GridView1.Item(StringTable.GetString3827, rCount).Value = Monthdisplay
                    End If
                Catch
                End Try

                ' The remaining columns of this layout are filled after the rewrite. The
                ' descriptors are not in slot order: ColumnSlot53 sits between ColumnSlot35 and
                ' ColumnSlot36, and _syncRoot is used as a descriptor key.
                Me.GridView1.Item(StringTable.GetString3826, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot33))
                Me.GridView1.Item(StringTable.StringEntry11035, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot34))
                Me.GridView1.Item(StringTable.StringEntry11036, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot35))
                Me.GridView1.Item(StringTable.StringEntry11037, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot53))
                Me.GridView1.Item(StringTable.StringEntry11039, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot36))
                Me.GridView1.Item(StringTable.StringEntry11042, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot37))
                Me.GridView1.Item(StringTable.LocalizedText7594, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot39))
                Me.GridView1.Item(StringTable.StringEntry11043, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot38))
                Me.GridView1.Item(StringTable.StringEntry11044, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot52))
                Me.GridView1.Item(StringTable.StringEntry11046, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot40))
                Me.GridView1.Item(StringTable.CachedText6064, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot41))
                Me.GridView1.Item(StringTable.StringEntry11047, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot42))
                Me.GridView1.Item(StringTable.StringEntry11049, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot43))
                Me.GridView1.Item(StringTable.StringEntry11050, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot51))
                Me.GridView1.Item(StringTable.StringEntry11051, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot44))
                Me.GridView1.Item(StringTable.StringEntry11052, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot45))
                Me.GridView1.Item(StringTable.GetStringSlot2502, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot46))
                Me.GridView1.Item(StringTable.GetString801, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot47))
                Me.GridView1.Item(StringTable.StringEntry11053, rCount).Value = Me.FormatCellText(row, ColumnValues(_syncRoot))
                Me.GridView1.Item(StringTable.StringEntry11055, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot49))
                Me.GridView1.Item(StringTable.StringEntry11056, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot50))
                Me.GridView1.Item(StringTable.StringEntry11058, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot54))
                Me.GridView1.Item(StringTable.StringEntry11060, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot55))
                Me.GridView1.Item(StringTable.StringEntry11062, rCount).Value = Me.FormatCellText(row, ColumnValues(ColumnSlot56))
            End If
        Catch ex As Exception
            ' Err.Description carries the same failure as ex.
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' While the result grid DataG is showing, the exit button acts as a back step; it closes the
    ''' form only from the input view.
    ''' </summary>
    Private Sub HandleCloseRequest(sender As Object, e As EventArgs) Handles ExitButton.Click
        If Me.DataG.Visible Then
            ReturnToParent(sender, e)
        Else
            Me.Close()
        End If
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles FormatComboBox.KeyDown
        ' Every key pressed in FormatComboBox is passed on, together with the sender, to
        ' DataHelpers.ExecuteNonQuery.
        DataHelpers.ExecuteNonQuery(sender, e.KeyCode)
    End Sub

    Private Sub TruncateInputText(sender As Object, e As EventArgs) Handles FormatComboBox.SelectedIndexChanged
        ' Only text longer than 200 characters is handled. Mid is 1-based, so the value taken is
        ' the five characters at positions 203 to 207, trimmed. A text of 201 or 202 characters
        ' gives an empty string, since Mid returns empty when the start lies past the end.
        If Me.KhoaTTHDExcell.Text.Length > 200 Then
            Dim tmp As String = Mid(Me.KhoaTTHDExcell.Text, 203, 5).Trim
            ' ComboBoxCodeKhoaTTHD must be a TextBox at run time, or DirectCast throws; that
            ' exception is not caught here.
            DirectCast(Me.ComboBoxCodeKhoaTTHD, TextBox).Text = tmp
        End If

    End Sub

    ''' <summary>
    ''' Turns one column descriptor into cell text. arr(0) must equal StringTable.GetString1018, and
    ''' arr(1) is a 1-based field number in tmp, so arr(1) = 3 reads tmp(2). A zero or negative
    ''' number, another marker, or any error before the read returns the blank text.
    ''' </summary>
    Private Function FormatCellText(ByVal tmp As Object, ByVal arr As Object) As String
        Dim str As String = StringTable.BlankText

        Try
            If arr(0) = StringTable.GetString1018 Then
                If arr(1) > 0 Then
                    str = tmp(arr(1) - 1).ToString.Trim
                    Try
                        ' An eight-element descriptor also cuts three Mid pieces, (arr(2),
                        ' arr(3)), (arr(4), arr(5)) and (arr(6), arr(7)), each taken as start and
                        ' length and joined by the separator. For example, pairs (1,4), (5,2) and
                        ' (7,2) on ABCDEFGH give ABCD, EF and GH. If slicing fails, the trimmed
                        ' whole value is kept.
                        If arr.Length = 8 Then
                            str = Mid(str, arr(2), arr(3)) & StringTable.GetString1125 & Mid(str, arr(4), arr(5)) & StringTable.GetString1125 & Mid(str, arr(6), arr(7))
                        End If
                    Catch
                    End Try
                End If
            End If
        Catch

        End Try
        Return str
    End Function

    ''' <summary>
    ''' Hides the result grid, re-enables the input panel and moves focus to FirstInput, so input
    ''' can resume where it left off.
    ''' </summary>
    Private Sub ReturnToParent(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.DataG.Visible = False
        Me.InputPanel.Enabled = True
        CType(Me.FirstInput, Control).Focus()
    End Sub

End Class
End Namespace
