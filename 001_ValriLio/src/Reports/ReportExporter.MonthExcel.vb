' Fills a copy of an Excel workbook template with one sheet row for each child row of each detail
' record, writes the same values to a text file, and returns the path of the filled workbook. The
' template is copied from the DataHelpers.G_kdir_Dai folder into DataHelpers.G_kdir and opened
' through Excel interop. Named OLE controls on the target sheet are then given values from
' DataHelpers.SettingsStore and DataHelpers.G_de_dr_red_kkk_Syutoku. LoadDetailRows supplies the
' parent records, and each parent holds a child collection at ChildrenIndex, so the parent's
' fields are repeated on every child line. The Finally block saves, closes and releases the COM
' objects before the B_prg form is closed.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Office.Interop
Imports Newtonsoft.Json
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports Newtonsoft.Json.Linq
Imports System.Management
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.Barcode
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.IE
Imports OpenQA.Selenium.Firefox
Imports OpenQA.Selenium.Remote
Imports System.Threading.Thread
Imports Localization
Imports App.Forms

Namespace Reports
Partial Module ReportExporter

    '---Dataのデータ処理
    Public Function ExportReportToExcel(Optional av_conshei As Boolean = False, Optional ByVal Integer_Month As Integer = 0) As String
        ' FilePath holds the template file name. str_xlsctrl_pass holds the path of the working
        ' copy and is the return value; it stays StringTable.DefaultText() if the setup block
        ' fails before that path is assigned.
        Dim FilePath As String = StringTable.DefaultText()
        Dim str_xlsctrl_pass As String = StringTable.DefaultText()


        ' The four COM references start as Nothing so the Finally block can tell which ones were
        ' actually created; only those that are not Nothing are closed and released.
        Dim obj_aoj_Application As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim obj_aoj_Workbooks As Microsoft.Office.Interop.Excel.Workbooks = Nothing
        Dim obj_aoj_Worksheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim obj_aoj_Workbook As Microsoft.Office.Interop.Excel.Workbook = Nothing


        Dim Sw_Xls As String = StringTable.DefaultText()
        ' Sheet row counter that is shared across all parents and advanced once for each child row
        ' written.
        Dim p_int_row As Integer

        Dim str_sheetnm As String = StringTable.DefaultText()


        Dim arry_dat As ArrayList = Nothing
        ' Declared as Object, so indexing a child row such as dr_newrow(4) is late bound and
        ' resolved at run time.
        Dim dr_newrow As Object = Nothing


        ' Sw_Txt is the initial content of the text file. str_csv_ALL accumulates every line and
        ' is appended to that file once at the end.
        Dim Sw_Txt As String = StringTable.DefaultText()
        Dim str_csv_ALL As String = StringTable.DefaultText()
        ' These are declared at function level, so their values carry over between loop iterations
        ' unless they are reset. Txt_aoj_Uri_Nendo is never reset, so if formatting throws for a
        ' child, the previous child's value is written again.
        Dim Txt_aoj_siNo0 As String = StringTable.DefaultText()
        Dim Txt_aoj_siNo As String = StringTable.DefaultText()
        Dim Txt_aoj_KokNo As String = StringTable.DefaultText()

        Dim Txt_aoj_Uri_Price As String = StringTable.DefaultText()
        Dim Txt_aoj_Juc_cls As String = StringTable.DefaultText()
        Dim Txt_aoj_shr As String = StringTable.DefaultText()
        Dim Txt_aoj_Uri_Nendo As String = StringTable.DefaultText()
        Dim Txt_aoj_Kokyak2 As String = StringTable.DefaultText()
        Dim Txt_aoj_Kokyak1 As String = StringTable.DefaultText()


        ' Any exception that reaches this outer Try is swallowed, but the Finally block still
        ' releases Excel, including on the early Return inside the open step.
        Try

            Try

                ' If the folder has to be created here, it cannot hold the template yet. The
                ' message below is then shown, CopyFile throws and the error is swallowed, and
                ' opening the missing copy leads to the early return below.
                If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.G_kdir_Dai) Then
                    My.Computer.FileSystem.CreateDirectory(DataHelpers.G_kdir_Dai)
                End If

                FilePath = StringTable.GetText16385()
                ' A missing template only produces an informational message; execution continues,
                ' and the failure appears later when the copy or the open step fails.
                If Not My.Computer.FileSystem.FileExists(DataHelpers.G_kdir_Dai & StringTable.GetString1043() & FilePath) Then
                    MsgBox(StringTable.FileNotFoundText() & DataHelpers.G_kdir_Dai & StringTable.GetString1043() & FilePath, MsgBoxStyle.Information)
                End If
                ' The working copy has the same file name as the template but sits in G_kdir,
                ' joined with the same separator, GetString1043.
                str_xlsctrl_pass = DataHelpers.G_kdir & StringTable.GetString1043() & FilePath


                ' Deleting the old copy makes each export start from an unfilled template. If
                ' DeleteFile throws, for example because the file is still open, the Catch skips
                ' the copy and the old file is opened instead.
                If My.Computer.FileSystem.FileExists(str_xlsctrl_pass) Then
                    My.Computer.FileSystem.DeleteFile(str_xlsctrl_pass)
                End If

                If Not My.Computer.FileSystem.FileExists(str_xlsctrl_pass) Then
                    My.Computer.FileSystem.CopyFile(DataHelpers.G_kdir_Dai & StringTable.GetString1043() & FilePath, str_xlsctrl_pass)
                End If


            Catch ex As Exception

            End Try

            '*********** Excel 操作 *********************************************************************
            Try

                ' A new Excel instance is created on every call. If creating it or opening the
                ' copy fails, the error is shown and DefaultText is returned; the Finally block
                ' still runs, but B_prg.Close further down is skipped on this path.
                obj_aoj_Application = New Microsoft.Office.Interop.Excel.Application()
                obj_aoj_Workbooks = obj_aoj_Application.Workbooks
                obj_aoj_Workbook = obj_aoj_Workbooks.Open(str_xlsctrl_pass)
            Catch ez As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information)
                Return StringTable.DefaultText()
            End Try

            '***********************************
            Try
                ' The sheet name selects the worksheet to fill and also forms part of the text
                ' file name.
                str_sheetnm = StringTable.GetText16386()
                Sw_Txt = StringTable.GetText16387()

                ' Append is False here, so the text file is overwritten with Sw_Txt. The row text
                ' is appended once at the end, after every row has been processed.
                My.Computer.FileSystem.WriteAllText(DataHelpers.G_kdir & StringTable.GetText16388() & str_sheetnm & StringTable.GetCachedString2867(), Sw_Txt, False)

                str_csv_ALL = StringTable.DefaultText()

                '取得シートを抽出
                obj_aoj_Worksheet = obj_aoj_Workbook.Worksheets.Item(str_sheetnm)

                ' Turning off CheckCompatibility keeps Excel's compatibility checker from running
                ' when the workbook is saved in the Finally block.
                obj_aoj_Workbook.CheckCompatibility = False

                ' Each control is set inside its own Try, so one failing control does not stop the
                ' others. The outer Try covers a failure to enumerate the OLE objects at all.
                Try
                    For Each p_ooi_oLE_obj As Microsoft.Office.Interop.Excel.OLEObject In obj_aoj_Worksheet.OLEObjects()

                        Try
                            Dim p_et_oi_oLE_Object As Microsoft.Office.Interop.Excel.OLEObject = p_ooi_oLE_obj
                            ' The match is case-insensitive because both sides are upper-cased.
                            ' The first matching Case wins, and controls whose names match no Case
                            ' are left as the template has them.
                            Select Case p_ooi_oLE_obj.Name.ToUpper.Trim
                                Case StringTable.GetText16389().ToUpper.Trim
                                    ' CallByName with CallType.Let sets the property named by
                                    ' ControlValueName on the ActiveX object behind the OLE
                                    ' wrapper, through late binding.
                                    CallByName(p_et_oi_oLE_Object.Object, StringTable.ControlValueName(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.G_kn_Siirsk))
                                Case StringTable.GetText16390().ToUpper.Trim
                                    CallByName(p_et_oi_oLE_Object.Object, StringTable.ControlValueName(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.G_kn_Hikris))

                                Case StringTable.GetText16391().ToUpper
                                    ' Three settings are joined with GetString1155 into a single
                                    ' value for one control.
                                    CallByName(p_et_oi_oLE_Object.Object, StringTable.ControlValueName(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.G_kn_Soukou) & StringTable.GetString1155() & DataHelpers.SettingsStore(DataHelpers.G_kn_SoukouNm) & StringTable.GetString1155() & DataHelpers.SettingsStore(DataHelpers.G_kn_SoukouAd))

                                Case StringTable.GetText16392().ToUpper.Trim
                                    CallByName(p_et_oi_oLE_Object.Object, StringTable.ControlValueName(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.G_kn_Denno))
                                Case StringTable.GetText16393().ToUpper.Trim
                                    CallByName(p_et_oi_oLE_Object.Object, StringTable.ControlValueName(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.G_kn_Syuhin))
                                Case StringTable.GetText16394().ToUpper.Trim
                                    ' The G_kn_Tokusyu setting is itself an object, so its
                                    ' property named by GetCachedString2859 is read with
                                    ' CallType.Get before being assigned.
                                    CallByName(p_et_oi_oLE_Object.Object, StringTable.ControlValueName(), CallType.Let, CallByName(DataHelpers.SettingsStore(DataHelpers.G_kn_Tokusyu), StringTable.GetCachedString2859(), CallType.Get))
                                Case StringTable.GetText16395().ToUpper.Trim
                                    ' These two controls receive a Boolean in the property named
                                    ' by GetText16396, and only the one whose key equals
                                    ' G_de_dr_red_kkk_Syutoku gets True. For example, if that
                                    ' value equals GetString5968, this control gets False and the
                                    ' next one gets True. This comparison is exact, unlike the
                                    ' upper-cased name match.
                                    CallByName(p_et_oi_oLE_Object.Object, StringTable.GetText16396(), CallType.Let, IIf(DataHelpers.G_de_dr_red_kkk_Syutoku = StringTable.GetText16395(), True, False))
                                Case StringTable.GetString5968().ToUpper.Trim
                                    CallByName(p_et_oi_oLE_Object.Object, StringTable.GetText16396(), CallType.Let, IIf(DataHelpers.G_de_dr_red_kkk_Syutoku = StringTable.GetString5968(), True, False))
                            End Select
                        Catch
                        End Try

                    Next
                Catch
                End Try

                ' The optional arguments are passed straight through, and Integer_Month defaults
                ' to 0. If this call fails or returns Nothing, the Catch further down shows the
                ' error and no rows are written.
                arry_dat = LoadDetailRows(-1, av_conshei, False, Integer_Month)

                My.Forms.B_prg.SetMessage(StringTable.DefaultText())
                ' The progress bar counts parent records, not child rows; it is stepped once per
                ' parent.
                My.Forms.B_prg.ProgressBar1.Maximum = arry_dat.Count

                My.Forms.B_prg.ProgressBar1.Value = 0
                My.Forms.B_prg.ProgressBar1.Step = 1
                ' Writing starts at sheet row 4, so rows 1 to 3 keep their template contents.
                p_int_row = 4

                For p_int_i As Integer = 0 To arry_dat.Count - 1 Step 1

                    My.Forms.B_prg.PerformStep()

                    Dim de_Ararai As String

                    Try
                        ' These values are kept outside the loop. They are cleared for each record,
                        ' so a failure below leaves them empty instead of the previous record's values.
                        Txt_aoj_siNo0 = StringTable.DefaultText()
                        Txt_aoj_siNo = StringTable.DefaultText()
                        Txt_aoj_KokNo = StringTable.DefaultText()
                        Txt_aoj_Uri_Price = StringTable.DefaultText()
                        Txt_aoj_Juc_cls = StringTable.DefaultText()
                        Txt_aoj_shr = StringTable.DefaultText()
                        Txt_aoj_Kokyak2 = StringTable.DefaultText()
                        ' Column 4 is upper-cased and compared with GetString3807 to choose one of
                        ' two texts.
                        Txt_aoj_siNo0 = IIf(arry_dat(p_int_i)(4).ToString.ToUpper = StringTable.GetString3807(), StringTable.GetText15787(), StringTable.GetText15786())
                        ' If CInt throws here, for example on a non-numeric value, the remaining
                        ' fields keep the DefaultText values set just above rather than the
                        ' previous parent's values.
                        Txt_aoj_siNo = GetHeaderText(CInt(arry_dat(p_int_i)(5)))
                        Txt_aoj_KokNo = arry_dat(p_int_i)(6)
                        Txt_aoj_Uri_Price = GetFooterLabel(CInt(arry_dat(p_int_i)(ColumnCount)))
                        Txt_aoj_Juc_cls = arry_dat(p_int_i)(2)
                        Txt_aoj_shr = arry_dat(p_int_i)(ColumnValue)

                        ' The ColumnRemark value is upper-cased and trimmed, then mapped to one of
                        ' two texts; any other value gives DefaultText.
                        de_Ararai = arry_dat(p_int_i)(ColumnRemark).ToString.ToUpper.Trim
                        Select Case de_Ararai
                            Case StringTable.CachedText1438()
                                Txt_aoj_Kokyak2 = StringTable.DecodedText3239()
                            Case StringTable.LazyString2147()
                                Txt_aoj_Kokyak2 = StringTable.GetText16397()
                            Case Else
                                Txt_aoj_Kokyak2 = StringTable.DefaultText()
                        End Select
                    Catch
                    End Try

                    ' The child count is read through the late-bound property named by
                    ' GetString823. When the count is 0, the loop body never runs, so that parent
                    ' produces no sheet row and no text line, and p_int_row does not move.
                    For p_int_j As Integer = 0 To CInt(CallByName(arry_dat(p_int_i)(ChildrenIndex), StringTable.GetString823(), CallType.Get) - 1)

                        dr_newrow = arry_dat(p_int_i)(ChildrenIndex)(p_int_j)

                        Try
                            Txt_aoj_Kokyak1 = StringTable.DefaultText()
                            ' If the child's column 4 contains CachedText1480, only the part
                            ' before the first hyphen is kept. Otherwise a value longer than 3
                            ' characters is cut to its first three characters, so ABCDE becomes
                            ' ABC, and shorter values are kept whole. This shortened form goes
                            ' only to the sheet; the text line gets the raw value.
                            If dr_newrow(4).ToString.IndexOf(StringTable.CachedText1480()) >= 0 Then
                                Txt_aoj_Kokyak1 = dr_newrow(4).ToString.Split("-"c)(0)
                            ElseIf dr_newrow(4).ToString.Length > 3 Then
                                Txt_aoj_Kokyak1 = Mid(dr_newrow(4).ToString, 1, 3)
                            Else
                                Txt_aoj_Kokyak1 = dr_newrow(4).ToString
                            End If
                        Catch
                        End Try

                        Try
                            ' Child columns 21, 20, 19 and 22 are formatted in that order with
                            ' GetText16357, joined with CachedString570, and followed by a literal
                            ' 0.
                            Txt_aoj_Uri_Nendo = ReportHelpers.FormatNumberValue(dr_newrow(21), StringTable.GetText16357()) & StringTable.CachedString570() &
                                                ReportHelpers.FormatNumberValue(dr_newrow(20), StringTable.GetText16357()) & StringTable.CachedString570() &
                                                ReportHelpers.FormatNumberValue(dr_newrow(19), StringTable.GetText16357()) & StringTable.CachedString570() &
                                                ReportHelpers.FormatNumberValue(dr_newrow(22), StringTable.GetText16357()) & StringTable.CachedString570() & 0
                        Catch
                        End Try

                        ' Each cell value is set through the late-bound property named by
                        ' CellValueName, with the column chosen by a StringTable key. Only the
                        ' writes at columns GetText3650 and GetText16407 have their own Try. Any
                        ' other failing write jumps to the Catch after the loops, which skips all
                        ' remaining rows and the final append, leaving the text file with only
                        ' Sw_Txt.
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.CachedText1436()), StringTable.CellValueName(), CallType.Let, Txt_aoj_siNo0)
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetColumnKey2()), StringTable.CellValueName(), CallType.Let, Txt_aoj_siNo)
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.CachedString700()), StringTable.CellValueName(), CallType.Let, Txt_aoj_KokNo)
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.LazyString2010()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(1))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.CachedText1434()), StringTable.CellValueName(), CallType.Let, Txt_aoj_Juc_cls)
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.CachedText1208()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(ColumnReference))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetColumnKey7()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(8))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetColumnKey8()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(7))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetString3807()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(9))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetColumnKey10()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(10))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetColumnKey11()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(11))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.CachedText1209()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(12))
                        Try
                            ' ToString on a Nothing value throws, so this write is guarded and a
                            ' missing column 13 leaves the cell empty instead of ending the
                            ' export.
                            CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetText3650()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(13).ToString.ToUpper.Trim)
                        Catch
                        End Try
                        ' Unlike the column 13 write, this conversion is unguarded, so a Nothing
                        ' in ColumnRevision ends the row loop. The same applies to columns 21 and
                        ' ColumnWeight below.
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetString1102()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(ColumnRevision).ToString.ToUpper.Trim)
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.LazyString2147()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(16))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.CachedText1210()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(15))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetText3649()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(17))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.CachedText1438()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(18))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.CachedText1437()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(19))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.CachedText1416()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(20))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.CachedText1211()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(21).ToString.ToUpper.Trim)
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.CachedText1442()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(ColumnWeight).ToString.ToUpper.Trim)
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.LazyString2145()), StringTable.CellValueName(), CallType.Let, dr_newrow(3))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetColumnKey23()), StringTable.CellValueName(), CallType.Let, dr_newrow(23))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetString1018()), StringTable.CellValueName(), CallType.Let, dr_newrow(2))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetText16398()), StringTable.CellValueName(), CallType.Let, Txt_aoj_Kokyak1)
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetString13969()), StringTable.CellValueName(), CallType.Let, dr_newrow(5))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetText16399()), StringTable.CellValueName(), CallType.Let, dr_newrow(8))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetText16400()), StringTable.CellValueName(), CallType.Let, Txt_aoj_Uri_Nendo)
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetString13970()), StringTable.CellValueName(), CallType.Let, dr_newrow(10))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetString13971()), StringTable.CellValueName(), CallType.Let, dr_newrow(11))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetString13972()), StringTable.CellValueName(), CallType.Let, dr_newrow(9))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetString13973()), StringTable.CellValueName(), CallType.Let, dr_newrow(12))
                        ' A constant 0 is written here, matching the 0 field in the text line.
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetString13974()), StringTable.CellValueName(), CallType.Let, 0)
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetString13975()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(ArchiveColumn))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetString13977()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(23))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetText16401()), StringTable.CellValueName(), CallType.Let, Txt_aoj_Uri_Price)
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetStringSlot2484()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(ColumnDateA))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetString3894()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(ColumnDateB))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetText16402()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(ColumnNote))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetText16403()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(ColumnUnit))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetText16404()), StringTable.CellValueName(), CallType.Let, Txt_aoj_shr)
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetText16405()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(ColumnOwner))
                        CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetText16406()), StringTable.CellValueName(), CallType.Let, Txt_aoj_Kokyak2)
                        Try
                            CallByName(obj_aoj_Worksheet.Cells(p_int_row, StringTable.GetText16407()), StringTable.CellValueName(), CallType.Let, arry_dat(p_int_i)(ColumnDetail))
                        Catch
                        End Try

                        Try
                            ' The text line repeats the sheet values in the same column order.
                            ' Each field is followed by GetString1076, and the last is followed by
                            ' CachedText1528. Columns 13, ColumnRevision, 21 and ColumnWeight are
                            ' written raw here, without the upper-casing and trimming used for the
                            ' sheet.
                            str_csv_ALL += Txt_aoj_siNo0 & StringTable.GetString1076()
                            str_csv_ALL += Txt_aoj_siNo & StringTable.GetString1076()
                            str_csv_ALL += Txt_aoj_KokNo & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(1) & StringTable.GetString1076()
                            str_csv_ALL += Txt_aoj_Juc_cls & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(ColumnReference) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(8) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(7) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(9) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(10) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(11) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(12) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(13) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(ColumnRevision) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(16) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(15) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(17) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(18) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(19) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(20) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(21) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(ColumnWeight) & StringTable.GetString1076()
                            str_csv_ALL += dr_newrow(3) & StringTable.GetString1076()
                            str_csv_ALL += dr_newrow(23) & StringTable.GetString1076()
                            str_csv_ALL += dr_newrow(2) & StringTable.GetString1076()
                            str_csv_ALL += dr_newrow(4) & StringTable.GetString1076()
                            str_csv_ALL += dr_newrow(5) & StringTable.GetString1076()
                            str_csv_ALL += dr_newrow(8) & StringTable.GetString1076()
                            str_csv_ALL += Txt_aoj_Uri_Nendo & StringTable.GetString1076()
                            str_csv_ALL += dr_newrow(10) & StringTable.GetString1076()
                            str_csv_ALL += dr_newrow(11) & StringTable.GetString1076()
                            str_csv_ALL += dr_newrow(9) & StringTable.GetString1076()
                            str_csv_ALL += dr_newrow(12) & StringTable.GetString1076()
                            str_csv_ALL += 0 & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(ArchiveColumn) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(23) & StringTable.GetString1076()
                            str_csv_ALL += Txt_aoj_Uri_Price & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(ColumnDateA) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(ColumnDateB) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(ColumnNote) & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(ColumnUnit) & StringTable.GetString1076()
                            str_csv_ALL += Txt_aoj_shr & StringTable.GetString1076()
                            str_csv_ALL += arry_dat(p_int_i)(ColumnOwner) & StringTable.GetString1076()
                            ' If reading ColumnDetail throws, Txt_aoj_Kokyak2 and its separator
                            ' have already been added but the CachedText1528 terminator has not.
                            ' The next child's fields then continue on the same line.
                            Try
                                str_csv_ALL += Txt_aoj_Kokyak2 & StringTable.GetString1076()
                                str_csv_ALL += arry_dat(p_int_i)(ColumnDetail) & StringTable.CachedText1528()
                            Catch
                            End Try
                        Catch
                        End Try

                        ' The row advances only after a child's writes succeed; an unguarded write
                        ' failure leaves the loops before reaching this point.
                        p_int_row += 1
                    Next
                Next

                ' All accumulated lines are appended in one write after Sw_Txt. This line is not
                ' reached if the row loop was aborted.
                My.Computer.FileSystem.WriteAllText(DataHelpers.G_kdir & StringTable.GetText16388() & str_sheetnm & StringTable.GetCachedString2867(), str_csv_ALL, True)

            Catch
                ' Err.Description and Err.Source describe the exception caught here, and the
                ' source is used as the message box title.
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try

        Catch ex As Exception

        Finally

            ' The workbook is saved before Close(False), so passing False only avoids a save
            ' prompt and does not discard the filled rows. Workbooks.Close then closes any other
            ' open workbooks.
            If IsNothing(obj_aoj_Workbook) = False Then
                'EXCELファイルを閉じる(保存)
                obj_aoj_Workbook.Save()
                obj_aoj_Workbook.Close(False)
                obj_aoj_Workbooks.Close()

            End If
            ' Quit runs before the COM references are released, so Excel is told to exit while the
            ' references are still valid.
            If IsNothing(obj_aoj_Application) = False Then
                'アプリケーションを閉じる
                obj_aoj_Application.Quit()
            End If
            ' References are released from the innermost object to the outermost. The worksheet
            ' can be Nothing if the sheet lookup failed.
            If IsNothing(obj_aoj_Worksheet) = False Then
                System.Runtime.InteropServices.Marshal.ReleaseComObject(obj_aoj_Worksheet)
            End If
            If IsNothing(obj_aoj_Workbook) = False Then
                System.Runtime.InteropServices.Marshal.ReleaseComObject(obj_aoj_Workbook)
            End If
            If IsNothing(obj_aoj_Workbooks) = False Then
                System.Runtime.InteropServices.Marshal.ReleaseComObject(obj_aoj_Workbooks)
            End If
            If IsNothing(obj_aoj_Application) = False Then
                System.Runtime.InteropServices.Marshal.ReleaseComObject(obj_aoj_Application)
            End If
            ' Forcing collection and waiting for finalizers clears any remaining runtime-callable
            ' wrappers, letting the Excel process exit after Quit.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try

        ' The progress form is closed after both normal completion and errors caught above, but
        ' not after the early return when Excel could not open the copy.
        My.Forms.B_prg.Close()

        ' The path of the working copy is returned even if row writing stopped part way, so a
        ' non-empty result does not mean every row was exported.
        Return str_xlsctrl_pass

    End Function


End Module
End Namespace
