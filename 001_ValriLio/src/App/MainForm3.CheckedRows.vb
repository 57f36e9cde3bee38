Imports MessagingToolkit.QRCode.Codec
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports Microsoft.Office.Interop
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    Private Sub OnGenerateClicked(ByVal sender As Object, ByVal e As System.EventArgs)

        If MsgBox(StringTable.GetString13106(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim reportRows As Object
            reportRows = BuildReport(Mode)
            Dim typeCode As Integer
            Select Case Mode
                Case 1
                    typeCode = 14
                Case 2
                    typeCode = 15
                Case 3
                    typeCode = 16
                Case 7
                    typeCode = 17
            End Select

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13078() & DataHelpers.PeriodYear & StringTable.GetString9280() & DataHelpers.PeriodMonth & StringTable.GetString13079() & typeCode, True, True, StringTable.GetDefaultText())

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13107() & typeCode & StringTable.CachedString9654() & DataHelpers.PeriodYear & StringTable.GetString9280() & DataHelpers.PeriodMonth & StringTable.GetString12998() & Mode, True, True, StringTable.GetDefaultText())

            GetProgressLabel().Visible = True
            GetProgressLabel().Text = StringTable.GetString13088()
            GetProgressLabel().Refresh()

            Dim newId As Integer
            Dim i As Integer
            Dim periodValue As Integer = 0
            If Not IsNothing(reportRows) Then
                For i = 0 To CallByName(reportRows, StringTable.GetLengthName(), CallType.Get) - 1
                    periodValue = CInt(Val(reportRows(i)(15)))
                    If periodValue = 0 Then periodValue = DataHelpers.RunCounter
                    Try
                        newId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetNewIdQuery(), -1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13108() & newId & StringTable.GetString5772() & Mode & StringTable.GetString5772() & DataHelpers.PeriodYear & StringTable.GetString5772() & DataHelpers.PeriodMonth & StringTable.GetString3971(), True, True, StringTable.GetDefaultText())
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13109() & reportRows(i)(1) & StringTable.GetText3712() & newId, False, True, StringTable.GetDefaultText())

                        Dim updateSql As String = StringTable.GetString13110()
                        updateSql += StringTable.GetString13111() & Val(reportRows(i)(18)) & StringTable.GetString13112() & reportRows(i)(6) & StringTable.GetString13113() & StringTable.GetDefaultText() & StringTable.GetString1094()
                        updateSql += StringTable.GetString13114() & reportRows(i)(9) & StringTable.GetString13092() & reportRows(i)(10) & StringTable.GetString1076()
                        updateSql += StringTable.GetString13115() & reportRows(i)(11) & StringTable.GetString13094() & reportRows(i)(12) & StringTable.GetString1076()
                        updateSql += StringTable.GetString13116() & reportRows(i)(13) & StringTable.GetString13117() & newId
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, updateSql, True, True, StringTable.GetDefaultText())

                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13118() & IIf(periodValue < DataHelpers.RunCounter, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString13119() & newId, False, True, StringTable.GetDefaultText())
                        If DataHelpers.RunCounter >= 2019 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13120() & reportRows(i)(22) & StringTable.GetString13121() & newId, False, True, StringTable.GetDefaultText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13122() & reportRows(i)(23) & StringTable.GetString13119() & newId, False, True, StringTable.GetDefaultText())
                        End If

                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13123() & ToolModule.SetDateInSaveFormat(StringTable.GetString1071() & (periodValue + 1)) & StringTable.GetString13119() & newId, False, True, StringTable.GetDefaultText())

                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13124() & reportRows(i)(2) & StringTable.GetString13125() & reportRows(i)(4) & StringTable.GetString13126() & reportRows(i)(5) & StringTable.GetString13119() & newId, False, True, StringTable.GetDefaultText())
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                    End Try
                Next

                Select Case Mode
                    Case 1
                        Attempts = 1
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13127() & DataHelpers.PeriodYear & StringTable.GetString9280() & DataHelpers.PeriodMonth, True, True, StringTable.GetDefaultText())
                    Case 2
                        ClubbedCount = 1
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13128() & DataHelpers.PeriodYear & StringTable.GetString9280() & DataHelpers.PeriodMonth, True, True, StringTable.GetDefaultText())
                    Case 3
                        Marker = 1
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13129() & DataHelpers.PeriodYear & StringTable.GetString9280() & DataHelpers.PeriodMonth, True, True, StringTable.GetDefaultText())
                    Case 7
                        FourthCount = 1
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13130() & DataHelpers.PeriodYear & StringTable.GetString9280() & DataHelpers.PeriodMonth, True, True, StringTable.GetDefaultText())
                End Select
                GetCancelButton().Visible = True
                GetTenthButton().Visible = True
                GetSixthButton().Visible = False
                '調整加載工單清單
                LoadRows()

                LoadGridData()
            End If
        End If
        GetProgressLabel().Text = StringTable.GetString4535()
        GetProgressLabel().Refresh()
        GetProgressLabel().Visible = False
    End Sub

    Private Sub OnProcessCheckedClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer = 0
        Dim processedCount As Integer = 0
        Dim lastIndex As Integer = GetDetailGrid().RowCount - 1
        index = 0
        While index <= lastIndex
            If GetDetailGrid().Item(StringTable.GetString4705(), index).Value = True Then
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13107() & Mode & StringTable.GetText3677() & GetDetailGrid().Item(StringTable.GetCachedString2968(), index).Value, True, True, StringTable.GetDefaultText())
                processedCount += 1
            End If
            index += 1
        End While
        LoadGridData()
        MsgBox(StringTable.LazyString2211() & processedCount & StringTable.GetString13085(), MsgBoxStyle.Information)
        LoadRows()
        UpdateButtonStates()
        OnHideEditPanel(sender, e)
    End Sub

    Private Sub OnDeleteCheckedClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim deletedCount As Integer = 0
        Dim index As Integer = 0
        Try
            If GetDetailGrid().RowCount >= 1 Then
                If MsgBox(StringTable.CachedString5436(), MsgBoxStyle.YesNo Or MsgBoxStyle.Information Or MsgBoxStyle.DefaultButton2, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                    If MsgBox(StringTable.GetString3942(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                        Dim lastIndex As Integer = GetDetailGrid().RowCount - 1
                        index = 0
                        While index <= lastIndex
                            If GetDetailGrid().Item(StringTable.GetString4705(), index).Value = True Then
                                _selectedId = GetDetailGrid().Item(StringTable.GetCachedString2968(), index).Value
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13048() & _selectedId, True, True, StringTable.GetDefaultText())
                                deletedCount += 1
                            End If
                            index += 1
                        End While
                        LoadGridData()
                        MsgBox(StringTable.LazyString2211() & deletedCount & StringTable.GetString13086(), MsgBoxStyle.Information)
                    End If
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub OnSelectAllCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        For _rowIndex = 0 To GetDetailGrid().RowCount - 1
            GetDetailGrid().Rows(_rowIndex).Cells(StringTable.GetString4705()).Value = GetArchiveCheckBox().Checked
        Next
    End Sub

    Private Sub OnHideEditPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        GetOptionsPanel().Visible = False
        SidePanel().Enabled = True
        ItemsGrid().Focus()
    End Sub

    Private Sub ConfigureGridColumns2()
        Try
            GetDetailGrid().ReadOnly = False
            Dim grid As DataGridView = GetDetailGrid()
            DataHelpers.AddColumn(grid, StringTable.GetString4705(), StringTable.GetString3865(), 50, True, True, False, True, False, True, -1, True)
            SetDetailGrid(grid)
            grid = GetDetailGrid()
            DataHelpers.AddColumn(grid, StringTable.GetString13008(), StringTable.GetItemHeader(), 325, True, True, False, True, True, False, -1, True)
            SetDetailGrid(grid)
            grid = GetDetailGrid()
            DataHelpers.AddColumn(grid, StringTable.GetString13009(), StringTable.LazyString2250(), 100, True, True, False, True, True, False, -1, True)
            SetDetailGrid(grid)
            grid = GetDetailGrid()
            DataHelpers.AddColumn(grid, StringTable.GetString13018(), StringTable.GetString13019(), 50, True, True, False, True, True, False, -1, True)
            SetDetailGrid(grid)
            grid = GetDetailGrid()
            DataHelpers.AddColumn(grid, StringTable.GetString13020(), StringTable.CachedString723(), 90, True, True, True, True, True, False, -1, True)
            SetDetailGrid(grid)
            grid = GetDetailGrid()
            DataHelpers.AddColumn(grid, StringTable.GetString13002(), StringTable.GetString13021(), 90, False, True, False, True, True, False, -1, True)
            SetDetailGrid(grid)
            grid = GetDetailGrid()
            DataHelpers.AddColumn(grid, StringTable.GetString13011(), StringTable.GetString13022(), 90, False, True, False, True, True, False, -1, True)
            SetDetailGrid(grid)
            grid = GetDetailGrid()
            DataHelpers.AddColumn(grid, StringTable.GetString13013(), StringTable.GetString13023(), 90, False, True, False, True, True, False, -1, True)
            SetDetailGrid(grid)
            If DataHelpers.RunCounter >= 2011 Then GetDetailGrid().Columns(StringTable.GetString13002()).Visible = False
            grid = GetDetailGrid()
            DataHelpers.AddColumn(grid, StringTable.GetCachedString2968(), StringTable.GetString12996(), 50, True, True, False, True, True, False, -1, True)
            SetDetailGrid(grid)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Public Sub LoadGridData()
        Try
            If GetDetailGrid().Rows.Count > 0 Then
                GetDetailGrid().Rows.Clear()
                GetDetailGrid().RowCount = 0
            End If
            DataHelpers.ConnectionHolder3.Command = New OleDbCommand(StringTable.GetString13031() & DataHelpers.PeriodYear & StringTable.GetString9280() & DataHelpers.PeriodMonth & StringTable.GetString12998() & _negativeCount & StringTable.GetQuerySuffix(), DataHelpers.ConnectionHolder3.Connection)
            DataHelpers.ConnectionHolder3.Reader = DataHelpers.ConnectionHolder3.Command.ExecuteReader
            _rowIndex = 0
            Dim total As Double = 0
            While DataHelpers.ConnectionHolder3.Reader.Read
                GetDetailGrid().Rows.Add(1)
                GetDetailGrid().Rows(_rowIndex).Cells(StringTable.GetString13008()).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetStringSlot2415())
                GetDetailGrid().Rows(_rowIndex).Cells(StringTable.GetString13009()).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13009())
                GetDetailGrid().Rows(_rowIndex).Cells(StringTable.GetString13018()).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13000()).ToString
                Try
                    GetDetailGrid().Rows(_rowIndex).Cells(StringTable.GetString13033()).Value = ToolModule.SetDateInShowFormat(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13001()))
                Catch
                End Try
                GetDetailGrid().Rows(_rowIndex).Cells(StringTable.GetString13002()).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13002())
                GetDetailGrid().Rows(_rowIndex).Cells(StringTable.GetString13011()).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13011())
                GetDetailGrid().Rows(_rowIndex).Cells(StringTable.GetString13013()).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13013())

                total += DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13013())
                If DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13013()) < 0 Then
                    GetDetailGrid().Rows(_rowIndex).DefaultCellStyle.BackColor = Color.MistyRose
                End If

                GetDetailGrid().Rows(_rowIndex).Cells(StringTable.GetCachedString2968()).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetString10337())

                _rowIndex += 1
            End While
            GetDescriptionLabel().Text = total
        Catch
            MsgBox(StringTable.GetString13003() & Err.Description, MsgBoxStyle.Critical)
        Finally
            If Not IsNothing(DataHelpers.ConnectionHolder3.Command) Then DataHelpers.ConnectionHolder3.Command.Dispose()
            If Not IsNothing(DataHelpers.ConnectionHolder3.Reader) Then DataHelpers.ConnectionHolder3.Reader.Close()
        End Try
        GetDetailGrid().Focus()
    End Sub

    Private Sub OnResetStatusClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        If MsgBox(StringTable.GetString13131(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            GetSixthButton().Visible = True
            GetTenthButton().Visible = False
            Select Case Mode
                Case 1
                    Attempts = 0
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13132() & DataHelpers.PeriodYear & StringTable.GetString9280() & DataHelpers.PeriodMonth, True, True, StringTable.GetDefaultText())
                Case 2
                    ClubbedCount = 0
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13133() & DataHelpers.PeriodYear & StringTable.GetString9280() & DataHelpers.PeriodMonth, True, True, StringTable.GetDefaultText())
                Case 3
                    Marker = 0
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13134() & DataHelpers.PeriodYear & StringTable.GetString9280() & DataHelpers.PeriodMonth, True, True, StringTable.GetDefaultText())
                Case 7
                    FourthCount = 0
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13135() & DataHelpers.PeriodYear & StringTable.GetString9280() & DataHelpers.PeriodMonth, True, True, StringTable.GetDefaultText())
            End Select
        End If
    End Sub

    Private Sub OnShowEditPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        GetOptionsPanel().BringToFront()
        GetOptionsPanel().Visible = True
        SidePanel().Enabled = False
        GetDetailGrid().Focus()
    End Sub

End Class
End Namespace
