' Saves imported summary rows to the GSTRSUMM table and turns short import codes into display
' text. SAVESUMMARY_REC_IMP finds or creates the row for a FrmFlag, MainFlag, SubFlag and month.
' It blanks a new row, then writes the text and number cells from a string array whose layout
' depends on FrmFlag and, for FrmFlag 4, on MainFlag. GetSaveAction and GetSaveReason map action
' flags and reason codes to fixed labels, and GSTR1PartyFileStr returns a file's whole text. All
' database calls go through myGTOOL.MDBTool on the shared StructM.Con connection.
Partial Module GSTR1Imp

    ''' <summary>
    ''' Array indexes for columns N9 to N15. They follow the N1=xArr(5) pattern, where column Nk
    ''' reads index k+4, so N9 reads 13 and N15 reads 19.
    ''' </summary>
    Private Const S_N9 As Integer = 13
    Private Const S_N10 As Integer = 14
    Private Const S_N11 As Integer = 15
    Private Const S_N12 As Integer = 16
    Private Const S_N13 As Integer = 17
    Private Const S_N14 As Integer = 18
    Private Const S_N15 As Integer = 19

    ''' <summary>
    ''' xArr holds text at indexes 0 to 2 and numbers from index 5 on. Indexes 3 and 4 are not read
    ''' in any branch. The method returns nothing; its only effect is the GSTRSUMM row it creates or
    ''' updates.
    ''' </summary>
    Public Sub SAVESUMMARY_REC_IMP(ByVal FrmFlag As Integer, ByVal CMonth As Integer, ByVal MainFlag As Integer, ByVal SubFlag As Integer, xArr() As String)
        Dim S_ID As Integer = 0, xTabId As Integer = 0
        Dim strQry As String = ""
        ' Every MainFlag except 2 reuses one row per FrmFlag, MainFlag, SubFlag and month.
        ' MainFlag 2 skips the lookup, so each call inserts a new row and the key can hold many
        ' rows.
        If MainFlag <> 2 Then
            ' When the lookup text is empty or not numeric, Val gives 0 and the code below inserts
            ' a new row.
            xTabId = CInt(Val(myGTOOL.MDBTool.GetValue(StructM.Con, "SELECT TABID FROM GSTRSUMM WHERE FrmFlag=" & FrmFlag & " AND MF=" & MainFlag & " AND SF=" & SubFlag & " AND CMONTH=" & CMonth, False)))
        Else
            xTabId = 0
        End If
        If xTabId = 0 Then
            S_ID = myGTOOL.MDBTool.GetNextId(StructM.Con, "GSTRSUMM", "TabId")
            strQry = "Insert Into GSTRSUMM (TabId,CMonth,MF,SF,FrmFlag) VALUES(" & S_ID & "," & CMonth & "," & MainFlag & "," & SubFlag & "," & FrmFlag & ")"
            myGTOOL.MDBTool.DBQuery(StructM.Con, strQry, False)
            ' A new row is blanked so that columns a branch does not set hold '' or 0. A reused
            ' row instead keeps values from earlier calls in the columns this call leaves out.
            myGTOOL.MDBTool.DBQuery(StructM.Con, "UPDATE GSTRSUMM SET T1='',T2='',T3='',T4='',T5='',D1=0,D2=0,D3=0,D4=0,D5=0 WHERE TABID=" & S_ID, False)
            myGTOOL.MDBTool.DBQuery(StructM.Con, "UPDATE GSTRSUMM SET N1=0,N2=0,N3=0,N4=0,N5=0,N6=0,N7=0,N8=0,N9=0,N10=0,N11=0,N12=0,N13=0,N14=0,N15=0 WHERE TABID=" & S_ID, False)
        Else
            S_ID = xTabId
        End If

        ' A FrmFlag outside 1 to 4 ends here, with the row existing but no text or numbers
        ' written.
        Select Case FrmFlag
            Case 1, 2
                ' FrmFlag 1 and 2 write T1 to T3 from xArr 0 to 2 and N1 to N7 from xArr 5 to 11.
                ' Any exception while building the query, such as an array shorter than 12
                ' entries, skips the DBQuery call. The row then keeps its blank or earlier values.
                Try
                    strQry = "UPDATE GSTRSUMM SET "
                    ' Single quotes are doubled so the text stays inside its SQL string literal,
                    ' for example O'Neil becomes O''Neil.
                    strQry = strQry & "T1='" & Replace(xArr(0), "'", "''") & "',T2='" & Replace(xArr(1), "'", "''") & "',T3='" & Replace(xArr(2), "'", "''") & "',"
                    ' Each number is the text returned by GetRoundedVal with 2 and ExtraExtreme,
                    ' put into the SQL as is.
                    strQry += "N1=" & ToolModule.GetRoundedVal(xArr(5), 2, ToolModule.RoundType.ExtraExtreme) & ",N2=" & ToolModule.GetRoundedVal(xArr(6), 2, ToolModule.RoundType.ExtraExtreme) & ","
                    strQry += "N3=" & ToolModule.GetRoundedVal(xArr(7), 2, ToolModule.RoundType.ExtraExtreme) & ",N4=" & ToolModule.GetRoundedVal(xArr(8), 2, ToolModule.RoundType.ExtraExtreme) & ","
                    strQry += "N5=" & ToolModule.GetRoundedVal(xArr(9), 2, ToolModule.RoundType.ExtraExtreme) & ",N6=" & ToolModule.GetRoundedVal(xArr(10), 2, ToolModule.RoundType.ExtraExtreme) & ","
                    strQry += "N7=" & ToolModule.GetRoundedVal(xArr(11), 2, ToolModule.RoundType.ExtraExtreme)
                    strQry = strQry & " WHERE TABID=" & S_ID
                    myGTOOL.MDBTool.DBQuery(StructM.Con, strQry, False)
                Catch ex As Exception

                End Try
            Case 3
                ' FrmFlag 3 writes T1 and T2 and N1 to N10 from xArr 5 to 14, so the array needs
                ' at least 15 entries.
                Try
                    strQry = "UPDATE GSTRSUMM SET "
                    strQry = strQry & "T1='" & Replace(xArr(0), "'", "''") & "',T2='" & Replace(xArr(1), "'", "''") & "',"
                    strQry += "N1=" & ToolModule.GetRoundedVal(xArr(5), 2, ToolModule.RoundType.ExtraExtreme) & ",N2=" & ToolModule.GetRoundedVal(xArr(6), 2, ToolModule.RoundType.ExtraExtreme) & ","
                    strQry += "N3=" & ToolModule.GetRoundedVal(xArr(7), 2, ToolModule.RoundType.ExtraExtreme) & ",N4=" & ToolModule.GetRoundedVal(xArr(8), 2, ToolModule.RoundType.ExtraExtreme) & ","
                    strQry += "N5=" & ToolModule.GetRoundedVal(xArr(9), 2, ToolModule.RoundType.ExtraExtreme) & ",N6=" & ToolModule.GetRoundedVal(xArr(10), 2, ToolModule.RoundType.ExtraExtreme) & ","
                    strQry += "N7=" & ToolModule.GetRoundedVal(xArr(11), 2, ToolModule.RoundType.ExtraExtreme) & ",N8=" & ToolModule.GetRoundedVal(xArr(12), 2, ToolModule.RoundType.ExtraExtreme) & ","
                    strQry += "N9=" & ToolModule.GetRoundedVal(xArr(S_N9), 2, ToolModule.RoundType.ExtraExtreme) & ",N10=" & ToolModule.GetRoundedVal(xArr(S_N10), 2, ToolModule.RoundType.ExtraExtreme)
                    strQry = strQry & " WHERE TABID=" & S_ID
                    myGTOOL.MDBTool.DBQuery(StructM.Con, strQry, True)
                Catch ex As Exception

                End Try
            Case 4
                Try
                    ' For FrmFlag 4 the layout depends on MainFlag. A MainFlag outside 1 to 7
                    ' writes nothing, and a new row stays blank.
                    Select Case MainFlag
                        ' MainFlag 1 writes T1 and N1 to N5 from xArr 5 to 9.
                        Case 1
                            strQry = "UPDATE GSTRSUMM SET "
                            strQry = strQry & "T1='" & Replace(xArr(0), "'", "''") & "',"
                            strQry += "N1=" & ToolModule.GetRoundedVal(xArr(5), 2, ToolModule.RoundType.ExtraExtreme) & ",N2=" & ToolModule.GetRoundedVal(xArr(6), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N3=" & ToolModule.GetRoundedVal(xArr(7), 2, ToolModule.RoundType.ExtraExtreme) & ",N4=" & ToolModule.GetRoundedVal(xArr(8), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N5=" & ToolModule.GetRoundedVal(xArr(9), 2, ToolModule.RoundType.ExtraExtreme)
                            strQry = strQry & " WHERE TABID=" & S_ID
                            myGTOOL.MDBTool.DBQuery(StructM.Con, strQry, True)
                        Case 2
                            Dim rStr As String = ""
                            ' The code is trimmed and upper-cased before the match, so "
                            ' unreg_details " becomes "UNREG_DETAILS" and matches the first case.
                            ' A code with no match leaves rStr empty, so T1 is written as ''.
                            Select Case xArr(0).ToString.ToUpper.Trim
                                Case "unreg_details".ToUpper
                                    rStr = "Supplies made to Unregistered Persons"
                                Case "comp_details".ToUpper
                                    rStr = "Supplies made to Composition Taxable Persons"
                                Case "uin_details".ToUpper
                                    rStr = "Supplies made to UIN holders"
                            End Select
                            strQry = "UPDATE GSTRSUMM SET "
                            ' rStr is not quote-escaped because it is either one of the fixed
                            ' phrases above or empty.
                            strQry = strQry & "T1='" & rStr & "',T2='" & Replace(xArr(1), "'", "''") & "',"
                            strQry += "N1=" & ToolModule.GetRoundedVal(xArr(5), 2, ToolModule.RoundType.ExtraExtreme) & ",N2=" & ToolModule.GetRoundedVal(xArr(6), 2, ToolModule.RoundType.ExtraExtreme)
                            strQry = strQry & " WHERE TABID=" & S_ID
                            myGTOOL.MDBTool.DBQuery(StructM.Con, strQry, True)
                        ' MainFlag 3 reads xArr 6 to 9 into N2 to N5 and leaves N1 as it was.
                        Case 3
                            strQry = "UPDATE GSTRSUMM SET "
                            strQry = strQry & "T1='" & Replace(xArr(0), "'", "''") & "',T2='" & Replace(xArr(1), "'", "''") & "',"
                            strQry += "N2=" & ToolModule.GetRoundedVal(xArr(6), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N3=" & ToolModule.GetRoundedVal(xArr(7), 2, ToolModule.RoundType.ExtraExtreme) & ",N4=" & ToolModule.GetRoundedVal(xArr(8), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N5=" & ToolModule.GetRoundedVal(xArr(9), 2, ToolModule.RoundType.ExtraExtreme)
                            strQry = strQry & " WHERE TABID=" & S_ID
                            myGTOOL.MDBTool.DBQuery(StructM.Con, strQry, True)
                        ' MainFlag 4 writes only T1 and N2 to N5, so T2 and N1 keep their blank or
                        ' earlier values.
                        Case 4
                            strQry = "UPDATE GSTRSUMM SET "
                            strQry = strQry & "T1='" & Replace(xArr(0), "'", "''") & "',"
                            strQry += "N2=" & ToolModule.GetRoundedVal(xArr(6), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N3=" & ToolModule.GetRoundedVal(xArr(7), 2, ToolModule.RoundType.ExtraExtreme) & ",N4=" & ToolModule.GetRoundedVal(xArr(8), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N5=" & ToolModule.GetRoundedVal(xArr(9), 2, ToolModule.RoundType.ExtraExtreme)
                            strQry = strQry & " WHERE TABID=" & S_ID
                            myGTOOL.MDBTool.DBQuery(StructM.Con, strQry, True)
                        ' MainFlags 5 to 7 fill all fifteen number columns, so xArr needs at least
                        ' 20 entries (index 19 for N15).
                        Case 5, 6, 7
                            strQry = "UPDATE GSTRSUMM SET "
                            strQry = strQry & "T1='" & Replace(xArr(0), "'", "''") & "',T2='" & Replace(xArr(1), "'", "''") & "',"
                            strQry += "N1=" & ToolModule.GetRoundedVal(xArr(5), 2, ToolModule.RoundType.ExtraExtreme) & ",N2=" & ToolModule.GetRoundedVal(xArr(6), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N3=" & ToolModule.GetRoundedVal(xArr(7), 2, ToolModule.RoundType.ExtraExtreme) & ",N4=" & ToolModule.GetRoundedVal(xArr(8), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N5=" & ToolModule.GetRoundedVal(xArr(9), 2, ToolModule.RoundType.ExtraExtreme) & ",N6=" & ToolModule.GetRoundedVal(xArr(10), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N7=" & ToolModule.GetRoundedVal(xArr(11), 2, ToolModule.RoundType.ExtraExtreme) & ",N8=" & ToolModule.GetRoundedVal(xArr(12), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N9=" & ToolModule.GetRoundedVal(xArr(S_N9), 2, ToolModule.RoundType.ExtraExtreme) & ",N10=" & ToolModule.GetRoundedVal(xArr(S_N10), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N11=" & ToolModule.GetRoundedVal(xArr(S_N11), 2, ToolModule.RoundType.ExtraExtreme) & ",N12=" & ToolModule.GetRoundedVal(xArr(S_N12), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N13=" & ToolModule.GetRoundedVal(xArr(S_N13), 2, ToolModule.RoundType.ExtraExtreme) & ",N14=" & ToolModule.GetRoundedVal(xArr(S_N14), 2, ToolModule.RoundType.ExtraExtreme) & ","
                            strQry += "N15=" & ToolModule.GetRoundedVal(xArr(S_N15), 2, ToolModule.RoundType.ExtraExtreme)
                            strQry = strQry & " WHERE TABID=" & S_ID
                            myGTOOL.MDBTool.DBQuery(StructM.Con, strQry, True)
                    End Select
                Catch ex As Exception

                End Try
        End Select
    End Sub
    ''' <summary>
    ''' Maps an action flag or word to its label. Unknown flags get "" and so does "N". For example
    ''' "df" upper-cases to "DF" and returns "Upload".
    ''' </summary>
    Public Function GetSaveAction(ByVal flag As String)
        Dim rStr As String = ""
        ' The flag is upper-cased but not trimmed, so "A " gives "". A Nothing flag throws here,
        ' because this function has no Try block.
        Select Case flag.ToUpper
            Case "N"
                rStr = ""
            Case "A", "Accept".ToUpper
                rStr = "Accept"
            Case "M", "Modify".ToUpper
                rStr = "Modify"
            Case "P", "Pending".ToUpper
                rStr = "Pending"
            Case "R", "Reject".ToUpper
                rStr = "Reject"
            Case "D", "Delete".ToUpper
                rStr = "Delete"
            Case "U", "Upload".ToUpper, "DF", "Data Filed".ToUpper
                rStr = "Upload"
        End Select
        Return rStr
    End Function
    ''' <summary>
    ''' Maps a credit or debit note reason, with or without its numbered prefix, to one display
    ''' label. For example "02-post sale discount" is trimmed and upper-cased, then returns "Post
    ''' Sale Discount".
    ''' </summary>
    Public Function GetSaveReason(ByVal reasonstr As String)
        Dim RESULTSTR As String = ""
        Try
            ' A Nothing reasonstr throws on ToUpper, and the Catch then leaves RESULTSTR as "".
            Select Case reasonstr.ToUpper.Trim
                Case "SALES RETURN", "01-SALES RETURN"
                    RESULTSTR = "Sales Return"
                Case "POST SALE DISCOUNT", "02-POST SALE DISCOUNT"
                    RESULTSTR = "Post Sale Discount"
                Case "DEFICIENCY IN SERVICES", "03-DEFICIENCY IN SERVICES", "03-Deficiency in services".ToUpper
                    RESULTSTR = "Deficiency in Service"
                Case "CORRECTION IN INVOICE", "04_CORRECTION IN INVOICE", "04-Correction in Invoice".ToUpper
                    RESULTSTR = "Correction in Invoice"
                Case "CHANGE IN POS", "05-CHANGE IN POS"
                    RESULTSTR = "Change in POS"
                Case "FINALIZATION OF PROVISIONAL ASSESSMENT", "FINALIZATION IN PROVISIONAL ASSESSMENT", "06-FINALIZATION OF PROVISIONAL ASSESSMENT", "06-FINALIZATION IN PROVISIONAL ASSESSMENT", "Finalization of Provisional assessment".ToUpper
                    RESULTSTR = "Finalization of Provisional assessment"
                Case "OTHERS", "07-OTHERS"
                    RESULTSTR = "Others"
                Case Else
                    ' An unmatched reason is returned exactly as given, without the trimming or
                    ' upper-casing used for the match.
                    RESULTSTR = reasonstr
            End Select
        Catch ex As Exception

        End Try

        Return RESULTSTR
    End Function

    ''' <summary>
    ''' Returns the file's full text, or "" when the path is blank, the file does not exist or the
    ''' read throws.
    ''' </summary>
    Public Function GSTR1PartyFileStr(ByVal PartyJsonPath As String) As String
        Dim rStr As String = ""
        Try
            ' The blank check comes before FileExists. A Nothing path throws on Trim, and the
            ' Catch returns "".
            If PartyJsonPath.Trim <> "" Then
                If My.Computer.FileSystem.FileExists(PartyJsonPath) Then
                    rStr = My.Computer.FileSystem.ReadAllText(PartyJsonPath)
                End If
            End If
        Catch ex As Exception

        End Try
        Return rStr
    End Function


End Module
