' Fills a monthly tax return report by opening a blank Word template through Office interop,
' writing figures from form-level arrays into fixed table rows and cells, saving a copy and
' opening it in Word. Fill3BArray runs before any cell is written. Each table is written inside
' its own Try, so a failure in one table shows a message and the later tables are still attempted.
' After the tables, the steps run in a fixed order: remove any old output file, save, close the
' document, quit Word, then start Word on the saved file through an executable path.
Imports Word = Microsoft.Office.Interop.Word

Namespace ValriLio
Partial Public Class GST3B
    Inherits System.Windows.Forms.Form

    'PART-3.2. Of other than supplies liable to reverse charge
    'PART-3.1(b)

    'TABLE 6-ELIGIBLE ITC


    'TABLE -7
    ''' <summary>
    ''' Fills the blank Word return template from the arrays built by Fill3BArray, saves it per
    ''' month and opens it in Word. It returns True on every path, including a missing template or
    ''' an error, so callers cannot tell whether a report was produced.
    ''' </summary>
    Public Function PrintGST3B()
        Try

            Dim FileNam As String
            Dim BlankFile As String
            ' The selected month text is part of the output name, so each month gets its own file,
            ' and a rerun for the same month replaces the earlier file.
            FileNam = REPORTPATH & "\GSTR3BN_" & Me.CboMonth.Text & ".doc"
            BlankFile = BLANKXLSPATH & "\GSTR3B.doc"
            ' When the template is missing, the function returns before Word is started, and no
            ' message is shown.
            If My.Computer.FileSystem.FileExists(BlankFile) = False Then
                Return True
            End If
            Fill3BArray()
            Dim Serno As Integer = 1
            ' Indexes 1 to 4 collect the column totals written to row 14 of the ITC table. The
            ' summing loops index this array up to each ITC array's length minus one, so a longer
            ' ITC array raises an error that the block's Catch reports.
            Dim AMTARR(4) As Double
            ' This starts a Word instance, which is quit further down whether or not the tables
            ' were filled.
            Dim objWord As New Word.ApplicationClass
            Dim objDocs As Word.Documents = Nothing
            Dim objDoc As Word.Document = Nothing
            Dim WTBL As Word.Table = Nothing
            Dim i As Integer
            Dim RowIndex As Integer = 5
            ' If the template fails to open, objDoc stays Nothing. Every later block then fails on
            ' objDoc.Tables and shows its own message, SaveAs also fails, and Word is not launched
            ' on an output file.
            Try
                objDocs = objWord.Documents
                objDoc = objDocs.OpenNoRepairDialog(BlankFile)
                WTBL = objDoc.Tables(2)
                ' Mid takes characters 3 and 4 of the following year, so the label joins the
                ' four-digit current year with the last two digits of the next year.
                WTBL.Rows(1).Cells(2).Range.Text = CurrYear & "-" & Mid(CurrYear + 1, 3, 2)
                WTBL.Rows(2).Cells(2).Range.Text = CboMonth.Text
                WTBL = objDoc.Tables(3)
                WTBL.Rows(1).Cells(3).Range.Text = CompArr(CGSTNO)
                WTBL.Rows(2).Cells(3).Range.Text = CompArr(CNAME)
            Catch
                MsgBox(Err.Description)
            End Try
            '**********TABLE 3 IN WORD DOCUMENT****************(WHAT OUR BUISNESS SHOULD PAY AS TRADE)
            Try
                ' In each of rows 5 to 9, elements 1 to 5 of one array go into cells 2 to 6.
                ' Element 0 is never printed.
                WTBL = objDoc.Tables(4)
                RowIndex = 5
                WTBL.Rows(RowIndex).Cells(2).Range.Text = OUTOtherArr(1)      ' Sub Table 3.1(a)
                WTBL.Rows(RowIndex).Cells(3).Range.Text = OUTOtherArr(2)
                WTBL.Rows(RowIndex).Cells(4).Range.Text = OUTOtherArr(3)
                WTBL.Rows(RowIndex).Cells(5).Range.Text = OUTOtherArr(4)
                WTBL.Rows(RowIndex).Cells(6).Range.Text = OUTOtherArr(5)
                RowIndex = 6
                WTBL.Rows(RowIndex).Cells(2).Range.Text = OUTZeroRatedArr(1)   ' Sub Table 3.1(b)
                WTBL.Rows(RowIndex).Cells(3).Range.Text = OUTZeroRatedArr(2)
                WTBL.Rows(RowIndex).Cells(4).Range.Text = OUTZeroRatedArr(3)
                WTBL.Rows(RowIndex).Cells(5).Range.Text = OUTZeroRatedArr(4)
                WTBL.Rows(RowIndex).Cells(6).Range.Text = OUTZeroRatedArr(5)
                RowIndex = 7
                WTBL.Rows(RowIndex).Cells(2).Range.Text = OUTNilExmtRatedArr(1)
                WTBL.Rows(RowIndex).Cells(3).Range.Text = OUTNilExmtRatedArr(2)
                WTBL.Rows(RowIndex).Cells(4).Range.Text = OUTNilExmtRatedArr(3)
                WTBL.Rows(RowIndex).Cells(5).Range.Text = OUTNilExmtRatedArr(4)
                WTBL.Rows(RowIndex).Cells(6).Range.Text = OUTNilExmtRatedArr(5)
                RowIndex = 8
                WTBL.Rows(RowIndex).Cells(2).Range.Text = INRevChrArr(1)
                WTBL.Rows(RowIndex).Cells(3).Range.Text = INRevChrArr(2)
                WTBL.Rows(RowIndex).Cells(4).Range.Text = INRevChrArr(3)
                WTBL.Rows(RowIndex).Cells(5).Range.Text = INRevChrArr(4)
                WTBL.Rows(RowIndex).Cells(6).Range.Text = INRevChrArr(5)
                RowIndex = 9
                WTBL.Rows(RowIndex).Cells(2).Range.Text = OUTNonGSTArr(1)    '3.2 Non GST entries
                WTBL.Rows(RowIndex).Cells(3).Range.Text = OUTNonGSTArr(2)
                WTBL.Rows(RowIndex).Cells(4).Range.Text = OUTNonGSTArr(3)
                WTBL.Rows(RowIndex).Cells(5).Range.Text = OUTNonGSTArr(4)
                WTBL.Rows(RowIndex).Cells(6).Range.Text = OUTNonGSTArr(5)
            Catch
                MsgBox(Err.Description)
            End Try
            '**********TABLE 4 IN WORD DOCUMENT****************(State wise list OF NON GST OUTWARD INWARD REVERSE CHARGE)
            Try
                WTBL = objDoc.Tables(5)
                RowIndex = 5
                ' Entry i goes to row 4 + i, and the loop starts at 1, so nothing is written when
                ' the list has one element or fewer. The template supplies rows 5 to 7, so the
                ' fourth entry takes RowIndex 8 and a row is added first.
                For i = 1 To IStateArr.Count - 1
                    If RowIndex > 7 Then
                        WTBL.Rows.Add()
                    End If
                    ' The name field is treated as fixed width. The first 50 characters go to cell
                    ' 1, and everything from character 51 goes to cell 2.
                    WTBL.Rows(RowIndex).Cells(1).Range.Text = Mid(IStateArr(0)(i), 1, 50).Trim
                    WTBL.Rows(RowIndex).Cells(2).Range.Text = Mid(IStateArr(0)(i), 51).Trim
                    WTBL.Rows(RowIndex).Cells(3).Range.Text = IStateArr(i)(0) ' CGST
                    WTBL.Rows(RowIndex).Cells(4).Range.Text = IStateArr(i)(1)   'SGST
                    RowIndex = RowIndex + 1
                Next
            Catch
                MsgBox(Err.Description)
            End Try
            '**********ELIGIBLE ITC IN WORD DOCUMENT****************
            Try
                WTBL = objDoc.Tables(6)
                RowIndex = 6
                ' Rows 6 and 7 fill only cells 4 and 7, from elements 1 and 4. Rows 8 to 10 fill
                ' cells 4 to 7, from elements 1 to 4.
                WTBL.Rows(RowIndex).Cells(4).Range.Text = ITCImportGds(1)    '4 CellS
                WTBL.Rows(RowIndex).Cells(7).Range.Text = ITCImportGds(4)    '7th  Cell
                RowIndex = 7
                WTBL.Rows(RowIndex).Cells(4).Range.Text = ITCImportSer(1)    '4 CellS
                WTBL.Rows(RowIndex).Cells(7).Range.Text = ITCImportSer(4)    '7th  Cell
                RowIndex = 8
                WTBL.Rows(RowIndex).Cells(4).Range.Text = ITCRevCharge(1)    '4 CellS
                WTBL.Rows(RowIndex).Cells(5).Range.Text = ITCRevCharge(2)    '5th  Cell
                WTBL.Rows(RowIndex).Cells(6).Range.Text = ITCRevCharge(3)    '6th  Cell
                WTBL.Rows(RowIndex).Cells(7).Range.Text = ITCRevCharge(4)    '7th  Cell
                RowIndex = 9
                WTBL.Rows(RowIndex).Cells(4).Range.Text = ITCFromISD(1)    '4 CellS
                WTBL.Rows(RowIndex).Cells(5).Range.Text = ITCFromISD(2)    '5th  Cell
                WTBL.Rows(RowIndex).Cells(6).Range.Text = ITCFromISD(3)    '6th  Cell
                WTBL.Rows(RowIndex).Cells(7).Range.Text = ITCFromISD(4)    '7th  Cell
                RowIndex = 10
                WTBL.Rows(RowIndex).Cells(4).Range.Text = ITCOther(1)    '4 CellS
                WTBL.Rows(RowIndex).Cells(5).Range.Text = ITCOther(2)    '5th  Cell
                WTBL.Rows(RowIndex).Cells(6).Range.Text = ITCOther(3)    '6th  Cell
                WTBL.Rows(RowIndex).Cells(7).Range.Text = ITCOther(4)    '7th  Cell
                ' Row 14 holds column totals over the five ITC arrays. For example, if element 1
                ' is 100 in ITCImportGds and 50 in ITCRevCharge and 0 elsewhere, cell 4 receives
                ' 150. ITCIneligible is not part of this sum.
                RowIndex = 14
                For i = 1 To ITCImportGds.Length - 1
                    AMTARR(i) += ITCImportGds(i)
                Next
                For i = 1 To ITCImportSer.Length - 1
                    AMTARR(i) += ITCImportSer(i)
                Next
                For i = 1 To ITCRevCharge.Length - 1
                    AMTARR(i) += ITCRevCharge(i)
                Next
                For i = 1 To ITCFromISD.Length - 1
                    AMTARR(i) += ITCFromISD(i)
                Next
                For i = 1 To ITCOther.Length - 1
                    AMTARR(i) += ITCOther(i)
                Next
                WTBL.Rows(RowIndex).Cells(4).Range.Text = AMTARR(1)    '4 
                WTBL.Rows(RowIndex).Cells(5).Range.Text = AMTARR(2)    '5th 
                WTBL.Rows(RowIndex).Cells(6).Range.Text = AMTARR(3)    '6th  
                WTBL.Rows(RowIndex).Cells(7).Range.Text = AMTARR(4)    '7th  

                ' The ineligible figures are copied straight into row 16 and are not added to the
                ' row 14 totals.
                RowIndex = 16 'Table 2 Ineligible ITC
                WTBL.Rows(RowIndex).Cells(4).Range.Text = ITCIneligible(1)    '4 CellS
                WTBL.Rows(RowIndex).Cells(5).Range.Text = ITCIneligible(2)    '5th  Cell
                WTBL.Rows(RowIndex).Cells(6).Range.Text = ITCIneligible(3)    '6th  Cell
                WTBL.Rows(RowIndex).Cells(7).Range.Text = ITCIneligible(4)    '7th  Cell
            Catch
                MsgBox(Err.Description)
            End Try
            '************TABLE 5 IN WORD DOCUMENT************** 
            Try
                WTBL = objDoc.Tables(7)
                RowIndex = 5
                ' Element 1 goes to cell 3 and element 2 goes to cell 2, so the column order is
                ' the reverse of the array order.
                WTBL.Rows(RowIndex).Cells(3).Range.Text = TotNilGSTArr(1)    'Nil Inter state outward imtra state inward
                WTBL.Rows(RowIndex).Cells(2).Range.Text = TotNilGSTArr(2)   'Nil intra state outward inter state inward
                RowIndex = 6
                WTBL.Rows(RowIndex).Cells(3).Range.Text = TotNonGSTArr(1)
                WTBL.Rows(RowIndex).Cells(2).Range.Text = TotNonGSTArr(2)
            Catch
                MsgBox(Err.Description)
            End Try

            Try
                WTBL = objDoc.Tables(8)
                RowIndex = 9
                ' Rows 9 to 12 each combine one tax column, elements 2 to 5, across the four
                ' outward arrays. Rows 14 to 17 copy the reverse charge elements without combining
                ' them.
                WTBL.Rows(RowIndex).Cells(2).Range.Text = OUTOtherArr(2) + OUTZeroRatedArr(2) + OUTNilExmtRatedArr(2) + OUTNonGSTArr(2)  'Integrated tax
                RowIndex = 10
                WTBL.Rows(RowIndex).Cells(2).Range.Text = OUTOtherArr(3) + OUTZeroRatedArr(3) + OUTNilExmtRatedArr(3) + OUTNonGSTArr(3)  'Central tax
                RowIndex = 11
                WTBL.Rows(RowIndex).Cells(2).Range.Text = OUTOtherArr(4) + OUTZeroRatedArr(4) + OUTNilExmtRatedArr(4) + OUTNonGSTArr(4)  'State UT tax
                RowIndex = 12
                WTBL.Rows(RowIndex).Cells(2).Range.Text = OUTOtherArr(5) + OUTZeroRatedArr(5) + OUTNilExmtRatedArr(5) + OUTNonGSTArr(5)  'Cess
                RowIndex = 14
                WTBL.Rows(RowIndex).Cells(2).Range.Text = INRevChrArr(2)    'Integrated tax
                RowIndex = 15
                WTBL.Rows(RowIndex).Cells(2).Range.Text = INRevChrArr(3)    'CentraL tax
                RowIndex = 16
                WTBL.Rows(RowIndex).Cells(2).Range.Text = INRevChrArr(4)    'State UT tax
                RowIndex = 17
                WTBL.Rows(RowIndex).Cells(2).Range.Text = INRevChrArr(5)    'Cess
            Catch
                MsgBox(Err.Description)
            End Try

            Try
                ' Errors while deleting are ignored. If the old file cannot be removed, the SaveAs
                ' below fails and reports the problem.
                If My.Computer.FileSystem.FileExists(FileNam) Then
                    My.Computer.FileSystem.DeleteFile(FileNam)
                End If
            Catch
            End Try
            ' Saved controls whether Word is launched at the end, so a document that failed to
            ' save is never opened.
            Dim Saved As Boolean = False
            Try
                objDoc.SaveAs(FileNam)
                Saved = True
            Catch
                MsgBox(Err.Description)
            End Try
            ' Errors from Close and Quit are ignored so that Quit is still attempted after an
            ' earlier step has failed.
            Try
                objDoc.Close()
            Catch
            End Try
            Try
                objWord.Quit()
            Catch
            End Try
            ' SetWordPath is tried only when no path is stored. If the path is still blank
            ' afterwards, the file stays saved but is not opened.
            If WordPath.Trim = "" Then SetWordPath()
            ' The file name is wrapped in quotes so that a report path containing spaces reaches
            ' Word as one argument.
            If Saved And WordPath.Trim <> "" Then Shell(WordPath & " """ & FileNam & """", AppWinStyle.NormalFocus)
        Catch ex As Exception
            ' This outer handler catches errors raised outside the inner blocks, such as those
            ' from Fill3BArray or from creating the Word instance.
            MsgBox(Err.Description, vbCritical)
        End Try
        Return True
    End Function
End Class
End Namespace
