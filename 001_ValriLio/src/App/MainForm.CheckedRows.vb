Imports Localization

Namespace App
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub SaveRow(ByVal ba As Object, ByVal bb As System.EventArgs)
        Try
            GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2663()).Value = FilterCombo.Text
            GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2665()).Value = GetQuantityBox.Text.Trim
            GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2660()).Value = GetTextBox1.Text.Trim
            Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & IIf(_activeOperationCount = _modeThree, StringTable.CachedText1270(), StringTable.CachedText1269()) & StringTable.GetCachedString2855() & Me.GetItemsGrid.CurrentRow.Cells(StringTable.GetCachedString2856()).Value & StringTable.GetCachedString2857() & Convert.ToString(Me.GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2665()).Value).Replace("'", "''") & StringTable.GetString1135() & Me.GetItemsGrid.CurrentRow.Cells(StringTable.CachedString773()).Value, False, True, StringTable.GetBaseString())
            Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & IIf(_activeOperationCount = _modeThree, StringTable.CachedText1270(), StringTable.CachedText1269()) & StringTable.GetCachedString2858() & GetTextBox1.Text.Trim.Replace("'", "''") & StringTable.GetString1135() & Me.GetItemsGrid.CurrentRow.Cells(StringTable.CachedString773()).Value, False, True, StringTable.GetBaseString())
            Call RestoreGridView(ba, bb)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub RestoreGridView(ByVal ba As Object, ByVal bb As System.EventArgs)
        GetDetailPanel.Enabled = True : GetFilterPanel.Visible = False
        Me.GetItemsGrid.Focus()
    End Sub
    Private Sub UpdateExtraControlsVisibility(ByVal ba As Object, ByVal bb As System.EventArgs)
        If CallByName(ba, StringTable.GetPropertyName1(), CallType.Get) = StringTable.GetString908() Then
            If Me.GetLocationCombo.SelectedIndex = 17 Then
                GetDate1.Visible = True : GetLabel7.Visible = True : GetDate2.Visible = True : GetButton7.Visible = True
            Else
                GetDate1.Visible = False : GetLabel7.Visible = False : GetDate2.Visible = False : GetButton7.Visible = False
                Call RunSearch(_activeOperationCount)
            End If
        Else
            Call RunSearch(_activeOperationCount)
        End If
    End Sub
    Private Sub UpdateOptionControls(ByVal ba As Object, ByVal bb As System.EventArgs)
        ThirdEntryTextbox.Enabled = OptionRadioOne.Checked
        EleventhActionButton.Enabled = OptionRadioOne.Checked
        If _extraCriteria <> StringTable.GetBaseString() Then
            Call RunSearch(_activeOperationCount)
        End If
    End Sub
    Private Sub ColorRow(ByVal ba As Integer)
        Try
            GetItemsGrid(StringTable.GetStringSlot2633(), ba).ReadOnly = IIf(GetItemsGrid(StringTable.GetStringSlot2648(), ba).Value = StringTable.GetBaseString(), False, True)
            If CallByName(CallByName(Me.GetItemsGrid.Rows(ba).Cells(StringTable.GetStringSlot2635()).Value, StringTable.GetPropertyName2(), CallType.Get), StringTable.GetPropertyName3(), CallType.Get) = StringTable.GetString1018() Then
                Me.GetItemsGrid.Rows(ba).DefaultCellStyle.BackColor = Color.Honeydew
            Else
                If Me.GetItemsGrid.Rows(ba).Cells(StringTable.GetStringSlot2633()).Value Then
                    Me.GetItemsGrid.Rows(ba).DefaultCellStyle.BackColor = Color.WhiteSmoke
                Else
                    Me.GetItemsGrid.Rows(ba).DefaultCellStyle.BackColor = Color.White
                End If
            End If
        Catch
        End Try
        If GetItemsGrid(StringTable.GetStringSlot2648(), ba).Value <> StringTable.GetBaseString() Then
            Me.GetItemsGrid.Rows(ba).DefaultCellStyle.ForeColor = Color.Blue
        End If
    End Sub
    Private Sub ProcessCheckedRows(ByVal ba As String)
        Dim bb As String = StringTable.GetCachedString2861()
        Select Case ba
            Case StringTable.GetString1102()
                bb &= StringTable.GetCachedString2862()
            Case StringTable.GetString1018()
                bb &= StringTable.GetCachedString2863()
        End Select
        Try
            If MsgBox(bb, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim bd As Integer = 0
                Dim be As String = ba
                For bd = 0 To GetItemsGrid.Rows.Count - 1
                    If GetItemsGrid(StringTable.GetStringSlot2633(), bd).Value Then
                        Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & IIf(_activeOperationCount = _modeThree, StringTable.CachedText1270(), StringTable.CachedText1269()) & StringTable.GetCachedString2864() & be & StringTable.CachedText1460() & Me.GetItemsGrid(StringTable.CachedString773(), bd).Value, False, True, StringTable.GetBaseString())
                        GetItemsGrid(StringTable.GetStringSlot2635(), bd).Value = be
                        ColorRow(bd)
                    End If
                Next
                bb = StringTable.GetBaseString()
                Select Case ba
                    Case StringTable.GetString1102()
                        bb &= StringTable.GetCachedString2865()
                    Case StringTable.GetString1018()
                        bb &= StringTable.GetCachedString2866()
                End Select
                MsgBox(bb, MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub ConfirmSelectedRows(ByVal ba As Object, ByVal bb As System.EventArgs)
        Call ProcessCheckedRows(StringTable.GetString1018())
    End Sub
    Private Sub RejectSelectedRows(ByVal ba As Object, ByVal bb As System.EventArgs)
        Call ProcessCheckedRows(StringTable.GetString1102())
    End Sub
    Private Sub ShowPanel(ByVal ba As Object, ByVal bb As System.EventArgs)
        GetDetailPanel.Enabled = False : ContentPanel.Visible = True : ContentPanel.BringToFront() : SecondActionButton.Focus()
    End Sub
    Private Function ExportFirstSheetToFile(ByVal ba As String) As String
        Dim bb As String = StringTable.GetBaseString()
        Dim bc As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim bd As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim be As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try
            bc = New Microsoft.Office.Interop.Excel.Application
            bc.Workbooks.Open((Me.FirstEntryTextbox.Text))
            bd = bc.Workbooks.Item(1)
            be = bd.Worksheets.Item(1)
            bb = Mid(ba, 1, ba.LastIndexOf(StringTable.GetString1043())) & StringTable.GetString1043() & be.Name & StringTable.GetCachedString2867()
            If Forms2.FileHelper.FileSystem.FileExists(bb) Then Forms2.FileHelper.FileSystem.DeleteFile(bb)
            be.SaveAs(bb, Microsoft.Office.Interop.Excel.XlFileFormat.xlCSV)
        Catch
            bb = StringTable.GetBaseString()
        Finally
            Try
                If be IsNot Nothing Then System.Runtime.InteropServices.Marshal.ReleaseComObject(be)
                If bd IsNot Nothing Then bd.Close(False) : System.Runtime.InteropServices.Marshal.ReleaseComObject(bd)
                If bc IsNot Nothing Then bc.Quit() : System.Runtime.InteropServices.Marshal.ReleaseComObject(bc)
            Catch
            End Try
        End Try
        Return bb
    End Function
    Private Sub HidePanel(ByVal ba As Object, ByVal bb As System.EventArgs)
        GetDetailPanel.Enabled = True : ContentPanel.Visible = False
        Me.GetItemsGrid.Focus()
    End Sub
    Private Sub BrowseForWorkbook(ByVal ba As Object, ByVal bb As System.EventArgs)
        Dim bc As New OpenFileDialog
        If GetRadioButton1.Checked Then
            bc.Filter = StringTable.GetCachedString2868()
        Else
            bc.Filter = StringTable.GetCachedString2869()
        End If
        If bc.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FirstEntryTextbox.Text = bc.FileName
        End If

    End Sub
    Private Function ReformatDateString(ByVal ba As String) As String
        Dim bb As String = StringTable.GetBaseString()
        If ba.Length >= 10 Then bb = Mid(ba, 9, 2) & StringTable.GetString1125() & Mid(ba, 6, 2) & StringTable.GetString1125() & Mid(ba, 1, 4)
        Return bb
    End Function
End Class
End Namespace
