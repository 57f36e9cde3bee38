' Copies the journal voucher selected in the grid from the current year's database into the next
' year's ACCYEAR.mdb. It reads the JOUR row through the shared structY connection, opens a second
' connection to next year's file, inserts a new Jour row and fills it with an UPDATE. It then
' either copies each JOURM detail line, when JOPT1 is 1, or handles the single entry, writing
' ledger postings through PostToLedgCon and balance changes through PostEntToBalCon. Account ids
' are passed through InsertParty against the next-year connection before they are stored.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class JVBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing happens without a current grid row, and nothing is read until the next-year file is
    ''' found and the user answers Yes.
    ''' </summary>
    Private Sub btnDirectCP2NY_Click(sender As Object, e As EventArgs) Handles btnDirectCP2NY.Click
        Try
            Dim SDATE As String
            Dim NDJVNO As Integer
            Dim DPARTY As Integer
            Dim DPARTYNM As String
            Dim DPARTYTY As String
            Dim DacType As Integer
            Dim CPARTY As Integer
            Dim CPARTYNM As String
            Dim CPARTYTY As String
            Dim CcType As Integer
            Dim NOpt2 As Integer
            Dim dic As Object

            If Not IsNothing(DGrdLst.CurrentRow) Then
                ' Arithmetic binds tighter than &, so CurrYear + 1 is evaluated first; CurrYear
                ' 2023 gives GCOMPPATH\2024\ACCYEAR.mdb.
                If My.Computer.FileSystem.FileExists(GCOMPPATH & "\" & CurrYear + 1 & "\" & "ACCYEAR.mdb") Then
                    If MsgBox("Would you like to copy current JV Entry to Next financial year ?", vbYesNo) = vbYes Then
                        dic = Nothing
                        structY.Cmd = New OleDbCommand("SELECT * FROM JOUR WHERE SRNO = ?", structY.Con)
                        structY.Cmd.Parameters.AddWithValue("@SRNO", DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value)
                        structY.Dr = structY.Cmd.ExecuteReader
                        Try
                        ' Read is called once, so only the first row matching the SRNO is copied;
                        ' HasRows decides whether anything is written at all.
                        structY.Dr.Read()

                        If structY.Dr.HasRows Then
                            Dim dbconn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GCOMPPATH & "\" & CurrYear + 1 & "\" & "ACCYEAR.MDB;Jet OLEDB:Database Password=" & RegTool.MstrPswd & ";")

                            dbconn.Open()
                            Try
                            ' The date is built as a yyyyMMdd string two years past CurrYear:
                            ' CurrYear 2023 gives "20250331".
                            SDATE = CurrYear + 2 & "0331"
                            ' The new DJVNO is one more than the largest numeric DJVNO already in
                            ' next year's Jour; if that result converts to 0, numbering starts at
                            ' 1.
                            NDJVNO = CInt(Val(GetValue(dbconn, "SELECT MAX(VAL(DJVNO)) FROM Jour", True)) + 1)
                            ' Current-year account ids are passed through InsertParty with the
                            ' next-year connection, and the id it returns is the one stored in the
                            ' copy.
                            DPARTY = InsertParty(CType(structY.Dr("ACC"), Integer), dbconn)
                            DPARTYNM = structY.Dr("DPARTYNM").ToString
                            DPARTYTY = structY.Dr("DPARTYTY").ToString
                            DacType = CType(structY.Dr("ACCTYPE"), Integer)
                            CPARTY = InsertParty(CType(structY.Dr("CRACC"), Integer), dbconn)
                            CPARTYNM = structY.Dr("CPARTYNM").ToString
                            CPARTYTY = structY.Dr("CPARTYTY").ToString
                            CcType = CType(structY.Dr("CRACCTYPE"), Integer)
                            NOpt2 = CInt(Val(structY.Dr("JOPT2").ToString))
                            ' JVBookID is not a local, so this overwrites it; it becomes the new
                            ' SRNO, LINK and JVNO, and the ledger link.
                            JVBookID = GetNextId(dbconn, "Jour", -1)
                            ' The row is created with only SRNO and then filled by an UPDATE keyed
                            ' on that SRNO, so the UPDATE relies on this insert having succeeded.
                            DBQuery(dbconn, "INSERT INTO Jour (SRNO) VALUES (" & JVBookID & ")", True, True, "")
                            ' Text fields have single quotes doubled before being placed in the
                            ' SQL; numeric fields are concatenated directly. AMOUNT is stored as
                            ' an absolute value here.
                            DBQuery(dbconn, "UPDATE Jour SET [LINK] = " & JVBookID & _
                                    ",[JVNO] = " & "'" & JVBookID & "'" & _
                                    ",[DATE] = " & "'" & SDATE & "'" & _
                                    ",[DJVNO] = " & "'" & NDJVNO & "'" & _
                                    ",[CRACC] = " & CPARTY & _
                                    ",[ACC] = " & DPARTY & _
                                    ",[ACCTYPE] = " & DacType & _
                                    " ,[CRACCTYPE] = " & CcType & _
                                    ",[AMOUNT] = " & Math.Abs(structY.Dr("AMOUNT")) & _
                                    "," & "[DPARTYNM] = " & "'" & Replace(DPARTYNM, "'", "''") & "'" & _
                                    "," & "[DPARTYTY] = " & "'" & Replace(DPARTYTY, "'", "''") & "'" & _
                                    "," & "[CPARTYNM] = " & "'" & Replace(CPARTYNM, "'", "''") & "'" & _
                                    "," & "[CPARTYTY] = " & "'" & Replace(CPARTYTY, "'", "''") & "'" & _
                                    "," & "[REMARK] = " & "'" & Replace(structY.Dr("REMARK").ToString, "'", "''") & "'" & _
                                    " WHERE [SRNO] = " & JVBookID, True, True, "")

                            ' JOPT2 was converted with Val, so a non-numeric value is written as
                            ' 0.
                            DBQuery(dbconn, "UPDATE Jour SET [JOPT1] = " & Val(structY.Dr("JOPT1").ToString) & _
                                    ", [JOPT2] = " & NOpt2 & " WHERE [SRNO] = " & JVBookID, True, True, "")

                            ' CDbl raises an error on an empty or non-numeric JOPT1, which ends in
                            ' the outer Catch message.
                            If CDbl(structY.Dr("JOPT1").ToString) = 1 Then
                                Dim JVSLNO As Integer
                                Dim JVDPARTY As Integer = 0
                                Dim JVDTYPE As Integer = 0
                                Dim JVDPARTYNM As String = ""
                                Dim JVDPARTYTY As String = ""
                                Dim JVCPARTY As Integer = 0
                                Dim JVCTYPE As Integer = 0
                                Dim JVCPARTYNM As String = ""
                                Dim JVCPARTYTY As String = ""

                                ' Detail lines are read from the current-year JOURM by JLINK equal
                                ' to the source SRNO, in SRNO order.
                                Dim jvcmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT * FROM JOURM WHERE [JLINK] = ? ORDER BY SRNO", structY.Con)
                                jvcmd.Parameters.AddWithValue("@JLINK", structY.Dr("SRNO"))
                                Dim jvdr As OleDb.OleDbDataReader = jvcmd.ExecuteReader
                                Try

                                While jvdr.Read()

                                    ' Each copied detail line gets its own new SRNO and is linked
                                    ' to the new header through JLINK.
                                    JVSLNO = GetNextId(dbconn, "Jourm", -1)

                                    DBQuery(dbconn, "INSERT INTO Jourm (SRNO,JLINK) VALUES (" & JVSLNO & "," & JVBookID & ")", True, True, "")

                                    ' When JOPT2 equals DEBIT, the header's debit party is the
                                    ' debit side of every line and each line supplies its own
                                    ' credit party; otherwise the header's credit party is fixed
                                    ' and each line supplies the debit party.
                                    If NOpt2 = DEBIT Then
                                        JVDPARTYNM = DPARTYNM
                                        JVDPARTYTY = DPARTYTY
                                        JVDTYPE = DacType
                                        JVDPARTY = DPARTY
                                        JVCPARTYNM = jvdr("CPARTYNM").ToString
                                        JVCPARTYTY = jvdr("CPARTYTY").ToString
                                        JVCTYPE = CType(jvdr("CRACCTYPE"), Integer)
                                        JVCPARTY = InsertParty(CType(jvdr("CRACC"), Integer), dbconn)
                                    Else
                                        JVDPARTYNM = jvdr("DPARTYNM").ToString
                                        JVDPARTYTY = jvdr("DPARTYTY").ToString
                                        JVDTYPE = CType(jvdr("ACCTYPE"), Integer)
                                        JVDPARTY = InsertParty(CType(jvdr("ACC"), Integer), dbconn)
                                        JVCPARTYNM = CPARTYNM
                                        JVCPARTYTY = CPARTYTY
                                        JVCTYPE = CcType
                                        JVCPARTY = CPARTY
                                    End If

                                    ' Unlike the header, the line amount is copied as read,
                                    ' without Math.Abs.
                                    DBQuery(dbconn, "UPDATE Jourm SET [LINK] = " & JVSLNO & _
                                            ",[JVNO] = " & "'" & JVSLNO & "'" & _
                                            ",[DATE] = " & "'" & SDATE & "'" & _
                                            ",[DJVNO] = " & "'" & NDJVNO & "'" & _
                                            ",[CRACC] = " & JVCPARTY & _
                                            ",[ACC] = " & JVDPARTY & _
                                            ",[ACCTYPE] = " & JVDTYPE & _
                                            " ,[CRACCTYPE] = " & JVCTYPE & _
                                            ",[AMOUNT] = " & jvdr("AMOUNT") & _
                                            "," & "[DPARTYNM] = " & "'" & Replace(JVDPARTYNM, "'", "''") & "'" & _
                                            "," & "[DPARTYTY] = " & "'" & Replace(JVDPARTYTY, "'", "''") & "'" & _
                                            "," & "[CPARTYNM] = " & "'" & Replace(JVCPARTYNM, "'", "''") & "'" & _
                                            "," & "[CPARTYTY] = " & "'" & Replace(JVCPARTYTY, "'", "''") & "'" & _
                                            "," & "[REMARK] = " & "'" & Replace(jvdr("REMARK").ToString, "'", "''") & "'" & _
                                            " WHERE [SRNO] = " & JVSLNO, True, True, "")
                                    ' The array has ten slots addressed by the L constants; eight
                                    ' are filled here.
                                    dic = New Object(9) {}

                                    dic(LDATE) = SDATE
                                    ' In the detail path LADATE receives the same date string,
                                    ' whereas the single-entry path sets it to an empty string.
                                    dic(LADATE) = SDATE
                                    dic(LDBACC) = JVDPARTY
                                    dic(LAMNT) = jvdr("Amount")
                                    dic(LREFNO) = NDJVNO
                                    dic(LCRACC) = JVCPARTY
                                    dic(LREMARK) = jvdr("Remark")
                                    dic(LLINK) = JVBookID

                                    ' The ledger posting is given both structC.Con and the
                                    ' next-year connection.
                                    PostToLedgCon(dic, False, L_JOUR, structC.Con, dbconn)

                                    ' Each copied line adds its amount to the debit party's debit
                                    ' balance and to the credit party's credit balance in next
                                    ' year's data.
                                    PostEntToBalCon(JVDPARTY, DEBIT, ADDITION, jvdr("Amount"), dbconn)
                                    PostEntToBalCon(JVCPARTY, CREDIT, ADDITION, jvdr("Amount"), dbconn)

                                End While

                                Finally
                                ' The detail reader and command are disposed even if a line fails
                                ' partway.
                                Call DisposeCmd(jvcmd, jvdr, Nothing)
                                End Try

                            Else
                                ' The single-entry path posts balances and the ledger with AMOUNT
                                ' as read, while the Jour row above stored its absolute value.
                                PostEntToBalCon(DPARTY, DEBIT, ADDITION, structY.Dr("AMOUNT"), dbconn)
                                PostEntToBalCon(CPARTY, CREDIT, ADDITION, structY.Dr("AMOUNT"), dbconn)

                                dic = New Object(9) {}
                                dic(LDATE) = SDATE
                                dic(LADATE) = ""
                                dic(LDBACC) = DPARTY
                                dic(LAMNT) = structY.Dr("AMOUNT")
                                dic(LREFNO) = NDJVNO
                                dic(LCRACC) = CPARTY
                                dic(LREMARK) = structY.Dr("REMARK")
                                dic(LLINK) = JVBookID

                                PostToLedgCon(dic, False, L_JOUR, structC.Con, dbconn)

                            End If

                            Finally
                            ' The next-year connection is closed whether or not the copy finished.
                            dbconn.Close()
                            End Try
                        End If
                        Finally
                        ' The source command and reader in structY are disposed on every path once
                        ' the reader was opened.
                        Call DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                        End Try

                        ' Shown whenever the user answered Yes and no error was raised, including
                        ' when the SRNO matched no row.
                        MsgBox("JV Record is inserted successfully ...", vbInformation)
                    End If
                Else
                    ' Reached when the next-year ACCYEAR.mdb file does not exist.
                    MsgBox("Next financial year is not available !", vbInformation)
                End If
            End If
        Catch
            ' Any error is only shown to the user; rows written before it stay in the next-year
            ' file, since no transaction wraps the inserts.
            MsgBox(Err.Description, vbInformation)
        End Try
    End Sub

End Class
End Namespace
