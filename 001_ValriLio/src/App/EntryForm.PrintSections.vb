Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    Public Function PrintReport(ByVal drow As Object, ByVal am As Object) As Boolean
        Dim dStrLD As String
        Dim accName As String
        Dim accInfo As String
        Dim ptyGST As String

        If GetPartyTypeCombo().SelectedIndex = 0 Then
            ptyGST = StringTable.EmptyText()
        Else
            ptyGST = GetPartyTypeCombo().Items(GetPartyTypeCombo().SelectedIndex) & StringTable.CachedText1467()
        End If

        accInfo = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.GetString1116() & RecordId, True)
        accName = HelpBox.Text
        dStrLD = ReportHelpers.ControlCode5 & ReportHelpers.ControlCode3 & DataHelpers.FixLength(DataHelpers.FormatText(accName & StringTable.GetString1155() & accInfo), 39) & ReportHelpers.ControlCode6 & ReportHelpers.ControlCode4
        ReportHelpers.WriteLine(dStrLD)
        dStrLD = DataHelpers.FixLength(DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.CachedText1468() & am, True), 70)
        If dStrLD.Trim() <> StringTable.GetString1076() Then ReportHelpers.WriteLine(dStrLD)
        ReportHelpers.WriteLine(StringTable.EmptyText())
        ReportHelpers.WriteLine(DataHelpers.FixLength(StringTable.CachedText1469(), 78))
        ReportHelpers.WriteLine(DataHelpers.AlignText(StringTable.CachedText1470(), 72, " "c))

        DataHelpers.Accessor.Command = New OleDbCommand(StringTable.CachedText1471() & DataHelpers.ActiveId, DataHelpers.Accessor.Connection)
        DataHelpers.Accessor.Reader = DataHelpers.Accessor.Command.ExecuteReader()
        DataHelpers.Accessor.Reader.Read()
        If DataHelpers.Accessor.Reader.HasRows Then
            dStrLD = ReportHelpers.ControlCode1 & DataHelpers.PadText(DataHelpers.Accessor.Reader(StringTable.FieldName1()), 39, " "c) & ReportHelpers.ControlCode2 & Space(21) & StringTable.CachedText1472()
            ReportHelpers.WriteLine(dStrLD)
            dStrLD = DataHelpers.PadText(DataHelpers.Accessor.Reader(StringTable.CachedText1473()), 39, " "c) & Space(21) & StringTable.CachedText1474() & DataHelpers.FixLength(FormatCode(accName, True), 16) & StringTable.CachedText1474()
            ReportHelpers.WriteLine(dStrLD)
            dStrLD = DataHelpers.PadText(DataHelpers.Accessor.Reader(StringTable.CachedText1475()), 39, " "c) & Space(21) & StringTable.CachedText1472()
            ReportHelpers.WriteLine(dStrLD)
            dStrLD = DataHelpers.PadText(DataHelpers.Accessor.Reader(StringTable.FieldName2()), 29, " "c) & Space(31) & StringTable.CachedText1476() & drow(1)
            ReportHelpers.WriteLine(dStrLD)
            dStrLD = DataHelpers.PadText(DataHelpers.Accessor.Reader(StringTable.FieldName3()), 24, " "c) & Space(36) & StringTable.CachedText1477() & drow(2)
            ReportHelpers.WriteLine(dStrLD)
            dStrLD = DataHelpers.PadText(DataHelpers.Accessor.Reader(StringTable.CachedText1478()), 24, " "c) & Space(36) & IIf(GetPartyTypeCombo().SelectedIndex > 0, ReportHelpers.ControlCode1 & ptyGST & ReportHelpers.ControlCode2, StringTable.EmptyText())
            ReportHelpers.WriteLine(dStrLD)
        End If
        DataHelpers.CloseCommand(DataHelpers.Accessor.Command, DataHelpers.Accessor.Reader, Nothing)

        ReportHelpers.WriteLine(DataHelpers.AlignText(StringTable.CachedText1479() & GetComboBoxOne().Text, 78, " "c))
        ReportHelpers.WriteLine(StringTable.EmptyText())
        ReportHelpers.WriteLine(DataHelpers.RepeatText(StringTable.CachedText1480(), 78))
        dStrLD = StringTable.CachedText1481() & IIf(GetPartyTypeCombo().SelectedIndex = 0, StringTable.CachedText1482(), Space(8)) & StringTable.CachedText1483()
        ReportHelpers.WriteLine(dStrLD)
        ReportHelpers.WriteLine(DataHelpers.RepeatText(StringTable.CachedText1480(), 78))
        Return True
    End Function
    Public Function PrintDetailRows(ByVal drow As Object, ByVal addI As Integer, ByVal srchByCol As String) As Boolean
        Dim dNo As String = StringTable.EmptyText()
        Dim dStrLD As String = StringTable.EmptyText()
        Dim kM As Integer = 1
        Dim amt As Double = 0

        DataHelpers.Db.Command = New OleDbCommand(StringTable.CachedText1484() & srchByCol, DataHelpers.Db.connectionString)
        DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()

        Try
        Do While DataHelpers.Db.Reader.Read()
            dNo = DataHelpers.PadText(kM & StringTable.CachedText1457(), 5, " "c)
            kM += 1
            dNo += Space(2)
            dNo += DataHelpers.PadText(DataHelpers.Db.Reader(StringTable.CachedText1485()), 12, " "c)
            dNo += Space(2)
            dNo += DataHelpers.PadText(DataHelpers.Db.Reader(StringTable.GetString945()), 35, " "c)
            dNo += Space(1)

            If DataHelpers.Db.Reader(StringTable.CachedString775()) > 0 And GetPartyTypeCombo().SelectedIndex = 0 Then
                dNo += DataHelpers.PadText(GetRateCombo().Items(DataHelpers.Db.Reader(StringTable.CachedString775()) - 1), 8, " "c)
            Else
                dNo += DataHelpers.PadText(StringTable.EmptyText(), 8, " "c)
            End If

            dNo += Space(1)
            dNo += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.AmountField()), StringTable.CachedText1486())

            ReportHelpers.WriteLine(dNo)
            amt += DataHelpers.Db.Reader(StringTable.AmountField())
            dNo = Space(21)

            dNo += DataHelpers.Db.Reader(StringTable.CachedText1487())
            ReportHelpers.WriteLine(dNo)

            If ReportHelpers.LineCount > 56 Then
                ReportHelpers.WriteLine(DataHelpers.RepeatText(StringTable.CachedText1480(), 78))

                ReportHelpers.WriteLine(StringTable.CachedText1465() & DataHelpers.FormatText(ReportHelpers.PageNumber))
                ReportHelpers.WriteLine(ReportHelpers.FormFeedChar)
                ReportHelpers.PageNumber += 1
                ReportHelpers.LineCount = 0

                PrintReport(drow, addI)
            End If
        Loop

        Finally
            DataHelpers.CloseCommand(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
        End Try

        ''''INSERT SEPERATOR LINE, TOT QTAMT INWORD and TOT QT AMT
        ReportHelpers.WriteLine(DataHelpers.RepeatText(StringTable.CachedText1480(), 78))
        dStrLD = ConvAmtInWord(amt)

        If Len(dStrLD) > 63 Then

            dNo = ReportHelpers.SafeSubstring(dStrLD, 1, 63)

            dNo &= StringTable.CachedText1480() & Space(2)
            dNo += ReportHelpers.FormatNumberValue(amt, StringTable.CachedText1486())
            ReportHelpers.WriteLine(dNo)

            dNo = DataHelpers.FormatText(ReportHelpers.SafeSubstring(dStrLD, 64, 0)) & StringTable.CachedText1457()
            ReportHelpers.WriteLine(dNo)

        Else
            dNo = DataHelpers.PadText(dStrLD, 63, " "c)
            dNo += Space(3)

            dNo += ReportHelpers.FormatNumberValue(amt, StringTable.CachedText1486())
            ReportHelpers.WriteLine(dNo)
        End If

        ReportHelpers.WriteLine(DataHelpers.RepeatText(StringTable.CachedText1480(), 78))
        Return True
    End Function
    Private Sub ConfirmAndSave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox(StringTable.CachedText1488() & GetPartyNameBox().Text & StringTable.CachedText1489() & GetEntryDate().Text & StringTable.CachedText1490(), _
                       MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Dim tg As String

            tg = StringTable.CachedText1491() & BalanceTools.Choice01 & StringTable.GetString1049() & RecordId & StringTable.CachedText1492() & GetEntryDate().SetDateInSaveFormat() & StringTable.CachedText1493() & _
                    GetPartyNameBox().Text.Replace("'", "''") & StringTable.GetString1059()

            tg += IIf(GetPartyTypeCombo().SelectedIndex <= 0, StringTable.EmptyText(), StringTable.CachedText1494() & GetPartyTypeCombo().SelectedIndex) & _
                    StringTable.CachedText1495()

            DataHelpers.Db.Command = New OleDbCommand(StringTable.CachedText1484() & tg, DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()
            If Not DataHelpers.Db.Reader.Read() Then
                DataHelpers.CloseCommand(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                MsgBox(StringTable.CachedText1496(), MsgBoxStyle.Information)
                Exit Sub
            End If
            DataHelpers.CloseCommand(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)

            ''''SAVE THE CURRENT TAGS
            Me.Tag = tg

            '''''GO BACK TO PREVIOUS WINDOW (FORM) AND DISPLAY IT
            ReportHelpers.ShowReportForm(ReportHelpers.ReportFormId, Me, True, False, False)
        End If
    End Sub
    Private Sub ReturnToSelection(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GetListPanel().Visible = False
        Me.GetEntryPanel().Enabled = True
        GetButton5().Visible = True
        GetFirstField().Focus()
    End Sub
    Private Sub ReformatDateText(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetPartyNameBox().Text.Trim() = StringTable.EmptyText() Then
            If Not Me.GetEntryDate().IsBlankDate(StringTable.EmptyText(), False) Then GetPartyNameBox().Text = Mid(Me.GetEntryDate().Text, 9, 4) & Mid(Me.GetEntryDate().Text, 4, 2) & Mid(Me.GetEntryDate().Text, 1, 2)
        End If
    End Sub
    Private Function BuildReportText(ByVal srchByCol As String, ByVal withTax As Boolean, ByVal rowsPerPage As Integer) As String
        Dim result As String = StringTable.EmptyText()
        Try
            If My.Computer.FileSystem.FileExists(DataHelpers.BasePath & StringTable.CachedText1497() & IIf(withTax, StringTable.CachedText1498(), StringTable.EmptyText()) & StringTable.CachedText1499()) Then
                Dim sections As New ArrayList()
                Dim rows As New ArrayList()
                Dim rowItems(6 + IIf(withTax, 2, 0)) As Object
                Dim rowNo As Integer = 1
                Dim total As Double = 0
                Dim headerCount As Integer = 0
                Dim parts As Object()
                Dim pageTemplate(rowItems.Length) As Object

                result = My.Computer.FileSystem.ReadAllText(DataHelpers.BasePath & StringTable.CachedText1497() & IIf(withTax, StringTable.CachedText1498(), StringTable.EmptyText()) & StringTable.CachedText1499())
                pageTemplate(1) = StringTable.CachedText1500()
                pageTemplate(2) = StringTable.CachedText1501()
                pageTemplate(3) = StringTable.CachedText1502()
                pageTemplate(4) = StringTable.CachedText1503()
                pageTemplate(5) = StringTable.CachedText1504()
                pageTemplate(6) = StringTable.CachedText1505()
                pageTemplate(pageTemplate.Length - 1) = StringTable.CachedText1506()
                If withTax Then
                    pageTemplate(7) = StringTable.CachedText1507()
                    pageTemplate(8) = StringTable.CachedText1508()
                    parts = DataHelpers.SplitTemplate(StringTable.CachedText1509(), StringTable.CachedText1510(), result)
                    result = ReportHelpers.DefaultSlot & parts(1) & parts(3)
                End If

                sections.Add(New Object() {StringTable.CachedText1511(), FormatCode(ReportHelpers.SafeSubstring(HelpBox.Text, 1, 45).Trim(), False)})
                sections.Add(New Object() {StringTable.CachedText1512(), DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.GetString1116() & RecordId, True)})
                sections.Add(New Object() {StringTable.CachedText1513(), DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.CachedText1444() & RecordId, True)})
                sections.Add(New Object() {StringTable.CachedText1514(), DataHelpers.SettingsStore(DataHelpers.SettingIndex1)})
                sections.Add(New Object() {StringTable.CachedText1515(), IIf(DataHelpers.SettingsStore(DataHelpers.SettingIndex2) = StringTable.MatchText(), IIf(DataHelpers.SettingsStore(DataHelpers.SettingIndex3) = StringTable.MatchText(), StringTable.EmptyText(), DataHelpers.SettingsStore(DataHelpers.SettingIndex3)), DataHelpers.SettingsStore(DataHelpers.SettingIndex2))})
                sections.Add(New Object() {StringTable.CachedText1516(), GetPartyNameBox().Text})
                sections.Add(New Object() {StringTable.CachedText1517(), GetEntryDate().Text})
                sections.Add(New Object() {StringTable.CachedText1518(), GetComboBoxOne().Text})
                sections.Add(New Object() {StringTable.CachedText1519(), GetTextBoxTwo().Text})
                headerCount = sections.Count - 1

                DataHelpers.Db.Command = New OleDbCommand(StringTable.CachedText1484() & srchByCol, DataHelpers.Db.connectionString)
                DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()
                Do While DataHelpers.Db.Reader.Read()
                    Try
                        ReDim rowItems(rowItems.Length - 1)
                        rowItems(0) = rowNo & StringTable.CachedText1457()
                        rowItems(1) = DataHelpers.Db.Reader(StringTable.CachedText1485()).ToString()
                        rowItems(2) = Me.GetRowDate().SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.CachedString751()).ToString(), True)
                        rowItems(3) = DataHelpers.Db.Reader(StringTable.GetString945()).ToString()
                        rowItems(4) = DataHelpers.Db.Reader(StringTable.CachedText1487()).ToString()
                        If DataHelpers.Db.Reader(StringTable.CachedString775()) > 0 And GetPartyTypeCombo().SelectedIndex = 0 Then
                            rowItems(5) = GetRateCombo().Items(DataHelpers.Db.Reader(StringTable.CachedString775()) - 1)
                        Else
                            rowItems(5) = StringTable.EmptyText()
                        End If
                        If withTax Then
                            If DataHelpers.Db.Reader(StringTable.FieldName4()).ToString().Trim() = StringTable.CachedText1520() Then
                                rowItems(6) = DataHelpers.Db.Reader(StringTable.CachedString767()).ToString().Trim()
                                rowItems(7) = DataHelpers.Db.Reader(StringTable.CachedString746()).ToString()
                            Else
                                rowItems(6) = DataHelpers.Db.Reader(StringTable.FieldName4()).ToString()
                                rowItems(7) = DataHelpers.Db.Reader(StringTable.CachedString767()).ToString().Trim() & StringTable.CachedText1521() & DataHelpers.Db.Reader(StringTable.CachedString746()).ToString()
                            End If
                        End If
                        rowItems(rowItems.Length - 1) = ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.AmountField()), StringTable.CachedText1486())
                        rows.Add(rowItems)
                        total += DataHelpers.Db.Reader(StringTable.AmountField())
                        If rowNo = rowsPerPage Then
                            pageTemplate(0) = rows
                            sections.Add(New Object() {StringTable.CachedText1522(), pageTemplate.Clone()})
                            rows = New ArrayList()
                            rows.Add(New Object() {ConvAmtInWord(total), ReportHelpers.FormatNumberValue(total, StringTable.CachedText1523())})
                            sections.Add(New Object() {StringTable.CachedText1524(), New Object() {rows, StringTable.CachedText1525(), StringTable.CachedText1526()}})
                            rows = New ArrayList()
                            total = 0
                            rowNo = 0
                        End If
                        rowNo += 1
                    Catch ex As Exception
                        DataHelpers.CloseCommand(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                        Throw
                    End Try
                Loop
                DataHelpers.CloseCommand(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)

                If rows.Count > 0 Then
                    pageTemplate(0) = rows
                    sections.Add(New Object() {StringTable.CachedText1522(), pageTemplate.Clone()})
                    rows = New ArrayList()
                    rows.Add(New Object() {ConvAmtInWord(total), ReportHelpers.FormatNumberValue(total, StringTable.CachedText1523())})
                    sections.Add(New Object() {StringTable.CachedText1524(), New Object() {rows, StringTable.CachedText1525(), StringTable.CachedText1526()}})
                End If

                parts = DataHelpers.SplitTemplate(StringTable.CachedText1509(), StringTable.CachedText1510(), result)
                If Not IsNothing(parts) Then
                    rows = New ArrayList()
                    Dim body, firstTitle As String
                    For rowNo = 0 To headerCount
                        rows.Add(sections(rowNo))
                    Next
                    rowNo = 2
                    body = StringTable.EmptyText()
                    firstTitle = rows(5)(1)
                    Do While headerCount < sections.Count - 1
                        headerCount += 1
                        rows.Add(sections(headerCount))
                        headerCount += 1
                        rows.Add(sections(headerCount))
                        If body.Trim() <> StringTable.EmptyText() Then
                            rows(5)(1) = firstTitle & StringTable.CachedText1480() & rowNo
                            rowNo += 1
                        End If
                        body &= ReportHelpers.RenderTableList(rows, parts(1))
                        If headerCount < sections.Count - 1 Then body += ReportHelpers.DefaultSlot
                        rows.RemoveAt(rows.Count - 1)
                        rows.RemoveAt(rows.Count - 1)
                    Loop
                    result = parts(2) & body
                    If withTax Then result += parts(3)
                Else
                    result = ReportHelpers.RenderTableList(sections, result)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            result = StringTable.EmptyText()
        End Try
        Return result
    End Function
    Private Sub BackToMainPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetContentPanel().Visible = False
        GetPanelOne().Visible = True
        If HasPrinted Then
            If FocusSecondary Then Me.LoadEntries(_pageIndex, 2015)
            Me.GetEditField().Focus()
        Else
            Me.GetListField().Focus()
        End If
    End Sub
    Private Sub ShowPreviewPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetTextBox2().Text.Trim() <> StringTable.EmptyText() Then
            If CurrentCode > 0 Then
                GetLabelFifteen().Text = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.GetString1145() & CurrentCode, True)
                GetLabelSeventeen().Text = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.GetString1144() & CurrentCode, True)
                GetLblPGSTIN().Text = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.CachedText1527() & CurrentCode, True)
            Else
                GetLabelFifteen().Text = StringTable.EmptyText()
                GetLabelSeventeen().Text = StringTable.EmptyText()
                GetLblPGSTIN().Text = StringTable.EmptyText()
            End If
            GetLabelFour().Text = GetDetailDate().Text
            GetLabelThree().Text = GetDetailText1().Text
            GetLabelTwo().Text = GetDetailText2().Text
            GetLabelNine().Text = GetTextBox2().Text
            ErrorLabel.Text = GetDetailText3().Text.Replace(StringTable.CachedText1528(), StringTable.CachedText1480())
            GetContentPanel().Visible = True
            GetPanelOne().Visible = False
            GetOption2().Focus()
        End If
    End Sub
    Private Sub UpdateSection1Enabled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetFlag16().Enabled = GetOption3().Checked
        GetFlag14().Enabled = GetOption3().Checked
        GetFlag13().Enabled = GetOption3().Checked
        GetFlag11().Enabled = GetOption3().Checked
        GetFlag9().Enabled = GetOption3().Checked
        GetFlag8().Enabled = GetOption3().Checked
        GetFlag12().Enabled = GetOption3().Checked
        GetFlag7().Enabled = GetOption3().Checked
        GetFlag15().Enabled = GetOption3().Checked
        GetFlag10().Enabled = GetOption3().Checked
    End Sub
    Private Sub UpdateSection2Enabled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetCheckBoxSix().Enabled = GetOption2().Checked
        GetCheckBoxFour().Enabled = GetOption2().Checked
        GetCheckBoxThree().Enabled = GetOption2().Checked
        GetOption9().Enabled = GetOption2().Checked
        GetOption7().Enabled = GetOption2().Checked
        GetOption6().Enabled = GetOption2().Checked
        GetCheckBoxTwo().Enabled = GetOption2().Checked
        GetFlag17().Enabled = GetOption2().Checked
        GetCheckBoxFive().Enabled = GetOption2().Checked
        GetOption8().Enabled = GetOption2().Checked
    End Sub
    Private Sub UpdateSection3Enabled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetFlag6().Enabled = GetOption5().Checked
        GetFlag5().Enabled = GetOption5().Checked
        GetFlag4().Enabled = GetOption5().Checked
        GetAuxTextbox().Enabled = GetOption5().Checked
    End Sub
    Private Sub UpdateSection4Enabled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetFlag3().Enabled = GetOption4().Checked
        GetFlag2().Enabled = GetOption4().Checked
        GetFlag1().Enabled = GetOption4().Checked
        GetSearchCombo().Enabled = GetOption4().Checked
    End Sub
    Private Sub UpdateSection5Enabled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetEntryTextbox().Enabled = GetMainToggle().Checked
    End Sub
    Private Sub UpdateSection6Enabled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetTextBoxOne().Enabled = GetOption1().Checked
    End Sub
End Class
End Namespace
