' Reads a text into nested Hashtable, ArrayList, String, Decimal, Boolean and Nothing values by
' recursive descent, and checks values against rule tables held in Hashtables. Every reader shares
' the _source text and the _position cursor. ParseObject and ParseArray call ReadValue for each
' member, and ReadValue picks a reader from the first character left after SkipWhitespace. Each
' reader leaves _position just past what it consumed, so its caller resumes there. Entry points
' that take text reset the cursor first, while ParseValue relies on the constructor that takes the
' source.
Namespace Reports
''' <summary>
''' One instance holds one cursor, and every text-taking entry point overwrites the text and
''' position left by the previous one, so two parses cannot run interleaved on the same instance.
''' </summary>
Public Class JsonParser
    ''' <summary>
    ''' Control characters are built from their character codes (9 tab, 13 carriage return, 10 line
    ''' feed, 8 backspace, 12 form feed) as one-character strings, so they compare directly with the
    ''' one-character Substring results used throughout.
    ''' </summary>
    Private ReadOnly TabText As String = Convert.ToChar(9)
    Private ReadOnly CrText As String = Convert.ToChar(13)
    Private ReadOnly LfText As String = Convert.ToChar(10)
    Private ReadOnly CrLfText As String = Convert.ToChar(13) + Convert.ToChar(10)
    Private ReadOnly BackspaceText As String = Convert.ToChar(8)
    Private ReadOnly FormFeedText As String = Convert.ToChar(12)

    ''' <summary>
    ''' _source is the text being read and _position the index of the next character; each reader
    ''' advances _position past what it consumed, and nested calls continue from where the inner one
    ''' stopped.
    ''' </summary>
    Private _source As String, _position As Integer
    ''' <summary>
    ''' Receives one message per failed check from ValidateValue and ValidateNamedValue; neither
    ''' constructor creates the list, so it must be assigned before a check can fail.
    ''' </summary>
    Public Errors As ArrayList


    ''' <summary>
    ''' Stores the text and starts at index 0; ParseValue, ParseObject and ParseArray need this
    ''' constructor because they take no text themselves.
    ''' </summary>
    Public Sub New(ByVal source As String)
        _source = source
        _position = 0
    End Sub

    ''' <summary>
    ''' Leaves _source unset, so one of the methods that take the text as an argument must be called
    ''' before any other.
    ''' </summary>
    Public Sub New()
        _position = 0
    End Sub

    ''' <summary>
    ''' Only an object or an array is accepted at the top level: after the skip, the first character
    ''' chooses ParseObject or ParseArray and any other character throws; scalars need
    ''' ParseValueFrom.
    ''' </summary>
    Public Function ParseValue() As Object

        SkipWhitespace()

        Select Case _source.Substring(_position, 1)
            Case Localization.StringTable.GetStringSlot2379()
                Return ParseObject()
            Case Localization.StringTable.GetStringSlot2350()
                Return ParseArray()
            Case Else
                Throw New ApplicationException(Localization.StringTable.LookupString16910())
        End Select
    End Function

    ''' <summary>
    ''' Reads members as key, separator, value: ParseKey consumes the key and the character after
    ''' it, ReadValue consumes the value, and the loop consumes a GetString1076 between members or
    ''' stops after GetStringSlot2483.
    ''' </summary>
    Public Function ParseObject() As Hashtable
        Dim result As Hashtable, key As String

        result = New Hashtable

        SkipWhitespace()

        ' The end check comes before Substring because Substring with a start equal to the length
        ' and a count of 1 throws ArgumentOutOfRangeException.
        If Not (_position < _source.Length) Then Throw New ApplicationException(Localization.StringTable.LookupString16911())

        ' The message quotes the 20 characters starting at the cursor to show where reading
        ' stopped.
        If _source.Substring(_position, 1) <> Localization.StringTable.GetStringSlot2379() Then Throw New ApplicationException(Localization.StringTable.LookupString16912() & _position.ToString & Localization.StringTable.LookupString16913() & _source.Substring(_position, 20) & Localization.StringTable.GetString4535())

        ' Steps past the opening character checked above so the loop starts on the first member.
        _position += 1
        While _position <> _source.Length - 1

            SkipWhitespace()

            ' The closing character is consumed, so the caller continues with whatever follows the
            ' object.
            If _source.Substring(_position, 1) = Localization.StringTable.GetStringSlot2483() Then
                _position += 1
                Exit While
            ElseIf _source.Substring(_position, 1) = Localization.StringTable.GetString1076() Then
                _position += 1
                SkipWhitespace()
            Else
                If Not (_position < _source.Length) Then Throw New ApplicationException(Localization.StringTable.LookupString16914())
            End If

            ' ParseKey also consumes the GetString4732 separator, leaving the cursor on the value
            ' for ReadValue.
            key = ParseKey()

            Try
                result.Add(key, ReadValue())

            Catch ex As Exception
                Exit While

            End Try

        End While

        Return result
    End Function

    ''' <summary>
    ''' Works like ParseObject without keys: each value from ReadValue is appended in order,
    ''' GetString1076 characters between values are consumed, and GetStringSlot2359 ends the list.
    ''' </summary>
    Public Function ParseArray() As ArrayList
        Dim result As ArrayList

        result = New ArrayList

        SkipWhitespace()

        If Not (_position < _source.Length) Then Throw New ApplicationException(Localization.StringTable.LookupString16915())

        If _source.Substring(_position, 1) <> Localization.StringTable.GetStringSlot2350() Then Throw New ApplicationException(Localization.StringTable.LookupString16916() & _position.ToString & Localization.StringTable.LookupString16913() & _source.Substring(_position, 20) & Localization.StringTable.GetString4535())

        _position += 1

        While True

            SkipWhitespace()

            If _source.Substring(_position, 1) = Localization.StringTable.GetStringSlot2359() Then
                _position += 1
                Exit While
            ElseIf _source.Substring(_position, 1) = Localization.StringTable.GetString1076() Then
                _position += 1
                SkipWhitespace()
            Else
                If Not (_position < _source.Length) Then Throw New ApplicationException(Localization.StringTable.LookupString16917())
            End If

            Try
                result.Add(ReadValue())

            Catch ex As Exception
                ' A failure inside an element is rethrown with the cursor position and the inner
                ' message, so the caller sees where in the text the element failed.
                Throw New ApplicationException(Localization.StringTable.LookupString16918() & _position.ToString & Localization.StringTable.LocalizedText7801() & ex.Message)
            End Try
        End While

        Return result
    End Function

    ''' <summary>
    ''' Advances over tab, line breaks and the GetString1155, GetString311 and GetString194
    ''' characters, and over spans opened with GetString1125, stopping at the first other character
    ''' while no span is open. FoundChar means a span is open and everything is skipped. FoundSA
    ''' remembers that the previous character was GetString1125 or GetStringSlot2361. FoundSC marks
    ''' a span that line breaks do not end.
    ''' </summary>
    Private Sub SkipWhitespace()

        Dim FoundChar As Boolean = False, FoundSA As Boolean = False, FoundSC As Boolean = False

        ' The skip stops at the end of the text, so callers that read at _position afterwards must
        ' still handle the end themselves.
        While (_position > -1 And _position < _source.Length)

            Select Case _source.Substring(_position, 1)
                ' A line break closes a span opened by a doubled GetString1125, but not one marked
                ' by FoundSC.
                Case CrText, LfText
                    If Not FoundSC Then
                        FoundSA = False
                        FoundChar = False
                    End If
                Case TabText, Localization.StringTable.GetString1155(), Localization.StringTable.GetString311(), Localization.StringTable.GetString194()

                Case Localization.StringTable.GetString1125()

                    ' Example: with two GetString1125 characters in a row, the first sets FoundSA
                    ' and the second sees it and sets FoundChar, so everything up to the next CR
                    ' or LF is skipped.
                    If Not FoundSC Then
                        If FoundSA Then
                            FoundSA = False
                            FoundChar = True
                        Else
                            FoundSA = True
                            FoundChar = False
                            FoundSC = False
                        End If
                    Else
                        If FoundSA Then
                            FoundSC = False
                            FoundSA = False
                            FoundChar = False
                        End If
                    End If

                ' GetString1125 followed by this character sets FoundSC as well as FoundChar,
                ' opening a span that line breaks do not end. Inside it, this character followed
                ' by GetString1125 reaches the FoundSC branch above, which clears all three flags
                ' and closes the span.
                Case Localization.StringTable.GetStringSlot2361()

                    If FoundSA Then
                        FoundSA = False
                        FoundChar = True
                        FoundSC = True
                    Else
                        FoundSA = True
                    End If

                ' Any other character ends the skip unless a span is open, leaving _position on
                ' that character.
                Case Else
                    If Not FoundChar Then
                        Return
                    End If
            End Select

            _position += 1

        End While

    End Sub

    ''' <summary>
    ''' Reads a key up to and including the GetString4732 separator and returns it without its quote
    ''' characters. LazyString1976 and GetString1059 toggle two independent quoted states. Closing
    ''' either one must be followed, after the skip, by GetString4732, or an exception reports the
    ''' position and the key read so far.
    ''' </summary>
    Private Function ParseKey() As String

        Dim result As String, ch As String, altQuoted As Boolean, quoted As Boolean

        result = Localization.StringTable.GetString0()

        SkipWhitespace()

        While (_position >= 0 And _position < _source.Length)

            ch = _source.Substring(_position, 1)

            Select Case ch
                Case Localization.StringTable.LazyString1976()

                    quoted = Not (quoted)
                    _position += 1

                    If Not quoted Then
                        SkipWhitespace()

                        If _source.Substring(_position, 1) <> Localization.StringTable.GetString4732() Then Throw New ApplicationException(Localization.StringTable.LookupString16919() & _position.ToString & Localization.StringTable.CachedText1521() & result)
                    End If
                Case Localization.StringTable.GetString1059()

                    altQuoted = Not (altQuoted)
                    _position += 1

                    If Not altQuoted Then
                        SkipWhitespace()

                        If _source.Substring(_position, 1) <> Localization.StringTable.GetString4732() Then Throw New ApplicationException(Localization.StringTable.LookupString16919() & _position.ToString & Localization.StringTable.CachedText1521() & result)
                    End If
                Case Localization.StringTable.GetString4732()

                    _position += 1

                    ' Inside quotes the separator is part of the key; outside quotes it is
                    ' consumed and ends the key, leaving the cursor on the value.
                    If Not quoted And Not altQuoted Then Exit While

                    result &= ch

                Case Else
                    ' CR, LF, tab and GetString1155 are dropped from the key even inside quotes,
                    ' while the cursor still moves past them.
                    If (CrText + LfText + TabText + Localization.StringTable.GetString1155()).IndexOf(ch) < 0 Then
                        result &= ch
                    End If
                    _position += 1
            End Select

        End While

        Return result
    End Function

    ''' <summary>
    ''' Chooses the reader from the first character after the skip: objects and arrays recurse,
    ''' either quote character starts a string, GetCachedString11429 or GetCachedString11430 a
    ''' boolean, GetString4839 a null returned as Nothing, and anything else a number.
    ''' </summary>
    Private Function ReadValue() As Object

        SkipWhitespace()

        Dim ch As String = _source.Substring(_position, 1)

        Select Case ch
            Case Localization.StringTable.GetStringSlot2379()
                Return ParseObject()
            Case Localization.StringTable.GetStringSlot2350()
                Return ParseArray()
            Case Localization.StringTable.LazyString1976(), Localization.StringTable.GetString1059()
                Return ReadString()
            Case Localization.StringTable.GetCachedString11429(), Localization.StringTable.GetCachedString11430()
                Return ReadBoolean()
            Case Localization.StringTable.GetString4839()
                ReadNull()

                Return Nothing
            Case Else
                Return ReadNumber()
        End Select
    End Function


    ''' <summary>
    ''' Reads from an opening quote to the matching one and returns the text between them with
    ''' escapes resolved. If the text ends before a closing quote, the characters collected so far
    ''' are returned.
    ''' </summary>
    Private Function ReadString() As String

        Dim builder As Text.StringBuilder, ch As String, quote As String, hex As String

        builder = New Text.StringBuilder

        SkipWhitespace()

        quote = _source.Substring(_position, 1)
        _position += 1

        While (_position >= 0 And _position < _source.Length)

            ch = _source.Substring(_position, 1)

            Select Case ch
                ' After the escape character GetString1043, the next character decides what is
                ' appended. The quote characters, the escape character itself and GetString1125
                ' are taken literally. Five other characters map to backspace, form feed, line
                ' feed, carriage return and tab. Any other character adds nothing here and is
                ' handled as ordinary text on the next pass.
                Case Localization.StringTable.GetString1043()
                    _position += 1
                    ch = _source.Substring(_position, 1)

                    Select Case ch
                        Case Localization.StringTable.LazyString1976(), Localization.StringTable.GetString1043(), Localization.StringTable.GetString1125(), Localization.StringTable.GetString1059()
                            builder.Append(ch)
                            _position += 1
                        Case Localization.StringTable.LookupString16920()
                            builder.Append(BackspaceText)
                            _position += 1
                        Case Localization.StringTable.GetCachedString11430()
                            builder.Append(FormFeedText)
                            _position += 1
                        Case Localization.StringTable.GetString4839()
                            builder.Append(LfText)
                            _position += 1
                        Case Localization.StringTable.LookupString16921()
                            builder.Append(CrText)
                            _position += 1
                        Case Localization.StringTable.GetCachedString11429()
                            builder.Append(TabText)
                            _position += 1
                        Case Localization.StringTable.LookupString16922()
                            _position += 1
                            ' The four characters after LookupString16922 are read as a base-16
                            ' number and appended as that character, for example 0041 gives 65 and
                            ' so A; _position then skips the four digits.
                            hex = _source.Substring(_position, 4)
                            builder.Append(Convert.ToChar(Convert.ToInt32(hex, 16)).ToString())
                            _position += 4

                    End Select
                ' Case quote compares against the variable, so only the character that opened the
                ' string can close it, and the other quote character is kept as text; the closing
                ' quote is consumed.
                Case quote
                    _position += 1
                    Return builder.ToString

                Case Else
                    builder.Append(ch)
                    _position += 1
            End Select

        End While

        Return builder.ToString
    End Function

    ''' <summary>
    ''' Collects the longest run of characters at the cursor that occur in LookupString16923,
    ''' stopping without consuming the first character outside that set.
    ''' </summary>
    Private Function ReadNumber() As Decimal

        Dim result As String, ch As String

        result = Localization.StringTable.GetString0()

        SkipWhitespace()

        While (_position >= 0 And _position < _source.Length)

            ch = _source.Substring(_position, 1)

            If Localization.StringTable.LookupString16923().IndexOf(ch) >= 0 Then
                result &= ch
                _position += 1
            Else
                Exit While
            End If
        End While
        ' The collected text becomes a Decimal through Decimal.Parse with the invariant culture.
        ' This reads the decimal point the same in every culture and throws FormatException when
        ' no character was collected.
        Return Decimal.Parse(result, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Tries the next four characters against LookupString16924, then the next five against
    ''' LookupString16925, and consumes exactly the matched length; at least four characters must
    ''' remain from the cursor, because Substring throws otherwise.
    ''' </summary>
    Private Function ReadBoolean() As Boolean

        SkipWhitespace()

        If _source.Substring(_position, 4) = Localization.StringTable.LookupString16924() Then
            _position += 4
            Return True

        ElseIf _source.Substring(_position, 5) = Localization.StringTable.LookupString16925() Then
            _position += 5
            Return False
        Else
            Throw New ApplicationException(Localization.StringTable.LookupString16926() & _position.ToString & Localization.StringTable.LookupString16913() & _source.Substring(_position, 20) & Localization.StringTable.GetString4535())
        End If

    End Function

    ''' <summary>
    ''' Accepts only the four characters of GetString13829 at the cursor and consumes them; the
    ''' caller supplies Nothing as the value.
    ''' </summary>
    Private Sub ReadNull()

        SkipWhitespace()

        If _source.Substring(_position, 4) = Localization.StringTable.GetString13829() Then
            _position += 4
        Else
            Throw New ApplicationException(Localization.StringTable.LookupString16927() & _position.ToString & Localization.StringTable.LookupString16913() & _source.Substring(_position, 20) & Localization.StringTable.GetString4535())
        End If

    End Sub

    ''' <summary>
    ''' Entry point for text whose top level must be an object: resets the cursor to the start, and
    ''' rejects an array or any other first character with separate messages.
    ''' </summary>
    Public Function ParseObjectText(ByVal json As String) As Hashtable

        _source = json
        _position = 0
        SkipWhitespace()

        Select Case _source.Substring(_position, 1)
            Case Localization.StringTable.GetStringSlot2379() 'Begin of definition
                Return ParseObject()
            Case Localization.StringTable.GetStringSlot2350() 'Begin of collection
                Throw New ApplicationException(Localization.StringTable.LookupString16928())
            Case Else
                Throw New ApplicationException(Localization.StringTable.LookupString16910())
        End Select
    End Function

    ''' <summary>
    ''' Same as ParseObjectText with the roles reversed, for a top-level array.
    ''' </summary>
    Public Function ParseArrayText(ByVal json As String) As ArrayList

        _source = json
        _position = 0
        SkipWhitespace()

        Select Case _source.Substring(_position, 1)
            Case Localization.StringTable.GetStringSlot2350() 'Begin of collection
                Return ParseArray()
            Case Localization.StringTable.GetStringSlot2379() 'Begin of definition
                Throw New ApplicationException(Localization.StringTable.LookupString16929())
            Case Else
                Throw New ApplicationException(Localization.StringTable.LookupString16910())
        End Select
    End Function

    ''' <summary>
    ''' Reports the kind of value at posSj from its first character after the skip, using the same
    ''' choices as ReadValue. It reads nothing further, but it replaces _source and leaves _position
    ''' after the skip, so a later parse on this instance starts there.
    ''' </summary>
    Public Function GetValueTypeName(ByVal u As String, Optional posSj As Integer = 0) As String

        Dim result = Localization.StringTable.GetString0()

        _source = u
        _position = posSj
        SkipWhitespace()

        Select Case _source.Substring(_position, 1)
            Case Localization.StringTable.GetStringSlot2379()
                result = Localization.StringTable.LookupString16930()
            Case Localization.StringTable.GetStringSlot2350()
                result = Localization.StringTable.LookupString16931()
            Case Localization.StringTable.LazyString1976(), Localization.StringTable.GetString1059()
                result = Localization.StringTable.LookupString16932()
            Case Localization.StringTable.GetCachedString11429(), Localization.StringTable.GetCachedString11430()
                result = Localization.StringTable.LookupString16933()
            Case Localization.StringTable.GetString4839()
                result = Localization.StringTable.LookupString16934()
            Case Else
                result = Localization.StringTable.GetString5866()
        End Select

        Return result
    End Function

    ''' <summary>
    ''' Uses the same dispatch as ReadValue but on a new text from offset posSj, so any kind of
    ''' value can be read, scalars included; afterwards _position is just past the value.
    ''' </summary>
    Public Function ParseValueFrom(ByVal json As String, Optional posSj As Integer = 0) As Object

        _source = json
        _position = posSj
        SkipWhitespace()

        Select Case _source.Substring(_position, 1)
            Case Localization.StringTable.GetStringSlot2379() 'Begin of definition
                Return ParseObject()
            Case Localization.StringTable.GetStringSlot2350() 'Begin of collection
                Return ParseArray()
            Case Localization.StringTable.LazyString1976(), Localization.StringTable.GetString1059()
                Return ReadString()
            Case Localization.StringTable.GetCachedString11429(), Localization.StringTable.GetCachedString11430()
                Return ReadBoolean()
            Case Localization.StringTable.GetString4839()
                ReadNull()

                Return Nothing
            Case Else
                Return ReadNumber()
        End Select
    End Function

    ''' <summary>
    ''' Scans for the first key equal to ObjectName and returns a Hashtable holding only that key
    ''' and its value. A key is read only right after GetStringSlot2379, GetStringSlot2350 or
    ''' GetString1076, at any nesting depth. The loop has no end test of its own, so when no key
    ''' matches the scan ends with the exception Substring raises past the end of the text.
    ''' </summary>
    Public Function ParseObjectUntilKey(ByVal json As String, ByVal ObjectName As String) As Hashtable

        _source = json
        _position = 0
        Dim result As New Hashtable
        Dim K As String = Localization.StringTable.GetString0()

        While True
            SkipWhitespace()

            If _source.Substring(_position, 1) = Localization.StringTable.GetStringSlot2379() Or _source.Substring(_position, 1) = Localization.StringTable.GetStringSlot2350() Or _source.Substring(_position, 1) = Localization.StringTable.GetString1076() Then
                _position += 1
                K = ParseKey()
                If K = ObjectName Then

                    result.Add(K, ReadValue())
                    Exit While
                End If
            End If
            ' Advances one character per pass whether or not a key was read, so the value of a
            ' non-matching key is scanned through character by character rather than parsed.
            _position += 1
        End While

        Return result

    End Function

    ''' <summary>
    ''' Scans like ParseObjectUntilKey for collectionKey, then reads the one value after it and
    ''' returns it as the only element of the result, so an array value arrives as one ArrayList
    ''' inside the returned ArrayList.
    ''' </summary>
    Public Function ParseArrayUntil(ByVal json As String, ByVal collectionKey As String) As ArrayList

        _source = json
        _position = 0
        Dim result As New ArrayList
        Dim K As String = Localization.StringTable.GetString0()
        Dim pos As Integer

        While True

            SkipWhitespace()

            ' The end test runs after the skip, which stops at the length, so text without a
            ' matching key returns the empty list here instead of failing in Substring.
            If _position = _source.Length Then Return result

            If _source.Substring(_position, 1) = Localization.StringTable.GetStringSlot2379() Or _source.Substring(_position, 1) = Localization.StringTable.GetStringSlot2350() Or _source.Substring(_position, 1) = Localization.StringTable.GetString1076() Then
                _position += 1
                K = ParseKey()
                If K = collectionKey Then Exit While
            Else
                Select Case _source.Substring(_position, 1)
                    Case Localization.StringTable.GetStringSlot2379()
                        _position += 1
                    Case Localization.StringTable.GetStringSlot2350()
                        Return ParseArray()
                    Case Localization.StringTable.LazyString1976(), Localization.StringTable.GetString1059()
                        _position += 1
                    Case Localization.StringTable.GetCachedString11429(), Localization.StringTable.GetCachedString11430()
                        _position += 1
                    Case Localization.StringTable.GetString4839()
                        _position += 1
                    Case Else
                        _position += 1
                End Select
            End If
        End While

        pos = 0

        SkipWhitespace()

        ' A GetStringSlot2359 directly after the key is consumed and leaves the result empty;
        ' otherwise one value is read.
        If _source.Substring(_position, 1) = Localization.StringTable.GetStringSlot2359() Then
            _position += 1
        Else
            ' A GetString1076 at this point is consumed, together with the skip that follows,
            ' before the value is read.
            If _source.Substring(_position, 1) = Localization.StringTable.GetString1076() Then
                _position += 1
                SkipWhitespace()
            Else
                If Not (_position < _source.Length) Then
                    Throw New ApplicationException(Localization.StringTable.LookupString16917())
                End If
            End If

            Try

                pos = _position

                ' ReadValue reads one complete value, so an object or array value is added whole
                ' as a single Hashtable or ArrayList element.
                result.Add(ReadValue())
            Catch ex As Exception
                Throw New ApplicationException(Localization.StringTable.LookupString16918() & _position.ToString & Localization.StringTable.LocalizedText7801() & ex.Message)

            End Try
        End If

        Return result

    End Function

    ''' <summary>
    ''' Takes the list stored in JsonV under LookupString16935 as the names that must be present,
    ''' and checks each of them in JsonR. Every missing name shows its own message box and makes the
    ''' result False. Checking continues with the remaining names, and the Boolean is returned as
    ''' Object.
    ''' </summary>
    Public Function ValidateRequiredFields(ByRef JsonV As Hashtable, JsonR As Hashtable) As Object
        Dim valid As Boolean = True
        Dim requiredKeys As ArrayList = JsonV(Localization.StringTable.LookupString16935())

        Try
            For Index = 0 To requiredKeys.Count - 1
                Try
                    ' Hashtable indexing returns Nothing for an absent key instead of throwing, so
                    ' absent keys and keys stored with Nothing both fail here.
                    If IsNothing(JsonR(requiredKeys(Index))) Then
                        MsgBox(Localization.StringTable.LookupString16936() & requiredKeys(Index), MsgBoxStyle.Critical)
                        valid = False
                        Continue For
                    End If

                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    valid = False
                End Try
            Next

        Catch ex As Exception
            ' If JsonV holds no list under that key, reading Count throws, and this handler turns
            ' it into False without a message box.
            valid = False

        End Try


        Return valid
    End Function

    ''' <summary>
    ''' Checks item against the rule table json, whose GetCachedString3005 entry names the expected
    ''' kind, compared in upper case. The result starts True, so a kind that matches no case passes,
    ''' and any exception during the checks makes it False. An absent kind entry sets Tipo to
    ''' Nothing, so ToUpper throws and the value fails.
    ''' </summary>
    Public Function ValidateValue(ByVal json As Hashtable, item As Object) As Boolean
        Dim valid As Boolean = True
        Dim masc As Text.RegularExpressions.Match = Nothing
        Dim MinL As Integer = 0
        Dim MaxL As Integer = 0
        Dim Exp As String = Localization.StringTable.GetString0()
        Dim Tipo As String = Localization.StringTable.GetString0()

        Try
            Tipo = json(Localization.StringTable.GetCachedString3005()) ' tipo
        Catch ex As Exception

        End Try

        Try
            Select Case Tipo.ToUpper
                Case = Localization.StringTable.LookupString16937()
                    Dim hashItem As Hashtable = Nothing
                    Try
                        ' CType throws InvalidCastException for anything that is not a Hashtable,
                        ' and the empty handler leaves hashItem as Nothing so the test below fails
                        ' it; an item of Nothing fails the same way.
                        hashItem = CType(item, Hashtable) 'Item instanciado a Hashtable.
                    Catch ex As Exception

                    End Try

                    If IsNothing(hashItem) Then
                        valid = False
                    End If

                Case = Localization.StringTable.LookupString16938()
                    Dim listItem As ArrayList = Nothing

                    Try
                        listItem = CType(item, ArrayList) 'Item instanciado a ArrayList.
                    Catch ex As Exception

                    End Try

                    If IsNothing(listItem) Then
                        valid = False
                    End If

                ' For this kind, the optional LookupString16942 entry caps the length, with 0
                ' meaning no cap. The LookupString16943 entry gives a pattern, which is replaced
                ' by LookupString16944 when it equals the GetString0 value.
                Case = Localization.StringTable.LookupString16939()
                    If Not IsNothing(json(Localization.StringTable.LookupString16941())) Then MinL = json(Localization.StringTable.LookupString16941()) ' Min
                    If Not IsNothing(json(Localization.StringTable.LookupString16942())) Then MaxL = json(Localization.StringTable.LookupString16942()) ' Max
                    If Not IsNothing(json(Localization.StringTable.LookupString16943())) Then Exp = json(Localization.StringTable.LookupString16943()) 'Format

                    If Exp = Localization.StringTable.GetString0() Then Exp = Localization.StringTable.LookupString16944()

                    masc = Text.RegularExpressions.Regex.Match(CType(item, String), Exp)

                    ' The match must start at index 0 but need not cover the whole item; for
                    ' example, with a cap of 5 a matching item of 7 characters fails and one of 5
                    ' passes.
                    If masc.Success() AndAlso masc.Index = 0 Then
                        If MaxL = 0 OrElse item.ToString.Length <= MaxL Then
                            valid = True
                        Else
                            valid = False
                        End If

                    Else
                        ' When the pattern does not match at the start, the item still passes if
                        ' the fixed pattern LookupString16945 matches at index 0, and no length
                        ' cap applies then.
                        Exp = Localization.StringTable.LookupString16945()
                        masc = Text.RegularExpressions.Regex.Match(CType(item, String), Exp)

                        If masc.Success() AndAlso masc.Index = 0 Then
                            valid = True
                        Else
                            valid = False
                        End If
                    End If

                Case = Localization.StringTable.CachedString5284()
                    ' The CachedString5284 kind uses only the fixed pattern LookupString16946,
                    ' anchored the same way at index 0.
                    masc = Text.RegularExpressions.Regex.Match(CType(item, String), Localization.StringTable.LookupString16946())
                    If masc.Success() AndAlso masc.Index = 0 Then
                        valid = True
                    Else
                        valid = False

                    End If

                Case = Localization.StringTable.LookupString16940()
                    ' Members of item are called late-bound through CallByName. First the
                    ' LookupString16947 member is called with the texts that ReadBoolean and
                    ' ReadNull accept, using OrdinalIgnoreCase. Then the LookupString16948 member
                    ' is called with 4 or 5, the lengths those readers consume. If no text
                    ' matches, valid stays True; an item without these members throws and becomes
                    ' False.
                    If CallByName(item, Localization.StringTable.LookupString16947(), CallType.Method, Localization.StringTable.LookupString16924(), StringComparison.OrdinalIgnoreCase) OrElse CallByName(item, Localization.StringTable.LookupString16947(), CallType.Method, Localization.StringTable.GetString13829(), StringComparison.OrdinalIgnoreCase) Then
                        valid = CallByName(item, Localization.StringTable.LookupString16948(), CallType.Method, 4)
                    ElseIf CallByName(item, Localization.StringTable.LookupString16947(), CallType.Method, Localization.StringTable.LookupString16925(), StringComparison.OrdinalIgnoreCase) Then
                        valid = CallByName(item, Localization.StringTable.LookupString16948(), CallType.Method, 5)
                    End If

            End Select

        Catch ex As Exception
            valid = False

        End Try

        ' Each failure is recorded in Errors and also shown in a blocking message box, so a caller
        ' running many checks sees one dialog per failing value.
        If valid = False Then
            Errors.Add(Localization.StringTable.LookupString16949() & item & Localization.StringTable.LookupString16950() & Tipo)
            MsgBox(Localization.StringTable.LookupString16951() & item, MsgBoxStyle.Critical)
        End If

        Return valid

    End Function

    ''' <summary>
    ''' Looks up the rule for key and checks item against its optional minimum length, maximum
    ''' length and pattern, in that order, before the kind checks; the first failing check leaves
    ''' the Try with False. A missing rule makes the first lookup throw, which also gives False. The
    ''' Boolean is returned as Object.
    ''' </summary>
    Public Function ValidateNamedValue(json As Hashtable, key As String, item As Object) As Object

        Dim valid As Boolean = False
        Dim masc As Text.RegularExpressions.Match = Nothing
        Dim MinL As Integer = 0
        Dim MaxL As Integer = 0
        Dim Exp As String = Localization.StringTable.GetString0()
        Dim Tipo As String = Localization.StringTable.GetString0()
        Dim rule As Hashtable = Nothing

        Try
            rule = CType(json(key), Hashtable)
            Tipo = rule(Localization.StringTable.GetCachedString3005())
        Catch ex As Exception

        End Try

        Try
            If Not IsNothing(rule(Localization.StringTable.LookupString16941())) Then
                MinL = rule(Localization.StringTable.LookupString16941())

                'Longitud
                If item.ToString.Length < MinL Then
                    valid = False
                    Exit Try
                End If
            End If

            If Not IsNothing(rule(Localization.StringTable.LookupString16942())) Then
                MaxL = rule(Localization.StringTable.LookupString16942())

                ' Example: a maximum of 10 rejects an item of 11 characters. Here the cap applies
                ' whenever the entry exists, so unlike in ValidateValue a value of 0 is not
                ' treated as "no cap".
                If MaxL < item.ToString.Length Then
                    valid = False 'ERROR MAX
                    Exit Try
                End If
            End If

            If Not IsNothing(rule(Localization.StringTable.LookupString16943())) Then
                Exp = rule(Localization.StringTable.LookupString16943())

                ' The pattern must match starting at index 0, and CType requires an item that
                ' converts to String.
                masc = Text.RegularExpressions.Regex.Match(CType(item, String), Exp)
                If Not (masc.Success() AndAlso masc.Index = 0) Then
                    valid = False 'ERROR FORMAT
                    Exit Try
                End If
            End If

            Select Case Tipo.ToUpper

                Case = Localization.StringTable.LookupString16937()
                    Dim hashItem As Hashtable = Nothing
                    Try
                        hashItem = CType(item, Hashtable) 'Item instanciado a Hashtable.
                    Catch ex As Exception

                    End Try

                    If IsNothing(hashItem) Then
                        valid = False
                    End If

                Case = Localization.StringTable.LookupString16938()
                    Dim listItem As ArrayList = Nothing
                    Try
                        listItem = CType(item, ArrayList) 'Item instanciado a ArrayList.
                    Catch ex As Exception

                    End Try

                    If IsNothing(listItem) Then
                        valid = False
                    End If

                Case = Localization.StringTable.LookupString16939()
                    ' The default pattern applies only when no LookupString16943 entry was given,
                    ' since Exp keeps its initial value in that case.
                    If Exp = Localization.StringTable.GetString0() Then Exp = Localization.StringTable.LookupString16944()
                    masc = Text.RegularExpressions.Regex.Match(CType(item, String), Exp)

                    'Longitud
                    If masc.Success() AndAlso masc.Index = 0 Then
                        If Not ((MaxL >= item.ToString.Length) > MinL) Then
                            valid = True
                        Else
                            valid = False
                        End If
                    Else
                        valid = False 'ERROR
                    End If

                Case = Localization.StringTable.CachedString5284()
                    ' Same fixed pattern and index-0 anchoring as in ValidateValue.
                    masc = Text.RegularExpressions.Regex.Match(CType(item, String), Localization.StringTable.LookupString16946())

                    If masc.Success() AndAlso masc.Index = 0 Then
                        valid = True
                    Else
                        valid = False
                    End If

                ' Same late-bound checks as in ValidateValue; when none of the texts matches,
                ' valid keeps the False it started with.
                Case = Localization.StringTable.LookupString16940()
                    If CallByName(item, Localization.StringTable.LookupString16947(), CallType.Method, Localization.StringTable.LookupString16924(), StringComparison.OrdinalIgnoreCase) OrElse CallByName(item, Localization.StringTable.LookupString16947(), CallType.Method, Localization.StringTable.GetString13829(), StringComparison.OrdinalIgnoreCase) Then
                        valid = CallByName(item, Localization.StringTable.LookupString16948(), CallType.Method, 4)
                    ElseIf CallByName(item, Localization.StringTable.LookupString16947(), CallType.Method, Localization.StringTable.LookupString16925(), StringComparison.OrdinalIgnoreCase) Then
                        valid = CallByName(item, Localization.StringTable.LookupString16948(), CallType.Method, 5)
                    End If
            End Select

        Catch ex As Exception
            valid = False
        End Try

        ' Because valid starts False here, a kind that matches no case is recorded as a failure,
        ' unlike in ValidateValue.
        If valid = False Then
            Errors.Add(Localization.StringTable.LookupString16949() & item & Localization.StringTable.LookupString16950() & Tipo)
            MsgBox(Localization.StringTable.LookupString16951() & item, MsgBoxStyle.Critical)
        End If

        Return valid

    End Function

End Class

End Namespace
