' Exports the form's AIS/TIS grids to CSV files, and clears or lists the stored AIS/TIS records
' for the current assessment year and assessee. Both export buttons go through GridCSV, which
' rebuilds the file from scratch, writes a title, an optional master header and selected master
' row, then the chosen grid row by row with progress shown, and finally opens the file. The clear
' button deletes database rows by CYEAR, ASSID and TAFlag, then resets the totals and panels.
' GetHtmTableInfo splits HTML text around one start and end tag pair.
Imports ValriLio.Tool
Imports System.Runtime.InteropServices
Imports MessagingToolkit.QRCode
Imports MessagingToolkit.QRCode.Codec
Imports OpenQA.Selenium
Imports OpenQA.Selenium.PhantomJS
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Remote
Imports OpenQA.Selenium.Support
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema
Imports System.Drawing.Drawing2D
Namespace ValriLio
Partial Public Class FrmTISAIS
    Inherits System.Windows.Forms.Form

    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        If MsgBox("Would you like to download AIS data from Website ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        End If
    End Sub

    Public Sub GridCSV(ByVal xFile As String, ByVal dg As DataGridView, ByVal xTitle As String, Optional ByVal ExclColNmStr As String = "", Optional ByVal dgM As DataGridView = Nothing, Optional ridM As Integer = 0)
        Try
            Dim i1 As Integer, i2 As Integer, aa As String = ""
            If My.Computer.FileSystem.FileExists(xFile) Then
                Try
                    My.Computer.FileSystem.DeleteFile(xFile)
                Catch
                    MsgBox(Err.Description)
                End Try
            End If
            ' Append is False here, so the file starts empty even if the delete above failed.
            ' Every later write appends.
            My.Computer.FileSystem.WriteAllText(xFile, xTitle & vbCrLf & vbCrLf, False)

            ' With a master grid given, its visible headers are written even when ridM is out of
            ' range. Only the master row itself is skipped then.
            If Not IsNothing(dgM) Then
                For i1 = 0 To dgM.ColumnCount - 1
                    If dgM.Columns.Item(i1).Visible Then aa = aa & dgM.Columns.Item(i1).HeaderText & ","
                Next
                aa = aa & vbCrLf
                My.Computer.FileSystem.WriteAllText(xFile, aa, True)

                If ridM > -1 And ridM < dgM.RowCount Then
                    aa = ""
                    For i2 = 0 To dgM.ColumnCount - 1
                        ' Commas inside values become spaces so each value stays one CSV cell, and
                        ' DBNull is written as an empty cell.
                        If dgM.Columns.Item(i2).Visible Then aa = aa & Replace(If(IsDBNull(dgM.Item(i2, ridM).Value), "", dgM.Item(i2, ridM).Value), ",", " ") & ","
                    Next
                    aa = aa & vbCrLf & vbCrLf
                    My.Computer.FileSystem.WriteAllText(xFile, aa, True)
                End If
                aa = ""
            End If

            For i1 = 0 To dg.ColumnCount - 1
                ' The exclusion test is a case-insensitive substring search of the whole list. Any
                ' column whose name appears anywhere in ExclColNmStr is dropped, including a name
                ' that is only part of a listed name.
                If dg.Columns.Item(i1).Visible And ExclColNmStr.ToUpper.IndexOf(dg.Columns.Item(i1).Name.ToUpper) = -1 Then aa = aa & dg.Columns.Item(i1).HeaderText & ","
            Next
            aa = aa & vbCrLf
            My.Computer.FileSystem.WriteAllText(xFile, aa, True)

            PrgBar.ShowPrgsForm("")
            ' One progress step is taken per detail row, so the maximum equals the row count.
            PrgBar.ProgressBar1.Maximum = dg.RowCount
            For i1 = 0 To dg.RowCount - 1
                aa = ""
                For i2 = 0 To dg.ColumnCount - 1
                    ' The row test ignores case too, so every value stays under its header.
                    If dg.Columns.Item(i2).Visible And ExclColNmStr.ToUpper.IndexOf(dg.Columns.Item(i2).Name.ToUpper) = -1 Then aa = aa & Replace(If(IsDBNull(dg.Item(i2, i1).Value), "", dg.Item(i2, i1).Value), ",", " ") & ","
                Next
                aa = aa & vbCrLf
                My.Computer.FileSystem.WriteAllText(xFile, aa, True)
                PrgBar.ShowProgress()
            Next
            PrgBar.Close()

            If My.Computer.FileSystem.FileExists(xFile) Then ViewExcelFile(xFile)

        Catch
            MsgBox(Err.Description)
        End Try
        ' Runs after the main Try, so the progress form is closed even when an exception skipped
        ' the Close above. A second Close error is ignored.
        Try
            PrgBar.Close()
        Catch
        End Try
    End Sub
    Private Sub btnMCSV_Click(sender As Object, e As EventArgs) Handles btnMCSV.Click
        ' No master grid is passed, so the file holds only the main grid without its tab-id and
        ' tick columns.
        Call GridCSV(REPORTPATH & "\AISM_" & CmpPAN & "_" & AssYear & ".csv", Me.dgMain, Me.lblTitle.Text, "DgMTabid,DgDTICK", Nothing, 0)
    End Sub

    Private Sub btnDcsv_Click(sender As Object, e As EventArgs) Handles btnDcsv.Click
        Dim rid As Integer = -1
        Try
            ' If the main grid is hidden or has no current row, rid stays -1. GridCSV then writes
            ' the master headers but no master row.
            If dgMain.Visible Then rid = Me.dgMain.CurrentRow.Index
        Catch
        End Try
        Call GridCSV(REPORTPATH & "\AISD_" & CmpPAN & "_" & AssYear & ".csv", Me.DgDetail, Me.lblTitle.Text, "DgDTabid,DgDTICK", Me.dgMain, rid)
    End Sub
    Public Const TISDATA As Integer = OnLineITPara.TISDATA
    Private Sub btnClearAISData_Click(sender As Object, e As EventArgs) Handles btnClearAISData.Click
        ' Both prompts default to No, and either refusal leaves the data untouched.
        If MsgBox("Do you wish to remove all data shown in AIS/TIS ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Yes Then Exit Sub
        If MsgBox("Are you sure to remove all data ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Yes Then Exit Sub

        ' Rows with TAFlag 0 or the AIS flag go from both master and detail tables. The third
        ' query removes master rows carrying the TIS flag.
        DBQuery(structCQ.Con, "DELETE FROM TISAISMast WHERE CYEAR=" & AssYear & " AND ASSID=" & AssId & " AND (TAFlag=0 OR TAFlag=" & AISDATA & ")", True, True, "")
        DBQuery(structCQ.Con, "DELETE FROM TISAISDet WHERE CYEAR=" & AssYear & " AND ASSID=" & AssId & " AND (TAFlag=0 OR TAFlag=" & AISDATA & ")", True, True, "")
        DBQuery(structCQ.Con, "DELETE FROM TISAISMast WHERE CYEAR=" & AssYear & " AND ASSID=" & AssId & " AND (TAFlag=0 OR TAFlag=" & TISDATA & ")", True, True, "")
        Me.BtnAISImport.Focus()
        Me.LblTotTDS.Text = 0
        Me.LblTotSFT.Text = 0
        Me.LblTotPayTax.Text = 0
        Me.LblTotDemand.Text = 0
        Me.LblTotRefund.Text = 0
        Me.LblTotOther.Text = 0
        Me.PnlGrid.Visible = False
        PnlAIS.BringToFront()
    End Sub


    Public Sub btnTIS_Click(sender As Object, e As EventArgs) Handles btnTIS.Click
        Call CallAIS(TIS_DETAIL, "TIS - INFORMATION CATEGORY DETAIL")
        ' The category list is filtered by the AIS flag and the current OptFlag. "All" is then put
        ' first and selected.
        FillList(structCQ.Con, "SELECT DISTINCT InfCate FROM TISAISMast WHERE CYEAR=" & AssYear & " AND ASSID=" & AssId & " AND TAFlag=" & AISDATA & " AND OptFlag=" & OptFlag, CboInfoCd, False)
        CboInfoCd.Items.Insert(0, "All")
        CboInfoCd.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Element 0 is left unset. Element 1 holds the text between the tags, 2 the text before the
    ''' start tag, and 3 the text after the end tag. For "ab&lt;tr&gt;X&lt;/tr&gt;cd": startPos=2,
    ''' endPos=7+5=12, so (1)=Mid(s,7,1)="X", (2)="ab" and (3)=Mid(s,13)="cd". A missing start tag
    ''' leaves all elements Nothing.
    ''' </summary>
    Private Function GetHtmTableInfo(ByVal trStartTag As String, ByVal trEndTag As String, Optional ByVal xTOutText As String = "") As Object()
        Dim result(3) As Object
        Try
            Dim startPos As Integer = xTOutText.IndexOf(trStartTag)
            If startPos > -1 Then
                ' The end tag is searched from the start of the text. If it comes before the start
                ' tag, the length turns negative, Mid raises an error, and the error is swallowed,
                ' returning whatever was filled so far.
                Dim endPos As Integer = xTOutText.IndexOf(trEndTag) + trEndTag.Length
                result(1) = Mid(xTOutText, startPos + trStartTag.Length + 1, endPos - (startPos + trStartTag.Length) - trEndTag.Length)
                result(2) = Mid(xTOutText, 1, startPos)
                result(3) = Mid(xTOutText, endPos + 1)
            End If
        Catch
        End Try
        Return result
    End Function

End Class
End Namespace
