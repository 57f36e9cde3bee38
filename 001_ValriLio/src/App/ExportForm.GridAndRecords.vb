Imports Newtonsoft.Json.Linq
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ExportForm
    Inherits System.Windows.Forms.Form

    Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If GetSecondGrid().RowCount < 1 Then
                Return
            End If

            Dim targetBox As TextBox = GetSecondTextBox()
            DataHelpers.ShowCellInTextBox(e, targetBox, Nothing)
            SetSecondTextBox(targetBox)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub OnGridKeyPress(sender As Object, e As KeyPressEventArgs)
        DataHelpers.HandleGridKeyPress(e.KeyChar, GetSecondTextBox())
    End Sub

    Private Sub SyncSelectedRow(sender As Object, e As EventArgs)
        Dim grid As DataGridView = GetSecondGrid()
        Dim targetBox As TextBox = GetSecondTextBox()

        DataHelpers.SelectGridRow(grid, DataHelpers.SelectedRowIndex, targetBox)

        SetSecondTextBox(targetBox)
        SetSecondGrid(grid)
    End Sub

    Private Sub OnNavigationKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
            GetSecondGrid().Focus()
        End If
    End Sub

    Private Function EmptyResult(first As Object, second As Object) As Object
        Dim result As Object = Nothing

        Return result
    End Function

    Private Sub OnBrowseClick(sender As Object, e As EventArgs)
        Try

            Try

                If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.DataFolder & StringTable.GetString13152() & BatchNumber & StringTable.GetString1043() & DataHelpers.CurrentYearId) Then
                    My.Computer.FileSystem.CreateDirectory(DataHelpers.DataFolder & StringTable.GetString13152() & BatchNumber & StringTable.GetString1043() & DataHelpers.CurrentYearId)
                End If
            Catch

            End Try

            Dim fileToRead = New OpenFileDialog() With {
                .InitialDirectory = DataHelpers.DataFolder & StringTable.GetString13152() & BatchNumber & StringTable.GetString1043() & DataHelpers.CurrentYearId,
                .Filter = StringTable.GetString13712()
            }

            If fileToRead.ShowDialog() = DialogResult.Cancel Then
                Return
            End If

            GetFirstTextBox().Text = fileToRead.FileName

            If GetThirdRadioButton().Checked Then
                Dim attempt As Integer = 0

                While True
                    Try
                        Dim content = My.Computer.FileSystem.ReadAllText(GetFirstTextBox().Text)

                        If content.IndexOf(StringTable.GetString13713()) > 0 Then
                            Dim json As JObject = JObject.Parse(content)

                            Dim headerToken = json.Item(StringTable.GetString13714())
                            Dim bodyToken = json.Item(StringTable.GetString13713())

                            GetFourthLabel().Text = StringTable.GetString13715()

                            If Not IsNothing(headerToken) Then
                                GetFourthLabel().Text &= headerToken(StringTable.GetString13716())(1).ToString()
                            End If

                            GetSeventhLabel().Text = bodyToken(StringTable.GetString13716())(2).ToString()
                            GetFifthLabel().Text = bodyToken(StringTable.GetString13716())(0).ToString()

                            GetSixthPanel().Visible = True
                        Else
                            If attempt = 0 Then
                                attempt = 1
                                Dim templateName = _baseTemplateText.Replace(StringTable.GetString1125(), StringTable.EmptyText()).Replace(StringTable.CachedText1480(), StringTable.EmptyText()).Replace(StringTable.CachedText1457(), StringTable.EmptyText())
                                GetFirstTextBox().Text = CStr(EmptyResult(GetFirstTextBox().Text, DataHelpers.WorkFolder.ToLower() & templateName))
                                Continue While
                            Else
                                Exit While
                            End If
                        End If


                        Exit While
                    Catch
                        GetSixthPanel().Visible = False
                        Exit While
                    End Try
                End While
            End If

            GetSecondButton().Focus()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Function ParseNumber(text As String) As Double
        Dim number As Double = Nothing

        Try
            number = Val(text.Trim().Replace(StringTable.GetString1076(), StringTable.EmptyText()))
        Catch
        End Try

        Return number
    End Function

    Private Function EscapeSql(value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function


    Private Function InsertRecord(rowNumber As Integer, code As String, itemName As String, field3 As String, field4 As String, value1 As Double, value2 As Double, field5 As String,
                        value3 As Double, Optional extra1 As String = "", Optional extra2 As String = "", Optional extra3 As String = "",
                        Optional extra4 As String = "", Optional extra5 As String = "", Optional amount1 As Double = Nothing,
                        Optional amount2 As Double = Nothing,
                        Optional amount3 As Double = Nothing, Optional amount4 As Double = Nothing, Optional amount5 As Double = Nothing) As Integer

        Dim newId As Integer = Nothing

        Try
            newId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13717(), -1)

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13718() & newId & StringTable.GetString5772() & DataHelpers.CurrentYearId & StringTable.GetString5772() & BatchNumber & StringTable.GetString1076() & ChosenIndex & StringTable.GetString1076() & rowNumber & StringTable.ClosingText(), False, False, StringTable.EmptyText())

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13719() & DataHelpers.CurrentYearId & StringTable.GetString13720() & BatchNumber & StringTable.GetText3782() & newId, True, True, StringTable.EmptyText())

            Dim sql As String = StringTable.GetString13721() & EscapeSql(itemName) & StringTable.GetString13722() & EscapeSql(code) & StringTable.GetString1094()

            sql &= StringTable.GetString13723() & EscapeSql(field5) & StringTable.GetString13724() & EscapeSql(field4) & StringTable.GetString13725() & EscapeSql(field3) & StringTable.GetString13726() & value1 & StringTable.GetString1076()

            sql &= StringTable.GetString13727() & value2 & StringTable.GetString13728() & value3 & StringTable.GetString13729() & amount1 & StringTable.GetString13730() & amount2 & StringTable.GetString13731() & amount3 & StringTable.GetString1076()

            sql &= StringTable.GetString13732() & amount4 & StringTable.GetString13733() & amount5 & StringTable.GetString13734() & EscapeSql(extra1) & StringTable.GetString13735() & EscapeSql(extra2) & StringTable.GetString13736() & EscapeSql(extra3) & StringTable.GetString13737() & EscapeSql(extra4) & StringTable.GetString1094()

            sql &= StringTable.GetString13738() & EscapeSql(extra5) & StringTable.GetString3791() & newId

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, sql, True, True, StringTable.EmptyText())

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13719() & DataHelpers.CurrentYearId & StringTable.GetString13720() & BatchNumber & StringTable.GetText3782() & newId, True, True, StringTable.EmptyText())

        Catch
            MsgBox(Err.Description, , StringTable.GetString13739() & rowNumber & StringTable.CachedText1480() & code)
            newId = 0
        End Try

        Return newId
    End Function
    Private Function UpdateRecord(groupNumber As Integer, rowNumber As Integer, code As String, itemName As String, field3 As String, field4 As String, value1 As Double, value2 As Double, value3 As Double, Optional extra1 As String = "", Optional extra2 As String = "", Optional extra3 As String = "",
                       Optional extra4 As String = "", Optional extra5 As String = "", Optional amount1 As Double = Nothing, Optional amount2 As Double = Nothing, Optional amount3 As Double = Nothing, Optional amount4 As Double = Nothing, Optional amount5 As Double = Nothing,
                       Optional extra6 As String = "", Optional extra7 As String = "", Optional extra8 As String = "", Optional extra9 As String = "", Optional extra10 As String = "",
                        Optional amount6 As Double = Nothing, Optional amount7 As Double = Nothing, Optional amount8 As Double = Nothing, Optional amount9 As Double = Nothing, Optional amount10 As Double = Nothing) As Boolean
        Try

            Dim newId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13740(), -1)

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13741() & newId & StringTable.GetString5772() & DataHelpers.CurrentYearId & StringTable.GetString5772() & BatchNumber & StringTable.GetString1076() & groupNumber & StringTable.GetString1076() & ChosenIndex & StringTable.GetString1076() & rowNumber & StringTable.ClosingText(), True, False, StringTable.EmptyText())

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13742() & DataHelpers.CurrentYearId & StringTable.GetString13720() & BatchNumber & StringTable.GetText3782() & newId, True, True, StringTable.EmptyText())

            Dim sql As String = StringTable.GetString13743() & EscapeSql(code) & StringTable.GetString13725() & EscapeSql(itemName) & StringTable.GetString1094()

            sql &= StringTable.GetString13744() & EscapeSql(field3) & StringTable.GetString13745() & EscapeSql(field4) & StringTable.GetString13746() & value1 & StringTable.GetString13747() & value2 & StringTable.GetString1076()

            sql &= StringTable.GetString13748() & value3 & StringTable.GetString13729() & amount1 & StringTable.GetString13730() & amount2 & StringTable.GetString13731() & amount3 & StringTable.GetString13749() & amount4 & StringTable.GetString13733() & amount5 & StringTable.GetString1076()

            sql &= StringTable.GetString13750() & EscapeSql(extra1) & StringTable.GetString13735() & EscapeSql(extra2) & StringTable.GetString13736() & EscapeSql(extra3) & StringTable.GetString13737() & EscapeSql(extra4) & StringTable.GetString13751() & EscapeSql(extra5) & StringTable.GetString1094()

            sql &= StringTable.GetString13752() & amount6 & StringTable.GetString13753() & amount7 & StringTable.GetString13754() & amount8 & StringTable.GetString13755() & amount9 & StringTable.GetString13756() & amount10 & StringTable.GetString1076()

            sql &= StringTable.GetString13757() & EscapeSql(extra6) & StringTable.GetString13758() & EscapeSql(extra7) & StringTable.GetString13759() & EscapeSql(extra8) & StringTable.GetString13760() & EscapeSql(extra9) & StringTable.GetString13761() & EscapeSql(extra10) & StringTable.GetString1059()

            sql &= StringTable.GetText3753() & newId

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, sql, True, True, StringTable.EmptyText())

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13742() & DataHelpers.CurrentYearId & StringTable.GetString13720() & BatchNumber & StringTable.GetText3782() & newId, True, True, StringTable.EmptyText())
        Catch
            MsgBox(Err.Description, , StringTable.StringAt6590() & rowNumber & StringTable.CachedText1480() & code)
            Return False
        End Try
        Return True
    End Function

    Private Sub ShowEditPanel(sender As Object, e As EventArgs)
        Try
            GetFifthPanel().Enabled = False
            GetSixteenthButton().Visible = False

            GetSecondPanel().Visible = True
            GetSecondPanel().BringToFront()

            GetFirstTextBox().Focus()

        Catch
        End Try
    End Sub

End Class
End Namespace
