' Shared helpers for a Windows Forms and OleDb application: releasing commands and readers,
' fixed-width text padding, filling null columns, grid search by typed prefix, arrow-key focus
' movement, resetting form inputs, keeping a helplist lookup table, and copying files.
' DGrdForSearch builds a search string from keystrokes, Check4Search selects the first grid row
' whose column starts with it, and ClearSearchTB empties the search box when a cell event reports
' a different column. Several routines share state held outside their own bodies: the structM
' connection, command and reader, and the rowindex, colindex and PrevColid values. Most failures
' are shown in a message box with a code instead of being thrown to the caller.
Imports System.Data.OleDb
Imports System.Math
Imports System.IO
Imports mySWTOOL.melraRel.myTextbox1
Imports mySWTOOL.melraRel.ToolModule
Imports MessagingToolkit
Imports System.Data.SqlClient
Imports System.Data.Common

Namespace ValriLio
Partial Module Tool
    ''' <summary>
    ''' Closes in the order command, reader, connection, and sets each ByRef argument to Nothing so
    ''' the caller's variable can't be reused. The connection is optional; leaving it out keeps the
    ''' connection open for later calls.
    ''' </summary>
    Public Sub DisposeCmd(ByRef cmd As OleDbCommand, ByRef dr As OleDbDataReader, Optional ByRef con As OleDbConnection = Nothing)
        Try
            If Not IsNothing(cmd) Then
                cmd.Dispose()
                cmd = Nothing
            End If
            If Not IsNothing(dr) Then
                dr.Close()
                dr = Nothing
            End If
            If Not IsNothing(con) Then
                con.Close()
                con.Dispose()
                con = Nothing
            End If
        Catch
            MsgBox("ERR/TOOL/025" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
#Region " HTML File related ..."

    ''' <summary>
    ''' Splits the text around the first start and end tags into a 1-based array, leaving slot 0
    ''' empty. For "ab&lt;tr&gt;x&lt;/tr&gt;c": slot 1 is "&lt;tr&gt;x" (start tag up to the end
    ''' tag), slot 2 is "ab" (before the start tag), slot 3 is "&lt;/tr&gt;c" (from the end tag on).
    ''' If Mid throws, the error is swallowed and the slots not yet filled stay Nothing.
    ''' </summary>
    Public Function GetHtmTableInfo(trStartTag As String, trEndTag As String, Optional ByVal xTOutText As String = "") As Object()
        Dim xTBgn As Integer
        Dim xTEnd As Integer
        Dim xHtmInfo(3) As Object
        Try
            xTBgn = xTOutText.IndexOf(trStartTag)
            xTEnd = xTOutText.IndexOf(trEndTag)
            xHtmInfo(1) = Mid(xTOutText, xTBgn + 1, xTEnd - xTBgn)
            xHtmInfo(2) = Mid(xTOutText, 1, xTBgn)
            xHtmInfo(3) = Mid(xTOutText, xTEnd + 1)

        Catch
        End Try
        GetHtmTableInfo = xHtmInfo
    End Function

#End Region

    ''' <summary>
    ''' Pads on the right and cuts to exactly wid characters: ("AB",4,"*") gives "AB**" and
    ''' ("ABCDE",3) gives "ABC". Nothing becomes wid pad characters.
    ''' </summary>
    Public Function Padr(ByVal oname As String, ByVal wid As Integer, Optional PadChar As Char = " ") As String
        Padr = ""
        If IsNothing(oname) Then
            Padr = Padr.PadRight(wid, PadChar)
        Else
            Padr = oname.PadRight(wid, PadChar).Substring(0, wid)
        End If
    End Function
    ''' <summary>
    ''' Centres text in wid columns. The division gives a Double, which is rounded to even when
    ''' stored in the Integer. For ("A",4), (4-1)/2 = 1.5 rounds to 2, giving "  A  ", which Padr
    ''' cuts to "  A ". Text as wide as wid or wider is returned unchanged.
    ''' </summary>
    Public Function Padc(ByVal intstr As String, ByVal wid As Integer) As String
        Dim lineWid As Integer
        Padc = ""
        If IsNothing(intstr) Then
            Padc = Padr(Padc, wid, " ")
        Else
            lineWid = ((wid - intstr.Length) / 2)
            If lineWid > 0 Then
                Padc = Space(lineWid) & intstr & Space(lineWid)
                Padc = Padr(Padc, wid, " ")
            Else
                Padc = intstr
            End If
        End If
    End Function
    ''' <summary>
    ''' Pads on the left. Text longer than wid keeps its last wid characters: ("ABCDE",3) gives i =
    ''' 2, so Mid starts at 3 and returns "CDE".
    ''' </summary>
    Public Function Padl(ByVal oname As String, ByVal wid As Integer, Optional PadChar As Char = " ") As String
        Dim i As Integer
        Padl = " "
        Try
            i = wid - Len(oname)
            If i >= 0 Then
                Padl = Replicate(PadChar, i) & oname
            Else
                i = 0 - i
                Padl = Mid(oname, i + 1)
            End If
        Catch ex As Exception
            MsgBox("PLEFT/01 : " & Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Joins PrChr PrnLen times. Zero or a negative count returns "".
    ''' </summary>
    Public Function Replicate(ByVal PrChr As String, ByVal PrnLen As Integer) As String
        Dim i As Integer
        Replicate = ""
        Try
            For i = 0 To PrnLen - 1
                Replicate = Replicate & PrChr
            Next
        Catch
            MsgBox("ERR/DOSRET/057" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Unlike AllTrim, this throws on Nothing.
    ''' </summary>
    Public Function Upper(ByVal xStr As String) As String
        Return xStr.ToUpper
    End Function
    Public Function AllTrim(ByVal xStr As String) As String
        If IsNothing(xStr) Then
            Return ""
        Else
            Return xStr.Trim
        End If
    End Function
    ''' <summary>
    ''' With xisDate set, formatting goes to DateModule. Otherwise a value that IsBlankDate accepts
    ''' becomes the fixed "  /  /    " mask, and any other value stays as CStr returned it.
    ''' </summary>
    Public Function dtoc(ByVal xdate As Object, Optional ByVal xisDate As Boolean = True) As String
        dtoc = CStr(xdate)
        If xisDate _
           Then dtoc = DateModule.GetDateInEntryFormat(xdate, True) _
           Else If mySWTOOL.melraRel.ToolModule.IsBlankDate(xdate, False) Then dtoc = "  /  /    "
    End Function
    ''' <summary>
    ''' Replaces NULLs column by column with a default chosen by the .NET field type: '' for String,
    ''' False for Boolean, the midnight time literal for DateTime, and 0 for anything else. A table
    ''' name already holding "[" is used as given. For an Int32 column Qty in Items this sends
    ''' "UPDATE [Items] SET Qty = 0 WHERE ISNULL(Qty)". Only the schema of the opened reader is
    ''' used, and xCon is left open by the closing DisposeCmd.
    ''' </summary>
    Public Sub UpdtDBNullField(ByRef xCon As OleDbConnection, ByVal Tbname As String, Optional ByVal CondStr As String = "")
        Dim Red As OleDbDataReader = Nothing
        Dim Cmd As OleDbCommand = Nothing
        Dim FldNo As Integer = 0
        Dim dbvldef As Object
        Dim xFldName, xFldTyp As String
        Try
            FldNo = 0
            dbvldef = Nothing
            If Tbname.IndexOf("[") = -1 Then
                Tbname = "[" & Tbname & "]"
            End If
            Cmd = New OleDbCommand("SELECT * FROM " & Tbname & IIf(CondStr <> "", " WHERE " & CondStr, ""), xCon)
            Red = Cmd.ExecuteReader
            Red.Read()
            For FldNo = 0 To Red.VisibleFieldCount - 1
                xFldName = Red.GetName(FldNo)
                xFldTyp = Red.GetFieldType(FldNo).ToString
                Select Case xFldTyp
                    Case "System.String"
                        dbvldef = "''"
                    Case "System.Boolean"
                        dbvldef = "False"
                    Case "System.DateTime"
                        dbvldef = "#12:00:00 AM#"
                    Case Else
                        dbvldef = "0"
                End Select
                DBQuery(xCon, "UPDATE " & Tbname & " SET " & xFldName & " = " & dbvldef & " WHERE ISNULL(" & xFldName & ")", False, True, "")
            Next
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        DisposeCmd(Cmd, Red)
    End Sub

    ''' <summary>
    ''' Selects the first row whose ColId cell, cut to the search length and with trailing spaces
    ''' trimmed, equals the typed text without regard to case. Typing "ab" matches "ABC". Selection
    ''' is cleared before each row is tested, so when no row matches, nothing is left selected.
    ''' </summary>
    Public Sub Check4Search(ByRef dgview As DataGridView, ByRef ColId As Integer, ByRef TxtBx As TextBox)
        Dim VarJ As Integer
        If TxtBx.Text.Trim <> "" Then
            Dim xVal As String = ""
            Try
                For VarJ = 0 To dgview.Rows.Count - 1
                    dgview.ClearSelection()
                    xVal = dgview.Rows(VarJ).Cells(ColId).Value
                    If TxtBx.Text.ToUpper = Mid(xVal, 1, TxtBx.Text.Length).TrimEnd.ToUpper Then
                        dgview.Item(ColId, VarJ).Selected = True
                        Exit Sub
                    End If
                Next VarJ
            Catch ex As Exception
                MsgBox("ERR/TOOL/007" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Records the event's row and column. The search boxes are emptied only when the column
    ''' differs from PrevColid, so a prefix typed for one column is not applied to another.
    ''' </summary>
    Public Sub ClearSearchTB(ByRef e As DataGridViewCellEventArgs, ByRef txtsearch As TextBox, Optional ByRef txtsearch1 As TextBox = Nothing)
        Try
            rowindex = e.RowIndex
            colindex = e.ColumnIndex
            If Not PrevColid = colindex Then
                PrevColid = colindex
                txtsearch.Text = ""
                If Not IsNothing(txtsearch1) Then
                    txtsearch1.Text = ""
                End If
            End If
        Catch
            MsgBox("ERR/TOOL/008" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' A string compared with Nothing in VB is compared as "", so backspace on an empty box does
    ''' nothing instead of calling Mid with length -1. Enter, Escape and Tab are ignored, and every
    ''' other key is added in upper case.
    ''' </summary>
    Public Sub DGrdForSearch(ByVal CharVl As Char, ByVal TxtBx As TextBox)
        If Asc(CharVl) = 8 Then ''Backspace Key Pressed
            If TxtBx.Text <> Nothing Then
                TxtBx.Text = Mid(TxtBx.Text, 1, TxtBx.Text.Length - 1)
            End If
        Else ''For Not EnterKey,EscapeKey,TABKEY
            If Not (Asc(CharVl) = 13 Or Asc(CharVl) = 27 Or Asc(CharVl) = 9) _
                Then TxtBx.Text += UCase(CharVl)
        End If
    End Sub
    ''' <summary>
    ''' ContNm is late-bound, and its type is matched by full name, so derived control types fall
    ''' through and nothing happens for them.
    ''' </summary>
    Public Sub ContKyDwn(ByVal ContNm As Object, ByVal KVal As Integer)
        Try
            If UCase(ContNm.GetType.ToString) = UCase("System.Windows.Forms.ComboBox") Then
                ' An empty list takes this first branch, so on an empty combo box only Up moves
                ' focus and Down does nothing.
                If (ContNm.Items.Count = 0 Or ContNm.SelectedIndex = 0) _
                        Then ''So If Callers Combobox Is Blank Or Its List Has 1st Item Selected Then
                    If KVal = Keys.Up Then ''Press Up Arrow Key
                        My.Computer.Keyboard.SendKeys("+{TAB}")
                    End If
                ElseIf (ContNm.Items.Count = 0 Or ContNm.SelectedIndex = ContNm.Items.Count - 1) _
                        Then ''So If Callers Combobox Is Blank Or Its List Has Last Item Selected Then
                    If KVal = Keys.Down Then ''Press Down Arrow Key
                        My.Computer.Keyboard.SendKeys("{TAB}")
                    End If
                End If
                ' Enter moves on only while the list is closed, and Space opens the list only for
                ' DropDownList style, where typing can't edit the text.
                If KVal = Keys.Enter And ContNm.DroppedDown = False Then ''Press Enter
                    My.Computer.Keyboard.SendKeys("{TAB}")
                ElseIf KVal = Keys.Space And ContNm.DroppedDown = False And ContNm.DropDownStyle = ComboBoxStyle.DropDownList Then  '' If space key pressed
                    ContNm.DroppedDown = True
                End If
            ElseIf UCase(ContNm.GetType.ToString) = UCase("System.Windows.Forms.CheckBox") _
                    Or UCase(ContNm.GetType.ToString) = UCase("System.Windows.Forms.RadioButton") _
                    Or UCase(ContNm.GetType.ToString) = UCase("System.Windows.Forms.MaskedTextBox") _
                    Or UCase(ContNm.GetType.ToString) = UCase("System.Windows.Forms.NumericUpDown") _
                    Then
                Select Case KVal
                    Case Keys.Enter, Keys.Down : My.Computer.Keyboard.SendKeys("{TAB}")
                    Case Keys.Up : My.Computer.Keyboard.SendKeys("+{TAB}")
                End Select
            End If
        Catch
            MsgBox("ERR/TOOL/036" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' With Pnl given, only the top-level form control whose Name equals Pnl.Name is reset,
    ''' together with its children. A panel nested deeper is not matched.
    ''' </summary>
    Public Sub ClearText(ByRef Frm As Form, Optional ByRef Pnl As Panel = Nothing)
        Dim CntItrtn As Integer
        Try
            For CntItrtn = 0 To Frm.Controls.Count - 1
                If IsNothing(Pnl) Then
                    FindTxt(Frm.Controls(CntItrtn))
                Else
                    If Frm.Controls(CntItrtn).Name = Pnl.Name Then
                        FindTxt(Frm.Controls(CntItrtn))
                    End If
                End If
            Next CntItrtn
        Catch
            MsgBox("ERR/TOOL/017" & vbCrLf & Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Resets by exact type name: text-like boxes are emptied, MyHelpBox is also passed
    ''' SetHelpValue(0), an editable combo box loses its text, other combo boxes go to item 0 (or -1
    ''' when empty), and check boxes are unchecked. It then recurses into child controls, so panels
    ''' and group boxes are reset too.
    ''' </summary>
    Private Sub FindTxt(ByRef cntrl As Control)
        Dim i As Integer
        Try
            If cntrl.GetType.ToString = "System.Windows.Forms.TextBox" Or cntrl.GetType.ToString() = "System.Windows.Forms.MaskedTextBox" _
            Or cntrl.GetType.ToString() = "mySWTOOL.melraRel.myTextbox1.MyTextbox" Then
                cntrl.Text = ""
            ElseIf cntrl.GetType.ToString() = "mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox" Then
                Dim x As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox = cntrl
                cntrl.Text = ""
                x.SetHelpValue(0)
            ElseIf cntrl.GetType.ToString() = "mySWTOOL.melraRel.Mydate1.MyDate" Then
                cntrl.Text = ""
            ElseIf cntrl.GetType.ToString() = "System.Windows.Forms.ComboBox" Then
                Dim CboBx As New System.Windows.Forms.ComboBox
                CboBx = cntrl
                Try
                    If CboBx.DropDownStyle = ComboBoxStyle.DropDown Then
                        CboBx.Text = ""
                    Else
                        CboBx.SelectedIndex = IIf(CboBx.Items.Count > 0, 0, -1)
                    End If

                Catch ex As Exception
                    MsgBox(Err.Description)

                End Try
                cntrl = CboBx
            ElseIf cntrl.GetType.ToString() = "System.Windows.Forms.CheckBox" Then
                Dim ChkBox As New System.Windows.Forms.CheckBox
                ChkBox = cntrl
                ChkBox.Checked = False

            End If
            If cntrl.Controls.Count > 0 Then ''Means Subcontrols r Present
                For i = 0 To cntrl.Controls.Count - 1
                    Try
                        ' A failure on one child is swallowed so the remaining children are still
                        ' reset.
                        FindTxt(cntrl.Controls(i))
                    Catch ex As Exception
                    End Try
                Next i
            End If

        Catch
            MsgBox("ERR/TOOL/044" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Adds the trimmed text to the list and the helplist table only when the items don't already
    ''' hold that exact string. Contains is case-sensitive, so "abc" and "ABC" both get added.
    ''' Single quotes are doubled for the SQL literal. Returns False only when an exception occurs.
    ''' </summary>
    Public Function AddNewHelpValue(ByRef Cbo As ComboBox, ByVal xHlpType As Integer) As Boolean
        Try

            If Cbo.Text.Trim <> "" Then
                If Not Cbo.Items.Contains(Cbo.Text.Trim) Then
                    Cbo.Items.Add(Cbo.Text.Trim)
                    DBQuery(structM.Con, "Insert Into helplist (TabId,HlpTxt,HlpTy) Values (" & GetNextId(structM.Con, "helplist", -1) & ",'" _
                            & Replace(Cbo.Text.Trim(), "'", "''") & "'," & xHlpType & ")", True, True, "")
                End If
            End If
            AddNewHelpValue = True
        Catch
            MsgBox("ERR/TOOL/028" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
            AddNewHelpValue = False
        End Try
    End Function
    ''' <summary>
    ''' Checks helplist itself, comparing upper case on both sides, and inserts only when GetValue
    ''' returns 0 for that type and text. A case-variant duplicate is therefore not added again.
    ''' </summary>
    Public Function AddNewHelpValue(ByRef Txt As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox, ByVal xHlpType As Integer) As Boolean
        Try
            If CType(Txt, TextBox).Text.Trim <> "" Then
                If GetValue(structM.Con, "SELECT TABID FROM HELPLIST WHERE HLPTY=" & xHlpType & " AND UCASE(HLPTXT) = '" & Replace(CStr(CType(Txt, TextBox).Text.ToUpper).Trim, "'", "''") & "'", True) = 0 Then
                    DBQuery(structM.Con, "Insert Into helplist (TabId,HlpTxt,HlpTy) Values (" & GetNextId(structM.Con, "helplist", -1) & ",'" & Replace(CType(Txt, TextBox).Text.Trim(), "'", "''") & "'," & xHlpType & ")", True, True, "")
                End If
            End If
            AddNewHelpValue = True
        Catch
            MsgBox("ERR/TOOL/028" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
            AddNewHelpValue = False
        End Try

    End Function

    ''' <summary>
    ''' Reuses the shared structM command and reader, which DisposeCmd then sets to Nothing.
    ''' structM.Con stays open. The default type is 7, and items come back sorted by HlpTxt.
    ''' </summary>
    Public Sub FillHelpList(ByRef Cbo As ComboBox, Optional ByVal xHlpType As Integer = 7)
        Try
            structM.Cmd = New OleDbCommand("Select * from helplist where HlpTy = " & xHlpType & " ORDER BY HlpTxt", structM.Con)
            structM.Dr = structM.Cmd.ExecuteReader
            Cbo.Items.Clear()
            While structM.Dr.Read
                Cbo.Items.Add(structM.Dr("HlpTxt").ToString.Trim)
            End While
            DisposeCmd(structM.Cmd, structM.Dr, Nothing)
        Catch
            MsgBox("ERR/TOOL/027" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' An existing destination has read-only cleared first, since File.Copy refuses to overwrite a
    ''' read-only file. With pOverWrt and MsgFlag both False, an existing file is left alone and
    ''' True is still returned. Any exception returns False without a message.
    ''' </summary>
    Public Function CopyFileTo(ByVal pSrcPath As String, ByVal pDestPath As String, Optional ByVal pOverWrt As Boolean = True, Optional ByVal MsgFlag As Boolean = True) As Boolean
        Try
            If File.Exists(pSrcPath) Then
                If File.Exists(pDestPath) Then
                    My.Computer.FileSystem.GetFileInfo(pDestPath).IsReadOnly = False
                    If pOverWrt = False Then
                        If MsgFlag Then
                            Dim xResult As DialogResult
                            ' MsgBoxResult.Yes and DialogResult.Yes share the value 6, so the cast
                            ' comparison works.
                            xResult = CType(MsgBox("File Already Exist !" & vbCrLf & pDestPath & vbCrLf & " Do you wish to Overwrite it ?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo), DialogResult)
                            If xResult = DialogResult.Yes Then
                                File.Copy(pSrcPath, pDestPath, True)
                            End If
                        End If ''If MsgFlag Then
                    Else
                        File.Copy(pSrcPath, pDestPath, True)
                    End If
                Else
                    File.Copy(pSrcPath, pDestPath, True)
                End If
                ' Cleared again after copying, because the copy takes the source file's
                ' attributes.
                If File.Exists(pDestPath) Then My.Computer.FileSystem.GetFileInfo(pDestPath).IsReadOnly = False
                CopyFileTo = True
            Else
                If MsgFlag Then
                    MsgBox("Please check File Name !", MsgBoxStyle.Critical)
                End If
                CopyFileTo = False
            End If
        Catch
            CopyFileTo = False
        End Try
    End Function
    ''' <summary>
    ''' Without BindFlag, the first column of each row is added to Items as trimmed text. With
    ''' BindFlag, the first table is bound as DataSource and its first column is shown.
    ''' </summary>
    Public Sub FillList(ByRef Con As OleDbConnection, ByVal CmdStr As String, ByRef cbo As ComboBox, Optional ByVal BindFlag As Boolean = False)
        Dim dt As DataTable
        Try
            If Not BindFlag Then
                'Get Data in ComboBox
                cbo.Items.Clear()
                Dim Cmd As OleDbCommand = New OleDbCommand(CmdStr, Con)
                Dim DR As OleDbDataReader = Cmd.ExecuteReader()
                If DR.HasRows = True Then
                    While DR.Read()
                        cbo.Items.Add(DR(0).ToString.Trim)
                    End While
                End If
                DisposeCmd(Cmd, DR, Nothing)
            Else
                Dim oledbDap As OleDbDataAdapter = Nothing
                Dim ds As New DataSet
                oledbDap = New OleDbDataAdapter(CmdStr, Con)
                oledbDap.Fill(ds)
                cbo.DataSource = ds.Tables(0)
                cbo.DisplayMember = ds.Tables(0).Columns(0).ColumnName
                ds.Dispose()
                oledbDap.Dispose()
            End If
        Catch
            MsgBox("ERR/TOOL/015" & vbCrLf & Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the control is enabled and visible but still not focused after
    ''' Focus(), for example when another control's validation holds focus. A hidden or disabled
    ''' control, or a successful focus, returns False.
    ''' </summary>
    Public Function DateValidation(ByRef Cntr As Control) As Boolean
        If Not Cntr.Enabled Or Not Cntr.Visible Then
            Return False
        Else
            Cntr.Focus()
            If Cntr.Focused Then
                Return False
            Else
                Return True
            End If ''If Cntr.Focused Then
        End If ''If Not Cntr.Enabled Or Not Cntr.Visible Then
    End Function


End Module
End Namespace
