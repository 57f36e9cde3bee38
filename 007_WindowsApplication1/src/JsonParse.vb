' Reads JSON-like text by recursive descent into Hashtable objects, ArrayList arrays and String,
' Decimal, Boolean or Nothing values, and checks a parsed document against a parsed schema. All
' parsing shares the txt and index fields: entry points set them, and skipChar, parseKey and the
' parse helpers move index past what they consume, so one instance must not run two parses at
' once. JsonValidate parses both texts with GetFirstObject, then runs the type, required and
' properties checks. JsonProprtieValidate recurses into nested objects and array items and sends
' "$ref" entries to JsonDefinitionValidate. Failures go to ErrArr and to message boxes.
Imports System.Text.RegularExpressions
Imports myGTOOL.jsonlib
Imports Newtonsoft.Json.Schema

Public Class JsonParse
    ''' <summary>
    ''' Control characters built from their character codes. Inside this class these fields take the
    ''' place of the Visual Basic constants with the same names, and skipChar, parseKey and
    ''' parseString compare single-character strings against them.
    ''' </summary>
    Private ReadOnly vbTab As String = Convert.ToChar(9)
    Private ReadOnly vbCr As String = Convert.ToChar(13)
    Private ReadOnly vbLf As String = Convert.ToChar(10)
    Private ReadOnly vbCrLf As String = Convert.ToChar(13) & Convert.ToChar(10)
    Private ReadOnly vbBack As String = Convert.ToChar(8)
    Private ReadOnly vbFormFeed As String = Convert.ToChar(12)
    ''' <summary>
    ''' txt is the whole text being parsed and index is the 0-based position of the next unread
    ''' character. Each parse method reads txt.Substring(index, 1) and leaves index just after the
    ''' value it returns, so the next call continues from there.
    ''' </summary>
    Private txt As String
    Private index As Integer
    ''' <summary>
    ''' Collects one "Mismatch Value:" line per failed check. No code in this class creates the
    ''' list, so a caller must assign it before any validation can fail, because each validator
    ''' calls ErrArr.Add.
    ''' </summary>
    Public ErrArr As ArrayList

    ''' <summary>
    ''' Starts at position 0 of the given text. This is the setup that d, NextObject and NextArray
    ''' need, since they read txt without taking it as an argument.
    ''' </summary>
    Public Sub New(ByVal JsonText As String)
        txt = JsonText
        index = 0
    End Sub

    ''' <summary>
    ''' Leaves txt as Nothing, so only the methods that take the text as an argument
    ''' (GetFirstObject, GetFirstArray, CheckValue, parseValue, GetObject, GetArray, JsonValidate)
    ''' can be called first.
    ''' </summary>
    Public Sub New()
        index = 0
    End Sub

    ''' <summary>
    ''' Parses the value at the current position, which must be an object or an array. For "
    ''' [1,2]", skipChar moves index to 2 and NextArray returns an ArrayList holding the Decimals 1
    ''' and 2. A bare string, number or literal throws.
    ''' </summary>
    Public Function d()
        skipChar()
        Select Case txt.Substring(index, 1)
            Case "{"
                Return NextObject()
            Case "["
                Return NextArray()
            Case Else
                Throw New ApplicationException("Invalid JSON")
        End Select
    End Function

    ''' <summary>
    ''' Builds a Hashtable of key to value from the object at index. Values come from parseValue, so
    ''' nested objects and arrays become nested Hashtable and ArrayList values, and index ends just
    ''' after the closing brace.
    ''' </summary>
    Public Function NextObject() As Hashtable
        Dim obj = New Hashtable()

        skipChar()
        If (index >= txt.Length) Then
            Throw New ApplicationException("JSON Object not found")
        End If

        If txt.Substring(index, 1) <> "{" Then
            Throw New ApplicationException("Invalid Object at position " & index.ToString & ": " & txt.Substring(index, Math.Min(20, txt.Length - index)) & "...")
        End If
        index += 1

        Dim k As String
        While True
            If index = txt.Length - 1 Then
                Exit While
            End If
            skipChar()
            ' A closing brace ends the object. A comma between members is consumed here, so that
            ' parseKey starts at the next key.
            If txt.Substring(index, 1) = "}" Then
                index += 1
                Exit While
            ElseIf txt.Substring(index, 1) = "," Then
                index += 1
                skipChar()
            Else
                If index >= txt.Length Then
                    Throw New ApplicationException("Missing '}'")
                End If
            End If

            ' Hashtable.Add throws on a repeated key. That exception, like any failure inside
            ' parseValue, is caught and ends the loop, so the object is returned with the members
            ' read so far and index is left where reading stopped.
            k = parseKey()
            Try
                obj.Add(k, parseValue())
            Catch e As Exception
                Exit While

            End Try

        End While
        Return obj
    End Function

    ''' <summary>
    ''' Builds an ArrayList from the array at index, reading each element with parseValue and
    ''' leaving index after the closing bracket. For "[1, [2]]" the result holds 1D and an inner
    ''' ArrayList holding 2D.
    ''' </summary>
    Public Function NextArray() As ArrayList

        Dim obj = New ArrayList()

        skipChar()
        If (index >= txt.Length) Then
            Throw New ApplicationException("JSON Array not found")
        End If

        If txt.Substring(index, 1) <> "[" Then
            Throw New ApplicationException("Invalid Array at position " & index.ToString & ": " & txt.Substring(index, Math.Min(20, txt.Length - index)) & "...")
        End If
        index += 1
        While True
            skipChar()
            If txt.Substring(index, 1) = "]" Then
                index += 1
                Exit While
            ElseIf txt.Substring(index, 1) = "," Then
                index += 1
                skipChar()
            Else
                If index >= txt.Length Then
                    Throw New ApplicationException("Missing ']'")
                End If
            End If
            ' Unlike NextObject, a failing element is not swallowed here. It is rethrown as an
            ' ApplicationException carrying the current index and the inner message.
            Try
                obj.Add(parseValue())
            Catch e As Exception
                Throw New ApplicationException("Error at index " & index.ToString & " = " & e.Message)
            End Try
        End While

        Return obj
    End Function

    Private Sub skipChar()
        Dim c As String
        Dim findClose As Boolean = False
        Dim findSlash As Boolean = False
        Dim findOpen As Boolean = False
        ' Tabs, spaces, "(" and ")" are always skipped. With "[(1)]", both parentheses vanish and
        ' the array holds 1. If only skippable characters remain, index ends at txt.Length.
        While index > -1 And index < txt.Length
            c = txt.Substring(index, 1)
            ' A line break ends a "//" comment by clearing its flags, but it leaves an open block
            ' comment unchanged.
            If c = vbCr Or c = vbLf Then
                If Not findOpen Then
                    findSlash = False
                    findClose = False
                End If
            ElseIf c = vbTab Or c = " " Then

            ElseIf c = "(" Or c = ")" Then

            ElseIf c = "/" Then
                ' Outside a block comment, a second "/" right after a first one starts a line
                ' comment. Inside a block comment, "/" closes the comment only when it follows
                ' "*".
                If Not findOpen Then
                    If findSlash Then
                        findSlash = False
                        findClose = True
                    Else
                        findSlash = True
                        findClose = False
                        findOpen = False
                    End If
                Else
                    If findSlash Then
                        findOpen = False
                        findSlash = False
                        findClose = False
                    End If
                End If

            ElseIf c = "*" Then

                If findSlash Then
                    findSlash = False
                    findClose = True
                    findOpen = True
                Else
                    findSlash = True
                End If
            Else
                ' The first character that is not skippable ends the scan, unless it lies inside a
                ' comment.
                If Not findClose Then
                    Return
                End If
            End If

            index += 1
        End While
    End Sub

    ''' <summary>
    ''' Reads a key up to the first colon outside quotes and returns it without the quotes, with
    ''' index just after the colon. For 'id' : 5 the quotes toggle chrSQ on and off, skipChar
    ''' reaches the colon, and the method returns "id". A colon inside quotes stays in the key, so
    ''' "a:b" gives a:b.
    ''' </summary>
    Private Function parseKey() As String
        Dim chrDQ As Boolean
        Dim chrSQ As Boolean
        Dim c As String
        Dim key As String = ""

        skipChar()
        While index >= 0 And index < txt.Length
            c = txt.Substring(index, 1)
            Select Case c
                ' When a quoted key closes, the next significant character must be the colon,
                ' otherwise the method throws with the key read so far.
                Case """"
                    chrDQ = Not (chrDQ)
                    index += 1
                    If Not chrDQ Then
                        skipChar()

                        If txt.Substring(index, 1) <> ":" Then
                            Throw New ApplicationException("Invalid Key at position " & index.ToString & " : " & key)
                        End If
                    End If

                Case "'"
                    chrSQ = Not (chrSQ)
                    index += 1
                    If Not chrSQ Then
                        skipChar()
                        If txt.Substring(index, 1) <> ":" Then
                            Throw New ApplicationException("Invalid Key at position " & index.ToString & " : " & key)
                        End If
                    End If
                ' Only an unquoted colon ends the key.
                Case ":"
                    index += 1
                    If Not chrDQ And Not chrSQ Then
                        Exit While
                    Else
                        key &= c
                    End If
                Case Else
                    ' Any character other than CR, LF, tab and space is added to the key, so
                    ' unquoted keys are accepted too. With {id:1}, the key is read as id.
                    If (vbCr & vbLf & vbTab & " ").IndexOf(c) < 0 Then
                        key &= c
                    End If
                    index += 1

            End Select

        End While

        Return key
    End Function

    ''' <summary>
    ''' Chooses the reader from the first significant character.
    ''' </summary>
    Private Function parseValue()
        skipChar()
        Select Case txt.Substring(index, 1)
            Case "{"
                Return NextObject()
            Case "["
                Return NextArray()
            Case """", "'"
                Return parseString()
            Case "t", "f"
                Return parseBoolean()
            Case "n"
                parseNull()
                Return Nothing
            ' Everything not matched above is read as a number. For text such as x, no number
            ' characters are gathered and Decimal.Parse of the empty string raises a
            ' FormatException.
            Case Else
                Return parseNumber()
        End Select
    End Function

    ''' <summary>
    ''' Reads a quoted string. Whichever quote opened it is the only one that closes it, so the
    ''' other kind of quote may appear unescaped inside.
    ''' </summary>
    Private Function parseString() As String
        Dim stringOpen As String
        Dim c, key As String
        Dim obj = New Text.StringBuilder()
        skipChar()
        stringOpen = txt.Substring(index, 1)
        index += 1

        While index >= 0 And index < txt.Length
            c = txt.Substring(index, 1)
            Select Case c
                ' Handles a backslash escape. An escape letter not listed here does not advance
                ' index, so the next pass appends that letter and only the backslash is dropped:
                ' \x gives x.
                Case "\"
                    index += 1
                    c = txt.Substring(index, 1)
                    Select Case c
                        Case """", "\", "/", "'"
                            obj.Append(c)
                            index += 1
                        Case "b"
                            obj.Append(vbBack)
                            index += 1
                        Case "f"
                            obj.Append(vbFormFeed)
                            index += 1
                        Case "n"
                            obj.Append(vbLf)
                            index += 1
                        Case "r"
                            obj.Append(vbCr)
                            index += 1
                        Case "t"
                            obj.Append(vbTab)
                            index += 1
                        Case "u"
                            index += 1
                            key = txt.Substring(index, 4)
                            obj.Append(Convert.ToChar(Convert.ToInt32(key, 16)).ToString)
                            index += 4
                    End Select
                ' Visual Basic evaluates this non-constant Case at run time, so it matches the
                ' opening quote character.
                Case stringOpen
                    index += 1
                    Return obj.ToString
                Case Else
                    obj.Append(c)
                    index += 1
            End Select
        End While
        ' If the text ends before a closing quote, the characters gathered so far are returned.
        Return obj.ToString
    End Function

    ''' <summary>
    ''' Gathers the longest run of characters from "+-0123456789.eE" and parses it as a Decimal, so
    ''' every JSON number, integers included, comes back as Decimal. For "-1.5e2," the run is
    ''' "-1.5e2", the value is -150, and index stops at the comma.
    ''' </summary>
    Private Function parseNumber() As Decimal
        Dim c As String
        Dim obj As String = ""

        skipChar()
        While index >= 0 And index < txt.Length
            c = txt.Substring(index, 1)
            If ("+-0123456789.eE".IndexOf(c) > -1) Then
                obj &= c
                index += 1
            Else
                Exit While
            End If
        End While
        ' NumberStyles.Float allows a sign, a decimal point and an exponent. The invariant culture
        ' makes "." the decimal separator whatever the machine's locale.
        Return Decimal.Parse(obj, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Compares fixed-length slices with "true" and "false". A literal cut short by the end of the
    ''' text makes Substring throw ArgumentOutOfRangeException before the message below is reached.
    ''' </summary>
    Private Function parseBoolean() As Boolean
        skipChar()

        If txt.Substring(index, 4) = "true" Then
            index += 4
            Return True
        ElseIf txt.Substring(index, 5) = "false" Then
            index += 5
            Return False
        Else
            Throw New ApplicationException("Invalid Boolean at position " & index.ToString & ": " & txt.Substring(index, Math.Min(20, txt.Length - index)) & "...")
        End If
    End Function

    ''' <summary>
    ''' Only consumes the four characters of null. The caller supplies the Nothing result.
    ''' </summary>
    Private Sub parseNull()
        skipChar()

        If txt.Substring(index, 4) = "null" Then
            index += 4
        Else
            Throw New ApplicationException("Invalid null value at position " & index.ToString & ": " & txt.Substring(index, Math.Min(20, txt.Length - index)) & "...")
        End If
    End Sub

    ''' <summary>
    ''' Resets txt and index and requires the top-level value to be an object. JsonValidate uses
    ''' this for both the schema and the document.
    ''' </summary>
    Public Function GetFirstObject(ByVal jsonstr As String) As Hashtable
        txt = jsonstr
        index = 0
        skipChar()
        Select Case txt.Substring(index, 1)
            Case "{"
                Return NextObject()
            Case "["
                Throw New ApplicationException("First is Array Not Object")
            Case Else
                Throw New ApplicationException("Invalid JSON")
        End Select
    End Function

    ''' <summary>
    ''' Same as GetFirstObject, but the top-level value must be an array.
    ''' </summary>
    Public Function GetFirstArray(ByVal jsonstr As String) As ArrayList
        txt = jsonstr
        index = 0
        skipChar()
        Select Case txt.Substring(index, 1)
            Case "["
                Return NextArray()
            Case "{"
                Throw New ApplicationException("First is Object Not Array")
            Case Else
                Throw New ApplicationException("Invalid JSON")
        End Select
    End Function

    ''' <summary>
    ''' Names the kind of value at position i from its first significant character alone, without
    ''' parsing it. index is left on that character. "  true" gives "Boolean", and any unrecognised
    ''' character gives "Number".
    ''' </summary>
    Public Function CheckValue(ByVal jsonstr As String, Optional i As Integer = 0) As String
        Dim returnstr As String = ""
        txt = jsonstr
        index = i

        skipChar()
        Select Case txt.Substring(index, 1)
            Case "{"
                returnstr = "Object"
            Case "["
                returnstr = "Array"
            Case """", "'"
                returnstr = "String"
            Case "t", "f"
                returnstr = "Boolean"
            Case "n"
                returnstr = "Null"
            Case Else
                returnstr = "Number"
        End Select

        Return returnstr
    End Function

    ''' <summary>
    ''' Public form of parseValue. It first replaces txt and index, so it can parse a single value
    ''' starting at any offset i of a new text.
    ''' </summary>
    Public Function parseValue(ByVal jsonstr As String, Optional i As Integer = 0)
        txt = jsonstr
        index = i

        skipChar()
        Select Case txt.Substring(index, 1)
            Case "{"
                Return NextObject()
            Case "["
                Return NextArray()
            Case """", "'"
                Return parseString()
            Case "t", "f"
                Return parseBoolean()
            Case "n"
                parseNull()
                Return Nothing
            Case Else
                Return parseNumber()
        End Select
    End Function

    ''' <summary>
    ''' Scans for a key named objstr at any depth. Every "{", "[" or "," is taken as the start of a
    ''' key, and parseKey reads up to the next unquoted colon. For {"a":1,"c":[2]} with objstr "c",
    ''' key a is passed over, key c matches, and the result holds c mapped to an ArrayList with 2.
    ''' If the key is not found, an empty table is returned.
    ''' </summary>
    Public Function GetObject(ByVal jsonstr As String, ByVal objstr As String) As Hashtable
        txt = jsonstr
        index = 0
        Dim obj As New Hashtable
        Dim k As String = ""


        While (True)
            skipChar()
            If index >= txt.Length Then
                Exit While
            End If
            If txt.Substring(index, 1) = "{" Or txt.Substring(index, 1) = "[" Or txt.Substring(index, 1) = "," Then
                index += 1
                k = parseKey()
                ' On a match, the value after the colon is parsed and stored, so the result has at
                ' most one entry.
                If k = objstr Then
                    obj.Add(k, parseValue())
                    Exit While
                Else
                End If
            End If
            ' Steps one character on. After a key that does not match, this skips the first
            ' character following its colon.
            index = index + 1

        End While

        Return obj
    End Function

    ''' <summary>
    ''' Finds key objstr as GetObject does, then wraps the single value after it in a new list. For
    ''' {"ids":[1,2]} with objstr "ids", the result is an ArrayList whose only item is the ArrayList
    ''' holding 1 and 2. Reaching the end of the text without a match returns an empty list.
    ''' </summary>
    Public Function GetArray(ByVal jsonstr As String, ByVal objstr As String) As ArrayList
        txt = jsonstr
        index = 0
        Dim obj As New ArrayList
        Dim k As String = ""

        While (True)
            skipChar()
            If index = txt.Length Then
                Return obj
            End If
            If txt.Substring(index, 1) = "{" Or txt.Substring(index, 1) = "[" Or txt.Substring(index, 1) = "," Then
                index += 1
                k = parseKey()
                If k = objstr Then
                    Exit While
                Else
                End If
            Else
                ' A character that is not "{", "[" or "," reaches this branch, and is stepped over
                ' one at a time.
                Select Case txt.Substring(index, 1)
                    Case "{"
                        index += 1
                        Continue While
                    Case "["
                        Return NextArray()
                    Case """", "'"
                        index += 1
                    Case "t", "f"
                        index += 1
                    Case "n"
                        index += 1
                    Case Else
                        index += 1
                        Continue While
                End Select
            End If
        End While

        Dim code As Integer = 0
        skipChar()

        ' After the matched key's colon, a "]" or "," is consumed before the value is read.
        If txt.Substring(index, 1) = "]" Then
            index += 1
        ElseIf txt.Substring(index, 1) = "," Then
            index += 1
            skipChar()
        Else
            If index >= txt.Length Then
                Throw New ApplicationException("Missing ']'")
            End If
        End If
        Try
            code = index
            ' Any failure while reading the value is rethrown with the index where reading
            ' stopped.
            obj.Add(parseValue())
        Catch e As Exception
            Throw New ApplicationException("Error at index " & index.ToString & " = " & e.Message)
        End Try

        Return obj
    End Function

    ''' <summary>
    ''' Checks that each name in the schema's "required" list has a non-Nothing value in yobj. The
    ''' Hashtable indexer returns Nothing for a missing key, so a missing key and a JSON null are
    ''' treated alike. All names are checked and each missing one shows a box. With required
    ''' ["id","name"] and document {"id":1}, one box names name and the result is False.
    ''' </summary>
    Public Function JsonRequiredValidate(ByRef xobj As Hashtable, ByVal yobj As Hashtable)
        Dim outPut As Boolean = True
        Dim xArr As ArrayList

        xArr = xobj("required")
        ' A schema with no "required" entry passes.
        If IsNothing(xArr) Then Return outPut
        Try
            'First Layer Key Check
            Dim cx As Integer
            For cx = 0 To xArr.Count - 1
                Try
                    If IsNothing(yobj(xArr.Item(cx))) Then
                        MsgBox("Missing Required Field :" & xArr.Item(cx), vbCritical)
                        outPut = False
                    End If
                Catch ex As Exception
                    MsgBox(Err.Description, vbCritical)
                    outPut = False
                End Try
            Next
        Catch ex As Exception
            outPut = False
        End Try
        Return outPut
    End Function

    ''' <summary>
    ''' Checks one value against a schema node's "type", compared case-insensitively. A node without
    ''' a type leaves xType empty, which falls to Case Else and passes. The result is True unless a
    ''' branch or an exception sets it to False, and every failure is logged to ErrArr and shown.
    ''' </summary>
    Public Function JsonTypeValidate(ByVal tmpObj As Hashtable, ByVal strval As Object) As Boolean
        Dim outPut As Boolean = True
        Dim yMatch As System.Text.RegularExpressions.Match = Nothing
        Dim maxlen As Integer = 0
        Dim minlen As Integer = 0
        Dim pattern As String = ""
        Dim xType As String = ""

        Try
            ' A failed lookup is ignored, which leaves xType empty.
            xType = tmpObj("type")
        Catch ex As Exception

        End Try

        Try
            Select Case xType.ToUpper
                ' Under late binding, assigning a value of another type throws
                ' InvalidCastException. That is caught and leaves tmp1 as Nothing, so only a
                ' Hashtable passes here, and only an ArrayList passes the array branch.
                Case "OBJECT"
                    Dim tmp1 As Hashtable = Nothing
                    Try
                        tmp1 = strval
                    Catch ex As Exception

                    End Try
                    If IsNothing(tmp1) Then
                        outPut = False
                    End If
                Case "ARRAY"
                    Dim tmp1 As ArrayList = Nothing
                    Try
                        tmp1 = strval
                    Catch ex As Exception

                    End Try
                    If IsNothing(tmp1) Then
                        outPut = False
                    End If
                ' String check: the value must match the schema's pattern, or the default one,
                ' with a match starting at index 0.
                Case "STRING"
                    If Not IsNothing(tmpObj("maxLength")) Then
                        maxlen = CInt(tmpObj("maxLength"))
                    End If
                    If Not IsNothing(tmpObj("minLength")) Then
                        minlen = CInt(tmpObj("minLength"))
                    End If

                    If Not IsNothing(tmpObj("pattern")) Then
                        pattern = tmpObj("pattern")
                    End If
                    If pattern = "" Then
                        ' The default class allows ASCII letters, digits and the listed
                        ' punctuation but no whitespace. "hello world" fails it because of the
                        ' space, then passes the fallback below because it starts with a letter
                        ' and is 11 characters long.
                        pattern = "^[a-zA-Z0-9`~!@#\$%\^&\*\(\)_\-\+=\{\}\[\]\\\|:;""'<>,\.\?/]*$"
                    End If
                    yMatch = Regex.Match(strval, pattern)

                    If yMatch.Success AndAlso yMatch.Index = 0 Then
                        If Not (minlen >= strval.ToString.Length) > minlen Then
                            outPut = True
                        Else
                            outPut = False
                        End If
                    ElseIf String.IsNullOrEmpty(CStr(tmpObj("pattern"))) Then
                        ' Fallback for text that failed the default pattern above. It passes when the
                        ' first character is in [a-zA-z] and 1 to 254 more characters follow,
                        ' so total lengths run from 2 to 255.
                        pattern = "^[a-zA-z](?=.{1,254}$)"
                        yMatch = Regex.Match(strval, pattern)
                        If yMatch.Success AndAlso yMatch.Index = 0 Then
                            outPut = True
                        Else
                            outPut = False
                        End If
                    Else
                        outPut = False
                    End If
                Case "NUMBER"
                    ' Parsed numbers arrive as Decimal and are converted to text for the regex.
                    ' Only a match starting at index 0 is required.
                    yMatch = Regex.Match(strval, "-?\d+((\.\d+)?((e|E)[+-]?\d+)?)")
                    If yMatch.Success AndAlso yMatch.Index = 0 Then
                        outPut = True
                    Else
                        outPut = False
                    End If
                Case "BOOLEAN"
                    ' Passes only for a Boolean produced by parseBoolean, not for the strings
                    ' "true" or "false".
                    outPut = TypeOf strval Is Boolean
                Case Else
            End Select

        Catch ex As Exception
            outPut = False
        End Try
        If Not outPut Then
            ErrArr.Add("Mismatch Value:" & strval & ", Type is:" & xType)
            MsgBox("Mismatch Value :" & strval, vbCritical)
        End If
        Return outPut

    End Function

    ''' <summary>
    ''' Walks the schema's "properties" and checks each one present in yobj. Absent properties are
    ''' left to JsonRequiredValidate. "$ref" properties go to JsonDefinitionValidate and do not stop
    ''' the loop. Object properties get type, required and nested checks, array properties are
    ''' checked per element, and all other properties get JsonTypeValidate. A failure in those last
    ''' three branches leaves the loop.
    ''' </summary>
    Public Function JsonProprtieValidate(ByVal xobj As Hashtable, ByVal yobj As Hashtable)
        Dim outPut As Boolean = True
        Dim xKey As String = ""
        Dim xProper As Hashtable = xobj("properties")
        Dim xDefObj As Hashtable = Nothing
        Dim ObjKey As String = ""
        Dim ObjProper As Hashtable = Nothing

        Try

            'Loop through schema
            For Each ObjKey In xProper.Keys
                'lookup the corresponding data from the json
                If Not yobj.ContainsKey(ObjKey) Then Continue For
                ' Properties named version or hash, in any letter case, are never checked.
                If ObjKey.ToUpper = "version".ToUpper Or ObjKey.ToUpper = "hash".ToUpper Then Continue For
                ObjProper = xProper.Item(ObjKey)
                Try
                    If Not IsNothing(ObjProper("$ref")) Then
                        Dim select_string As String = ObjProper("$ref").ToString
                        ' A reference such as "#/definitions/Name" splits on "/" into "#",
                        ' "definitions" and "Name", and the third part is taken as the definition
                        ' name.
                        Dim expr_arraySplit() As String = select_string.Split("/")
                        xKey = expr_arraySplit(2)

                        ' definitions is read from the xobj passed to this call, so in a nested
                        ' call it is the nested schema node's own definitions.
                        xDefObj = xobj("definitions")
                        If Not Me.JsonDefinitionValidate(xDefObj, xKey, yobj.Item(ObjKey)) Then outPut = False
                        Continue For
                    End If
                Catch ex As Exception

                End Try

                ' A property with neither "$ref" nor "type" makes ToString fail here, and the
                ' outer Catch ends the whole check with False.
                If ObjProper("type").ToString.ToLower = "array" Then

                    Dim RefArr As Hashtable = ObjProper("items")

                    ' Each element is checked against the "items" schema for type, and an
                    ' object element also for required fields and nested properties. The
                    ' first failing element jumps to ClearOut, which skips the remaining
                    ' elements and all later properties.
                    For i = 0 To yobj.Item(ObjKey).Count - 1

                        If Not Me.JsonTypeValidate(RefArr, yobj.Item(ObjKey)(i)) Then
                            outPut = False
                            GoTo ClearOut
                        End If
                        'Check Required Field
                        If TypeOf yobj.Item(ObjKey)(i) Is Hashtable AndAlso Not Me.JsonRequiredValidate(RefArr, yobj.Item(ObjKey)(i)) Then
                            outPut = False
                            GoTo ClearOut
                        End If
                        'Check nested
                        If TypeOf yobj.Item(ObjKey)(i) Is Hashtable AndAlso Not Me.JsonProprtieValidate(RefArr, yobj.Item(ObjKey)(i)) Then
                            outPut = False
                            GoTo ClearOut
                        End If
                    Next

                    '1 check json type is match 
                ElseIf ObjProper("type").ToString.ToLower = "object" Then
                    ' Object property: the value must be a Hashtable, must have its required
                    ' fields, and is checked recursively against its own properties. The first
                    ' failing step ends the loop.
                    If Not Me.JsonTypeValidate(ObjProper, yobj.Item(ObjKey)) Then
                        outPut = False
                        Exit For
                    End If
                    'Check Required Field
                    If Not Me.JsonRequiredValidate(ObjProper, yobj.Item(ObjKey)) Then
                        outPut = False
                        Exit For
                    End If
                    'Check nested
                    If Not Me.JsonProprtieValidate(ObjProper, yobj.Item(ObjKey)) Then
                        outPut = False
                        Exit For
                    End If
                Else

                    ' Scalar property, checked by type only.
                    If Not Me.JsonTypeValidate(ObjProper, yobj.Item(ObjKey)) Then
                        outPut = False
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            outPut = False
        End Try
' Reached both after the loop and through GoTo. Each level that fails adds its own line, so one
' nested failure leaves entries for the inner check and for every enclosing property check.
ClearOut:
        If Not outPut Then
            ErrArr.Add("Mismatch Value:" & ObjKey & ", Type is:" & If(ObjProper Is Nothing, "", Convert.ToString(ObjProper("type"))))
            MsgBox("Object Proprites Mismatch :" & ObjKey, vbCritical)

        End If
        Return outPut
    End Function

    ''' <summary>
    ''' Checks a value against the named entry in definitions. Length limits apply to the value's
    ''' string form and jump straight to ErrPointer, then pattern and type are checked. outPut
    ''' starts False, so an unknown type or a missing definition fails, unlike JsonTypeValidate.
    ''' With {"type":"string","maxLength":3}, "abcd" has length 4 and fails.
    ''' </summary>
    Public Function JsonDefinitionValidate(ByVal xDefobj As Hashtable, ByVal objkey As String, ByVal refObj As Object)
        Dim outPut As Boolean = False
        Dim yMatch As System.Text.RegularExpressions.Match = Nothing
        Dim maxlen As Integer = 0
        Dim minlen As Integer = 0
        Dim pattern As String = ""
        Dim xType As String = ""
        Dim xtmp As Hashtable = Nothing
        Try
            ' A missing definition leaves xtmp as Nothing. The first lookup in the next Try then
            ' throws, and the Catch there returns False.
            xtmp = xDefobj(objkey)
            xType = xtmp("type")
        Catch ex As Exception

        End Try

        Try
            If Not IsNothing(xtmp("maxLength")) Then
                maxlen = CInt(xtmp("maxLength"))
                If refObj.ToString.Length > maxlen Then
                    outPut = False
                    GoTo ErrPointer
                End If
            End If

            If Not IsNothing(xtmp("minLength")) Then
                minlen = CInt(xtmp("minLength"))
                If refObj.ToString.Length < minlen Then
                    outPut = False
                    GoTo ErrPointer
                End If
            End If

            If Not IsNothing(xtmp("pattern")) Then
                pattern = xtmp("pattern")
                yMatch = Regex.Match(refObj, pattern)
                If Not yMatch.Success AndAlso yMatch.Index = 0 Then
                    outPut = False
                    GoTo ErrPointer
                End If

            End If

            ' Only reached when the length and pattern checks did not jump to ErrPointer.
            Select Case xType.ToUpper
                Case "OBJECT"
                    Dim tmp1 As Hashtable = Nothing
                    Try
                        tmp1 = refObj
                    Catch ex As Exception

                    End Try
                    If IsNothing(tmp1) Then
                        outPut = False
                    End If
                Case "ARRAY"
                    Dim tmp1 As ArrayList = Nothing
                    Try
                        tmp1 = refObj
                    Catch ex As Exception

                    End Try
                    If IsNothing(tmp1) Then
                        outPut = False
                    End If
                Case "STRING"

                    If pattern = "" Then
                        pattern = "^[a-zA-Z0-9`~!@#\$%\^&\*\(\)_\-\+=\{\}\[\]\\\|:;""'<>,\.\?/]*$"
                    End If
                    yMatch = Regex.Match(refObj, pattern)

                    If yMatch.Success AndAlso yMatch.Index = 0 Then
                        If Not (minlen >= refObj.ToString.Length) > maxlen Then
                            outPut = True
                        Else
                            outPut = False
                        End If
                    Else
                        outPut = False
                    End If
                Case "NUMBER"
                    yMatch = Regex.Match(refObj, "-?\d+((\.\d+)?((e|E)[+-]?\d+)?)")
                    If yMatch.Success AndAlso yMatch.Index = 0 Then
                        outPut = True
                    Else
                        outPut = False
                    End If
                Case "BOOLEAN"
                    outPut = TypeOf refObj Is Boolean
                Case Else
            End Select

        Catch ex As Exception
            outPut = False
        End Try
' Every failure, including the jumps above, is logged once here.
ErrPointer:
        If Not outPut Then
            ErrArr.Add("Mismatch Value:" & refObj & ", Type is:" & xType)
            MsgBox("Mismatch Value :" & refObj, vbCritical)
        End If
        Return outPut
    End Function

    ''' <summary>
    ''' Returns True only when the type, required and properties checks all pass. Each check runs
    ''' even after an earlier one fails, because the validator call comes before OrElse, so every
    ''' message appears. Text that does not parse as an object throws from GetFirstObject instead of
    ''' returning False.
    ''' </summary>
    Public Function JsonValidate(ByVal SchemaStr As String, ByVal jsonstr As String)
        Dim outPut As Boolean = False
        Dim xobj As New Hashtable 'Object Schema Hashtable
        Dim yobj As New Hashtable 'Json Value  Hashtable

        'Load Schema
        xobj = GetFirstObject(SchemaStr)
        ' The document's top level must also be an object. A top-level array throws.
        yobj = GetFirstObject(jsonstr)
        'Check Type
        If Not JsonTypeValidate(xobj, yobj) Then
            outPut = False
        Else
            outPut = True
        End If
        'Check Required Field
        If Not JsonRequiredValidate(xobj, yobj) OrElse Not outPut Then
            ' Keeps a failure from the type check, so a later pass cannot reset outPut to True.
            outPut = False
        Else
            outPut = True
        End If
        'Check Properties
        If Not JsonProprtieValidate(xobj, yobj) OrElse Not outPut Then
            outPut = False
        Else
            outPut = True
        End If
        Return outPut
    End Function
End Class
