' Fills a Word envelope template with party and company details, saves the result under the report
' folder and then opens it. PrintEnvelope chooses a template from the format combo and opens it
' through Word automation in the W, D and WDOC members. It then either replaces the whole text
' with the manual entry, or, for each ticked grid row, reads that PARTY record and replaces the
' ?token? placeholders. From the second ticked row on, an unfilled template copy is pasted after a
' page break, so each selected party gets its own page.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Namespace ValriLio
Partial Public Class GEnvelope
    Inherits System.Windows.Forms.Form

#Region "OTHER"
    Private Function PrintEnvelope()
        Dim s_RepPath As String = ""
        Try

            Dim s_FName As String = ""
            Dim s_fpath As String = ""

            ' s_FName is still empty at this point, so only the folder is set; the chosen file
            ' name is appended after the Select.
            s_fpath = eSUPPORTPATH & "\ENVELOPE\" & s_FName
            s_RepPath = REPORTPATH

            ' Indexes 0 to 3 select built-in templates. Any other index, including -1 when nothing
            ' is selected, reads the file name from the UENV table, using the number Val parses
            ' from part of cboUFormat's text.
            Select Case CboFormat.SelectedIndex
                Case 0
                    s_FName = "ENVELOPEC6.doc"
                Case 1
                    s_FName = "ENVELOPEDL.doc"
                Case 2
                    s_FName = "ENVELOPEC5.doc"
                Case 3
                    s_FName = "ENVELOPEC4.doc"
                Case Else
                    s_fpath = UsrEnvPath
                    s_FName = GetValue(structM.Con, "SELECT FLNAME FROM UENV WHERE SRNO = " & Val(SubStr(cboUFormat.Text, 80, 0).Trim), True)
            End Select

            s_fpath = s_fpath & "\" & s_FName
            ' The output keeps the template's file name, so each run overwrites the previous
            ' output made from the same template.
            s_RepPath = s_RepPath & "\" & s_FName

            W = New Word.Application
            D = W.Documents
            WDOC = D.Open(s_fpath)

            ' Manual mode replaces the entire template text, so none of the placeholder tokens
            ' survive.
            If OptManual.Checked = True Then
                WDOC.Range.Text = TxtManual.Text.Trim
            Else
                ' The template is copied before any token is replaced, so the clipboard holds a
                ' clean copy to paste for every later party. Anything else that copies to the
                ' clipboard during the loop would change what gets pasted.
                WDOC.Range.Copy()
                Dim rcnt As Integer = 0
                Dim Newdoc As Integer = 0
                For rcnt = 0 To DGrdLst.RowCount - 1
                    If DGrdLst.Item(DgSel.Name, rcnt).Value Then

                        Dim sCName As String = "", sGSTNo As String = "", sAddress As String = ""
                        Dim sCPersonm As String = "", sVendorid As String = ""
                        Dim sPhone As String = "", sEmail As String = ""
                        Dim sTagLine As String = TxtTagLine.Text.Trim
                        Dim sbuildno As String = "", sAdd2 As String = "", sArea As String = ""
                        Dim sCity As String = "", sPin As String = "", sState As String = ""
                        Dim sPh As String = "", sMo As String = ""

                        Try
                            ' If the record is missing or a column read fails, the Catch only
                            ' disposes the command and reader. The row still gets an envelope,
                            ' holding whatever values were read before the failure.
                            structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = ?", structC.Con)
                            structC.Cmd.Parameters.AddWithValue("@SRNO", DGrdLst.Item(DgSRNO.Name, rcnt).Value)
                            structC.Dr = structC.Cmd.ExecuteReader
                            structC.Dr.Read()

                            If ChkcsName.Checked = True Then
                                sCName = structC.Dr("NAME").ToString
                            End If

                            If ChkcsGSTNo.Checked = True Then
                                sGSTNo = structC.Dr("GSTNO").ToString
                            End If

                            If ChkcsCPer.Checked = True Then
                                sCPersonm = structC.Dr("PERSON").ToString
                            End If

                            If ChkcsPhone.Checked = True Then
                                ' For example, STDCODE "022" and PHONE "12345" give "(022) 12345".
                                ' A blank STDCODE gives " 12345", with a leading space.
                                sPhone = IIf(structC.Dr("PHONE").ToString.Trim <> "" And structC.Dr("STDCODE").ToString.Trim <> "", "(" & structC.Dr("STDCODE") & ")", "") & " " & structC.Dr("PHONE")
                            End If

                            If ChkcsMobno.Checked = True Then
                                ' The " (M)" separator is added only when a phone part already
                                ' exists. For example, "(022) 12345" plus PAGER "98765" gives
                                ' "(022) 12345 (M)98765".
                                sPhone = sPhone & IIf(sPhone.Trim <> "" And structC.Dr("PAGER").ToString.Trim <> "", " (M)", "") & structC.Dr("PAGER").ToString.Trim
                            End If

                            If ChkcsEmail.Checked = True Then
                                sEmail = structC.Dr("EMAIL").ToString.Trim
                            End If

                            If ChkcsVendorid.Checked = True Then
                                sVendorid = structC.Dr("CUSTID").ToString.Trim
                            End If

                            If ChkcsAdd1.Checked = True Then
                                ' Up to three lines are joined with vbCr, which Word treats as a
                                ' paragraph mark, and a separator is added only after non-blank
                                ' text. PIN is attached only when CITY is also present, e.g. "Pune
                                ' -411001".
                                sAddress = Trim(structC.Dr("BUILDNO").ToString.Trim & " " & structC.Dr("ADD1").ToString.Trim)
                                sAddress = sAddress & IIf(sAddress.Trim <> "", vbCr, "") & Trim(structC.Dr("ADD2").ToString.Trim & " " & structC.Dr("AREA").ToString.Trim)
                                sAddress = sAddress & IIf(sAddress.Trim <> "", vbCr, "") & Trim(structC.Dr("CITY").ToString.Trim & " " & IIf(structC.Dr("CITY").ToString.Trim <> "" And structC.Dr("PIN").ToString.Trim <> "", "-" & structC.Dr("PIN").ToString, ""))
                            End If

                            ' These separate fields are filled whatever the checkboxes say, for
                            ' templates that use the individual tokens.
                            sbuildno = Trim(structC.Dr("BUILDNO").ToString.Trim & " " & structC.Dr("ADD1").ToString.Trim)
                            sAdd2 = structC.Dr("ADD2").ToString.Trim
                            sArea = structC.Dr("AREA").ToString.Trim
                            sCity = structC.Dr("CITY").ToString.Trim
                            sPin = structC.Dr("PIN").ToString
                            sState = structC.Dr("STATE").ToString
                            sPh = IIf(structC.Dr("PHONE").ToString.Trim <> "" And structC.Dr("STDCODE").ToString.Trim <> "", "(" & structC.Dr("STDCODE") & ")", "") & " " & structC.Dr("PHONE")
                            sMo = structC.Dr("PAGER").ToString.Trim

                            structC.Cmd.Dispose()
                            structC.Dr.Close()
                        Catch
                            DisposeCmd(structC.Cmd, structC.Dr)
                        End Try

                        Try
                            ' The first ticked party fills the original template in place, so no
                            ' page break comes before it.
                            If Newdoc = 0 Then
                                WDOC.Range.InsertParagraphBefore()
                            Else
                                Try
                                    WDOC.Range.InsertParagraphAfter()
                                    WDOC.Range.InsertParagraphAfter()
                                    ' After the two new paragraphs are appended, index Count-2 is
                                    ' the old last paragraph. The page break therefore goes right
                                    ' after the previous envelope's content. Failures here are
                                    ' ignored, and the copy is still pasted.
                                    Dim BrkRange As Word.Range = WDOC.Range.Paragraphs(WDOC.Range.Paragraphs.Count - 2).Range
                                    BrkRange.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                                    BrkRange.InsertBreak(Word.WdBreakType.wdPageBreak)
                                Catch
                                End Try
                                Try
                                    WDOC.Range.InsertParagraphAfter()
                                    ' The clean template copy is pasted into the next-to-last
                                    ' paragraph, after the page break.
                                    WDOC.Range.Paragraphs(WDOC.Range.Paragraphs.Count - 1).Range.Paste()
                                Catch
                                End Try

                            End If

                            ' Replace:=2 is Word's replace-all over the whole document. Earlier
                            ' envelopes no longer contain tokens, so only the freshly pasted copy
                            ' receives this party's values.
                            WDOC.Range.Find.Execute(FindText:="?name?", ReplaceWith:=sCName, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?gstin?", ReplaceWith:=sGSTNo, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?cperson?", ReplaceWith:=sCPersonm, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?vid?", ReplaceWith:=sVendorid, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?phmo?", ReplaceWith:=sPhone, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?email?", ReplaceWith:=sEmail, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?addr?", ReplaceWith:=sAddress, Replace:=2)

                            WDOC.Range.Find.Execute(FindText:="?tagline?", ReplaceWith:=sTagLine, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?add1?", ReplaceWith:=sbuildno, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?add2?", ReplaceWith:=sAdd2, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?area?", ReplaceWith:=sArea, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?city?", ReplaceWith:=sCity, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?pin?", ReplaceWith:=sPin, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?state?", ReplaceWith:=sState, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?ph?", ReplaceWith:=sPh, Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?mo?", ReplaceWith:=sMo, Replace:=2)

                            ' Company tokens come from CompArr, indexed by the named constants,
                            ' and are the same on every envelope.
                            WDOC.Range.Find.Execute(FindText:="?compname?", ReplaceWith:=CompArr(CNAME), Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?compgstn?", ReplaceWith:=CompArr(CGSTNO), Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?compadd1?", ReplaceWith:=CompArr(CADD1), Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?compadd2?", ReplaceWith:=CompArr(CADD2), Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?comparea?", ReplaceWith:=CompArr(CAREA), Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?compcity?", ReplaceWith:=CompArr(CCITY), Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?comppin?", ReplaceWith:=CompArr(CPIN), Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?compstat?", ReplaceWith:=CompArr(CSTATE), Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?compph?", ReplaceWith:=CompArr(CPHONE), Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?compmo?", ReplaceWith:=CompArr(CMOBILE), Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?compemail?", ReplaceWith:=CompArr(CEMAIL), Replace:=2)
                            WDOC.Range.Find.Execute(FindText:="?compweb?", ReplaceWith:=CompArr(CWEBSITE), Replace:=2)
                        Catch
                        End Try
                        ' The counter also advances when the replacements failed, so the next row
                        ' still gets a page break.
                        Newdoc += 1
                    End If
                Next

                ' With no ticked rows, the document is emptied, so the saved file holds no
                ' unfilled template.
                If Newdoc = 0 Then
                    WDOC.Range.Text = ""
                End If
            End If

        Catch ex As Exception
            ' A failure is reported, but the save below is still attempted. If WDOC was never
            ' opened, that save throws too and is reported again.
            MsgBox(Err.Description)
        End Try

        Try
            ' An older file is deleted before SaveAs. If it is locked, for example open in Word,
            ' the delete throws and the message is shown.
            If My.Computer.FileSystem.FileExists(s_RepPath) Then
                My.Computer.FileSystem.DeleteFile(s_RepPath)
            End If
            WDOC.SaveAs(s_RepPath)
            WDOC.Close()
            WDOC = Nothing
        Catch
            MsgBox(Err.Description)
            ' Returning from the Catch still runs the Finally, so Word is quit even when saving
            ' fails.
            Return True
        Finally
            ' Word was started only to fill and save the document, so it is quit, saved or not.
            If W IsNot Nothing Then W.Quit(False)
            W = Nothing
        End Try

        Try
            ' SetWordPath is tried only when no Word path is known yet. The report path is quoted
            ' so that paths with spaces open correctly.
            If WordPath.Trim = "" Then
                SetWordPath()
            End If
            If WordPath.Trim <> "" Then
                Shell(WordPath & " """ & s_RepPath & """", AppWinStyle.NormalFocus)
            Else
                MsgBox(s_RepPath & " is generated successfully ...", MsgBoxStyle.Information)
            End If
        Catch
        End Try

        ' The result is True on every path, so callers cannot detect a failure from it.
        Return True
    End Function

#End Region

End Class
End Namespace
