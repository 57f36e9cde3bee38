Imports mySWTOOL.melraRel
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Private Sub CalculateRowValues(sender As Object, e As EventArgs)
        Try
            Dim taxAmount1 As Double
            Dim taxAmount2 As Double
            Dim taxAmount3 As Double
            Dim taxAmount4 As Double
            Dim errorCount As Integer
            Dim row As Integer
            Dim adjustments As Double()
            Dim rateIndex As Integer
            rateIndex = 0
            adjustments = New Double(3) {0, 0, 0, 0}
            errorCount = 0
            My.Forms.ProgressForm.ProgressBar1.Maximum = Me.DataGrid2.RowCount
            My.Forms.ProgressForm.ProgressBar1.Value = 0
            My.Forms.ProgressForm.ProgressBar1.Step = 1
            My.Forms.ProgressForm.ShowProgress(StringTable.DefaultText())
            For row = 0 To Me.DataGrid2.RowCount - 1
                If (TypeComboBox.SelectedIndex = 1 Or HighlightEmptySecond = True Or ((TypeComboBox.SelectedIndex = 2 Or TypeComboBox.SelectedIndex = 3 Or TypeComboBox.SelectedIndex = 7 Or TypeComboBox.SelectedIndex = 9) And SubTypeComboBox.SelectedIndex = 1)) Or ((DataHelpers.SettingsStore(DataHelpers.TypeSettingKey) = StringTable.CompareText() Or DataHelpers.SettingsStore(DataHelpers.TypeSettingKey) = StringTable.GetString1018()) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) And ApplyCheckBox.Checked = True) Then
                    taxAmount1 = 0
                    taxAmount2 = 0
                    taxAmount3 = 0
                    taxAmount4 = 0
                Else
                    taxAmount1 = ToolModule.ConvTextToDecimal(Me.DataGrid2(ValueColumn.Name, row).Value * Me.DataGrid2(RateColumn1.Name, row).Value / 100, TextBox02.DecimalsPlaces, True, False)
                    taxAmount2 = ToolModule.ConvTextToDecimal(Me.DataGrid2(ValueColumn.Name, row).Value * Me.DataGrid2(RateColumn2.Name, row).Value / 100, SecondRateTextbox.DecimalsPlaces, True, False)
                    taxAmount3 = ToolModule.ConvTextToDecimal(Me.DataGrid2(ValueColumn.Name, row).Value * Me.DataGrid2(RateColumn3.Name, row).Value / 100, TextBox01.DecimalsPlaces, True, False)
                    taxAmount4 = ToolModule.ConvTextToDecimal(Me.DataGrid2(ValueColumn.Name, row).Value * Me.DataGrid2(RateColumn4.Name, row).Value / 100, Entry15.DecimalsPlaces, True, False)
                End If
                rateIndex = DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.GetString8852() & Me.DataGrid2(GetTextColumn1.Name, row).Value, False)
                If rateIndex > 0 Then
                    rateIndex = IIf(rateIndex <= 0, 3, rateIndex - 1)
                    If taxAmount1 > 0 Then
                        adjustments(0) = DataHelpers.RoundFraction(taxAmount1, rateIndex)
                        taxAmount1 += adjustments(0)
                    End If
                    If taxAmount2 > 0 Then
                        adjustments(1) = DataHelpers.RoundFraction(taxAmount2, rateIndex)
                        taxAmount2 += adjustments(1)
                    End If
                    If taxAmount3 > 0 Then
                        adjustments(2) = DataHelpers.RoundFraction(taxAmount3, rateIndex)
                        taxAmount3 += adjustments(2)
                    End If
                    If taxAmount4 > 0 Then
                        adjustments(3) = DataHelpers.RoundFraction(taxAmount4, rateIndex)
                        taxAmount4 += adjustments(3)
                    End If
                End If
                If taxAmount1 = Me.DataGrid2(TaxColumn1.Name, row).Value And taxAmount2 = Me.DataGrid2(TaxColumn2.Name, row).Value And taxAmount3 = Me.DataGrid2(TaxColumn3.Name, row).Value And taxAmount4 = Me.DataGrid2(TaxColumn4.Name, row).Value Then
                    Me.DataGrid2(CheckColumn.Name, row).Style.BackColor = System.Drawing.Color.White
                Else
                    Me.DataGrid2(CheckColumn.Name, row).Style.BackColor = System.Drawing.Color.Red
                    errorCount += 1
                End If
                Select Case Val(Me.DataGrid2(TaxRateColumn.Name, row).Value)
                    Case 0
                        If (taxAmount1 + taxAmount2 + taxAmount3 + taxAmount4) > 0 Then
                            Me.DataGrid2(TaxRateColumn.Name, row).Style.BackColor = System.Drawing.Color.Red
                        Else
                            Me.DataGrid2(TaxRateColumn.Name, row).Style.BackColor = System.Drawing.Color.White
                        End If
                    Case 0.1, 0.25, 3, 5, 12, 18, 28, 40
                        If (taxAmount1 + taxAmount2 + taxAmount3 + taxAmount4) > 0 Then
                            Me.DataGrid2(TaxRateColumn.Name, row).Style.BackColor = System.Drawing.Color.White
                        Else
                            Me.DataGrid2(TaxRateColumn.Name, row).Style.BackColor = System.Drawing.Color.Red
                        End If
                    Case Else
                        Me.DataGrid2(TaxRateColumn.Name, row).Style.BackColor = System.Drawing.Color.Red
                End Select
            Next
            My.Forms.ProgressForm.Close()
            MsgBox(StringTable.GetString8907() & IIf(errorCount > 0, errorCount & StringTable.GetString8908(), StringTable.DefaultText()), MsgBoxStyle.Information)
        Catch ex As Exception
            My.Forms.ProgressForm.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Function BuildReportText(rowIndex As Integer) As String
        Dim result As String
        Dim fields As ArrayList
        Dim lookupText As String
        fields = New ArrayList
        result = StringTable.DefaultText()
        Try
            DataHelpers.Db.Command = New System.Data.OleDb.OleDbCommand(StringTable.GetString8666() & Me.DataGrid1(GetColumn35.Name, rowIndex).Value, DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            DataHelpers.Db.Reader.Read()
            DataHelpers.DataConnection.Command = New System.Data.OleDb.OleDbCommand(StringTable.QueryPrefixText() & DataHelpers.Db.Reader(StringTable.CachedString784()), DataHelpers.DataConnection.Connection)
            DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
            DataHelpers.DataConnection.Reader.Read()
            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.AppFolderPath & StringTable.GetString8909())
            ReportHelpers.OutputBuffer = ReportHelpers.ApplyTemplateRow(ReportHelpers.OutputBuffer, 5)
            If result.Trim = StringTable.DefaultText() Then
                result = result & ReportHelpers.OutputBuffer.Substring(0, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872()))
            Else
                result = result + (StringTable.CachedText1528() & ReportHelpers.DefaultSlot & StringTable.CachedText1528() & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949()) + 6, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872()) - ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949()) - 6))
            End If
            lookupText = DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, StringTable.CachedText1527() & DataHelpers.Db.Reader(StringTable.CachedString784()), True)
            fields.Add(New Object() {StringTable.GetString8910(), ImportModule.RecordValues(ImportModule.FirstValueIndex)})
            fields.Add(New Object() {StringTable.GetString8911(), ImportModule.RecordValues(ImportModule.SecondValueIndex)})
            fields.Add(New Object() {StringTable.CachedText1514(), DataHelpers.SettingsStore(DataHelpers.NameSettingKey)})
            fields.Add(New Object() {StringTable.GetString5760(), DataHelpers.SettingsStore(DataHelpers.SettingKey2)})
            fields.Add(New Object() {StringTable.GetString5761(), DataHelpers.SettingsStore(DataHelpers.SettingKey3)})
            fields.Add(New Object() {StringTable.GetString5770(), ReportHelpers.BuildReportHeader()})
            fields.Add(New Object() {StringTable.FieldLabelText(), lookupText})
            fields.Add(New Object() {StringTable.GetString5776(), DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2415())})
            fields.Add(New Object() {StringTable.GetString5777(), DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418()) & IIf(DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418()) <> StringTable.DefaultText(), StringTable.SeparatorText(), StringTable.DefaultText()) & DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2419()) & IIf(DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418()) <> StringTable.DefaultText() Or DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2419()) <> StringTable.DefaultText(), StringTable.SeparatorText(), StringTable.DefaultText()) & DataHelpers.DataConnection.Reader(StringTable.ColumnText1()) & IIf(DataHelpers.DataConnection.Reader(StringTable.ColumnText2()) <> StringTable.DefaultText(), StringTable.GetString4732(), StringTable.DefaultText()) & DataHelpers.DataConnection.Reader(StringTable.ColumnText2()) & IIf(DataHelpers.DataConnection.Reader(StringTable.ColumnText3()) <> StringTable.DefaultText(), StringTable.GetString8912() & DataHelpers.DataConnection.Reader(StringTable.ColumnText3()), StringTable.DefaultText()) & IIf(DataHelpers.DataConnection.Reader(StringTable.GetCachedString7954()) <> StringTable.DefaultText(), StringTable.GetString8686() & DataHelpers.DataConnection.Reader(StringTable.GetCachedString7954()), StringTable.DefaultText())})
            fields.Add(New Object() {StringTable.GetString8913(), ToolModule.SetDateInShowFormat(DataHelpers.WorkingDate)})
            fields.Add(New Object() {StringTable.GetString8914(), ToolModule.SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.CachedString723()))})
            fields.Add(New Object() {StringTable.GetString8915(), DataHelpers.Db.Reader(StringTable.GetStringSlot2395())})
            fields.Add(New Object() {StringTable.GetString8916(), DataHelpers.Db.Reader(StringTable.StringAt6459())})
            fields.Add(New Object() {StringTable.GetString8917(), DataHelpers.Db.Reader(StringTable.CachedString732())})
            fields.Add(New Object() {StringTable.GetString8918(), DataHelpers.Db.Reader(StringTable.StringAt6503())})
            fields.Add(New Object() {StringTable.GetString8919(), DataHelpers.Db.Reader(StringTable.StringAt6508())})
            fields.Add(New Object() {StringTable.GetString8920(), DataHelpers.Db.Reader(StringTable.CachedString732())})
            Try
                fields.Add(New Object() {StringTable.GetString8921(), DataHelpers.Db.Reader(StringTable.StringAt6503()) + DataHelpers.Db.Reader(StringTable.DecodedText3409()) + DataHelpers.Db.Reader(StringTable.StringAt7416())})
            Catch
                fields.Add(New Object() {StringTable.GetString8921(), DataHelpers.Db.Reader(StringTable.StringAt6503()) + DataHelpers.Db.Reader(StringTable.DecodedText3409())})
            End Try
            fields.Add(New Object() {StringTable.GetString8922(), DataHelpers.Db.Reader(StringTable.StringAt6508())})
            Dim parts As Object
            Dim sizeValue As Integer = 562
            Dim slotCount As Integer = 3
            If ImportModule.RecordValues(ImportModule.TemplateIndex) > 0 Then
                fields.Add(New Object() {StringTable.GetCachedString8037(), IIf(ImportModule.RecordValues(ImportModule.TemplateIndex) = 1, DataHelpers.AppFolderPath & StringTable.GetCachedString8038(), IIf(ImportModule.RecordValues(ImportModule.TemplateIndex) = 2, DataHelpers.AppFolderPath & StringTable.GetCachedString8039(), IIf(ImportModule.RecordValues(ImportModule.TemplateIndex) = 3, DataHelpers.AppFolderPath & StringTable.GetCachedString8040(), ImportModule.RecordValues(ImportModule.CustomPathIndex))))})
            Else
                Try
                    sizeValue += 64
                    slotCount -= 1
                    parts = DataHelpers.SplitByMarkers(StringTable.GetCachedString8041(), StringTable.GetCachedString8042(), result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                Catch
                End Try
            End If
            Try
                If My.Computer.FileSystem.FileExists(ImportModule.RecordValues(ImportModule.ImagePathIndex)) Then
                    fields.Add(New Object() {StringTable.GetCachedString8043(), ImportModule.RecordValues(ImportModule.ImagePathIndex)})
                Else
                    sizeValue += 64
                    slotCount -= 1
                    parts = DataHelpers.SplitByMarkers(StringTable.GetCachedString8044(), StringTable.GetCachedString8045(), result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                End If
                parts = DataHelpers.SplitByMarkers(StringTable.GetCachedString8046(), StringTable.GetCachedString8047(), result)
                If Not IsNothing(parts(1)) Then
                    parts(1) = CallByName(parts(1), StringTable.MethodNameText(), CallType.Get, StringTable.GetCachedString8048(), StringTable.GetCachedString8049())
                    parts(1) = CallByName(parts(1), StringTable.MethodNameText(), CallType.Get, StringTable.GetCachedString8050(), StringTable.GetCachedString8051())
                    If slotCount > 1 Then
                        parts(1) = CallByName(parts(1), StringTable.MethodNameText(), CallType.Get, StringTable.GetCachedString8052(), StringTable.GetCachedString8053() & slotCount & StringTable.LazyString1976())
                    Else
                        parts(1) = CallByName(parts(1), StringTable.MethodNameText(), CallType.Get, StringTable.GetCachedString8052(), StringTable.DefaultText())
                    End If
                    parts(1) = CallByName(parts(1), StringTable.MethodNameText(), CallType.Get, StringTable.GetCachedString8054(), StringTable.GetCachedString8055() & sizeValue & StringTable.LazyString1976())
                    result = parts(2) & parts(1) & parts(3)
                End If
            Catch
            End Try

            If ImportModule.RecordValues(ImportModule.IndentIndex) > 0 Then
                parts = DataHelpers.SplitByMarkers(StringTable.GetCachedString8046(), StringTable.GetCachedString8047(), result)
                If Not IsNothing(parts(2)) Then
                    Dim indent As String
                    Dim i As Integer
                    indent = StringTable.DefaultText()
                    For i = 1 To ImportModule.RecordValues(ImportModule.IndentIndex)
                        indent = indent & StringTable.IndentText()
                    Next
                    result = indent
                    result += parts(2)
                    result += parts(3)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return StringTable.DefaultText()
        End Try
        result = ReportHelpers.RenderTableList(fields, result)
        Return result
    End Function

End Class
End Namespace
