' On closing, either maximizes ch's window and leaves it open, or refreshes Party's grid and may
' close, quit and dispose ch; GPurcSale is then brought forward.
Imports System.Data.OleDb
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports mySWTOOL.melraRel
Imports mySWTOOL.Utilities.ConvertNumeric
Imports myGTOOL.gMaster
Imports mySWTOOL.Utilities.clsMessage

Namespace ValriLio
Partial Public Class GSTINVerify
    Inherits System.Windows.Forms.Form

    Private Sub GSTINVerify_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Any exception here is swallowed, so the GPurcSale step below still runs.
        Try

            ' With OptionFlag 2, ch stays alive; only the other branch can shut it down.
            If OptionFlag = 2 Then
                ch.Manage.Window.Maximize()
            Else
                If Party.Visible Then
                    If UserArr.Count > 0 Then Party.FillGrid()
                End If

                ' While ChangePassFlag is set, ch is left running.
                If Not ChangePassFlag Then
                    If Not IsNothing(ch) Then
                        ch.Close()
                        ch.Quit()
                        ch.Dispose()

                    End If
                End If
            End If
        Catch
        End Try

        If (GPurcSale.Visible) Then
            GPurcSale.Visible = True
            GPurcSale.Enabled = True
            GPurcSale.BringToFront()
        End If
    End Sub
End Class
End Namespace
