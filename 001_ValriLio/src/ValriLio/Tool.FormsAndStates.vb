' Shared helpers for the Windows Forms screens: grid column setup, grid and combo box filling from
' OleDb queries, row and combo search, state and month lookups, MDI child placement, and loading
' DOS printer control codes. Most helpers read or write module-level state held elsewhere in Tool,
' such as QryColArr, StateArr, CmbSearchStr, CmbTooltip and the printer code strings, and many
' work on the main MDI form MDISAcc. Database helpers build an OleDbCommand or adapter on a
' connection the caller has opened and release readers through DisposeCmd. Most failures are
' caught and shown in a message box rather than thrown, so callers get a default result instead of
' an exception.
Imports System.Data.OleDb

Namespace ValriLio
Partial Module Tool

    ''' <summary>
    ''' Adds one grid column, or renames the existing column at ColNo when AddCol is False, then
    ''' styles it by name. Checkbox columns are added as column objects and are always editable;
    ''' other columns are added by name and header. Errors from adding or renaming are swallowed, so
    ''' when no column named ColNm exists afterwards the first lookup by name throws and
    ''' ERR/TOOL/020 is shown.
    ''' </summary>
    Public Sub GrdColAdd(ByRef Grd As DataGridView, ByRef ColNm As String, _
                         ByRef ColHead As String, ByRef ColSz As Integer, _
                         Optional ColLeftAlign As Boolean = True, Optional ColVis As Boolean = True, _
                         Optional DtFormat As Boolean = False, Optional SortMd As Boolean = False, _
                         Optional RdOnly As Boolean = True, Optional ChkBox As Boolean = False, _
                         Optional ColNo As Integer = -1, Optional AddCol As Boolean = True)
        Try
            Dim ColVal As Object = Nothing
            If ChkBox Then
                Dim ChkClm = New DataGridViewCheckBoxColumn()
                ChkClm.Name = ColNm
                ChkClm.HeaderText = ColHead
                ChkClm.ReadOnly = False
                ColVal = ChkClm
            Else
                ColVal = ColNm
            End If
            Try
                If AddCol Then
                    If ColVal.GetType().ToString = "System.Windows.Forms.DataGridViewCheckBoxColumn" Then
                        Grd.Columns.Add(DirectCast(ColVal, DataGridViewColumn))
                    Else
                        Grd.Columns.Add(ColVal.ToString, ColHead)
                    End If
                Else
                    Grd.Columns.Item(ColNo).Name = ColNm
                    Grd.Columns.Item(ColNo).HeaderText = ColHead
                End If
            Catch
            End Try
            ' Every style step below looks the column up by ColNm, so the name must be unique in
            ' the grid.
            Grd.Columns.Item(ColNm).Width = ColSz
            If Not ChkBox Then
                Grd.Columns.Item(ColNm).DefaultCellStyle.Alignment = IIf(Not ColLeftAlign, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft)
            Else
                ' Checkbox cells are centred, but their header still follows ColLeftAlign.
                Grd.Columns.Item(ColNm).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If
            Grd.Columns.Item(ColNm).HeaderCell.Style.Alignment = IIf(Not ColLeftAlign, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft)
            Grd.Columns.Item(ColNm).Visible = IIf(Not ColVis, False, True)
            If DtFormat Then
                ' Only the display format is set; the cell values must already be dates for it to
                ' apply.
                Grd.Columns.Item(ColNm).DefaultCellStyle.Format = "dd/MM/yyyy"
            End If
            Grd.Columns.Item(ColNm).SortMode = IIf(SortMd, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
            If Not RdOnly Then
                Grd.Columns.Item(ColNm).ReadOnly = False
            Else
                Grd.Columns.Item(ColNm).ReadOnly = True
            End If
        Catch
            MsgBox("ERR/TOOL/020" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Fills row AIndex of QryColArr with the field name, type code and label; an index outside the
    ''' array is caught and reported.
    ''' </summary>
    Public Sub SetQueryFields(ByRef AIndex As Integer, ByRef DBfName As String, ByRef FldType As Char, ByRef Qlabel As String)
        Try
            QryColArr(AIndex, 0) = DBfName
            QryColArr(AIndex, 1) = FldType
            QryColArr(AIndex, 2) = Qlabel
        Catch
            MsgBox("Error -> Grid Query -> Column Add" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub SetDefDosPrintSetup()
        Try
            ' Only the first PRINTER row is used. When the table is empty, the code strings keep
            ' the values they already held.
            structM.Cmd = New OleDbCommand("select * from PRINTER", structM.Con)
            structM.Dr = structM.Cmd.ExecuteReader
            structM.Dr.Read()
            If structM.Dr.HasRows Then
                ' Each code string joins up to eight or four numeric columns as characters; GetChr
                ' drops zero and negative values, so shorter codes just leave the trailing columns
                ' at zero.
                initprn = GetChr(structM.Dr!init1) & GetChr(structM.Dr!init2) & GetChr(structM.Dr!init3) & GetChr(structM.Dr!init4)
                initprn = initprn & GetChr(structM.Dr!init5) & GetChr(structM.Dr!init6) & GetChr(structM.Dr!init7) & GetChr(structM.Dr!init8)
                Boldon = GetChr(structM.Dr!Bon1) & GetChr(structM.Dr!Bon2) & GetChr(structM.Dr!Bon3) & GetChr(structM.Dr!Bon4)
                BoldOff = GetChr(structM.Dr!Boff1) & GetChr(structM.Dr!Boff2) & GetChr(structM.Dr!Boff3) & GetChr(structM.Dr!Boff4)
                CompOn = GetChr(structM.Dr!Con1) & GetChr(structM.Dr!Con2) & GetChr(structM.Dr!Con3) & GetChr(structM.Dr!Con4)
                CompOff = GetChr(structM.Dr!Coff1) & GetChr(structM.Dr!Coff2) & GetChr(structM.Dr!Coff3) & GetChr(structM.Dr!Coff4)
                UnderOn = GetChr(structM.Dr!Uon1) & GetChr(structM.Dr!Uon2) & GetChr(structM.Dr!Uon3) & GetChr(structM.Dr!Uon4)
                UnderOff = GetChr(structM.Dr!Uoff1) & GetChr(structM.Dr!Uoff2) & GetChr(structM.Dr!Uoff3) & GetChr(structM.Dr!Uoff4)
                DwidthOn = GetChr(structM.Dr!Don1) & GetChr(structM.Dr!Don2) & GetChr(structM.Dr!Don3) & GetChr(structM.Dr!Don4)
                DwidthOff = GetChr(structM.Dr!Doff1) & GetChr(structM.Dr!Doff2) & GetChr(structM.Dr!Doff3) & GetChr(structM.Dr!Doff4)
            End If
            ' The command and reader are disposed on both the success and the error path.
            DisposeCmd(structM.Cmd, structM.Dr, Nothing)
        Catch Ex As Exception
            MsgBox("ERR/TOOL/021" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
            DisposeCmd(structM.Cmd, structM.Dr, Nothing)
        End Try
    End Sub

    Public Sub DgRowFocus(ByRef dgview As DataGridView, FocusCol As Integer, SrchColId As Integer, ByRef TxtBx As String)

        ' Only the first row whose search cell equals the text exactly becomes the current row, so
        ' Enter picks it, and it is made visible if hidden. Blank text does nothing.
        If TxtBx.Trim <> "" Then
            Dim i As Integer
            Dim StrGrd As String = ""
            Try
                For i = 0 To dgview.Rows.Count - 1

                    ' Selection is cleared on every pass, so if nothing matches the grid ends up
                    ' with no selected cells.
                    dgview.ClearSelection()
                    'showing matched rows in datagridview start
                    StrGrd = IIf(IsDBNull(dgview.Rows(i).Cells(SrchColId).Value), "", dgview.Rows(i).Cells(SrchColId).Value)
                    If TxtBx = StrGrd Then
                        Try
                            ' Errors from showing the row are ignored so focus can still move to
                            ' it.
                            If Not dgview.Rows(i).Visible Then
                                dgview.Rows(i).Visible = True
                            End If
                        Catch
                        End Try
                        dgview.CurrentCell = dgview.Item(FocusCol, i)
                        Exit Sub
                    End If
                    'showing matched rows in datagridview end
                Next
            Catch ex As Exception
                MsgBox("ERR/TOOL/087" & vbCrLf & Err.Description, MsgBoxStyle.Critical)

            End Try
        End If

    End Sub

    ''' <summary>
    ''' The query is expected to return a count in its first column: a first value of 2 gives True,
    ''' 0 or no row gives False. On any error the message is shown and False is returned.
    ''' </summary>
    Public Function Check4Duplicate(ByVal Con As OleDbConnection, ByVal CmdStr As String) As Boolean
        Dim dup As Boolean = False
        Try
            Dim Cmd As OleDbCommand = Nothing
            Cmd = New OleDbCommand(CmdStr, Con)
            Dim ReadDr As OleDbDataReader = Cmd.ExecuteReader
            If ReadDr.Read() AndAlso Val(ReadDr(0)) >= 1 Then dup = True
            DisposeCmd(Cmd, ReadDr, Nothing)
        Catch
            MsgBox("ERR/TOOL/016" & vbCrLf & Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        Return dup
    End Function

    Public Function IsValidEmail(strIn As String) As Boolean
        Dim bl As Boolean = True
        Try
            ' Blank input counts as valid, so an optional email field can be left empty.
            If strIn.Trim = "" Then Return True
            ' The pattern accepts word characters, hyphens and dots before the @. After it comes
            ' either dotted labels or a bracketed numeric prefix, then a 2 to 4 letter ending or 1
            ' to 3 digits, and an optional closing bracket.
            Return Text.RegularExpressions.Regex.IsMatch(strIn, "^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$")
        Catch
            MsgBox("ERR/TOOL/006" & vbCrLf & Err.Description, MsgBoxStyle.Critical, Err.Source)
            Return bl
        End Try
    End Function

    ''' <summary>
    ''' Enables or disables every open MDI child of MDISAcc, for example to block the other screens
    ''' while one task runs.
    ''' </summary>
    Public Sub FormActive(flg As Boolean)
        Dim fr As Form()
        Dim i As Integer = 0
        fr = MDISAcc.MdiChildren
        If fr.Length > 0 Then
            For i = 0 To fr.Length - 1
                fr(i).Enabled = flg
            Next
        End If

    End Sub
    ''' <summary>
    ''' Blank text is accepted. Otherwise the trimmed text must equal some item ignoring case. An
    ''' exception is shown but still returns True.
    ''' </summary>
    Public Function IsValidState(ByRef CboState As ComboBox) As Boolean
        Try
            If CboState.Text.Trim = "" Then Return True
            Dim i As Integer = 0
            Dim j As Integer = 0
            For i = 0 To CboState.Items.Count - 1
                If UCase(CboState.Text.Trim) = UCase(CboState.Items(i).ToString) Then j = 1
            Next
            If j = 0 Then
                Return False
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        Return True
    End Function
    Public Function GetState(ByVal Index As Integer) As String
        ' A combo SelectedIndex of -1, meaning nothing chosen, maps to an empty state name.
        If Index > -1 Then
            Return StateArr(Index)
        Else
            Return ""
        End If
    End Function

    Public Function GetStateIndex(ByVal State As String) As Integer
        If State = "" Then
            Return -1
        Else
            ' The input is upper-cased before the search, so only upper-case StateArr entries can
            ' match; an unknown state gives -1, like a blank one.
            Return Array.IndexOf(StateArr, UCase(State))
        End If
    End Function

    Public Sub FillGridData(ByVal con As OleDbConnection, ByVal cmdstr As String, ByRef grid As DataGridView)
        Try
            Dim adp As OleDbDataAdapter = Nothing
            Dim ds As DataSet = New DataSet
            adp = New OleDbDataAdapter(cmdstr, con)
            adp.Fill(ds)
            ' The grid binds to the first result table, so the query must return rows in a single
            ' result set.
            grid.DataSource = ds.Tables(0)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Any value of zero or below gives Nothing before Chr is evaluated, so an unused printer
    ''' code column adds nothing to the joined code string.
    ''' </summary>
    Private Function GetChr(ByVal pVal As Integer) As String
        If pVal <= 0 Then Return Nothing
        GetChr = Chr(pVal)
    End Function

    ''26/5/17 SUB
    Public Sub SetDefCtStatePin(Optional ByRef pCt As Object = Nothing, Optional ByRef pState As Object = Nothing, Optional ByRef pPin As Object = Nothing)
        ' The arguments are late-bound, so any object with a Text property can receive the default
        ' city and state.
        If Not IsNothing(pCt) Then pCt.Text = DefCity
        If Not IsNothing(pState) Then pState.Text = DefState
    End Sub

    ''' <summary>
    ''' Each combo item joins one row's column values with " | ", each padded by Padr to the width
    ''' in PadArr at that column's position, so PadArr needs an entry for every column the query
    ''' returns.
    ''' </summary>
    Public Sub FillMultiList(ByRef con As OleDb.OleDbConnection, ByVal cmdstr As String, _
                           ByRef cbo As ComboBox, Optional PadArr As Object = Nothing, Optional BlankFlag As Boolean = False)
        Try
            cbo.Items.Clear()
            Dim i As Integer = 0
            If BlankFlag Then
                Dim BlankStr As String = ""
                For i = 0 To PadArr.Length - 1
                    ' The optional blank first item has the same widths, with "0" in the last
                    ' column and spaces elsewhere.
                    BlankStr += IIf(i > 0, " | ", "") & Padr(IIf(i = PadArr.Length - 1, "0", " "), PadArr(i), " ")
                Next
                cbo.Items.Add(BlankStr)
            End If
            Dim Cmd As New OleDbCommand(cmdstr, con)
            Dim ReadDr As OleDbDataReader = Cmd.ExecuteReader
            If ReadDr.HasRows Then
                Dim str As String
                While ReadDr.Read
                    str = ""
                    For i = 0 To ReadDr.FieldCount - 1
                        Try
                            If Not IsNothing(ReadDr.Item(i)) Then
                                Dim Fld As String = ReadDr.GetName(i)
                                ' Null values become empty text. If a column fails, for example
                                ' because PadArr has no width for it, the column is left out of
                                ' that item and the row is still added.
                                str += IIf(i > 0, " | ", "") & Padr(IIf(IsDBNull(ReadDr(Fld)), "", ReadDr(Fld)), PadArr(i), " ")
                            End If
                        Catch
                            Dim DisplayErr As Integer = 0
                        End Try
                    Next
                    cbo.Items.Add(str)
                End While
            End If
            DisposeCmd(Cmd, ReadDr, Nothing)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Skin or MDI parent errors are ignored. The form is still placed at the left edge, level with
    ''' ToolStrip2. Load runs while Mono is still making the form's first window: the MDI parent
    ''' makes the window anew, and the first one's making then hands the form that first window
    ''' back, so the new one, which shows the form, is given back to it once Load is over (else it
    ''' stays on MDISAcc after the form closes). A Load that lets messages through (GPurcSale shows
    ''' itself in its Load) runs that step while the new one is still the form's: the form then
    ''' makes a third window at its first message, and the new one, left behind, is unbound from
    ''' the form (else destroying it destroys the form's window too) and destroyed.
    ''' </summary>
    Public Sub SetFrmLocation(ByRef MyFrm As System.Windows.Forms.Form, Optional LoadFrmFlg1 As Integer = -1, _
                              Optional LoadFrmFlg2 As Integer = -1, Optional LoadFrmFlg3 As Integer = -1, Optional IsFormatGrid As Boolean = True)
        Try
            FormSkin.Form_Skin(MyFrm, IsFormatGrid)
            ' A form is only adopted as an MDI child while MDISAcc is visible and the form has no
            ' parent yet.
            If MDISAcc.Visible And MyFrm.MdiParent Is Nothing Then
                MyFrm.MdiParent = MDISAcc
                ' Reading Handle right after MdiParent is set captures the window the MDI parent
                ' has just made, which SetMdiWindow later compares against.
                Dim Frm As Form = MyFrm, Made As IntPtr = MyFrm.Handle
                ' BeginInvoke defers the handback until queued messages run, which is after Load
                ' has finished.
                Frm.BeginInvoke(Sub() SetMdiWindow(Frm, Made))
                ' If the form later makes yet another window, the same check is queued again for
                ' it.
                AddHandler Frm.HandleCreated, Sub() Frm.BeginInvoke(Sub() SetMdiWindow(Frm, Made))
            End If
        Catch
        End Try
        ' Placement runs even if skinning or MDI setup failed.
        MyFrm.Left = 0
        MyFrm.Top = MDISAcc.ToolStrip2.Top
    End Sub

    Private Sub SetMdiWindow(ByVal Frm As Form, ByVal Made As IntPtr)
        ' The form's private NativeWindow is read by reflection from Control's "window" field.
        Dim Window As NativeWindow = GetType(Control).GetField("window", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Frm)
        ' Nothing is done if the form already owns Made, or if Made is no longer registered to
        ' this NativeWindow.
        If Window.Handle = Made OrElse NativeWindow.FromHandle(Made) IsNot Window Then Exit Sub
        ' When the form is alive but its current handle is not registered to its own NativeWindow,
        ' Made is rebound to it.
        If Not Frm.IsDisposed AndAlso NativeWindow.FromHandle(Window.Handle) IsNot Window Then
            Window.AssignHandle(Made)
            ' Made's window goes back to the place the form holds among the MDI windows (on top when it is the active one).
            GetType(Control).GetMethod("UpdateZOrder", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Frm, Nothing)
        Else
            ' Otherwise Made is removed from NativeWindow's static handle table, so destroying it
            ' no longer reaches the form, and then XplatUI destroys it.
            DirectCast(GetType(NativeWindow).GetField("window_collection", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Hashtable).Remove(Made)
            GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("DestroyWindow", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {Made})
        End If
    End Sub

    ''' <summary>
    ''' Type-ahead search for a combo box, sharing CmbSearchStr and CmbTooltip across calls. Each
    ''' keypress grows or shrinks the search text, shows it in a tooltip and selects the first item
    ''' starting with it. With FillMonthList's financial order, typing m selects MAY, and then ar
    ''' selects MARCH.
    ''' </summary>
    Public Sub ComboSeaching(ByVal xCbo As Object, Optional IsCboLeave As Boolean = False, Optional e As KeyPressEventArgs = Nothing)
        Try
            If Not IsNothing(e) And Not IsCboLeave Then
                ' Escape (27) clears the search; Backspace (8) removes the last character.
                If Asc(e.KeyChar) <> 27 Then
                    If Asc(e.KeyChar) = 8 Then
                        If CmbSearchStr.Length >= 1 Then CmbSearchStr = CmbSearchStr.Substring(0, CmbSearchStr.Length - 1)
                    Else
                        CmbSearchStr += e.KeyChar
                        ' Trimming means a leading space never enters the search text.
                        CmbSearchStr = CmbSearchStr.Trim
                    End If
                    If (CmbSearchStr.Trim <> "") Or (Asc(e.KeyChar) = 8) Then
                        If IsNothing(CmbTooltip) Then CmbTooltip = New ToolTip
                        CmbTooltip.Show(CmbSearchStr, xCbo)
                        Dim j As Integer = xCbo.FindString(CmbSearchStr)
                        If j > -1 And xCbo.SelectedIndex <> j Then xCbo.SelectedIndex = j
                        ' Other keys are marked handled so the combo's own key handling does not
                        ' also act; Space (32) and Enter (13) are let through.
                        If Asc(e.KeyChar) <> 32 And Not Asc(e.KeyChar) = 13 Then e.Handled = True
                    End If
                Else
                    CmbSearchStr = ""
                    CmbTooltip.Hide(xCbo)
                    CmbTooltip.Dispose()
                    CmbTooltip = Nothing
                End If
            Else
                ' Leaving the combo, or a call without key arguments, resets the search. Errors
                ' here, such as no tooltip existing yet, are swallowed.
                CmbSearchStr = ""
                CmbTooltip.Hide(xCbo)
                CmbTooltip.Dispose()
                CmbTooltip = Nothing
            End If
        Catch
        End Try
    End Sub

    Public Sub MdiChildClose(ByVal FrmChild As Form)  ''20/7/18
        Try
            If Not IsNothing(FrmChild.MdiParent) Then
                ' Closing a child of MDISAcc also closes MDISAcc itself. A child of another parent
                ' is just closed, and a form with no MDI parent is left open.
                If FrmChild.MdiParent.Name = MDISAcc.Name Then
                    FrmChild.MdiParent = Nothing
                    FrmChild.Close()
                    MDISAcc.Close()
                Else
                    FrmChild.Close()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns the index of the first row whose element ColInd equals FindVal, skipping Nothing
    ''' rows, or -1 when none match.
    ''' </summary>
    Public Function AScan(ByRef PArr As Object, ColInd As Integer, FindVal As Object) As Integer
        AScan = -1
        Dim i As Integer = 0
        For i = 0 To PArr.Length - 1
            If Not IsNothing(PArr(i)) AndAlso PArr(i)(ColInd) = FindVal Then
                AScan = i
                Exit For
            End If
        Next
    End Function

    Public Sub FillMonthList(ByRef xCboMonth As ComboBox, Optional IsFinWise As Boolean = True)
        xCboMonth.Items.Clear()
        xCboMonth.Items.Add("APRIL")
        xCboMonth.Items.Add("MAY")
        xCboMonth.Items.Add("JUNE")
        xCboMonth.Items.Add("JULY")
        xCboMonth.Items.Add("AUGUST")
        xCboMonth.Items.Add("SEPTEMBER")
        xCboMonth.Items.Add("OCTOBER")
        xCboMonth.Items.Add("NOVEMBER")
        xCboMonth.Items.Add("DECEMBER")
        ' In financial order January to March are appended after DECEMBER, giving April to March;
        ' otherwise they are inserted at 0 to 2, giving January to December.
        xCboMonth.Items.Insert(IIf(IsFinWise, xCboMonth.Items.Count, 0), "JANUARY")
        xCboMonth.Items.Insert(IIf(IsFinWise, xCboMonth.Items.Count, 1), "FEBRUARY")
        xCboMonth.Items.Insert(IIf(IsFinWise, xCboMonth.Items.Count, 2), "MARCH")
    End Sub

    Public Function GetMonthNo(ByVal xCboMonIndx As Integer, _
                               Optional IsFinWise As Boolean = True) As Integer
        ' In financial order, index 0 (APRIL) gives 4 and 8 (DECEMBER) gives 12; index 9 (JANUARY)
        ' gives 1 and 11 (MARCH) gives 3.
        GetMonthNo = xCboMonIndx
        If IsFinWise Then
            Select Case xCboMonIndx
                Case Is <= 8
                    GetMonthNo = xCboMonIndx + 4
                Case Is >= 9
                    GetMonthNo = xCboMonIndx - 8
            End Select
        End If
    End Function

End Module
End Namespace
