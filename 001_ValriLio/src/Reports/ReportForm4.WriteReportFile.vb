' Exports the report settings to a text file named after the company and the chosen period. It
' writes a header block with the company id and a period code, then the sections picked by check
' boxes, then a closing line. WriteReportFile builds the path from the period controls, works out
' the month text, and passes the same writer, pretty flag, level and header to each section writer
' in a fixed order. It then shows the result panel only if the file exists on disk.
Imports System.IO
Imports System.Windows.Forms
Imports mySWTOOL.melraRel
Imports mySWTOOL.mysharedsingle
Imports App.Forms
Imports Localization

Namespace Reports
    Partial Public Class ReportForm4
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' The period is chosen by whichever radio button is checked; if none of the quarter, month
        ''' or year buttons is checked, the from/to date boxes are used.
        ''' </summary>
        Friend WithEvents QuarterRadioButton As RadioButton
        Friend WithEvents QuarterComboBox As ComboBox
        Friend WithEvents MonthRadioButton As RadioButton
        Friend WithEvents MonthComboBox As ComboBox
        Friend WithEvents YearRadioButton As RadioButton
        Friend WithEvents FromDateBox As Mydate1.MyDate
        Friend WithEvents ToDateBox As Mydate1.MyDate

        ''' <summary>
        ''' Returns the path it tried to write, even when writing failed; if building the path
        ''' throws, it returns the value set before the Try.
        ''' </summary>
        Private Function WriteReportFile() As String
            Dim filePath As String = StringTable.EmptyString()
            Dim writer As StreamWriter = Nothing
            Try
                Dim header As String = StringTable.CachedText1523()
                Dim monthText As String = StringTable.EmptyString()
                Dim pretty As Boolean = True
                Dim level As Integer = 1
                Dim indentText As String = StringTable.EmptyString()
                Dim sectionText As String = StringTable.EmptyString()
                ' The period part of the name is the quarter or month combo text, a fixed string
                ' for the year, or both dates with one string removed from each, joined by the
                ' same separator used after the company setting.
                filePath = DataHelpers.DataFolder & StringTable.StringAt17721() & DataHelpers.SettingsStore(DataHelpers.CompanyIndex) & StringTable.CachedText1435() & IIf(QuarterRadioButton.Checked, QuarterComboBox.Text, IIf(MonthRadioButton.Checked, MonthComboBox.Text, IIf(YearRadioButton.Checked, StringTable.GetString4017(), FromDateBox.Text.Replace(StringTable.GetString1125(), StringTable.EmptyString()) & StringTable.CachedText1435() & ToDateBox.Text.Replace(StringTable.GetString1125(), StringTable.EmptyString())))) & StringTable.GetCachedString2872()
                If MonthRadioButton.Checked Then
                    ' Turns the month list position into a month number that starts at 4: index 0
                    ' gives 4, index 8 gives 12, index 9 gives 1 and index 11 gives 3.
                    monthText = MonthComboBox.SelectedIndex + IIf(MonthComboBox.SelectedIndex > 8, -8, 4)
                ElseIf QuarterRadioButton.Checked Then
                    monthText = IIf(QuarterComboBox.SelectedIndex = 1, StringTable.GetString4793(), IIf(QuarterComboBox.SelectedIndex = 2, StringTable.GetString4045(), IIf(QuarterComboBox.SelectedIndex = 3, StringTable.GetString4787(), StringTable.GetString4790())))
                ElseIf YearRadioButton.Checked Then
                    monthText = 3
                Else
                    ' Takes characters 4 and 5 of the from date, and only when that date is not
                    ' blank.
                    If Not FromDateBox.IsBlankDate(StringTable.EmptyString(), False) Then monthText = Mid(FromDateBox.Text, 4, 2)
                End If
                writer = New StreamWriter(filePath)
                writer.Write(StringTable.GetStringSlot2379() & IIf(pretty, StringTable.CachedText1528(), StringTable.EmptyString()))
                ' Header lines sit one level deep, at two spaces per level.
                indentText = Space(level * 2)
                indentText = IIf(pretty, indentText, indentText.Trim)
                writer.Write(indentText & StringTable.CachedString18091() & DataHelpers.CompanyId & StringTable.GetStringSlot2383() & IIf(pretty, StringTable.CachedText1528(), StringTable.EmptyString()))
                ' Pads the month text to two digits and appends the run counter, plus one when the
                ' month value is below 4. For example, month index 9 gives "1", which is written
                ' as "01" followed by RunCounter + 1.
                writer.Write(indentText & StringTable.CachedString18092() & monthText.PadLeft(2, "0"c) & IIf(Val(monthText) < 4, DataHelpers.RunCounter + 1, DataHelpers.RunCounter) & StringTable.GetStringSlot2383() & IIf(pretty, StringTable.CachedText1528(), StringTable.EmptyString()))
                writer.Write(indentText & StringTable.CachedString18093() & 0 & StringTable.GetString1076() & IIf(pretty, StringTable.CachedText1528(), StringTable.EmptyString()))
                writer.Write(indentText & StringTable.CachedString18094() & 0 & StringTable.GetString1076() & IIf(pretty, StringTable.CachedText1528(), StringTable.EmptyString()))
                ' CheckBoxOne turns on every section; otherwise each section needs its own box.
                ' sectionText is passed through each call in turn, so the order of these calls
                ' sets the order of sections in the file.
                If CheckBoxOne.Checked Or CheckBoxThree.Checked Then sectionText = WriteTree(sectionText, writer, pretty, level, header)
                If CheckBoxOne.Checked Or CheckBoxFour.Checked Then sectionText = WriteReportTree2(sectionText, writer, pretty, level, header)
                If CheckBoxOne.Checked Or CheckBoxFive.Checked Then sectionText = WriteNodeTree(sectionText, writer, pretty, level, header)
                If CheckBoxOne.Checked Or CheckBoxTen.Checked Then sectionText = WriteTreeReport(sectionText, writer, pretty, level, header)
                If CheckBoxOne.Checked Or CheckBoxEleven.Checked Then sectionText = ExportReport(sectionText, writer, pretty, level, header)
                If CheckBoxOne.Checked Or CheckBoxTwo.Checked Then sectionText = WriteTree3(sectionText, writer, pretty, level, header)
                If CheckBoxOne.Checked Or CheckBoxEight.Checked Then sectionText = WriteReportTree(sectionText, writer, pretty, level, header)
                If CheckBoxOne.Checked Or CheckBoxSix.Checked Then sectionText = WriteSection(sectionText, writer, pretty, level, header)
                If CheckBoxOne.Checked Or CheckBoxSeven.Checked Then sectionText = WriteTree2(sectionText, writer, pretty, level, header)
                If CheckBoxOne.Checked Or CheckBoxNine.Checked Then sectionText = WriteTree4(sectionText, writer, pretty, level, header)
                ' Drops back to level 0, so the closing line has no indent.
                level -= 1
                If level >= 0 Then indentText = Space(level * 2)
                indentText = IIf(pretty, indentText, indentText.Trim)
                writer.Write(indentText & StringTable.GetStringSlot2483() & IIf(pretty, StringTable.CachedText1528(), StringTable.EmptyString()))
                ' Close errors are swallowed so that the file check below still runs.
                Try
                    writer.Close()
                Catch
                End Try
                ' The result panel and labels are updated only if the file is really on disk.
                If My.Computer.FileSystem.FileExists(filePath) Then
                    Try
                        MsgBox(StringTable.StringAt17792(), MsgBoxStyle.Information)
                    Catch
                    End Try
                    LabelFour.Text = filePath
                    LabelTwo.Text = StringTable.CachedString18095() & Format(Now.Date, StringTable.CachedString721()) & StringTable.GetString1155() & Now.ToShortTimeString
                    PanelOne.Visible = True
                Else
                    PanelOne.Visible = False
                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                If writer IsNot Nothing Then
                    Try
                        writer.Close()
                    Catch
                    End Try
                End If
            End Try
            Return filePath
        End Function

    End Class
End Namespace
