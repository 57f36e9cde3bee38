' Builds a cost breakdown for one condition and lets the user carry its net quantity and rate back
' to the entry form. On load it copies the item name, quantity, unit and the two saved adjustments
' from Forms2.MainForm.EntryForm, reads the condition's goods rows, then appends four fixed rows:
' totals, transportation charge, short quantity, and the final net row. The grid's last four rows
' always keep that order, because GmethodSum, the two Leave handlers, the select button and the
' Excel export all find them by counting back from RowCount. Closing the form shows the entry form
' again and writes the adjustments back to it.
Imports Microsoft.Office.Interop
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Public Class ConditionRateForm
    ''' <summary>
    ''' Read by the Load handler to build both queries, so it must be set before the form is shown;
    ''' with the default 0 the queries run for id 0.
    ''' </summary>
    Public ConditionId As Integer = 0

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Storing both adjustment values on the entry form lets the next opening of this form pre-fill
    ''' TxtLCharge and TxtGhatShort in Load.
    ''' </summary>
    Private Sub ConditionRateForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Forms2.MainForm.EntryForm.Show()
        Forms2.MainForm.EntryForm.ConditionLCharge = Me.TxtLCharge.Value
        Forms2.MainForm.EntryForm.ConditionGhatShort = Me.TxtGhatShort.Value


    End Sub

    ''' <summary>
    ''' Escape closes the form, which runs FormClosing. F10 does the same work as the select button.
    ''' </summary>
    Private Sub ConditionRateForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            Me.Close()

        ElseIf e.KeyCode = Keys.F10 Then
            Me.BtnConRtSelect_Click(sender, e)
        End If
    End Sub

    Private Sub ConditionRateForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ScreenScaler.ScaleForm(Me, True)
            ScreenScaler.ScaleGridColumns(Me.DgCondGridRt, -1)
            Me.LblName.Text = Forms2.MainForm.EntryForm.TxtItName.Text
            Me.LblQty.Text = Forms2.MainForm.EntryForm.TxtItQty.Text
            Me.LblUnit.Text = Forms2.MainForm.EntryForm.TxtItUnit.Text
            Me.TxtLCharge.Text = Forms2.MainForm.EntryForm.ConditionLCharge
            Me.TxtGhatShort.Text = Forms2.MainForm.EntryForm.ConditionGhatShort
            Me.TxtGhatShort.DecimalsPlaces = Forms2.MainForm.EntryForm.TxtItNetQty.DecimalsPlaces

            ' The header label changes only when the current imported record has a non-empty
            ' value; otherwise the designer text stays.
            If ImportModule.RecordValues(CInt(ImportModule.CurrentIndex)) <> "" Then
                Me.Label2.Text = UCase(ImportModule.RecordValues(CInt(ImportModule.CurrentIndex)))
            End If
            Me.DgCondGridRt.Rows.Clear()
            ' This result is the divisor for every required quantity below. Forcing 0 to 1 avoids
            ' dividing by zero and leaves quantities unscaled.
            Dim Noofunt As Double = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt7289() & ConditionId, False)
            If Noofunt = 0 Then Noofunt = 1
            Dim COQuery As System.Data.OleDb.OleDbCommand = Nothing
            Dim Rowno1 As Integer = 0
            Dim tot(3) As Double
            ' One reader row becomes one grid row. The Finally block closes the reader and
            ' disposes the command even when filling a row throws.
            COQuery = New Data.OleDb.OleDbCommand(StringTable.StringAt7290() & ConditionId, DataHelpers.ConnectionHolder2.connectionString)
            Dim COReader = COQuery.ExecuteReader()
            Try
            While COReader.Read
                Me.DgCondGridRt.Rows.Add(1)
                Rowno1 = Me.DgCondGridRt.Rows.Count - 1
                Me.DgCondGridRt.Item(Me.DgCoRtSr.Name, Rowno1).Value = Rowno1 + 1
                Me.DgCondGridRt.Item(Me.DgCoRtGoods.Name, Rowno1).Value = COReader.Item(StringTable.GoodsField())
                Me.DgCondGridRt.Item(Me.DgCoRtGName.Name, Rowno1).Value = COReader.Item(StringTable.CachedText6064()).ToString
                ' The per-unit figure is scaled to the entered quantity. For example, a field
                ' value of 2, an item quantity of 10 and a divisor of 4 give 2 × 10 / 4 = 5.
                Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Rowno1).Value = Math.Round((COReader.Item(StringTable.GetString3955()) * Val(Me.LblQty.Text)) / Noofunt, 2)
                ' Stock is fetched with a separate query for each goods id while the reader is
                ' still open.
                Me.DgCondGridRt.Item(Me.DgCoRtStock.Name, Rowno1).Value = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString11514() & COReader.Item(StringTable.GoodsField()), True)
                ' Negative values mean stock is below the required quantity, e.g. stock 3 and
                ' required 5 give −2.
                Me.DgCondGridRt.Item(Me.DgCoRtShort.Name, Rowno1).Value = Math.Round(Me.DgCondGridRt.Item(Me.DgCoRtStock.Name, Rowno1).Value - Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Rowno1).Value, 2)
                Me.DgCondGridRt.Item(Me.DgCoRtRate.Name, Rowno1).Value = COReader.Item(StringTable.GetStringSlot2462())
                Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, Rowno1).Value = Math.Round(Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Rowno1).Value * Me.DgCondGridRt.Item(Me.DgCoRtRate.Name, Rowno1).Value, 2)

                Me.DgCondGridRt.Item(Me.DgCoRtGoods.Name, Rowno1).Value = COReader.Item(StringTable.GoodsField())
                Me.DgCondGridRt.Item(Me.DgCoRtID.Name, Rowno1).Value = COReader.Item(StringTable.IdField())
                ' tot holds the running sums: 0 = required quantity, 1 = stock, 2 = short, 3 =
                ' amount. They feed the totals row and the final row.
                tot(0) += Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Rowno1).Value
                tot(1) += Me.DgCondGridRt.Item(Me.DgCoRtStock.Name, Rowno1).Value
                tot(2) += Me.DgCondGridRt.Item(Me.DgCoRtShort.Name, Rowno1).Value
                tot(3) += Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, Rowno1).Value
            End While
            Finally
                COReader.Close()
                COQuery.Dispose()
            End Try
            ' Totals row. It sits fourth from the end, where GmethodSum and the Excel export
            ' expect it.
            Me.DgCondGridRt.Rows.Add(1)
            Rowno1 = Me.DgCondGridRt.Rows.Count - 1
            Me.DgCondGridRt.Item(Me.DgCoRtGName.Name, Rowno1).Value = StringTable.GetString8640()
            Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Rowno1).Value = tot(0)
            Me.DgCondGridRt.Item(Me.DgCoRtStock.Name, Rowno1).Value = tot(1)
            Me.DgCondGridRt.Item(Me.DgCoRtShort.Name, Rowno1).Value = tot(2)
            Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, Rowno1).Value = tot(3)
            ' The totals rate is amount over quantity, not a sum of rates. For example, 500 / 20
            ' gives 25. A zero quantity gives 0 instead of dividing by zero.
            If tot(0) <> 0 Then

                Me.DgCondGridRt.Item(Me.DgCoRtRate.Name, Rowno1).Value = Math.Round(tot(3) / tot(0), 2)
            Else
                Me.DgCondGridRt.Item(Me.DgCoRtRate.Name, Rowno1).Value = 0
            End If

            Me.DgCondGridRt.Rows(Rowno1).DefaultCellStyle.ForeColor = Color.Maroon
            Me.DgCondGridRt.Rows(Rowno1).DefaultCellStyle.BackColor = Color.WhiteSmoke
            Me.DgCondGridRt.Rows(Rowno1).DefaultCellStyle.Font = New Font(Me.DgCondGridRt.DefaultCellStyle.Font.Name, Me.DgCondGridRt.DefaultCellStyle.Font.Size * DataHelpers.FontFactor, FontStyle.Bold, GraphicsUnit.World)
            Me.DgCondGridRt.Rows.Add(1)
            Rowno1 = Me.DgCondGridRt.Rows.Count - 1
            ' The transportation row holds only an amount, and it sits third from the end.
            ' TxtLCharge_Leave writes into it later.
            Me.DgCondGridRt.Item(Me.DgCoRtGName.Name, Rowno1).Value = "Less Transportation/ "
            Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, Rowno1).Value = Me.TxtLCharge.Value
            Me.DgCondGridRt.Rows.Add(1)
            Rowno1 = Me.DgCondGridRt.Rows.Count - 1
            ' The short row holds only a quantity, and it sits second from the end.
            ' TxtGhatShort_Leave writes into it later.
            Me.DgCondGridRt.Item(Me.DgCoRtGName.Name, Rowno1).Value = "G.Hatt Short"
            Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Rowno1).Value = Me.TxtGhatShort.Value
            Me.DgCondGridRt.Rows.Add(1)
            Rowno1 = Me.DgCondGridRt.Rows.Count - 1
            Me.DgCondGridRt.Item(Me.DgCoRtGName.Name, Rowno1).Value = _
            StringTable.GetString11515() & Me.LblUnit.Text
            ' Rowno1 − 1 is the short row, so this is the summed required quantity minus the short
            ' quantity.
            Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Rowno1).Value = tot(0) - Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Rowno1 - 1).Value
            ' Rowno1 − 2 is the transportation row, so the net amount is the goods total plus that
            ' charge.
            Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, Rowno1).Value = tot(3) + Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, Rowno1 - 2).Value
            If Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Rowno1).Value <> 0 Then
                Me.DgCondGridRt.Item(Me.DgCoRtRate.Name, Rowno1).Value = _
                Math.Round(Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, Rowno1).Value _
                    / Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Rowno1).Value, 2)
            Else
                Me.DgCondGridRt.Item(Me.DgCoRtRate.Name, Rowno1).Value = 0
            End If
            Me.DgCondGridRt.Rows(Rowno1).DefaultCellStyle.ForeColor = Color.Maroon
            Me.DgCondGridRt.Rows(Rowno1).DefaultCellStyle.BackColor = Color.WhiteSmoke
            Me.DgCondGridRt.Rows(Rowno1).DefaultCellStyle.Font = New Font(Me.DgCondGridRt.DefaultCellStyle.Font.Name, Me.DgCondGridRt.DefaultCellStyle.Font.Size * DataHelpers.FontFactor, FontStyle.Bold, GraphicsUnit.World)
            ' GmethodSum recomputes the final row right away. It sets the quantity from the label
            ' quantity, not from tot(0), and rounds to the entry form's decimal places.
            GmethodSum()

        Catch ex As Exception
            ' Any failure while loading only shows a message. Rows added before the failure stay
            ' in the grid.
            MsgBox(Err.Description)
        End Try

        Me.DgCondGridRt.Focus()
    End Sub

    ''' <summary>
    ''' The last grid row is the final net row, so its quantity and rate become the entry form's net
    ''' quantity and rate.
    ''' </summary>
    Private Sub BtnConRtSelect_Click(sender As Object, e As EventArgs) Handles BtnConRtSelect.Click
        Forms2.MainForm.EntryForm.TxtItNetQty.Text = Me.DgCondGridRt.Item("DgCoRtReqQty", Me.DgCondGridRt.RowCount - 1).Value
        Forms2.MainForm.EntryForm.TxtItRate.Text = Me.DgCondGridRt.Item("DgCoRtRate", Me.DgCondGridRt.RowCount - 1).Value
        Me.Close()
    End Sub

  ''' <summary>
  ''' Fills a copy of the Excel template through Office interop, saves it to the output path and,
  ''' when a viewer path is configured, opens it.
  ''' </summary>
  Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
    Try
      Dim appXL As New Excel.Application
      Dim wbXl As Excel.Workbook
      Dim shXL As Excel.Worksheet
      appXL.Workbooks.Open(DataHelpers.TemplatePath & StringTable.GetString11516())

      wbXl = appXL.Workbooks(1)
      shXL = CType(wbXl.Worksheets(1), Excel.Worksheet)

      Dim TRow As Integer = 3
      Dim G_Rowno As Integer = 0

      shXL.Cells(3, StringTable.CachedText1436()).Value = DataHelpers.SettingsStore(DataHelpers.SettingsKey)
      ' The text is RunCounter followed by characters 3–4 of it plus one. For example, 2023 gives
      ' "2023", the separator, then 24.
      shXL.Cells(3, StringTable.CachedText1434()).Value = CStr(DataHelpers.RunCounter) & StringTable.CachedText1480() & (CDbl(Mid(CStr(DataHelpers.RunCounter), 3, 2)) + 1)
      shXL.Cells(5, StringTable.CachedString700()).Value = Me.Label2.Text
      TRow = 6
      shXL.Cells(TRow, StringTable.NameColumn()).Value = Me.LblName.Text
      shXL.Cells(TRow, StringTable.CachedString700()).Value = Me.LblQty.Text
      shXL.Cells(TRow, StringTable.LazyString2010()).Value = Me.LblUnit.Text
      TRow = 9


      ' Grid rows are written from sheet row 9 onward. Errors on a row are ignored, and the loop
      ' moves on.
      For G_Rowno = 0 To Me.DgCondGridRt.RowCount - 1
        Try

          shXL.Cells(TRow, StringTable.CachedText1436()).Value = Me.DgCondGridRt.Item(Me.DgCoRtSr.Name, G_Rowno).Value
          shXL.Cells(TRow, StringTable.NameColumn()).Value = Me.DgCondGridRt.Item(Me.DgCoRtGName.Name, G_Rowno).Value
          shXL.Cells(TRow, StringTable.CachedString700()).Value = Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, G_Rowno).Value
          shXL.Cells(TRow, StringTable.LazyString2010()).Value = Me.DgCondGridRt.Item(Me.DgCoRtStock.Name, G_Rowno).Value
          shXL.Cells(TRow, StringTable.CachedText1434()).Value = Me.DgCondGridRt.Item(Me.DgCoRtShort.Name, G_Rowno).Value
          shXL.Cells(TRow, StringTable.CachedText1208()).Value = Me.DgCondGridRt.Item(Me.DgCoRtRate.Name, G_Rowno).Value
          shXL.Cells(TRow, StringTable.AmountColumn()).Value = Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, G_Rowno).Value
          Select Case G_Rowno
            ' RowCount − 4 is the totals row and RowCount − 1 the final row. Both get the shaded,
            ' bold style that matches the grid.
            Case Is = Me.DgCondGridRt.RowCount - 4, Me.DgCondGridRt.RowCount - 1
              shXL.Range(StringTable.CachedText1436() & CType(TRow, String), StringTable.AmountColumn() & CType(TRow, String)).Interior.Color = Color.WhiteSmoke
              shXL.Range(StringTable.CachedText1436() & CType(TRow, String), StringTable.AmountColumn() & CType(TRow, String)).Font.Bold = True
          End Select

          TRow = TRow + 1
        Catch
        End Try
      Next
      ' Deleting the earlier export first lets SaveAs write to the same fixed path each time.
      If Forms2.FileHelper.FileSystem.FileExists(DataHelpers.OutputPath & StringTable.GetString11516()) Then
        Forms2.FileHelper.FileSystem.DeleteFile(DataHelpers.OutputPath & StringTable.GetString11516())
      End If
      shXL.SaveAs(DataHelpers.OutputPath & StringTable.GetString11516())

      wbXl.Close()
      appXL.Quit()
      ' EnsureDocumentPath is tried only when no viewer path is set. The check is repeated because
      ' that call may fill it.
      If DataHelpers.AltToolPath.Trim = "" Then
        DataHelpers.EnsureDocumentPath()
      End If
      If DataHelpers.AltToolPath.Trim <> "" Then
        Shell(DataHelpers.AltToolPath & StringTable.GetString1155() & DataHelpers.OutputPath & StringTable.GetString11516(), AppWinStyle.NormalFocus)
      End If
    Catch
      MsgBox(Err.Description, vbCritical)
    End Try

  End Sub

  ''' <summary>
  ''' The guard makes sure the fourth-from-last totals row exists before the transportation amount
  ''' replaces row RowCount − 3 and the final row is recomputed.
  ''' </summary>
  Private Sub TxtLCharge_Leave(sender As Object, e As EventArgs) Handles TxtLCharge.Leave
    If Me.DgCondGridRt.RowCount > 3 Then
      Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, Me.DgCondGridRt.RowCount - 3).Value = Me.TxtLCharge.Value
      GmethodSum()
    End If
  End Sub

  ''' <summary>
  ''' Writes the short quantity into row RowCount − 2, then recomputes the final row. It needs more
  ''' than two rows to exist.
  ''' </summary>
  Private Sub TxtGhatShort_Leave(sender As Object, e As EventArgs) Handles TxtGhatShort.Leave
    If Me.DgCondGridRt.RowCount > 2 Then
      Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Me.DgCondGridRt.RowCount - 2).Value = Me.TxtGhatShort.Value
      GmethodSum()
    End If
  End Sub


  ''' <summary>
  ''' Recomputes only the final row from the three rows above it. Any error, such as an empty cell,
  ''' is swallowed and the row is left unchanged.
  ''' </summary>
  Private Sub GmethodSum()
    Try
      ' Net quantity is the entered item quantity less the short quantity. For example, 10 − 0.5 =
      ' 9.5, rounded to the short box's decimals.
      Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Me.DgCondGridRt.RowCount - 1).Value = Math.Round(Val(Me.LblQty.Text) - Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Me.DgCondGridRt.RowCount - 2).Value, Me.TxtGhatShort.DecimalsPlaces)
      ' Net amount is the totals-row amount plus the transportation amount. For example, 500 + 40
      ' = 540.
      Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, Me.DgCondGridRt.RowCount - 1).Value = Math.Round(Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, Me.DgCondGridRt.RowCount - 4).Value _
                + Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, Me.DgCondGridRt.RowCount - 3).Value, 2)
      ' A zero net quantity sets the rate to 0. Otherwise, 540 / 9.5 is rounded to the entry
      ' form's rate decimals.
      If (Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Me.DgCondGridRt.RowCount - 1).Value <> 0) Then
        Me.DgCondGridRt.Item(Me.DgCoRtRate.Name, Me.DgCondGridRt.RowCount - 1).Value = _
        Math.Round(Me.DgCondGridRt.Item(Me.DgCoRtTot.Name, Me.DgCondGridRt.RowCount - 1).Value _
            / Me.DgCondGridRt.Item(Me.DgCoRtReqQty.Name, Me.DgCondGridRt.RowCount - 1).Value, _
            Forms2.MainForm.EntryForm.TxtItRate.DecimalsPlaces)
      Else
        Me.DgCondGridRt.Item(Me.DgCoRtRate.Name, Me.DgCondGridRt.RowCount - 1).Value = 0
      End If

    Catch
    End Try
  End Sub

End Class
End Namespace
