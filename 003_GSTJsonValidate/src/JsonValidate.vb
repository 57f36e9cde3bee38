' Validates a JSON file against a JSON Schema with Newtonsoft.Json.Schema and writes the results
' as quoted four-column CSV rows (line, position, message, value) into an "_Error.csv" file in a
' chosen folder. Started with exactly three command-line arguments (JSON path, schema path, error
' folder), the form stays hidden, validates once and closes; otherwise the user picks the files
' and presses Validate. ValidateFun reflows the JSON text, parses both files, runs the check and
' appends rows. btnValidate_Click then lays the same reflowed text into dgJson with indentation,
' reads the CSV back into dgErrList and tints the JSON rows whose line numbers it names. The path
' fields, ErrFilePath and JsonStr carry state from ValidateFun to the grid code, so ValidateFun
' must run first.
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema
Imports Newtonsoft.Json.Linq

''' <summary>
''' A form whose three public path fields are the inputs of ValidateFun; they must be set before it
''' runs, either from the command line or from the text boxes.
''' </summary>
Public Class JsonValidate
    Public SchemaPath As String = ""
    Public JsonPath As String = ""
    Public ErrorPath As String = ""
    ''' <summary>
    ''' Set by ValidateFun and read back by btnValidate_Click once the run is over.
    ''' </summary>
    Public ErrFilePath As String = ""
    ''' <summary>
    ''' Filled by IsValid with the top-level validation errors, each of which may carry ChildErrors;
    ''' walked at the end of ValidateFun.
    ''' </summary>
    Dim ErrList As IList(Of ValidationError) = Nothing
    Dim Jobj As JObject = Nothing
    Dim JschemaObj As JSchema = Nothing
    Dim JsonValidationStr As String = ""
    ''' <summary>
    ''' The reflowed JSON text that was parsed; btnValidate_Click rebuilds the grid text from it so
    ''' grid lines match error line numbers.
    ''' </summary>
    Dim JsonStr As String = ""

    Private Sub JsonValidate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub JsonValidate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Alt+F4, Esc and F6 all close the form; F10 runs the same checks as the Validate button.
        If (e.Alt = True And e.KeyCode = Keys.F4) Or e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F6 Then
            BtnClose_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            btnValidate_Click(sender, e)
        End If
    End Sub

    Private Sub JsonValidate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hidden first so that in command-line mode the form never appears; cmd_line_arg also
        ' fills the three path fields in that mode.
        Me.Hide()
        If cmd_line_arg() = False Then
            Me.btnValidate.Focus()
            Me.Show()
        Else
            ValidateFun()
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Returns the chosen path only when its extension is .json in any letter case; a cancelled
    ''' dialog or another extension yields an empty string. Both the JSON picker and the schema
    ''' picker use it.
    ''' </summary>
    Function JsonFileDialog()
        Dim FileNamestr As String = ""
        Try
            Dim opnFile As New OpenFileDialog
            Dim Extn As String
            opnFile.FileName = ""
            opnFile.Title = "Select Path - Open File"
            opnFile.DefaultExt = "All Files"
            opnFile.Filter = "Json Files (*.JSON)|*.json|All Files(*.*)|*.*"
            opnFile.FilterIndex = 1
            opnFile.ShowDialog()
            If opnFile.FileName <> "" Then
                Extn = ""
                Extn = My.Computer.FileSystem.GetFileInfo(opnFile.FileName).Extension
                If Extn.ToUpper = ".JSON" Then
                    FileNamestr = opnFile.FileName
                Else
                    MsgBox("Only JSON Or ZIP File Import !")
                End If
            End If
        Catch ex As Exception
        End Try
        Return FileNamestr
    End Function

    Sub ValidateFun()
        Dim ErrString As String = ""
        Dim Jsonstring As String = ""
        Dim ErrStr As String = ""
        
        Try
            ' The name is the JSON file name with ".json" removed plus "_Error.csv", placed in
            ' ErrorPath with its quotes stripped; e.g. "C:\out" and "ret.json" give
            ' "C:\out\ret_Error.csv". The replace is case-sensitive, so "ret.JSON" gives
            ' "ret.JSON_Error.csv".
            ErrFilePath = ErrorPath.Replace("""", "") & "\" & My.Computer.FileSystem.GetName(JsonPath).ToString.Replace(".json", "") & "_Error.csv"
            ' The old file is removed because every later write in this run appends to it.
            If My.Computer.FileSystem.FileExists(ErrFilePath) = True Then
                My.Computer.FileSystem.DeleteFile(ErrFilePath)
            End If
        Catch ex As Exception

        End Try
        
        Try
            Jsonstring = My.Computer.FileSystem.ReadAllText(JsonPath)
            ' The text is reflowed before parsing because the parser records line numbers against
            ' this text. Error LineNumber values therefore point at lines of this layout, not of
            ' the file on disk. Every comma, brace and bracket is split, including those inside
            ' string values. The file's own line breaks (CRLF, LF or CR) go first, as the parser
            ' counts each of them as a line.
            Jsonstring = Jsonstring.Replace(vbCr, "").Replace(vbLf, "")
            Jsonstring = Jsonstring.Replace("{", "{" & vbCrLf)
            Jsonstring = Jsonstring.Replace("[", "[" & vbCrLf)
            Jsonstring = Jsonstring.Replace(",", "," & vbCrLf)
            Jsonstring = Jsonstring.Replace("}", vbCrLf & "}")
            Jsonstring = Jsonstring.Replace("]", vbCrLf & "]")
            Jsonstring = Jsonstring.Replace("},", vbCrLf & "},")
            Jsonstring = Jsonstring.Replace("],", vbCrLf & "],")
            JsonStr = Jsonstring
            Jobj = JObject.Parse(JsonStr)
        Catch ex1 As Exception
            Try
                ' On a parse failure one row is appended with an empty line and position, the
                ' exception text as message and a fixed label in the value column; Jobj is not set
                ' by this run.
                ErrStr = ""
                ErrStr = """" & """"
                ErrStr = ErrStr & ",""" & """"
                ErrStr = ErrStr & ",""" & Err.Description & """"
                ErrStr = ErrStr & ",""" & "JSON FILE VALIDATION ERROR" & """" & vbCrLf
                My.Computer.FileSystem.WriteAllText(ErrFilePath, ErrStr, True)
            Catch ex3 As Exception

            End Try
        End Try

        Try
            ' Schema failures are logged the same way, with their own label, after any JSON
            ' failure row.
            JsonValidationStr = My.Computer.FileSystem.ReadAllText(SchemaPath)
            JschemaObj = JSchema.Parse(JsonValidationStr)
        Catch ex1 As Exception
            Try
                ErrStr = ""
                ErrStr = """" & """"
                ErrStr = ErrStr & ",""" & """"
                ErrStr = ErrStr & ",""" & Err.Description & """"
                ErrStr = ErrStr & ",""" & "SCHEMA FILE VALIDATION ERROR" & """" & vbCrLf
                My.Computer.FileSystem.WriteAllText(ErrFilePath, ErrStr, True)
            Catch ex3 As Exception

            End Try
        End Try

        Try
            ' Any exception from the check is swallowed, leaving the label as it was.
            If Jobj.IsValid(JschemaObj, ErrList) Then
                ErrString = "JSON FILE VALIDATED SUCCESSFULLY"
                ' The label is touched only when the form is visible, that is, outside
                ' command-line mode.
                If Me.Visible = True Then
                    lblErrHeader.Text = ErrString
                    lblErrHeader.BackColor = Color.LightGreen
                End If
                '******************************************************************
                ErrStr = ""
                ' Success writes a single row whose first three fields are empty and whose fourth
                ' holds the message.
                ErrStr = """" & """"
                ErrStr = ErrStr & ",""" & """"
                ErrStr = ErrStr & ",""" & """"
                ErrStr = ErrStr & ",""" & ErrString & """" & vbCrLf
                My.Computer.FileSystem.WriteAllText(ErrFilePath, ErrStr, True)
                '******************************************************************
            Else
                ' On failure no summary row is written; the per-error rows below carry the result.
                ErrString = "JSON SCHEMA NOT MATCH WITH RETURN"
                If Me.Visible = True Then
                    lblErrHeader.Text = ErrString
                    lblErrHeader.BackColor = Color.OrangeRed
                End If
            End If
        Catch ex As Exception

        End Try

        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim SubList As IList(Of ValidationError) = Nothing
        Dim NoErrStr As String = ""
        Try
            ' Each top-level error is written, then its direct children; deeper ChildErrors are
            ' not visited. NoErrStr collects the error types seen within one top-level error, so a
            ' child whose type matches the parent or an earlier sibling is skipped. Example: a
            ' parent of type X with children X, Y, Y writes the parent and the first Y only.
            For i = 0 To ErrList.Count - 1
                If UpdateStrList(NoErrStr, ErrList(i).ErrorType) = False Then
                    AddErrGrid(ErrFilePath, ErrList(i))
                End If
                SubList = ErrList(i).ChildErrors
                If SubList.Count > 0 Then
                    For j = 0 To SubList.Count - 1
                        If UpdateStrList(NoErrStr, SubList(j).ErrorType) = False Then
                            AddErrGrid(ErrFilePath, SubList(j))
                        End If
                    Next
                End If
                ' Reset so that duplicate suppression never spans two top-level errors.
                NoErrStr = ""
            Next
        Catch ex2 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when CheckStr, upper-cased and trimmed, is already an item of the comma list
    ''' ValueStr; otherwise appends it and returns False. Wrapping both sides in commas matches
    ''' whole items: with ValueStr "AB", CheckStr "a" is not found and the list becomes "AB,A". An
    ''' empty CheckStr is neither added nor reported.
    ''' </summary>
    Function UpdateStrList(ByRef ValueStr As String, ByVal CheckStr As String) As Boolean
        Dim ExitFlag As Boolean = False
        Try
            CheckStr = CheckStr.ToUpper.Trim
            If CheckStr <> "" Then
                If ValueStr.Trim = "" Then
                    ValueStr = CheckStr
                Else
                    If ("," & ValueStr & ",").IndexOf("," & CheckStr & ",") < 0 Then
                        ValueStr = ValueStr & "," & CheckStr
                    Else
                        ExitFlag = True
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        Return ExitFlag
    End Function

    ''' <summary>
    ''' Appends one CSV row of line number, line position, message and offending value, each in
    ''' double quotes. Any failure drops the row without notice.
    ''' </summary>
    Sub AddErrGrid(ByRef Filepath As String, ByRef ErrList As ValidationError, Optional ByVal AppendFlag As Boolean = True)
        Try
            Dim WriteStr As String = ""
            WriteStr = """" & ErrList.LineNumber & """"
            WriteStr = WriteStr & ",""" & ErrList.LinePosition & """"
            WriteStr = WriteStr & ",""" & ErrList.Message & """"
            Try
                ' The value is an Object; if joining it to the string throws, its ToString is used
                ' instead.
                WriteStr = WriteStr + (",""" & ErrList.Value & """" & vbCrLf)
            Catch ex As Exception
                WriteStr = WriteStr & ",""" & ErrList.Value.ToString & """" & vbCrLf
            End Try
            My.Computer.FileSystem.WriteAllText(Filepath, WriteStr, AppendFlag)
        Catch ex3 As Exception

        End Try
    End Sub

    Public Function cmd_line_arg() As Boolean
        Dim cmd_arguments As String()
        Dim ArgFlag As Boolean = False
        ' Index 0 of this array is the program path, so a length of 4 means exactly three
        ' arguments: JSON file, schema file and error folder, in that order. Any other count
        ' returns False and the form opens for interactive use.
        cmd_arguments = Environment.GetCommandLineArgs()
        Try
            If cmd_arguments.Length > 1 Then
                If cmd_arguments.Length = 4 Then
                    JsonPath = cmd_arguments(1)
                    SchemaPath = cmd_arguments(2)
                    ErrorPath = cmd_arguments(3)
                    ArgFlag = True
                End If
            End If
        Catch ex As Exception
            MsgBox("Error in Command line Argument :" & Err.Description, MsgBoxStyle.Information, "GST SCHEMA VALIDATION")
            ArgFlag = False
        End Try
        Return ArgFlag
    End Function

    Private Sub btnJsonDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJsonDialog.Click
        txtJsonFile.Text = JsonFileDialog()
    End Sub

    Private Sub btnSchemaDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchemaDialog.Click
        txtSchemaFile.Text = JsonFileDialog()
    End Sub

    Private Sub btnErrPathDialoag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnErrPathDialoag.Click
        Try
            Dim newFolder As FolderBrowserDialog
            newFolder = New FolderBrowserDialog
            newFolder.ShowDialog()
            If newFolder.SelectedPath <> "" Then
                txtErrorPath.Text = newFolder.SelectedPath
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidate.Click
        Dim i As Integer = 0
        JsonPath = txtJsonFile.Text.Trim
        SchemaPath = txtSchemaFile.Text.Trim
        ErrorPath = txtErrorPath.Text.Trim
        ' Inputs are checked in the order JSON, schema, folder; the first missing one is reported,
        ' its picker button is focused, and nothing is validated.
        If My.Computer.FileSystem.FileExists(JsonPath) = False Then
            MsgBox("JSON File not found please check path : " & JsonPath, MsgBoxStyle.Information)
            btnJsonDialog.Focus()
        ElseIf My.Computer.FileSystem.FileExists(SchemaPath) = False Then
            MsgBox("JSON Schema not found please check path : " & SchemaPath, MsgBoxStyle.Information)
            btnSchemaDialog.Focus()
        ElseIf My.Computer.FileSystem.DirectoryExists(ErrorPath) = False Then
            MsgBox("Error path directory not found " & ErrorPath, MsgBoxStyle.Information)
            btnErrPathDialoag.Focus()
        Else
            Call ValidateFun()
            ' Removing the inserted CRLFs gives back the stripped text, and the same reflow
            ' rebuilds JsonStr exactly, so the grid lines match the line numbers the parser
            ' reported.
            Dim jsonstring As String = JsonStr
            jsonstring = jsonstring.Replace(vbCrLf, "")
            jsonstring = jsonstring.Replace("{", "{" & vbCrLf)
            jsonstring = jsonstring.Replace("[", "[" & vbCrLf)
            jsonstring = jsonstring.Replace(",", "," & vbCrLf)
            jsonstring = jsonstring.Replace("}", vbCrLf & "}")
            jsonstring = jsonstring.Replace("]", vbCrLf & "]")
            jsonstring = jsonstring.Replace("},", vbCrLf & "},")
            jsonstring = jsonstring.Replace("],", vbCrLf & "],")
            FillGrid(jsonstring)
            pnlJsonViewer.Visible = True
            pnlJsonViewer.BringToFront()
            dgJson.Focus()

            ' The error file is read back rather than ErrList, so the list also shows
            ' parse-failure and success rows.
            If My.Computer.FileSystem.FileExists(ErrFilePath) = True Then
                dgErrList.Rows.Clear()
                Try
                    Dim Errline As String = ""
                    Dim ErrPart() As String
                    Dim RowCount As Integer = 0
                    Dim strArray() As String = System.IO.File.ReadAllLines(ErrFilePath)
                    For i = 0 To strArray.Length - 1
                        Errline = strArray(i)
                        Try
                            ' Fields are split on the "," between quoted fields; the outer quotes
                            ' left on the first and last fields are removed below.
                            Errline = Errline.Replace(""",""", "?")
                            ErrPart = Errline.Split("?")
                            Try
                                ' Rows with an empty line number, such as parse-failure or success
                                ' rows, make CInt throw and so tint nothing; a number with no
                                ' matching row fails on Nothing and is skipped the same way.
                                JsonRow(CInt(ErrPart(0).Replace("""", ""))).DefaultCellStyle.BackColor = Color.MistyRose
                            Catch ex2 As Exception

                            End Try
                            dgErrList.Rows.Add()
                            dgErrList.Rows(RowCount).Cells("cdgLine").Value = ErrPart(0).ToString.Replace("""", "")
                            dgErrList.Rows(RowCount).Cells("cdgPosition").Value = ErrPart(1).ToString.Replace("""", "")
                            dgErrList.Rows(RowCount).Cells("cdgErrDesc").Value = ErrPart(2).ToString.Replace("""", "")
                            dgErrList.Rows(RowCount).Cells("cdgValue").Value = ErrPart(3).ToString.Replace("""", "")
                            RowCount = RowCount + 1
                        Catch ex1 As Exception

                        End Try
                    Next
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the reflowed text one line per row, headed by its 1-based line number and indented
    ''' three spaces per open brace or bracket.
    ''' </summary>
    Sub FillGrid(ByVal xjson As String)

        Dim LineCount As Integer = 0
        Dim ArryStr As String
        Dim StrSpace As String
        ArryStr = xjson
        Dim myrecordArray() As String
        ' One piece a line of the reflowed text.
        myrecordArray = Split(ArryStr, vbCrLf)
        StrSpace = ""
        LineCount = 0

        ' -----------------------------------------------------------------------------
        'Code for  json data create in grid
        ' -----------------------------------------------------------------------------

        If myrecordArray.Length > 0 Then
            dgJson.Rows.Clear()
            For j = 0 To myrecordArray.Length - 1
                Try
                    ' A closing mark lowers the depth before the row is added, so the line sits
                    ' level with its opener. Example: "{", "\"a\":[", "1,", "2", "]", "}" get 0,
                    ' 3, 6, 6, 3 and 0 spaces.
                    If myrecordArray(j).IndexOf("},") >= 0 Then
                        LineCount = LineCount - 1
                        StrSpace = Space(LineCount * 3) 'Indentation
                    ElseIf myrecordArray(j).IndexOf("}") >= 0 Then
                        LineCount = LineCount - 1
                        StrSpace = Space(LineCount * 3) 'Indentation
                    ElseIf myrecordArray(j).IndexOf("],") >= 0 Then
                        LineCount = LineCount - 1
                        StrSpace = Space(LineCount * 3) 'Indentation
                    ElseIf myrecordArray(j).IndexOf("]") >= 0 Then
                        LineCount = LineCount - 1
                        StrSpace = Space(LineCount * 3) 'Indentation
                    End If
                Catch ex As Exception
                End Try

                Try
                    dgJson.Rows.Add()
                    ' The header comes from j + 1 while Rows(j) is the row just added, because the
                    ' grid was cleared and gets one row per line.
                    dgJson.Rows(j).HeaderCell.Value = (j + 1).ToString.Trim
                    dgJson.Rows(j).Cells("cdgLineText").Value = StrSpace & myrecordArray(j)
                Catch ex As Exception
                End Try

                Try
                    ' An opening mark raises the depth after the row is added, so only the lines
                    ' inside it are indented further. Each line changes the depth at most once in
                    ' each direction.
                    If myrecordArray(j).IndexOf("{") >= 0 Then
                        LineCount = LineCount + 1
                        StrSpace = Space(LineCount * 3) 'Indentation
                    ElseIf myrecordArray(j).IndexOf("[") >= 0 Then
                        LineCount = LineCount + 1
                        StrSpace = Space(LineCount * 3) 'Indentation
                    End If
                Catch ex As Exception
                End Try

            Next
            Try

                ' Drops rows that are blank after trimming, such as the empty pieces left by the
                ' doubled breaks before "}," and "],". From the last row up, so that a removal
                ' skips none.
                For i = dgJson.Rows.Count - 1 To 0 Step -1
                    If dgJson.Rows(i).Cells("cdgLineText").Value.ToString.Trim = "" Then
                        dgJson.Rows.RemoveAt(i)
                    End If
                Next

            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The grid row of a line of the reflowed text. FillGrid drops blank lines, so the row
    ''' headers, not the row indexes, keep the line numbers; Nothing when no row has it.
    ''' </summary>
    Function JsonRow(ByVal LineNo As Integer) As DataGridViewRow
        For Each Row As DataGridViewRow In dgJson.Rows
            If Row.HeaderCell.Value = LineNo.ToString Then Return Row
        Next
        Return Nothing
    End Function

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub dgErrList_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgErrList.CellEnter
        Try
            If dgErrList.Rows.Count > 0 Then
                ' Val gives 0 for the empty line cell of parse-failure and success rows, so those
                ' select nothing; a line with no row fails on Nothing inside the Try.
                Dim LineNo As Integer = Val(dgErrList.Rows(e.RowIndex).Cells("cdgLine").Value)
                If LineNo <> 0 Then
                    JsonRow(LineNo).Selected = True
                    dgJson.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


End Class
