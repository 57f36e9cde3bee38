Imports System.Data.OleDb
Imports System.IO
Imports App.Forms
Imports App.Forms2.FileHelper.FileSystem
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    Private Sub ExportButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim asr As Integer
        Dim i1, i2 As Integer
        Dim calculate, fnctlc, mnth As String
        i1 = 0
        i2 = 0
        If _dataLoaded = False Then
            Try
                asr = ResultsGrid.RowCount - 1
                i1 = 0
                Do While i1 <= asr
                    If ResultsGrid.Item(0, i1).Value Then
                        _cursor.Command = New OleDbCommand(StringTable.GetString8842() & ResultsGrid.Item(ResultsGrid.ColumnCount - 1, i1).Value, _cursor.Connection)
                        _cursor.Reader = _cursor.Command.ExecuteReader
                        _cursor.Reader.Read()
                        If DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.StringEntry10768() & _cursor.Reader(StringTable.ColumnKey1()).ToString.Trim.Replace("'", "''") & StringTable.SqlFragment1() & _cursor.Reader(StringTable.StringAt6581()).ToString.Trim.Replace("'", "''") & StringTable.GetString1059(), True) = 0 Then
                            CurrentId = DataHelpers.GetNextId(DataHelpers.DataConnection.Connection, StringTable.SqlFragment2(), -1)
                            DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment3() & CurrentId & StringTable.SqlFragment4(), True, True, StringTable.GetString1077() & CurrentId)
                            DataHelpers.RunCommand(DataHelpers.Db.connectionString, StringTable.SqlFragment5() & CurrentId & StringTable.GetString1160() & _cursor.Reader(StringTable.ColumnKey1()).ToString.Replace("'", "''") & StringTable.LazyString2228() & _cursor.Reader(StringTable.ColumnKey2()).ToString.Replace("'", "''") & StringTable.LazyString2228() & _cursor.Reader(StringTable.CachedString767()).ToString.Replace("'", "''") & StringTable.GetString1129(), True, True, StringTable.GetString1077() & CurrentId)
                            calculate = StringTable.DefaultText()
                            calculate = StringTable.SqlFragment6() & _cursor.Reader(StringTable.ColumnKey1()).ToString.Replace("'", "''") & StringTable.CachedString14906() & _cursor.Reader(StringTable.ColumnKey3()).ToString.Replace("'", "''") & StringTable.GetString1059()
                            calculate = calculate + (StringTable.SqlFragment7() & _cursor.Reader(StringTable.CachedString767()).ToString.Replace("'", "''") & StringTable.SqlFragment8() & _cursor.Reader(StringTable.ColumnKey2()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            calculate = calculate + (StringTable.SqlFragment9() & _cursor.Reader(StringTable.GetString9046()) & StringTable.SqlFragment10())
                            calculate = calculate + (StringTable.GetString1088() & _cursor.Reader(StringTable.ColumnKey4()) & StringTable.CachedString14907() & _cursor.Reader(StringTable.StringAt6593()) & StringTable.CachedString14910() & _cursor.Reader(StringTable.ColumnKey5()).ToString.Replace("'", "''") & StringTable.SqlFragment11() & _cursor.Reader(StringTable.StringAt7211()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            calculate = calculate + (StringTable.GetString1159() & _cursor.Reader(StringTable.CachedText1315()) & StringTable.LocalizedText7720() & _cursor.Reader(StringTable.GetStringSlot2456()) & StringTable.DefaultText())
                            calculate = calculate & StringTable.GetString1121() & CurrentId
                            DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, calculate, True, True, StringTable.DefaultText())

                            Try
                                DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment12() & _cursor.Reader(StringTable.GetString9064()) & StringTable.GetString1121() & CurrentId, True, True, StringTable.DefaultText())
                                DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment13() & _cursor.Reader(StringTable.GetString9051()) & StringTable.SqlFragment14() & _cursor.Reader(StringTable.StringAt6581()).ToString.Replace("'", "''") & StringTable.GetString1135() & CurrentId, False, True, StringTable.DefaultText())
                                DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment15() & _cursor.Reader(StringTable.ColumnKey6()) & StringTable.GetString1121() & CurrentId, False, True, StringTable.DefaultText())
                                DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment16() & _cursor.Reader(StringTable.GetString4096()) & StringTable.SqlFragment17() & _cursor.Reader(StringTable.ColumnKey7()) & StringTable.GetString1121() & CurrentId, False, True, StringTable.DefaultText())
                                DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment18() & _cursor.Reader(StringTable.ColumnKey8()) & StringTable.GetString1135() & CurrentId, False, True, StringTable.DefaultText())
                                DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment19() & _cursor.Reader(StringTable.ColumnKey9()) & StringTable.SqlFragment20() & _cursor.Reader(StringTable.LazyString2301()) & StringTable.StringEntry10958() & _cursor.Reader(StringTable.Text19309()).ToString.Replace("'", "''") & StringTable.SqlFragment21() & _cursor.Reader(StringTable.GetString8843()) & StringTable.SqlFragment22() & _cursor.Reader(StringTable.GetString4094()) & StringTable.SqlFragment23() & _cursor.Reader(StringTable.GetString8850()) & StringTable.SqlFragment24() & _cursor.Reader(StringTable.GetStringSlot2474()) & StringTable.StringEntry10963() & _cursor.Reader(StringTable.GetString9062()) & StringTable.StringEntry10964() & _cursor.Reader(StringTable.GetString9056()) & StringTable.GetString1121() & CurrentId, True, True, StringTable.DefaultText())
                                DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment25() & _cursor.Reader(StringTable.GetString8848()) & StringTable.GetString1121() & CurrentId, False, True, StringTable.DefaultText())
                                DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment26() & _cursor.Reader(StringTable.GetString8843()) & StringTable.GetString1121() & CurrentId, False, True, StringTable.DefaultText())
                            Catch
                                Throw
                            End Try
                            Try
                                DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment27() & _cursor.Reader(StringTable.ColumnKey10()) & StringTable.GetString1121() & CurrentId, False, True, StringTable.DefaultText())
                            Catch
                            End Try
                            DataHelpers.RunCommand(DataHelpers.Db.connectionString, StringTable.SqlFragment28() & _cursor.Reader(StringTable.ColumnKey5()).ToString.Replace("'", "''") & StringTable.GetString8584() & _cursor.Reader(StringTable.GetString4094()) & StringTable.GetString1046() & CurrentId, False, True, StringTable.DefaultText())
                            Dim linkId As Object = _cursor.Reader(StringTable.CachedText6226())
                            DataHelpers.CloseReader(_cursor.Command, _cursor.Reader, Nothing)
                            Try
                                Dim cmd As OleDbCommand = New OleDbCommand(StringTable.SqlFragment29() & ResultsGrid.Item(ResultsGrid.ColumnCount - 1, i1).Value, _cursor.Connection)
                                Dim reader As OleDbDataReader = cmd.ExecuteReader
                                While reader.Read()
                                    DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.StringEntry10776() & CurrentId & StringTable.GetString1160() & reader(StringTable.ColumnKey11()) & StringTable.GetString1094() & reader(StringTable.StringEntry11052()) & StringTable.StringEntry10778(), True, True, StringTable.DefaultText())
                                End While
                                DataHelpers.CloseReader(cmd, reader, Nothing)
                            Catch
                            End Try
                            Try
                                Dim i As Integer = 0
                                If linkId > 0 Then
                                    mnth = DataHelpers.GetScalar(_cursor.Connection, StringTable.CachedStringAt18839() & linkId, True)
                                    i = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.StringEntry10969() & Replace(mnth, "'", "''") & StringTable.GetString1059(), True)
                                    If i = 0 Then
                                        Dim cmi As OleDbCommand = New OleDbCommand(StringTable.SqlFragment30() & linkId, _cursor.Connection)
                                        Dim celld As OleDbDataReader = cmi.ExecuteReader
                                        celld.Read()
                                        If celld.HasRows Then

                                            i = DataHelpers.GetNextId(DataHelpers.DataConnection.Connection, StringTable.CachedText6226(), -1)
                                            DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.StringEntry10970() & i & StringTable.SqlFragment4(), True, True, StringTable.GetString1077() & i)
                                            DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.StringEntry10971() & celld(StringTable.CachedText6064()).ToString.Replace("'", "''") & StringTable.StringEntry10972() & celld(StringTable.ColumnKey2()).ToString.Replace("'", "''") & StringTable.StringEntry10973() & celld(StringTable.StringAt7210()).ToString.Replace("'", "''") & StringTable.StringEntry10974() & celld(StringTable.GetStringSlot2502()) & StringTable.SqlFragment31() & celld(StringTable.GetString9064()).ToString & StringTable.GetString1135() & i, True, True, StringTable.DefaultText())

                                            DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment32() & celld(StringTable.StringAt7291()).ToString.Replace("'", "''") & StringTable.SqlFragment33() & celld(StringTable.StringAt7292()).ToString.Replace("'", "''") & StringTable.SqlFragment34() & celld(StringTable.StringAt7293()).ToString.Replace("'", "''") &
                                                StringTable.SqlFragment35() & celld(StringTable.StringAt7294()).ToString.Replace("'", "''") & StringTable.SqlFragment36() & celld(StringTable.StringAt7295()).ToString.Replace("'", "''") & StringTable.SqlFragment37() & celld(StringTable.StringAt7296()).ToString.Replace("'", "''") & StringTable.SqlFragment38() & celld(StringTable.StringAt7297()).ToString.Replace("'", "''") & StringTable.SqlFragment39() & celld(StringTable.StringAt7298()).ToString.Replace("'", "''") & StringTable.SqlFragment40() & celld(StringTable.StringAt7299()).ToString.Replace("'", "''") &
                                               StringTable.SqlFragment41() & celld(StringTable.StringAt7300()).ToString.Replace("'", "''") & StringTable.GetString1135() & i, False, True, StringTable.DefaultText())

                                            DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment42() & celld(StringTable.GetString4096()).ToString & StringTable.SqlFragment17() & celld(StringTable.ColumnKey7()) & StringTable.SqlFragment43() & celld(StringTable.GetString8843()) & StringTable.SqlFragment44() & celld(StringTable.GetString8848()) & StringTable.GetString1121() & i, False, True, StringTable.DefaultText())


                                        End If
                                        cmi.Dispose()
                                        celld.Close()
                                    End If
                                End If
                                DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.StringEntry10976() & i & StringTable.GetString1121() & CurrentId, False, True, StringTable.DefaultText())
                            Catch
                            End Try

                            i2 = i2 + 1
                        Else
                            DataHelpers.CloseReader(_cursor.Command, _cursor.Reader, Nothing)
                        End If
                    End If
                    i1 = i1 + 1
                Loop
            Catch ex As Exception
                If _cursor.Reader IsNot Nothing AndAlso Not _cursor.Reader.IsClosed Then DataHelpers.CloseReader(_cursor.Command, _cursor.Reader, Nothing)
                If i2 > 0 Then ApplyGridLayout()
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End Try
        Else
            Try
                asr = ResultsGrid.RowCount - 1
                i1 = 0
                Do While i1 <= asr
                    If ResultsGrid.Item(0, i1).Value Then
                        DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.CachedString14902() & ResultsGrid.Item(ResultsGrid.ColumnCount - 1, i1).Value, DataHelpers.DataConnection.Connection)
                        DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
                        DataHelpers.DataConnection.Reader.Read()

                        CurrentId = DataHelpers.GetNextId(DataHelpers.DataConnection.Connection, StringTable.SqlFragment2(), -1)
                        DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, StringTable.SqlFragment3() & CurrentId & StringTable.SqlFragment4(), True, True, StringTable.GetString1077() & CurrentId)
                        DataHelpers.RunCommand(DataHelpers.Db.connectionString, StringTable.SqlFragment5() & CurrentId & StringTable.GetString1160() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey1()).ToString.Replace("'", "''") & StringTable.LazyString2228() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey2()).ToString.Replace("'", "''") & StringTable.LazyString2228() & DataHelpers.DataConnection.Reader(StringTable.CachedString767()).ToString.Replace("'", "''") & StringTable.GetString1129(), True, True, StringTable.GetString1077() & CurrentId)
                        fnctlc = StringTable.DefaultText()
                        fnctlc = StringTable.SqlFragment6() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey1()).ToString.Replace("'", "''") & StringTable.CachedString14906() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey3()).ToString.Replace("'", "''") & StringTable.SqlFragment45()
                        fnctlc = fnctlc + (StringTable.SqlFragment7() & DataHelpers.DataConnection.Reader(StringTable.CachedString767()).ToString.Replace("'", "''") & StringTable.SqlFragment8() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey2()).ToString.Replace("'", "''") & StringTable.GetString1059())
                        fnctlc = fnctlc + (StringTable.SqlFragment46() & DataHelpers.DataConnection.Reader(StringTable.GetString9046()) & StringTable.StringEntry10958() & IIf(DataHelpers.DataConnection.Reader(StringTable.GetString9046()) = StringTable.MatchValue(), StringTable.CachedText1437(), StringTable.OtherValue()) & StringTable.GetString1059())
                        fnctlc = fnctlc + (StringTable.GetString1088() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey4()) & StringTable.CachedString14907() & DataHelpers.DataConnection.Reader(StringTable.StringAt6593()) & StringTable.CachedString14910() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey5()).ToString.Replace("'", "''") & StringTable.SqlFragment11() & DataHelpers.DataConnection.Reader(StringTable.StringAt7211()).ToString.Replace("'", "''") & StringTable.GetString1059())
                        fnctlc = fnctlc & StringTable.SqlFragment47()
                        fnctlc = fnctlc & StringTable.GetString1121() & CurrentId
                        DataHelpers.RunCommand(DataHelpers.DataConnection.Connection, fnctlc, True, True, StringTable.DefaultText())


                        DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
                        i2 = i2 + 1

                    End If
                    i1 = i1 + 1
                Loop
            Catch ex As Exception
                If DataHelpers.DataConnection.Reader IsNot Nothing AndAlso Not DataHelpers.DataConnection.Reader.IsClosed Then DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
                If i2 > 0 Then ApplyGridLayout()
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End Try
        End If

        If i2 > 0 Then
            ApplyGridLayout()
        End If


        MsgBox(StringTable.MessagePrefix() & i2 & StringTable.MessageSuffix(), MsgBoxStyle.Information)
        ShowMainPanel(sender, e)
    End Sub
    Private Sub ToggleAllChecks(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For i As Integer = 0 To ResultsGrid.RowCount - 1
            ResultsGrid.Item(0, i).Value = EnableCheckBox.Checked
        Next
    End Sub


    Private Function LoadOrSaveList() As Object
        Dim i As Integer = 0
        If FileExists(DataHelpers.AppDataPath & StringTable.ListFileName()) Then
            Dim data() As String
            ListComboBox.Items.Clear()
            LanguageCombo.Items.Clear()
            data = File.ReadAllLines(DataHelpers.AppDataPath & StringTable.ListFileName())
            For i = 0 To data.Length - 1
                ListComboBox.Items.Add(data(i))
                LanguageCombo.Items.Add(data(i))
            Next
        Else
            For i = 0 To ListComboBox.Items.Count - 1
                WriteAllText(DataHelpers.AppDataPath & StringTable.ListFileName(), IIf(i > 0, StringTable.CachedText1528(), StringTable.DefaultText()) & ListComboBox.Items.Item(i), True)
            Next
        End If
        Return True
    End Function


End Class
End Namespace
