' Fills an HTML report template held in a string by walking a list of name/value pairs in order. A
' scalar value replaces its placeholder text. An array value marks a repeated section:
' Tool.GetHtmTableInfo cuts out the tag-delimited row template, a recursive call fills that
' template once per data row, and the result is spliced back in place of the section. Which cells
' are bolded or shaded grey depends on which of the form's RdStdSingle, RdDblSumm or RdDblDet
' options is checked and on marker cells inside each row. Each pair sees the template as already
' changed by the pairs before it.
Imports System.Data.SqlClient
Imports System.Net.Mail

Namespace ValriLio
Partial Public Class RTRPLBS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each DataArr item is indexed with (0) as the placeholder or section tag name and (1) as
    ''' either the replacement value or an array whose element 0 is the row collection and whose
    ''' later elements are the column placeholders. Errors show a message box instead of
    ''' propagating, and the template is returned either way.
    ''' </summary>
    Private Function PrintReportArr(ByVal DataArr As ArrayList, ByVal OutStr As String, Optional ByVal Bold As Boolean = False) As String
        Try

            Dim HtmTag(1) As String
            For i = 0 To DataArr.Count - 1
                Try
                    ' Calling GetType on a Nothing value throws, so such an item falls to the
                    ' silent Catch below and its placeholder stays in the text.
                    If DataArr.Item(i)(1).GetType().IsArray() Then
                        Dim Adetail As String = ""
                        Dim HTMLSubArr As ArrayList
                        Dim HtmTabAC() As Object
                        Dim StDet As String
                        HtmTabAC = Tool.GetHtmTableInfo("<" & DataArr.Item(i)(0) & ">", "</" & DataArr.Item(i)(0) & ">", OutStr)
                        ' When no row template is found, the section is left untouched, tags
                        ' included.
                        If Not IsNothing(HtmTabAC(1)) Then
                            Dim sUbtOt As Boolean = False
                            For J = 0 To DataArr.Item(i)(1)(0).Count - 1
                                Try
                                    HTMLSubArr = New ArrayList
                                    For K = 1 To DataArr.Item(i)(1).length - 1
                                        Try
                                            ' Pairs column placeholder K with row cell K-1:
                                            ' placeholders "#A#" and "#B#" with row {"x","y"} give
                                            ' {"#A#","x"} and {"#B#","y"}. Null cells become empty
                                            ' strings.
                                            HTMLSubArr.Add(New Object() {DataArr.Item(i)(1)(K), IIf(IsNothing(DataArr.Item(i)(1)(0)(J)(K - 1)), "", DataArr.Item(i)(1)(0)(J)(K - 1))})
                                        Catch
                                            HTMLSubArr.Add(New Object() {DataArr.Item(i)(1)(K), DataArr.Item(i)(1)(0)(J)(K - 1)})
                                        End Try
                                    Next

                                    ' Each row starts from the unshaded row template; the styling
                                    ' below may swap in a grey-shaded copy.
                                    StDet = HtmTabAC(1)
                                    If RdStdSingle.Checked Then
                                        Dim tmpArr As Array = DataArr.Item(i)(1)(0)(J)
                                        Try
                                            ' A marker value of 2 in cell 3 leaves the row plain,
                                            ' and any other value bolds every cell. Row {"", "a",
                                            ' "Total", 0} has an empty cell 0 and a non-empty cell
                                            ' 2, so it gets 10pt bold text and a grey row; {"H",
                                            ' "", "", 0} is bold and grey; {"H", "a", "b", 0} is
                                            ' bold only.
                                            If tmpArr(3) <> 2 Then
                                                If Len(tmpArr(0)) = 0 And Len(tmpArr(2)) > 0 Then
                                                    For j1 = 0 To HTMLSubArr.Count - 1
                                                        Try
                                                            HTMLSubArr.Item(j1)(1) = "<p style='font-size:10pt'><B>" & HTMLSubArr.Item(j1)(1) & "</B></p>"
                                                        Catch ex As Exception
                                                            MsgBox(Err.Description)
                                                        End Try
                                                    Next
                                                    ' Shading works by text replacement, so only literal
                                                    ' "<tr>" tags in the row template get the
                                                    ' background.
                                                    StDet = HtmTabAC(1).ToString().Replace("<tr>", "<tr bgcolor=#C0C0C0>")

                                                Else
                                                    For j1 = 0 To HTMLSubArr.Count - 1
                                                        Try
                                                            HTMLSubArr.Item(j1)(1) = "<B>" & HTMLSubArr.Item(j1)(1) & "</B>"
                                                        Catch ex As Exception
                                                            MsgBox(Err.Description)
                                                        End Try
                                                    Next
                                                    If Len(tmpArr(0)) > 0 And Len(tmpArr(1)) = 0 And Len(tmpArr(2)) = 0 Then
                                                        StDet = HtmTabAC(1).ToString().Replace("<tr>", "<tr bgcolor=#C0C0C0>")
                                                    End If
                                                End If
                                            End If
                                        Catch ex As Exception
                                            MsgBox(Err.Description)
                                        End Try
                                    ElseIf RdDblSumm.Checked Then
                                        Dim tmpArr As Array = DataArr.Item(i)(1)(0)(J)
                                        Try
                                            ' Summary mode uses cell 4 as the marker and tests
                                            ' cell 1 rather than cell 2 for the grouped-row case;
                                            ' rows outside that case are bolded but never shaded.
                                            If tmpArr(4) <> 2 Then
                                                If Len(tmpArr(0)) = 0 And Len(tmpArr(1)) > 0 Then
                                                    For j1 = 0 To HTMLSubArr.Count - 1
                                                        HTMLSubArr.Item(j1)(1) = "<p style='font-size:10pt'><B>" & HTMLSubArr.Item(j1)(1) & "</B></p>"
                                                    Next

                                                    StDet = HtmTabAC(1).ToString().Replace("<tr>", "<tr bgcolor=#C0C0C0>")
                                                Else
                                                    For j1 = 0 To HTMLSubArr.Count - 1
                                                        HTMLSubArr.Item(j1)(1) = "<B>" & HTMLSubArr.Item(j1)(1) & "</B>"
                                                    Next
                                                End If
                                            End If
                                        Catch ex As Exception
                                            MsgBox(Err.Description)
                                        End Try

                                    ElseIf RdDblDet.Checked Then
                                        Dim tmpArr As Array = DataArr.Item(i)(1)(0)(J)
                                        Try
                                            ' Detail mode styles two column blocks separately:
                                            ' marker cell 6 governs cells 0 to 2, and marker cell
                                            ' 7 governs cells 3 to 5. The fixed ranges need at
                                            ' least six columns; with fewer, the index fails and
                                            ' the message box reports it.
                                            If tmpArr(6) <> 2 Then
                                                If Len(tmpArr(0)) = 0 And Len(tmpArr(2)) > 0 Then
                                                    For j1 = 0 To 2
                                                        HTMLSubArr.Item(j1)(1) = "<p style='font-size:10pt'><B>" & HTMLSubArr.Item(j1)(1) & "</B></p>"
                                                    Next
                                                    StDet = HtmTabAC(1).ToString().Replace("<tr>", "<tr bgcolor=#C0C0C0>")
                                                Else
                                                    For j1 = 0 To 2
                                                        HTMLSubArr.Item(j1)(1) = "<B>" & HTMLSubArr.Item(j1)(1) & "</B>"
                                                    Next
                                                End If
                                            End If
                                        Catch ex As Exception
                                            MsgBox(Err.Description)
                                        End Try

                                        Try
                                            ' The second block is bolded whenever its marker is
                                            ' not 2, and it shades the row when cell 3 is empty
                                            ' and cell 5 is not.
                                            If tmpArr(7) <> 2 Then
                                                For j1 = 3 To 5
                                                    HTMLSubArr.Item(j1)(1) = "<B>" & HTMLSubArr.Item(j1)(1) & "</B>"
                                                Next
                                                If Len(tmpArr(3)) = 0 And Len(tmpArr(5)) > 0 Then
                                                    StDet = HtmTabAC(1).ToString().Replace("<tr>", "<tr bgcolor=#C0C0C0>")
                                                End If
                                            End If
                                        Catch ex As Exception
                                            MsgBox(Err.Description)
                                        End Try
                                    End If

                                    ' The recursive call receives only scalar pairs, so it does
                                    ' plain placeholder replacement on this row's copy of the
                                    ' template; results are appended in row order.
                                    Adetail = Adetail & PrintReportArr(HTMLSubArr, StDet, False)
                                Catch ex As Exception
                                    MsgBox(Err.Description)
                                End Try
                            Next
                            ' Rebuilds the template from parts 2 and 3 returned by
                            ' Tool.GetHtmTableInfo with the expanded rows between them, then
                            ' strips the section tags so they do not reach the output.
                            OutStr = HtmTabAC(2) & Adetail & HtmTabAC(3)
                            OutStr = OutStr.Replace("<" & DataArr.Item(i)(0) & ">", "")
                            OutStr = OutStr.Replace("</" & DataArr.Item(i)(0) & ">", "")
                        End If
                    Else
                        ' String replacement substitutes every occurrence, including ones inside
                        ' longer placeholders or inside values inserted by earlier pairs.
                        OutStr = OutStr.Replace(DataArr.Item(i)(0), DataArr.Item(i)(1))
                    End If
                Catch

                End Try

            Next
        Catch ex As Exception
            ' A failure outside the per-item handlers ends the loop early, and the text as
            ' modified so far is still returned.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Return OutStr
    End Function

End Class 'RTRPLBS
End Namespace
