' Copies one goods item and/or one party from the current company's master tables into the yearly
' accounting databases of every company that shares its group, working from the latest year down
' to 2017. For each year it lists the group's companies through structM.Con and picks the folder
' COMPPATH\SRNO\year. It reuses structY.Con for the current company's current year; otherwise it
' opens that folder's ACCYEAR.mdb with MstrPswd and closes it afterwards. Goods rows come from
' GGOODS and party rows from PARTY over structC.Con, and SqlQuote and SqlNum format their values
' for SQL built by concatenation. Errors show numbered message boxes and processing continues, and
' the function ends by returning True either way.
Imports System.Data.OleDb
Imports System.Security
Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Binary
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports Newtonsoft.Json
Imports System.Web
Imports System.Web.HttpUtility
Imports System.Security.Cryptography
Imports WebDriver = OpenQA.Selenium.Firefox
Imports WebDriverChrome = OpenQA.Selenium.Chrome
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Firefox
Imports OpenQA.Selenium.Support.UI
Imports myGTOOL.GlobFunctions
Imports System.ServiceModel
Imports System.ServiceModel.Security
Imports System.Net.Mime.MediaTypeNames
Imports System.Security.Permissions
Imports System.Web.HttpServerUtility
Namespace ValriLio
Partial Module Tool
   ''' <summary>
   ''' Doubles each single quote so the text can sit inside a '...' SQL literal, so A'B becomes
   ''' A''B. Convert.ToString turns DBNull or Nothing into an empty string, so such a value is
   ''' written as ''.
   ''' </summary>
   Private Function SqlQuote(xValue As Object) As String
      Return Convert.ToString(xValue).Replace("'", "''")
   End Function

   ''' <summary>
   ''' Writes a number for an unquoted SQL position with a "." decimal point; a DBNull, Nothing or
   ''' empty value becomes NULL.
   ''' </summary>
   Private Function SqlNum(xValue As Object) As String
      ' Invariant culture keeps 12.5 written as "12.5" even where the machine culture uses a
      ' decimal comma. DBNull converts to an empty string, and Trim makes whitespace-only text
      ' empty too, so both end up as NULL.
      Dim xText As String = Convert.ToString(xValue, System.Globalization.CultureInfo.InvariantCulture).Trim
      Return If(xText = "", "NULL", xText)
   End Function

   ''' <summary>
   ''' xGoodsID and xPartyID each switch on one block: a value of 0 or less skips that block, so a
   ''' caller can sync goods only, party only, or both in one pass.
   ''' </summary>
   Public Function UpdtCmpGrpYearDet(xGoodsID As Integer, xPartyID As Integer) As Boolean
      Try
         ' Only group type 2 does any work; for any other value nothing is opened or written and
         ' the method still returns True.
         If CompArr(CNGRPTYPE) = 2 Then
            ' With a top year of 2024 the Maximum is 7 while the loop below runs 8 times (2024
            ' down to 2017), calling ShowProgress once per year.
            PrgBar.ProgressBar1.Maximum = Math.Max(CurrYear, Now.Year) - 2017
            PrgBar.ProgressBar1.Value = 0
            PrgBar.ProgressBar1.Step = 1
            PrgBar.ShowPrgsForm("")

            Dim xCmpFile As String = ""
            Dim xYCmd As OleDbCommand
            Dim xYReader As OleDbDataReader
            ' xYCon either points at structY.Con, which must stay open, or at a connection opened
            ' here, which this method must close.
            Dim xYCon As OleDbConnection = Nothing
            ' Year folders are scanned from this year (or CurrYear if later) down to 2017, and the
            ' group's companies are queried again for each year.
            For I As Integer = Math.Max(CurrYear, Now.Year) To 2017 Step -1
               Try
                  PrgBar.ShowProgress()
                  ' The group's company list is queried afresh for every year, and it includes the
                  ' current company itself.
                  xYCmd = New OleDbCommand("SELECT SRNO FROM COMPANY WHERE NGRPTYPE=" & CompArr(CNGRPTYPE) & " AND NGLINK=" & CompArr(CNGLINK), structM.Con)
                  xYReader = xYCmd.ExecuteReader
                  Do While xYReader.Read()
                     ' For company SRNO 5 and year 2022 the folder is COMPPATH\5\2022; companies
                     ' with no folder for that year are passed over.
                     xCmpFile = COMPPATH & "\" & xYReader("SRNO") & "\" & I
                     If My.Computer.FileSystem.DirectoryExists(xCmpFile) Then
                        ' The current company's current year already has an open connection in
                        ' structY, so no second Jet connection is opened to the same file.
                        If (I = CurrYear) And (xYReader("SRNO") = CompanyID) Then
                           xYCon = structY.Con
                        Else
                           If My.Computer.FileSystem.FileExists(xCmpFile & "\ACCYEAR.mdb") Then
                              xYCon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & xCmpFile & "\ACCYEAR.mdb;Jet OLEDB:Database Password=" & MstrPswd)
                              xYCon.Open()
                           Else
                              ' Jumps to the label just before Loop, moving to the next company;
                              ' no connection was opened, so there is nothing to close.
                              GoTo NextCmpName
                           End If
                        End If

                        Dim xGCmd As OleDbCommand = Nothing, xGReader As OleDbDataReader = Nothing
                        Try
                           If xGoodsID > 0 Then
                              ' The goods master row is read from structC.Con, and its fields are
                              ' copied into this year's database.
                              xGCmd = New OleDbCommand("Select * FROM GGOODS WHERE SRNO = " & xGoodsID, structC.Con)

                              xGReader = xGCmd.ExecuteReader
                              xGReader.Read()
                              ' If the goods item does not exist in GGOODS, no year database is
                              ' changed for it.
                              If xGReader.HasRows Then
                                 ' A stub row holding only SRNO, GNAME and GCODE is inserted when
                                 ' missing, so that the UPDATEs that follow have a row to change.
                                 If GetValue(xYCon, "Select SRNO FROM GSUBGOODS WHERE SRNO = " & xGoodsID, False) = 0 Then
                                    DBQuery(xYCon, "INSERT INTO gsubgoods (SRNO, GNAME, GCODE) VALUES (" & xGoodsID & ",'" & SqlQuote(xGReader("NAME").ToString.Trim) & "','" & SqlQuote(xGReader("GCODE").ToString.Trim) & "')", False, True, " SRNO=" & xGoodsID)
                                 End If
                                 ' GSTRT, PURCRATE and SALERATE go into the SQL without quotes,
                                 ' through SqlNum, so an empty one is written as NULL.
                                 DBQuery(xYCon, "UPDATE Gsubgoods SET GNAME = '" & SqlQuote(xGReader("NAME").ToString.Trim) & "',GCODE = '" & SqlQuote(xGReader("GCODE").ToString.Trim) & "',GTYPESTR = '" & SqlQuote(xGReader("GTYPESTR")) & "',REMARK = '" & SqlQuote(xGReader("REMARK")) & "',GSTRATE = " & SqlNum(xGReader("GSTRT")) & ",[PURRATE] = " & SqlNum(xGReader("PURCRATE")) & ",[CURSALE] = " & SqlNum(xGReader("SALERATE")) & " WHERE SRNO = " & xGoodsID, False, True, "")
                                 ' GTYPE and GGROUP are placed in the SQL unquoted and as read,
                                 ' without going through SqlNum.
                                 DBQuery(xYCon, "UPDATE Gsubgoods SET GTYPE = " & xGReader("GTYPE") & ",GTYPESTR1 = '" & SqlQuote(xGReader("GTYPESTR1").ToString) & "',GRPID = " & xGReader("GGROUP") & " WHERE SRNO=" & xGoodsID, False, True, "")
                                 ' Every GGOODDET row of this goods item gets the new name, code
                                 ' and GST rate. UNITSTR takes GUQCSTRP when DIFPUUQC is "Y" and
                                 ' UTYPESTR otherwise.
                                 DBQuery(xYCon, "UPDATE GGOODDET SET GNAME = '" & SqlQuote(xGReader("NAME").ToString.Trim) & "', GCODE = '" & SqlQuote(xGReader("GCODE").ToString.Trim) & "', UNITSTR = '" & SqlQuote(IIf(xGReader("DIFPUUQC").ToString = "Y", xGReader("GUQCSTRP"), xGReader("UTYPESTR")).ToString.Trim) & "',GSTRATE = " & SqlNum(xGReader("GSTRT")) & " WHERE GOODS = " & xGoodsID, True, True, "")
                              End If
                              ' The command and reader are released here on success; the Catch
                              ' below releases them on failure.
                              DisposeCmd(xGCmd, xGReader, Nothing)
                           End If
                        Catch ex As Exception
                           ' The message names the company-year folder. After it, the party block
                           ' still runs against the same database.
                           MsgBox("ERR_GRP_PARTY_001 : " & vbCrLf & xCmpFile & vbCrLf & Err.Description)
                           DisposeCmd(xGCmd, xGReader, Nothing)
                        End Try
                        Dim xPCmd As OleDbCommand = Nothing, xPReader As OleDbDataReader = Nothing
                        Try
                           If xPartyID > 0 Then
                              ' The party master row comes from structC.Con, like the goods row
                              ' above.
                              xPCmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & xPartyID, structC.Con)

                              xPReader = xPCmd.ExecuteReader()
                              xPReader.Read()
                              If xPReader.HasRows Then
                                 ' A Balance row is created when missing so that the party's
                                 ' ledger record exists before its fields are filled in.
                                 If GetValue(xYCon, "SELECT SRNO FROM Balance WHERE SRNO = " & xPartyID, True) = 0 Then
                                    DBQuery(xYCon, "INSERT INTO Balance (SRNO) VALUES (" & xPartyID & ")", True, True, " SRNO=" & xPartyID)
                                 End If

                                 ' Maps PARTY columns onto Balance: D1 to ESRNO, D2 to VSRNO,
                                 ' DBGROUP and CRGROUP to the group names, and DBSIDE and CRSIDE
                                 ' to the group ids.
                                 DBQuery(xYCon, "UPDATE Balance SET [TYPE] = " & xPReader("TYPE") & ",[PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[PARTYPTY] = '" & SqlQuote(xPReader("PTYPE")) & "'," &
                                         "ESRNO = '" & SqlQuote(xPReader("D1")) & "',VSRNO  = '" & SqlQuote(xPReader("D2")) & "',PAREA  = '" & SqlQuote(xPReader("AREA")) & "',PCITY = '" & SqlQuote(xPReader("CITY")) & "'," &
                                         "DBNAME = '" & SqlQuote(xPReader("DBGROUP")) & "', CRNAME = '" & SqlQuote(xPReader("CRGROUP")) & "',DBID = " & xPReader("DBSIDE") & ", CRID = " & xPReader("CRSIDE") & "," &
                                         "GSTNO = '" & SqlQuote(xPReader("GSTNO")) & "'" & " WHERE SRNO = " & xPartyID, True, True, "")
                                 DBQuery(xYCon, "UPDATE Balance SET GREGTYPE='" & SqlQuote(xPReader("GREGTYPE")) & "',GREGID = " & xPReader("GREGID") & ",viewcs = '" & SqlQuote(xPReader("viewcs")) & "' WHERE SRNO = " & xPartyID, True, True, "")
                                 DBQuery(xYCon, "UPDATE Balance SET ASRNO='" & SqlQuote(xPReader("D4")) & "',GSRNO='" & SqlQuote(xPReader("D5")) & "' WHERE SRNO = " & xPartyID, False, True, "")

                                 ' From here the party's name, type and location are copied into
                                 ' the name columns that transaction tables keep. Each table is
                                 ' matched on whichever column refers to the party: PARTY, ACC,
                                 ' CRACC, DBACC, TRADACC, AGENT, NACC or GODOWN.
                                 DBQuery(xYCon, "UPDATE [BBOOK] SET [TYPE] = " & xPReader("TYPE") & ",[PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[PARTYPTY] = '" & SqlQuote(xPReader("PTYPE")) & "'" & " WHERE PARTY=" & xPartyID, True, True, "")
                                 DBQuery(xYCon, "UPDATE [CBOOK] SET [TYPE] = " & xPReader("TYPE") & ",[PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[PARTYPTY] = '" & SqlQuote(xPReader("PTYPE")) & "'" & " WHERE PARTY=" & xPartyID, True, True, "")
                                 ' JOUR stores debit and credit accounts separately, so the debit
                                 ' side matched by ACC and the credit side matched by CRACC need
                                 ' two updates.
                                 DBQuery(xYCon, "UPDATE [JOUR] SET [ACCTYPE] = " & xPReader("TYPE") & ",[DPARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[DPARTYTY] = '" & SqlQuote(xPReader("PTYPE")) & "'" & " WHERE ACC=" & xPartyID, True, True, "")
                                 DBQuery(xYCon, "UPDATE [JOUR] SET [CRACCTYPE] = " & xPReader("TYPE") & ",[CPARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[CPARTYTY] = '" & SqlQuote(xPReader("PTYPE")) & "'" & " WHERE CRACC=" & xPartyID, True, True, "")
                                 DBQuery(xYCon, "UPDATE [LEDGER] SET [DPARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[DPARTYTY] = '" & SqlQuote(xPReader("PTYPE")) & "' WHERE DBACC=" & xPartyID, True, True, "")
                                 DBQuery(xYCon, "UPDATE [LEDGER] SET [CPARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[CPARTYTY] = '" & SqlQuote(xPReader("PTYPE")) & "' WHERE CRACC=" & xPartyID, True, True, "")

                                 ' Sales and purchase bills in GPURCH and GSALE also carry area,
                                 ' city, GST number and mobile, but only where the party is the
                                 ' bill's PARTY; trader and agent rows get only the name.
                                 DBQuery(xYCon, "UPDATE [GPURCH] SET [PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[PARTYAREA] = '" & SqlQuote(xPReader("AREA")) & "',PGSTNo = '" & SqlQuote(xPReader("GSTNO")) & "',PARTYCT = '" & SqlQuote(xPReader("CITY")) & "',PMOBILE = '" & SqlQuote(xPReader("PAGER")) & "' WHERE PARTY = " & xPartyID, False, True, "")
                                 DBQuery(xYCon, "UPDATE [GPURCH] SET [TRADENM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE TRADACC=" & xPartyID, True, True, "")
                                 DBQuery(xYCon, "UPDATE [GPURCH] SET [AGENTNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE AGENT=" & xPartyID, True, True, "")

                                 DBQuery(xYCon, "UPDATE [GSALE] SET [PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[PARTYAREA] = '" & SqlQuote(xPReader("AREA")) & "',PGSTNo = '" & SqlQuote(xPReader("GSTNO")) & "',PARTYCT = '" & SqlQuote(xPReader("CITY")) & "',PMOBILE = '" & SqlQuote(xPReader("PAGER")) & "' WHERE PARTY = " & xPartyID, False, True, "")
                                 DBQuery(xYCon, "UPDATE [GSALE] SET [TRADENM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE TRADACC=" & xPartyID, True, True, "")
                                 DBQuery(xYCon, "UPDATE [GSALE] SET [AGENTNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE AGENT=" & xPartyID, True, True, "")

                                 DBQuery(xYCon, "UPDATE [GGOODDET] SET [PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE PARTY=" & xPartyID, True, True, "")
                                 DBQuery(xYCon, "UPDATE [NOTE] SET [PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE PARTY=" & xPartyID, True, True, "")
                                 DBQuery(xYCon, "UPDATE [NOTE] SET [AGENTNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE AGENT=" & xPartyID, True, True, "")
                                 DBQuery(xYCon, "UPDATE [NOTE] SET [NACCNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE NACC=" & xPartyID, True, True, "")

                                 ' The empty Catch means the first statement here that throws
                                 ' silently ends this block, and every update after it is skipped
                                 ' for this database without any message.
                                 Try
                                    DBQuery(xYCon, "UPDATE [GOODDET] SET [PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE PARTY=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [GOODDET] SET [GODOWNNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE GODOWN=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [PURCH] SET [TRADENM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE TRADACC=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [PURCH] SET [PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[PARTYAREA] = '" & SqlQuote(xPReader("AREA")) & "',[PARTYCT]='" & SqlQuote(xPReader("CITY")) & "' WHERE PARTY=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [PURCH] SET [AGENTNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE AGENT=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [SALE] SET [TRADENM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE TRADACC=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [SALE] SET [PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[PARTYAREA] = '" & SqlQuote(xPReader("AREA")) & "',[PARTYCT]='" & SqlQuote(xPReader("CITY")) & "' WHERE PARTY=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [SALE] SET [AGENTNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE AGENT=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [IPAID] SET [PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[PARTYPTY] = '" & SqlQuote(xPReader("PTYPE")) & "' WHERE PARTY=" & xPartyID, True, True, "")

                                    DBQuery(xYCon, "UPDATE [ORDER] SET [PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE PARTY=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [ORDER] SET [AGENTNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE AGENT=" & xPartyID, True, True, "")

                                    DBQuery(xYCon, "UPDATE [PRET] SET [TRADENM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE TRADACC=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [PRET] SET [PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[PARTYAREA] = '" & SqlQuote(xPReader("AREA")) & "',[PARTYCT]='" & SqlQuote(xPReader("CITY")) & "' WHERE PARTY=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [PRET] SET [AGENTNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE AGENT=" & xPartyID, True, True, "")

                                    DBQuery(xYCon, "UPDATE [SRET] SET [TRADENM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE TRADACC=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [SRET] SET [PARTYNM] = '" & SqlQuote(xPReader("NAME")) & "',[PARTYAREA] = '" & SqlQuote(xPReader("AREA")) & "',[PARTYCT]='" & SqlQuote(xPReader("CITY")) & "' WHERE PARTY=" & xPartyID, True, True, "")
                                    DBQuery(xYCon, "UPDATE [SRET] SET [AGENTNM] = '" & SqlQuote(xPReader("NAME")) & "' WHERE AGENT=" & xPartyID, True, True, "")
                                 Catch
                                 End Try
                              End If
                              ' Reached only when a party command was created; the Catch below
                              ' releases the objects on failure.
                              DisposeCmd(xPCmd, xPReader, Nothing)
                           End If
                        Catch ex As Exception
                           ' Reports party errors separately from goods errors, with the folder,
                           ' and then moves on to closing this company's connection.
                           MsgBox("ERR_GRP_PARTY_002 : " & vbCrLf & xCmpFile & vbCrLf & Err.Description)
                           DisposeCmd(xPCmd, xPReader, Nothing)
                        End Try
                        ' Uses the same test as above so that only connections opened by this
                        ' method are closed, and structY.Con is left open.
                        If Not ((I = CurrYear) And (xYReader("SRNO") = CompanyID)) Then
                           xYCon.Close()
                        End If
                     End If
' Target of the GoTo for a year folder without ACCYEAR.mdb.
NextCmpName:
                  Loop
                  ' The company reader is disposed once per year, after all companies of that year
                  ' are done.
                  DisposeCmd(xYCmd, xYReader, Nothing)
               Catch ex As Exception
                  ' A failure while reading the company list or opening a database ends that
                  ' year's pass, and the loop continues with the next year.
                  MsgBox("ERR_GRP_PARTY_003 : " & vbCrLf & xCmpFile & vbCrLf & Err.Description)
                  DisposeCmd(xYCmd, xYReader, Nothing)
                  ' The reference test keeps the shared structY.Con open. xYCon may still hold an
                  ' earlier company's connection that is already closed, and calling Close again
                  ' on an OleDbConnection does nothing.
                  If xYCon IsNot Nothing AndAlso xYCon IsNot structY.Con Then xYCon.Close()
               End Try
            Next
            ' The progress form is closed after all years have been processed.
            PrgBar.Close()
         End If
      Catch ex As Exception
         ' Reached only by errors outside the per-year handlers, such as while setting up the
         ' progress bar.
         MsgBox("ERR_GRP_PARTY_004 : " & vbCrLf & vbCrLf & Err.Description)
      End Try
      ' Returns True whether or not errors were reported, so callers cannot tell a failed sync
      ' from this value.
      Return True
   End Function
End Module
End Namespace
