' Fills a macro-enabled Excel template with vehicle update rows for e-way bills, writes the same
' rows to a CSV, collects e-way bill structures for credit and debit notes, and fills browser
' table cells through Selenium. EWBPARTBXlsExportDLL copies the blank template into REPORTPATH and
' opens it through Excel interop. It then puts company details into the sheet's ActiveX controls
' and writes one row per record from GetEWPARTBArr, building matching CSV lines with CsvField. A
' Finally block saves the workbook and quits Excel. FillTableValue and FillTableComboValue locate
' a cell by XPath through ch. Most failures are swallowed by empty Catch blocks.
Imports mySWTOOL
Imports mySWTOOL.WebFormElement
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Support.UI
Imports ValriLio.InfinityEnums
Namespace ValriLio
Partial Module EWayModule
    ''' <summary>
    ''' Returns the path of the copied workbook, even when filling it failed partway. It returns ""
    ''' only when the workbook cannot be opened. IsCheckFlag goes straight to GetEWPARTBArr, and its
    ''' negation goes to GetEwayBillArr.
    ''' </summary>
    Public Function EWBPARTBXlsExportDLL(Optional IsCheckFlag As Boolean = False) As String
        Dim xFileName As String = ""
        Dim NewFileName As String = ""
        Dim EWayExcel As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim EWayBooks As Microsoft.Office.Interop.Excel.Workbooks = Nothing
        Dim EWaySheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim EWayBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xRow As Integer = 0
        Dim Col As Integer = 0
        Dim sheetName As String = ""
        Dim POSPlace As String = ""
        Dim xRange As Microsoft.Office.Interop.Excel.Range = Nothing
        Dim EWaySheet1 As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim tList As ArrayList = Nothing
        Dim structEWAYNew As Object = Nothing
        Dim CSVActualtext As String = ""
        Dim CSVDatatext As String = ""

        Dim CSVPlainSendGSTIN As String = ""
        Dim CSVPlainSendGSTIN_Address1 As String = ""
        Dim CSVPlainSendGSTIN_Place As String = ""
        Dim CSVPlainSendGSTIN_Pincode As String = ""
        Dim CSVPlainSendGSTIN_State As String = ""

        Dim CSVPlainSendPartyGstIn As String = ""
        Dim CSVPlainSendPartyName As String = ""

        Dim C1Address1 As String = ""
        Dim C1Address2 As String = ""
        Dim C1Address3 As String = ""

        Dim C1Place As String = ""
        Dim C1Pincode As String = ""
        Dim C1State As String = ""
        Dim C1Gstin As String = ""
        Dim C1PartyCode As String = ""
        Dim C1Name As String = ""

        Try
            Try

                If Not My.Computer.FileSystem.DirectoryExists(BLANKXLSPATH) Then
                    My.Computer.FileSystem.CreateDirectory(BLANKXLSPATH)
                End If
                xFileName = "EWBVehicleUpdate.xlsm"
                ' A missing template only shows a message and does not stop the method. CopyFile
                ' then throws into the empty Catch, so Open fails and the method returns "". The
                ' Finally block still quits Excel.
                If Not My.Computer.FileSystem.FileExists(BLANKXLSPATH & "\" & xFileName) Then
                    MsgBox("RETURN File Blank Excel Sheet Not Exist ..." & vbCrLf & "Location : " & BLANKXLSPATH & "\" & xFileName, vbInformation)
                End If
                NewFileName = REPORTPATH & "\" & xFileName
                ' The old report copy is deleted first because CopyFile without overwrite throws
                ' when the target exists. Deleting it means every export starts from the blank
                ' template.
                If My.Computer.FileSystem.FileExists(NewFileName) Then
                    My.Computer.FileSystem.DeleteFile(NewFileName)
                End If
                If Not My.Computer.FileSystem.FileExists(NewFileName) Then
                    My.Computer.FileSystem.CopyFile(BLANKXLSPATH & "\" & xFileName, NewFileName)
                End If
            Catch ex As Exception

            End Try
            Try
                ' Starts a separate Excel instance, which the outer Finally always quits.
                EWayExcel = New Microsoft.Office.Interop.Excel.ApplicationClass()
                EWayBooks = EWayExcel.Workbooks
                EWayBook = EWayBooks.Open(NewFileName)
            Catch ex As Exception
                MsgBox(Err.Description, vbInformation)
                Return ""
            End Try

            Try
                sheetName = "Veh_Updt."
                C1Address1 = ""
                C1Address2 = ""
                C1Address3 = ""
                C1Place = ""
                C1Pincode = ""
                C1State = ""
                C1Gstin = ""
                C1PartyCode = ""
                C1Name = ""
                ' The header is written with append False, which truncates any earlier CSV. The
                ' rows are appended in one write later. Because sheetName ends in a period, the
                ' file is named "EWB_Veh_Updt..csv".
                CSVDatatext = "E-Way Bill No,Trans Mode,Vehicle Type,Vehicle No,Trans Doc No,Trans Doc Date,From Place,From State,Reason for Updation,Remarks" & vbCrLf
                My.Computer.FileSystem.WriteAllText(REPORTPATH & "\EWB_" & sheetName & ".csv", CSVDatatext, False)
                CSVActualtext = ""
                EWaySheet = EWayBook.Worksheets.Item(sheetName)
                EWayBook.CheckCompatibility = False
                ' Each ActiveX control is matched by its upper-cased name. Every assignment has
                ' its own Try, so a control without a Text property does not stop the others.
                ' ComboBox1 receives the state, as txtState does.
                For Each sheet As Microsoft.Office.Interop.Excel.OLEObject In EWaySheet.OLEObjects()
                    Dim oleObject1 As Microsoft.Office.Interop.Excel.OLEObject
                    Try
                        oleObject1 = sheet
                        Select Case sheet.Name.ToUpper.Trim
                            Case "txtMainGSTIN".ToUpper.Trim
                                oleObject1.Object.Text = CompArr(CGSTNO)
                            Case "txtMainName".ToUpper.Trim
                                oleObject1.Object.Text = CompArr(CNAME)
                            Case "txtAddr".ToUpper
                                oleObject1.Object.Text = CompArr(CNAME)
                            Case "txtPlace".ToUpper.Trim
                                oleObject1.Object.Text = CompArr(CCITY)
                            Case "txtPinCode".ToUpper.Trim
                                oleObject1.Object.Text = CompArr(CPIN)
                            Case "txtState".ToUpper.Trim
                                oleObject1.Object.Text = CompArr(CSTATE).ToUpper
                            Case "ComboBox1".ToUpper.Trim
                                oleObject1.Object.Text = CompArr(CSTATE).ToUpper
                        End Select
                    Catch
                    End Try
                Next
                tList = GetEWPARTBArr(-1, IsCheckFlag)
                ' Data rows start at sheet row 4. xRow advances for every record, including those
                ' skipped because EWBTABID is not positive. For example, if the second of three
                ' records has EWBTABID 0, rows 4 and 6 are filled, row 5 stays blank, and the CSV
                ' gets two lines.
                xRow = 4
                For i As Integer = 0 To tList.Count - 1
                    Dim structEWAY As EWAYBILL = tList(i)
                    C1Place = ""
                    C1State = ""
                    Dim EWAYStructArr As ArrayList = GetEwayBillArr(structEWAY.EWBTABID, Not IsCheckFlag, False)
                    ' Only the first element is used. An empty list throws into the Catch that
                    ' shows the error, which ends the loop and skips the CSV append. Rows already
                    ' written to the sheet are still saved by Finally.
                    structEWAYNew = EWAYStructArr(0)

                    ' structEWAYNew is declared As Object, so these member accesses are
                    ' late-bound. Element 0 of the result replaces OCDTABID, and element 1
                    ' supplies the place and state for columns G and H.
                    Dim OCDARR As ArrayList = mINVTable(structEWAYNew.OCDNO, structEWAYNew.OCDTABID, structEWAYNew.CGSTNO)
                    structEWAYNew.OCDTABID = OCDARR(0)
                    Dim vStructOCD As INVTable = OCDARR(1)
                    C1Place = vStructOCD.DECORDCLSPLACE
                    C1State = vStructOCD.DECSTATE
                    If structEWAY.EWBTABID > 0 Then
                        Dim tStructTC As TCS = GetTCSRecord(structEWAY.OCDTABID)

                        Try
                            ' Columns A to J follow the same order as the CSV header written
                            ' above.
                            EWaySheet.Cells(xRow, "A").value = tStructTC.ID
                            EWaySheet.Cells(xRow, "B").value = structEWAY.EWBDOCTYPE
                            ' Maps "O" to "ODC" and "R" to "Regular". Any other code gives an
                            ' empty string.
                            Dim xVehicleType As String = IIf(structEWAY.EWBVEHICLETYPE = "O", "ODC", IIf(structEWAY.EWBVEHICLETYPE = "R", "Regular", ""))
                            EWaySheet.Cells(xRow, "C").value = xVehicleType
                            EWaySheet.Cells(xRow, "D").value = structEWAY.EWBVEHICLENO
                            EWaySheet.Cells(xRow, "E").value = structEWAY.EWBLRRRPNO
                            EWaySheet.Cells(xRow, "F").value = structEWAY.EWBLRRRPDate
                            EWaySheet.Cells(xRow, "G").value = C1Place
                            ' The sheet gets the state upper-cased, while the CSV line keeps its
                            ' original case.
                            EWaySheet.Cells(xRow, "H").value = C1State.ToUpper
                            EWaySheet.Cells(xRow, "I").value = structEWAY.EWBREASON
                            EWaySheet.Cells(xRow, "J").value = structEWAY.EWBREMARKS

                            CSVActualtext += CsvField(tStructTC.ID) & "," &
                            CsvField(structEWAY.EWBDOCTYPE) & "," &
                            CsvField(xVehicleType) & "," &
                            CsvField(structEWAY.EWBVEHICLENO) & "," &
                            CsvField(structEWAY.EWBLRRRPNO) & "," &
                            CsvField(structEWAY.EWBLRRRPDate) & "," &
                            CsvField(C1Place) & "," &
                            CsvField(C1State) & "," &
                            CsvField(structEWAY.EWBREASON) & "," &
                            CsvField(structEWAY.EWBREMARKS) & vbCrLf
                        Catch : End Try
                    End If

                    xRow += 1
                Next
                ' Appends all collected rows after the header in one write.
                My.Computer.FileSystem.WriteAllText(REPORTPATH & "\EWB_" & sheetName & ".csv", CSVActualtext, True)

            Catch ex As Exception
                MsgBox(Err.Description, vbCritical + vbOKOnly, Err.Source)

            End Try
        Catch
        Finally
            ' The workbook is saved even after a partial failure. Close(False) avoids a second
            ' save prompt because the save has just happened.
            If Not IsNothing(EWayBook) Then
                EWayBook.Save()
                EWayBook.Close(False)
                EWayBooks.Close()
            End If
            If Not IsNothing(EWayExcel) Then
                EWayExcel.Quit()
            End If
        End Try
        Return NewFileName
    End Function
    ''' <summary>
    ''' TabId -1 means no TABID filter, and xSelectJsonFlag adds CHK=1. For example, TabId 5 with
    ''' the flag set gives " WHERE TABID=5 AND CHK=1". Each note row is expanded through
    ''' GetEWBillArr and the results are concatenated. Any error returns what was collected so far.
    ''' </summary>
    Public Function GetEWB2CreditDebitArr(Optional TabId As Integer = -1, Optional xSelectJsonFlag As Boolean = False) As ArrayList
        Dim xList As New ArrayList
        Dim sqlQry As String = ""

        Dim EWBCRDRTable As String = ""
        Dim EWBCRDRDATATable As String = ""
        Dim xWhere As String = ""
        Try
            EWBCRDRTable = "DBCRNOTE"
            EWBCRDRDATATable = "DBCRDATA"
            If TabId <> -1 Then
                xWhere = " WHERE TABID=" & TabId
            End If
            If xSelectJsonFlag Then
                ' Checks for an existing WHERE to decide whether CHK=1 is joined with AND or
                ' starts the clause.
                If xWhere.IndexOf("WHERE") >= 0 Then
                    xWhere &= " AND CHK=1"
                Else
                    xWhere = " WHERE CHK=1"
                End If
            End If
            Dim mCmd As New OleDb.OleDbCommand("Select * From " & EWBCRDRTable & " " & xWhere & " ORDER BY PGSTIN,OCDNO", structY.Con)
            Dim mRd As OleDb.OleDbDataReader = mCmd.ExecuteReader
            Dim xEWB2StructArr As ArrayList = Nothing
            Try
            While mRd.Read
                xEWB2StructArr = GetEWBillArr(mRd("EWBTABID"), False, False, 0)
                xList.AddRange(xEWB2StructArr)
            End While
            Finally
            ' DisposeCmd runs in Finally, so the command and reader are released even if
            ' GetEWBillArr throws mid-loop.
            DisposeCmd(mCmd, mRd)
            End Try
        Catch : End Try
        Return xList
    End Function
    Public Sub GrdAddExtra(ByRef dgv As DataGridView, colName As String, Optional IsToolTipText As Boolean = True, Optional TxtFormat As String = "")
        Try
            ' The tooltip holds the tag "Text" or "Number" rather than help text. A missing column
            ' is ignored.
            dgv.Columns(colName).ToolTipText = IIf(IsToolTipText, "Text", "Number")
            dgv.Columns(colName).DefaultCellStyle.Format = TxtFormat
        Catch : End Try
    End Sub
    Public Sub FillTableValue(iclass As String, irow As Integer, icol As Integer, ival As Object, Optional MyTag As String = "input", Optional TableIndex As Integer = -1, Optional FieldName As String = "")

        'Work in Invoice Adjustment Table friend
        Try
            Dim TextELM As IWebElement = Nothing
            If TableIndex = -1 Then
                If FieldName <> "" Then
                    ' Sufficient Detail Found

                    TextELM = ch.FindElementByXPath("//table[@" + iclass + "='" + FieldName + "']/tbody/tr[" & irow & "]/td[" & icol & "]/" & MyTag)
                Else
                    TextELM = ch.FindElementByXPath("//table[@class='" + iclass + "']/tbody/tr[" & irow & "]/td[" & icol & "]/" & MyTag)
                End If
            Else
                TextELM = ch.FindElementByXPath("//table[" & TableIndex & "]/tbody/tr[" & irow & "]/td[" & icol & "]/" & MyTag)
            End If

            ' Only input elements are cleared first. For other tags the keys are added to the
            ' existing content.
            If MyTag = "input" Then
                TextELM.Clear()
            End If
            TextELM.SendKeys(ival)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same three XPath forms as FillTableValue. SelectType 0 selects by value, 1 by
    ''' visible text and 2 by index. Any other number selects nothing.
    ''' </summary>
    Public Sub FillTableComboValue(iclass As String, irow As Integer, icol As Integer, ival As Object, Optional MyTag As String = "select", Optional TableIndex As Integer = -1, Optional FieldName As String = "", Optional SelectType As Integer = 0)

        'Work in Invoice Adjustment Table friend
        Try
            Dim SelElement As SelectElement = Nothing
            If TableIndex = -1 Then
                If FieldName <> "" Then
                    ' Sufficient Detail Found
                    SelElement = New SelectElement(ch.FindElementByXPath("//table[@" + iclass + "='" + FieldName + "']/tbody/tr[" & irow & "]/td[" & icol & "]/" & MyTag))
                Else
                    SelElement = New SelectElement(ch.FindElementByXPath("//table[@class='" + iclass + "']/tbody/tr[" & irow & "]/td[" & icol & "]/" & MyTag))
                End If
            Else
                SelElement = New SelectElement(ch.FindElementByXPath("//table[" & TableIndex & "]/tbody/tr[" & irow & "]/td[" & icol & "]/" & MyTag))
            End If
            If SelectType = 0 Then
                SelElement.SelectByValue(ival)
            ElseIf SelectType = 1 Then
                SelElement.SelectByText(ival)
            ElseIf SelectType = 2 Then
                SelElement.SelectByIndex(ival)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty field. A value is quoted only when it
    ''' contains a comma, quote, CR or LF, and inner quotes are doubled. For example, a,"b" becomes
    ''' "a,""b""".
    ''' </summary>
    Function CsvField(v As Object) As String
        Dim s As String = "" & v
        If s.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
            s = """" & s.Replace("""", """""") & """"
        End If
        Return s
    End Function
End Module
End Namespace
