Option Explicit On
Imports System.IO
Imports System.Text
Imports App.Forms
Imports DataEntry
Imports Localization
Imports Reports

Namespace App
    Partial Public Class MainForm
        Inherits Form

        Private Sub OnImportClick(ByVal sender As Object, ByVal e As EventArgs)
            If CType(Me.FirstEntryTextbox, TextBox).Text.Trim = StringTable.EmptyText() Then
                MsgBox(StringTable.GetCachedString2870(), MsgBoxStyle.Information)
                CType(Me.FirstEntryTextbox, Control).Focus()
                Exit Sub
            End If
            If Me.GetRadioButton1.Checked Then
                Dim xmlList() As String = {CType(Me.FirstEntryTextbox, TextBox).Text}
                Dim invc As Integer = 0
                Dim signedc As Integer = 0
                If CType(Me.FirstEntryTextbox, TextBox).Text.ToLower.IndexOf(StringTable.GetCachedString2871()) > -1 Then
                    Dim pathtmp As String
                    Dim pathValid As String = CType(Me.FirstEntryTextbox, TextBox).Text.ToLower.Replace(StringTable.GetCachedString2871(), StringTable.EmptyText()).Replace(StringTable.GetCachedString2872(), StringTable.EmptyText())
                    If Forms2.FileHelper.FileSystem.DirectoryExists(pathValid) Then
                        Forms2.FileHelper.FileSystem.DeleteDirectory(pathValid, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    End If
                    If Not Forms2.FileHelper.FileSystem.DirectoryExists(pathValid) Then
                        Forms2.FileHelper.FileSystem.CreateDirectory(pathValid)
                    End If
                    pathtmp = Forms2.MainForm.gmailAPI.ExtraAttachmentGZ(CType(Me.FirstEntryTextbox, TextBox).Text, pathValid)
                    If pathtmp <> StringTable.EmptyText() Then
                        Dim files As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = Forms2.FileHelper.FileSystem.GetFiles(pathValid)
                        ReDim xmlList(files.Count - 1)
                        For index As Integer = 0 To files.Count - 1
                            xmlList(index) = String.Concat(pathValid, StringTable.GetString1043(), Forms2.FileHelper.FileSystem.GetFileInfo(files.Item(index)).Name)
                        Next
                    End If
                End If
                Me.GetLoadProgress.Visible = True
                Me.GetLoadProgress.Value = 0
                Me.GetLoadProgress.Maximum = xmlList.Length
                For Each xmlPhath As String In xmlList
                    Dim xml As String = File.ReadAllText(xmlPhath)
                    Dim xmlP(12) As String
                    Try
                        Dim xmls As New JsonParser()
                        Dim xmlMas = xmls.ParseObjectText(xml)
                        If xmlMas(StringTable.GetCachedString2873()).ToString = StringTable.GetCachedString2874() Then
                            xmlP(0) = StringTable.InvoiceTypeElectronic() 'Hóa đơn điện tử
                            With xmlMas
                                If Not IsNothing(.Item(StringTable.GetCachedString2875())) Then xmlP(1) = .Item(StringTable.GetCachedString2875()).ToString().Trim 'Mẫu số hoá đơn
                                If Not IsNothing(.Item(StringTable.GetCachedString2876())) Then
                                    xmlP(2) = CType(.Item(StringTable.GetCachedString2876()), String) 'Ký hiệu hoá đơn
                                    Try
                                        AppConfig.WorkingFolder = IIf(AppConfig.UseDefaultFolder, StringTable.GetCachedString2877(), String.Concat(DataHelpers.DataFolder, StringTable.GetCachedString2878()))

                                        Dim arr2 As String() = xmlP(2).Split("."c)
                                        If (arr2(1).Length Mod 4 > 0) Then arr2(1) = TextFormatter.PadText(arr2(1), arr2(1).Length + (4 - arr2(1).Length Mod 4), "="c)
                                        xmlP(11) = Encoding.UTF8.GetString(Convert.FromBase64String(arr2(1)))
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                End If
                                If Not IsNothing(.Item(StringTable.GetCachedString2873())) Then xmlP(3) = CType(.Item(StringTable.GetCachedString2873()), String) 'Số hoá đơn
                                If Not IsNothing(.Item(StringTable.GetCachedString2879())) Then xmlP(4) = CType(.Item(StringTable.GetCachedString2879()), String) 'Ngày hoá đơn
                                If Not IsNothing(.Item(StringTable.GetCachedString2880())) Then xmlP(5) = CType(.Item(StringTable.GetCachedString2880()), String) 'Đại lý
                                If Not IsNothing(.Item(StringTable.GetCachedString2881())) Then xmlP(6) = CType(.Item(StringTable.GetCachedString2881()), String) 'Dịch vụ
                                If Not IsNothing(.Item(StringTable.CachedString768())) Then xmlP(7) = CType(.Item(StringTable.CachedString768()), String) 'Tỷ giá
                                If Not IsNothing(.Item(StringTable.GetCachedString2882())) Then
                                    xmlP(8) = CType(.Item(StringTable.GetCachedString2882()), String) 'Signature
                                    Try
                                        AppConfig.WorkingFolder = IIf(AppConfig.UseDefaultFolder, StringTable.GetCachedString2877(), String.Concat(DataHelpers.DataFolder, StringTable.GetCachedString2878()))
                                        Dim arr3 As String() = xmlP(8).Split("."c)
                                        If (arr3(1).Length Mod 4 > 0) Then
                                            arr3(1) = TextFormatter.PadText(arr3(1), arr3(1).Length + (4 - arr3(1).Length Mod 4), "="c)
                                        End If
                                        xmlP(12) = Encoding.UTF8.GetString(Convert.FromBase64String(arr3(1)))
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try

                                End If
                                If Not IsNothing(.Item(StringTable.GetCachedString2883())) Then xmlP(9) = CType(.Item(StringTable.GetCachedString2883()), String) 'Tổng cộng
                                If Not IsNothing(.Item(StringTable.GetCachedString2884())) Then xmlP(10) = CType(.Item(StringTable.GetCachedString2884()), String) 'Signature PI
                            End With
                            If Trim(xmlP(1)) <> StringTable.EmptyText() Then
                                Dim bookingCode, bookingNo, Invcstatus As String
                                bookingCode = StringTable.EmptyText() : bookingNo = StringTable.EmptyText() : Invcstatus = StringTable.EmptyText()
                                Try
                                    If Trim(xmlP(11)) <> StringTable.EmptyText() Then
                                        Dim xmlPI = New JsonParser()
                                        Dim xmlMasPI = xmlPI.ParseObjectText(xmlP(11))
                                        Dim HTMLXML = xmlPI.ParseObjectText(xmlMasPI(StringTable.GetCachedString2885()))
                                        If Not IsNothing(HTMLXML) Then
                                            bookingCode = HTMLXML(StringTable.GetCachedString2886()).ToString()
                                            bookingNo = HTMLXML(StringTable.GetCachedString2887()).ToString()
                                            Invcstatus = HTMLXML(StringTable.GetCachedString2888()).ToString()
                                        End If
                                    End If
                                Catch
                                End Try
                                Dim Invstatus As String = IIf(Invcstatus = StringTable.GetStringSlot2352(), StringTable.CachedText1270(), StringTable.CachedText1269())
                                Dim result As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetCachedString2889() & Invstatus & StringTable.GetCachedString2847() & IIf(Invstatus = StringTable.CachedText1270(), StringTable.InvoiceTypeOther(), StringTable.InvoiceTypeElectronic()) & StringTable.GetCachedString2890() & SqlText(bookingCode) & StringTable.GetCachedString2891() & SqlText(IIf(ImportModule.RecordValues(CInt(ImportModule.CurrentIndex)) > 0, DataHelpers.PadCode(bookingCode, CInt(ImportModule.RecordValues(CInt(ImportModule.CurrentIndex))), "0"c), bookingCode)) & StringTable.GetCachedString2892() & SqlText(mySWTOOL.melraRel.ToolModule.SetDateInSaveFormat(bookingNo)) & StringTable.GetString1059(), False)
                                If result > 0 Then
                                    AppConfig.SaveInvoiceRecord(xmlP, Invstatus, result)
                                    signedc += 1
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        MsgBox(xmlPhath & vbCrLf & ex.Message)
                    End Try
                    Me.GetLoadProgress.Value += 1
                Next
                Me.GetLoadProgress.Visible = False
                MsgBox(StringTable.GetString1059() & signedc & StringTable.GetCachedString2893())
                Me.RunSearch(_activeOperationCount)
            Else
                Dim xmlPath As String = CType(Me.FirstEntryTextbox, TextBox).Text
                If CType(Me.FirstEntryTextbox, TextBox).Text.ToLower.IndexOf(StringTable.GetCachedString2867()) = -1 Then xmlPath = Me.ExportFirstSheetToFile(CType(Me.FirstEntryTextbox, TextBox).Text)
                Dim xmLines() As String = File.ReadAllLines(xmlPath)
                Dim InvoiceSum As Integer = 0
                Dim result4Insert As Integer = 0
                Me.GetLoadProgress.Visible = True
                Me.GetLoadProgress.Value = 0
                Dim CreatedBy As Integer = 1
                Dim CreatedDate As Integer = 2
                Dim BookingCode As Integer = 3
                Dim BookingNo As Integer = 4
                Dim Booking_Source As Integer = 5
                Dim serviceType As Integer = 6
                Dim BillingAmount As Integer = 8
                Dim TotalAmount As Integer = 10
                Dim Remark As Integer = 11
                Dim excelDataArr() As String
                Try
                    excelDataArr = Split(xmLines(0), StringTable.GetString1076())
                    If excelDataArr(4) = StringTable.GetCachedString2894() Then
                        CreatedDate = 1
                        BookingCode = 2
                        BookingNo = 3
                        serviceType = 4
                        Booking_Source = 5
                        BillingAmount = 7
                        CreatedBy = 9
                        TotalAmount = 10
                        Remark = 11
                    End If
                Catch
                End Try
                Me.GetLoadProgress.Maximum = xmLines.Length
                For index As Integer = 1 To xmLines.Length - 1
                    Dim tmpData() As String = Split(xmLines(index), StringTable.GetString1076())
                    If tmpData.Length <= Math.Max(Math.Max(Remark, TotalAmount), Math.Max(CreatedBy, 5)) Then
                        Me.GetLoadProgress.Value += 1
                        Continue For
                    End If
                    InvoiceSum = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetCachedString2889() & IIf(tmpData(Booking_Source).ToUpper = StringTable.GetCachedString2732(), StringTable.CachedText1270(), StringTable.CachedText1269()) & StringTable.GetCachedString2847() & IIf(tmpData(Booking_Source) = StringTable.GetCachedString2707(), StringTable.InvoiceTypeElectronic(), StringTable.InvoiceTypeOther()) & StringTable.GetCachedString2890() & SqlText(tmpData(BookingNo)) & StringTable.GetCachedString2891() & SqlText(IIf(ImportModule.RecordValues(CInt(ImportModule.CurrentIndex)) > 0, DataHelpers.PadCode(tmpData(BookingNo), CInt(ImportModule.RecordValues(CInt(ImportModule.CurrentIndex))), "0"c), tmpData(BookingNo))) & StringTable.GetCachedString2892() & SqlText(mySWTOOL.melraRel.ToolModule.SetDateInSaveFormat(tmpData(serviceType))) & StringTable.GetCachedString2895() & SqlText(tmpData(BillingAmount)) & StringTable.GetString1059(), False)

                    'update dvu cua hoa don
                    If InvoiceSum > 0 Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & IIf(tmpData(5).ToUpper() = StringTable.GetCachedString2732(), StringTable.CachedText1270(), StringTable.CachedText1269()) & StringTable.GetCachedString2896() & SqlText(tmpData(CreatedBy)) & StringTable.GetCachedString2897() & SqlText(tmpData(CreatedDate)) & StringTable.GetCachedString2898() & SqlText(tmpData(BookingCode)) & StringTable.GetCachedString2899() & SqlText(tmpData(TotalAmount)) & StringTable.GetString1059() & IIf(Trim(tmpData(Remark)) <> StringTable.EmptyText(), String.Concat(StringTable.GetCachedString2900(), SqlText(Trim(tmpData(Remark))), StringTable.GetString1059()), StringTable.EmptyText()) & StringTable.GetString1046() & InvoiceSum, False, True, StringTable.EmptyText())
                        result4Insert += 1
                    End If
                    Me.GetLoadProgress.Value += 1
                Next
                Try
                    Me.GetLoadProgress.Value = 0
                    Me.GetLoadProgress.Maximum = Me.GetItemsGrid.RowCount
                    Try
                        For index As Integer = 0 To Me.GetItemsGrid.RowCount - 1
                            If CBool(Me.GetItemsGrid.Item(StringTable.GetStringSlot2633(), index).Value) Then
                                If Me.GetItemsGrid.Item(StringTable.GetStringSlot2648(), index).Value <> StringTable.EmptyText() Then
                                    Me.GetItemsGrid.Item(StringTable.GetStringSlot2633(), index).Value = False
                                End If
                            End If
                            Try
                                Me.GetLoadProgress.Value += 1
                            Catch
                            End Try
                        Next
                    Catch
                    End Try
                Catch
                End Try

                Me.GetLoadProgress.Visible = False
                MsgBox(StringTable.GetCachedString2901() & xmLines.Length - 1 & StringTable.GetCachedString2902() & result4Insert & StringTable.GetCachedString2903())
                Me.RunSearch(_activeOperationCount)
            End If
            Me.HidePanel(sender, e)
        End Sub

        Private Sub BeginRowEdit2(ByVal sender As Object, ByVal e As EventArgs)
            CType(Me.SecondEntryTextbox, TextBox).Text = Me.GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2668()).Value
            CType(Me.GetDetailPanel, Control).Enabled = False
            Me.ResultPanel.Visible = True
            Me.ResultPanel.BringToFront()
            If CType(Me.SecondEntryTextbox, TextBox).Text.Trim = StringTable.EmptyText() Then
                CType(Me.EighthActionButton, Control).Focus()
            Else
                CType(Me.NinthActionButton, Control).Focus()
            End If
        End Sub

        Private Sub OpenDocument(ByVal sender As Object, ByVal e As EventArgs)
            If CType(Me.SecondEntryTextbox, TextBox).Text.Trim = StringTable.EmptyText() Then
                MsgBox(StringTable.GetCachedString2904(), MsgBoxStyle.OkOnly)
                CType(Me.SecondEntryTextbox, Control).Focus()
                Exit Sub
            Else
                If CType(Me.SecondEntryTextbox, TextBox).Text.IndexOf(""""c) > -1 Then
                    MsgBox(StringTable.GetCachedString2904(), MsgBoxStyle.OkOnly)
                    CType(Me.SecondEntryTextbox, Control).Focus()
                    Exit Sub
                End If
                If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.AttachmentFolder & StringTable.GetString1043() & DataHelpers.RunCounter & StringTable.GetString1043() & CType(Me.SecondEntryTextbox, TextBox).Text) Then
                    Shell(DataHelpers.ToolPath & StringTable.GetString1155() & QuoteArgument(DataHelpers.AttachmentFolder & StringTable.GetString1043() & DataHelpers.RunCounter & StringTable.GetString1043() & CType(Me.SecondEntryTextbox, TextBox).Text), AppWinStyle.NormalFocus)
                Else
                    Shell(DataHelpers.ToolPath & StringTable.GetString1155() & QuoteArgument(DataHelpers.AttachmentFolder & StringTable.GetString1043() & CType(Me.SecondEntryTextbox, TextBox).Text), AppWinStyle.NormalFocus)
                End If
            End If
        End Sub

        Private Shared Function QuoteArgument(ByVal value As String) As String
            Dim text As String = CStr(value).TrimEnd("\"c)
            Return """" & text & """"
        End Function

        Private Sub CancelEdit(ByVal sender As Object, ByVal e As EventArgs)
            CType(Me.GetDetailPanel, Control).Enabled = True
            Me.ResultPanel.Visible = False
            Me.GetItemsGrid.Focus()
        End Sub

        Private Sub BrowseAndAttach(ByVal sender As Object, ByVal e As EventArgs)
            Dim openfile As OpenFileDialog = Nothing
            Try
                openfile = New OpenFileDialog
                openfile.Filter = StringTable.GetCachedString2905()
                If openfile.ShowDialog = DialogResult.OK Then
                    Try
                        CType(Me.SecondEntryTextbox, TextBox).Text = Me.GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2641()).Value & StringTable.CachedText1435() & DataHelpers.RunCounter & StringTable.GetCachedString2906()
                    Catch
                        CType(Me.SecondEntryTextbox, TextBox).Text = openfile.SafeFileName
                    End Try
                    Dim xmlPath As String = DataHelpers.AttachmentFolder & StringTable.GetString1043() & DataHelpers.RunCounter
                    If Not Forms2.FileHelper.FileSystem.DirectoryExists(xmlPath) Then
                        Forms2.FileHelper.FileSystem.CreateDirectory(xmlPath)
                    End If
                    If Forms2.FileHelper.FileSystem.FileExists(xmlPath & StringTable.GetString1043() & CType(Me.SecondEntryTextbox, TextBox).Text) Then
                        Forms2.FileHelper.FileSystem.DeleteFile(xmlPath & StringTable.GetString1043() & CType(Me.SecondEntryTextbox, TextBox).Text)
                    End If
                    Dim filenametmp As String
                    If openfile.FileName.ToLower.IndexOf(StringTable.GetCachedString2871()) > -1 Then
                        filenametmp = Forms2.MainForm.gmailAPI.ExtraAttachmentGZ(openfile.FileName, xmlPath)
                        filenametmp = xmlPath & StringTable.GetString1043() & filenametmp
                        If Forms2.FileHelper.FileSystem.FileExists(filenametmp) Then
                            Forms2.FileHelper.FileSystem.RenameFile(filenametmp, CType(Me.SecondEntryTextbox, TextBox).Text)
                        Else
                            MsgBox(StringTable.GetString1059() & filenametmp & StringTable.GetCachedString2907())
                        End If
                    Else
                        Forms2.FileHelper.FileSystem.CopyFile(openfile.FileName, xmlPath & StringTable.GetString1043() & CType(Me.SecondEntryTextbox, TextBox).Text, True)
                    End If
                    Me.GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2668()).Value = CType(Me.SecondEntryTextbox, TextBox).Text.Trim
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & IIf(_activeOperationCount = _modeThree, StringTable.CachedText1270(), StringTable.CachedText1269()) & StringTable.GetCachedString2908() & SqlText(Me.GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2668()).Value) & StringTable.CachedText1460() & SqlText(Me.GetItemsGrid.CurrentRow.Cells(StringTable.CachedString773()).Value), False, True, StringTable.EmptyText())
                End If
            Catch
                MsgBox(Err.Description)
            Finally
                If openfile IsNot Nothing Then openfile.Dispose()
            End Try
        End Sub

        Private Sub BeginEdit(ByVal sender As Object, ByVal e As EventArgs)
            _isBusy = True
            If _counter > 0 Then
                DataHelpers.SelectMatchingRow(Me.ResultGrid, Me.ResultGrid.Columns(Me.FirstTextColumn.Name).Index, Me.ResultGrid.Columns(Me.EighthTextColumn.Name).Index, _counter)
            Else
                If Me.ResultGrid.RowCount > 0 Then
                    Me.ResultGrid(Me.FirstTextColumn.Name, 0).Selected = True
                End If
            End If
            CType(Me.ItemGrid, Control).Visible = True
            CType(Me.ItemGrid, Control).BringToFront()
            CType(Me.GetDetailPanel, Control).Enabled = False
            Me.ResultGrid.Focus()
        End Sub

        Private Sub HandleEnterKey(ByVal sender As Object, ByVal e As KeyEventArgs)
            Try
                If e.KeyCode = Keys.Enter Then
                    Me.LoadSelectedRow()
                    Me.ShowGridPanel(sender, e)
                End If
            Catch
            End Try
        End Sub

        Private Shared Function SqlText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return CStr(value).Replace("'", "''")
        End Function
    End Class
End Namespace
