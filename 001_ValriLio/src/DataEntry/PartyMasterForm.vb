' Lists party records in a grid and saves them back row by row, in one of two layouts chosen by
' gblPartyDelMode. Load hides the form, fills the grid through LoadGrid, shows only the columns
' for the current mode and then shows the form. In mode 0 the debit and credit names can be
' changed, and CellEnter marks changed rows MistyRose by comparing them with hidden copies of the
' loaded names. Save sends one statement per row, exports the marked rows, advances the shared
' progress form and then closes the form. The field imgCntr is shared as the row index by loading,
' column setup and saving.
Imports App.Forms
Imports Localization

Namespace DataEntry
Public Class PartyMasterForm
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' LoadGrid uses the current value as the target row index and advances it per record, while
    ''' the For loops in Form_Initialize and BtnSave_Click reuse it as their loop variable.
    ''' </summary>
    Private imgCntr As Integer = 0
    ''' <summary>
    ''' 0 selects the debit/credit name layout and 1 selects the GST, registration type and state
    ''' layout plus an extra query clause; it must be set before Load, since Form_Initialize and
    ''' LoadGrid read it.
    ''' </summary>
    Public gblPartyDelMode As Integer = 0
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Call Global.App.Forms2.MainForm.ProgressForm.ShowProgress(StringTable.DefaultText())
        Global.App.Forms2.MainForm.ProgressForm.prgSlider.Value = 0
        ' The maximum equals the row count because StepProgress is called once per row in either
        ' branch.
        Global.App.Forms2.MainForm.ProgressForm.prgSlider.Maximum = (DGrdLst.RowCount)
        If gblPartyDelMode = 0 Then
            Dim DbAcId As Integer
            Dim CrAcId As Integer
            For imgCntr = 0 To DGrdLst.RowCount - 1
                ' The debit name has its single quotes doubled so it can sit inside a quoted SQL
                ' literal; the ExecuteNonQuery result is converted with CInt and used as the debit
                ' account id.
                DbAcId = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.LazyString26016() & Replace(CStr(DGrdLst.Item(DgDbNm.Name, imgCntr).Value), "'", "''") & StringTable.GetString1059(), True))
                CrAcId = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.LazyString26016() & Replace(CStr(DGrdLst.Item(DgCrNm.Name, imgCntr).Value), "'", "''") & StringTable.GetString1059(), True))
                ' The update combines both ids, both quoted names and the row's DgSRNO value,
                ' which identifies the record.
                Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.CachedString15103() & CStr(DbAcId) & StringTable.LazyString2238() & CStr(CrAcId) & StringTable.LazyString2261() & Replace(CStr(DGrdLst.Item(DgDbNm.Name, imgCntr).Value), "'", "''") & StringTable.LazyString2262() & Replace(CStr(DGrdLst.Item(DgCrNm.Name, imgCntr).Value), "'", "''") & StringTable.GetString1135() & DGrdLst.Item(DgSRNO.Name, imgCntr).Value, True, True, StringTable.DefaultText())
                ' Only rows that CellEnter flagged as changed are exported.
                If DGrdLst.Rows(imgCntr).DefaultCellStyle.BackColor = Color.MistyRose Then
                    Call DataHelpers.ExportRecords(0, CInt(DGrdLst.Item(DgSRNO.Name, imgCntr).Value))
                End If
                Global.App.Forms2.MainForm.ProgressForm.StepProgress()
            Next
        Else
            For imgCntr = 0 To DGrdLst.RowCount - 1
                ' The GST number is cut to its first 15 characters by Mid before quoting, and the
                ' registration type is sent both as text and as the integer code from GetInt.
                Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.LazyString26017() & Replace(Mid(CStr(DGrdLst.Item(DgGSTNO.Name, imgCntr).Value), 1, 15), "'", "''") & StringTable.StringEntry10764() & Replace(CStr(DGrdLst.Item(DgGREGTYPE.Name, imgCntr).Value), "'", "''") & StringTable.GetString13125() & Replace(CStr(DGrdLst.Item(DgState.Name, imgCntr).Value), "'", "''") & StringTable.LazyString26018() & GetInt(CStr(DGrdLst.Item(DgGREGTYPE.Name, imgCntr).Value)) & StringTable.GetString1121() & DGrdLst.Item(DgSRNO.Name, imgCntr).Value, True, True, StringTable.DefaultText())
                If DGrdLst.Rows(imgCntr).DefaultCellStyle.BackColor = Color.MistyRose Then
                    Call DataHelpers.ExportRecords(0, CInt(DGrdLst.Item(DgSRNO.Name, imgCntr).Value))
                End If
                Global.App.Forms2.MainForm.ProgressForm.StepProgress()
                ' A second statement goes through ConnectionHolder2's connection string, using the
                ' same 15-character GST number and serial number.
                Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString26019() & Replace(Mid(CStr(DGrdLst.Item(DgGSTNO.Name, imgCntr).Value), 1, 15), "'", "''") & StringTable.GetString1135() & DGrdLst.Item(DgSRNO.Name, imgCntr).Value, True, True, StringTable.DefaultText())
            Next
        End If

        Global.App.Forms2.MainForm.ProgressForm.Close()
        MsgBox(StringTable.LazyString26020(), vbInformation)
        ' Closing the form here also runs FormClosing, which restores the main window's party
        ' form.
        btn_exit_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Maps registration type text to a code from 0 to 4 by matching StringTable entries; text
    ''' equal to GetText3500 gives 2, and text matching no case stays at 0, the same as the first
    ''' case.
    ''' </summary>
    Private Function GetInt(istrTo As String) As Integer
        GetInt = 0
        Select Case istrTo
            Case StringTable.GetText3499()
                GetInt = 0
            Case StringTable.DecodedText3239()
                GetInt = 1
            Case StringTable.GetText3500()
                GetInt = 2
            Case StringTable.DecodedText3113()
                GetInt = 3
            Case StringTable.CachedString561()
                GetInt = 4
        End Select
    End Function
    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape acts as the exit button and F10 as the save button.
    ''' </summary>
    Private Sub FormKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call btn_exit_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            Call BtnSave_Click(sender, e)
        End If
    End Sub

    Private Sub FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Makes the main window's party master form visible again and opens the btnShwRec
        ' drop-down.
        Global.App.Forms2.MainForm.MainWindow.FrmPartyMst.Visible = True
        Global.App.Forms2.MainForm.MainWindow.btnShwRec.ShowDropDown()
    End Sub
    Private Sub Form_Initialize(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is arranged and its columns are set, and is shown at
            ' the end of the Try.
            Me.Hide()
            Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            Global.App.Forms2.MainForm.MainWindow.BtnNew.Text = Label4.Text
            Call LoadGrid()
            If gblPartyDelMode = 1 Then
                DgDbNm.Visible = False
                DgCrNm.Visible = False
                DgODbNm.Visible = False
                DgOCrNm.Visible = False
                DgGSTNO.Visible = True
                DgGREGTYPE.Visible = True
                DgState.Visible = True
                ' Fills the state combo column's choices from StateCodes, one item per entry.
                For imgCntr = 0 To DataHelpers.StateCodes.Length - 1
                    DgState.Items.Add(DataHelpers.StateCodes(imgCntr))
                Next
                ' The width is scaled by ResizeFactorW, so 200 becomes 300 at a factor of 1.5.
                DgPARTYNM.Width = CInt(200 * DataHelpers.ResizeFactorW)
            Else
                DgDbNm.Visible = True
                DgCrNm.Visible = True
                DgODbNm.Visible = True
                DgOCrNm.Visible = True
                DgGSTNO.Visible = False
                DgGREGTYPE.Visible = False
                DgState.Visible = False
            End If
            Call ScreenScaler.ScaleGridColumns(DGrdLst, -1)
            MyBase.Show()
        Catch ex As Exception
            MsgBox(Err.Description, 64, Err.Source)
        End Try
    End Sub
    Private Sub LoadGrid()
        Try
            ' In mode 1 a clause built from BalanceTools.Choice29 and Choice38 sits between the
            ' fixed start and end of the query; in mode 0 the middle part is DefaultText.
            DataHelpers.ConnectionHolder.Command = New OleDb.OleDbCommand(StringTable.CachedString18331() & IIf(gblPartyDelMode = 1, StringTable.LazyString26021() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38, StringTable.DefaultText()) & StringTable.LazyString2124(), DataHelpers.ConnectionHolder.Connection)
            DataHelpers.ConnectionHolder.Reader = DataHelpers.ConnectionHolder.Command.ExecuteReader
            Do While DataHelpers.ConnectionHolder.Reader.Read
                ' Adds one row, which is then filled through the index imgCntr.
                DGrdLst.Rows.Add(1)
                DGrdLst.Item(DgPARTYNM.Name, imgCntr).Value = DataHelpers.ConnectionHolder.Reader(StringTable.PartyNameSourceField()).ToString
                DGrdLst.Item(DgPType.Name, imgCntr).Value = DataHelpers.ConnectionHolder.Reader(StringTable.LazyString2224()).ToString
                DGrdLst.Item(DgGSTNO.Name, imgCntr).Value = DataHelpers.ConnectionHolder.Reader(StringTable.GetString972()).ToString
                DGrdLst.Item(DgGREGTYPE.Name, imgCntr).Value = DataHelpers.ConnectionHolder.Reader(StringTable.LazyString2291()).ToString
                DGrdLst.Item(DgState.Name, imgCntr).Value = DataHelpers.ConnectionHolder.Reader(StringTable.StringAt12275()).ToString
                ' A name is added to the combo column's items only when it is absent, so each name
                ' is listed once; it must be present before the cell value is set, since a
                ' combo-box cell value outside its items raises a DataError.
                If DgDbNm.Items.IndexOf(DataHelpers.ConnectionHolder.Reader(StringTable.LazyString2227()).ToString) = -1 Then
                    DgDbNm.Items.Add(DataHelpers.ConnectionHolder.Reader(StringTable.LazyString2227()).ToString)
                End If
                If DgCrNm.Items.IndexOf(DataHelpers.ConnectionHolder.Reader(StringTable.LazyString2229()).ToString) = -1 Then
                    DgCrNm.Items.Add(DataHelpers.ConnectionHolder.Reader(StringTable.LazyString2229()).ToString)
                End If
                DGrdLst.Item(DgDbNm.Name, imgCntr).Value = DataHelpers.ConnectionHolder.Reader(StringTable.LazyString2227()).ToString
                DGrdLst.Item(DgCrNm.Name, imgCntr).Value = DataHelpers.ConnectionHolder.Reader(StringTable.LazyString2229()).ToString
                ' The hidden original-name columns keep the loaded values so CellEnter can detect
                ' edits.
                DGrdLst.Item(DgODbNm.Name, imgCntr).Value = DataHelpers.ConnectionHolder.Reader(StringTable.LazyString2227()).ToString
                DGrdLst.Item(DgOCrNm.Name, imgCntr).Value = DataHelpers.ConnectionHolder.Reader(StringTable.LazyString2229()).ToString
                DGrdLst.Item(DgSRNO.Name, imgCntr).Value = DataHelpers.ConnectionHolder.Reader(StringTable.SerialNoField())

                imgCntr += 1
            Loop
            ' Releases the command and reader once every record has been read.
            Call DataHelpers.CloseOleConnReader(DataHelpers.ConnectionHolder.Command, DataHelpers.ConnectionHolder.Reader, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub DGrdLst_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        If Not IsNothing(DGrdLst.CurrentRow) Then
            If gblPartyDelMode = 0 Then
                ' The check runs whenever a cell of the current row is entered, and a change to
                ' either name marks the row; nothing here ever clears the mark.
                If DGrdLst.CurrentRow.Cells(DgODbNm.Name).Value <> DGrdLst.CurrentRow.Cells(DgDbNm.Name).Value Or DGrdLst.CurrentRow.Cells(DgOCrNm.Name).Value <> DGrdLst.CurrentRow.Cells(DgCrNm.Name).Value Then
                    DGrdLst.CurrentRow.DefaultCellStyle.BackColor = Color.MistyRose
                End If
            End If
        End If
    End Sub
End Class
End Namespace
