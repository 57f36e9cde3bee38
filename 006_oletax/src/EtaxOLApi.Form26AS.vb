' Save26ASData imports a file's tax-credit sections into the tdsdet table, then writes totals from
' tdsdet into the atax table. It picks a connection, deletes the old tdsdet rows and calls
' ImportData once per section heading with a type code. It then runs CheckNegTdsRecord and makes
' sure an atax row exists. After that it sums tdsdet by type and by advance-tax date window and
' writes the sums to atax. In account mode (isAccountFlag) the deletes, sums and atax updates are
' limited to CYEAR=AssYear and ASSID=AssId. Otherwise the whole tdsdet table is used and the
' single atax row tabid=1 is updated.
Imports myDataGridView.DGV
Imports System.Data.OleDb
Imports System.Runtime.CompilerServices

Partial Public Class EtaxOLApi
    Inherits System.Windows.Forms.Form

    Public Sub Save26ASData(xFileName As String)

        ' StructA.Con is the default connection; account mode replaces it with StructY.Con.
        Dim Con_ As OleDbConnection = StructA.Con
        ' nId stays 0 outside account mode, where atax is addressed by tabid=1 instead.
        Dim nId As Integer = 0
        ' In account mode StructAOpenFlag is not checked; otherwise a closed StructA database ends
        ' the method before any change is made.
        If isAccountFlag Then
            Con_ = StructY.Con
        Else
            If Not StructAOpenFlag Then Return
        End If

        ' Resets the progress bar and repaints it before the import begins.
        pgbar1.Value = 0
        pgbar1.Update()

        ' Any error in the delete, import or atax setup is reported, and the totals below are
        ' then not computed or saved.
        Try
            'Delete existing data
            If AssYear >= 2023 Then

                ' From AssYear 2023 on, rows of types 4 and 18 survive the delete, and none of the
                ' ImportData calls below uses type 4 or 18, so those rows carry over. For example,
                ' an existing type 4 advance-tax row still counts in the u1506…u3103 sums after a
                ' re-import.
                If isAccountFlag Then
                    DBQuery(Con_, "DELETE * FROM tdsdet WHERE type <> " & 4 & " AND Type <> " & 18 & " AND CYEAR=" & AssYear & " AND ASSID =" & AssId, False)
                Else
                    DBQuery(Con_, "DELETE * FROM tdsdet WHERE type <> " & 4 & " AND Type <> " & 18, False)
                End If

                ' Each call passes a heading pattern starting with "^" and the type code for that
                ' section's rows; PART-I and PART-II both use type 1, so their amounts add up
                ' together in tds16.
                ImportData("^PART-I", 1, xFileName)
                ImportData("^PART-II", 1, xFileName)
                ImportData("^PART-IV", 7, xFileName)
                ImportData("^PART-III", 24, xFileName)
                ImportData("^PART-VI", 3, xFileName)
                ImportData("^PART-X", 25, xFileName)
            Else

                ' Before 2023 every row type is removed, because this older layout re-imports
                ' types 4, 18 and 19 as well.
                If isAccountFlag Then
                    DBQuery(Con_, "DELETE * FROM tdsdet WHERE CYEAR=" & AssYear & " AND ASSID =" & AssId, False)
                Else
                    DBQuery(Con_, "Delete * from tdsdet", True)
                End If

                ' In this layout PART C is loaded as type 4, the type that the advance-tax
                ' instalment sums read.
                ImportData("^PART A", 1, xFileName)
                ImportData("^PART A1", 1, xFileName)
                ImportData("^PART A2", 7, xFileName)
                ImportData("^PART H", 18, xFileName)
                ImportData("^PART E", 19, xFileName)
                ImportData("^PART B", 3, xFileName)
                ImportData("^PART C", 4, xFileName)
            End If
            'CHECK -ve TDS RECORD
            CheckNegTdsRecord()

            'If TDS Collection is Enable then Update TDS Table in ATax Table
            If isAccountFlag Then

                ' A result of 0 is taken to mean there is no atax row for this year and assessee,
                ' so a TABID from GetNextId is inserted.
                nId = CInt(GetValue(Con_, "SELECT TABID FROM ATAX WHERE CYEAR=" & AssYear & " AND ASSID =" & AssId, True, False))
                If nId = 0 Then
                    nId = GetNextId(Con_, "ATAX", True)
                    DBQuery(Con_, "INSERT INTO atax (tabid) VALUES(" & nId & ")", True)
                End If

                ' Runs whether the row is new or old, so the row always carries the CYEAR and
                ' ASSID that the WHERE clauses of the later updates match on.
                DBQuery(Con_, "UPDATE ATAX SET CYEAR=" & AssYear & ", ASSID =" & AssId & " WHERE tabid=" & nId, True)
            Else
                ' Outside account mode atax holds one row, tabid 1; when the table is empty that
                ' row is created and its self-assessment and cheque fields are set to zero, empty
                ' text or the midnight date.
                If CDbl(GetValue(Con_, "Select Count(*) from atax", True, False)) = 0 Then
                    DBQuery(Con_, "INSERT INTO atax(tabid)VALUES(1)", True)
                    DBQuery(Con_, "UPDATE atax Set presat= 0,satpaid=0,dtSAT=#12:00AM#,chalyn='',sbank='',sbsr='',sbranch='',schl='',SelfInt = 0,SelfPenl = 0,SelfOth= 0,ChqNo = '',ChqDt = #12:00AM#,DrwnBnk = '' WHERE tabid=1", True)
                End If
            End If

        Catch
            ' Returning here skips all the totals below, so atax keeps its previous sums even if
            ' tdsdet was partly rewritten.
            MsgBox("Error to Collect TDS/TCS/Advance Tax Data !", MsgBoxStyle.Critical)
            Return
        End Try

        If isAccountFlag Then
            'TDS
            Try
                ' Sums a3 per type (1 to tds16, 2 to tds16a, 3 to tcs27d, 7 to tds26qb) and rounds
                ' each to 2 places, e.g. 1200.456 becomes 1200.46; totTDS adds the four rounded
                ' values.
                Dim curTds16Val As Double = Math.Round(Val(GetValue(Con_, "SELECT SUM(a3) FROM TDSDET WHERE type=" & 1 & " AND CYEAR=" & AssYear & " AND ASSID =" & AssId, True, False)), 2)
                Dim curTds16AVal As Double = Math.Round(Val(GetValue(Con_, "SELECT SUM(a3) FROM TDSDET WHERE type=" & 2 & " AND CYEAR=" & AssYear & " AND ASSID =" & AssId, True, False)), 2)
                Dim curTcs27DVal As Double = Math.Round(Val(GetValue(Con_, "SELECT SUM(a3) FROM TDSDET WHERE type=" & 3 & " AND CYEAR=" & AssYear & " AND ASSID =" & AssId, True, False)), 2)
                Dim cur26QBVal As Double = Math.Round(Val(GetValue(Con_, "SELECT SUM(a3) FROM TDSDET WHERE type=" & 7 & " AND CYEAR=" & AssYear & " AND ASSID =" & AssId, True, False)), 2)
                Dim totTDS As Double = curTds16Val + curTds16AVal + curTcs27DVal + cur26QBVal

                'Fill ATAX Table (Break of Adv. Tax)
                Dim u1506 As Double = 0.0, u1509 As Double = 0.0, u1512 As Double = 0.0, u1503 As Double = 0.0, u3103 As Double = 0.0
                ' The five windows split the year from 1 April CurrYear to 31 March CurrYear+1: up
                ' to 15/06, 16/06–15/09, 16/09–15/12, 16/12–15/03 and 16/03–31/03. With CurrYear
                ' 2023, a payment dated 10/03/2024 lands in u1503. DTPAY1 is compared as quoted
                ' text, so the result relies on SetDateInSaveFormat giving strings that sort in
                ' date order.
                u1506 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " AND CYEAR=" & AssYear & " AND ASSID =" & AssId & " and DTPAY1 BETWEEN " & "'" & SetDateInSaveFormat("01/04/" & CurrYear, False) & "' AND '" & SetDateInSaveFormat("15/06/" & CurrYear, False) & "'", True, False))
                u1509 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " AND CYEAR=" & AssYear & " AND ASSID =" & AssId & " and DTPAY1 BETWEEN " & "'" & SetDateInSaveFormat("16/06/" & CurrYear, False) & "' AND '" & SetDateInSaveFormat("15/09/" & CurrYear, False) & "'", True, False))
                u1512 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " AND CYEAR=" & AssYear & " AND ASSID =" & AssId & " and DTPAY1 BETWEEN " & "'" & SetDateInSaveFormat("16/09/" & CurrYear, False) & "' AND '" & SetDateInSaveFormat("15/12/" & CurrYear, False) & "'", True, False))
                u1503 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " AND CYEAR=" & AssYear & " AND ASSID =" & AssId & " and DTPAY1 BETWEEN " & "'" & SetDateInSaveFormat("16/12/" & CurrYear, False) & "' AND '" & SetDateInSaveFormat("15/03/" & CurrYear + 1, False) & "' ", True, False))
                u3103 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " AND CYEAR=" & AssYear & " AND ASSID =" & AssId & " and DTPAY1 BETWEEN " & "'" & SetDateInSaveFormat("16/03/" & CurrYear + 1, False) & "' AND '" & SetDateInSaveFormat("31/03/" & CurrYear + 1, False) & "'", True, False))

                ' The total holds only payments that fall inside one of the five windows; a type 4
                ' row dated outside 1 April–31 March adds nothing.
                Dim uTotAtx As Double = u1506 + u1509 + u1512 + u1503 + u3103
                DBQuery(Con_, "UPDATE atax SET tds16=" & curTds16Val & ",tds16a=" & curTds16AVal & ",tcs27d=" & curTcs27DVal & ",tottds=" & totTDS & ",u1506=" & u1506 & ",u1509=" & u1509 & ",u1512=" & u1512 & ",u1503=" & u1503 & ",u3103=" & u3103 & ",uTotAtx=" & uTotAtx & " WHERE CYEAR=" & AssYear & " AND ASSID =" & AssId, True)

                'SAT
                Dim curSAT As Double = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 5 & " AND CYEAR=" & AssYear & " AND ASSID =" & AssId, True, False))
                ' SAT is the type 5 sum of a1 and, unlike the TDS sums, is not rounded.
                DBQuery(Con_, "UPDATE atax SET presat=" & curSAT & " WHERE CYEAR=" & AssYear & " AND ASSID =" & AssId, True)

                ' SelfInt and SelfPenl get the same rounded type 1 and type 2 sums that were
                ' written to tds16 and tds16a.
                DBQuery(Con_, "UPDATE atax SET SelfInt = " & curTds16Val & ",SelfPenl = " & curTds16AVal & " WHERE CYEAR=" & AssYear & " AND ASSID =" & AssId, True)

                DBQuery(Con_, "UPDATE atax SET tds26qb=" & cur26QBVal & " WHERE CYEAR=" & AssYear & " AND ASSID =" & AssId, True)

                ' Clears the clubbed flags, so the freshly imported entries start out unclubbed.
                DBQuery(Con_, "UPDATE atax SET IsClubbed16=0, IsClubbed16A=0, IsClubbed27D=0, IsClubbed26QB=0 WHERE CYEAR=" & AssYear & " AND ASSID =" & AssId, True)

                ' Shown only when every update above succeeded; the title names the assessee by
                ' name, PAN and date of birth.
                MsgBox("Collect TDS/TCS/Advance Tax Data Successfully ...", MsgBoxStyle.Information, AssName & " : " & AssPAN & " : " & AssDOB)
            Catch
                MsgBox("Error to Collect TDS/TCS/Advance Tax Data !", MsgBoxStyle.Critical, "ONLINE EASYOFFICE TOOL")
            End Try
        Else
            'TDS
            Try
                ' Same per-type sums as in account mode, but over every tdsdet row, with no year
                ' or assessee filter.
                Dim curTds16Val As Double = Math.Round(Val(GetValue(Con_, "SELECT SUM(a3) FROM TDSDET WHERE type=" & 1, True, False)), 2)
                Dim curTds16AVal As Double = Math.Round(Val(GetValue(Con_, "SELECT SUM(a3) FROM TDSDET WHERE type=" & 2, True, False)), 2)
                Dim curTcs27DVal As Double = Math.Round(Val(GetValue(Con_, "SELECT SUM(a3) FROM TDSDET WHERE type=" & 3, True, False)), 2)
                Dim cur26QBVal As Double = Math.Round(Val(GetValue(Con_, "SELECT SUM(a3) FROM TDSDET WHERE type=" & 7, True, False)), 2)
                Dim totTDS As Double = curTds16Val + curTds16AVal + curTcs27DVal + cur26QBVal

                'Fill ATAX Table (Break of Adv. Tax)
                Dim u1506 As Double = 0.0, u1509 As Double = 0.0, u1512 As Double = 0.0, u1503 As Double = 0.0, u3103 As Double = 0.0
                ' These windows use the DTPAY column with # date literals from
                ' GetDateStrInSysFormat, rather than the quoted DTPAY1 text used in account mode.
                u1506 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " and DTPAY BETWEEN #" & GetDateStrInSysFormat("01/04/" & CurrYear, True) & "# AND " & "#" & GetDateStrInSysFormat("15/06/" & CurrYear, True) & "#", True, False))
                u1509 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " and DTPAY BETWEEN #" & GetDateStrInSysFormat("16/06/" & CurrYear, True) & "# AND " & "#" & GetDateStrInSysFormat("15/09/" & CurrYear, True) & "#", True, False))
                u1512 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " and DTPAY BETWEEN #" & GetDateStrInSysFormat("16/09/" & CurrYear, True) & "# AND " & "#" & GetDateStrInSysFormat("15/12/" & CurrYear, True) & "#", True, False))
                u1503 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " and DTPAY BETWEEN #" & GetDateStrInSysFormat("16/12/" & CurrYear, True) & "# AND " & "#" & GetDateStrInSysFormat("15/03/" & CurrYear + 1, True) & "# ", True, False))
                u3103 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " and DTPAY BETWEEN #" & GetDateStrInSysFormat("16/03/" & CurrYear + 1, True) & "# AND " & "#" & GetDateStrInSysFormat("31/03/" & CurrYear + 1, True) & "#", True, False))

                ' uTotAtx is taken before the DTPAY1 requery below. It is summed again when
                ' NDateFormatFlag replaces the instalment values.
                Dim uTotAtx As Double = u1506 + u1509 + u1512 + u1503 + u3103

                ' When NDateFormatFlag is set, all five instalments are read again from the DTPAY1
                ' text column, and the new values replace the DTPAY results.
                If NDateFormatFlag Then
                    u1506 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " and DTPAY1 BETWEEN " & "'" & SetDateInSaveFormat("01/04/" & CurrYear, False) & "' AND '" & SetDateInSaveFormat("15/06/" & CurrYear, False) & "'", True, False))
                    u1509 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " and DTPAY1 BETWEEN " & "'" & SetDateInSaveFormat("16/06/" & CurrYear, False) & "' AND '" & SetDateInSaveFormat("15/09/" & CurrYear, False) & "'", True, False))
                    u1512 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " and DTPAY1 BETWEEN " & "'" & SetDateInSaveFormat("16/09/" & CurrYear, False) & "' AND '" & SetDateInSaveFormat("15/12/" & CurrYear, False) & "'", True, False))
                    u1503 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " and DTPAY1 BETWEEN " & "'" & SetDateInSaveFormat("16/12/" & CurrYear, False) & "' AND '" & SetDateInSaveFormat("15/03/" & CurrYear + 1, False) & "' ", True, False))
                    u3103 = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 4 & " and DTPAY1 BETWEEN " & "'" & SetDateInSaveFormat("16/03/" & CurrYear + 1, False) & "' AND '" & SetDateInSaveFormat("31/03/" & CurrYear + 1, False) & "'", True, False))
                    uTotAtx = u1506 + u1509 + u1512 + u1503 + u3103
                End If

                DBQuery(Con_, "UPDATE atax SET tds16=" & curTds16Val & ",tds16a=" & curTds16AVal & ",tcs27d=" & curTcs27DVal & ",tottds=" & totTDS & ",u1506=" & u1506 & ",u1509=" & u1509 & ",u1512=" & u1512 & ",u1503=" & u1503 & ",u3103=" & u3103 & ",uTotAtx=" & uTotAtx & " WHERE tabid=1", True)

                'SAT
                Dim curSAT As Double = Val(GetValue(Con_, "SELECT SUM(a1) FROM TDSDET WHERE type=" & 5, True, False))
                ' Same unrounded type 5 sum as in account mode, written to the single row.
                DBQuery(Con_, "UPDATE atax SET presat=" & curSAT & " WHERE tabid=1", True)

                ' As in account mode, SelfInt and SelfPenl get the tds16 and tds16a sums.
                DBQuery(Con_, "UPDATE atax SET SelfInt = " & curTds16Val & ",SelfPenl = " & curTds16AVal & " WHERE tabid=1", True)

                DBQuery(Con_, "UPDATE atax SET tds26qb=" & cur26QBVal & " WHERE tabid=1", False)

                ' Clears the clubbed flags on the single row, so the new entries start out
                ' unclubbed.
                DBQuery(Con_, "UPDATE atax SET IsClubbed16=0, IsClubbed16A=0, IsClubbed27D=0, IsClubbed26QB=0 WHERE tabid=1", False)

                ' From AssYear 2019 the success message also asks the user to set the head of
                ' income on each TDS entry, clubbing entries TAN-wise first when there are many.
                If AssYear >= 2019 Then
                    MsgBox("Collection of TDS/TCS/Advance Tax Data Successfully ..." & vbNewLine & vbNewLine & "Request you to visit TDS entry option and Select Proper HEAD of INCOME for particular TDS Entry" & vbNewLine & "If there are so many entries, you can club TDS Entry (TAN wise) and then make selection of Head of Income", MsgBoxStyle.Information, AssName & " : " & AssPAN & " : " & AssDOB)
                Else
                    MsgBox("Collect TDS/TCS/Advance Tax Data Successfully ...", MsgBoxStyle.Information, AssName & " : " & AssPAN & " : " & AssDOB)
                End If
            Catch
                ' A failure here can come after some atax updates have already run, so the row may
                ' hold a mix of new and old totals.
                MsgBox("Error to Collect TDS/TCS/Advance Tax Data !", MsgBoxStyle.Critical)
            End Try
        End If


    End Sub

End Class
