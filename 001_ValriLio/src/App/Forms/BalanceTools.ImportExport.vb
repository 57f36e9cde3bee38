Imports Localization

Namespace App.Forms
    Partial Module BalanceTools


        Public Function ShowLoadedRecord() As Boolean

            DataHelpers.DataConnection.Command = New OleDb.OleDbCommand(StringTable.PeriodQuery() & CStr(DataHelpers.RunCounter - 1), DataHelpers.DataConnection.connectionString)
            DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
            DataHelpers.DataConnection.Reader.Read()
            If DataHelpers.DataConnection.Reader.HasRows Then
                If (MsgBox(StringTable.ImportPrompt(), MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes) Then
                    ImportRecords(CInt(DataHelpers.DataConnection.Reader.Item(StringTable.StringAt6369)))
                End If
            Else
                MsgBox(StringTable.NoDataMessage, MsgBoxStyle.Critical)
            End If
            DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)

            My.Forms.MainForm.MenuBar.Visible = True
            If Not DataHelpers.QuietMode Then
                My.Forms.MainForm.DataMenu.ShowDropDown()
                My.Forms.MainForm.DataMenuDefaultItem.Select()
            End If

        End Function


        Public Function ImportRecords(recordKey As Integer) As Boolean

            Dim str_delrec As String = DataHelpers.PreviousBasePath & StringTable.GetString1043 & CStr(recordKey)
            Dim bln As Boolean = False
            Dim tablerow As Integer = 1
            Dim dialogresult As Integer = 1
            DataHelpers.Archiver.Open(StringTable.LazyString1955 & str_delrec & StringTable.GetString1044 & StatusFiles.TitleText)

            Dim str_wac_time As Object = recordKey
            If DataHelpers.TargetObject(DataHelpers.FirstPartIndex) > 0 Then
                str_wac_time = str_wac_time & DataHelpers.PadText(CStr(DataHelpers.TargetObject(DataHelpers.FirstPartIndex)), 2, "0"c)
            Else
                str_wac_time = str_wac_time & StringTable.GetString4788
            End If
            If DataHelpers.TargetObject(DataHelpers.SecondPartIndex) > 0 Then
                str_wac_time = str_wac_time & DataHelpers.PadText(CStr(DataHelpers.TargetObject(DataHelpers.SecondPartIndex)), 2, "0"c)
            Else
                str_wac_time = str_wac_time & StringTable.GetString4785
            End If

            If MsgBox(StringTable.ClearPrompt, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.ClearConfirmPrompt, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ExportPending()
                End If
            End If

            If MsgBox(StringTable.RebuildPrompt, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                tablerow = MsgBox(StringTable.RebuildModePrompt, MsgBoxStyle.YesNo)
                If tablerow = vbNo Then
                    If MsgBox(StringTable.DetailPrompt, MsgBoxStyle.YesNo) = vbNo Then dialogresult = 2
                End If
                bln = True

                ProcessPendingRecords()

                If bln = True Then
                    If tablerow = 7 Then
                        ExportAccumulatedTotals()
                        My.Forms.ProgressForm.UpdateProgress(-1, CInt(Choice87))
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.SqlPrefix & Choice87, True, True, StringTable.SqlCaption)
                        DataHelpers.Archiver.Command = New OleDb.OleDbCommand(StringTable.SelectSqlStart & Choice87 & StringTable.SqlSeparator & Choice80 & StringTable.SqlSeparator & Choice78 & StringTable.SqlCondition & Choice84 & StringTable.SqlEnd, DataHelpers.Archiver.connectionString)
                        DataHelpers.Archiver.Reader = DataHelpers.Archiver.Command.ExecuteReader
                        Do While DataHelpers.Archiver.Reader.Read
                            WriteLogEntry(dialogresult, str_wac_time)
                        Loop
                        DataHelpers.CloseReader(DataHelpers.Archiver.Command, DataHelpers.Archiver.Reader, Nothing)

                        DataHelpers.Archiver.Command = New OleDb.OleDbCommand(StringTable.SelectSqlBase & Choice10 & StringTable.SelectSqlTail, DataHelpers.Archiver.connectionString)
                        DataHelpers.Archiver.Reader = DataHelpers.Archiver.Command.ExecuteReader
                        Do While DataHelpers.Archiver.Reader.Read
                            WriteStatusEntry(str_wac_time)
                        Loop
                        DataHelpers.CloseReader(DataHelpers.Archiver.Command, DataHelpers.Archiver.Reader, Nothing)
                    Else
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.SqlPrefix & Choice87, True, True, StringTable.SqlCaption)
                        DataHelpers.Archiver.Command = New OleDb.OleDbCommand(StringTable.PendingQuery, DataHelpers.Archiver.connectionString)
                        DataHelpers.Archiver.Reader = DataHelpers.Archiver.Command.ExecuteReader
                        Do While DataHelpers.Archiver.Reader.Read
                            WriteRecordLine(str_wac_time)
                        Loop
                        DataHelpers.CloseReader(DataHelpers.Archiver.Command, DataHelpers.Archiver.Reader, Nothing)
                    End If
                End If

            End If

            ExportRecords(True)

            DataHelpers.Archiver.Close(DataHelpers.Archiver)

        End Function


        Public Function ExportRecords(Optional bln_form As Boolean = True)
            Dim bln As Boolean = True
            If bln_form = True Then
                If Not (MsgBox(DataHelpers.SettingsStore(DataHelpers.SettingsIndex) & StringTable.CachedText1528 & StringTable.CachedText1528 & StringTable.ExportPrompt(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
                    bln = False
                End If
            End If
            If bln = True Then
                DataHelpers.Archiver.Command = New OleDb.OleDbCommand(StringTable.ExportQuery, DataHelpers.Archiver.connectionString)
                DataHelpers.Archiver.Reader = DataHelpers.Archiver.Command.ExecuteReader
                DataHelpers.Archiver.Reader.Read()
                If DataHelpers.Archiver.Reader.HasRows Then
                    If DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.CheckSql, True) = 0 Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.InitSql, True, True, StringTable.SqlCaption)
                    End If
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                        StringTable.SqlFragment01 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30976) & StringTable.SqlFragment02 & StringTable.SqlFragment03 & StringTable.SqlFragment04 & StringTable.SqlFragment05 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString31016) & StringTable.SqlFragment06 & DataHelpers.Archiver.Reader.Item(StringTable.GetString22673).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment08 & DataHelpers.Archiver.Reader.Item(StringTable.GetString22674).ToString.Replace("'", "''") & StringTable.SqlFragment09 & DataHelpers.Archiver.Reader.Item(StringTable.GetString22675).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment10 & DataHelpers.Archiver.Reader.Item(StringTable.GetString22676).ToString.Replace("'", "''") & StringTable.SqlFragment11 & DataHelpers.Archiver.Reader.Item(StringTable.GetString22677).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment12 & DataHelpers.Archiver.Reader.Item(StringTable.GetString22678).ToString.Replace("'", "''") & StringTable.SqlFragment13 & DataHelpers.Archiver.Reader.Item(StringTable.GetString22679).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment14 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30986).ToString.Replace("'", "''") & StringTable.SqlFragment15 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30987).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment16 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30988).ToString.Replace("'", "''") & StringTable.SqlFragment17 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30989).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment18 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30990).ToString.Replace("'", "''") & StringTable.SqlFragment19 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30991).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment20 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30992).ToString.Replace("'", "''") & StringTable.SqlFragment21 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30993).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment22 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey01).ToString.Replace("'", "''") & StringTable.SqlFragment23 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey02).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment24 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey03).ToString.Replace("'", "''") & StringTable.SqlFragment25 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey04).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment26 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey05).ToString.Replace("'", "''") & StringTable.SqlFragment27 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey06).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment28 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey07).ToString.Replace("'", "''") & StringTable.SqlFragment29 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey08).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment30 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey09).ToString.Replace("'", "''") & StringTable.SqlFragment31 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey10).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment32 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString31004) & StringTable.SqlFragment33 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString31005) & StringTable.SqlFragment04 &
                        StringTable.SqlFragment34 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey11).ToString.Replace("'", "''") & StringTable.SqlFragment35 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey12).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment36 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey13).ToString.Replace("'", "''") & StringTable.SqlFragment37 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey14).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment38 & DataHelpers.Archiver.Reader.Item(StringTable.StringAt12560).ToString.Replace("'", "''") & StringTable.SqlFragment39 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey15).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment40 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30979) & StringTable.SqlFragment41 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30980) & StringTable.SqlFragment04 &
                        StringTable.SqlFragment42 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30981) & StringTable.SqlFragment43 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30982) & StringTable.SqlFragment04 &
                        StringTable.SqlFragment44 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString30983) & StringTable.SqlFragment45 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey16) & StringTable.SqlFragment04 &
                        StringTable.SqlFragment46 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey17) & StringTable.SqlFragment47 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey18) & StringTable.SqlFragment04 &
                        StringTable.SqlFragment48 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey19).ToString.Replace("'", "''") & StringTable.SqlFragment49 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey20).ToString.Replace("'", "''") & StringTable.SqlFragment07 &
                        StringTable.SqlFragment50 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey21).ToString.Replace("'", "''") & StringTable.SqlFragment51 & DataHelpers.Archiver.Reader.Item(StringTable.GetString22670) & StringTable.SqlFragment04 &
                        StringTable.SqlFragment52 & DataHelpers.Archiver.Reader.Item(StringTable.StringAt27917) & StringTable.SqlFragment53 & DataHelpers.Archiver.Reader.Item(StringTable.FieldKey22) & StringTable.GetString1076 &
                        StringTable.SqlFragment54 & DataHelpers.Archiver.Reader.Item(StringTable.StringAt27919) & StringTable.SqlFragment55 & DataHelpers.Archiver.Reader.Item(StringTable.StringAt27920) & StringTable.GetString1076 &
                        StringTable.SqlFragment56 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString31013) & StringTable.SqlFragment57 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString31014) & StringTable.SqlFragment04 &
                        StringTable.SqlFragment58 & DataHelpers.Archiver.Reader.Item(StringTable.LoadString31015),
                        True, True, StringTable.SqlCaption)
                    DataHelpers.LoadRow()
                End If
                DataHelpers.CloseReader(DataHelpers.Archiver.Command, DataHelpers.Archiver.Reader, Nothing)
            End If

            Return True

        End Function

    End Module
End Namespace
