' Three button handlers on the form start activation-file uploads for a serial number typed on the
' form. Each one runs only when IsGARROLINFlag or IsVelvetiaCall is set. It reads the name label
' and a serial box, asks for a Yes/No confirmation, and then passes the serial and a year to
' UploadActFile or UploadGSTFile. An empty serial shows a not-found message and uploads nothing.
Imports System.Data.SqlClient
Imports System.IO
Imports ValriLio.RegTool
Imports iTextSharp.text.pdf
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports Word = Microsoft.Office.Interop.Word

Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    Private Sub btnUA23Clr_Click(sender As Object, e As EventArgs) Handles btnUA23Clr.Click
        ' When neither flag is set, the click does nothing and shows no message.
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim rName As String = xlblName.Text.Trim
            Dim rAcrNo As String = txtASrno.Text.Trim

            If rAcrNo <> "" Then
                ' Any answer other than Yes leaves before the upload.
                If MsgBox("VALRILIO" & vbNewLine & "Would you like to upload file of '" & rName & "' with number '" & rAcrNo & "' ?", vbYesNo, "VALRILIO ACTIVATION FY 2023-24") <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
                ' The year passed is the first year of the fiscal year in the title, so 2023
                ' matches FY 2023-24.
                UploadActFile(rAcrNo, 2023)
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
    Private Sub btnUG24clr_Click(sender As Object, e As EventArgs) Handles btnUG24clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim rName As String = xlblName.Text.Trim
            Dim rGstNo As String = txtGSrno.Text.Trim

            If rGstNo <> "" Then
                If MsgBox("EASYGST" & vbNewLine & "Would you like to upload file of '" & rName & "' with number '" & rGstNo & "' ?", vbYesNo, "EASYGST ACTIVATION FY 2024-25") <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
                ' The GST upload reads its serial from txtGSrno, not the account serial box.
                UploadGSTFile(rGstNo, 2024)
            Else
                MsgBox("GST SOFTWARE SRNO NOT FOUND !")
            End If
        End If
    End Sub

    Private Sub btnUA24Clr_Click(sender As Object, e As EventArgs) Handles btnUA24Clr.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim rName As String = xlblName.Text.Trim
            Dim rAcrNo As String = txtASrno.Text.Trim

            If rAcrNo <> "" Then
                If MsgBox("VALRILIO" & vbNewLine & "Would you like to upload file of '" & rName & "' with number '" & rAcrNo & "' ?", vbYesNo, "VALRILIO ACTIVATION FY 2024-25") <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
                ' Same serial box as the 2023 handler, but 2024 targets FY 2024-25.
                UploadActFile(rAcrNo, 2024)
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
End Class
End Namespace
