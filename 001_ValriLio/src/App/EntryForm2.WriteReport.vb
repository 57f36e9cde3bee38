Imports System.Management
Imports Microsoft.VisualBasic.CompilerServices
Imports mySWTOOL
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Helper
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm2
    Inherits Form

    Private Sub WriteReport(recordId As Integer, Optional startYear As Integer = 2014)

        Dim flag As Boolean = True

        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2153 & IIf(GetCheckBox20().Checked, 1, 0) & StringTable.GetString1163 & IIf(GetCheckBoxItem06().Checked, 1, 0) & StringTable.GetString1164 & IIf(GetCheckBoxItem05().Checked, 1, 0) & StringTable.GetString1076 & StringTable.GetString1165 & IIf(GetCheckBoxItem04().Checked, 1, 0) & StringTable.GetString1166 & IIf(GetCheckBoxItem03().Checked, 1, 0) & StringTable.GetString1167 & IIf(GetCheckBoxItem02().Checked, 1, 0) & StringTable.GetString1076 & StringTable.GetString1168 & IIf(GetCheckBox27().Checked, 1, 0) & StringTable.GetString1169 & IIf(GetCheckBox26().Checked, 1, 0) & StringTable.GetString1170 & IIf(GetCheckBox25().Checked, 1, 0) & StringTable.GetString1076 & StringTable.GetString1171 & IIf(GetCheckBox24().Checked, 1, 0) & StringTable.GetString1172 & IIf(GetCheckBox18().Checked, 1, 0) & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2154 & IIf(GetCheckBox21().Checked, 1, 0) & StringTable.GetString1174 & IIf(GetCheckBox17().Checked, 1, 0) & StringTable.GetString1175 & IIf(GetCheckBox16().Checked, 1, 0) & StringTable.GetString1076 & StringTable.GetString1176 & IIf(GetCheckBox15().Checked, 1, 0) & StringTable.GetString1177 & IIf(GetCheckBox14().Checked, 1, 0) & StringTable.GetString1178 & IIf(GetCheckBox13().Checked, 1, 0) & StringTable.GetString1076 & StringTable.GetString1179 & IIf(GetCheckBox12().Checked, 1, 0) & StringTable.GetString1180 & IIf(GetCheckBox11().Checked, 1, 0) & StringTable.CachedText1181 & IIf(GetCheckBox10().Checked, 1, 0) & StringTable.GetString1076 & StringTable.CachedText1182 & IIf(GetCheckBox24().Checked, 1, 0) & StringTable.GetString1076 & StringTable.CachedText1183 & IIf(GetCheckBox8().Checked, 1, 0) & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2155 & IIf(GetCheckBox23().Checked, 1, 0) & StringTable.CachedText1185 & IIf(GetCheckBox7().Checked, 1, 0) & StringTable.CachedText1186 & IIf(GetCheckBox6().Checked, 1, 0) & StringTable.CachedText1187 & IIf(GetCheckBox5().Checked, 1, 0) & StringTable.CachedText1188 & GetTextbox3().Value & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2156 & IIf(GetCheckBox22().Checked, 1, 0) & StringTable.CachedText1190 & IIf(GetCheckBox4().Checked, 1, 0) & StringTable.CachedText1191 & IIf(GetCheckBox3().Checked, 1, 0) & StringTable.CachedText1192 & IIf(GetCheckBox2().Checked, 1, 0) & StringTable.CachedText1193 & GetComboBox1().Text.Replace("'", "''") & StringTable.GetString1107 & recordId, True, True, StringTable.EmptyText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2157 & IIf(GetCheckBox1().Checked, 1, 0) & StringTable.CachedText1195 & GetTextbox2().Value & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2158 & IIf(GetCheckBox19().Checked, 1, 0) & StringTable.CachedText1197 & GetTextbox1().Text.Replace("'", "''") & StringTable.GetString1107 & recordId, True, True, StringTable.EmptyText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2159 & GetComboBox2().Text.Replace("'", "''") & StringTable.GetString1107 & recordId, True, True, StringTable.EmptyText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2160 & BalanceTextBox.Text.Replace("'", "''") & StringTable.GetString1107 & recordId, False, True, StringTable.EmptyText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2161 & IIf(GetCheckBoxItem13().Checked, StringTable.GetString1018, IIf(GetLabelItem11().Text = StringTable.CachedText1201, StringTable.FallbackText, StringTable.GetString1102)) & StringTable.CachedText1202 & IIf(GetCheckBoxItem12().Checked, StringTable.GetString1018, IIf(GetCodeTextBox1().Text = StringTable.CachedText1201, StringTable.FallbackText, StringTable.GetString1102)) & StringTable.GetString1107 & recordId, False, True, StringTable.EmptyText)
        If DataHelpers.currentPeriod >= 2019 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2162 & IIf(GetCheckBoxItem12().Checked, StringTable.GetString1018, IIf(GetCodeTextBox1().Text = StringTable.CachedText1201, StringTable.FallbackText, StringTable.GetString1102)) & StringTable.GetString1107 & recordId, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2163 & IIf(GetEnabledCheckBox().Checked, StringTable.GetString1018, IIf(GetCodeTextBox2().Text = StringTable.CachedText1201, StringTable.FallbackText, StringTable.GetString1102)) & StringTable.GetString1107 & recordId, False, True, StringTable.EmptyText)
        End If
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2164 & startYear & StringTable.GetString1100 & recordId, False, True, StringTable.EmptyText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2165 & _filePath & StringTable.CachedText1207 & IIf(GetCheckBox38().Checked, StringTable.GetString1018, StringTable.EmptyText) & StringTable.GetString1107 & recordId, False, True, StringTable.EmptyText)
        Try
            Dim unitMode As String = StringTable.EmptyText
            If (FourthRadio.Checked) Then
                unitMode = StringTable.CachedText1208
            ElseIf (SixthRadio.Checked) Then
                unitMode = StringTable.CachedText1209
            ElseIf (FifthRadio.Checked) Then
                unitMode = StringTable.CachedText1210
            End If

            Dim quantityMode As String = StringTable.EmptyText
            If (FirstRadio.Checked) Then
                quantityMode = StringTable.CachedText1208
            ElseIf (ThirdRadio.Checked) Then
                quantityMode = StringTable.CachedText1209
            ElseIf (SecondRadio.Checked) Then
                quantityMode = StringTable.CachedText1210
            ElseIf (GetFifthRadioButton().Checked) Then
                quantityMode = StringTable.CachedText1211
            End If
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2166 & UnitTextBox.Value & StringTable.CachedText1213 & unitMode & StringTable.GetString1107 & recordId, True, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2167 & QuantityTextBox.Value & StringTable.CachedText1215 & quantityMode & StringTable.GetString1107 & recordId, True, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2168 & TotalTextBox.Value & StringTable.GetString1100 & recordId, True, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2169 & GetCodeTextBox1().Text.Replace("'", "''") & StringTable.GetString1107 & recordId, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2170 & GetCodeTextBox2().Text.Replace("'", "''") & StringTable.GetString1107 & recordId, False, True, StringTable.EmptyText)
        Catch
        End Try

    End Sub

End Class
End Namespace
