' Imports a JSON file into the GSTR2BMAST table for one month and returns an object array of
' per-section row counts. It first adds two columns to GSTR2BMAST, once each, guarded by marker
' files. It then reads the "itcsumm" parts through GSTR2BSUMMARYImp and the "docdata" lists
' through ProcessGSTR2B, optionally deleting that month's earlier rows for each section first.
' Afterwards it clears the month's IM2B tables, resets GENINVFLAG and calls CopyWebInvoiceToNew
' and CopyWebNoteToNew. The global AssRetPeriod is forced to "M" during the import and restored in
' a Finally block, even when an exception escapes.
Imports myGTOOL

Partial Module GSTR2BImp
    Public Function GSTR2BJSonImport(GSTR2Bpath As String, CMonth As Integer, Optional DelOldFlag As Boolean = False, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional MsgFlag As Boolean = False) As Object()
        Dim JsonStr As String = ""
        Dim JsonList As ArrayList = Nothing
        Dim JsonHash As Hashtable = Nothing
        ' Holds 41 slots, indices 0 to 40; this method only writes slots 11, 12, 14, 19 and 22,
        ' and every other slot keeps the value ofill gives it.
        Dim RetArr As Object() = New Object(40) {}
        Dim RetCount As Integer = 0
        ' Keeps the caller's return-period setting so the Finally block can put it back after it
        ' is overwritten with "M".
        Dim RetTitle As String = AssRetPeriod

        Try
            ' The marker file is written only after both queries return, so if either throws, the
            ' Catch skips the write and the upgrade is tried again on the next call.
            If (My.Computer.FileSystem.FileExists(ASSUPDTPATH & "\GSTR2B08.txt") = False) Then
                MDBTool.DBQuery(StructM.Con, "ALTER TABLE GSTR2BMAST ADD COLUMN GENINVFLAG NUMBER", False)
                ' Existing rows get 0 instead of null, so the per-month reset further down and any
                ' filters on this column see a number.
                MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET GENINVFLAG=0 WHERE isnull(GENINVFLAG)", False)
                My.Computer.FileSystem.WriteAllText(ASSUPDTPATH & "\GSTR2B08.txt", "GSTR2B Column GENINVFLAG added Successfully", False)
            End If
        Catch
        End Try
        Try
            If (My.Computer.FileSystem.FileExists(ASSUPDTPATH & "\GSTR2B108.txt") = False) Then
                MDBTool.DBQuery(StructM.Con, "ALTER TABLE GSTR2BMAST ADD COLUMN INVTOTALVAL NUMBER", False)
                MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET INVTOTALVAL=0 WHERE isnull(INVTOTALVAL)", False)
                My.Computer.FileSystem.WriteAllText(ASSUPDTPATH & "\GSTR2B108.txt", "GSTR2B Column INVTOTALVAL added Successfully", False)
            End If
        Catch
        End Try

        ' The array is filled before the file check, so the early return below still hands back a
        ' filled array.
        Call ofill(RetArr, "0")

        ' This return comes before AssRetPeriod is changed, so nothing needs restoring on this
        ' path.
        If (My.Computer.FileSystem.FileExists(GSTR2Bpath) = False) Then
            MsgBox("GSTR2B file not found !", MsgBoxStyle.Information)
            Return RetArr
        End If

        AssRetPeriod = "M"
        Try
        JsonStr = My.Computer.FileSystem.ReadAllText(GSTR2Bpath)
        ' The outer Try has no Catch, so a read or parse failure here leaves the method with the
        ' exception after the Finally restores AssRetPeriod. A file without "data" leaves JsonHash
        ' as Nothing, and each section lookup below then fails inside its own Try.
        JsonHash = MyJson.parseValue(JsonStr, 0)
        JsonHash = JsonHash("data")
        Try
            Dim JsonObject As Object = JsonHash("itcsumm")
            If (IsNothing(JsonObject) = False) Then
                Dim JsonObject2 As Object = JsonObject("itcavl")
                If (IsNothing(JsonObject2) = False) Then
                    ' The delete runs only when the summary part exists. Rows with GSTFLAG equal
                    ' to 1 are kept, so they survive a re-import of the same month.
                    If (DelOldFlag = True) Then
                        MDBTool.DBQuery(StructM.Con, "DELETE FROM GSTR2BMAST WHERE LBLTITLE='ITCAVAIL' And (isnull(GSTFLAG) Or GSTFLAG <> 1) AND CMONTH = " & CMonth, False)
                    End If
                    RetCount = GSTR2BSUMMARYImp(JsonObject2, CMonth, "ITCAVAIL", xPrgBar, xPrgLbl, False)
                    If (RetCount > 0) Then
                        ' Both summary parts add into slot 19. For example, counts of 3 and 2
                        ' raise that slot by 5 over its starting value.
                        RetArr(19) += RetCount
                    End If
                End If
                Dim JsonObject3 As Object = JsonObject("itcunavl")
                If (IsNothing(JsonObject3) = False) Then
                    If (DelOldFlag = True) Then
                        MDBTool.DBQuery(StructM.Con, "DELETE FROM GSTR2BMAST WHERE LBLTITLE='ITCNOTAVAIL' And (isnull(GSTFLAG) Or GSTFLAG <> 1) AND CMONTH = " & CMonth, False)
                    End If
                    RetCount = GSTR2BSUMMARYImp(JsonObject3, CMonth, "ITCNOTAVAIL", xPrgBar, xPrgLbl, False)
                    If (RetCount > 0) Then
                        RetArr(19) += RetCount
                    End If
                End If
            End If
        Catch
        End Try
        Try
            Dim JsonObject As Object = JsonHash("docdata")
            If (IsNothing(JsonObject) = False) Then
                Dim FirstPrtFlag As Boolean = True
                Try
                    If IsNothing(JsonObject("b2b")) = False Then
                        JsonList = JsonObject("b2b")
                        If (JsonList.Count > 0) Then
                            If (DelOldFlag = True) Then
                                MDBTool.DBQuery(StructM.Con, "DELETE FROM GSTR2BMAST WHERE LBLTITLE='B2B' AND ISAMEND=0 And (isnull(GSTFLAG) Or GSTFLAG <> 1) AND CMONTH = " & CMonth, False)
                            End If
                            If (IsNothing(JsonList) = False) Then
                                Try
                                    ' The label is optional and may be Nothing, so these updates
                                    ' sit in their own Try; a failure there only skips the
                                    ' message.
                                    xPrgLbl.Text = "GSTR-2B : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : B2B"
                                    xPrgLbl.Update()
                                Catch
                                End Try
                                ' The fourth argument is False for the original sections and True
                                ' only for "b2ba". This matches the ISAMEND value each delete
                                ' filters on, 0 for original sections and 1 for amendments.
                                RetCount = ProcessGSTR2B(JsonList, CMonth, "B2B", False, xPrgBar, xPrgLbl, False)
                                If (RetCount > 0) Then
                                    ' B2B, CDNR and IMPG assign their counts to slots 11, 14 and
                                    ' 12, replacing any earlier value; a count of 0 leaves the
                                    ' slot untouched.
                                    RetArr(11) = RetCount
                                    Try
                                        xPrgLbl.Text = "GSTR-2B : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : B2B " & RetCount & " records saved ..."
                                        xPrgLbl.Update()
                                    Catch
                                    End Try
                                End If
                            End If
                        End If
                    End If
                Catch
                End Try
                Dim FirstPrtFlag11 As Boolean = True
                Try
                    If (IsNothing(JsonObject("cdnr")) = False) Then
                        JsonList = JsonObject("cdnr")
                        If (JsonList.Count > 0) Then
                            If (DelOldFlag = True) Then
                                MDBTool.DBQuery(StructM.Con, "DELETE FROM GSTR2BMAST WHERE LBLTITLE='CDNR' AND ISAMEND=0 And (isnull(GSTFLAG) Or GSTFLAG <> 1) AND CMONTH = " & CMonth, False)
                            End If
                            If (IsNothing(JsonList) = False) Then
                                Try
                                    xPrgLbl.Text = "GSTR-2B : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : CDNR"
                                    xPrgLbl.Update()
                                Catch
                                End Try
                                RetCount = ProcessGSTR2B(JsonList, CMonth, "CDNR", False, xPrgBar, xPrgLbl, False)
                                If (RetCount > 0) Then
                                    RetArr(14) = RetCount
                                    Try
                                        xPrgLbl.Text = "GSTR-2B : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : CDNR " & RetCount & " records saved ..."
                                        xPrgLbl.Update()
                                    Catch
                                    End Try
                                End If
                            End If
                        End If
                    End If
                Catch
                End Try
                Dim FirstPrtFlag12 As Boolean = True
                Try
                    If (IsNothing(JsonObject("impg")) = False) Then
                        JsonList = JsonObject("impg")
                        If (JsonList.Count > 0) Then
                            If (DelOldFlag = True) Then
                                MDBTool.DBQuery(StructM.Con, "DELETE FROM GSTR2BMAST WHERE LBLTITLE='IMPG' AND ISAMEND=0 And (isnull(GSTFLAG) Or GSTFLAG <> 1) AND CMONTH = " & CMonth, False)
                            End If
                            If (IsNothing(JsonList) = False) Then
                                Try
                                    xPrgLbl.Text = "GSTR-2B : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : IMPG"
                                    xPrgLbl.Update()
                                Catch
                                End Try
                                RetCount = ProcessGSTR2B(JsonList, CMonth, "IMPG", False, xPrgBar, xPrgLbl, False)
                                If (RetCount > 0) Then
                                    RetArr(12) = RetCount
                                    Try
                                        xPrgLbl.Text = "GSTR-2B : DATA SAVING : " & GetMonthName(CMonth, "", False, 0) & " : IMPG " & RetCount & " records saved ..."
                                        xPrgLbl.Update()
                                    Catch
                                    End Try
                                End If
                            End If
                        End If
                    End If
                Catch
                End Try
                Dim FirstPrtFlag13 As Boolean = True
                ' Unlike the three blocks above, this block and the next have no Try of their own.
                ' An exception here leaves the outer "docdata" Try and skips the "impgsez" block.
                If (IsNothing(JsonObject("b2ba")) = False) Then
                    JsonList = JsonObject("b2ba")
                    If (JsonList.Count > 0) Then
                        If (DelOldFlag = True) Then
                            ' Only amended rows (ISAMEND=1) with this title are removed, so
                            ' original B2B rows from the same month stay.
                            MDBTool.DBQuery(StructM.Con, "DELETE FROM GSTR2BMAST WHERE LBLTITLE='B2BA' AND ISAMEND=1 And (isnull(GSTFLAG) Or GSTFLAG <> 1) AND CMONTH = " & CMonth, False)
                        End If
                        If (IsNothing(JsonList) = False) Then
                            RetCount = ProcessGSTR2B(JsonList, CMonth, "B2BA", True, xPrgBar, xPrgLbl, False)
                            If (RetCount > 0) Then
                                RetArr(22) = RetCount
                            End If
                        End If
                    End If
                End If
                Dim FirstPrtFlag14 As Boolean = True
                If (IsNothing(JsonObject("impgsez")) = False) Then
                    JsonList = JsonObject("impgsez")
                    If (JsonList.Count > 0) Then
                        If (DelOldFlag = True) Then
                            MDBTool.DBQuery(StructM.Con, "DELETE FROM GSTR2BMAST WHERE LBLTITLE='IMPGSEZ' AND ISAMEND=0 And (isnull(GSTFLAG) Or GSTFLAG <> 1) AND CMONTH = " & CMonth, False)
                        End If
                        If (IsNothing(JsonList) = False) Then
                            RetCount = ProcessGSTR2B(JsonList, CMonth, "IMPGSEZ", False, xPrgBar, xPrgLbl, False)
                            If (RetCount > 0) Then
                                ' IMPGSEZ adds into slot 12, which IMPG already set. For example,
                                ' 4 IMPG rows and 6 IMPGSEZ rows report 10 together.
                                RetArr(12) += RetCount
                            End If
                        End If
                    End If
                End If
            End If
        Catch
        End Try
        ' Runs whatever happened in the section blocks, because their exceptions are all caught
        ' above. An exception from here on still leaves the method, after the Finally restores
        ' AssRetPeriod.
        MDBTool.UpdtDBNullField(StructM.Con, "GSTR2BMAST", "")

        ' The four IM2B tables are cleared for the month and GENINVFLAG is reset before the two
        ' copy calls. This order means the copy routines start from empty month data with every
        ' GSTR2BMAST row of the month flagged 0.
        MDBTool.DBQuery(StructM.Con, "DELETE FROM IM2BMAST WHERE CMONTH = " & CMonth, False)
        MDBTool.DBQuery(StructM.Con, "DELETE FROM IM2BDATA WHERE CMONTH = " & CMonth, False)
        MDBTool.DBQuery(StructM.Con, "DELETE FROM IM2BNOTEMAST WHERE CMONTH = " & CMonth, False)
        MDBTool.DBQuery(StructM.Con, "DELETE FROM IM2BNOTEDATA WHERE CMONTH = " & CMonth, False)
        MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET GENINVFLAG=0 WHERE CMONTH = " & CMonth, False)

        ' Both copy calls receive the same month with an empty second argument, after all sections
        ' have been written.
        CopyWebInvoiceToNew(CMonth, "")
        CopyWebNoteToNew(CMonth, "")

        Finally
            ' Runs on normal completion and when an exception escapes, so the global period
            ' setting always returns to its value from entry.
            AssRetPeriod = RetTitle
        End Try
        Return RetArr
    End Function
    ''' <summary>
    ''' Creates a GSTR2BMAST row in two steps. It inserts the key columns under the next TabId, then
    ''' fills the remaining columns with an UPDATE on that same TabId. It returns that id, or 0 if
    ''' GetNextId throws; if a later query throws, the id taken from GetNextId is still returned.
    ''' </summary>
    Private Function InsertRecordGSTR2BMAST(xMf As Integer, xSf As Integer, CMonth As Integer, xTITLE As String, AvailYN As Integer, PrtFlag As String, igst As Double, cgst As Double, sgst As Double, cess As Double) As Integer
        InsertRecordGSTR2BMAST = 0
        Try
            InsertRecordGSTR2BMAST = MDBTool.GetNextId(StructM.Con, "GSTR2BMAST", "TabId")
            ' The title's single quotes are doubled so it stays inside the SQL string literal.
            ' AssFlag and GSTFLAG start at 0, so a later delete with DelOldFlag set can remove
            ' this row.
            MDBTool.DBQuery(StructM.Con, "INSERT INTO GSTR2BMAST (TABID, AssId, CMonth, ASSFLAG, LBLTITLE, GSTFLAG) VALUES(" & InsertRecordGSTR2BMAST & "," & AssId & "," & CMonth & ",0,'" & Replace(xTITLE, "'", "''") & "',0)", True)
            ' The numeric arguments and the globals AssId and CurrYear are joined into the SQL
            ' text in their default string form. PrtFlag is the only other quoted value, and its
            ' quotes are doubled the same way.
            MDBTool.DBQuery(StructM.Con, "UPDATE GSTR2BMAST SET MF=" & xMf & ",SF=" & xSf & ",FINYEAR=" & CurrYear & ",AVAILYNFLAG=" & AvailYN & ",AVAILPARTFLAG='" & Replace(PrtFlag, "'", "''") & "',TOTALIGST=" & igst & ",TOTALCGST=" & cgst & ",TOTALSGST=" & sgst & ",TOTALCESS=" & cess & " WHERE Tabid = " & InsertRecordGSTR2BMAST, True)
        Catch
        End Try
    End Function
End Module
