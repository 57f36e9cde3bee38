Imports System.Data.OleDb
Imports System.Reflection
Imports Localization
Imports mySWTOOL.melraRel

Namespace App.Forms
Partial Public Class ReportForm5
    Inherits System.Windows.Forms.Form

#Region "Gen Print"
    Public Function BuildReport() As Object

        Dim i As Object
        Dim aryJobNo() As Object
        Dim aryFieldStr() As Object
        Dim aryFieldName() As String
        Dim aryParam() As Object
        Dim rowDesc As Object
        Dim rowKeyID As Object
        Dim aryMny As Object
        Dim objBalance As Object
        Dim cmdQ_Order As OleDbCommand
        Dim rdQ_Order As OleDbDataReader
        Dim aryData As ArrayList
        Dim aryData_Min As ArrayList
        Dim aryRowItem() As Object
        Dim arySection() As Object
        Dim aryTemplate() As Object

        Dim strTemplateDoc As String
        Dim strTotalTemplateDoc As String
        Dim strTmpTemplateDoc As String
        Dim strNumFormat As String
        Dim EndRowInBill As Integer
        Dim strDateFrom As String
        Dim strSalesFilter As String
        Dim DyRowPage As Integer

        Try
            If (Forms2.FileHelper.FileSystem.FileExists(DataHelpers.ReportFolder & StringTable.StringAt32455())) Then

                ReDim aryJobNo(0)
                ReDim aryFieldStr(2)
                ReDim aryFieldName(aryFieldStr.Length)
                ReDim aryParam(3)
                aryData = New ArrayList
                aryData_Min = New ArrayList
                ReDim aryRowItem(5)
                arySection = Nothing
                ReDim aryTemplate(aryRowItem.Length)
                strTemplateDoc = StringTable.DefaultText()
                strTotalTemplateDoc = StringTable.DefaultText()
                strTmpTemplateDoc = StringTable.DefaultText()
                strNumFormat = StringTable.DefaultText()
                EndRowInBill = 0
                strDateFrom = StringTable.DefaultText()

                strSalesFilter = GetSalesFilter(IIf(Me.Chk_TeleSales.Checked, 1, IIf(Me.Chk_ShelfSales.Checked, 2, IIf(ChK_Sale_Cus.Checked, 3, 4))))

                aryFieldStr(1) = MaskedtxtD_Start.SetDateInSaveFormat()
                aryFieldStr(2) = MaskedtxtD_End.SetDateInSaveFormat()

                For i = 0 To Grid1.RowCount - 1
                    If Grid1(CheckGrid.Name, i).Value Then
                        ReDim Preserve aryJobNo(aryJobNo.Length)
                        aryJobNo(aryJobNo.Length - 1) = Grid1(JobNo.Name, i).Value
                    End If
                Next

                aryParam(1) = IIf(txtNumColPerPage.Value() = 0, 35, txtNumColPerPage.Value())
                aryParam(2) = IIf(txtMaxRow4Cus.Value() = 0, 12, txtMaxRow4Cus.Value())
                aryParam(3) = IIf(txtNumWidth.Value() = 0, 11, txtNumWidth.Value())

                strNumFormat = DataHelpers.BuildNumberFormat(StringTable.CachedText1466(), CInt(aryParam(3))) & StringTable.FormatSuffixText()
                '-------
                strTemplateDoc = Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.ReportFolder & StringTable.StringAt32455())
                '--

                aryFieldName(1) = aryFieldStr(1)
                aryFieldName(2) = aryFieldStr(2)

                aryTemplate(1) = StringTable.LookupString17194()
                aryTemplate(2) = StringTable.StringAt32428()
                aryTemplate(3) = StringTable.GetString5822()
                aryTemplate(4) = StringTable.LazyStringAt32209()
                aryTemplate(5) = StringTable.LazyStringAt32210()
                aryTemplate(6) = StringTable.LazyStringAt32274()

                For DyRowPage = 1 To aryJobNo.Length - 1

                    aryData = New ArrayList
                    aryData_Min = New ArrayList

                    Dim strHeader As String = ReportHelpers.BuildReportHeader()
                    strHeader += IIf(strHeader <> StringTable.DefaultText() And DataHelpers.SettingsStore(DataHelpers.NameKey) <> StringTable.DefaultText(), StringTable.GetString1076(), StringTable.DefaultText()) &
                                 IIf(DataHelpers.SettingsStore(DataHelpers.NameKey) <> StringTable.DefaultText(), StringTable.StringAt32456(), StringTable.DefaultText()) &
                                 DataHelpers.SettingsStore(DataHelpers.NameKey)

                    aryData.Add(New Object() {StringTable.CachedText1514(), DataHelpers.SettingsStore(DataHelpers.TitleKey)})
                    aryData.Add(New Object() {StringTable.GetCachedString8129(), IIf(Not MaskedtxtD_Start.IsBlankDate(StringTable.DefaultText(), False), CType(MaskedtxtD_Start, MaskedTextBox).Text, StringTable.DefaultText()) &
                                                                                 IIf(Not MaskedtxtD_End.IsBlankDate(StringTable.DefaultText(), False), StringTable.StringAt32457() & CType(MaskedtxtD_End, MaskedTextBox).Text, StringTable.DefaultText())})
                    aryData.Add(New Object() {StringTable.CachedString29195(), DataHelpers.SettingsStore(DataHelpers.AddressKey)})
                    aryData.Add(New Object() {StringTable.GetString5770(), strHeader})
                    aryData.Add(New Object() {StringTable.CachedStringAt19097(), ToolModule.SetDateInShowFormat(DataHelpers.ReportDate)})
                    aryData.Add(New Object() {StringTable.HeaderLabelText(), StringTable.HeaderValueText()})

                    aryMny = New Object(4) {}
                    aryMny(_optionKeyOne) = 0.0
                    aryMny(_optionKeyTwo) = 0.0
                    aryMny(_optionKeyThree) = 0.0
                    aryMny(_optionKeyFour) = 0.0

                    cmdQ_Order = New OleDbCommand(StringTable.StringAt32429() & aryJobNo(DyRowPage) & strSalesFilter, DataHelpers.Db.connectionString)
                    rdQ_Order = cmdQ_Order.ExecuteReader

                    While rdQ_Order.Read
                        Try
                            rowKeyID = rdQ_Order(StringTable.KeyFieldName())
                            rowDesc = rdQ_Order(StringTable.DescFieldName())

                            If chkExpandFiller.Checked Then
                                Dim tmpStrFiller As String = StringTable.DefaultText()

                                Dim tmp_Rd As OleDbCommand = Nothing
                                Dim tmpRdStr As OleDbDataReader = Nothing
                                Try

                                    tmp_Rd = New OleDbCommand(StringTable.FillerQueryText() & rowKeyID, DataHelpers.DataConnection.connectionString)
                                    tmpRdStr = tmp_Rd.ExecuteReader
                                    tmpRdStr.Read()
                                    tmpStrFiller = tmpRdStr(StringTable.FillerField1()).ToString.Trim() &
                                                   IIf(tmpRdStr(StringTable.FillerField1()).ToString.Trim() <> StringTable.DefaultText(), StringTable.GetString5772(), StringTable.DefaultText()) &
                                                   tmpRdStr(StringTable.GetStringSlot2418()).ToString.Trim()

                                    tmpStrFiller += IIf(tmpStrFiller <> StringTable.DefaultText() And (tmpRdStr(StringTable.GetStringSlot2419()).ToString.Trim() <> StringTable.DefaultText() Or tmpRdStr(StringTable.FillerField2()).ToString.Trim() <> StringTable.DefaultText()), StringTable.GetString1076(), StringTable.DefaultText()) &
                                                    tmpRdStr(StringTable.GetStringSlot2419()) &
                                                    IIf(tmpRdStr(StringTable.GetStringSlot2419()).ToString.Trim() <> StringTable.DefaultText(), StringTable.GetString5772(), StringTable.DefaultText()) &
                                                    tmpRdStr(StringTable.FillerField2()).ToString.Trim()

                                    tmpStrFiller += IIf(tmpStrFiller <> StringTable.DefaultText(), StringTable.GetString1076(), StringTable.DefaultText()) &
                                                    tmpRdStr(StringTable.FillerField3()) &
                                                    IIf(tmpRdStr(StringTable.FillerField4()) <> StringTable.DefaultText(), StringTable.GetCachedString7956(), StringTable.DefaultText()) &
                                                    tmpRdStr(StringTable.FillerField4())

                                    tmpStrFiller += IIf(tmpStrFiller <> StringTable.DefaultText(), StringTable.GetString1076(), StringTable.DefaultText()) & tmpRdStr(StringTable.FillerField5()).ToString

                                    tmpStrFiller += IIf(tmpStrFiller <> StringTable.DefaultText(), StringTable.GetString1076(), StringTable.DefaultText()) +
                                                    IIf(tmpRdStr(StringTable.FillerField6()) <> StringTable.DefaultText(), StringTable.GetCachedString7951() & tmpRdStr(StringTable.FillerField6()), StringTable.DefaultText()) &
                                                    IIf(tmpRdStr(StringTable.GetCachedString7954()) <> StringTable.DefaultText(), StringTable.GetString8686() & tmpRdStr(StringTable.GetCachedString7954()), StringTable.DefaultText())

                                    If chkFillerOption1.Checked Then tmpStrFiller += IIf(tmpStrFiller <> StringTable.DefaultText() And tmpRdStr(StringTable.LazyString2248()).ToString.Trim() <> StringTable.DefaultText(), StringTable.GetString1076(), StringTable.DefaultText()) &
                                                                                   IIf(tmpRdStr(StringTable.LazyString2248()).ToString.Trim() = StringTable.DefaultText(), StringTable.DefaultText(), StringTable.GetString11606() & tmpRdStr(StringTable.LazyString2248()).ToString())

                                    If chkFillerOption2.Checked Then tmpStrFiller += IIf(tmpStrFiller <> StringTable.DefaultText() And tmpRdStr(StringTable.GetString972()).ToString.Trim() <> StringTable.DefaultText(), StringTable.GetString1076(), StringTable.DefaultText()) &
                                                                                   IIf(tmpRdStr(StringTable.GetString972()).ToString.Trim() = StringTable.DefaultText(), StringTable.DefaultText(), StringTable.StringAt32456() & tmpRdStr(StringTable.GetString972()).ToString())

                                Catch
                                Finally
                                    If tmpRdStr IsNot Nothing Then tmpRdStr.Close()
                                    If tmp_Rd IsNot Nothing Then tmp_Rd.Dispose()
                                End Try

                                aryData.Add(New Object() {StringTable.StringAt32430(), rdQ_Order(StringTable.JobFieldName()) & IIf(tmpStrFiller.Trim() <> StringTable.DefaultText(), StringTable.SeparatorText() & tmpStrFiller, StringTable.DefaultText())})
                            Else
                                aryData.Add(New Object() {StringTable.StringAt32430(), rdQ_Order(StringTable.JobFieldName())})
                            End If

                            aryData.Add(New Object() {StringTable.StringAt32458(), DataHelpers.LookupText(DataHelpers.DataConnection.connectionString, StringTable.LazyString2008() & rdQ_Order(StringTable.LookupFieldName()), True)})

                            If MaskedtxtD_Start.GetDateValue = DataHelpers.PeriodStart Then
                                strDateFrom = rdQ_Order(StringTable.StringAt32459()).ToString
                            Else
                                strDateFrom = aryFieldName(1)
                            End If

                            objBalance = rdQ_Order(StringTable.ResourceString14267())
                            strTmpTemplateDoc = strTemplateDoc
                            strTmpTemplateDoc = ReportHelpers.RenderTableList(aryData, strTmpTemplateDoc)
                            aryData = New ArrayList
                            arySection = DataHelpers.SplitTemplate(StringTable.StringAt32426(), StringTable.StringAt32427(), strTmpTemplateDoc)

                            DataHelpers.Db.command = New OleDbCommand(StringTable.StringAt32432() & rowKeyID & StringTable.StringAt32433() & Val(aryFieldName(1)) & StringTable.GetStringSlot2341(), DataHelpers.Db.connectionString)
                            DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                            While DataHelpers.Db.reader.Read
                                objBalance += DataHelpers.Db.reader(StringTable.CachedString732())
                            End While
                            DataHelpers.CloseCommand(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)

                            If objBalance <> 0 Then
                                ReDim aryRowItem(aryRowItem.Length - 1)
                                aryRowItem(0) = MaskedtxtD_Start.SetDateInShowFormat(strDateFrom, True)
                                aryRowItem(1) = StringTable.DefaultText()
                                aryRowItem(2) = StringTable.StringAt32435()
                                If objBalance > 0 Then
                                    aryRowItem(3) = ReportHelpers.FormatNumberValue(InvokeMathMember(StringTable.CachedText1280(), New Object() {objBalance}), strNumFormat)
                                    aryRowItem(4) = StringTable.CachedText1480()
                                    aryMny(_optionKeyOne) += InvokeMathMember(StringTable.CachedText1280(), New Object() {objBalance})
                                ElseIf objBalance < 0 Then
                                    aryRowItem(3) = StringTable.CachedText1480()
                                    aryRowItem(4) = ReportHelpers.FormatNumberValue(InvokeMathMember(StringTable.CachedText1280(), New Object() {objBalance}), strNumFormat)
                                    aryMny(_optionKeyTwo) += InvokeMathMember(StringTable.CachedText1280(), New Object() {objBalance})
                                End If
                                aryRowItem(5) = ReportHelpers.FormatNumberValue(InvokeMathMember(StringTable.CachedText1280(), New Object() {aryMny(_optionKeyOne) - aryMny(_optionKeyTwo)}), strNumFormat) &
                                                IIf(aryMny(_optionKeyOne) - aryMny(_optionKeyTwo) > 0, StringTable.LookupString28639(), StringTable.LookupString28640())
                                aryData_Min.Add(aryRowItem)
                            End If

                            DataHelpers.Db.command = New OleDbCommand(StringTable.StringAt32432() & rowKeyID & StringTable.LookupString17166() & Val(aryFieldName(2)) & StringTable.GetStringSlot2341(), DataHelpers.Db.connectionString)
                            DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
                            While DataHelpers.Db.reader.Read
                                If Val(DataHelpers.Db.reader(StringTable.DateFieldName())) >= Val(aryFieldName(1)) Then
                                    ReDim aryRowItem(aryRowItem.Length - 1)
                                    aryRowItem(0) = ToolModule.SetDateInShowFormat(CStr(DataHelpers.Db.reader(StringTable.DateFieldName())))
                                    aryRowItem(1) = DataHelpers.FitText(CStr(DataHelpers.Db.reader(StringTable.CachedStringAt18914())), CInt(aryParam(2)), " "c).Trim()
                                    aryRowItem(2) = DataHelpers.FitText(CStr(DataHelpers.LookupText(DataHelpers.DataConnection.connectionString, StringTable.ItemQueryText() & DataHelpers.Db.reader(StringTable.ResourceString14245()), True)), CInt(aryParam(1)), " "c)
                                    If chkShowNA.Checked And DataHelpers.Db.reader(StringTable.NoteFieldName()).ToString.Trim() <> StringTable.DefaultText() Then
                                        aryRowItem(2) &= StringTable.LazyStringAt32311() & DataHelpers.Db.reader(StringTable.NoteFieldName()).ToString.Replace(StringTable.CachedText1528(), StringTable.ReplacementText()).Trim() & StringTable.LazyStringAt32312()
                                        EndRowInBill += 1
                                    End If

                                    If DataHelpers.Db.reader(StringTable.AmountFieldName()) > 0 Then
                                        aryRowItem(3) = ReportHelpers.FormatNumberValue(InvokeMathMember(StringTable.CachedText1280(), New Object() {DataHelpers.Db.reader(StringTable.AmountFieldName())}), strNumFormat)
                                        aryRowItem(4) = StringTable.CachedText1480()
                                        aryMny(_optionKeyOne) += InvokeMathMember(StringTable.CachedText1280(), New Object() {DataHelpers.Db.reader(StringTable.AmountFieldName())})
                                    ElseIf DataHelpers.Db.reader(StringTable.AmountFieldName()) < 0 Then
                                        aryRowItem(3) = StringTable.CachedText1480()
                                        aryRowItem(4) = ReportHelpers.FormatNumberValue(InvokeMathMember(StringTable.CachedText1280(), New Object() {DataHelpers.Db.reader(StringTable.AmountFieldName())}), strNumFormat)
                                        aryMny(_optionKeyTwo) += InvokeMathMember(StringTable.CachedText1280(), New Object() {DataHelpers.Db.reader(StringTable.AmountFieldName())})
                                    End If

                                    aryRowItem(5) = ReportHelpers.FormatNumberValue(InvokeMathMember(StringTable.CachedText1280(), New Object() {aryMny(_optionKeyOne) - aryMny(_optionKeyTwo)}), strNumFormat) &
                                                    IIf(aryMny(_optionKeyOne) - aryMny(_optionKeyTwo) > 0, StringTable.LookupString28639(), StringTable.LookupString28640())
                                    aryData_Min.Add(aryRowItem)
                                End If
                            End While
                            DataHelpers.CloseCommand(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)

                            If aryMny(_optionKeyOne) > 0 Or aryMny(_optionKeyTwo) > 0 Then
                                ReDim aryRowItem(aryRowItem.Length - 1)
                                aryRowItem(0) = StringTable.DefaultText()
                                aryRowItem(1) = StringTable.DefaultText()
                                aryRowItem(2) = StringTable.StringAt32439()
                                If aryMny(_optionKeyOne) > aryMny(_optionKeyTwo) Then
                                    aryRowItem(3) = StringTable.CachedText1480()
                                    aryRowItem(4) = ReportHelpers.FormatNumberValue(InvokeMathMember(StringTable.CachedText1280(), New Object() {aryMny(_optionKeyOne) - aryMny(_optionKeyTwo)}), strNumFormat)
                                Else
                                    aryRowItem(3) = ReportHelpers.FormatNumberValue(InvokeMathMember(StringTable.CachedText1280(), New Object() {aryMny(_optionKeyOne) - aryMny(_optionKeyTwo)}), strNumFormat)
                                    aryRowItem(4) = StringTable.CachedText1480()
                                End If
                                aryRowItem(5) = ReportHelpers.FormatNumberValue(InvokeMathMember(StringTable.CachedText1280(), New Object() {aryMny(_optionKeyOne) - aryMny(_optionKeyTwo)}), strNumFormat) &
                                                IIf(aryMny(_optionKeyOne) - aryMny(_optionKeyTwo) > 0, StringTable.LookupString28639(), StringTable.LookupString28640())
                                aryData_Min.Add(aryRowItem)
                            End If

                            EndRowInBill += aryData_Min.Count + 4

                            aryTemplate(0) = aryData_Min
                            aryData.Add(New Object() {StringTable.StringAt32438(), aryTemplate.Clone})
                            aryData_Min = New ArrayList

                            aryData_Min.Add(New Object() {ReportHelpers.FormatNumberValue(InvokeMathMember(StringTable.LookupString28637(), New Object() {aryMny(_optionKeyOne), aryMny(_optionKeyTwo)}), strNumFormat),
                                                          ReportHelpers.FormatNumberValue(InvokeMathMember(StringTable.LookupString28637(), New Object() {aryMny(_optionKeyOne), aryMny(_optionKeyTwo)}), strNumFormat),
                                                          ReportHelpers.FormatNumberValue(InvokeMathMember(StringTable.CachedText1280(), New Object() {aryMny(_optionKeyOne) - aryMny(_optionKeyTwo)}), strNumFormat) &
                                                          IIf(aryMny(_optionKeyOne) - aryMny(_optionKeyTwo) > 0, StringTable.LookupString28639(), StringTable.LookupString28640())})

                            aryData.Add(New Object() {StringTable.CachedText1524(), New Object() {aryData_Min, StringTable.LazyStringAt32314(), StringTable.LazyStringAt32315(), StringTable.LazyStringAt32316()}})

                            strTmpTemplateDoc = ReportHelpers.RenderTableList(aryData, arySection(1))
                            strTotalTemplateDoc += IIf(strTotalTemplateDoc = StringTable.DefaultText(), StringTable.DefaultText(), StringTable.SeparatorText() & ReportHelpers.DefaultSlot) &
                                                   arySection(2) & strTmpTemplateDoc & arySection(3)

                        Catch ex As Exception
                            If DataHelpers.Db.reader IsNot Nothing AndAlso Not DataHelpers.Db.reader.IsClosed Then
                                DataHelpers.CloseCommand(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                            End If
                            MsgBox(Err.Description)
                        End Try
                    End While

                    DataHelpers.CloseCommand(cmdQ_Order, rdQ_Order, Nothing)

                    strTotalTemplateDoc = strTotalTemplateDoc.Replace(StringTable.LazyStringAt32316(), CStr(InvokeMathMember(StringTable.CachedText1280(), New Object() {aryMny(_optionKeyOne) - aryMny(_optionKeyTwo)})))
                    strTotalTemplateDoc = strTotalTemplateDoc.Replace(StringTable.StringAt32460(), ToolModule.ConvAmtInWord(CDbl(InvokeMathMember(StringTable.CachedText1280(), New Object() {aryMny(_optionKeyOne) - aryMny(_optionKeyTwo)}))))
                Next

                ReportHelpers.OutputBuffer = strTotalTemplateDoc
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.StringAt32461(), CStr(DataHelpers.RunCounter + 1))
            End If

            If (ReportHelpers.OutputBuffer.Trim() = StringTable.DefaultText()) Then
                MsgBox(StringTable.StringAt32420(), MsgBoxStyle.Critical)
            Else

            End If

        Catch
            MsgBox(Err.Description)
        End Try

        Return True
    End Function

    Private Shared Function InvokeMathMember(ByVal memberName As String, ByVal args As Object()) As Object
        Return GetType(Math).InvokeMember(memberName, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, args)
    End Function
#End Region

End Class
End Namespace
