' Lets the user pick an AIS JSON file for the current assessee and year, previews its header
' fields, and provides helpers that store parsed entries as master and detail rows. Browsing
' builds a folder from LanFilePath, AssId and AssYear, reads the chosen file and fills the year,
' name and PAN labels from its header and partA arrays. SaveMainRecord inserts a TISAISMast row
' and returns its Tabid. SaveDetailRecord takes that Tabid as MTabid, so each TISAISDet row points
' back to its master. A small set of handlers ties the detail grid to its search box.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports myG
Imports Newtonsoft
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Namespace ValriLio
Partial Public Class FrmTISAIS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assessee key used in the browse folder path and written into every master and detail row, so
    ''' it must be set before browsing or saving.
    ''' </summary>
    Public AssId As Integer
    Dim MTabid, OptFlag As Integer
    ''' <summary>
    ''' Date of birth text, used only on the second browse pass, where its slashes, dashes and dots
    ''' are stripped to build a key.
    ''' </summary>
    Dim AssDob As String

    Private Sub DgDetail_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgDetail.CellEnter
        Try
            ' With no rows there is no cell to sync the search box to, so the handler stops here.
            If DgDetail.RowCount < 1 Then Exit Sub
            ClearSearchTB(e, TxtDSearch, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub DgDetail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DgDetail.KeyPress
        ' Each key typed on the grid is passed, together with the search box, to DGrdForSearch.
        DGrdForSearch(e.KeyChar, TxtDSearch)
    End Sub

    Private Sub txtDsearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDSearch.TextChanged
        ' Every edit of the search text reruns Check4Search over the grid, passing the shared
        ' colindex.
        Check4Search(DgDetail, colindex, TxtDSearch)
    End Sub
    Private Sub txtDSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDSearch.KeyDown
        ' Navigation keys in the search box hand focus back to the grid, so the user can move
        ' through rows without reaching for the mouse.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            DgDetail.Focus()
        End If
    End Sub
    Private Function ExtractAISJson(ByVal Path, ByVal str1)
        Return Nothing
    End Function
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            ' Folder creation is best-effort: a failure is ignored and the dialog still opens.
            Try
                If Not My.Computer.FileSystem.DirectoryExists(LanFilePath & "\ITDATA\" & AssId & "\" & AssYear) Then
                    My.Computer.FileSystem.CreateDirectory(LanFilePath & "\ITDATA\" & AssId & "\" & AssYear)
                End If
            Catch ex As Exception
            End Try
            Dim fs As New OpenFileDialog
            fs.InitialDirectory = LanFilePath & "\ITDATA\" & AssId & "\" & AssYear
            fs.Filter = "JSON file|*.json|All files(*.*)|*.*"
            ' Any result other than Cancel counts as a choice, so the path is stored even when
            ' RdAIS1 is not checked.
            If fs.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then
                Me.txtPath.Text = fs.FileName
                If RdAIS1.Checked Then
                    Dim k As Integer = 0
                    ' The loop makes at most two passes, because k becomes 1 before the retry and
                    ' every other branch leaves through Exit Do.
                    Do While k <= 1
                        Try
                            Dim eJson As String = My.Computer.FileSystem.ReadAllText(Me.txtPath.Text)
                            ' A file whose text contains partA is parsed directly; otherwise the
                            ' first pass swaps the path for ExtractAISJson's result and reads
                            ' again.
                            If eJson.IndexOf("partA") > 0 Then
                                Dim eJo1 As JObject = JObject.Parse(eJson)
                                Dim tHeader = eJo1("header")
                                Dim tPartA = eJo1("partA")
                                LblAssYear.Text = "A.Y. "
                                If Not IsNothing(tHeader) Then
                                    ' Header columnData index 1 is appended after the "A.Y. "
                                    ' prefix, so a file without a header leaves only the prefix.
                                    LblAssYear.Text += tHeader("columnData")(1).ToString
                                End If
                                ' Within partA columnData, index 2 fills the assessee label and
                                ' index 0 fills the PAN label.
                                LblAssessee.Text = tPartA("columnData")(2).ToString
                                LblPAN.Text = tPartA("columnData")(0).ToString
                                PnlImpAssDet.Visible = True
                            Else
                                If k = 0 Then
                                    k = 1
                                    ' The key passed to ExtractAISJson is CmpPAN in lower case,
                                    ' followed by AssDob with /, - and . removed.
                                    Dim eAssDOB As String = AssDob.Replace("/", "").Replace("-", "").Replace(".", "")
                                    txtPath.Text = ExtractAISJson(txtPath.Text, CmpPAN.ToLower & eAssDOB)
                                    Continue Do
                                Else
                                    Exit Do
                                End If
                            End If
                            Exit Do
                        Catch ex As Exception
                            ' Any read or parse error, such as a missing array index, hides the
                            ' preview panel instead of showing a message.
                            PnlImpAssDet.Visible = False
                        End Try
                        Exit Do
                    Loop
                End If
                ' Focus moves to the import button whether or not the preview succeeded.
                BtnImport.Focus()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Function GetAmountVal(ByVal xAmtstr As String) As Double
        Dim xAmt As Double = 0
        Try
            ' Commas are removed before Val parses the text, so " 1,25,000.50 " gives 125000.5.
            ' Val stops at the first non-numeric character, so "12abc" gives 12. A Nothing input
            ' throws on Trim, is caught, and returns 0.
            xAmt = Val(xAmtstr.Trim.Replace(",", ""))
        Catch ex As Exception
        End Try
        Return xAmt
    End Function

    Private Function SaveMainRecord(ByVal xOptFlag As Integer, ByVal xInfCate As String, ByVal xInfCode As String, ByVal xInfDesc As String, ByVal xInfSrc As String, ByVal xICount As Double, _
                                              ByVal xProcVal As Double, ByVal xInfCateCd As String, ByVal xDeriVal As Double, Optional ByVal xT1 As String = "", Optional ByVal xT2 As String = "", _
                                              Optional ByVal xT3 As String = "", Optional ByVal xT4 As String = "", Optional ByVal xT5 As String = "", _
                                              Optional ByVal xN1 As Double = 0, Optional ByVal xN2 As Double = 0, Optional ByVal xN3 As Double = 0, Optional ByVal xN4 As Double = 0, Optional ByVal xN5 As Double = 0) As Integer
        ' This is 0 when any step fails, so the caller can tell a record that was not saved.
        Dim tabid1 As Integer = 0
        Try
            ' The next Tabid comes from GetNextId for TISAISMast. The INSERT writes only the key
            ' columns, and the descriptive fields follow in a separate UPDATE keyed on that Tabid.
            tabid1 = GetNextId(structCQ.Con, "TISAISMast", -1)
            DBQuery(structCQ.Con, "INSERT INTO TISAISMast(Tabid,CYEAR,AssId,TAFlag,OptFlag)" & _
                              "VALUES(" & tabid1 & ", " & AssYear & ", " & AssId & "," & TAFlag & "," & xOptFlag & ")", False, False, "")
            DBQuery(structCQ.Con, "UPDATE TISAISMast SET CYEAR=" & AssYear & ",AssId=" & AssId & " WHERE TABID=" & tabid1, True, True, "")
            ' Each single quote in a text value is doubled so it stays inside its SQL literal; for
            ' example, Ram's becomes Ram''s. Numbers are concatenated without quotes.
            Dim eSQL As String = "UPDATE TISAISMast SET InfCode='" & Replace(xInfCode, "'", "''") & "',InfCate='" & Replace(xInfCate, "'", "''") & "',"
            eSQL += "InfCateCd='" & Replace(xInfCateCd, "'", "''") & "',InfSrc='" & Replace(xInfSrc, "'", "''") & "',InfDesc='" & Replace(xInfDesc, "'", "''") & "',ICount=" & xICount & ","
            eSQL += "ProcVal=" & xProcVal & ",DeriVal=" & xDeriVal & ",N1=" & xN1 & ",N2=" & xN2 & ",N3=" & xN3 & ","
            eSQL += "N4=" & xN4 & ",N5=" & xN5 & ",T1='" & Replace(xT1, "'", "''") & "',T2='" & Replace(xT2, "'", "''") & "',T3='" & Replace(xT3, "'", "''") & "',T4='" & Replace(xT4, "'", "''") & "',"
            eSQL += "T5='" & Replace(xT5, "'", "''") & "' WHERE Tabid=" & tabid1
            DBQuery(structCQ.Con, eSQL, True, True, "")
            DBQuery(structCQ.Con, "UPDATE TISAISMast SET CYEAR=" & AssYear & ",AssId=" & AssId & " WHERE TABID=" & tabid1, True, True, "")
        Catch ex As Exception
            MsgBox(Err.Description, , "Main" & xOptFlag & "-" & xInfCate)
            tabid1 = 0
        End Try
        Return tabid1
    End Function
    Private Function SaveDetailRecord(ByVal xMTabid As Integer, ByVal xOptFlag As Integer, ByVal xPartNM As String, ByVal xInfDesc As String, ByVal xInfSrc As String, ByVal xAmtDesc As String, _
                                      ByVal xRepVal As Double, ByVal xProcVal As Double, ByVal xDeriVal As Double, Optional ByVal xT1 As String = "", Optional ByVal xT2 As String = "", _
                                      Optional ByVal xT3 As String = "", Optional ByVal xT4 As String = "", Optional ByVal xT5 As String = "", _
                                      Optional ByVal xN1 As Double = 0, Optional ByVal xN2 As Double = 0, Optional ByVal xN3 As Double = 0, Optional ByVal xN4 As Double = 0, Optional ByVal xN5 As Double = 0, _
                                      Optional ByVal xT6 As String = "", Optional ByVal xT7 As String = "", _
                                      Optional ByVal xT8 As String = "", Optional ByVal xT9 As String = "", Optional ByVal xT10 As String = "", _
                                      Optional ByVal xN6 As Double = 0, Optional ByVal xN7 As Double = 0, Optional ByVal xN8 As Double = 0, Optional ByVal xN9 As Double = 0, Optional ByVal xN10 As Double = 0) As Boolean
        Try
            ' Uses the same insert-then-update steps as SaveMainRecord. xMTabid is stored as
            ' MTabid, which links this row to the master row whose Tabid SaveMainRecord returned.
            Dim tabid1 As Integer = GetNextId(structCQ.Con, "TISAISDet", -1)
            DBQuery(structCQ.Con, "INSERT INTO TISAISDet(Tabid,CYEAR,AssId,MTabid,TAFlag,OptFlag)" & _
                              "VALUES(" & tabid1 & ", " & AssYear & ", " & AssId & "," & xMTabid & "," & TAFlag & "," & xOptFlag & ")", True, False, "")
            DBQuery(structCQ.Con, "UPDATE TISAISDet SET CYEAR=" & AssYear & ",AssId=" & AssId & " WHERE TABID=" & tabid1, True, True, "")
            Dim eSQL As String = "UPDATE TISAISDet SET PartNM='" & Replace(xPartNM, "'", "''") & "',InfDesc='" & Replace(xInfDesc, "'", "''") & "',"
            eSQL += "InfSrc='" & Replace(xInfSrc, "'", "''") & "',AmtDesc='" & Replace(xAmtDesc, "'", "''") & "',RepVal=" & xRepVal & ",ProcVal=" & xProcVal & ","
            eSQL += "DeriVal=" & xDeriVal & ",N1=" & xN1 & ",N2=" & xN2 & ",N3=" & xN3 & ",N4=" & xN4 & ",N5=" & xN5 & ","
            eSQL += "T1='" & Replace(xT1, "'", "''") & "',T2='" & Replace(xT2, "'", "''") & "',T3='" & Replace(xT3, "'", "''") & "',T4='" & Replace(xT4, "'", "''") & "',T5='" & Replace(xT5, "'", "''") & "',"
            ' Detail rows carry ten numeric and ten text spare columns, five more of each than the
            ' master row.
            eSQL += "N6=" & xN6 & ",N7=" & xN7 & ",N8=" & xN8 & ",N9=" & xN9 & ",N10=" & xN10 & ","
            eSQL += "T6='" & Replace(xT6, "'", "''") & "',T7='" & Replace(xT7, "'", "''") & "',T8='" & Replace(xT8, "'", "''") & "',T9='" & Replace(xT9, "'", "''") & "',T10='" & Replace(xT10, "'", "''") & "'"
            eSQL += " WHERE Tabid=" & tabid1
            DBQuery(structCQ.Con, eSQL, True, True, "")
            DBQuery(structCQ.Con, "UPDATE TISAISDet SET CYEAR=" & AssYear & ",AssId=" & AssId & " WHERE TABID=" & tabid1, True, True, "")
        Catch ex As Exception
            ' A failure shows this message and returns False.
            MsgBox(Err.Description, , "Detail" & xOptFlag & "-" & xPartNM)
            Return False
        End Try
        Return True
    End Function

    Private Sub BtnAISImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAISImport.Click
        Try
            ' Opening the import panel disables the AIS panel behind it and hides btnMCSV; any
            ' error here is ignored.
            Me.PnlAIS.Enabled = False
            Me.btnMCSV.Visible = False
            Me.PnlImport.Visible = True
            Me.PnlImport.BringToFront()
            Me.txtPath.Focus()
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
