' Reads a JSON tax-information file and stores its nested table rows as master and detail rows in
' an OLE DB database. SaveTISDirJson walks data.jsonData.partB.sections and each section's
' elements; for every row in an element's l3 columnData it writes a master row through
' SaveMainRecord, then writes l2's columnData rows as detail rows through SaveDetailRecord, linked
' by the master id kept in MTabid. Both save routines use StructA.Con, or StructY.Con when
' isAccountFlag is set, and in that case also stamp CYEAR and AssId. Each record is made by
' inserting a fresh id and then filling its columns with an UPDATE on that id.
Imports System.IO
Imports System.Data.OleDb
Imports myGTOOL.GTool
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Dynamic

Partial Public Class EtaxOLApi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the new Tabid. On failure it shows a message box and still returns the id already
    ''' taken, so a row holding only Tabid, TAFlag and OptFlag can remain; if GetNextId itself
    ''' fails, 0 is returned.
    ''' </summary>
    Private Function SaveMainRecord(ByVal xOptFlag As Integer, ByVal xInfCate As String, ByVal xInfCode As String,
                                       ByVal xInfDesc As String, ByVal xInfSrc As String, ByVal xICount As Double,
                                       ByVal xProcVal As Double, ByVal xInfCateCd As String, ByVal xDeriVal As Double,
                                       Optional ByVal xT1 As String = "", Optional ByVal xT2 As String = "",
                                       Optional ByVal xT3 As String = "", Optional ByVal xT4 As String = "",
                                       Optional ByVal xT5 As String = "", Optional ByVal xN1 As Double = 0,
                                       Optional ByVal xN2 As Double = 0, Optional ByVal xN3 As Double = 0,
                                       Optional ByVal xN4 As Double = 0, Optional ByVal xN5 As Double = 0) As Integer

        ' Starts at 0 so that a failure before an id is obtained returns 0.
        Dim vTabid As Integer = 0
        Dim g_DBCon As OleDb.OleDbConnection
        g_DBCon = StructA.Con
        ' When isAccountFlag is set, the row goes to the StructY connection instead of StructA.
        If isAccountFlag = True Then
            g_DBCon = StructY.Con
        End If
        Try
            vTabid = GetNextId(g_DBCon, "TISAISMast", True)
            ' Only the key and flag columns are inserted here; every other column is filled by the
            ' UPDATE below, matched on the same vTabid.
            DBQuery(g_DBCon, "INSERT INTO TISAISMast(Tabid,TAFlag,OptFlag)VALUES(" & vTabid & "," & TAFlag & "," & xOptFlag & ")", False)
            ' .InfCPAN,.InfName
            Dim strSQL As String = "UPDATE TISAISMast SET InfCode='" & Replace(xInfCode, "'", "''") & "',InfCate='" & Replace(xInfCate, "'", "''") & "',"
            ' Text values have each single quote doubled, so it's becomes it''s inside the SQL
            ' literal. ICount is appended with the default Double conversion.
            strSQL += "InfCateCd='" & Replace(xInfCateCd, "'", "''") & "',InfSrc='" & Replace(xInfSrc, "'", "''") & "',InfDesc='" & Replace(xInfDesc, "'", "''") & "',ICount=" & xICount & ","
            ' InvariantCulture always writes a period as the decimal separator, so 1234.5 becomes
            ' 1234.5 even where regional settings use a comma.
            strSQL += "ProcVal=" & xProcVal.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",DeriVal=" & xDeriVal.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",N1=" & xN1.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",N2=" & xN2.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",N3=" & xN3.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
            ' N4 and N5 use the default Double-to-string conversion, which follows the current
            ' culture rather than InvariantCulture.
            strSQL += "N4=" & xN4 & ",N5=" & xN5 & ",T1='" & Replace(xT1, "'", "''") & "',T2='" & Replace(xT2, "'", "''") & "',T3='" & Replace(xT3, "'", "''") & "',T4='" & Replace(xT4, "'", "''") & "',"
            strSQL += "T5='" & Replace(xT5, "'", "''") & "' WHERE Tabid=" & vTabid
            DBQuery(g_DBCon, strSQL, False)
            If isAccountFlag = True Then
                ' The assessment year and id come from the form's state and are written only for
                ' the StructY connection.
                DBQuery(g_DBCon, "UPDATE TISAISMast SET CYEAR=" & AssYear & ", AssId=" & AssId & " WHERE TABID=" & vTabid, True)
            End If
        Catch
            ' The caption joins "Main", the option flag and the category, e.g. Main7 followed by a
            ' hyphen and the category text.
            MsgBox(Err.Description, , "Main" & xOptFlag & "-" & xInfCate)
        End Try
        Return vTabid
    End Function

    ''' <summary>
    ''' Adds one detail row tied to master row xMTabid. It returns True even when saving fails; the
    ''' failure is only reported in a message box.
    ''' </summary>
    Private Function SaveDetailRecord(ByVal xMTabid As Integer, ByVal xOptFlag As Integer, ByVal xPartNM As String,
                                   ByVal xInfDesc As String, ByVal xInfSrc As String, ByVal xAmtDesc As String,
                                   ByVal xRepVal As Double, Optional ByVal xProcVal As Double = 0, Optional ByVal xDeriVal As Double = 0,
                                   Optional ByVal xT1 As String = "", Optional ByVal xT2 As String = "",
                                   Optional ByVal xT3 As String = "", Optional ByVal xT4 As String = "",
                                   Optional ByVal xT5 As String = "", Optional ByVal xN1 As Double = 0,
                                   Optional ByVal xN2 As Double = 0, Optional ByVal xN3 As Double = 0,
                                   Optional ByVal xN4 As Double = 0, Optional ByVal xN5 As Double = 0,
                                   Optional ByVal xT6 As String = "", Optional ByVal xT7 As String = "",
                                   Optional ByVal xT8 As String = "", Optional ByVal xT9 As String = "",
                                   Optional ByVal xT10 As String = "", Optional ByVal xN6 As Double = 0,
                                   Optional ByVal xN7 As Double = 0, Optional ByVal xN8 As Double = 0,
                                   Optional ByVal xN9 As Double = 0, Optional ByVal xN10 As Double = 0) As Boolean

        Dim g_DBCon As OleDb.OleDbConnection
        g_DBCon = StructA.Con
        If isAccountFlag = True Then
            g_DBCon = StructY.Con
        End If
        Try
            ' Detail ids come from their own sequence on TISAISDet, separate from the master ids.
            Dim vTabid As Integer = GetNextId(g_DBCon, "TISAISDet", True)
            DBQuery(g_DBCon, "INSERT INTO TISAISDet(Tabid,MTabid,TAFlag,OptFlag)VALUES(" & vTabid & "," & xMTabid & "," & TAFlag & "," & xOptFlag & ")", False)
            Dim strSQL As String = "UPDATE TISAISDet SET PartNM='" & Replace(xPartNM, "'", "''") & "',InfDesc='" & Replace(xInfDesc, "'", "''") & "',"
            ' Str always writes a period as the decimal separator and puts a leading space before
            ' non-negative numbers, so Str(12.5) gives " 12.5", which is still a valid SQL number.
            strSQL += "InfSrc='" & Replace(xInfSrc, "'", "''") & "',AmtDesc='" & Replace(xAmtDesc, "'", "''") & "',RepVal=" & Str(xRepVal) & ",ProcVal=" & Str(xProcVal) & ","
            strSQL += "DeriVal=" & Str(xDeriVal) & ",N1=" & Str(xN1) & ",N2=" & Str(xN2) & ",N3=" & Str(xN3) & ",N4=" & Str(xN4) & ",N5=" & Str(xN5) & ","
            strSQL += "T1='" & Replace(xT1, "'", "''") & "',T2='" & Replace(xT2, "'", "''") & "',T3='" & Replace(xT3, "'", "''") & "',T4='" & Replace(xT4, "'", "''") & "',T5='" & Replace(xT5, "'", "''") & "',"
            ' The calls in this file pass values only up to xDeriVal, so T1 to T10 are written as
            ' empty strings and N1 to N10 as 0.
            strSQL += "N6=" & Str(xN6) & ",N7=" & Str(xN7) & ",N8=" & Str(xN8) & ",N9=" & Str(xN9) & ",N10=" & Str(xN10) & ","
            strSQL += "T6='" & Replace(xT6, "'", "''") & "',T7='" & Replace(xT7, "'", "''") & "',T8='" & Replace(xT8, "'", "''") & "',T9='" & Replace(xT9, "'", "''") & "',T10='" & Replace(xT10, "'", "''") & "'"
            strSQL += " WHERE Tabid=" & vTabid
            DBQuery(g_DBCon, strSQL, False)
            If isAccountFlag = True Then
                DBQuery(g_DBCon, "UPDATE TISAISDet SET CYEAR=" & AssYear & ", AssId=" & AssId & " WHERE TABID=" & vTabid, True)
            End If
        Catch
            MsgBox(Err.Description, , "Detail" & xOptFlag & "-" & xPartNM)
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Returns True once the data node exists and its jsonData lookup does not throw. That happens
    ''' before any row is saved, so True does not mean that rows were written.
    ''' </summary>
    Private Function SaveTISDirJson(ByVal xFilename As String) As Boolean
        SaveTISDirJson = False
        Try
            If My.Computer.FileSystem.FileExists(xFilename) Then
                Dim content = My.Computer.FileSystem.ReadAllText(xFilename)
                ' JObject.Parse throws on malformed JSON or on a root that is not an object. The
                ' outer Catch handles that and returns False with no message.
                Dim jsonObj As JObject = JObject.Parse(content)
                Dim jsonObj1 As JToken = jsonObj("data")
                If Not IsNothing(jsonObj1) Then
                    Try
                        Dim jsonOL As JToken = jsonObj1("jsonData")
                        ' Set before partB is checked, so a file that has data but no usable
                        ' sections still returns True.
                        SaveTISDirJson = True
                        If Not IsNothing(jsonOL) Then
                            Try
                                Dim partB As JToken = jsonOL("partB")
                                If Not (IsNothing(partB)) Then
                                    Dim sections As JToken = partB("sections")
                                    If Not IsNothing(sections) Then
                                        If Not IsNothing(sections) Then
                                            pgBar.Visible = True
                                            ' The bar takes one step per section. Its Value is not
                                            ' reset here, so on a repeat run the increment below
                                            ' can go past Maximum; the empty Catch lets the loop
                                            ' go on in that case.
                                            pgBar.Maximum = sections.Count
                                            pgBar.Step = 1
                                            For xcnt1 As Integer = 0 To sections.Count - 1
                                                Try
                                                    pgBar.Value += 1
                                                Catch
                                                End Try
                                                ' A section without elements is skipped, although
                                                ' its progress step has already been taken.
                                                Dim section As JToken = sections(xcnt1)("elements")
                                                If Not (IsNothing(section)) Then
                                                    For xcnt As Integer = 0 To section.Count - 1
                                                        Try
                                                            Dim section1 As JToken = section(xcnt)("l3")
                                                            If Not (IsNothing(section1)) Then
                                                                Dim jsonOljson As JToken = section1("columnData")
                                                                If Not (IsNothing(jsonOljson)) Then
                                                                    Dim l As Integer = 0, l1 As Integer = 0
                                                                    For l = 0 To jsonOljson.Count - 1
                                                                        ' l2 is read inside the loop over l3 rows. Because
                                                                        ' of that, every l2 detail row is saved again for
                                                                        ' each l3 row, each time under the new master id.
                                                                        Dim json1 As Object = section(xcnt)("l2")
                                                                        If Not IsNothing(json1) Then
                                                                            ' Only an object l2 is processed. An array or a
                                                                            ' scalar l2 skips both the master and the detail
                                                                            ' saves for that row.
                                                                            If json1.GetType.ToString = "Newtonsoft.Json.Linq.JObject" Then
                                                                                ' In VB a bound of Count gives indices 0 to Count,
                                                                                ' so cells are copied from index 1 and slot 0 stays
                                                                                ' unused. A three-cell row fills xDtl(1) to xDtl(3).
                                                                                Dim xDtl(jsonOljson(l).Count) As Object
                                                                                Dim cData As Object
                                                                                For l1 = 0 To jsonOljson(l).Count - 1
                                                                                    xDtl(l1 + 1) = jsonOljson(l)(l1)
                                                                                Next
                                                                                ' Cell 1 is the category, cell 2 the processed
                                                                                ' amount and cell 3 the derived amount, saved with
                                                                                ' option flag 7. A row with a single cell has no
                                                                                ' xDtl(2), so an index error reaches the element's
                                                                                ' Catch and the rest of that element is skipped.
                                                                                MTabid = SaveMainRecord(7, xDtl(1), "", "", "", 0, GetAmountVal(xDtl(2)), "",
                                                                                                             GetAmountVal(xDtl(3)))
                                                                                cData = json1("columnData")
                                                                                If Not IsNothing(cData) Then
                                                                                    Dim xflag As Integer = 0
                                                                                    Dim xSave As Boolean = False
                                                                                    For xflag = 0 To cData.Count - 1
                                                                                        Dim xData(cData(xflag).Count) As Object
                                                                                        xSave = False
                                                                                        For l1 = 0 To cData(xflag).Count - 1
                                                                                            ' A cell that is itself an array counts as a
                                                                                            ' complete nested row. ReDim throws away any scalar
                                                                                            ' cells collected so far, and the nested row is
                                                                                            ' saved at once.
                                                                                            If cData(xflag)(l1).GetType.ToString = "Newtonsoft.Json.Linq.JArray" Then
                                                                                                ReDim xData(cData(xflag)(l1).Count)
                                                                                                For xcnt4 As Integer = 0 To cData(xflag)(l1).Count - 1
                                                                                                    xData(xcnt4 + 1) = cData(xflag)(l1)(xcnt4).Value
                                                                                                Next
                                                                                                ' Positions 1 to 7 map to PartNM, InfDesc, InfSrc,
                                                                                                ' AmtDesc, RepVal, ProcVal and DeriVal. A row
                                                                                                ' shorter than seven cells raises an index error,
                                                                                                ' which ends processing of that element.
                                                                                                Call SaveDetailRecord(MTabid, 7, xData(1), xData(2), xData(3), xData(4),
                                                                                                                      GetAmountVal(xData(5)), GetAmountVal(xData(6)), GetAmountVal(xData(7)))
                                                                                                ' Marks the row as already saved, so it is not saved
                                                                                                ' a second time after its cells are read.
                                                                                                xSave = True
                                                                                            Else
                                                                                                xData(l1 + 1) = cData(xflag)(l1).Value
                                                                                            End If
                                                                                        Next
                                                                                        If xSave = False Then
                                                                                            Call SaveDetailRecord(MTabid, 7, xData(1), xData(2), xData(3), xData(4),
                                                                                                                  GetAmountVal(xData(5)), GetAmountVal(xData(6)), GetAmountVal(xData(7)))
                                                                                        End If

                                                                                    Next
                                                                                End If


                                                                            End If

                                                                        End If
                                                                    Next

                                                                End If
                                                            End If
                                                        Catch
                                                            ' An error in one element is shown with that
                                                            ' element's title as the caption, and the loop goes
                                                            ' on with the next element.
                                                            MsgBox(Err.Description, , section(xcnt)("title"))
                                                        End Try

                                                    Next
                                                End If
                                            Next
                                        End If
                                    End If
                                End If
                            Catch
                                ' Catches errors raised outside the element loops, such as reading
                                ' sections or setting up the progress bar.
                                MsgBox(Err.Description)
                            End Try
                        End If
                    Catch
                    End Try
                    ' Runs whether processing finished normally or stopped with an error that the
                    ' empty Catch above absorbed.
                    pgBar.Visible = False
                End If
            Else
                ' A missing file shows a message and the function returns False.
                MsgBox("File not found !")
            End If
        Catch
            ' Any other exception leaves the result at False with no message.
            Exit Try
        End Try
        Return SaveTISDirJson
    End Function

End Class
