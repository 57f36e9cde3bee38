' Builds a consolidated e-way bill report by copying a blank macro workbook into the report
' folder, filling it through Excel interop and writing the same rows to a CSV file. Header text
' boxes get company details, then GetCEWBillArr supplies the bills, and each item of each bill
' becomes one row that repeats that bill's vehicle, transport and date fields. Rows go into the
' sheet as they are built, while the CSV text is collected and written once at the end. The
' Finally block saves and closes whatever workbook was opened and quits Excel, even after a
' failure.
Imports Microsoft.Office.Interop
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.IO
Imports System.Runtime.InteropServices

Namespace ValriLio
Partial Module EWayModule

	Public Function CEWBXlsExportDLL(Optional IsCheckFlag As Boolean = False, Optional EWBillType As Integer = 0) As String
		Dim ReportXlsBlank As String = ""
		Dim ReportXlsFile As String = ""

		Dim ExcelApp As Excel.Application = Nothing
		Dim ExcelWorkBooks As Excel.Workbooks = Nothing
		Dim ExcelWorkSheet As Excel.Worksheet = Nothing
		Dim ExcelWorkBook As Excel.Workbook = Nothing

		Dim sr As String = ""
		Dim PKGARR As Integer
		Dim ATTRCSV As String = ""
		Dim ret As String = ""

		Dim BILLARR As ArrayList = Nothing
		Dim ITEMARR As Object = Nothing

		Dim MNO As String = ""
		Dim LRNO As String = ""
		Dim CRNO As String = ""
		Dim ATTRCSV1 As String = ""
		Dim STYPE As String = ""
		Dim ATTRCSV2 As String = ""
		Dim SDATE As String = ""
		Dim CRDATE As String = ""
		Try
			Try

				If Not My.Computer.FileSystem.DirectoryExists(Tool.BLANKXLSPATH) Then
					My.Computer.FileSystem.CreateDirectory(Tool.BLANKXLSPATH)
				End If
				'File Copy From Blank Path to Report Path.
				ReportXlsFile = "CEWBGOV.xlsm"
				' A missing blank only raises a message; the CopyFile below then throws, and the
				' Catch returns an empty string.
				If My.Computer.FileSystem.FileExists(Tool.BLANKXLSPATH & "\" & ReportXlsFile) = False Then
					MsgBox("RETURN File Blank Excel Sheet Not Exist ..." & vbCrLf & "Location : " & Tool.BLANKXLSPATH & "\" & ReportXlsFile, vbInformation)
				End If
				ReportXlsBlank = Tool.REPORTPATH & "\" & ReportXlsFile
				' The old copy is deleted first so each run starts from the blank, since CopyFile
				' without overwrite throws when the target already exists.
				If My.Computer.FileSystem.FileExists(ReportXlsBlank) Then
					My.Computer.FileSystem.DeleteFile(ReportXlsBlank)
				End If
				If Not My.Computer.FileSystem.FileExists(ReportXlsBlank) Then
					My.Computer.FileSystem.CopyFile(Tool.BLANKXLSPATH & "\" & ReportXlsFile, ReportXlsBlank)
				End If
			Catch
				MsgBox(Err.Description, vbInformation)
				Return ""
			End Try
			Try
				'Open Excel Sheet
				ExcelApp = New Excel.ApplicationClass()
				ExcelWorkBooks = ExcelApp.Workbooks
				ExcelWorkBook = ExcelWorkBooks.Open(ReportXlsBlank)
			Catch
				MsgBox(Err.Description, vbInformation)
				Return ""
			End Try

			Try


				'Open Sheet
				Dim Sheets As String = "eWayBill"
				ATTRCSV = "Vehicle No" & "," & "Place" & "," & "Trans Mode" & "," & "State" & "," & "E-Way Bill No" & "," & "Trans DocNo" & "," & "Trans Date" & vbCrLf
				' Passing False truncates any earlier CSV down to this header; the data rows are
				' appended later with True.
				My.Computer.FileSystem.WriteAllText(Tool.REPORTPATH & "\" & "CEWB_" & Sheets & ".csv", ATTRCSV, False)

				ret = ""
				ExcelWorkSheet = ExcelWorkBook.Worksheets.Item(Sheets)
				ExcelWorkBook.CheckCompatibility = False

				Try
					' Each control is set on its own, so one control without a usable Text
					' property is skipped silently and the rest are still filled.
					For Each xls As Excel.OLEObject In ExcelWorkSheet.OLEObjects()
						Try
							With xls
								Select Case .Name.ToUpper.Trim
									Case "txtMainGSTIN".ToUpper.Trim
										xls.Object.Text = Tool.CompArr(Tool.CGSTNO)
									Case "txtMainName".ToUpper.Trim
										xls.Object.Text = Tool.CompArr(Tool.CNAME)
									Case "txtPlace".ToUpper.Trim
										xls.Object.Text = Tool.CompArr(Tool.CCITY)
									Case "txtPinCode".ToUpper.Trim
										xls.Object.Text = Tool.CompArr(Tool.CPIN)
									Case "txtState".ToUpper.Trim
										xls.Object.Text = Tool.CompArr(Tool.CSTATE)
								End Select
							End With

						Catch
						End Try
					Next
				Catch
				End Try


				BILLARR = GetCEWBillArr(-1, IsCheckFlag, EWBillType)


				PKGARR = 4
				For mk As Integer = 0 To BILLARR.Count - 1
					Try
						' These are cleared per bill so that a failed lookup leaves blanks rather
						' than the previous bill's type or date.
						STYPE = "" : SDATE = ""

						STYPE = GetTransTypeText(BILLARR(mk)(EWB_TRANSTYPE))
						SDATE = BILLARR(mk)(EWB_TRANSDOCDATE)
					Catch
					End Try

					' PKGARR carries over from bill to bill: bills with 3 and 2 items fill rows
					' 4–6 and then 7–8.
					For kk As Integer = 0 To BILLARR(mk)(EWB_ITEMS).Count - 1

						ITEMARR = BILLARR(mk)(EWB_ITEMS)(kk)

						ExcelWorkSheet.Cells(PKGARR, "A").value2 = BILLARR(mk)(EWB_VEHICLENO)
						ExcelWorkSheet.Cells(PKGARR, "B").value2 = BILLARR(mk)(11)
						ExcelWorkSheet.Cells(PKGARR, "C").value2 = STYPE
						ExcelWorkSheet.Cells(PKGARR, "D").value2 = BILLARR(mk)(13)
						ExcelWorkSheet.Cells(PKGARR, "E").value2 = ITEMARR(3)
						ExcelWorkSheet.Cells(PKGARR, "F").value2 = BILLARR(mk)(EWB_TRANSDOCNO)
						ExcelWorkSheet.Cells(PKGARR, "G").value2 = SDATE

						Try
							' Only columns B and F go through CsvField; the other values are
							' joined raw. If building this line fails, the row is missing from the
							' CSV even though its cells were already written to the sheet.
							ret = ret + (BILLARR(mk)(EWB_VEHICLENO) & "," & CsvField(BILLARR(mk)(11)) & "," & STYPE & "," & BILLARR(mk)(13) & "," & ITEMARR(3) & "," & CsvField(BILLARR(mk)(EWB_TRANSDOCNO)) & "," & SDATE & vbCrLf)
						Catch
						End Try
						PKGARR = PKGARR + 1
					Next
				Next

				' Any exception in the loop skips this write, so the CSV then holds only its
				' header.
				My.Computer.FileSystem.WriteAllText(Tool.REPORTPATH & "\" & "CEWB_" & Sheets & ".csv", ret, True)
			Catch
				MsgBox(Err.Description, vbCritical, Err.Source)
			End Try

		Catch

		Finally
			If Not IsNothing(ExcelWorkBook) Then
				Try
					' A failed save is only reported; the next line still closes the workbook and
					' discards unsaved changes.
					ExcelWorkBook.Save()
				Catch
					MsgBox(Err.Description, vbCritical, Err.Source)
				End Try
				ExcelWorkBook.Close(False)
				ExcelWorkBooks.Close()
			End If
			If Not IsNothing(ExcelApp) Then
				ExcelApp.Quit()
			End If
			' Dropping the references and running the collector and finalizers releases the COM
			' objects, which lets the Excel process end.
			ExcelWorkSheet = Nothing : ExcelWorkBook = Nothing : ExcelWorkBooks = Nothing : ExcelApp = Nothing : GC.Collect() : GC.WaitForPendingFinalizers()
		End Try
		' Returns the report path whenever Excel opened; an empty string when preparing the copy or opening failed.
		Return ReportXlsBlank
	End Function


End Module
End Namespace
