' Exports e-way bill records to two outputs at once: a macro-enabled workbook copied fresh from a
' template into the report folder and filled through Excel automation, and a comma-separated file
' written beside it. The function first copies and opens the template, then writes the CSV header,
' fills the company details and the Taxpayer/Transporter choice into the sheet's embedded
' controls, and fetches invoices from GetEWBillArr. Each item of each invoice becomes one sheet
' row and one CSV line, carrying the invoice's shared fields next to the item's own values. Once a
' workbook is open, the Finally block saves and closes it and quits Excel. The return value is the
' workbook path, or an empty string when copying or opening fails.
Namespace ValriLio
Partial Module EWayModule

    ''' <summary>
    ''' Returns an empty string only when the template cannot be copied or Excel cannot open the
    ''' copy. After that point the workbook path is returned even if filling stopped part way,
    ''' because such errors are shown in a message and the Finally block still saves. IsCheckFlag
    ''' and EWBillType are only passed on to GetEWBillArr.
    ''' </summary>
    Function EWBXlsExportDLL(Optional IsCheckFlag As Boolean = False, Optional EWBillType As Integer = 0) As String
        Dim sFilename As String = "", FullFilename As String = ""
        Dim objExcel As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim objBooks As Microsoft.Office.Interop.Excel.Workbooks = Nothing 'Multiple Excel Books
        Dim objSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim objBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim mySht As String = ""
        Dim RowNo As Integer
        Dim arrItmRec As ArrayList = Nothing
        Dim tmparr As Object = Nothing
        Dim strEWayData As String = "", tmpstr1 As String = "", tmpstr2 As String = "", tmpstr4 As String = ""
        Dim itmhsn As String = ""
        Try
            Try

                'Open Master File
                If Not My.Computer.FileSystem.DirectoryExists(BLANKXLSPATH) Then
                    My.Computer.FileSystem.CreateDirectory(BLANKXLSPATH)
                End If
                sFilename = "EWBGOV.xlsm"
                ' A missing template only shows a message. The copy below then throws inside this
                ' Try, and its error is shown before an empty string is returned.
                If Not (My.Computer.FileSystem.FileExists(BLANKXLSPATH & "\" & sFilename)) Then
                    MsgBox("RETURN File Blank Excel Sheet Not Exist ..." & vbCrLf & "Location : " & BLANKXLSPATH & "\" & sFilename, MsgBoxStyle.Information)
                End If
                FullFilename = REPORTPATH & "\" & sFilename
                ' Any earlier export is deleted first so the copy starts from the untouched
                ' template; CopyFile without its overwrite argument throws when the target already
                ' exists.
                If My.Computer.FileSystem.FileExists(FullFilename) Then My.Computer.FileSystem.DeleteFile(FullFilename)
                If Not My.Computer.FileSystem.FileExists(FullFilename) Then
                    My.Computer.FileSystem.CopyFile(BLANKXLSPATH & "\" & sFilename, FullFilename)
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information)
                Return ""
            End Try

            Try
                ' A new Excel instance is started for each export. If Open fails, objBook stays
                ' Nothing, so the Finally block skips saving but still quits this instance.
                objExcel = New Microsoft.Office.Interop.Excel.Application
                objBooks = objExcel.Workbooks
                objBook = objBooks.Open(FullFilename) 'Open Template File
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information)
                Return ""
            End Try

            Try
                'EWAY BILL
                mySht = "eWayBill"
                ' The header names 45 fields, in the order they are written both to sheet columns
                ' A to AS and to each CSV line; adding or moving a field means changing all three
                ' lists together.
                strEWayData = "Supply Type" & ","
                strEWayData = strEWayData + "Sub Type" & ","
                strEWayData = strEWayData + "Doc Type" & ","
                strEWayData = strEWayData + "Doc No" & ","
                strEWayData = strEWayData + "Doc Date" & ","
                strEWayData = strEWayData + "Transaction Type" & ","
                strEWayData = strEWayData + "From_OtherPartyName" & ","
                strEWayData = strEWayData + "From_GSTIN" & ","
                strEWayData = strEWayData + "From_Address1" & ","
                strEWayData = strEWayData + "From_Address2" & ","
                strEWayData = strEWayData + "From_Place" & ","
                strEWayData = strEWayData + "From_Pin Code" & ","
                strEWayData = strEWayData + "From_State" & ","
                strEWayData = strEWayData + "Dispatch State" & ","
                strEWayData = strEWayData + "To_OtherPartyName" & ","
                strEWayData = strEWayData + "To_GSTIN" & ","
                strEWayData = strEWayData + "To_Address1" & ","
                strEWayData = strEWayData + "To_Address2" & ","
                strEWayData = strEWayData + "To_Place" & ","
                strEWayData = strEWayData + "To_Pin Code" & ","
                strEWayData = strEWayData + "To_State" & ","
                strEWayData = strEWayData + "Ship To State" & ","
                strEWayData = strEWayData + "Product" & ","
                strEWayData = strEWayData + "Description" & ","
                strEWayData = strEWayData + "HSN" & ","
                strEWayData = strEWayData + "Unit" & ","
                strEWayData = strEWayData + "Qty" & ","
                strEWayData = strEWayData + "Assessable Value" & ","
                strEWayData = strEWayData + "Tax Rate(S+C+I+Cess)" & ","
                strEWayData = strEWayData + "CGST Amount" & ","
                strEWayData = strEWayData + "SGST Amount" & ","
                strEWayData = strEWayData + "IGST Amount" & ","
                strEWayData = strEWayData + "CESS Amount" & ","
                strEWayData = strEWayData + "CESS Non Advol Amount" & ","
                strEWayData = strEWayData + "Others" & ","
                strEWayData = strEWayData + "Total Invoice Value" & ","
                strEWayData = strEWayData + "Trans Mode" & ","
                strEWayData = strEWayData + "Distance(Km)" & ","
                strEWayData = strEWayData + "Trans Name" & ","
                strEWayData = strEWayData + "Trans ID" & ","
                strEWayData = strEWayData + "Trans DocNo" & ","
                strEWayData = strEWayData + "Trans Date" & ","
                strEWayData = strEWayData + "Vehicle No" & ","
                strEWayData = strEWayData + "Vehicle Type" & ","
                strEWayData = strEWayData + "Supply_type_desc" & vbCrLf

                ' Writing with append False replaces any earlier CSV with just the header. Data
                ' lines are collected in memory and appended in one write after the loops, so an
                ' error in the loops leaves the CSV holding only the header while the sheet keeps
                ' the rows already filled.
                My.Computer.FileSystem.WriteAllText(REPORTPATH & "\" & "EWB_" & mySht & ".csv", strEWayData, False)
                strEWayData = ""
                ' Item throws if the template has no sheet of this name; the catch at the end
                ' shows the error and the Finally block still saves the untouched copy.
                objSheet = objBook.Worksheets.Item(mySht)
                objBook.CheckCompatibility = False
                Try
                    ' Embedded controls are matched by their upper-cased, trimmed name to take
                    ' company details from CompArr and the option state from EWayType. A control
                    ' that rejects its value is skipped, and controls with other names are left as
                    ' they are.
                    For Each objOLE As Microsoft.Office.Interop.Excel.OLEObject In objSheet.OLEObjects()

                        Try

                            Dim shapeLine As Microsoft.Office.Interop.Excel.OLEObject = objOLE
                            Select Case shapeLine.Name.ToUpper.Trim
                                Case "txtMainGSTIN".ToUpper.Trim
                                    shapeLine.Object.Text = CompArr(CGSTNO)
                                Case "txtMainName".ToUpper.Trim
                                    shapeLine.Object.Text = CompArr(CNAME)
                                Case "txtAddr".ToUpper
                                    shapeLine.Object.Text = CompArr(CADD1) & " " & CompArr(CADD2) & " " & CompArr(CAREA)
                                Case "txtPlace".ToUpper.Trim
                                    shapeLine.Object.Text = CompArr(CCITY)
                                Case "txtPinCode".ToUpper.Trim
                                    shapeLine.Object.Text = CompArr(CPIN)
                                Case "txtState".ToUpper.Trim
                                    shapeLine.Object.Text = CompArr(CSTATE).ToUpper
                                Case "Taxpayer".ToUpper.Trim
                                    ' When EWayType holds one of these two words, exactly one
                                    ' option ends up checked; any other value leaves both cleared.
                                    shapeLine.Object.Checked = IIf(EWayType = "Taxpayer", True, False)
                                Case "Transporter".ToUpper.Trim
                                    shapeLine.Object.Checked = IIf(EWayType = "Transporter", True, False)

                            End Select
                        Catch ex As Exception
                        End Try
                    Next
                Catch ex As Exception
                End Try

                ' Each element is one invoice record read by index, whose EWB_ITEMS entry is
                ' itself a list of item records.
                arrItmRec = GetEWBillArr(-1, IsCheckFlag, False, EWBillType)
                PrgBar.ShowPrgsForm("")
                ' The bar counts invoices, not items, and advances once per invoice at the top of
                ' the loop.
                PrgBar.ProgressBar1.Maximum = arrItmRec.Count
                PrgBar.ProgressBar1.Value = 0
                PrgBar.ProgressBar1.Step = 1

                ' Rows are filled from row 4 down, one per item, with the invoice fields repeated
                ' on each of its rows. For example, an invoice with three items followed by one
                ' with two fills rows 4 to 8.
                RowNo = 4
                Dim supplyType As String = "", subSupType As String = "", TransType As String = "", docType As String = "", vehicleType As String = ""
                For K = 0 To arrItmRec.Count - 1
                    PrgBar.ShowProgress()
                    ' These variables live outside the loop. They are cleared for each invoice, so a
                    ' failure here leaves them empty instead of the previous invoice's values.
                    Try
                        supplyType = "" : subSupType = "" : docType = "" : TransType = "" : tmpstr1 = "" : tmpstr2 = "" : vehicleType = ""
                        supplyType = IIf(arrItmRec(K)(4).ToString.ToUpper = "I", "Inward", "Outward")
                        subSupType = GetSubSupplyTypeText(arrItmRec(K)(5))
                        docType = arrItmRec(K)(6)
                        TransType = GetTransTypeText(arrItmRec(K)(EWB_TRANSTYPEID))
                        tmpstr1 = arrItmRec(K)(2)
                        tmpstr2 = arrItmRec(K)(EWB_TRANSDOCDATE)
                        ' Vehicle type codes R and O map to Regular and ODC; anything else leaves
                        ' the column blank.
                        Select Case (arrItmRec(K)(EWB_VEHICLETYPE)).ToString.ToUpper.Trim
                            Case "R"
                                vehicleType = "Regular"
                            Case "O"
                                vehicleType = "ODC"
                            Case Else
                                vehicleType = ""
                        End Select
                    Catch ex As Exception

                    End Try
                    ' An invoice whose item list is empty writes no row and no CSV line, but the
                    ' progress bar still advances for it.
                    For J = 0 To arrItmRec(K)(EWB_ITEMS).Count - 1
                        tmparr = arrItmRec(K)(EWB_ITEMS)(J)

                        Try
                            itmhsn = ""
                            ' The sheet takes a shortened HSN: the part before the first hyphen
                            ' when there is one, otherwise the first three characters. For
                            ' example, '8471-Laptop' gives '8471' and '847130' gives '847', while
                            ' the CSV line keeps the full value.
                            If tmparr(4).ToString.IndexOf("-") >= 0 Then
                                itmhsn = tmparr(4).ToString.Split("-")(0)
                            ElseIf tmparr(4).ToString.Length > 3 Then
                                itmhsn = Mid(tmparr(4).ToString(), 1, 3)
                            Else
                                itmhsn = tmparr(4).ToString
                            End If
                        Catch ex As Exception
                        End Try

                        Try
                            ' Builds the Tax Rate text from item fields 21, 20, 19 and 22, each
                            ' formatted with the pattern 99.999, followed by a fixed trailing 0.
                            ' tmpstr4 is not cleared per item, so if formatting throws, the
                            ' previous item's rates are written again.
                            tmpstr4 = plbs.Transform(tmparr(21), "99.999") & "+" & plbs.Transform(tmparr(20), "99.999") & "+" & plbs.Transform(tmparr(19), "99.999") & "+" & plbs.Transform(tmparr(22), "99.999") & "+" & 0
                        Catch ex As Exception
                        End Try


                        ' Cells are set one at a time through Value2. The sheet copies of the
                        ' state columns M, N, U and V are upper-cased and trimmed, while the CSV
                        ' receives them unchanged.
                        objSheet.Cells(RowNo, "A").value2 = supplyType '"Inward"
                        objSheet.Cells(RowNo, "B").value2 = subSupType '"Supply"
                        objSheet.Cells(RowNo, "C").value2 = docType '"Tax Invoice"
                        objSheet.Cells(RowNo, "D").value2 = arrItmRec(K)(1)
                        objSheet.Cells(RowNo, "E").value2 = tmpstr1
                        objSheet.Cells(RowNo, "F").value2 = arrItmRec(K)(EWB_TRANSACTIONTYPE) ' Regular 1 
                        objSheet.Cells(RowNo, "G").value2 = arrItmRec(K)(8)
                        objSheet.Cells(RowNo, "H").value2 = arrItmRec(K)(7)
                        objSheet.Cells(RowNo, "I").value2 = arrItmRec(K)(9)
                        objSheet.Cells(RowNo, "J").value2 = arrItmRec(K)(10)
                        objSheet.Cells(RowNo, "K").value2 = arrItmRec(K)(11)
                        objSheet.Cells(RowNo, "L").value2 = arrItmRec(K)(12)
                        Try
                            ' Only this state field is guarded. A value in the other upper-cased
                            ' fields that cannot be converted throws out of the loops into the
                            ' outer catch, which ends the export with the rows filled so far.
                            objSheet.Cells(RowNo, "M").value2 = arrItmRec(K)(13).ToString.ToUpper.Trim
                        Catch ex As Exception
                        End Try
                        objSheet.Cells(RowNo, "N").value2 = arrItmRec(K)(EWB_DISPATCHSTATE).ToString.ToUpper.Trim
                        objSheet.Cells(RowNo, "O").value2 = arrItmRec(K)(16)
                        objSheet.Cells(RowNo, "P").value2 = arrItmRec(K)(15)
                        objSheet.Cells(RowNo, "Q").value2 = arrItmRec(K)(17)
                        objSheet.Cells(RowNo, "R").value2 = arrItmRec(K)(18)
                        objSheet.Cells(RowNo, "S").value2 = arrItmRec(K)(19)
                        objSheet.Cells(RowNo, "T").value2 = arrItmRec(K)(20)
                        objSheet.Cells(RowNo, "U").value2 = arrItmRec(K)(21).ToString.ToUpper.Trim
                        objSheet.Cells(RowNo, "V").value2 = arrItmRec(K)(EWB_SHIPSTATE).ToString.ToUpper.Trim
                        objSheet.Cells(RowNo, "W").value2 = tmparr(3)
                        objSheet.Cells(RowNo, "X").value2 = tmparr(23)
                        objSheet.Cells(RowNo, "Y").value2 = tmparr(2)
                        objSheet.Cells(RowNo, "Z").value2 = itmhsn
                        objSheet.Cells(RowNo, "AA").value2 = tmparr(5)
                        objSheet.Cells(RowNo, "AB").value2 = tmparr(8)
                        objSheet.Cells(RowNo, "AC").value2 = tmpstr4
                        objSheet.Cells(RowNo, "AD").value2 = tmparr(10)
                        objSheet.Cells(RowNo, "AE").value2 = tmparr(11)
                        objSheet.Cells(RowNo, "AF").value2 = tmparr(9)
                        objSheet.Cells(RowNo, "AG").value2 = tmparr(12)
                        objSheet.Cells(RowNo, "AH").value2 = 0 'Cess Non Advol
                        objSheet.Cells(RowNo, "AI").value2 = arrItmRec(K)(EWB_OTHERVAL)
                        objSheet.Cells(RowNo, "AJ").value2 = arrItmRec(K)(23)  'TOTAL INVOICE VALUE PER Invoice
                        objSheet.Cells(RowNo, "AK").value2 = TransType '"Road 1"
                        objSheet.Cells(RowNo, "AL").value2 = arrItmRec(K)(EWB_DISTANCE)
                        objSheet.Cells(RowNo, "AM").value2 = arrItmRec(K)(EWB_TRANSNAME) ' Transporter or Transport Name 
                        objSheet.Cells(RowNo, "AN").value2 = arrItmRec(K)(EWB_TRANSID)  'Transporter ID
                        objSheet.Cells(RowNo, "AO").value2 = arrItmRec(K)(EWB_TRANSDOCNO)  'Transport Doc No
                        objSheet.Cells(RowNo, "AP").value2 = tmpstr2      ' Transport Doc Date
                        objSheet.Cells(RowNo, "AQ").value2 = arrItmRec(K)(EWB_VEHICLENO)  'VEHICLE NO
                        objSheet.Cells(RowNo, "AR").value2 = vehicleType
                        Try
                            ' Guarded so a record whose EWB_SUBSUPTYPEOTH field cannot be read
                            ' still keeps the rest of its row.
                            objSheet.Cells(RowNo, "AS").value2 = arrItmRec(K)(EWB_SUBSUPTYPEOTH)  'subsup further info
                        Catch ex As Exception
                        End Try

                        ' Values are joined with commas, in the same order as the header; a party
                        ' name or place holding a comma is quoted (addresses come with "/" for it).
                        Try
                            strEWayData += supplyType & ","
                            strEWayData += subSupType & ","
                            strEWayData += docType & ","
                            strEWayData += arrItmRec(K)(1) & ","
                            strEWayData += tmpstr1 & ","
                            strEWayData += arrItmRec(K)(EWB_TRANSACTIONTYPE) & ","
                            strEWayData += CsvField(arrItmRec(K)(8)) & ","
                            strEWayData += arrItmRec(K)(7) & ","
                            strEWayData += arrItmRec(K)(9) & ","
                            strEWayData += arrItmRec(K)(10) & ","
                            strEWayData += CsvField(arrItmRec(K)(11)) & ","
                            strEWayData += arrItmRec(K)(12) & ","
                            strEWayData += arrItmRec(K)(13) & ","
                            strEWayData += arrItmRec(K)(EWB_DISPATCHSTATE) & ","
                            strEWayData += CsvField(arrItmRec(K)(16)) & ","
                            strEWayData += arrItmRec(K)(15) & ","
                            strEWayData += arrItmRec(K)(17) & ","
                            strEWayData += arrItmRec(K)(18) & ","
                            strEWayData += CsvField(arrItmRec(K)(19)) & ","
                            strEWayData += arrItmRec(K)(20) & ","
                            strEWayData += arrItmRec(K)(21) & ","
                            strEWayData += arrItmRec(K)(EWB_SHIPSTATE) & ","
                            strEWayData += tmparr(3) & ","
                            strEWayData += tmparr(23) & ","
                            strEWayData += tmparr(2) & ","
                            strEWayData += tmparr(4) & "," 'NIC HSN
                            strEWayData += tmparr(5) & ","
                            strEWayData += tmparr(8) & ","
                            strEWayData += tmpstr4 & "," 'Gst Tax Rates
                            strEWayData += tmparr(10) & ","
                            strEWayData += tmparr(11) & ","
                            strEWayData += tmparr(9) & ","
                            strEWayData += tmparr(12) & ","
                            strEWayData += CStr(0) & "," 'Cess Non Advol
                            strEWayData += arrItmRec(K)(EWB_OTHERVAL) & ","
                            strEWayData += arrItmRec(K)(23) & ","
                            strEWayData += TransType & ","
                            strEWayData += arrItmRec(K)(EWB_DISTANCE) & ","
                            strEWayData += arrItmRec(K)(EWB_TRANSNAME) & ","
                            strEWayData += arrItmRec(K)(EWB_TRANSID) & ","
                            strEWayData += arrItmRec(K)(EWB_TRANSDOCNO) & ","
                            strEWayData += tmpstr2 & ","
                            strEWayData += arrItmRec(K)(EWB_VEHICLENO) & ","
                            ' If this last field fails, the line ends after the vehicle type
                            ' without its final column. A failure earlier in the enclosing Try
                            ' likewise cuts the line short at the field that failed.
                            Try
                                strEWayData += vehicleType & ","
                                strEWayData += arrItmRec(K)(EWB_SUBSUPTYPEOTH) & ""
                            Catch ex As Exception
                            End Try

                        Catch ex As Exception

                        End Try
                        ' The line break is added even when building the line failed, so the next
                        ' item always starts on its own CSV line.
                        strEWayData += vbCrLf


                        RowNo += 1
                    Next
                Next

                ' Appends every collected line after the header written earlier; when no invoice
                ' has items, this adds nothing.
                My.Computer.FileSystem.WriteAllText(REPORTPATH & "\" & "EWB_" & mySht & ".csv", strEWayData, True)

            Catch ex As Exception
                ' Errors while filling are reported here and not passed on, so control reaches the
                ' Finally block and the caller still receives the workbook path.
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        Catch ex As Exception
        Finally
            ' Saving happens here rather than in the main flow, so the workbook holds whatever was
            ' filled before any error. Close(False) then does not prompt, since the save above has
            ' already written the changes.
            If Not (IsNothing(objBook)) Then
                Try
                    objBook.Save()
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                End Try
                objBook.Close(False)
                objBooks.Close()
            End If
            If Not (IsNothing(objExcel)) Then objExcel.Quit()
            ' Clearing the references and forcing a collection with finalization releases the COM
            ' wrappers, which lets the Excel process started above exit.
            objSheet = Nothing : objBook = Nothing : objBooks = Nothing : objExcel = Nothing : GC.Collect() : GC.WaitForPendingFinalizers()
        End Try
        ' The progress form is closed only on this path; the early returns leave before it is
        ' shown, so there is nothing for them to close.
        PrgBar.Close()
        Return FullFilename
    End Function


End Module
End Namespace
