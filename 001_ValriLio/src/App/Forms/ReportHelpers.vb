' Builds report text and markup by joining StringTable fragments, and keeps one shared, paginated
' OutputBuffer. WriteLine and WriteSectionHeader advance the buffer together through LineCount,
' PageNumber and MaxLinesPerPage. Other routines rewrite files on disk by inserting or swapping
' the MarkerOn/MarkerOff strings, fill a template recursively from nested ArrayList rows, and
' assemble address and contact text from settings or a database row. The progress-bar and
' status-label helpers drive controls on frmCfg. Page state lives in module fields, so callers
' must set PageNumber to 1 and LineCount to 0 before the first WriteLine to get InitialBuffer as
' the buffer's start.
Imports Localization
Imports DataEntry

Namespace App.Forms
Module ReportHelpers
    ''' <summary>
    ''' HTML numeric character reference; a browser renders it as the square-root (radical) sign,
    ''' U+221A.
    ''' </summary>
    Public Const RadicalEntity As String = "&#8730;"

    ''' <summary>
    ''' These values match the Case labels of formatCode in BuildFormattedElement. Code 15 has no
    ''' named constant here; in that Select it emits the same fragment as code 4.
    ''' </summary>
    Public Const FormatCode1 As Integer = 1
    Public Const FormatCode2 As Integer = 2
    Public Const FormatCode3 As Integer = 3
    Public Const FormatCode4 As Integer = 4
    Public Const FormatCode5 As Integer = 5
    Public Const FormatCode6 As Integer = 6
    Public Const FormatCode7 As Integer = 7
    Public Const FormatCode8 As Integer = 8
    Public Const FormatCode9 As Integer = 9
    Public Const FormatCode10 As Integer = 10
    Public Const FormatCode11 As Integer = 11
    Public Const FormatCode12 As Integer = 12
    Public Const FormatCode13 As Integer = 13
    Public Const FormatCode14 As Integer = 14
    Public Const FormatCode16 As Integer = 16
    Public Const FormatCode17 As Integer = 17
    Public Const FormatCode18 As Integer = 18
    Public Const FormatCode19 As Integer = 19
    Public Const FormatCode20 As Integer = 20
    Public Const FormatCode21 As Integer = 21
    Public Const FormatCode22 As Integer = 22
    Public Const FormatCode23 As Integer = 23
    Public Const FormatCode24 As Integer = 24
    Public Const FormatCode25 As Integer = 25
    Public Const FormatCode26 As Integer = 26
    Public Const FormatCode27 As Integer = 27
    Public Const FormatCode28 As Integer = 28
    Public Const FormatCode29 As Integer = 29

    Private PendingValue As Object
    Private PendingCount As Integer
    Public ReportTitle As String
    Public ReportSubtitle As String
    Public ReportItems As System.Collections.ArrayList

    ''' <summary>
    ''' Joins fixed fragments around the content, border, background colour and width. When height
    ''' keeps its default of -1, GetString1155 takes the place of the height fragment and number.
    ''' Example: width 690, height -1 gives "...690" followed by GetString1155; height 40 gives
    ''' "...690" followed by Text30746 and "40".
    ''' </summary>
    Public Function BuildColoredBlock(ByVal content As String, Optional ByVal width As Integer = 690, Optional ByVal height As Integer = -1, Optional ByVal border As Integer = 0, Optional ByVal backgroundColor As String = "#FFFFFF") As String
        Dim markup As String = StringTable.Blank()
        markup += StringTable.Text30740() & content & StringTable.Text30741() & border & StringTable.Text30742() & backgroundColor & StringTable.Text30743()
        markup &= StringTable.Text30744()
        ' IIf evaluates both branches before choosing, so both StringTable calls always run. Each
        ' one only returns a string, so this has no side effect.
        markup += StringTable.Text30745() & width & IIf(height = -1, StringTable.GetString1155(), StringTable.Text30746() & height) & StringTable.Text30747()
        Return markup
    End Function

    ''' <summary>
    ''' The pair is used together: InjectIntoFile inserts MarkerOn into a file, and ApplyMarkerSwap
    ''' replaces every occurrence of one with the other.
    ''' </summary>
    Public ReadOnly MarkerOn As Object = StringTable.Text30737()
    Public ReadOnly MarkerOff As Object = StringTable.Text30738()

    Public PrintHeaderEnabled As Boolean = True
    ''' <summary>
    ''' Set by ShowReportForm before frmCfg is shown, so code reached from that form can read which
    ''' report was requested.
    ''' </summary>
    Public CurrentReportType As Integer = 0

    Public Function BlankMarkup() As String
        Return StringTable.GetString5846()
    End Function

    ''' <summary>
    ''' Returns an empty string unless the row qualifies. Otherwise it returns one row with two
    ''' cells: the label cell, then the bold value cell, which ends with a spacer. labelSize and
    ''' valueSize arrive in BuildFormattedElement's formatCode slot, so they pick its numbered
    ''' fragments (18 and 16 by default). underline arrives as its lineHeight and is also written
    ''' into the row opening.
    ''' </summary>
    Private Function BuildLabelValueRow(ByVal label As Object, ByVal value As Object, Optional ByVal layout As Integer = 1, Optional ByVal force As Boolean = False, Optional ByVal labelSize As Integer = 18, Optional ByVal valueSize As Integer = 16,
                Optional ByVal underline As Integer = 0, Optional ByVal textColor As String = "") As String
        Dim row As String = StringTable.Blank()
        ' And binds tighter than Or, so the test reads (non-zero value And non-blank label) Or
        ' force. Neither operator short-circuits, so label.ToString runs even when force is True.
        ' Val of text such as "0.00" or "abc" is 0, so such values are dropped unless force is
        ' set.
        If Val(value) <> 0 And label.ToString.Trim <> StringTable.Blank() Or force Then
            row = row & StringTable.GetString22513() & underline.ToString & StringTable.GetString5209()
            Select Case layout
                ' Layout 2 splits the width 78/20 and uses the caller's textColor. Every other
                ' layout splits it 83/15 and ignores textColor in favour of the fixed colour
                ' GetString22514.
                Case 2
                    row += BuildFormattedElement(78, 0, 0, StringTable.PrimaryStyleKey(), 2, StringTable.DefaultFontName(), textColor, False, False, False, labelSize, underline) + label.ToString + BuildRowEnd(True, True, False, False, False)
                    row += BuildFormattedElement(20, 0, 0, StringTable.CachedText1438(), 2, StringTable.DefaultFontName(), textColor, True, False, False, valueSize, underline) + value.ToString + BuildRowEnd(True, True, False, False, True)
                Case Else
                    row += BuildFormattedElement(83, 0, 0, StringTable.PrimaryStyleKey(), 2, StringTable.DefaultFontName(), StringTable.GetString22514(), False, False, False, labelSize, underline) + label.ToString + BuildRowEnd(True, True, False, False, False)
                    row += BuildFormattedElement(15, 0, 0, StringTable.CachedText1438(), 2, StringTable.DefaultFontName(), StringTable.GetString22514(), True, False, False, valueSize, underline) + value.ToString + BuildRowEnd(True, True, False, False, True)
            End Select

            row &= StringTable.GetString5844()
        End If
        Return row
    End Function

    ''' <summary>
    ''' Appends up to three parts to prefix. line1 is added with a line break only when prefix is
    ''' non-blank, and it is always followed by the GetString1076 separator. line2 follows directly.
    ''' city starts a new line, and code and region are appended to it only when city is non-blank.
    ''' Example: prefix blank, line1 "A", line2 "B", city blank gives "A" + separator + "B". If an
    ''' error occurs, a message box shows it and the partly built result is returned.
    ''' </summary>
    Public Function ComposeTagString(ByVal prefix As String, ByVal line1 As String, ByVal line2 As String, ByVal city As String, ByVal code As String, ByVal region As String) As String
        Dim result As String = prefix
        Try
            If line1 <> StringTable.Blank() Then
                If prefix = StringTable.Blank() Then
                    result += line1 & StringTable.GetString1076()
                Else
                    result += StringTable.LineBreakText() & line1 & StringTable.GetString1076()
                End If
            End If

            If line2 <> StringTable.Blank() Then
                result += line2
            End If

            If city <> StringTable.Blank() Then
                ' code is joined with CachedText1480 and region with one Indent unit plus the
                ' separator. Both are dropped when blank, and both are dropped entirely when city
                ' is blank.
                result &= StringTable.LineBreakText() & city & IIf(code = StringTable.Blank(), StringTable.Blank(), StringTable.CachedText1480() & code) & IIf(region = StringTable.Blank(), StringTable.Blank(), Indent(0) & StringTable.GetString1076() & region)
            End If
        Catch ex As Exception
            MsgBox(StringTable.Text30748() & Err.Description, MsgBoxStyle.Critical)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Repeats LookupString28529, but always returns at least one copy. The loop runs from 1 to
    ''' count-1, so count 0 or 1 gives one unit and count 4 gives four (one initial copy plus three
    ''' in the loop).
    ''' </summary>
    Public Function Indent(Optional ByVal count As Integer = 0) As String
        Dim text As String = StringTable.LookupString28529()
        For i As Integer = 1 To count - 1
            text += StringTable.LookupString28529()
        Next
        Return text
    End Function

    ''' <summary>
    ''' Closes the markup that BuildFormattedElement opened. It adds the optional break, rule and
    ''' spacer fragments in that fixed order, then a closing fragment chosen by endCell/endRow, and
    ''' always ends with GetString22516.
    ''' </summary>
    Public Function BuildRowEnd(ByVal endCell As Boolean, ByVal endRow As Boolean, Optional ByVal addBreak As Boolean = False, Optional ByVal addRule As Boolean = False, Optional ByVal addSpacer As Boolean = False) As String
        Dim markup As String = StringTable.Blank()
        If addBreak Then
            markup &= StringTable.CachedStringAt18879()
        End If
        If addRule Then
            markup &= StringTable.GetString22515()
        End If
        If addSpacer Then
            markup &= StringTable.GetCachedString8031()
        End If

        ' Both flags select LookupString17036, exactly one of them selects GetCachedString7946,
        ' and neither adds nothing before the final fragment.
        If endCell = True And endRow = True Then
            markup &= StringTable.LookupString17036()
        ElseIf (endCell = True And endRow = False) Or (endCell = False And endRow = True) Then
            markup &= StringTable.GetCachedString7946()
        End If
        markup &= StringTable.GetString22516()
        Return markup
    End Function

    ''' <summary>
    ''' Opens a formatting element and returns it as a String typed Object; the matching close comes
    ''' from BuildRowEnd. Width (with UnitSuffix), height and border are written only when they are
    ''' above zero, so 0 means "omit". Next come the optional style and colour, GetString22534, the
    ''' optional numbered format and line height, and GetString5209. After that come the size and
    ''' font entries and the bold/italic/underline fragments.
    ''' </summary>
    Public Function BuildFormattedElement(ByVal width As Integer, ByVal height As Integer, ByVal border As Integer, ByVal style As String, ByVal size As Double, ByVal fontName As String, Optional ByVal textColor As String = "", Optional ByVal bold As Boolean = False, Optional ByVal italic As Boolean = False, Optional ByVal underline As Boolean = False, Optional ByVal formatCode As Integer = 0, Optional ByVal lineHeight As Integer = 0) As Object
        Dim markup As String = StringTable.GetString22517()
        If width > 0 Then
            markup &= StringTable.GetString22518() & width.ToString & StringTable.UnitSuffix()
        End If
        If height > 0 Then
            markup &= StringTable.GetString22519() & height.ToString
        End If
        If border > 0 Then
            markup &= StringTable.GetString22520() & border.ToString
        End If

        If style <> StringTable.Blank() Then
            ' The style is upper-cased before comparison, so a key matches only if the StringTable
            ' key equals the upper-cased argument. An unknown style adds nothing.
            Select Case UCase(style)
                Case StringTable.CachedString700()
                    markup &= StringTable.GetString22524()
                Case StringTable.CachedText1209()
                    markup &= StringTable.GetString22525()
                Case StringTable.CachedText1438()
                    markup &= StringTable.GetString22526()
                Case StringTable.PrimaryStyleKey()
                    markup &= StringTable.GetString22527()
                Case StringTable.AltStyleKey()
                    markup &= StringTable.GetString22528()
                Case StringTable.GetString22521()
                    markup &= StringTable.GetString22529()
                Case StringTable.GetString22522()
                    markup &= StringTable.GetString22530()
                Case StringTable.GetString22523()
                    markup &= StringTable.GetString22531()
                Case StringTable.GetString19569()
                    markup &= StringTable.GetString22532()
                Case StringTable.GetString19567()
                    markup &= StringTable.Text30749()
                Case StringTable.GetString19576()
                    markup &= StringTable.Text30750()
            End Select
        End If

        If textColor <> StringTable.Blank() Then
            markup &= StringTable.GetString22533() & textColor & StringTable.GetString1059()
        End If
        markup &= StringTable.GetString22534()

        ' formatCode 0 (the default) or any value outside 1 to 29 adds no fragment.
        Select Case formatCode
            Case 1
                markup &= StringTable.GetString22535()
            Case 2
                markup &= StringTable.GetString22536()
            Case 3
                markup &= StringTable.GetString22537()
            Case 4
                markup &= StringTable.GetString22538()
            Case 5
                markup &= StringTable.GetString22539()
            Case 6
                markup &= StringTable.GetString22540()
            Case 7
                markup &= StringTable.GetString22541()
            Case 8
                markup &= StringTable.GetString22542()
            Case 9
                markup &= StringTable.GetString22543()
            Case 10
                markup &= StringTable.GetString22544()
            Case 11
                markup &= StringTable.GetString22545()
            Case 12
                markup &= StringTable.GetString22546()
            Case 13
                markup &= StringTable.GetString22547()
            Case 14
                markup &= StringTable.GetString22548()
            ' Case 15 deliberately repeats the fragment of case 4.
            Case 15
                markup &= StringTable.GetString22538()
            Case 16
                markup &= StringTable.GetString22549()
            Case 17
                markup &= StringTable.GetString22550()
            Case 18
                markup &= StringTable.GetString22551()
            Case 19
                markup &= StringTable.GetString22552()
            Case 20
                markup &= StringTable.GetString22553()
            Case 21
                markup &= StringTable.GetString22554()
            Case 22
                markup &= StringTable.GetString22555()
            Case 23
                markup &= StringTable.GetString22556()
            Case 24
                markup &= StringTable.GetString22557()
            Case 25
                markup &= StringTable.GetString22558()
            Case 26
                markup &= StringTable.GetString22559()
            Case 27
                markup &= StringTable.GetString22560()
            Case 28
                markup &= StringTable.GetString22561()
            Case 29
                markup &= StringTable.GetString22562()
        End Select

        If lineHeight > 0 Then
            markup &= StringTable.GetString22563() & lineHeight.ToString & StringTable.UnitSuffix()
        End If
        markup &= StringTable.GetString5209()
        If size > 0 Or fontName <> StringTable.Blank() Then
            If size > 0 Then
                ' Double.ToString uses the current culture, so a fractional size such as 2.5 may
                ' be written with a comma where that culture uses one. A whole number such as 2 is
                ' written as "2".
                markup &= StringTable.GetString22564() & size.ToString & StringTable.GetString5209()
            End If
            If fontName <> StringTable.Blank() Then
                markup &= StringTable.GetString22565() & fontName & StringTable.GetString5209()
            End If
        End If

        If bold Then
            markup &= StringTable.BoldTag()
        End If
        If italic Then
            markup &= StringTable.GetString22566()
        End If
        If underline Then
            markup &= StringTable.GetString22567()
        End If

        Return markup
    End Function

    ''' <summary>
    ''' Emits SpacerText with one Indent unit on each side, between the slot fragments 2350 and
    ''' 2359.
    ''' </summary>
    Public Function BuildIndentedWrapper() As String
        Return StringTable.GetStringSlot2350() & Indent(0) & StringTable.SpacerText() & Indent(0) & StringTable.GetStringSlot2359()
    End Function

    ''' <summary>
    ''' Emits the same slot-fragment frame as BuildIndentedWrapper, but with four Indent units and
    ''' no spacer.
    ''' </summary>
    Public Function BuildQuadIndentBlock() As String
        Return StringTable.GetStringSlot2350() & Indent(4) & StringTable.GetStringSlot2359()
    End Function

    ''' <summary>
    ''' Rewrites the file in place. It finds the first Text30751, then the first GetString5209 at or
    ''' after it. It inserts Text30752, MarkerOn, GetString5209 and CachedText1528 at tagEnd + 1,
    ''' one character past where that match starts.
    ''' </summary>
    Public Sub InjectIntoFile(ByVal path As String)
        Dim content As String = StringTable.Blank()
        ' A blank path reads nothing, so the later check skips the write and the call does
        ' nothing.
        If path.Trim <> StringTable.Blank() Then
            content = System.IO.File.ReadAllText(path)
        End If

        If content.Trim <> StringTable.Blank() Then
            Dim start As Integer = content.IndexOf(StringTable.Text30751(), 0)
            If start <> -1 Then
                Dim tagEnd As Integer = content.IndexOf(StringTable.GetString5209(), start)
                If tagEnd <> -1 Then
                    content = content.Substring(0, tagEnd + 1) & StringTable.Text30752() & MarkerOn & StringTable.GetString5209() & StringTable.CachedText1528() & content.Substring(tagEnd + 1)
                End If
            End If

            ' The file is overwritten whenever it had non-blank content, even when no insertion
            ' point was found. Each call inserts another copy, so calling twice leaves two
            ' markers.
            My.Computer.FileSystem.WriteAllText(path, content, False)
        End If
    End Sub

    ''' <summary>
    ''' Reads the whole file, rewrites all marker occurrences, and writes it back. The return value
    ''' is always True, even after a failure that was only reported by a message box, so callers
    ''' cannot detect a failure from it.
    ''' </summary>
    Public Function ApplyMarkerSwap(ByVal path As String, ByVal enable As Boolean) As Boolean
        Try
            Dim content As String = System.IO.File.ReadAllText(path)

            If enable Then
                content = content.Replace(MarkerOff, MarkerOn)
            Else
                ' Disabling also turns every GetString5740 into SpacerText. Enabling does not
                ' reverse this, so an off/on cycle does not restore the original file.
                content = content.Replace(MarkerOn, MarkerOff)
                content = content.Replace(StringTable.GetString5740(), StringTable.SpacerText())
            End If

            System.IO.File.WriteAllText(path, content)
        Catch ex As Exception
            MsgBox(StringTable.Text30753() & Err.Description, MsgBoxStyle.Critical)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Uses late binding for Length and indexing, so any array can be passed. Each slot from
    ''' startIndex to the end receives the same value; for a reference type, that is the same
    ''' object. A startIndex past the end runs no iterations. A Nothing target fails and is reported
    ''' by a message box.
    ''' </summary>
    Public Sub FillArrayRange(ByVal target As Object, ByVal value As Object, Optional ByVal startIndex As Integer = 0)
        Try
            For index As Integer = startIndex To CInt(target.Length() - 1)
                target(index) = value
            Next
        Catch ex As Exception
            MsgBox(StringTable.Text30754() & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public PrefixText As String = StringTable.Blank()
    ''' <summary>
    ''' Page length used by WriteLine and WriteSectionHeader. A page break fires once LineCount
    ''' exceeds this value.
    ''' </summary>
    Public MaxLinesPerPage As Integer = 56
    Public LineCount As Integer
    ''' <summary>
    ''' Starts at 0 as an Integer default. WriteLine resets the buffer only when this is 1, so the
    ''' caller must set it before writing.
    ''' </summary>
    Public PageNumber As Integer
    Public OutputBuffer As String = StringTable.Blank()

    ''' <summary>
    ''' Appends the line plus the CachedText1528 terminator and ignores target. It does not touch
    ''' LineCount, so lines added this way are not counted toward page breaks.
    ''' </summary>
    Public Function AppendToBuffer(ByVal target As Object, ByVal line As String) As Object
        OutputBuffer &= line & StringTable.CachedText1528()
        Return True
    End Function

    ''' <summary>
    ''' Seed text copied into OutputBuffer when the first line of page 1 is written. Anything in
    ''' OutputBuffer before that moment is discarded.
    ''' </summary>
    Public InitialBuffer As String = StringTable.Blank()

    ''' <summary>
    ''' A blank line is replaced with GetString1155 before writing. After appending, the line either
    ''' advances LineCount or, when LineCount already exceeds MaxLinesPerPage, triggers
    ''' WriteSectionHeader(True) in place of the increment. Any exception here is swallowed with no
    ''' message.
    ''' </summary>
    Public Sub WriteLine(ByVal line As String)
        If line = StringTable.Blank() Then
            line = StringTable.GetString1155()
        End If
        Try
            If LineCount = 0 And PageNumber = 1 Then
                OutputBuffer = InitialBuffer
            End If

            OutputBuffer &= line
            OutputBuffer &= StringTable.CachedText1528()

            ' Trace with MaxLinesPerPage 56: the line written while LineCount is 57 triggers the
            ' header. Its padding loop is then skipped, because 57 > 55. The footer and form feed
            ' are written through this same routine after LineCount is set to 1, so they cannot
            ' re-trigger a break.
            If LineCount > MaxLinesPerPage Then
                WriteSectionHeader(True)
            Else
                LineCount += 1
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Boxed integers equal to their numbers. Slots 32, 35 and 51 are not declared.
    ''' </summary>
    Public ReadOnly Slot1 As Object = 1
    Public ReadOnly Slot2 As Object = 2
    Public ReadOnly Slot3 As Object = 3
    Public ReadOnly Slot4 As Object = 4
    Public ReadOnly Slot5 As Object = 5
    Public ReadOnly Slot6 As Object = 6
    Public ReadOnly Slot7 As Object = 7
    Public ReadOnly Slot8 As Object = 8
    Public ReadOnly Slot9 As Object = 9
    Public ReadOnly Slot10 As Object = 10
    Public ReadOnly Slot11 As Object = 11
    Public ReadOnly Slot12 As Object = 12
    Public ReadOnly Slot13 As Object = 13
    Public ReadOnly Slot14 As Object = 14
    Public ReadOnly Slot15 As Object = 15
    Public ReadOnly Slot16 As Object = 16
    Public ReadOnly Slot17 As Object = 17
    Public ReadOnly Slot18 As Object = 18
    Public ReadOnly Slot19 As Object = 19
    Public ReadOnly Slot20 As Object = 20
    Public ReadOnly Slot21 As Object = 21
    Public ReadOnly Slot22 As Object = 22
    Public ReadOnly Slot23 As Object = 23
    Public ReadOnly Slot24 As Object = 24
    Public ReadOnly Slot25 As Object = 25
    Public ReadOnly Slot26 As Object = 26
    Public ReadOnly Slot27 As Object = 27
    Public ReadOnly Slot28 As Object = 28
    Public ReadOnly Slot29 As Object = 29
    Public ReadOnly Slot30 As Object = 30
    Public ReadOnly Slot31 As Object = 31
    Public ReadOnly Slot33 As Object = 33
    Public ReadOnly Slot34 As Object = 34
    Public ReadOnly Slot36 As Object = 36
    Public ReadOnly Slot37 As Object = 37
    Public ReadOnly Slot38 As Object = 38
    Public ReadOnly Slot39 As Object = 39
    Public ReadOnly Slot40 As Object = 40
    Public ReadOnly Slot41 As Object = 41
    Public ReadOnly Slot42 As Object = 42
    Public ReadOnly Slot43 As Object = 43
    Public ReadOnly Slot44 As Object = 44
    Public ReadOnly Slot45 As Object = 45
    Public ReadOnly Slot46 As Object = 46
    Public ReadOnly Slot47 As Object = 47
    Public ReadOnly Slot48 As Object = 48
    Public ReadOnly Slot49 As Object = 49
    Public ReadOnly Slot50 As Object = 50
    Public ReadOnly Slot52 As Object = 52
    Public ReadOnly Slot53 As Object = 53

    Public ReadOnly Slot54 As Object = 54
    Public ReadOnly Slot55 As Object = 55
    Public ReadOnly Slot56 As Object = 56
    Public ReadOnly Slot57 As Object = 57
    Public ReadOnly Slot58 As Object = 58
    Public ReadOnly Slot59 As Object = 59
    Public ReadOnly Slot60 As Object = 60
    Public ReadOnly Slot61 As Object = 61
    Public ReadOnly DefaultSlot As Object = StringTable.Text30739()
    ''' <summary>
    ''' ChrW(12) is the ASCII form-feed control character. WriteSectionHeader writes it as its own
    ''' line to separate pages.
    ''' </summary>
    Public ReadOnly FormFeedChar As Object = ChrW(12)

    Private ReservedText As String = StringTable.Blank()
    ''' <summary>
    ''' Mutable public texts initialised from StringTable. Slots 1 to 3 start with the same string.
    ''' </summary>
    Public FieldText1 As String = StringTable.Text30633()
    Public FieldText2 As String = StringTable.Text30633()
    Public FieldText3 As String = StringTable.Text30633()
    Public FieldText4 As String = StringTable.Text30634()
    Public FieldText5 As String = StringTable.Text30635()
    Public FieldText6 As String = StringTable.Text30636()
    Public FieldText7 As String = StringTable.Text30639()
    Public FieldText8 As String = StringTable.Text30640()
    Public FieldText9 As String = StringTable.Text30641()
    Public FieldText10 As String = StringTable.Text30642()
    Public FieldText11 As String = StringTable.Text30637()
    Public FieldText12 As String = StringTable.Text30638()

    ''' <summary>
    ''' Maps the value's runtime type name (GetType().ToString, for example "System.Int32") to one
    ''' of four labels. Nothing and any unlisted type both return CachedText1211.
    ''' </summary>
    Public Function GetTypeLabel(ByVal value As Object) As String
        If IsNothing(value) Then
            Return StringTable.CachedText1211()
        Else
            Dim typeName As String = value.GetType().ToString()
            Select Case typeName
                Case StringTable.GetString22485(), StringTable.GetString22484()
                    Return StringTable.GetString1102()
                Case StringTable.GetString9124()
                    Return StringTable.CachedString700()
                Case StringTable.GetText15580()
                    Return StringTable.CachedText1209()
                Case StringTable.Text30755(), StringTable.Text30756()
                    Return StringTable.CachedText1436()
                Case Else
                    Return StringTable.CachedText1211()
            End Select
        End If
    End Function

    ''' <summary>
    ''' Acts only when pageBreak is True and a Boolean maps to CachedText1209 in GetTypeLabel;
    ''' otherwise nothing is written. It fills the page, writes a footer with the page number and a
    ''' form-feed line, resets LineCount to 1 and increments PageNumber.
    ''' </summary>
    Public Sub WriteSectionHeader(ByVal pageBreak As Boolean, Optional ByVal title As String = "")
        Try
            Dim pending As String = StringTable.Blank()
            If GetTypeLabel(pageBreak) = StringTable.CachedText1209() And pageBreak Then
                If pageBreak = True Then
                    ' The loop pads with blank lines until LineCount reaches 56. Example: a direct
                    ' call at LineCount 10 writes 46 blank lines, each incrementing LineCount
                    ' through WriteLine.
                    While Not (LineCount > (MaxLinesPerPage - 1))
                        WriteLine(StringTable.GetString1155())
                    End While
                    LineCount = 1
                    ' Str puts a leading space before a non-negative number (Str(3) is " 3"), and
                    ' Trim removes it. The 36 spaces indent the footer text.
                    WriteLine(Space(36) & StringTable.PagePrefixText() & Str(PageNumber).Trim & StringTable.ClosingText())
                    WriteLine(CStr(FormFeedChar))
                    LineCount = 1
                Else
                    WriteLine(Space(36) & StringTable.PagePrefixText() & Str(PageNumber).Trim & StringTable.ClosingText())
                    LineCount = 1
                End If
                PageNumber += 1
            End If
        Catch ex As Exception
            MsgBox(StringTable.Text30757() & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Formats a number to fit a pattern. The pattern's length sets the field width, the position
    ''' of the CachedText1457 marker sets the decimal count, and any text from UnitSuffix onward is
    ''' a suffix. The result is right-aligned with spaces to the full pattern width, suffix
    ''' included. On error it returns the initial blank string after a message box.
    ''' </summary>
    Public Function FormatNumberValue(ByVal value As Object, ByVal pattern As String) As String
        Dim result As String = StringTable.Blank()
        Try
            ' Measured before the suffix is cut off. Below it becomes the count of pattern
            ' characters before the marker plus one.
            Dim decimalPos As Integer = pattern.IndexOf(StringTable.CachedText1457())
            Dim suffix As String = StringTable.Blank()
            Dim isNegative As Boolean = IIf(Val(value) < 0, True, False)

            If pattern.IndexOf(StringTable.UnitSuffix()) > -1 Then
                suffix = pattern.Substring(pattern.IndexOf(StringTable.UnitSuffix()))
                pattern = pattern.Substring(0, pattern.IndexOf(StringTable.UnitSuffix()))
            End If

            ' The sign is removed by dropping the first character of the value's text, so the text
            ' must begin with it. The sign is added back, as CachedText1480, when the result is
            ' assembled.
            If isNegative Then
                value = value.ToString.Substring(1)
            End If

            If decimalPos > -1 Then
                decimalPos += 1
                ' Decimal count = pattern length minus (marker index + 1). Example: a 7-character
                ' pattern with the marker at index 4 gives 7 - 5 = 2 places. IncludeLeadingDigit
                ' False makes FormatNumber omit the zero before the decimal separator for values
                ' below 1; grouping is off.
                value = FormatNumber(value, pattern.Length - decimalPos, TriState.False, TriState.False, TriState.False)
            ElseIf value.ToString.IndexOf(StringTable.CachedText1457()) > -1 Then
                value = value.ToString.Substring(0, value.ToString.IndexOf(StringTable.CachedText1457()))
            End If

            ' Puts LeadingZeroText back in front when the formatted value starts with the marker
            ' or is the marker followed only by zeros. A value equal to Text30758 is left as is.
            If value <> StringTable.Text30758() And (Mid(value, 1, 1) = StringTable.CachedText1457() Or value = DataHelpers.PadRightText(StringTable.CachedText1457(), pattern.Length - decimalPos + 1, "0"c)) Then value = StringTable.LeadingZeroText() & value
            pattern &= suffix
            value = IIf(isNegative, StringTable.CachedText1480(), StringTable.Blank()) & value.ToString & suffix
            result = DataHelpers.PadLeftText(value.ToString, pattern.Length, " "c)

        Catch ex As Exception
            MsgBox(StringTable.Text30759() & Err.Description, MsgBoxStyle.Critical)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Returns a piece of text using Mid, which is 1-based. A start of 1 begins at the first
    ''' character. A start above 1 begins at character start+1, the same as Substring(start). A
    ''' start of 0 makes Mid throw, so the error is shown and the whole text is returned. Example:
    ''' "ABCDEF", start 2, length 0 gives length 4 and Mid(text, 3, 4) = "CDEF".
    ''' </summary>
    Public Function SafeSubstring(ByVal text As String, ByVal start As Integer, Optional ByVal length As Integer = 0) As String
        Dim result As String = text
        Try
            If length = 0 Then
                length = text.Length - CInt(IIf(start > 1, start, 0))
            End If
            ' When start is past the end of the text, the text is returned unchanged.
            If text.Length >= start Then
                If length >= text.Length Then
                    length = text.Length
                End If

                result = Mid(text, start + IIf(start > 1, 1, 0), length)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' The static counter cycles so that about 26 calls hide the label (foreground set to its own
    ''' background) and then about 24 calls show it in blue. Calling this repeatedly therefore makes
    ''' the message blink.
    ''' </summary>
    Public Sub ToggleStatusColor()
        Static blinkCount As Integer = 0
        If blinkCount > 25 And blinkCount <> 50 Then
            frmCfg.Mensagem.ForeColor = Color.Blue
            blinkCount += 1
        Else
            If blinkCount >= 50 Then
                blinkCount = 0
            End If
            blinkCount += 1
            frmCfg.Mensagem.ForeColor = frmCfg.Mensagem.BackColor
        End If
        ' Refresh repaints immediately, so the colour change shows even while a long loop keeps
        ' the message loop from running.
        frmCfg.Mensagem.Refresh()
    End Sub

    ''' <summary>
    ''' Steps the bar only if the step fits. Example: Value 95, Step 10, Maximum 100 gives 105 &gt;
    ''' 100, so the value stays at 95, the bar is sent behind other controls and the status text
    ''' changes. Both paths advance the blink.
    ''' </summary>
    Public Sub AdvanceProgressBar(ByRef bar As ProgressBar)
        If (bar.Value + bar.Step) > bar.Maximum Then

            bar.SendToBack()

            frmCfg.Mensagem.Text = StringTable.Text30760()
            ToggleStatusColor()
        Else
            bar.Value += bar.Step
            ToggleStatusColor()

        End If
    End Sub

    ''' <summary>
    ''' Splits text at GetString1155 into at most five parts, kept in parts(1) to parts(5); parts(0)
    ''' is unused. It then appends one width-padded segment to each of columns(1) and onward;
    ''' columns(0) is untouched. When a part and the next one fit together within width, they are
    ''' merged onto one line. Text after a fifth separator is dropped.
    ''' </summary>
    Public Sub WrapTextIntoColumns(ByRef columns() As String, ByVal text As String, ByVal width As Integer, Optional ByVal allowOverflow As Boolean = False)
        Dim parts(5) As String
        ' Pre-filling every element keeps the later Trim calls from failing on parts that the
        ' split never assigns.
        FillArrayRange(parts, StringTable.GetString1155(), 0)
        Dim pos1 As Integer = text.IndexOf(StringTable.GetString1155(), 0)
        If pos1 <> -1 Then
            parts(1) = Mid(text, 1, pos1)
            Dim pos2 As Integer = text.IndexOf(StringTable.GetString1155(), pos1 + 1)
            If pos2 <> -1 Then
                Dim segmentLength As Integer = pos2 - pos1
                ' Each middle part starts one character after a separator and runs pos(n+1) -
                ' pos(n) characters, so it ends on the first character of the next separator. The
                ' later Trim handles this trailing character.
                parts(2) = Mid(text, pos1 + 2, segmentLength)
                Dim pos3 As Integer = text.IndexOf(StringTable.GetString1155(), pos2 + 1)
                If pos3 <> -1 Then
                    segmentLength = pos3 - pos2
                    parts(3) = Mid(text, pos2 + 2, segmentLength)
                    Dim pos4 As Integer = text.IndexOf(StringTable.GetString1155(), pos3 + 1)
                    If pos4 <> -1 Then
                        segmentLength = pos4 - pos3
                        parts(4) = Mid(text, pos3 + 2, segmentLength)

                        Dim pos5 As Integer = text.IndexOf(StringTable.GetString1155(), pos4 + 1)
                        If pos5 <> -1 Then
                            segmentLength = pos5 - pos4
                            parts(5) = Mid(text, pos4 + 2, segmentLength)
                        Else
                            parts(5) = Mid(text, pos4 + 2, text.Length - 1 - pos4)
                        End If
                    Else
                        parts(4) = Mid(text, pos3 + 2, text.Length - 1 - pos3)
                    End If
                Else
                    parts(3) = Mid(text, pos2 + 2, text.Length - 1 - pos2)
                End If
            Else
                parts(2) = Mid(text, pos1 + 2, text.Length - 1 - pos1)
            End If
        Else
            parts(1) = text
        End If

        Try
            Dim partIndex As Integer = 1
            For lineIndex As Integer = 1 To columns.Length() - 1
                If partIndex <= parts.Length - 1 Then
                    Dim segment As String = parts(partIndex).Trim
                    ' A merge is tried only when the current segment is non-blank and at most
                    ' width characters long. Only one following part can be absorbed per line.
                    If segment.Trim <> StringTable.Blank() And (segment.Length - 1) < width Then
                        If partIndex + 1 <= parts.Length - 1 Then
                            Dim nextSegment As String = parts(partIndex + 1).Trim
                            If nextSegment.Trim <> StringTable.Blank() And (segment & StringTable.GetString1155() & nextSegment).Length <= width Then
                                segment &= StringTable.GetString1155() & nextSegment
                                partIndex += 1
                            End If
                        End If
                    End If

                    ' With allowOverflow, a segment at least two characters longer than width goes
                    ' through PadRightText; any other segment is right-aligned with PadLeftText.
                    ' Without allowOverflow, every segment uses PadRightText.
                    If allowOverflow Then
                        columns(lineIndex) += IIf((segment.Length - 1) > width, DataHelpers.PadRightText(segment.Trim, width, " "c), DataHelpers.PadLeftText(segment.Trim, width, " "c))
                    Else
                        columns(lineIndex) += DataHelpers.PadRightText(segment.Trim, width, " "c)
                    End If

                    partIndex += 1
                Else
                    ' Once the parts run out, the remaining lines each receive a blank padded to
                    ' width.
                    columns(lineIndex) += DataHelpers.PadRightText(StringTable.Blank(), width, " "c)
                End If
            Next
        Catch ex As Exception
            MsgBox(StringTable.Text30761() & Err.Description, MsgBoxStyle.OkOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Records the report type, hands the caller and flag to frmCfg, and shows the form modelessly,
    ''' so this returns at once. The option checkboxes are only ever made visible and checked here,
    ''' never hidden or cleared.
    ''' </summary>
    Public Sub ShowReportForm(ByVal reportType As Integer, ByRef caller As System.Windows.Forms.Form, Optional ByVal callerFlag As Boolean = False, Optional ByVal showOption1 As Boolean = False, Optional ByVal showOption2 As Boolean = False)
        Try
            CurrentReportType = reportType

            frmCfg.CallerForm = caller
            frmCfg.CallerFlag = callerFlag
            If showOption1 Then
                frmCfg.Option1Check.Visible = True
                frmCfg.Option1Check.Checked = True
            End If

            If showOption2 Then
                frmCfg.Option2Check.Visible = True
                frmCfg.Option2Check.Checked = True
            End If

            frmCfg.Show()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Appends every element through AppendToBuffer, so LineCount is not advanced. count grows by
    ''' one less than the number of elements: 3 items add 2, and an empty array subtracts 1. Nothing
    ''' is skipped silently.
    ''' </summary>
    Public Sub WriteNestedItems(ByRef items As Object, ByRef count As Integer)
        Try
            If Not IsNothing(items) Then
                For i As Integer = 0 To items.length() - 1
                    AppendToBuffer(0, items(i))
                Next
                count += items.length() - 1
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a template from a list of (key, value) pairs, processed in list order, so earlier
    ''' replacements also change the blocks split out later. A scalar value replaces every
    ''' occurrence of its key. An array value is a repeating block: value(0) holds the data rows,
    ''' and value(1), value(2) and onward are the placeholder keys for each column. Each data row is
    ''' rendered by a recursive call on the text between the key's open and close markers.
    ''' </summary>
    Public Function RenderTableList(ByVal rows As ArrayList, ByVal template As String) As String
        Try
            For i As Integer = 0 To rows.Count() - 1
                Try
                    If rows.Item(i)(1).GetType().IsArray Then
                        Dim rendered As String = StringTable.Blank()
                        Dim fieldList As ArrayList
                        Dim cell As Object = Nothing
                        Dim key As String = StringTable.Blank()
                        Dim wrap As Boolean = False

                        Dim sections() As Object
                        ' Splits the template at the open and close markers built from this pair's
                        ' key. sections(1) is used as the per-row block, and sections(2) and
                        ' sections(3) become the text around the rendered rows.
                        sections = DataHelpers.SplitBetweenMarkers(StringTable.GetCachedString7940() & rows.Item(i)(0) & StringTable.GetString5209(), StringTable.GetCachedString7941() & rows.Item(i)(0) & StringTable.GetString5209(), template)

                        For rowIndex As Integer = 0 To rows.Item(i)(1)(0).length() - 1
                            fieldList = New ArrayList
                            wrap = False
                            ' Column c of a data row pairs cell c-1 with placeholder value(c). A
                            ' cell can be an array of {text, wrap flag} or plain text.
                            For colIndex As Integer = 1 To rows.Item(i)(1).Length() - 1
                                cell = rows.Item(i)(1)(0)(rowIndex)(colIndex - 1)

                                Try
                                    ' A failing cell is ignored, so key keeps the previous
                                    ' column's text. wrap is reset only per data row, so one
                                    ' flagged column makes the whole row use the wrapped block.
                                    If cell.GetType().IsArray Then
                                        key = cell(0)
                                        wrap = cell(1)
                                    Else
                                        key = cell
                                    End If
                                Catch ex As Exception
                                End Try

                                fieldList.Add(New Object() {rows.Item(i)(1)(colIndex), key})

                            Next

                            Try
                                ' A wrapped row renders from a copy of the block with
                                ' GetString5837 replaced by Text30763.
                                If wrap Then
                                    rendered &= RenderTableList(fieldList, sections(1).ToString.Replace(StringTable.GetString5837(), StringTable.Text30763()))
                                Else
                                    rendered &= RenderTableList(fieldList, sections(1))
                                End If
                            Catch ex As Exception
                                MsgBox(Err.Description, MsgBoxStyle.Critical)
                            End Try

                        Next

                        ' The rendered rows replace the whole marked block, and any leftover
                        ' markers for this key are then removed.
                        template = sections(2) & rendered & sections(3)
                        template = template.Replace(StringTable.GetCachedString7940() & rows.Item(i)(0) & StringTable.GetString5209(), StringTable.Blank())
                        template = template.Replace(StringTable.GetCachedString7941() & rows.Item(i)(0) & StringTable.GetString5209(), StringTable.Blank())
                    Else
                        Try
                            ' Blank keys are skipped. Errors in this pair, and in any pair as a
                            ' whole, are swallowed without a message.
                            If rows.Item(i)(0) <> StringTable.Blank() Then
                                template = template.Replace(rows.Item(i)(0), rows.Item(i)(1))
                            End If
                        Catch ex As Exception
                        End Try
                    End If

                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Return template
    End Function

    ''' <summary>
    ''' Builds its result from OutputBuffer, not from content. It replaces the placeholder Text30764
    ''' &amp; slot &amp; Text30765 with the current record's name and value. content is returned
    ''' unchanged only when both the style and the name of the record are blank.
    ''' </summary>
    Public Function ApplyTemplateRow(ByVal content As String, Optional ByVal slot As Integer = 5) As String

        ' The first three characters of the style value each act as an optional tag letter. A
        ' blank character adds no tag.
        If ImportModule.RecordValues(CInt(ImportModule.StyleIndex)) <> StringTable.Blank() Then
            Dim firstFlag As String = Mid(ImportModule.RecordValues(CInt(ImportModule.StyleIndex)), 1, 1)
            Dim secondFlag As String = Mid(ImportModule.RecordValues(CInt(ImportModule.StyleIndex)), 2, 1)
            Dim thirdFlag As String = Mid(ImportModule.RecordValues(CInt(ImportModule.StyleIndex)), 3, 1)

            Dim openTags As String = IIf(firstFlag.Trim = StringTable.Blank(), StringTable.Blank(), StringTable.GetCachedString7940() & firstFlag & StringTable.GetString5209()) & IIf(secondFlag.Trim = StringTable.Blank(), StringTable.Blank(), StringTable.GetCachedString7940() & secondFlag & StringTable.GetString5209()) & IIf(thirdFlag.Trim = StringTable.Blank(), StringTable.Blank(), StringTable.GetCachedString7940() & thirdFlag & StringTable.GetString5209())
            ' Close tags are written in reverse order so they nest correctly. Example: style
            ' letters X, Y, Z open X, Y, Z and close Z, Y, X.
            Dim closeTags As String = IIf(thirdFlag.Trim = StringTable.Blank(), StringTable.Blank(), StringTable.GetCachedString7941() & thirdFlag & StringTable.GetString5209()) & IIf(secondFlag.Trim = StringTable.Blank(), StringTable.Blank(), StringTable.GetCachedString7941() & secondFlag & StringTable.GetString5209()) & IIf(firstFlag.Trim = StringTable.Blank(), StringTable.Blank(), StringTable.GetCachedString7941() & firstFlag & StringTable.GetString5209())

            content = OutputBuffer.Replace(StringTable.Text30764() & slot & StringTable.Text30765(), StringTable.GetCachedString7943() & ImportModule.RecordValues(CInt(ImportModule.NameIndex)) & StringTable.GetCachedString7947() & ImportModule.RecordValues(CInt(ImportModule.ValueIndex)) & StringTable.GetCachedString7945() & openTags & StringTable.CachedText1514() & closeTags & StringTable.GetCachedString7946())
        Else
            If ImportModule.RecordValues(CInt(ImportModule.NameIndex)) <> StringTable.Blank() Then
                content = OutputBuffer.Replace(StringTable.Text30764() & slot & StringTable.Text30765(), StringTable.GetCachedString7943() & ImportModule.RecordValues(CInt(ImportModule.NameIndex)) & StringTable.GetCachedString7947() & ImportModule.RecordValues(CInt(ImportModule.ValueIndex)) & StringTable.GetCachedString7948())
            End If
        End If

        Return content
    End Function

    ''' <summary>
    ''' Assembles the address and contact block from SettingsStore. The address lines, city and pin
    ''' are wrapped in the GetCachedString7952/7953 pair. Each non-blank contact entry (phone,
    ''' mobile, email, tax id, website) is appended in that order, and the contact line follows the
    ''' address after a line break only when at least one entry exists.
    ''' </summary>
    Public Function BuildReportHeader() As String
        Dim header As String = StringTable.Blank()
        Dim contacts As String = StringTable.Blank()

        If DataHelpers.SettingsStore(DataHelpers.PhoneIndex) <> StringTable.Blank() Then
            contacts += IIf(contacts <> StringTable.Blank(), StringTable.GetString1076(), StringTable.Blank()) & StringTable.GetCachedString7951() & StringTable.GetCachedString7952() & DataHelpers.SettingsStore(DataHelpers.PhoneIndex) & StringTable.GetCachedString7953()
        End If
        If DataHelpers.SettingsStore(DataHelpers.MobileIndex) <> StringTable.Blank() Then
            ' Entries after the phone get two Indent units and are preceded by the GetString1076
            ' separator when something came before.
            contacts += IIf(contacts <> StringTable.Blank(), StringTable.GetString1076(), StringTable.Blank()) & Indent(0) & Indent(0) & StringTable.GetCachedString7955() & StringTable.GetCachedString7952() & DataHelpers.SettingsStore(DataHelpers.MobileIndex) & StringTable.GetCachedString7953()
        End If
        If DataHelpers.SettingsStore(DataHelpers.EmailIndex) <> StringTable.Blank() Then
            contacts += IIf(contacts <> StringTable.Blank(), StringTable.GetString1076(), StringTable.Blank()) & Indent(0) & Indent(0) & StringTable.GetCachedString7969() & StringTable.GetCachedString7952() & DataHelpers.SettingsStore(DataHelpers.EmailIndex) & StringTable.GetCachedString7953()
        End If
        If DataHelpers.SettingsStore(DataHelpers.TaxIdIndex) <> StringTable.Blank() Then
            contacts += IIf(contacts <> StringTable.Blank(), StringTable.GetString1076(), StringTable.Blank()) & Indent(0) & Indent(0) & StringTable.StringAt20503() & StringTable.GetCachedString7952() & DataHelpers.SettingsStore(DataHelpers.TaxIdIndex) & StringTable.GetCachedString7953()
        End If
        If DataHelpers.SettingsStore(DataHelpers.WebsiteIndex) <> StringTable.Blank() Then
            ' Both IIf branches are blank, so the website entry gets no separator, only the
            ' indent.
            contacts += IIf(contacts <> StringTable.Blank(), StringTable.Blank(), StringTable.Blank()) & Indent(0) & Indent(0) & StringTable.GetCachedString7973() & StringTable.GetCachedString7952() & DataHelpers.SettingsStore(DataHelpers.WebsiteIndex) & StringTable.GetCachedString7953()
        End If

        header = StringTable.GetCachedString7952() & DataHelpers.SettingsStore(DataHelpers.AddressLine1Index) & IIf(DataHelpers.SettingsStore(DataHelpers.AddressLine1Index) <> StringTable.Blank(), StringTable.GetString5772(), StringTable.Blank()) & DataHelpers.SettingsStore(DataHelpers.AddressLine2Index)
        header += IIf(DataHelpers.SettingsStore(DataHelpers.AddressLine1Index) <> StringTable.Blank() Or DataHelpers.SettingsStore(DataHelpers.AddressLine2Index) <> StringTable.Blank(), StringTable.LineBreakText(), StringTable.Blank()) & DataHelpers.SettingsStore(DataHelpers.AddressLine3Index) & IIf(DataHelpers.SettingsStore(DataHelpers.AddressLine3Index) <> StringTable.Blank(), StringTable.GetString5772(), StringTable.Blank()) & DataHelpers.SettingsStore(DataHelpers.CityIndex) & IIf(DataHelpers.SettingsStore(DataHelpers.PinCodeIndex) <> StringTable.Blank(), StringTable.GetCachedString7956(), StringTable.Blank()) & DataHelpers.SettingsStore(DataHelpers.PinCodeIndex) & StringTable.GetCachedString7953()
        header += IIf(contacts.Trim <> StringTable.Blank(), StringTable.LineBreakText() & contacts, StringTable.Blank())

        Return header
    End Function

    ''' <summary>
    ''' A numeric source is appended to SelectRecordSql and run on the shared connection, and the
    ''' first row is read. Any other source is used as an already open reader positioned on a row.
    ''' The returned address joins the address, city, pin and state with SeparatorText.
    ''' </summary>
    Public Function BuildDatabaseRow(ByVal source As Object) As String
        Dim result As String = StringTable.Blank()
        Dim command As System.Data.OleDb.OleDbCommand = Nothing
        Dim reader As System.Data.OleDb.OleDbDataReader = Nothing
        Try

            If IsNumeric(source) Then
                command = New System.Data.OleDb.OleDbCommand(StringTable.SelectRecordSql() & source, DataHelpers.DataConnection.Connection)
                reader = command.ExecuteReader()
                reader.Read()
            Else
                ' A caller-supplied reader is never closed here; cleanup below runs only when this
                ' routine created the command.
                reader = source
            End If

            result = reader(StringTable.Address1Column()).ToString.Trim & IIf(reader(StringTable.Address1Column()).ToString.Trim <> StringTable.Blank(), StringTable.GetString5772(), StringTable.Blank()) & reader(StringTable.GetStringSlot2418()).ToString.Trim
            ' The separator before address 3/4 is added only when earlier text exists and at least
            ' one of address 3 or 4 is non-blank.
            result += IIf(result <> StringTable.Blank() And (reader(StringTable.GetStringSlot2419()).ToString.Trim <> StringTable.Blank() Or reader(StringTable.Address4Column()).ToString.Trim <> StringTable.Blank()), StringTable.SeparatorText(), StringTable.Blank()) & reader(StringTable.GetStringSlot2419()) & IIf(reader(StringTable.GetStringSlot2419()).ToString.Trim <> StringTable.Blank(), StringTable.GetString5772(), StringTable.Blank()) & reader(StringTable.Address4Column()).ToString.Trim
            result += IIf(result <> StringTable.Blank(), StringTable.SeparatorText(), StringTable.Blank()) & reader(StringTable.CityColumn()) & IIf(reader(StringTable.PinColumn()).ToString <> StringTable.Blank(), StringTable.GetCachedString7956(), StringTable.Blank()) & reader(StringTable.PinColumn())
            ' A non-blank state is followed by DataHelpers.LookupValue of it, inside
            ' OpenBracketText and ClosingText.
            result += IIf(result <> StringTable.Blank(), StringTable.SeparatorText(), StringTable.Blank()) & reader(StringTable.StateColumn()).ToString() & IIf(reader(StringTable.StateColumn()).ToString.Trim = StringTable.Blank(), StringTable.Blank(), StringTable.OpenBracketText() & DataHelpers.LookupValue(reader(StringTable.StateColumn())) & StringTable.ClosingText())

            If IsNothing(command) = False Then
                command.Dispose()

                reader.Close()
            End If
        Catch ex As Exception
            ' If Read found no row, or a column is missing, field access throws. The created
            ' command and reader are released here, and whatever text was already built is
            ' returned.
            If IsNothing(command) = False Then
                command.Dispose()
                If IsNothing(reader) = False Then reader.Close()
            End If
        End Try

        Return result
    End Function
End Module
End Namespace
