Imports Localization
Imports App.Forms

Namespace Reports
    Partial Public Class SearchForm
        Inherits System.Windows.Forms.Form

        Private Sub RunSearch()
            Try
                Dim t As String = StringTable.GetDefaultString
                If HelpBox.Text.Trim <> StringTable.GetDefaultString And FirstRadioButton.Checked Then
                    t &= StringTable.LookupString17227 & HelpBox.HelpValues(HelpBox.HelpValues.Length - 1)

                End If
                t += IIf(t.Trim = StringTable.GetDefaultString, StringTable.GetString1053, StringTable.GetString1052) & StringTable.GetString1040 & BalanceTools.Choice09 & IIf(ThirdRadioButton.Checked, StringTable.LookupString17228, IIf(FourthRadioButton.Checked, StringTable.LookupString17229, StringTable.GetDefaultString))
                DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString9038 & t & StringTable.GetString9036, ResultGrid)
                If ResultGrid.RowCount > 0 Then
                    ResultGrid.Item(NameColumn.Name, 0).Selected = True

                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Sub

        Private Sub OnSpaceKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            If e.KeyCode = Keys.Space Then
                ShowSecondSelectionPanel(sender, e)

            End If
        End Sub

        Private Sub OnSelectClick(ByVal sender As Object, ByVal e As EventArgs)
            Try
                If SearchTextBox.Text.Trim = StringTable.GetDefaultString Then
                    If Not _focusHandled Then
                        _focusHandled = True
                        ShowSecondSelectionPanel(sender, e)
                    Else
                        _focusHandled = False
                    End If
                End If
            Catch
            End Try
        End Sub

        Private Sub OnReturnKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            Try
                If e.KeyCode = Keys.Return Then
                    e.Handled = True
                    SearchTextBox.Text = ResultGrid.CurrentRow.Cells(NameColumn.Name).Value
                    Call UpdateSecondSelectionText(sender, e)
                End If
            Catch
            End Try
        End Sub

        Private Sub OnKeyDownForward(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            DataHelpers.HandleKeyDown(sender, e.KeyCode)
        End Sub


    End Class
End Namespace
