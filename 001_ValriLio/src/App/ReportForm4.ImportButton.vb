' Validates the chosen data file, the detail-table name and the starting record number, then reads
' the file from that record to the end. For each line it rewrites the segment between backticks,
' splits the line into fields and logs records with a non-empty first field to the grid, advancing
' a progress bar. At the end it shows the upload panel, or a message if nothing was logged.
Imports App.Forms2.MainForm
Namespace App
Partial Public Class ReportForm4
    Inherits Form

    Private Sub ImportClick(sender As Object, e As EventArgs)
        If TexboxFile().Text.Trim = "" Then
            MsgBox("Bạn phải chọn một file Access trong đĩa dữ liệu", MsgBoxStyle.Information)
            TexboxFile().Focus()
            Exit Sub

        End If

        If Forms2.FileHelper.FileSystem.FileExists(TexboxFile().Text.Trim) = False Then
            MsgBox("Không tìm thấy file Access đĩa dữ liệu Egov", MsgBoxStyle.Information)
            TexboxFile().Focus()
            Exit Sub
        End If
        ' The detail-table name is only required when the mode is not "HOSO".
        If TextTT().Text.Trim = "" And CurrentMode <> "HOSO" Then
            MsgBox("Bạn Phải Nhập Tên Bảng Chi Tiết", MsgBoxStyle.Information)
            TextTT().Focus()
            Exit Sub
        End If
        If numericudHSDA.Value = 0 Then
            MsgBox("Số lượng hồ sơ chuyển phải lớn hơn 0", MsgBoxStyle.Information)
            numericudHSDA.Focus()
            Exit Sub
        End If
        ' Converts the one-based record number to a zero-based line index, so 5 gives 4 and the
        ' loop starts at the fifth line.
        Dim d As Integer = CInt(numericudHSDA.Value - 1)
        If MsgBox("Bạn có chắc muốn đẩy dữ liệu điện tử Bộ, ngành/địa phương từ hồ sơ " & d + 1 & " tới hồ sơ cuối cùng của file vào dữ liệu Ixvibex không?", MsgBoxStyle.YesNo) = vbNo Then
            Exit Sub
        End If
        ' Mid is one-based, so this reads characters 212 and 213; shorter text yields an empty
        ' string and Val returns 0.
        ColumnValues = CombofieldMa(CInt(Val(Mid(TextTT().Text, 212, 2).Trim)))
        LoadGrid()
        UserControlUpData().Visible = True
        UserControlUpData().BringToFront()
        Dim lines() As String = IO.File.ReadAllLines(TexboxFile().Text)
        Dim ar As ArrayList
        Dim tt As String = ""
        Dim bd As String = ""
        DataGridViewLog().Rows.Clear()

        pub00.ProgressBar.Maximum = lines.Length
        pub00.ProgressBar.Step = 1
        pub00.ProgressBar.Value = 0
        pub00.phx("")

        While d < lines.Length
            Try


                ' Example: "ab`x0000y`cd" becomes "abxZAycd". Without a second backtick, Substring
                ' gets a negative length and throws, and the catch keeps the line unchanged.
                If lines(d).IndexOf("`") > 0 Then
                    tt = lines(d).Substring(0, lines(d).IndexOf("`"))
                    bd = lines(d).Substring(lines(d).IndexOf("`") + 1, lines(d).IndexOf("`", lines(d).IndexOf("`") + 1) - lines(d).IndexOf("`") - 1).Replace("0609", "0161").Replace("`", "")
                    bd = bd.Replace("ZA", "Z").Replace("0000", "ZA").Replace("`", "") & lines(d).Substring(lines(d).IndexOf("`", lines(d).IndexOf("`") + 1) + 1)
                    lines(d) = tt & bd
                End If
            Catch

            End Try
            ar = SplitRecords(lines(d))
            If ar(0).ToString <> "" Then
                AddResultRow(ar)
            End If
            pub00.PerformStep()
            d = d + 1
        End While
        pub00.Close()

        ' An empty grid means every line was skipped for an empty first field.
        If DataGridViewLog().RowCount = 0 Then
            MsgBox("Trong dữ liệu điện tử Bộ, ngành/địa phương này không có hồ sơ nào để đẩy dữ liệu.", MsgBoxStyle.Information)
            ComboChonFile().Focus()
        Else
            UserControlUpData().Visible = True
            UserControlUpData().BringToFront()
            ButtonUpData().Enabled = False
            DataGridViewLog().Focus()
        End If
    End Sub
End Class
End Namespace
