Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlBorderWeight
Imports mySWTOOL.melraRel
Imports mySWTOOL
Imports System.Media
Imports App.Forms
Imports DataEntry
Imports Localization
Namespace Reports
Partial Public Class ReportForm6
    Inherits Form

    Private Function BuildReport(ByRef headerFields As ArrayList, ByRef rows As ArrayList, ByRef totals() As Double, ByVal queryFilter As String, connection As System.Data.OleDb.OleDbConnection, Optional ByVal reportText As String = "", Optional ByRef numberList As String = "", Optional ByRef detailConnection As System.Data.OleDb.OleDbConnection = Nothing)
        Dim parts As Object
        Dim lastKey As String = StringTable.EmptyText()
        Dim groupKey As String = StringTable.EmptyText()
        Dim groupName As String = StringTable.EmptyText()
        Try
            DataHelpers.Db.Command = New System.Data.OleDb.OleDbCommand(StringTable.LookupString18655() + queryFilter + StringTable.StringAt18021(), connection)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()
            While DataHelpers.Db.Reader.Read()

                If DataHelpers.Db.Reader(StringTable.StringAt6533()) > 0 Then
                    groupKey = DataHelpers.Db.Reader(StringTable.LookupString18656()).ToString.Trim()
                    groupName = DataHelpers.Db.Reader(StringTable.LocalizedText7613())
                Else
                    groupKey = DataHelpers.Db.Reader(StringTable.CachedString18251()).ToString.Trim()
                    groupName = DataHelpers.Db.Reader(StringTable.StringAt7202())
                End If
                If lastKey.Trim() <> UCase(groupKey) Then
                    If headerFields.Count > 0 Then
                        If reportText.Trim() <> StringTable.EmptyText() Then
                            reportText += (StringTable.CachedText1528() & ReportHelpers.DefaultSlot & StringTable.CachedText1528())
                        End If
                        reportText = BuildReportText(rows, headerFields, totals, reportText)
                    End If
                    numberList += (IIf(numberList.Trim() <> StringTable.EmptyText(), StringTable.GetString1076(), StringTable.EmptyText()) + DataHelpers.Db.Reader(StringTable.CachedString784()).ToString())
                    Try
                        If Not IsNothing(detailConnection) Then
                            Dim detailCommand As New OleDb.OleDbCommand(StringTable.LookupString18655() & queryFilter & StringTable.StringAt7205() & DataHelpers.Db.Reader(StringTable.CachedString784()) & StringTable.StringAt18021(), detailConnection)
                            Dim detailReader As OleDb.OleDbDataReader = detailCommand.ExecuteReader
                            Try
                            While detailReader.Read
                                Dim detailRow(8) As Object
                                Try
                                    detailRow(7) = imsTools.SetDateInShowFormat(detailReader(StringTable.StringAt7231()))
                                    detailRow(8) = imsTools.GetDateDifference(detailReader(StringTable.StringAt7231()), DataHelpers.CurrentDate, True)
                                Catch
                                End Try
                                detailRow(0) = imsTools.SetDateInShowFormat(detailReader(StringTable.CachedString723()))
                                detailRow(1) = detailReader(StringTable.GetStringSlot2395())
                                detailRow(2) = detailReader(StringTable.StringAt6459())
                                detailRow(3) = detailReader(StringTable.CachedString732())
                                Try
                                    detailRow(4) = detailReader(StringTable.StringAt6503()) + detailReader(StringTable.DecodedText3409()) + detailReader(StringTable.StringAt6511()) + detailReader(StringTable.StringAt7416())
                                Catch
                                    detailRow(4) = detailReader(StringTable.StringAt6503()) + detailReader(StringTable.DecodedText3409()) + detailReader(StringTable.StringAt6511())
                                End Try
                                detailRow(5) = detailReader(StringTable.StringAt6508())

                                If detailReader(StringTable.GetStringSlot2388()).ToString = 3 Or detailReader(StringTable.GetStringSlot2388()).ToString = 4 Then
                                    detailRow(6) = detailReader(StringTable.LocalizedText7603())
                                Else
                                    detailRow(6) = StringTable.EmptyText()
                                End If
                                rows.Add(detailRow)
                                totals(0) += detailReader(StringTable.CachedString732())
                                Try

                                    totals(1) += detailReader(StringTable.StringAt6503()) + detailReader(StringTable.DecodedText3409()) + detailReader(StringTable.StringAt6511()) + detailReader(StringTable.StringAt7416())
                                Catch
                                    totals(1) += detailReader(StringTable.StringAt6503()) + detailReader(StringTable.DecodedText3409()) + detailReader(StringTable.StringAt6511())
                                End Try

                                totals(2) += detailReader(StringTable.StringAt6508())

                                If detailReader(StringTable.GetStringSlot2388()).ToString = 3 Or detailReader(StringTable.GetStringSlot2388()).ToString = 4 Then
                                    totals(3) += detailReader(StringTable.LocalizedText7603())
                                End If
                            End While
                            Finally
                            DataHelpers.CloseReader(detailCommand, detailReader)
                            End Try

                        End If
                    Catch
                        MsgBox(Err.Description)
                    End Try

                    Dim template As String = ReportHelpers.OutputBuffer
                    Dim width As Integer = 562
                    Dim count As Integer = 3
                    If ImportModule.RecordValues(ImportModule.LogoModeIndex) > 0 Then
                        headerFields.Add(New Object() {StringTable.GetCachedString8037(), IIf(ImportModule.RecordValues(ImportModule.LogoModeIndex) = 1, DataHelpers.AppFolder + StringTable.GetCachedString8038(), IIf(ImportModule.RecordValues(ImportModule.LogoModeIndex) = 2, DataHelpers.AppFolder + StringTable.GetCachedString8039(), IIf(ImportModule.RecordValues(ImportModule.LogoModeIndex) = 3, DataHelpers.AppFolder + StringTable.GetCachedString8040(), ImportModule.RecordValues(ImportModule.LogoPathIndex))))})
                    Else
                        If ImportModule.RecordValues(ImportModule.LogoModeIndex) > 0 Then
                            headerFields.Add(New Object() {StringTable.GetCachedString8037(), IIf(ImportModule.RecordValues(ImportModule.LogoModeIndex) = 1, DataHelpers.AppFolder + StringTable.GetCachedString8038(), IIf(ImportModule.RecordValues(ImportModule.LogoModeIndex) = 2, DataHelpers.AppFolder + StringTable.GetCachedString8039(), IIf(ImportModule.RecordValues(ImportModule.LogoModeIndex) = 3, DataHelpers.AppFolder + StringTable.GetCachedString8040(), ImportModule.RecordValues(ImportModule.LogoPathIndex))))})
                        Else
                            Try
                                width += 64
                                count -= 1
                                parts = DataHelpers.ExtractSection(StringTable.GetCachedString8041(), StringTable.GetCachedString8042(), template)
                                If Not IsNothing(parts(1)) Then
                                    template = parts(2) & parts(3)
                                End If
                            Catch
                            End Try
                        End If
                    End If
                    Try
                        If My.Computer.FileSystem.FileExists(ImportModule.RecordValues(ImportModule.StampFileIndex)) Then

                            headerFields.Add(New Object() {StringTable.GetCachedString8043(), ImportModule.RecordValues(ImportModule.StampFileIndex)})
                        Else
                            width += 64
                            count -= 1
                            parts = DataHelpers.ExtractSection(StringTable.GetCachedString8044(), StringTable.GetCachedString8045(), template)
                            If Not IsNothing(parts(1)) Then
                                template = parts(2) & parts(3)
                            End If
                        End If
                        parts = DataHelpers.ExtractSection(StringTable.GetCachedString8046(), StringTable.GetCachedString8047(), template)
                        If Not IsNothing(parts(1)) Then
                            parts(1) = CallByName(parts(1), StringTable.MemberNameText(), CallType.Method, StringTable.GetCachedString8048(), StringTable.GetCachedString8049())

                            parts(1) = CallByName(parts(1), StringTable.MemberNameText(), CallType.Method, StringTable.GetCachedString8050(), StringTable.GetCachedString8051())
                            If count > 1 Then
                                parts(1) = CallByName(parts(1), StringTable.MemberNameText(), CallType.Method, StringTable.GetCachedString8052(), StringTable.GetCachedString8053() & count & StringTable.LazyString1976())
                            Else
                                parts(1) = CallByName(parts(1), StringTable.MemberNameText(), CallType.Method, StringTable.GetCachedString8052(), StringTable.EmptyText())
                            End If
                            parts(1) = CallByName(parts(1), StringTable.MemberNameText(), CallType.Method, StringTable.GetCachedString8054(), StringTable.GetCachedString8055() & width & StringTable.LazyString1976())

                            template = parts(2) & parts(1) & parts(3)
                        End If
                    Catch
                    End Try
                    If ImportModule.RecordValues(ImportModule.IndentIndex) > 0 Then
                        parts = DataHelpers.ExtractSection(StringTable.GetCachedString8046(), StringTable.GetCachedString8047(), template)
                        If Not IsNothing(parts(2)) Then
                            Dim indent As String = StringTable.EmptyText()
                            For indentStep As Integer = 1 To ImportModule.RecordValues(ImportModule.IndentIndex)
                                indent += StringTable.SeparatorText()
                            Next
                            template = indent

                            template += parts(2)
                            template += parts(3)
                        End If

                    End If
                    reportText += template
                    headerFields.Add(New Object() {StringTable.GetString8910(), ImportModule.RecordValues(ImportModule.TitleIndex)})
                    Dim notes As String = StringTable.EmptyText()
                    If DetailsCheckBox.Checked Then
                        If ImportModule.RecordValues(ImportModule.HeaderTextIndex) <> StringTable.EmptyText() Then
                            notes = StringTable.SeparatorText()
                        End If
                        notes += StringTable.LookupString18657()
                        notes += StringTable.LookupString18658() & ImportModule.RecordValues(ImportModule.DetailIndex1) & StringTable.LookupString18659()
                        notes += StringTable.LookupString18660() & ImportModule.RecordValues(ImportModule.DetailIndex2) & StringTable.LookupString18659()
                        notes += StringTable.LookupString18661() & ImportModule.RecordValues(ImportModule.DetailIndex3) & StringTable.LookupString18662()
                    End If
                    headerFields.Add(New Object() {StringTable.GetString8911(), CallByName(ImportModule.RecordValues(ImportModule.HeaderTextIndex), StringTable.MemberNameText(), CallType.Method, StringTable.CachedText1528(), StringTable.SeparatorText()) & notes})
                    headerFields.Add(New Object() {StringTable.LookupString18663(), CallByName(ImportModule.RecordValues(ImportModule.FooterTextIndex), StringTable.MemberNameText(), CallType.Method, StringTable.CachedText1528(), StringTable.SeparatorText())})
                    headerFields.Add(New Object() {StringTable.CachedText1514(), DataHelpers.SettingsStore(DataHelpers.HeaderKey1)})
                    headerFields.Add(New Object() {StringTable.GetString5760(), DataHelpers.SettingsStore(DataHelpers.HeaderKey2)})
                    headerFields.Add(New Object() {StringTable.GetString5761(), DataHelpers.SettingsStore(DataHelpers.HeaderKey3)})
                    headerFields.Add(New Object() {StringTable.GetString5770(), ReportHelpers.BuildReportHeader()})
                    headerFields.Add(New Object() {StringTable.GroupNameKey(), groupName})
                    headerFields.Add(New Object() {StringTable.GetString5776(), groupKey})
                    headerFields.Add(New Object() {StringTable.GetString5777(), ReportHelpers.BuildDatabaseRow(DataHelpers.Db.Reader(StringTable.CachedString784()))})
                    headerFields.Add(New Object() {StringTable.GetString8913(), imsTools.SetDateInShowFormat(DataHelpers.CurrentDate)})
                    lastKey = UCase(groupKey)
                End If
                Dim rowValues(8) As Object
                Try

                    rowValues(7) = imsTools.SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.StringAt7231()))
                    rowValues(8) = imsTools.GetDateDifference(DataHelpers.Db.Reader(StringTable.StringAt7231()), DataHelpers.CurrentDate, True)
                Catch
                End Try
                rowValues(0) = imsTools.SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.CachedString723()))
                rowValues(1) = DataHelpers.Db.Reader(StringTable.GetStringSlot2395())
                rowValues(2) = DataHelpers.Db.Reader(StringTable.StringAt6459())
                rowValues(3) = DataHelpers.Db.Reader(StringTable.CachedString732())
                rowValues(4) = DataHelpers.Db.Reader(StringTable.StringAt6503()) + DataHelpers.Db.Reader(StringTable.DecodedText3409()) + DataHelpers.Db.Reader(StringTable.StringAt6511())
                rowValues(5) = DataHelpers.Db.Reader(StringTable.StringAt6508())

                If DataHelpers.Db.Reader(StringTable.GetStringSlot2388()).ToString = 3 Or DataHelpers.Db.Reader(StringTable.GetStringSlot2388()).ToString = 4 Then
                    rowValues(6) = DataHelpers.Db.Reader(StringTable.LocalizedText7603())
                Else
                    rowValues(6) = StringTable.EmptyText()
                End If
                rows.Add(rowValues)
                totals(0) += DataHelpers.Db.Reader(StringTable.CachedString732())
                totals(1) += DataHelpers.Db.Reader(StringTable.StringAt6503()) + DataHelpers.Db.Reader(StringTable.DecodedText3409()) + DataHelpers.Db.Reader(StringTable.StringAt6511())
                totals(2) += DataHelpers.Db.Reader(StringTable.StringAt6508())

                If DataHelpers.Db.Reader(StringTable.GetStringSlot2388()).ToString = 3 Or DataHelpers.Db.Reader(StringTable.GetStringSlot2388()).ToString = 4 Then
                    totals(3) += DataHelpers.Db.Reader(StringTable.LocalizedText7603())
                End If
            End While
            DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader)
        Catch ex As Exception
            MsgBox(Err.Description)
            If Not IsNothing(DataHelpers.Db.Reader) AndAlso Not DataHelpers.Db.Reader.IsClosed Then
                DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader)
            End If
        End Try
        Return reportText
    End Function
End Class
End Namespace
