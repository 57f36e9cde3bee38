' Writes change records as a nested, indented text block into a caller-supplied StreamWriter,
' reading two record sets in turn and returning a marker string. For each record, a code lookup
' and the transaction fields decide whether it is included. Its part lines are then taken straight
' from the record or summed from a second query, grouped by key. Each included record writes a
' one-time header, an info block and one sub-block per grouped part, and IDent is passed by
' reference so the caller sees the nesting depth. Indentation and line terminators are written
' only when printing to PDF, and the main form's progress window is closed on both success and
' failure.
Imports System.IO.File
Imports System.IO
Imports Microsoft.Office.Interop.Excel
Imports System.Security.Cryptography
Imports mySWTOOL
Imports mySWTOOL.melraRel
Imports App.Forms
Imports App.Forms2
Imports Localization
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Data.OleDb
Imports MessagingToolkit.QRCode.Codec


Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

#Region "Function Definition"


    ''' <summary>
    ''' Returns lv unchanged when no record qualifies or an error is caught, and otherwise returns
    ''' the GetString1076 text. lv is also written once as the opening line before the first
    ''' included record. When at least one record is written, IDent ends where it started: the
    ''' header raises it by one and the final closing line lowers it again.
    ''' </summary>
    Private Function ExportReport(lv As String, ByRef lw As StreamWriter, IsPrintToPDF As Boolean, ByRef IDent As Integer, ZeroSpace As String) As String
        Try
            ' Counts fully written records; only a positive count triggers the final closing line
            ' and the change of lv.
            Dim wgr As Integer = 0
            ' Guards the one-time header. It is never reset between the two passes, so only the
            ' first included record overall writes lv.
            Dim NumRec As Integer = 0
            Dim mySpace As String = StringTable.DefaultText()
            Dim mySpacePlus As String = StringTable.DefaultText()
            Dim ParSpace As String = StringTable.DefaultText()
            Dim rec1 As OleDbCommand = Nothing
            Dim myReader1 As OleDbDataReader = Nothing
            Dim rec2 As OleDbCommand = Nothing
            Dim myReader2 As OleDbDataReader = Nothing
            Dim MyLoRec As OleDbCommand = Nothing
            Dim myLoReader As OleDbDataReader = Nothing
            ' Each entry is an Object(2): index 0 is the grouping key, and indexes 1 and 2 are
            ' running sums.
            Dim ArrPartInfo As New ArrayList
            Dim ArrInd As Integer = 0
            Dim IsExecute As Boolean = True
            Dim DocTitle_LEXACT As String = StringTable.DefaultText()
            Dim DocTitle_AFTER As String = StringTable.DefaultText()
            Dim DocumentNr_AFTER As String = StringTable.DefaultText()
            Dim DocumentNr_AFTER_LINE As String = StringTable.DefaultText()

            Dim objDocTRANS As Integer = 0
            Dim dQtyTRANS As Double = 0
            Dim objActionTRANS As String = StringTable.DefaultText()
            Dim strTxt As String = StringTable.DefaultText()

            Try
                ' Two passes over different sources; blQx picks the query and caption fragments,
                ' and at the part query pass 1 uses Choice10 while pass 2 uses Choice09.
                For blQx As Integer = 1 To 2

                    ' The bar maximum comes from a scalar query for this pass, and StepBar runs
                    ' once per read record, included or not, so the bar fills completely.
                    MainForm.ProgressForm().Bar().Maximum = Val(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8634() & IIf(blQx = 2, StringTable.CachedText1270(), StringTable.CachedText1269()) & StringTable.TextEntry17644(), True))
                    MainForm.ProgressForm().SetCaption(StringTable.TextEntry17520() & IIf(blQx = 2, StringTable.TextEntry17522(), StringTable.TextEntry17521()) & StringTable.TextEntry17523())

                    rec1 = New OleDbCommand(StringTable.GetCachedString2947() & IIf(blQx = 2, StringTable.CachedText1270(), StringTable.CachedText1269()) & StringTable.StringAt18045(), DataHelpers.ConnectionHolder2.connectionString)
                    myReader1 = rec1.ExecuteReader
                    Dim ObjectCode As String
                    Dim Arr_RC As Object()

                    While myReader1.Read
                        ' Looks up the record's object code on the main connection; Trim keeps
                        ' padding from breaking the three comparisons that follow.
                        ObjectCode = DataHelpers.QueryScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8613() & myReader1(StringTable.CachedString784()), True).ToString.Trim
                        IsExecute = IIf(ObjectCode = StringTable.GetString4043() Or ObjectCode = StringTable.CompareText2() Or ObjectCode = StringTable.CompareText3(), True, False)

                        ' Reset before each read so a failed conversion leaves defaults. The three
                        ' reads run in order, so if a later one fails, the earlier values are
                        ' kept.
                        objDocTRANS = 0
                        objActionTRANS = StringTable.DefaultText()
                        dQtyTRANS = 0
                        Try
                            objDocTRANS = myReader1(StringTable.GetStringSlot2365()).ToString
                            objActionTRANS = myReader1(StringTable.GetStringSlot2367()).ToString
                            dQtyTRANS = myReader1(StringTable.LocalizedText7594()).ToString
                        Catch ex As Exception
                        End Try

                        strTxt = StringTable.GetCachedString2703()

                        ' Document type 3 is always kept and shows its action text; types 5, 6 and
                        ' 7 are dropped. Any other type is kept only when its action equals
                        ' ActionText, the field is 2 and the quantity exceeds 250000. For example,
                        ' type 1 with quantity 300000 passes, while quantity 250000 fails because
                        ' the test is strict.
                        If IsExecute Then
                            IsExecute = False
                            If objDocTRANS = 3 Then
                                IsExecute = True
                                strTxt = objActionTRANS
                            End If

                            If objDocTRANS <> 3 And objDocTRANS <> 5 And objDocTRANS <> 6 And objDocTRANS <> 7 Then
                                If objActionTRANS = StringTable.ActionText() Then
                                    IsExecute = IIf(myReader1(StringTable.CachedText1315()) = 2 And dQtyTRANS > 250000, True, False)
                                End If
                            End If
                        End If

                        If IsExecute Then
                            ' Records are written only when CheckRightClass returns True for this
                            ' field.
                            If CheckRightClass(myReader1(StringTable.StringAt7246())) Then
                                ' A fresh list per record, so parts from the previous record never
                                ' carry over.
                                ArrPartInfo = New ArrayList
                                ArrInd = 0
                                DocTitle_LEXACT = DataHelpers.QueryScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & myReader1(StringTable.CachedString784()), True)
                                DocTitle_AFTER = TruyenEng(myReader1(StringTable.GetStringSlot2417()))

                                ' When this field is 1, a single part is built straight from the
                                ' record. If building it fails, the error is shown and the record
                                ' continues with an empty list, so it gets no part sub-blocks.
                                If myReader1(StringTable.LocalizedText7601()) = 1 Then
                                    Try
                                        Arr_RC = {myReader1(StringTable.GetStringSlot2502()), myReader1(StringTable.GetStringSlot2501()), myReader1(StringTable.GetStringSlot2476())}
                                        ArrPartInfo.Add(Arr_RC)
                                        ArrInd = ArrPartInfo.Count - 1
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                Else
                                    ' Otherwise the part rows come from a second query filtered on
                                    ' this record's key field.
                                    MyLoRec = New OleDbCommand(StringTable.QueryText1() & BalanceTools.Choice88 & StringTable.StringAt18046() & BalanceTools.Choice89 & StringTable.QueryText2() & IIf(blQx = 1, BalanceTools.Choice10, BalanceTools.Choice09) _
                                                        & StringTable.StringAt7263() & myReader1(StringTable.GetStringSlot2343()) & StringTable.GetStringSlot2341(), DataHelpers.ConnectionHolder2.connectionString)
                                    myLoReader = MyLoRec.ExecuteReader
                                    ' Rows sharing the same key are merged into one entry.
                                    While myLoReader.Read = True
                                        Arr_RC = New Object(2) {}
                                        ' Linear search over the list. Exit For leaves ArrInd on
                                        ' the match, while a full run leaves ArrInd equal to
                                        ' Count, which the next test uses to detect a new key.
                                        For ArrInd = 0 To ArrPartInfo.Count - 1
                                            If myLoReader(StringTable.GetStringSlot2502()) = ArrPartInfo(ArrInd)(0) Then
                                                Arr_RC = ArrPartInfo(ArrInd)
                                                Exit For
                                            End If
                                        Next

                                        If ArrInd = ArrPartInfo.Count Then
                                            Arr_RC(0) = myLoReader(StringTable.GetStringSlot2502())
                                            ArrPartInfo.Add(Arr_RC)
                                            ArrInd = ArrPartInfo.Count - 1
                                        End If
                                        ' A new entry starts with Nothing at indexes 1 and 2, and
                                        ' late-bound += treats that as zero. For example, rows
                                        ' keyed 10, 10, 20 with values 3, 4, 5 give two entries:
                                        ' key 10 with 7 and key 20 with 5.
                                        ArrPartInfo(ArrInd)(1) += myLoReader(StringTable.GetStringSlot2460())
                                        ArrPartInfo(ArrInd)(2) += myLoReader(StringTable.GetStringSlot2476())
                                    End While

                                    DataHelpers.CloseReader(MyLoRec, myLoReader, Nothing)
                                End If

                                ' The grouped list and the current row go to AccumulateRecords
                                ' before anything is written.
                                Call AccumulateRecords(ArrPartInfo, myReader1, Nothing)

                                ' Two spaces per nesting level. When not printing to PDF the
                                ' indent is trimmed to nothing, and no line terminator is
                                ' appended.
                                mySpace = Space(IDent * 2)
                                mySpace = IIf(IsPrintToPDF, mySpace, mySpace.Trim)

                                ' The opening line and its extra level are written only for the
                                ' first included record across both passes.
                                If NumRec = 0 Then
                                    lw.Write(mySpace + lv & StringTable.StringAt18051() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))

                                    NumRec += 1
                                    IDent += 1
                                End If
                                'Part Name
                                mySpace = Space(IDent * 2)
                                mySpace = IIf(IsPrintToPDF, mySpace, mySpace.Trim)
                                ' DocumentNr_AFTER holds default text for the first included
                                ' record and the GetString1076 text afterwards.
                                lw.Write(mySpace + DocumentNr_AFTER & StringTable.GetStringSlot2379() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))

                                'Info of part
                                IDent += 1
                                mySpace = Space(IDent * 2)
                                mySpace = IIf(IsPrintToPDF, mySpace, mySpace.Trim)
                                lw.Write(mySpace + StringTable.GetString5009() & myReader1(StringTable.GetStringSlot2395()).ToString.Trim & StringTable.GetStringSlot2383() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                ' The date goes through ToolModule's display format before a
                                ' character substitution.
                                lw.Write(mySpace + StringTable.GetString5010() & ToolModule.SetDateInShowFormat(myReader1(StringTable.CachedString723()).ToString).ToString.Replace(StringTable.GetString1125(), StringTable.CachedText1480()) & StringTable.GetStringSlot2383() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                lw.Write(mySpace + StringTable.StringAt18049() & IIf(blQx = 2, StringTable.CachedString700(), StringTable.LazyString2010()) & StringTable.GetStringSlot2383() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                lw.Write(mySpace + StringTable.GetString5020() & ReportHelpers.FormatNumberValue(myReader1(StringTable.CachedString732()).ToString, StringTable.CachedText1523()).Trim & StringTable.GetString1076() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))

                                ' Printed only when the value is nonzero. It is divided by 100 and
                                ' rounded to two places, so 1234 prints as 12.34.
                                If Val(myReader1(StringTable.LocalizedText7669()).ToString) <> Nothing Then
                                    lw.Write(mySpace + StringTable.StringAt18026() & Math.Round((myReader1(StringTable.LocalizedText7669()) / 100), 2).ToString & StringTable.GetString1076() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                End If

                                lw.Write(mySpace + StringTable.StringAt18043() & strTxt & StringTable.GetStringSlot2383() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))

                                ' Written only when ParSpace parses to a positive number.
                                If Val(ParSpace) > 0 Then
                                    lw.Write(mySpace + StringTable.GetString5018() & ParSpace & StringTable.GetStringSlot2383() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                End If

                                lw.Write(mySpace + StringTable.StringAt18027() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))

                                ' Each part opens at depth n+1, its header at n+2 and its values
                                ' at n+3, then closes back to n+2 and n+1.
                                For ArrInd = 0 To ArrPartInfo.Count - 1
                                    Try
                                        IDent += 1
                                        mySpace = Space(IDent * 2)
                                        mySpace = IIf(IsPrintToPDF, mySpace, mySpace.Trim)
                                        lw.Write(mySpace + StringTable.GetStringSlot2379() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))

                                        IDent += 1
                                        mySpace = Space(IDent * 2)
                                        mySpace = IIf(IsPrintToPDF, mySpace, mySpace.Trim)
                                        lw.Write(mySpace + StringTable.StringAt18028() & CStr(ArrInd + 1) & StringTable.GetString1076() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                        lw.Write(mySpace + StringTable.StringAt18029() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))

                                        IDent += 1
                                        mySpace = Space(IDent * 2)
                                        mySpace = IIf(IsPrintToPDF, mySpace, mySpace.Trim)
                                        lw.Write(mySpace + StringTable.GetString5021() & ReportHelpers.FormatNumberValue(ArrPartInfo(ArrInd)(1), StringTable.CachedText1523()).Trim & StringTable.GetString1076() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                        lw.Write(mySpace + StringTable.StringAt18030() & ReportHelpers.FormatNumberValue(ArrPartInfo(ArrInd)(0), StringTable.GetString5799()) & StringTable.GetString1076() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))


                                        If myReader1(StringTable.CachedText1315()) = 2 Then
                                            ' When the field is 2, one line shows index 1 times
                                            ' index 0 divided by 100. Otherwise the same product
                                            ' is split across two lines, each divided by 200. For
                                            ' example, 4 and 50 give 2, or 1 and 1.
                                            lw.Write(mySpace + StringTable.GetString5022() & ReportHelpers.FormatNumberValue((ArrPartInfo(ArrInd)(1) * ArrPartInfo(ArrInd)(0)) / 100, StringTable.CachedText1523()).Trim & StringTable.GetString1076() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                        Else
                                            lw.Write(mySpace + StringTable.GetString5023() & ReportHelpers.FormatNumberValue((ArrPartInfo(ArrInd)(1) * ArrPartInfo(ArrInd)(0)) / 200, StringTable.CachedText1523()).Trim & StringTable.GetString1076() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                            lw.Write(mySpace + StringTable.GetString5024() & ReportHelpers.FormatNumberValue((ArrPartInfo(ArrInd)(1) * ArrPartInfo(ArrInd)(0)) / 200, StringTable.CachedText1523()).Trim & StringTable.GetString1076() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                        End If

                                        lw.Write(mySpace + StringTable.StringAt18031() & ReportHelpers.FormatNumberValue(ArrPartInfo(ArrInd)(2), StringTable.CachedText1523()).Trim & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))

                                        IDent -= 1
                                        mySpace = Space(IDent * 2)
                                        mySpace = IIf(IsPrintToPDF, mySpace, mySpace.Trim)
                                        lw.Write(mySpace + StringTable.GetStringSlot2483() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))

                                        IDent -= 1
                                        mySpace = Space(IDent * 2)
                                        mySpace = IIf(IsPrintToPDF, mySpace, mySpace.Trim)
                                        ' Every part except the last writes a separator and drops
                                        ' one more level, ending at its starting depth. The last
                                        ' part ends one level deeper, which the closing after the
                                        ' loop undoes.
                                        If ArrInd < ArrPartInfo.Count - 1 Then
                                            lw.Write(mySpace + StringTable.GetStringSlot2391() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                            IDent -= 1
                                            mySpace = Space(IDent * 2)
                                            mySpace = IIf(IsPrintToPDF, mySpace, mySpace.Trim)
                                        End If

                                    Catch ex As Exception
                                        ' Rethrown so the outer handler closes the open readers
                                        ' before reporting the error.
                                        Throw
                                    End Try
                                Next

                                ' The list's closing line is written only when at least one part
                                ' was written.
                                If ArrPartInfo.Count > 0 Then
                                    lw.Write(mySpace + StringTable.GetStringSlot2483() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                    IDent -= 1
                                End If

                                mySpace = Space(IDent * 2)
                                mySpace = IIf(IsPrintToPDF, mySpace, mySpace.Trim)
                                ' Closes the info block; the following decrement returns to the
                                ' depth the part name was written at.
                                lw.Write(mySpace + StringTable.GetStringSlot2359() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                IDent -= 1
                                mySpace = Space(IDent * 2)
                                mySpace = IIf(IsPrintToPDF, mySpace, mySpace.Trim)

                                ' Counted only after the record's whole block, including its
                                ' closing line, has been written.
                                wgr += 1

                                lw.Write(mySpace + StringTable.GetStringSlot2483() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                                DocumentNr_AFTER = StringTable.GetString1076()
                            End If
                        End If
                        MainForm.ProgressForm().StepBar()

                    End While
                    ' Each pass closes its own reader before the next pass reassigns rec1 and
                    ' myReader1.
                    DataHelpers.CloseReader(rec1, myReader1, Nothing)
                Next
            Catch ex As Exception
                ' On any failure inside the passes, the readers still open are closed and the
                ' exception is passed on. The outer handler then closes progress and shows the
                ' error, so lv comes back unchanged.
                If myLoReader IsNot Nothing Then DataHelpers.CloseReader(MyLoRec, myLoReader, Nothing)
                If myReader1 IsNot Nothing Then DataHelpers.CloseReader(rec1, myReader1, Nothing)
                Throw
            End Try


            ' This runs only when every record was read without an exception, so the closing
            ' line and the return value reflect whatever was written.
            If wgr > 0 Then
                ' The final closing line is written one level up, which balances the level added
                ' with the header.
                IDent -= 1
                mySpace = Space(IDent * 2)
                mySpace = IIf(IsPrintToPDF, mySpace, mySpace.Trim)
                lw.Write(mySpace + StringTable.GetStringSlot2359() & IIf(IsPrintToPDF, StringTable.CachedText1528(), StringTable.DefaultText()))
                ' The changed lv tells the caller that at least one record was written.
                lv = StringTable.GetString1076()
            End If
            MainForm.ProgressForm().Close()
        Catch ex As Exception
            MainForm.ProgressForm().Close()
            ' The error is shown here rather than propagated, so the caller only sees lv returned
            ' as it was passed in.
            MsgBox(StringTable.StringAt18052() + Err.Description)
        End Try

        Return lv
    End Function


#End Region

End Class
End Namespace
