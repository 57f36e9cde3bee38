' Builds a report workbook. Excel is started through COM interop and a template workbook is
' opened. When TAFlag equals AISDATA, the first worksheet is filled section by section from the
' TISAISMast and TISAISDet tables, read over OleDb. All layout is driven by one running row
' counter, SRowNo: every heading, header row and data row takes the next row, so the sheet is
' written strictly top to bottom in the order the code visits it. Three sections nest a detail
' table, picked by InfCode, under each master row, while the payment, demand and refund sections
' write flat rows read straight from the detail table. The sheet is then saved under REPORTPATH
' with CmpPAN in its name, Excel is quit, and the saved path is passed to ViewExcelFile.
#Region " IMPORTS "
Imports System.IO
Imports My.Resources
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.PhantomJS
Imports OpenQA.Selenium.Support.UI
Imports ValriLio.General
Imports ValriLio.Tool

#End Region

Namespace ValriLio
Partial Public Class FrmTISAIS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Errors are handled in layers. The outer Try catches failures such as Excel not starting.
    ''' Each section pass has its own Try, so one failing section shows a message and the others
    ''' still run. Each master row and each detail row also has its own Try. Saving has a separate
    ''' Try that still closes the workbook and quits Excel when the save throws.
    ''' </summary>
    Private Sub btnExcelRep_Click(sender As Object, e As EventArgs) Handles btnExcelRep.Click
        ' Declared outside the Try and set to Nothing so the outer Catch can tell whether the
        ' Excel application was ever created. If the New below throws, WB stays Nothing and no
        ' Quit is attempted.
        Dim WB As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            'CREATE A NEW WORKBOOK
            WB = New Microsoft.Office.Interop.Excel.Application
            ' The workbook and sheet references are set only after the template opens. The save
            ' block at the end uses both, and its Catch tolerates WBN failing to close.
            Dim WBN As Microsoft.Office.Interop.Excel.Workbook = Nothing
            Dim WSN As Microsoft.Office.Interop.Excel.Worksheet = Nothing
            ' Next worksheet row to use. Every block increments it before writing, so between
            ' writes it names the last row used. The title goes in row 1, and the first section
            ' heading lands in row 3, which leaves row 2 blank.
            Dim SRowNo As Integer = 1
            ' Section title for the current loop pass. It is set at the top of each iteration,
            ' shown in the progress label and written as that section's merged heading.
            Dim QHead As String = ""
            ' This command and reader are reused by every detail and flat-section query. Each
            ' branch hands them to DisposeCmd before the next branch assigns them again.
            Dim OLecmd As OleDb.OleDbCommand
            Dim OLedr As OleDb.OleDbDataReader
            ' VB's RGB puts red in the low byte, which is the order Excel's Color properties
            ' expect, so these integers can go straight into Font.Color and Interior.Color.
            ' DARedFont is built from red 57, green 76, blue 238 and colours header text.
            ' DAGryBcol is a light grey that fills headings and header rows.
            Dim DARedFont As Integer = RGB(57, 76, 238)
            Dim DAGryBcol As Integer = RGB(224, 224, 224)
            ' Output path is the report folder, then AIS_, the CmpPAN value and .XLS. There is one
            ' file per CmpPAN value, so a later run for the same value replaces the earlier
            ' report, because the old file is deleted before saving.
            Dim SFlName As String = REPORTPATH & "\AIS_" & CmpPAN & ".XLS"


            ' If the template fails to open, a message is shown, Excel is quit and the report
            ' stops.
            Try
                ' A freshly created Excel instance has no open workbooks, so this template becomes
                ' Workbooks(1) below. The template's own content stays; only the cells this
                ' handler writes change.
                WB.Workbooks.Open(BLANKXLSPATH & "\REPORT.xls")
            Catch
                MsgBox("XLS File Open Error !" & Err.Description, MsgBoxStyle.Information)
                WB.Quit()
                Exit Sub
            End Try

            ' Workbooks(1) is the template just opened. All output goes to its first worksheet; no
            ' other sheet is touched.
            WBN = WB.Workbooks(1)
            ' Turning off CheckCompatibility stops Excel from showing its compatibility checker
            ' when the workbook is saved in the older .xls format. That dialog would otherwise
            ' hold up the automated save.
            WBN.CheckCompatibility = False
            WSN = WBN.Worksheets(1)


            ' Only the AISDATA mode writes rows. For any other TAFlag this block is skipped and
            ' the template is saved under the report name unchanged, without even the title in A1.
            If TAFlag = AISDATA Then
                ' Title goes in A1. SRowNo then becomes 2, and row 2 stays empty because each
                ' section increments again before writing its heading.
                WSN.Cells(SRowNo, "A").value2 = "ANNUAL INFORMATION STATEMENT (AIS)"
                SRowNo += 1

                ' Guards the progress form and the whole section loop. An error that escapes the
                ' per-section Try, for example from ShowPrgsForm, skips the remaining sections,
                ' but execution still falls through to the save further down.
                Try
                    PrgBar.ShowPrgsForm("")
                    ' The bar's top value is set to the last section code, AIS_OTHERINFO, with a
                    ' step of one, and ShowProgress is called once per section pass.
                    PrgBar.ProgressBar1.Maximum = AIS_OTHERINFO
                    PrgBar.ProgressBar1.Step = 1

                    ' Visits every section code from AIS_TDSTCS through AIS_OTHERINFO in ascending
                    ' order, so sections appear in the sheet in the order of their code values. A
                    ' section with no rows leaves nothing in the sheet, not even its heading.
                    For OMFlag As Integer = AIS_TDSTCS To AIS_OTHERINFO
                        Try
                            ' Heading text by section code. AIS_TDSTCS, AIS_SFT,
                            ' AIS_PAYMENTOFTAXES, AIS_DEMAND and AIS_REFUND each get their own
                            ' title. Any other code, AIS_OTHERINFO included, falls through to
                            ' OTHER DETAIL. For example, on the AIS_REFUND pass the first four
                            ' tests fail, the fifth matches, and QHead is REFUND DETAIL.
                            QHead = IIf(OMFlag = AIS_TDSTCS, "TDS/TCS DETAIL", IIf(OMFlag = AIS_SFT, "SFT DETAIL", IIf(OMFlag = AIS_PAYMENTOFTAXES, "PAYMENT OF TAXES DETAIL", IIf(OMFlag = AIS_DEMAND, "DEMAND DETAIL", IIf(OMFlag = AIS_REFUND, "REFUND DETAIL", "OTHER DETAIL")))))

                            PrgBar.ShowProgress()
                            ' Refresh repaints the label right away. The whole loop runs inside
                            ' this click handler on the UI thread, so without the explicit repaint
                            ' the new text would not show until the handler returns.
                            PrgBar.lblWait.Text = "PLEASE WAIT ...GENERATING " & QHead & " ..."
                            PrgBar.lblWait.Refresh()
                            ' There are two layouts. The first case reads master rows from
                            ' TISAISMast and nests a detail table under each one. The other three
                            ' cases read flat rows from TISAISDet, filtered by the same year,
                            ' assessee, TAFlag and section code.
                            Select Case OMFlag
                                Case AIS_TDSTCS, AIS_SFT, AIS_OTHERINFO
                                    ' Master query for this section. The filter values are joined
                                    ' into the SQL text without quotes, so AssYear, AssId, TAFlag
                                    ' and OMFlag must each format as a bare numeric literal. No
                                    ' query in this handler has an ORDER BY, so rows are written
                                    ' in whatever order the provider returns them. The command and
                                    ' reader live in the shared structCQ, whose Con also serves
                                    ' every detail query.
                                    structCQ.Cmd = New OleDb.OleDbCommand("SELECT InfCate,InfCode,InfDesc,InfSrc,ICount,ProcVal,InfCateCd,DeriVal,Tabid FROM TISAISMast WHERE CYEAR=" & AssYear & " AND ASSID=" & AssId & " AND TAFlag=" & TAFlag & " AND OptFlag=" & OMFlag, structCQ.Con)
                                    structCQ.Dr = structCQ.Cmd.ExecuteReader
                                    ' Read is called once before the HasRows test, so the reader
                                    ' already sits on the first row when the Do body runs. The
                                    ' Loop While Read at the bottom then advances, giving each row
                                    ' exactly one pass.
                                    structCQ.Dr.Read()
                                    ' An empty master result writes nothing for this section: no
                                    ' heading and no header row.
                                    If structCQ.Dr.HasRows Then
                                        SRowNo += 1
                                        WSN.Cells(SRowNo, "A").value2 = QHead

                                        ' The heading text sits in column A and is merged across A
                                        ' to H to match the eight master columns. Bold and the
                                        ' grey fill are applied to the same two-corner range.
                                        WSN.Cells.Range("A" & SRowNo, "H" & SRowNo).Font.Bold = True
                                        WSN.Cells.Range("A" & SRowNo, "H" & SRowNo).Merge()
                                        WSN.Cells.Range("A" & SRowNo, "H" & SRowNo).Interior.Color = DAGryBcol

                                        ' One pass per master row. Each pass writes its own copy
                                        ' of the eight-column master header, then the master data
                                        ' row, then the detail table chosen by section and
                                        ' InfCode, then one blank row. Trace: heading at row 3,
                                        ' master header at row 4, master data at row 5, detail
                                        ' header at row 6, two detail rows at 7 and 8. SRowNo then
                                        ' moves to 9, which stays blank, and the next master
                                        ' header lands on row 10.
                                        Do
                                            Try
                                                If structCQ.Dr.HasRows Then
                                                    ' The master header row is repeated for every master
                                                    ' row rather than written once per section, so each
                                                    ' master entry carries its own labels.
                                                    SRowNo += 1
                                                    WSN.Cells(SRowNo, "A").value2 = "Information Category"
                                                    WSN.Cells(SRowNo, "B").value2 = "Information Code"
                                                    WSN.Cells(SRowNo, "C").value2 = "Information Description"
                                                    WSN.Cells(SRowNo, "D").value2 = "Information Source"
                                                    WSN.Cells(SRowNo, "E").value2 = "Count"
                                                    WSN.Cells(SRowNo, "F").value2 = "Amount"
                                                    WSN.Cells(SRowNo, "G").value2 = "Information Category Code"
                                                    WSN.Cells(SRowNo, "H").value2 = "Derived Amount"

                                                    ' Header rows are coloured with DARedFont text on
                                                    ' the grey fill. Unlike the section heading, they
                                                    ' are neither bold nor merged.
                                                    WSN.Cells.Range("A" & SRowNo, "H" & SRowNo).Font.Color = DARedFont
                                                    WSN.Cells.Range("A" & SRowNo, "H" & SRowNo).Interior.Color = DAGryBcol

                                                    ' Master data row. Every field goes in as text
                                                    ' through ToString, so a DBNull field becomes an
                                                    ' empty cell instead of raising an error.
                                                    SRowNo += 1
                                                    WSN.Cells(SRowNo, "A").value2 = structCQ.Dr("InfCate").ToString
                                                    WSN.Cells(SRowNo, "B").value2 = structCQ.Dr("InfCode").ToString
                                                    WSN.Cells(SRowNo, "C").value2 = structCQ.Dr("InfDesc").ToString
                                                    WSN.Cells(SRowNo, "D").value2 = structCQ.Dr("InfSrc").ToString
                                                    WSN.Cells(SRowNo, "E").value2 = structCQ.Dr("ICount").ToString
                                                    WSN.Cells(SRowNo, "F").value2 = structCQ.Dr("ProcVal").ToString
                                                    WSN.Cells(SRowNo, "G").value2 = structCQ.Dr("InfCateCd").ToString
                                                    WSN.Cells(SRowNo, "H").value2 = structCQ.Dr("DeriVal").ToString

                                                    'MASTER TABLE ID
                                                    MTabid = CInt(structCQ.Dr("TABID"))

                                                    ' The TABID stored in MTabid just above is the only
                                                    ' filter the detail queries use; MTabid is not
                                                    ' declared in this method. If TABID is DBNull, CInt
                                                    ' throws and the master-row Catch shows the message.
                                                    ' That master row then keeps the cells already
                                                    ' written but gets no detail table and no blank row
                                                    ' after it.
                                                    Select Case OMFlag
                                                        Case AIS_TDSTCS
                                                            ' TDS/TCS details are fetched for every master row
                                                            ' of this section, whatever its InfCode. The detail
                                                            ' reader is opened on structCQ.Con while the master
                                                            ' reader structCQ.Dr is still open, so the
                                                            ' connection must accept a second open reader.
                                                            OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,InfSrc,RepVal,ProcVal,DeriVal,AmtDesc,T1,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                            OLedr = OLecmd.ExecuteReader()
                                                            ' Same read-first pattern as the master reader. With
                                                            ' no detail rows, no detail header is written, but
                                                            ' the command and reader still reach DisposeCmd
                                                            ' below.
                                                            OLedr.Read()
                                                            If OLedr.HasRows Then
                                                                SRowNo += 1
                                                                WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                WSN.Cells(SRowNo, "B").value2 = "Quarter"
                                                                WSN.Cells(SRowNo, "C").value2 = "Date of Payment/Credit"
                                                                WSN.Cells(SRowNo, "D").value2 = "Amount Paid/Credited"
                                                                WSN.Cells(SRowNo, "E").value2 = "Tax Deducted"
                                                                WSN.Cells(SRowNo, "F").value2 = "Tax Deposited"
                                                                WSN.Cells(SRowNo, "G").value2 = "Status"
                                                                WSN.Cells(SRowNo, "H").value2 = "Feedback"

                                                                ' Detail headers use the same colouring as master
                                                                ' headers, but only across the layout's own width.
                                                                ' That is A to H here; each later layout sets the
                                                                ' range's end to its own last header letter.
                                                                WSN.Cells.Range("A" & SRowNo, "H" & SRowNo).Font.Color = DARedFont
                                                                WSN.Cells.Range("A" & SRowNo, "H" & SRowNo).Interior.Color = DAGryBcol

                                                                Do
                                                                    Try
                                                                        ' Each detail row has its own empty Catch, so a row
                                                                        ' whose field access throws is skipped without a
                                                                        ' message. If the error comes after SRowNo was
                                                                        ' incremented, that sheet row stays partly filled or
                                                                        ' empty, and the next row goes below it.
                                                                        If OLedr.HasRows Then
                                                                            SRowNo = SRowNo + 1
                                                                            ' The leading apostrophe makes Excel store PartNM as
                                                                            ' text, so values that look like numbers or dates
                                                                            ' keep their exact characters, such as leading
                                                                            ' zeros. Only column A gets this prefix; other
                                                                            ' columns receive plain strings that Excel may
                                                                            ' convert on entry.
                                                                            WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                            ' Headers and fields pair by position, not by name.
                                                                            ' Quarter is filled from InfDesc, Date of
                                                                            ' Payment/Credit from InfSrc, the three amounts from
                                                                            ' RepVal, ProcVal and DeriVal, and Status and
                                                                            ' Feedback from AmtDesc and T1.
                                                                            WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                                            WSN.Cells(SRowNo, "C").value2 = OLedr("InfSrc").ToString
                                                                            WSN.Cells(SRowNo, "D").value2 = OLedr("RepVal").ToString
                                                                            WSN.Cells(SRowNo, "E").value2 = OLedr("ProcVal").ToString
                                                                            WSN.Cells(SRowNo, "F").value2 = OLedr("DeriVal").ToString
                                                                            WSN.Cells(SRowNo, "G").value2 = OLedr("AmtDesc").ToString
                                                                            WSN.Cells(SRowNo, "H").value2 = OLedr("T1").ToString
                                                                        End If
                                                                    Catch
                                                                    End Try
                                                                Loop While OLedr.Read()
                                                            End If
                                                            ' Placed after the If, so the command and reader go
                                                            ' to DisposeCmd whether or not detail rows were
                                                            ' found.
                                                            Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                        Case AIS_SFT
                                                            ' SFT master rows get a detail table only when
                                                            ' InfCode matches one of the cases below as a whole
                                                            ' string. There is no Case Else, so any other code
                                                            ' leaves the master row with just its blank
                                                            ' separator row.
                                                            Select Case structCQ.Dr("InfCode").ToString
                                                                ' Three codes share this six-column layout. The two
                                                                ' gross amount columns come from RepVal and ProcVal,
                                                                ' Status from InfSrc and Feedback from AmtDesc. The
                                                                ' coloured header spans A to F only.
                                                                Case "SFT-005", "SFT-009", "SFT-010"
                                                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,RepVal,ProcVal,InfSrc,AmtDesc,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                                    OLedr = OLecmd.ExecuteReader()
                                                                    OLedr.Read()
                                                                    If OLedr.HasRows Then
                                                                        SRowNo = SRowNo + 1
                                                                        WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                        WSN.Cells(SRowNo, "B").value2 = "Reported On"
                                                                        WSN.Cells(SRowNo, "C").value2 = "Gross amount received from the person"
                                                                        WSN.Cells(SRowNo, "D").value2 = "Gross amount paid to the person"
                                                                        WSN.Cells(SRowNo, "E").value2 = "Status"
                                                                        WSN.Cells(SRowNo, "F").value2 = "Feedback"

                                                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Font.Color = DARedFont
                                                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Interior.Color = DAGryBcol

                                                                        Do
                                                                            Try
                                                                                If OLedr.HasRows Then
                                                                                    SRowNo = SRowNo + 1
                                                                                    WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("RepVal").ToString
                                                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("ProcVal").ToString
                                                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("InfSrc").ToString
                                                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("AmtDesc").ToString
                                                                                End If
                                                                            Catch
                                                                            End Try
                                                                        Loop While OLedr.Read()
                                                                    End If
                                                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                                ' Five-column layout. The dividend amount comes from
                                                                ' RepVal, then InfSrc goes under Status and AmtDesc
                                                                ' under Feedback.
                                                                Case "SFT-015"
                                                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,RepVal,InfSrc,AmtDesc,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                                    OLedr = OLecmd.ExecuteReader()
                                                                    OLedr.Read()
                                                                    If OLedr.HasRows Then
                                                                        SRowNo = SRowNo + 1
                                                                        WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                        WSN.Cells(SRowNo, "B").value2 = "Reported On"
                                                                        WSN.Cells(SRowNo, "C").value2 = "Dividend Amount"
                                                                        WSN.Cells(SRowNo, "D").value2 = "Status"
                                                                        WSN.Cells(SRowNo, "E").value2 = "Feedback"

                                                                        WSN.Cells.Range("A" & SRowNo, "E" & SRowNo).Font.Color = DARedFont
                                                                        WSN.Cells.Range("A" & SRowNo, "E" & SRowNo).Interior.Color = DAGryBcol

                                                                        Do
                                                                            Try
                                                                                If OLedr.HasRows Then
                                                                                    SRowNo = SRowNo + 1
                                                                                    WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("RepVal").ToString
                                                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("InfSrc").ToString
                                                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("AmtDesc").ToString
                                                                                End If
                                                                            Catch
                                                                            End Try
                                                                        Loop While OLedr.Read()
                                                                    End If
                                                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                                ' All four SFT-016 variants share one interest
                                                                ' layout. InfSrc supplies the account number,
                                                                ' AmtDesc the account type and RepVal the interest
                                                                ' amount, while T1 and T2 fill Status and Feedback.
                                                                Case "SFT-016(TD)", "SFT-016(RD)", "SFT-016(SB)", "SFT-016(OD)"
                                                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,InfSrc,AmtDesc,RepVal,T1,T2,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                                    OLedr = OLecmd.ExecuteReader()
                                                                    OLedr.Read()
                                                                    If OLedr.HasRows Then
                                                                        SRowNo = SRowNo + 1
                                                                        WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                        WSN.Cells(SRowNo, "B").value2 = "Reported On"
                                                                        WSN.Cells(SRowNo, "C").value2 = "Account Number"
                                                                        WSN.Cells(SRowNo, "D").value2 = "Account Type"
                                                                        WSN.Cells(SRowNo, "E").value2 = "Interest amount"
                                                                        WSN.Cells(SRowNo, "F").value2 = "Status"
                                                                        WSN.Cells(SRowNo, "G").value2 = "Feedback"

                                                                        WSN.Cells.Range("A" & SRowNo, "G" & SRowNo).Font.Color = DARedFont
                                                                        WSN.Cells.Range("A" & SRowNo, "G" & SRowNo).Interior.Color = DAGryBcol

                                                                        Do
                                                                            Try
                                                                                If OLedr.HasRows Then
                                                                                    SRowNo = SRowNo + 1
                                                                                    WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("InfSrc").ToString
                                                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("AmtDesc").ToString
                                                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("RepVal").ToString
                                                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("T1").ToString
                                                                                    WSN.Cells(SRowNo, "G").value2 = OLedr("T2").ToString
                                                                                End If
                                                                            Catch
                                                                            End Try
                                                                        Loop While OLedr.Read()
                                                                    End If
                                                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                                ' Widest of the SFT-17 layouts, columns A to P. T1
                                                                ' to T3 fill the three type columns; RepVal, ProcVal
                                                                ' and DeriVal fill quantity, unit price and
                                                                ' consideration; N1 to N4 fill the four cost and
                                                                ' value columns; and T4 and T5 close the row as
                                                                ' Status and Feedback.
                                                                Case "SFT-17-LES(M)"
                                                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,InfSrc,AmtDesc,T1,T2,T3,RepVal,ProcVal,DeriVal,N1,N2,N3,N4,T4,T5,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                                    OLedr = OLecmd.ExecuteReader()
                                                                    OLedr.Read()
                                                                    If OLedr.HasRows Then
                                                                        SRowNo = SRowNo + 1
                                                                        WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                        WSN.Cells(SRowNo, "B").value2 = "Date of Sale/Transfer"
                                                                        WSN.Cells(SRowNo, "C").value2 = "Security Name (Security Code)"
                                                                        WSN.Cells(SRowNo, "D").value2 = "Security Class"
                                                                        WSN.Cells(SRowNo, "E").value2 = "Debit Type"
                                                                        WSN.Cells(SRowNo, "F").value2 = "Credit Type"
                                                                        WSN.Cells(SRowNo, "G").value2 = "Asset Type"
                                                                        WSN.Cells(SRowNo, "H").value2 = "Quantity"
                                                                        WSN.Cells(SRowNo, "I").value2 = "Sale Price Per unit"
                                                                        WSN.Cells(SRowNo, "J").value2 = "Sales Consideration"
                                                                        WSN.Cells(SRowNo, "K").value2 = "Cost of Acquisition"
                                                                        WSN.Cells(SRowNo, "L").value2 = "Unit FMV"
                                                                        WSN.Cells(SRowNo, "M").value2 = "Fair Market Value"
                                                                        WSN.Cells(SRowNo, "N").value2 = "Indexed Cost of Acquisition"
                                                                        WSN.Cells(SRowNo, "O").value2 = "Status"
                                                                        WSN.Cells(SRowNo, "P").value2 = "Feedback"

                                                                        WSN.Cells.Range("A" & SRowNo, "P" & SRowNo).Font.Color = DARedFont
                                                                        WSN.Cells.Range("A" & SRowNo, "P" & SRowNo).Interior.Color = DAGryBcol

                                                                        Do
                                                                            Try
                                                                                If OLedr.HasRows Then
                                                                                    SRowNo = SRowNo + 1
                                                                                    WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("InfSrc").ToString
                                                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("AmtDesc").ToString
                                                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("T1").ToString
                                                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("T2").ToString
                                                                                    WSN.Cells(SRowNo, "G").value2 = OLedr("T3").ToString
                                                                                    WSN.Cells(SRowNo, "H").value2 = OLedr("RepVal").ToString
                                                                                    WSN.Cells(SRowNo, "I").value2 = OLedr("ProcVal").ToString
                                                                                    WSN.Cells(SRowNo, "J").value2 = OLedr("DeriVal").ToString
                                                                                    WSN.Cells(SRowNo, "K").value2 = OLedr("N1").ToString
                                                                                    WSN.Cells(SRowNo, "L").value2 = OLedr("N2").ToString
                                                                                    WSN.Cells(SRowNo, "M").value2 = OLedr("N3").ToString
                                                                                    WSN.Cells(SRowNo, "N").value2 = OLedr("N4").ToString
                                                                                    WSN.Cells(SRowNo, "O").value2 = OLedr("T4").ToString
                                                                                    WSN.Cells(SRowNo, "P").value2 = OLedr("T5").ToString
                                                                                End If
                                                                            Catch
                                                                            End Try
                                                                        Loop While OLedr.Read()
                                                                    End If
                                                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                                ' Two codes share a twelve-column transfer layout, A
                                                                ' to L. The SELECT order matches the write order,
                                                                ' with N1 under Consideration and T3 and T4 under
                                                                ' Status and Feedback.
                                                                Case "SFT-17-LES(OC)", "SFT-012"
                                                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,InfSrc,AmtDesc,T1,T2,RepVal,ProcVal,DeriVal,N1,T3,T4,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                                    OLedr = OLecmd.ExecuteReader()
                                                                    OLedr.Read()
                                                                    If OLedr.HasRows Then
                                                                        SRowNo = SRowNo + 1
                                                                        WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                        WSN.Cells(SRowNo, "B").value2 = "Transferor Name (PAN)"
                                                                        WSN.Cells(SRowNo, "C").value2 = "Date of Transfer"
                                                                        WSN.Cells(SRowNo, "D").value2 = "Nature of Transfer"
                                                                        WSN.Cells(SRowNo, "E").value2 = "Security Name (Security Code)"
                                                                        WSN.Cells(SRowNo, "F").value2 = "Security Class"
                                                                        WSN.Cells(SRowNo, "G").value2 = "Quantity Transferred"
                                                                        WSN.Cells(SRowNo, "H").value2 = "EOD Price per Unit"
                                                                        WSN.Cells(SRowNo, "I").value2 = "End of the Day Value"
                                                                        WSN.Cells(SRowNo, "J").value2 = "Consideration"
                                                                        WSN.Cells(SRowNo, "K").value2 = "Status"
                                                                        WSN.Cells(SRowNo, "L").value2 = "Feedback"

                                                                        WSN.Cells.Range("A" & SRowNo, "L" & SRowNo).Font.Color = DARedFont
                                                                        WSN.Cells.Range("A" & SRowNo, "L" & SRowNo).Interior.Color = DAGryBcol

                                                                        Do
                                                                            Try
                                                                                If OLedr.HasRows Then
                                                                                    SRowNo = SRowNo + 1
                                                                                    WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("InfSrc").ToString
                                                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("AmtDesc").ToString
                                                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("T1").ToString
                                                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("T2").ToString
                                                                                    WSN.Cells(SRowNo, "G").value2 = OLedr("RepVal").ToString
                                                                                    WSN.Cells(SRowNo, "H").value2 = OLedr("ProcVal").ToString
                                                                                    WSN.Cells(SRowNo, "I").value2 = OLedr("DeriVal").ToString
                                                                                    WSN.Cells(SRowNo, "J").value2 = OLedr("N1").ToString
                                                                                    WSN.Cells(SRowNo, "K").value2 = OLedr("T3").ToString
                                                                                    WSN.Cells(SRowNo, "L").value2 = OLedr("T4").ToString
                                                                                End If
                                                                            Catch
                                                                            End Try
                                                                        Loop While OLedr.Read()
                                                                    End If
                                                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                                ' Seven-column purchase layout. Market purchase and
                                                                ' market sales come from RepVal and ProcVal, and
                                                                ' AmtDesc and T1 close the row as Status and
                                                                ' Feedback.
                                                                Case "SFT-17(Pur)"
                                                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,InfSrc,RepVal,ProcVal,AmtDesc,T1,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                                    OLedr = OLecmd.ExecuteReader()
                                                                    OLedr.Read()
                                                                    If OLedr.HasRows Then
                                                                        SRowNo = SRowNo + 1
                                                                        WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                        WSN.Cells(SRowNo, "B").value2 = "Client ID"
                                                                        WSN.Cells(SRowNo, "C").value2 = "Holder Flag"
                                                                        WSN.Cells(SRowNo, "D").value2 = "Market Purchase"
                                                                        WSN.Cells(SRowNo, "E").value2 = "Market Sales"
                                                                        WSN.Cells(SRowNo, "F").value2 = "Status"
                                                                        WSN.Cells(SRowNo, "G").value2 = "Feedback"

                                                                        WSN.Cells.Range("A" & SRowNo, "G" & SRowNo).Font.Color = DARedFont
                                                                        WSN.Cells.Range("A" & SRowNo, "G" & SRowNo).Interior.Color = DAGryBcol

                                                                        Do
                                                                            Try
                                                                                If OLedr.HasRows Then
                                                                                    SRowNo = SRowNo + 1
                                                                                    WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("InfSrc").ToString
                                                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("RepVal").ToString
                                                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("ProcVal").ToString
                                                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("AmtDesc").ToString
                                                                                    WSN.Cells(SRowNo, "G").value2 = OLedr("T1").ToString
                                                                                End If
                                                                            Catch
                                                                            End Try
                                                                        Loop While OLedr.Read()
                                                                    End If
                                                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                                ' Two codes share this eighteen-column layout, A to
                                                                ' R. It is the SFT-17-LES(M) layout with an AMC
                                                                ' column from T6 inserted at B and an STT column
                                                                ' from N5 inserted before the cost columns, so every
                                                                ' later field sits one or two columns further right.
                                                                Case "SFT-18-EMF(M)", "SFT-18-OTU(M)"
                                                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,T6,InfDesc,InfSrc,AmtDesc,T1,T2,T3,RepVal,ProcVal,DeriVal,N5,N1,N2,N3,N4,T4,T5,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                                    OLedr = OLecmd.ExecuteReader()
                                                                    OLedr.Read()
                                                                    If OLedr.HasRows Then
                                                                        SRowNo = SRowNo + 1
                                                                        WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                        WSN.Cells(SRowNo, "B").value2 = "AMC Name (Code)"
                                                                        WSN.Cells(SRowNo, "C").value2 = "Date of Sale/Transfer"
                                                                        WSN.Cells(SRowNo, "D").value2 = "Security Name (Security Code)"
                                                                        WSN.Cells(SRowNo, "E").value2 = "Security Class"
                                                                        WSN.Cells(SRowNo, "F").value2 = "Debit Type"
                                                                        WSN.Cells(SRowNo, "G").value2 = "Credit Type"
                                                                        WSN.Cells(SRowNo, "H").value2 = "Asset Type"
                                                                        WSN.Cells(SRowNo, "I").value2 = "Quantity"
                                                                        WSN.Cells(SRowNo, "J").value2 = "Sale Price Per unit"
                                                                        WSN.Cells(SRowNo, "K").value2 = "Sales Consideration"
                                                                        WSN.Cells(SRowNo, "L").value2 = "STT"
                                                                        WSN.Cells(SRowNo, "M").value2 = "Cost of Acquisition"
                                                                        WSN.Cells(SRowNo, "N").value2 = "Unit FMV"
                                                                        WSN.Cells(SRowNo, "O").value2 = "Fair Market Value"
                                                                        WSN.Cells(SRowNo, "P").value2 = "Indexed Cost of Acquisition"
                                                                        WSN.Cells(SRowNo, "Q").value2 = "Status"
                                                                        WSN.Cells(SRowNo, "R").value2 = "Feedback"

                                                                        WSN.Cells.Range("A" & SRowNo, "R" & SRowNo).Font.Color = DARedFont
                                                                        WSN.Cells.Range("A" & SRowNo, "R" & SRowNo).Interior.Color = DAGryBcol

                                                                        Do
                                                                            Try
                                                                                If OLedr.HasRows Then
                                                                                    SRowNo = SRowNo + 1
                                                                                    WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("T6").ToString
                                                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("InfDesc").ToString
                                                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("InfSrc").ToString
                                                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("AmtDesc").ToString
                                                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("T1").ToString
                                                                                    WSN.Cells(SRowNo, "G").value2 = OLedr("T2").ToString
                                                                                    WSN.Cells(SRowNo, "H").value2 = OLedr("T3").ToString
                                                                                    WSN.Cells(SRowNo, "I").value2 = OLedr("RepVal").ToString
                                                                                    WSN.Cells(SRowNo, "J").value2 = OLedr("ProcVal").ToString
                                                                                    WSN.Cells(SRowNo, "K").value2 = OLedr("DeriVal").ToString
                                                                                    WSN.Cells(SRowNo, "L").value2 = OLedr("N5").ToString
                                                                                    WSN.Cells(SRowNo, "M").value2 = OLedr("N1").ToString
                                                                                    WSN.Cells(SRowNo, "N").value2 = OLedr("N2").ToString
                                                                                    WSN.Cells(SRowNo, "O").value2 = OLedr("N3").ToString
                                                                                    WSN.Cells(SRowNo, "P").value2 = OLedr("N4").ToString
                                                                                    WSN.Cells(SRowNo, "Q").value2 = OLedr("T4").ToString
                                                                                    WSN.Cells(SRowNo, "R").value2 = OLedr("T5").ToString
                                                                                End If
                                                                            Catch
                                                                            End Try
                                                                        Loop While OLedr.Read()
                                                                    End If
                                                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                                ' Same as the SFT-17(Pur) layout with an AMC column
                                                                ' from T2 added at C. That shifts the rest right by
                                                                ' one, ending at H, the same width as the master
                                                                ' rows.
                                                                Case "SFT-18(Pur)"
                                                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,T2,InfSrc,RepVal,ProcVal,AmtDesc,T1,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                                    OLedr = OLecmd.ExecuteReader()
                                                                    OLedr.Read()
                                                                    If OLedr.HasRows Then
                                                                        SRowNo = SRowNo + 1
                                                                        WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                        WSN.Cells(SRowNo, "B").value2 = "Client ID"
                                                                        WSN.Cells(SRowNo, "C").value2 = "AMC Name (Code)"
                                                                        WSN.Cells(SRowNo, "D").value2 = "Holder Flag"
                                                                        WSN.Cells(SRowNo, "E").value2 = "Total Purchase Amount"
                                                                        WSN.Cells(SRowNo, "F").value2 = "Total Sales Value"
                                                                        WSN.Cells(SRowNo, "G").value2 = "Status"
                                                                        WSN.Cells(SRowNo, "H").value2 = "Feedback"

                                                                        WSN.Cells.Range("A" & SRowNo, "H" & SRowNo).Font.Color = DARedFont
                                                                        WSN.Cells.Range("A" & SRowNo, "H" & SRowNo).Interior.Color = DAGryBcol

                                                                        Do
                                                                            Try
                                                                                If OLedr.HasRows Then
                                                                                    SRowNo = SRowNo + 1
                                                                                    WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("T2").ToString
                                                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("InfSrc").ToString
                                                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("RepVal").ToString
                                                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("ProcVal").ToString
                                                                                    WSN.Cells(SRowNo, "G").value2 = OLedr("AmtDesc").ToString
                                                                                    WSN.Cells(SRowNo, "H").value2 = OLedr("T1").ToString
                                                                                End If
                                                                            Catch
                                                                            End Try
                                                                        Loop While OLedr.Read()
                                                                    End If
                                                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                            End Select

                                                        Case AIS_OTHERINFO
                                                            ' Other-information master rows likewise get details
                                                            ' only for the four codes below. Every other InfCode
                                                            ' writes just the master row and the blank row after
                                                            ' it.
                                                            Select Case structCQ.Dr("InfCode").ToString
                                                                ' Six-column refund-interest layout. The assessment
                                                                ' year comes from InfDesc, refund and interest from
                                                                ' RepVal and ProcVal, and InfSrc and AmtDesc go
                                                                ' under Status and Feedback.
                                                                Case "INT-REF-001"
                                                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,RepVal,ProcVal,InfSrc,AmtDesc,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                                    OLedr = OLecmd.ExecuteReader()
                                                                    OLedr.Read()
                                                                    If OLedr.HasRows Then
                                                                        SRowNo = SRowNo + 1
                                                                        WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                        WSN.Cells(SRowNo, "B").value2 = "Assessment Year"
                                                                        WSN.Cells(SRowNo, "C").value2 = "Refund Amount"
                                                                        WSN.Cells(SRowNo, "D").value2 = "Interest Amount"
                                                                        WSN.Cells(SRowNo, "E").value2 = "Status"
                                                                        WSN.Cells(SRowNo, "F").value2 = "Feedback"

                                                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Font.Color = DARedFont
                                                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Interior.Color = DAGryBcol

                                                                        Do
                                                                            Try
                                                                                If OLedr.HasRows Then
                                                                                    SRowNo = SRowNo + 1
                                                                                    WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("RepVal").ToString
                                                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("ProcVal").ToString
                                                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("InfSrc").ToString
                                                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("AmtDesc").ToString
                                                                                End If
                                                                            Catch
                                                                            End Try
                                                                        Loop While OLedr.Read()
                                                                    End If
                                                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                                ' Nine-column salary layout, A to I. InfDesc and
                                                                ' InfSrc carry the employment start and end dates,
                                                                ' RepVal, ProcVal and DeriVal the three salary
                                                                ' components, N1 the gross salary, and AmtDesc and
                                                                ' T1 the Status and Feedback.
                                                                Case "TDS-Ann.II-SAL"
                                                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,InfSrc,RepVal,ProcVal,DeriVal,N1,AmtDesc,T1,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                                    OLedr = OLecmd.ExecuteReader()
                                                                    OLedr.Read()
                                                                    If OLedr.HasRows Then
                                                                        SRowNo = SRowNo + 1
                                                                        WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                        WSN.Cells(SRowNo, "B").value2 = "Employment Start Date"
                                                                        WSN.Cells(SRowNo, "C").value2 = "Employment End Date"
                                                                        WSN.Cells(SRowNo, "D").value2 = "Gross Salary u/s 17(1)"
                                                                        WSN.Cells(SRowNo, "E").value2 = "Value of perquisites u/s 17(2)"
                                                                        WSN.Cells(SRowNo, "F").value2 = "Profits in lieu of salary u/s 17(3)"
                                                                        WSN.Cells(SRowNo, "G").value2 = "Gross Salary"
                                                                        WSN.Cells(SRowNo, "H").value2 = "Status"
                                                                        WSN.Cells(SRowNo, "I").value2 = "Feedback"

                                                                        WSN.Cells.Range("A" & SRowNo, "I" & SRowNo).Font.Color = DARedFont
                                                                        WSN.Cells.Range("A" & SRowNo, "I" & SRowNo).Interior.Color = DAGryBcol

                                                                        Do
                                                                            Try
                                                                                If OLedr.HasRows Then
                                                                                    SRowNo = SRowNo + 1
                                                                                    WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("InfSrc").ToString
                                                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("RepVal").ToString
                                                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("ProcVal").ToString
                                                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("DeriVal").ToString
                                                                                    WSN.Cells(SRowNo, "G").value2 = OLedr("N1").ToString
                                                                                    WSN.Cells(SRowNo, "H").value2 = OLedr("AmtDesc").ToString
                                                                                    WSN.Cells(SRowNo, "I").value2 = OLedr("T1").ToString
                                                                                End If
                                                                            Catch
                                                                            End Try
                                                                        Loop While OLedr.Read()
                                                                    End If
                                                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                                ' Six-column layout ending in Status. GSTIN comes
                                                                ' from InfDesc, the return period from InfSrc, total
                                                                ' and taxable turnover from RepVal and ProcVal, and
                                                                ' AmtDesc fills Status.
                                                                Case "EXC-GSTR3B"
                                                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,InfSrc,RepVal,ProcVal,AmtDesc,T1,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                                    OLedr = OLecmd.ExecuteReader()
                                                                    OLedr.Read()
                                                                    If OLedr.HasRows Then
                                                                        SRowNo = SRowNo + 1
                                                                        WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                        WSN.Cells(SRowNo, "B").value2 = "GSTIN"
                                                                        WSN.Cells(SRowNo, "C").value2 = "Return Period"
                                                                        WSN.Cells(SRowNo, "D").value2 = "Total Turnover"
                                                                        WSN.Cells(SRowNo, "E").value2 = "Taxable Turnover"
                                                                        WSN.Cells(SRowNo, "F").value2 = "Status"

                                                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Font.Color = DARedFont
                                                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Interior.Color = DAGryBcol

                                                                        Do
                                                                            Try
                                                                                If OLedr.HasRows Then
                                                                                    SRowNo = SRowNo + 1
                                                                                    WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("InfSrc").ToString
                                                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("RepVal").ToString
                                                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("ProcVal").ToString
                                                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("AmtDesc").ToString
                                                                                End If
                                                                            Catch
                                                                            End Try
                                                                        Loop While OLedr.Read()
                                                                    End If
                                                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                                ' Six-column purchase layout. T2 fills the return
                                                                ' period in D, RepVal the purchase amount in E, and
                                                                ' AmtDesc goes under Status.
                                                                Case "EXC-GSTR1(P)"
                                                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,InfSrc,T2,RepVal,AmtDesc,T1,Tabid FROM TISAISDet WHERE MTabid=" & MTabid, structCQ.Con)
                                                                    OLedr = OLecmd.ExecuteReader()
                                                                    OLedr.Read()
                                                                    If OLedr.HasRows Then
                                                                        SRowNo = SRowNo + 1
                                                                        WSN.Cells(SRowNo, "A").value2 = "TSN"
                                                                        WSN.Cells(SRowNo, "B").value2 = "GSTIN"
                                                                        WSN.Cells(SRowNo, "C").value2 = "Supplier Name (GSTIN)"
                                                                        WSN.Cells(SRowNo, "D").value2 = "Return Period"
                                                                        WSN.Cells(SRowNo, "E").value2 = "Purchase from supplier"
                                                                        WSN.Cells(SRowNo, "F").value2 = "Status"

                                                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Font.Color = DARedFont
                                                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Interior.Color = DAGryBcol

                                                                        Do
                                                                            Try
                                                                                If OLedr.HasRows Then
                                                                                    SRowNo = SRowNo + 1
                                                                                    WSN.Cells(SRowNo, "A").value2 = "'" & OLedr("PartNM").ToString
                                                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("InfSrc").ToString
                                                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("T2").ToString
                                                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("RepVal").ToString
                                                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("AmtDesc").ToString
                                                                                End If
                                                                            Catch
                                                                            End Try
                                                                        Loop While OLedr.Read()
                                                                    End If
                                                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                                            End Select
                                                    End Select
                                                    ' Leaves one blank row under this master entry's
                                                    ' block. The next master pass increments again
                                                    ' before writing its header, so blocks are separated
                                                    ' by exactly one empty row. This line is skipped
                                                    ' when the master row's Try fails before reaching
                                                    ' it.
                                                    SRowNo += 1
                                                End If
                                            Catch
                                                ' A failure while writing one master row or its
                                                ' details shows the error text, and the loop moves
                                                ' on to the next master row. SRowNo keeps its
                                                ' current value, so the following block starts right
                                                ' after the last row actually written.
                                                MsgBox(Err.Description)
                                            End Try
                                        Loop While structCQ.Dr.Read()
                                    End If
                                    ' Runs whether or not the section had rows. It hands the
                                    ' master command and reader to DisposeCmd before the next
                                    ' section pass assigns structCQ.Cmd and structCQ.Dr again.
                                    Call DisposeCmd(structCQ.Cmd, structCQ.Dr, Nothing)


                                Case AIS_PAYMENTOFTAXES
                                    ' These three sections have no master rows. Their rows come
                                    ' straight from TISAISDet for this year, assessee, TAFlag and section code,
                                    ' and the heading is written only when there is at least one
                                    ' row.
                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,InfSrc,RepVal,ProcVal,DeriVal,N1,N2,AmtDesc,T1,Tabid FROM TISAISDet WHERE CYEAR=" & AssYear & " AND ASSID=" & AssId & " AND TAFlag=" & TAFlag & " AND OptFlag=" & OMFlag, structCQ.Con)
                                    OLedr = OLecmd.ExecuteReader()
                                    OLedr.Read()
                                    If OLedr.HasRows Then
                                        SRowNo = SRowNo + 1
                                        WSN.Cells(SRowNo, "A").value2 = QHead

                                        ' This section is ten columns wide, so its heading is
                                        ' merged across A to J rather than the eight master
                                        ' columns.
                                        WSN.Cells.Range("A" & SRowNo, "J" & SRowNo).Font.Bold = True
                                        WSN.Cells.Range("A" & SRowNo, "J" & SRowNo).Merge()
                                        WSN.Cells.Range("A" & SRowNo, "J" & SRowNo).Interior.Color = DAGryBcol

                                        SRowNo = SRowNo + 1
                                        ' Unlike the master-detail sections, the column header row
                                        ' here is written once for the whole section and followed
                                        ' directly by every matching row.
                                        WSN.Cells(SRowNo, "A").value2 = "A.Y."
                                        WSN.Cells(SRowNo, "B").value2 = "Major Head"
                                        WSN.Cells(SRowNo, "C").value2 = "Minor Head"
                                        WSN.Cells(SRowNo, "D").value2 = "Tax (A)"
                                        WSN.Cells(SRowNo, "E").value2 = "Surcharge (B)"
                                        WSN.Cells(SRowNo, "F").value2 = "Edu.Cess (C)"
                                        WSN.Cells(SRowNo, "G").value2 = "Others (D)"
                                        WSN.Cells(SRowNo, "H").value2 = "Total (A+B+C+D)"
                                        WSN.Cells(SRowNo, "I").value2 = "Date of deposite"
                                        WSN.Cells(SRowNo, "J").value2 = "Challan Identification No.(CIN)"

                                        WSN.Cells.Range("A" & SRowNo, "J" & SRowNo).Font.Color = DARedFont
                                        WSN.Cells.Range("A" & SRowNo, "J" & SRowNo).Interior.Color = DAGryBcol

                                        Do
                                            Try
                                                If OLedr.HasRows Then
                                                    SRowNo = SRowNo + 1
                                                    ' Fields pair with headers by position. PartNM is
                                                    ' the A.Y.; RepVal, ProcVal, DeriVal and N1 are tax,
                                                    ' surcharge, cess and others; N2 is the total;
                                                    ' AmtDesc and T1 carry the deposit date and challan
                                                    ' number. Column A has no apostrophe here, so an
                                                    ' A.Y. that looks numeric may be converted by Excel.
                                                    WSN.Cells(SRowNo, "A").value2 = OLedr("PartNM").ToString
                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("InfSrc").ToString
                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("RepVal").ToString
                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("ProcVal").ToString
                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("DeriVal").ToString
                                                    WSN.Cells(SRowNo, "G").value2 = OLedr("N1").ToString
                                                    WSN.Cells(SRowNo, "H").value2 = OLedr("N2").ToString
                                                    WSN.Cells(SRowNo, "I").value2 = OLedr("AmtDesc").ToString
                                                    WSN.Cells(SRowNo, "J").value2 = OLedr("T1").ToString
                                                End If
                                            Catch
                                            End Try
                                        Loop While OLedr.Read()
                                        ' Leaves one blank row after the section. For example, a
                                        ' last data row of 20 sets SRowNo to 21, and the next
                                        ' section's heading increments again to land on row 22.
                                        SRowNo = SRowNo + 1
                                    End If
                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                ' Demand section, same flat pattern over six columns. The heading
                                ' merges A to F, and PartNM, InfDesc, InfSrc, RepVal, ProcVal and
                                ' AmtDesc fill A.Y., raised by, section code, demand amount,
                                ' interest amount and Status in that order.
                                Case AIS_DEMAND
                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,InfSrc,RepVal,ProcVal,AmtDesc,Tabid FROM TISAISDet WHERE CYEAR=" & AssYear & " AND ASSID=" & AssId & " AND TAFlag=" & TAFlag & " AND OptFlag=" & OMFlag, structCQ.Con)
                                    OLedr = OLecmd.ExecuteReader()
                                    OLedr.Read()
                                    If OLedr.HasRows Then
                                        SRowNo = SRowNo + 1
                                        WSN.Cells(SRowNo, "A").value2 = QHead

                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Font.Bold = True
                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Merge()
                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Interior.Color = DAGryBcol

                                        SRowNo = SRowNo + 1
                                        WSN.Cells(SRowNo, "A").value2 = "A.Y."
                                        WSN.Cells(SRowNo, "B").value2 = "Demand raised by"
                                        WSN.Cells(SRowNo, "C").value2 = "Section code"
                                        WSN.Cells(SRowNo, "D").value2 = "Demand Amount"
                                        WSN.Cells(SRowNo, "E").value2 = "Interest Amount"
                                        WSN.Cells(SRowNo, "F").value2 = "Status"

                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Font.Color = DARedFont
                                        WSN.Cells.Range("A" & SRowNo, "F" & SRowNo).Interior.Color = DAGryBcol

                                        Do
                                            Try
                                                If OLedr.HasRows Then
                                                    SRowNo = SRowNo + 1
                                                    WSN.Cells(SRowNo, "A").value2 = OLedr("PartNM").ToString
                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("InfSrc").ToString
                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("RepVal").ToString
                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("ProcVal").ToString
                                                    WSN.Cells(SRowNo, "F").value2 = OLedr("AmtDesc").ToString
                                                End If
                                            Catch
                                            End Try
                                        Loop While OLedr.Read()
                                        SRowNo = SRowNo + 1
                                    End If
                                    Call DisposeCmd(OLecmd, OLedr, Nothing)

                                ' Refund section, five columns A to E. PartNM, InfDesc, InfSrc,
                                ' RepVal and AmtDesc become A.Y., mode, nature of refund, refund
                                ' amount and date of payment.
                                Case AIS_REFUND
                                    OLecmd = New OleDb.OleDbCommand("SELECT PartNM,InfDesc,InfSrc,RepVal,AmtDesc,Tabid FROM TISAISDet WHERE CYEAR=" & AssYear & " AND ASSID=" & AssId & " AND TAFlag=" & TAFlag & " AND OptFlag=" & OMFlag, structCQ.Con)
                                    OLedr = OLecmd.ExecuteReader()
                                    OLedr.Read()
                                    If OLedr.HasRows Then
                                        SRowNo = SRowNo + 1
                                        WSN.Cells(SRowNo, "A").value2 = QHead

                                        ' The heading merge spans only the five refund columns, so
                                        ' it is narrower than in the other sections.
                                        WSN.Cells.Range("A" & SRowNo, "E" & SRowNo).Font.Bold = True
                                        WSN.Cells.Range("A" & SRowNo, "E" & SRowNo).Merge()
                                        WSN.Cells.Range("A" & SRowNo, "E" & SRowNo).Interior.Color = DAGryBcol

                                        SRowNo = SRowNo + 1
                                        WSN.Cells(SRowNo, "A").value2 = "A.Y."
                                        WSN.Cells(SRowNo, "B").value2 = "Mode"
                                        WSN.Cells(SRowNo, "C").value2 = "Nature of Refund"
                                        WSN.Cells(SRowNo, "D").value2 = "Refund Amount"
                                        WSN.Cells(SRowNo, "E").value2 = "Date of payment"

                                        WSN.Cells.Range("A" & SRowNo, "E" & SRowNo).Font.Color = DARedFont
                                        WSN.Cells.Range("A" & SRowNo, "E" & SRowNo).Interior.Color = DAGryBcol

                                        Do
                                            Try
                                                If OLedr.HasRows Then
                                                    SRowNo = SRowNo + 1
                                                    WSN.Cells(SRowNo, "A").value2 = OLedr("PartNM").ToString
                                                    WSN.Cells(SRowNo, "B").value2 = OLedr("InfDesc").ToString
                                                    WSN.Cells(SRowNo, "C").value2 = OLedr("InfSrc").ToString
                                                    WSN.Cells(SRowNo, "D").value2 = OLedr("RepVal").ToString
                                                    WSN.Cells(SRowNo, "E").value2 = OLedr("AmtDesc").ToString
                                                End If
                                            Catch
                                            End Try
                                        Loop While OLedr.Read()
                                        SRowNo = SRowNo + 1
                                    End If
                                    Call DisposeCmd(OLecmd, OLedr, Nothing)
                            End Select

                        Catch
                            ' Per-section Catch. For a section code n, the message reads ERR, a
                            ' backslash, n, a backslash and the error text, and the For loop
                            ' continues with the next code. Rows a failing section wrote before
                            ' the error stay in the sheet.
                            MsgBox("ERR\" & OMFlag & "\" & Err.Description)
                        End Try
                    Next OMFlag
                    ' Reached only when the loop finishes without an error escaping the
                    ' per-section Try blocks.
                    PrgBar.Close()

                Catch
                    ' Catches failures outside the per-section Try, such as setting up the
                    ' progress form. The message is shown, and the report still goes on to be
                    ' saved with whatever rows were written.
                    MsgBox(Err.Description)
                End Try
            End If


            ' Saving is attempted in every mode, with or without AIS rows. If anything here
            ' throws, the workbook is closed without saving and Excel is told to quit.
            Try
                Try
                    ' An existing report at the same path is removed first, so SaveAs writes a
                    ' fresh file instead of facing the old one. A failed delete, for instance
                    ' while the file is open elsewhere, is ignored by the empty Catch, and SaveAs
                    ' then runs against the existing file.
                    If My.Computer.FileSystem.FileExists(SFlName) = True Then
                        My.Computer.FileSystem.DeleteFile(SFlName)
                    End If
                Catch
                End Try

                ' Worksheet.SaveAs saves the whole workbook to SFlName. No FileFormat argument is
                ' given, so Excel picks the format for this workbook itself.
                WSN.SaveAs(SFlName)
                ' Close(False) discards changes, which are already on disk from SaveAs. Closing
                ' before Quit keeps Excel from asking whether to save.
                WBN.Close(False)
                WB.Quit()
                ' The saved path is passed to ViewExcelFile only after this handler's Excel
                ' instance has been told to quit.
                ViewExcelFile(SFlName)
            Catch
                ' Save failure path. The error text is shown, then the workbook is closed without
                ' saving, with any failure of that close ignored, and Excel is quit. ViewExcelFile
                ' is not called on this path.
                MsgBox(Err.Description)
                Try
                    WBN.Close(False)
                Catch
                End Try
                WB.Quit()
            End Try
        Catch
            ' Last-resort handler for errors outside the inner blocks, such as the Excel
            ' application failing to start. WB is quit only if it was created, and a failure
            ' inside Quit itself is ignored.
            MsgBox(Err.Description)
            Try
                If WB IsNot Nothing Then WB.Quit()
            Catch
            End Try
        End Try
    End Sub

End Class
End Namespace
