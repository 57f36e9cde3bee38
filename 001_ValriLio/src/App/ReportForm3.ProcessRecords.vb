Imports App.Forms
Imports Localization

Namespace App
    Partial Public Class ReportForm3
        Inherits Form

        Public Sub ProcessRecords(Optional ByVal iNT As Integer = -1)
            Dim vsSQL As String = StringTable.GetString0()
            Dim ikey As Integer = 0
            Dim psGT As Integer = 0

            Try
                Dim vid As String = StringTable.GetString0()
                If iNT > 0 Then vid = StringTable.GetString10378() & iNT

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10379() & vid, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10380() & vid, False, True, StringTable.GetString0())

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString9729(), StringTable.GetString0())
                _command = New OleDb.OleDbCommand(StringTable.GetString10381() & vid & IIf(vid.Trim = StringTable.GetString0(), StringTable.GetString1053(), StringTable.GetString1052()) & StringTable.GetString10382(), DataHelpers.ConnectionHolder2.connectionString)
                _reader = _command.ExecuteReader()
                While _reader.Read()
                    ikey = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10383() & _reader(StringTable.GetString4922()).ToString.Trim.Replace("'", "''") & StringTable.GetString4818() & _reader(StringTable.GetStringSlot2616()).ToString.Trim.Replace("'", "''") & StringTable.GetString4819() & _reader(StringTable.CachedString717()).ToString.Trim.Replace("'", "''") & StringTable.GetString1059(), True)
                    If ikey = 0 Then
                        ikey = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4898(), -1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10384() & ikey & StringTable.GetString1076() & DataHelpers.CurrentUserId & StringTable.GetString194(), True, True, StringTable.GetString0())
                        Try
                            vsSQL = StringTable.GetString10385()
                            vsSQL &= StringTable.GetText3754() & Val(_reader(StringTable.GetStringSlot2312()).ToString) & StringTable.GetString10386() & _reader(StringTable.GetString3884()).ToString.Replace("'", "''") & StringTable.GetString10387()
                            vsSQL &= StringTable.GetString10388() & _reader(StringTable.CachedString717()).ToString.Trim.Replace("'", "''") & StringTable.GetString10389() & Val(_reader(StringTable.CachedText1407()).ToString) & StringTable.GetString10390() & _reader(StringTable.GetString4922()).ToString.Trim.Replace("'", "''") & StringTable.GetString10391() & _reader(StringTable.GetString10089()).ToString.Replace("'", "''") & StringTable.GetString10392() & _reader(StringTable.GetString10093()).ToString.Replace("'", "''") & StringTable.GetString1094()
                            vsSQL &= StringTable.GetString10393() & _reader(StringTable.CachedString5443()).ToString.Replace("'", "''") & StringTable.GetString10394() & _reader(StringTable.GetStringSlot2644()).ToString.Replace("'", "''") & StringTable.GetString1094()
                            vsSQL &= StringTable.GetString10395() & Val(_reader(StringTable.GetText3684()).ToString) & StringTable.GetString10396() & _reader(StringTable.GetString10397()).ToString.Replace("'", "''") & StringTable.GetString10398() & _reader(StringTable.GetString10100()).ToString.Replace("'", "''") & StringTable.GetString1094()
                            vsSQL &= StringTable.GetString10399() & _reader(StringTable.GetString10101()).ToString & StringTable.GetString10400() & _reader(StringTable.GetString10102()).ToString.Replace("'", "''") & StringTable.GetString10401() & Val(_reader(StringTable.GetString3841()).ToString) & StringTable.GetString10402()
                            vsSQL += StringTable.GetString10403() & _reader(StringTable.GetString10404()).ToString.Replace("'", "''") & StringTable.GetString10405() & Val(_reader(StringTable.GetString3859()).ToString) & StringTable.GetString10406() & _reader(StringTable.CachedString5443()).ToString.Replace("'", "''") & StringTable.GetString10407() & IIf(_reader(StringTable.GetString3846()).ToString = StringTable.GetString869() Or _reader(StringTable.GetString3846()).ToString = StringTable.DecodedText3184(), 1, IIf(_reader(StringTable.GetString3846()).ToString = StringTable.GetString226() Or _reader(StringTable.GetString3846()).ToString = StringTable.DecodedText3085(), 2, 0)) & StringTable.GetString1076()
                            vsSQL &= StringTable.GetString3999() & Val(_reader(StringTable.GetString3816()).ToString) & StringTable.CachedString5556() & _reader(StringTable.GetStringSlot2616()).ToString.Trim.Replace("'", "''") & StringTable.GetString1094()
                            vsSQL &= StringTable.CachedString5557() & _reader(StringTable.GetStringSlot2417()).ToString.Replace("'", "''") & StringTable.CachedString5558() & _reader(StringTable.GetString3817()).ToString & StringTable.GetString1076()
                            vsSQL &= StringTable.GetText3726() & _reader(StringTable.GetString3815()).ToString.Replace("'", "''") & StringTable.GetString1094()
                            vsSQL &= StringTable.GetString10408() & Val(_reader(StringTable.GetString3828()).ToString) & StringTable.CachedString5532() & Val(_reader(StringTable.GetString3828()).ToString) & StringTable.GetString3978() & Val(_reader(StringTable.GetString3835()).ToString) & StringTable.CachedString5569() & Val(_reader(StringTable.GetString4822()).ToString) & StringTable.GetString1076()
                            vsSQL &= StringTable.CachedString5568() & Val(_reader(StringTable.GetString4823()).ToString) & StringTable.CachedString5567() & Val(_reader(StringTable.GetString4824()).ToString) & StringTable.GetString10409() & Val(_reader(StringTable.GetString3835()).ToString) & StringTable.GetString1076()
                            vsSQL += StringTable.CachedString5570() & Val(_reader(StringTable.GetString4825()).ToString) & StringTable.GetString10410() & Val(_reader(StringTable.GetString3853()).ToString) & StringTable.GetText3776() & Val(_reader(StringTable.GetString3854()).ToString) & StringTable.GetString10411() & _reader(StringTable.GetString4831()) & StringTable.GetString10412() & Val(_reader(StringTable.GetText3683()).ToString) & StringTable.GetString10413() & IIf(_reader(StringTable.GetString4831()) > 0, _reader(StringTable.GetString4831()) & StringTable.CachedText1480() & Mid(CStr(_reader(StringTable.GetString4831()) + 1), 3, 2), StringTable.GetString0()) & StringTable.GetString10414() & IIf(Val(_reader(StringTable.GetText3683()).ToString) > 0, _reader(StringTable.GetText3683()).ToString & StringTable.CachedText1480() & Mid(CStr(Val(_reader(StringTable.GetText3683()).ToString) + 1), 3, 2), StringTable.GetString0()) & StringTable.GetString1094()
                            vsSQL += StringTable.GetText3777() & Val(_reader(StringTable.GetString3855()).ToString) & StringTable.GetText3778() & Val(_reader(StringTable.GetString3856()).ToString) & StringTable.GetString10415() & Val(_reader(StringTable.GetString3828()).ToString) & StringTable.GetString10416() & _reader(StringTable.CachedString5452()) & StringTable.GetString1076()
                            vsSQL &= StringTable.GetString10417() & Val(_reader(StringTable.GetString3853()).ToString) & StringTable.CachedString5588() & Val(_reader(StringTable.GetString3854()).ToString) & StringTable.GetString10418() & Val(_reader(StringTable.GetString3855()).ToString) & StringTable.CachedString5590() & Val(_reader(StringTable.GetString3856()).ToString) & StringTable.GetString1076()
                            vsSQL += StringTable.GetString10419() & _reader(StringTable.GetText3668()).ToString.Replace("'", "''") & StringTable.GetString10420() & _reader(StringTable.GetString3858()) & StringTable.GetString10421() & _reader(StringTable.GetString3833()).ToString.Replace("'", "''") & StringTable.GetString10422() & _reader(StringTable.GetString10423()) & StringTable.GetString10424() & _reader(StringTable.GetString10425()).ToString.Replace("'", "''") & StringTable.GetString10426() & Val(_reader(StringTable.GetText3662()).ToString) & StringTable.GetString10372() & _reader(StringTable.GetString3847()).ToString.Replace("'", "''") & StringTable.GetString1059()
                            vsSQL &= StringTable.GetText3710() & ikey
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, vsSQL, True, True, StringTable.GetString0())
                        Catch ex As Exception
                            Throw
                        End Try
                    Else
                        Try
                            vsSQL = StringTable.GetString10385()
                            vsSQL &= StringTable.GetString10427() & Val(_reader(StringTable.GetString3828()).ToString) & StringTable.GetString10428() & Val(_reader(StringTable.GetString3835()).ToString) & StringTable.GetString10429() & Val(_reader(StringTable.GetString4822()).ToString) & StringTable.GetString10430()
                            vsSQL &= StringTable.GetString10431() & Val(_reader(StringTable.GetString4823()).ToString) & StringTable.GetString10432() & Val(_reader(StringTable.GetString4824()).ToString) & StringTable.GetString10430()
                            vsSQL &= StringTable.GetString10433() & Val(_reader(StringTable.GetString4825()).ToString) & StringTable.GetString10434() & Val(_reader(StringTable.GetString3853()).ToString) & StringTable.GetString10435() & Val(_reader(StringTable.GetString3854()).ToString) & StringTable.GetString10430()
                            vsSQL &= StringTable.GetString10436() & Val(_reader(StringTable.GetString3855()).ToString) & StringTable.GetString10437() & Val(_reader(StringTable.GetString3856()).ToString) & StringTable.GetString10438() & Val(_reader(StringTable.GetString3828()).ToString) & StringTable.GetString10439()
                            vsSQL &= StringTable.GetText3710() & ikey
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, vsSQL, True, True, StringTable.GetString0())
                        Catch ex As Exception
                            Throw
                        End Try

                    End If
                    psGT = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString5371(), -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10440() & psGT & StringTable.GetString1076() & DataHelpers.CurrentUserId & StringTable.GetString1076() & ikey & StringTable.GetString194(), True, True, StringTable.GetString0())
                    vsSQL = StringTable.GetString0()
                    vsSQL = StringTable.GetString10441()
                    vsSQL += StringTable.GetString10442() & _reader(StringTable.GetString3835()) & StringTable.GetString10443()
                    vsSQL += StringTable.CachedString5428() & _reader(StringTable.GetString3835()) & StringTable.GetString1076()
                    vsSQL += StringTable.CachedString5429() & _reader(StringTable.GetStringSlot2502()) & StringTable.GetString1076()
                    vsSQL += StringTable.GetString3979() & IIf(_reader(StringTable.GetString4822()) > 0, _reader(StringTable.GetStringSlot2502()), 0) & StringTable.GetString3980() & _reader(StringTable.GetString4822()) & StringTable.GetString1076()
                    vsSQL += StringTable.GetString3986() & IIf(_reader(StringTable.GetString4823()) > 0, Math.Round(_reader(StringTable.GetStringSlot2502()) / 2, 2), 0) & StringTable.GetString3987() & _reader(StringTable.GetString4823()) & StringTable.GetString1076()
                    vsSQL += StringTable.GetString3988() & IIf(_reader(StringTable.GetString4824()) > 0, Math.Round(_reader(StringTable.GetStringSlot2502()) / 2, 2), 0) & StringTable.GetString1847() & _reader(StringTable.GetString4824()) & StringTable.GetString1076()
                    vsSQL += StringTable.GetString10444() & _reader(StringTable.GetString4825()) & StringTable.GetString1076()
                    vsSQL += StringTable.GetText3775() & _reader(StringTable.GetString3853()) & StringTable.GetText3776() & _reader(StringTable.GetString3854()) & StringTable.GetString1076()
                    vsSQL += StringTable.GetText3777() & _reader(StringTable.GetString3855()) & StringTable.GetText3778() & _reader(StringTable.GetString3856()) & StringTable.GetString1076()
                    vsSQL += StringTable.GetString3991() & _reader(StringTable.GetString3847()).ToString.Replace("'", "''") & StringTable.GetString1094()
                    vsSQL += StringTable.CachedString5430() & _reader(StringTable.GetString3828()) & StringTable.GetString1076()
                    vsSQL &= StringTable.GetString10445()
                    vsSQL &= StringTable.GetString10446()
                    vsSQL &= StringTable.GetText3754() & Val(_reader(StringTable.GetStringSlot2312()).ToString) & StringTable.GetText3730() & Val(_reader(StringTable.GetString3816()).ToString) & StringTable.GetString1076()
                    vsSQL &= StringTable.GetString10388() & _reader(StringTable.CachedString717()).ToString.Replace("'", "''") & StringTable.GetString10389() & Val(_reader(StringTable.CachedText1407()).ToString)
                    vsSQL &= StringTable.GetText3710() & psGT
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, vsSQL, True, True, StringTable.GetString0())
                End While
                DataHelpers.ExecuteNonQuery(_command, _reader, Nothing)

                _command = New OleDb.OleDbCommand(StringTable.GetString10447() & vid & StringTable.GetString10448(), DataHelpers.ConnectionHolder2.connectionString)
                _reader = _command.ExecuteReader()
                While _reader.Read()
                    Dim aGroup As Double = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, CStr(StringTable.GetString10449() & _reader(StringTable.GetText3667())), False)
                    If _reader(StringTable.GetString10450()) <> aGroup Then
                        Dim psChenhLech As Double = Math.Round(_reader(StringTable.GetString10450()) - aGroup, 2)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10451() & IIf(psChenhLech > 0, StringTable.GetString10452() & psChenhLech & StringTable.GetString10453() & psChenhLech, StringTable.GetString10454() & Math.Abs(psChenhLech) & StringTable.GetString10455() & Math.Abs(psChenhLech)) & StringTable.GetText3710() & _reader(StringTable.GetText3667()), False, True, StringTable.GetString0())

                    End If
                End While
                DataHelpers.ExecuteNonQuery(_command, _reader, Nothing)
            Catch ex As Exception
                If _reader IsNot Nothing AndAlso Not _reader.IsClosed Then DataHelpers.ExecuteNonQuery(_command, _reader, Nothing)
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4898(), StringTable.GetString0())
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString5371(), StringTable.GetString0())

        End Sub

    End Class
End Namespace
