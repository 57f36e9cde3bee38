' Checks the import form's inputs, then reads a delimited text file from the chosen starting row,
' splits each line into fields and adds grid rows while showing progress. The setup list from
' GetBankFormat is stored in iSetupArr and AddCol runs before any FillGrid call, so the grid's
' columns exist before rows arrive. When at least one row loads, the grid panel is shown and the
' main import panel is disabled.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Newtonsoft.Json.Linq
Imports System.IO

Namespace ValriLio
Partial Public Class GImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the format setup for the current import and is replaced on each proceed before the
    ''' columns are built.
    ''' </summary>
    Private iSetupArr As ArrayList


    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If Me.TxtIPath.Text.Trim = "" Then
            MsgBox("Please select Import path !", MsgBoxStyle.Information)
            Me.TxtIPath.Focus() : Exit Sub
        End If

        If My.Computer.FileSystem.FileExists(Me.TxtIPath.Text.Trim) = False Then
            MsgBox("Please select valid import file not found !", MsgBoxStyle.Information)
            Me.TxtIPath.Focus() : Exit Sub
        End If

        ' The format may stay blank only when iOptFlag is "NB".
        If Me.CboFormat.Text.Trim = "" And Me.iOptFlag <> "NB" Then
            MsgBox("Please select Format from the list !", MsgBoxStyle.Information)
            Me.CboFormat.Focus() : Exit Sub
        End If

        If Me.TxtRStart.Value = 0 Then
            MsgBox("Please enter Starting row No. !", MsgBoxStyle.Information)
            Me.TxtRStart.Focus() : Exit Sub
        End If

        Dim inFo As String, iCnt As Integer
        ' TxtRStart is one-based, while iCnt indexes the file's lines from zero, so a start row of
        ' 3 begins at rowlines(2).
        iCnt = Me.TxtRStart.Value - 1
        inFo = "Your selected data import is start with row number '" & iCnt + 1 & "'" & vbNewLine &
            "Are you sure to start Import Process ?"

        If MsgBox(inFo, vbYesNo) = MsgBoxResult.No Then Exit Sub

        ' The format number is the two characters at position 212 of the combo text, and Val of
        ' blank text gives 0.
        Me.iSetupArr = GetBankFormat(Val(Mid(Me.CboFormat.Text, 212, 2).Trim))
        AddCol()

        Me.PnlGrid.Visible = True : Me.PnlGrid.BringToFront()

        ' Reading every line first lets the progress bar maximum equal the line count.
        Dim rowlines() As String = File.ReadAllLines(Me.TxtIPath.Text)
        Dim cLine As ArrayList
        Dim tmpstr As String = "", tmpstr2 As String = ""
        Me.DGrdLst.Rows.Clear()

        PrgBar.ProgressBar1.Maximum = rowlines.Length
        PrgBar.ProgressBar1.Step = 1
        PrgBar.ProgressBar1.Value = 0

        PrgBar.ShowPrgsForm("")
        While iCnt < rowlines.Length
            Try
                ' Only the first quoted field on a line is rewritten, and only when the quote is
                ' not the first character. Commas inside it become spaces so GetCSVValue keeps it
                ' as one field: a,"1,200.00",b becomes a,1 200.00,b, which Val reads as 1200.
                If rowlines(iCnt).IndexOf("""") > 0 Then
                    tmpstr = rowlines(iCnt).Substring(0, rowlines(iCnt).IndexOf(""""))
                    tmpstr2 = rowlines(iCnt).Substring(
                        rowlines(iCnt).IndexOf("""") + 1,
                        rowlines(iCnt).IndexOf("""", rowlines(iCnt).IndexOf("""") + 1) - rowlines(iCnt).IndexOf("""") - 1
                        ).Replace(""",", """,""").Replace("""", "")

                    tmpstr2 = tmpstr2.Replace(",", " ").Replace("""""", ",").Replace("""", "") &
                        rowlines(iCnt).Substring(rowlines(iCnt).IndexOf("""", rowlines(iCnt).IndexOf("""") + 1) + 1)

                    ' If the rewrite throws, for example when a quote has no closing quote, the
                    ' empty Catch swallows it and the line is parsed unchanged.
                    rowlines(iCnt) = tmpstr & tmpstr2
                End If
            Catch
            End Try

            cLine = GetCSVValue(rowlines(iCnt))
            ' A line whose first field is empty adds no grid row.
            If cLine(0).ToString <> "" Then
                FillGrid(cLine)
            End If
            PrgBar.ShowProgress()
            iCnt = iCnt + 1
        End While
        PrgBar.Close()

        ' With no rows, focus returns to the browse button and the import panel stays enabled.
        If Me.DGrdLst.RowCount = 0 Then
            MsgBox("Data not found !", MsgBoxStyle.Information)
            Me.BtnIBrw.Focus() : Exit Sub
        End If

        Me.PnlGrid.Visible = True : Me.PnlGrid.BringToFront()
        Me.PnlImpMain.Enabled = False
        Me.DGrdLst.Focus()

    End Sub

End Class
End Namespace
