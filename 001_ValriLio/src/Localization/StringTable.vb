' Serves the 366 StringTable entries numbered 23562 to 23927, with one parameterless Shared
' accessor per entry. Each accessor reads the shared Cache array at its own number and returns
' that slot when it holds a string. Only a Nothing slot leads to a call to LoadString with the
' entry number and two integers that place the entry in a store the accessors lay out end to end.
' No accessor calls another, so once Cache is in place they can be called in any order. None of
' them assigns Cache, so while a slot stays Nothing every call to its accessor reaches LoadString
' again.
Namespace Localization
Partial Friend Class StringTable

    ''' <summary>
    ''' Shared cache indexed by entry number. Every accessor in this file reads it directly, so it
    ''' must hold an array with an upper bound of at least 23927 before the first call. Otherwise
    ''' the read throws a NullReferenceException while the array is still Nothing, or an
    ''' IndexOutOfRangeException for a slot past its end. A slot that holds Nothing counts as not
    ''' loaded. This file only reads slots and never writes them.
    ''' </summary>
    Friend Shared Cache() As String

    ''' <summary>
    ''' The two-argument If evaluates LoadString only when Cache(23562) is Nothing. A slot holding
    ''' an empty string therefore counts as loaded and is returned as it is. Three numbers must
    ''' agree in every accessor: the method name suffix, the Cache index and the first LoadString
    ''' argument. If one of them differs, the accessor pairs one entry's cache slot with another
    ''' entry's stored text.
    ''' </summary>
    Public Shared Function GetString23562() As String
        ' Entries sit back to back in the store: each entry's second argument equals the previous
        ' entry's second plus its third. Here 397335 + 42 = 397377, which is where 23563 starts.
        ' Inserting, removing or resizing any entry moves the start of every entry after it, and
        ' all of those calls must be updated together.
        Return If(Cache(23562), LoadString(23562, 397335, 42))
    End Function

    ''' <summary>
    ''' Between 23562 and 23574 the starts climb from 397335 to 397846, so those thirteen entries
    ''' together cover 511 units. Changing any one of their spans by d moves every later start by d
    ''' as well, up to 403123 for entry 23927.
    ''' </summary>
    Public Shared Function GetString23563() As String
        ' 397377 + 28 = 397405, the start of 23564. The third argument is always measured in the
        ' same unit as the second, since it is the step between neighbouring starts.
        Return If(Cache(23563), LoadString(23563, 397377, 28))
    End Function

    Public Shared Function GetString23564() As String
        ' 397405 + 64 = 397469, where GetString23565 starts. The first ten spans run 42, 28, 64,
        ' 28, 13, 40, 34, 40, 36 and 28, so 64 is the widest of them, and together they total
        ' 397688 − 397335 = 353.
        Return If(Cache(23564), LoadString(23564, 397405, 64))
    End Function

    Public Shared Function GetString23565() As String
        ' Entries 23563, 23565 and 23571 all span 28 but start at 397377, 397469 and 397660, so a
        ' span alone never tells entries apart; only the entry number does. 397469 + 28 = 397497
        ' starts 23566.
        Return If(Cache(23565), LoadString(23565, 397469, 28))
    End Function

    Public Shared Function GetString23566() As String
        ' 13 is the narrowest of the first ten spans: 397497 + 13 = 397510 is the second argument
        ' of GetString23567.
        Return If(Cache(23566), LoadString(23566, 397497, 13))
    End Function

    Public Shared Function GetString23567() As String
        Return If(Cache(23567), LoadString(23567, 397510, 40))
    End Function

    Public Shared Function GetString23568() As String
        ' 397550 + 34 = 397584. Entries 23567 and 23569 both span 40, and the 34 between them is
        ' why their starts differ by 74 rather than 80.
        Return If(Cache(23568), LoadString(23568, 397550, 34))
    End Function

    Public Shared Function GetString23569() As String
        Return If(Cache(23569), LoadString(23569, 397584, 40))
    End Function

    Public Shared Function GetString23570() As String
        Return If(Cache(23570), LoadString(23570, 397624, 36))
    End Function

    Public Shared Function GetString23571() As String
        ' If LoadString throws, the If expression has no handler, so the exception reaches the
        ' caller and Cache(23571) is not touched here. The next call reads the same slot and tries
        ' LoadString again if it is still Nothing. 397660 + 28 = 397688 starts 23572.
        Return If(Cache(23571), LoadString(23571, 397660, 28))
    End Function

    Public Shared Function GetString23572() As String
        ' 397688 + 29 = 397717, the start of the 81-wide entry 23573.
        Return If(Cache(23572), LoadString(23572, 397688, 29))
    End Function

    Public Shared Function GetString23573() As String
        ' At 81 this is one of the longer spans in the file: 397717 + 81 = 397798, where 23574
        ' begins.
        Return If(Cache(23573), LoadString(23573, 397717, 81))
    End Function

    Public Shared Function GetString23574() As String
        ' 397798 + 48 = 397846 is where the 5-wide entry 23575 begins, which closes the 511
        ' covered by entries 23562 to 23574.
        Return If(Cache(23574), LoadString(23574, 397798, 48))
    End Function

    Public Shared Function GetString23575() As String
        ' At 5 units, 397846 + 5 = 397851 gives the start of 23576. Short and long spans are
        ' chained the same way, with no padding between them.
        Return If(Cache(23575), LoadString(23575, 397846, 5))
    End Function

    ''' <summary>
    ''' If 23575's span grew from 5 to 6, this accessor would need 397852 and 23577 would need
    ''' 397863. Every later start would shift the same way through 23927, which would then end at
    ''' 403135 instead of 403134.
    ''' </summary>
    Public Shared Function GetString23576() As String
        ' 397851 + 11 = 397862 starts 23577. Entry 23579 repeats the span of 11, from 397886.
        Return If(Cache(23576), LoadString(23576, 397851, 11))
    End Function

    Public Shared Function GetString23577() As String
        Return If(Cache(23577), LoadString(23577, 397862, 7))
    End Function

    Public Shared Function GetString23578() As String
        Return If(Cache(23578), LoadString(23578, 397869, 17))
    End Function

    Public Shared Function GetString23579() As String
        Return If(Cache(23579), LoadString(23579, 397886, 11))
    End Function

    Public Shared Function GetString23580() As String
        ' 397897 + 9 = 397906 starts 23581, whose span of 7 ends at 397913.
        Return If(Cache(23580), LoadString(23580, 397897, 9))
    End Function

    Public Shared Function GetString23581() As String
        Return If(Cache(23581), LoadString(23581, 397906, 7))
    End Function

    Public Shared Function GetString23582() As String
        ' 397913 + 39 = 397952 starts 23583, and 397952 + 37 = 397989 starts 23584, so these two
        ' wide entries in a row cover 76.
        Return If(Cache(23582), LoadString(23582, 397913, 39))
    End Function

    Public Shared Function GetString23583() As String
        Return If(Cache(23583), LoadString(23583, 397952, 37))
    End Function

    Public Shared Function GetString23584() As String
        Return If(Cache(23584), LoadString(23584, 397989, 18))
    End Function

    Public Shared Function GetString23585() As String
        Return If(Cache(23585), LoadString(23585, 398007, 14))
    End Function

    ''' <summary>
    ''' From 23585 to 23590 the spans stay between 11 and 14 (14, 12, 11, 14, 11, 12), so the six
    ''' starts advance by 74 in total, from 398007 to 398081.
    ''' </summary>
    Public Shared Function GetString23586() As String
        Return If(Cache(23586), LoadString(23586, 398021, 12))
    End Function

    Public Shared Function GetString23587() As String
        Return If(Cache(23587), LoadString(23587, 398033, 11))
    End Function

    Public Shared Function GetString23588() As String
        Return If(Cache(23588), LoadString(23588, 398044, 14))
    End Function

    Public Shared Function GetString23589() As String
        Return If(Cache(23589), LoadString(23589, 398058, 11))
    End Function

    Public Shared Function GetString23590() As String
        Return If(Cache(23590), LoadString(23590, 398069, 12))
    End Function

    Public Shared Function GetString23591() As String
        ' Span of 3, one of the smallest in this file: 398081 + 3 = 398084, the start of 23592.
        Return If(Cache(23591), LoadString(23591, 398081, 3))
    End Function

    Public Shared Function GetString23592() As String
        ' 398084 + 7 = 398091, right after the 3-wide entry 23591.
        Return If(Cache(23592), LoadString(23592, 398084, 7))
    End Function

    Public Shared Function GetString23593() As String
        ' 398091 + 21 = 398112 starts 23594.
        Return If(Cache(23593), LoadString(23593, 398091, 21))
    End Function

    Public Shared Function GetString23594() As String
        Return If(Cache(23594), LoadString(23594, 398112, 6))
    End Function

    Public Shared Function GetString23595() As String
        Return If(Cache(23595), LoadString(23595, 398118, 12))
    End Function

    Public Shared Function GetString23596() As String
        ' 398130 + 29 = 398159. The 29 matches entry 23572's span, while the two starts, 398130
        ' and 397688, differ.
        Return If(Cache(23596), LoadString(23596, 398130, 29))
    End Function

    Public Shared Function GetString23597() As String
        Return If(Cache(23597), LoadString(23597, 398159, 6))
    End Function

    Public Shared Function GetString23598() As String
        ' 398165 + 27 = 398192, which begins the rising run that follows.
        Return If(Cache(23598), LoadString(23598, 398165, 27))
    End Function

    ''' <summary>
    ''' From 23599 to 23603 the spans rise by one each time: 6, 7, 8, 9 and 10. The starts therefore
    ''' go 398192, 398198, 398205, 398213 and 398222, and the run ends at 398192 + 40 = 398232,
    ''' where 23604 begins.
    ''' </summary>
    Public Shared Function GetString23599() As String
        Return If(Cache(23599), LoadString(23599, 398192, 6))
    End Function

    Public Shared Function GetString23600() As String
        Return If(Cache(23600), LoadString(23600, 398198, 7))
    End Function

    Public Shared Function GetString23601() As String
        Return If(Cache(23601), LoadString(23601, 398205, 8))
    End Function

    Public Shared Function GetString23602() As String
        Return If(Cache(23602), LoadString(23602, 398213, 9))
    End Function

    Public Shared Function GetString23603() As String
        Return If(Cache(23603), LoadString(23603, 398222, 10))
    End Function

    ''' <summary>
    ''' 23604 repeats 23603's span of 10, so 398222 + 10 = 398232 and 398232 + 10 = 398242, the
    ''' start of 23605.
    ''' </summary>
    Public Shared Function GetString23604() As String
        Return If(Cache(23604), LoadString(23604, 398232, 10))
    End Function

    Public Shared Function GetString23605() As String
        Return If(Cache(23605), LoadString(23605, 398242, 7))
    End Function

    Public Shared Function GetString23606() As String
        Return If(Cache(23606), LoadString(23606, 398249, 10))
    End Function

    Public Shared Function GetString23607() As String
        Return If(Cache(23607), LoadString(23607, 398259, 7))
    End Function

    Public Shared Function GetString23608() As String
        Return If(Cache(23608), LoadString(23608, 398266, 8))
    End Function

    Public Shared Function GetString23609() As String
        Return If(Cache(23609), LoadString(23609, 398274, 13))
    End Function

    ''' <summary>
    ''' GetString23600 starts at 398198 and GetString23610 at 398287, a gap of 89. That equals the
    ''' ten spans in between, 7 + 8 + 9 + 10 + 10 + 7 + 10 + 7 + 8 + 13, which gives a way to check
    ''' the chain over any range.
    ''' </summary>
    Public Shared Function GetString23610() As String
        Return If(Cache(23610), LoadString(23610, 398287, 10))
    End Function

    Public Shared Function GetString23611() As String
        Return If(Cache(23611), LoadString(23611, 398297, 14))
    End Function

    Public Shared Function GetString23612() As String
        Return If(Cache(23612), LoadString(23612, 398311, 10))
    End Function

    Public Shared Function GetString23613() As String
        Return If(Cache(23613), LoadString(23613, 398321, 6))
    End Function

    ''' <summary>
    ''' 23614 and 23615 both span 8, so 398327 + 16 = 398343 is where 23616 starts.
    ''' </summary>
    Public Shared Function GetString23614() As String
        Return If(Cache(23614), LoadString(23614, 398327, 8))
    End Function

    Public Shared Function GetString23615() As String
        Return If(Cache(23615), LoadString(23615, 398335, 8))
    End Function

    Public Shared Function GetString23616() As String
        Return If(Cache(23616), LoadString(23616, 398343, 7))
    End Function

    Public Shared Function GetString23617() As String
        ' 398350 + 15 = 398365 starts 23618.
        Return If(Cache(23617), LoadString(23617, 398350, 15))
    End Function

    Public Shared Function GetString23618() As String
        Return If(Cache(23618), LoadString(23618, 398365, 7))
    End Function

    Public Shared Function GetString23619() As String
        Return If(Cache(23619), LoadString(23619, 398372, 12))
    End Function

    Public Shared Function GetString23620() As String
        Return If(Cache(23620), LoadString(23620, 398384, 6))
    End Function

    Public Shared Function GetString23621() As String
        Return If(Cache(23621), LoadString(23621, 398390, 8))
    End Function

    Public Shared Function GetString23622() As String
        Return If(Cache(23622), LoadString(23622, 398398, 12))
    End Function

    Public Shared Function GetString23623() As String
        Return If(Cache(23623), LoadString(23623, 398410, 10))
    End Function

    Public Shared Function GetString23624() As String
        ' 398420 + 13 = 398433 starts 23625.
        Return If(Cache(23624), LoadString(23624, 398420, 13))
    End Function

    Public Shared Function GetString23625() As String
        Return If(Cache(23625), LoadString(23625, 398433, 12))
    End Function

    Public Shared Function GetString23626() As String
        ' 398445 + 16 = 398461, the start of 23627.
        Return If(Cache(23626), LoadString(23626, 398445, 16))
    End Function

    Public Shared Function GetString23627() As String
        Return If(Cache(23627), LoadString(23627, 398461, 13))
    End Function

    Public Shared Function GetString23628() As String
        Return If(Cache(23628), LoadString(23628, 398474, 7))
    End Function

    ''' <summary>
    ''' 23628 and 23629 each span 7, and 23630 and 23631 each span 11. So 398474 + 14 = 398488 and
    ''' 398488 + 22 = 398510.
    ''' </summary>
    Public Shared Function GetString23629() As String
        Return If(Cache(23629), LoadString(23629, 398481, 7))
    End Function

    Public Shared Function GetString23630() As String
        Return If(Cache(23630), LoadString(23630, 398488, 11))
    End Function

    Public Shared Function GetString23631() As String
        Return If(Cache(23631), LoadString(23631, 398499, 11))
    End Function

    Public Shared Function GetString23632() As String
        Return If(Cache(23632), LoadString(23632, 398510, 9))
    End Function

    Public Shared Function GetString23633() As String
        Return If(Cache(23633), LoadString(23633, 398519, 11))
    End Function

    ''' <summary>
    ''' 23634 and 23635 span 9 each: 398530 + 18 = 398548, the start of the 15-wide entry 23636.
    ''' </summary>
    Public Shared Function GetString23634() As String
        Return If(Cache(23634), LoadString(23634, 398530, 9))
    End Function

    Public Shared Function GetString23635() As String
        Return If(Cache(23635), LoadString(23635, 398539, 9))
    End Function

    Public Shared Function GetString23636() As String
        Return If(Cache(23636), LoadString(23636, 398548, 15))
    End Function

    Public Shared Function GetString23637() As String
        Return If(Cache(23637), LoadString(23637, 398563, 9))
    End Function

    Public Shared Function GetString23638() As String
        Return If(Cache(23638), LoadString(23638, 398572, 7))
    End Function

    Public Shared Function GetString23639() As String
        Return If(Cache(23639), LoadString(23639, 398579, 9))
    End Function

    Public Shared Function GetString23640() As String
        Return If(Cache(23640), LoadString(23640, 398588, 7))
    End Function

    ''' <summary>
    ''' Entry 23641 spans 26, so 398595 + 26 = 398621 is where the run of six 6-wide entries begins.
    ''' </summary>
    Public Shared Function GetString23641() As String
        Return If(Cache(23641), LoadString(23641, 398595, 26))
    End Function

    Public Shared Function GetString23642() As String
        ' Entries 23642 to 23647 each span 6, so their starts rise in steps of 6 from 398621 to
        ' 398651. 398651 + 6 = 398657 is where 23648 starts.
        Return If(Cache(23642), LoadString(23642, 398621, 6))
    End Function

    Public Shared Function GetString23643() As String
        Return If(Cache(23643), LoadString(23643, 398627, 6))
    End Function

    Public Shared Function GetString23644() As String
        Return If(Cache(23644), LoadString(23644, 398633, 6))
    End Function

    Public Shared Function GetString23645() As String
        Return If(Cache(23645), LoadString(23645, 398639, 6))
    End Function

    Public Shared Function GetString23646() As String
        Return If(Cache(23646), LoadString(23646, 398645, 6))
    End Function

    Public Shared Function GetString23647() As String
        Return If(Cache(23647), LoadString(23647, 398651, 6))
    End Function

    Public Shared Function GetString23648() As String
        ' 398657 + 10 = 398667 starts 23649, whose span of 23 reaches 398690.
        Return If(Cache(23648), LoadString(23648, 398657, 10))
    End Function

    Public Shared Function GetString23649() As String
        Return If(Cache(23649), LoadString(23649, 398667, 23))
    End Function

    Public Shared Function GetString23650() As String
        Return If(Cache(23650), LoadString(23650, 398690, 9))
    End Function

    ''' <summary>
    ''' Two pairs follow. 23651 and 23652 span 11 each, and 23653 and 23654 span 8 each, so the
    ''' starts step through 398699, 398710, 398721 and 398729 and reach 398737 for 23655.
    ''' </summary>
    Public Shared Function GetString23651() As String
        Return If(Cache(23651), LoadString(23651, 398699, 11))
    End Function

    Public Shared Function GetString23652() As String
        Return If(Cache(23652), LoadString(23652, 398710, 11))
    End Function

    Public Shared Function GetString23653() As String
        Return If(Cache(23653), LoadString(23653, 398721, 8))
    End Function

    Public Shared Function GetString23654() As String
        Return If(Cache(23654), LoadString(23654, 398729, 8))
    End Function

    Public Shared Function GetString23655() As String
        ' 398737 + 16 = 398753, then 398753 + 19 = 398772 begins the 68-wide entry 23657.
        Return If(Cache(23655), LoadString(23655, 398737, 16))
    End Function

    Public Shared Function GetString23656() As String
        Return If(Cache(23656), LoadString(23656, 398753, 19))
    End Function

    Public Shared Function GetString23657() As String
        ' 398772 + 68 = 398840 starts 23658, whose own span of 70 ends at 398910 where 23659
        ' starts.
        Return If(Cache(23657), LoadString(23657, 398772, 68))
    End Function

    Public Shared Function GetString23658() As String
        Return If(Cache(23658), LoadString(23658, 398840, 70))
    End Function

    Public Shared Function GetString23659() As String
        ' 398910 + 35 = 398945 starts 23660.
        Return If(Cache(23659), LoadString(23659, 398910, 35))
    End Function

    Public Shared Function GetString23660() As String
        Return If(Cache(23660), LoadString(23660, 398945, 17))
    End Function

    ''' <summary>
    ''' 23661 and 23662 both span 16: 398962 + 32 = 398994. That is the start of the 5-wide entry
    ''' 23663, which ends at 398999 where the run of 4s begins.
    ''' </summary>
    Public Shared Function GetString23661() As String
        Return If(Cache(23661), LoadString(23661, 398962, 16))
    End Function

    Public Shared Function GetString23662() As String
        Return If(Cache(23662), LoadString(23662, 398978, 16))
    End Function

    Public Shared Function GetString23663() As String
        Return If(Cache(23663), LoadString(23663, 398994, 5))
    End Function

    Public Shared Function GetString23664() As String
        ' Entries 23664 to 23669 each span 4: 398999, 399003 and so on up to 399019. 399019 + 4 =
        ' 399023 is the start of 23670.
        Return If(Cache(23664), LoadString(23664, 398999, 4))
    End Function

    Public Shared Function GetString23665() As String
        Return If(Cache(23665), LoadString(23665, 399003, 4))
    End Function

    Public Shared Function GetString23666() As String
        Return If(Cache(23666), LoadString(23666, 399007, 4))
    End Function

    Public Shared Function GetString23667() As String
        Return If(Cache(23667), LoadString(23667, 399011, 4))
    End Function

    Public Shared Function GetString23668() As String
        Return If(Cache(23668), LoadString(23668, 399015, 4))
    End Function

    Public Shared Function GetString23669() As String
        Return If(Cache(23669), LoadString(23669, 399019, 4))
    End Function

    Public Shared Function GetString23670() As String
        ' After the run of 4s, the spans grow again: 399023 + 38 = 399061 starts 23671.
        Return If(Cache(23670), LoadString(23670, 399023, 38))
    End Function

    Public Shared Function GetString23671() As String
        Return If(Cache(23671), LoadString(23671, 399061, 26))
    End Function

    Public Shared Function GetString23672() As String
        ' 399087 + 48 = 399135. The same span of 48 belongs to entry 23574 at 397798.
        Return If(Cache(23672), LoadString(23672, 399087, 48))
    End Function

    Public Shared Function GetString23673() As String
        Return If(Cache(23673), LoadString(23673, 399135, 16))
    End Function

    Public Shared Function GetString23674() As String
        ' 399151 + 35 = 399186. Entries 23674 and 23659 share that span.
        Return If(Cache(23674), LoadString(23674, 399151, 35))
    End Function

    Public Shared Function GetString23675() As String
        Return If(Cache(23675), LoadString(23675, 399186, 38))
    End Function

    Public Shared Function GetString23676() As String
        Return If(Cache(23676), LoadString(23676, 399224, 29))
    End Function

    Public Shared Function GetString23677() As String
        ' 399253 + 31 = 399284 starts 23678.
        Return If(Cache(23677), LoadString(23677, 399253, 31))
    End Function

    Public Shared Function GetString23678() As String
        Return If(Cache(23678), LoadString(23678, 399284, 11))
    End Function

    ''' <summary>
    ''' 23679 to 23681 each span 12, so 399295 + 36 = 399331 is the start of 23682.
    ''' </summary>
    Public Shared Function GetString23679() As String
        Return If(Cache(23679), LoadString(23679, 399295, 12))
    End Function

    Public Shared Function GetString23680() As String
        Return If(Cache(23680), LoadString(23680, 399307, 12))
    End Function

    Public Shared Function GetString23681() As String
        Return If(Cache(23681), LoadString(23681, 399319, 12))
    End Function

    Public Shared Function GetString23682() As String
        Return If(Cache(23682), LoadString(23682, 399331, 10))
    End Function

    Public Shared Function GetString23683() As String
        Return If(Cache(23683), LoadString(23683, 399341, 11))
    End Function

    ''' <summary>
    ''' 23684 to 23687 each span 10: 399352 + 40 = 399392, the start of 23688.
    ''' </summary>
    Public Shared Function GetString23684() As String
        Return If(Cache(23684), LoadString(23684, 399352, 10))
    End Function

    Public Shared Function GetString23685() As String
        Return If(Cache(23685), LoadString(23685, 399362, 10))
    End Function

    Public Shared Function GetString23686() As String
        Return If(Cache(23686), LoadString(23686, 399372, 10))
    End Function

    Public Shared Function GetString23687() As String
        Return If(Cache(23687), LoadString(23687, 399382, 10))
    End Function

    Public Shared Function GetString23688() As String
        Return If(Cache(23688), LoadString(23688, 399392, 8))
    End Function

    Public Shared Function GetString23689() As String
        Return If(Cache(23689), LoadString(23689, 399400, 9))
    End Function

    Public Shared Function GetString23690() As String
        Return If(Cache(23690), LoadString(23690, 399409, 10))
    End Function

    Public Shared Function GetString23691() As String
        Return If(Cache(23691), LoadString(23691, 399419, 8))
    End Function

    Public Shared Function GetString23692() As String
        Return If(Cache(23692), LoadString(23692, 399427, 9))
    End Function

    ''' <summary>
    ''' Five spans of 10, from 23693 to 23697, take the starts from 399436 to 399486. Six spans of
    ''' 9, from 23698 to 23703, then add 54 more and reach 399540 for 23704.
    ''' </summary>
    Public Shared Function GetString23693() As String
        Return If(Cache(23693), LoadString(23693, 399436, 10))
    End Function

    Public Shared Function GetString23694() As String
        Return If(Cache(23694), LoadString(23694, 399446, 10))
    End Function

    Public Shared Function GetString23695() As String
        Return If(Cache(23695), LoadString(23695, 399456, 10))
    End Function

    Public Shared Function GetString23696() As String
        Return If(Cache(23696), LoadString(23696, 399466, 10))
    End Function

    Public Shared Function GetString23697() As String
        Return If(Cache(23697), LoadString(23697, 399476, 10))
    End Function

    Public Shared Function GetString23698() As String
        Return If(Cache(23698), LoadString(23698, 399486, 9))
    End Function

    Public Shared Function GetString23699() As String
        Return If(Cache(23699), LoadString(23699, 399495, 9))
    End Function

    Public Shared Function GetString23700() As String
        Return If(Cache(23700), LoadString(23700, 399504, 9))
    End Function

    Public Shared Function GetString23701() As String
        Return If(Cache(23701), LoadString(23701, 399513, 9))
    End Function

    Public Shared Function GetString23702() As String
        Return If(Cache(23702), LoadString(23702, 399522, 9))
    End Function

    Public Shared Function GetString23703() As String
        Return If(Cache(23703), LoadString(23703, 399531, 9))
    End Function

    Public Shared Function GetString23704() As String
        ' A span of 29 between neighbours of 9 and 10: 399540 + 29 = 399569, the start of 23705.
        Return If(Cache(23704), LoadString(23704, 399540, 29))
    End Function

    Public Shared Function GetString23705() As String
        Return If(Cache(23705), LoadString(23705, 399569, 10))
    End Function

    Public Shared Function GetString23706() As String
        Return If(Cache(23706), LoadString(23706, 399579, 9))
    End Function

    Public Shared Function GetString23707() As String
        Return If(Cache(23707), LoadString(23707, 399588, 10))
    End Function

    ''' <summary>
    ''' 23708 spans 29 like 23704, so 399598 + 29 = 399627 starts 23709.
    ''' </summary>
    Public Shared Function GetString23708() As String
        Return If(Cache(23708), LoadString(23708, 399598, 29))
    End Function

    Public Shared Function GetString23709() As String
        Return If(Cache(23709), LoadString(23709, 399627, 10))
    End Function

    Public Shared Function GetString23710() As String
        Return If(Cache(23710), LoadString(23710, 399637, 9))
    End Function

    Public Shared Function GetString23711() As String
        Return If(Cache(23711), LoadString(23711, 399646, 10))
    End Function

    Public Shared Function GetString23712() As String
        Return If(Cache(23712), LoadString(23712, 399656, 9))
    End Function

    ''' <summary>
    ''' From 23705 to 23718, apart from 23708, every span is 9, 10 or 11, so each start in that
    ''' stretch sits only 9 to 11 past the one before it.
    ''' </summary>
    Public Shared Function GetString23713() As String
        Return If(Cache(23713), LoadString(23713, 399665, 9))
    End Function

    Public Shared Function GetString23714() As String
        Return If(Cache(23714), LoadString(23714, 399674, 10))
    End Function

    Public Shared Function GetString23715() As String
        Return If(Cache(23715), LoadString(23715, 399684, 9))
    End Function

    Public Shared Function GetString23716() As String
        Return If(Cache(23716), LoadString(23716, 399693, 10))
    End Function

    Public Shared Function GetString23717() As String
        Return If(Cache(23717), LoadString(23717, 399703, 10))
    End Function

    Public Shared Function GetString23718() As String
        Return If(Cache(23718), LoadString(23718, 399713, 11))
    End Function

    Public Shared Function GetString23719() As String
        ' 399724 + 30 = 399754 starts 23720.
        Return If(Cache(23719), LoadString(23719, 399724, 30))
    End Function

    Public Shared Function GetString23720() As String
        Return If(Cache(23720), LoadString(23720, 399754, 11))
    End Function

    Public Shared Function GetString23721() As String
        Return If(Cache(23721), LoadString(23721, 399765, 10))
    End Function

    Public Shared Function GetString23722() As String
        Return If(Cache(23722), LoadString(23722, 399775, 10))
    End Function

    ''' <summary>
    ''' From 23723 to 23737 the spans alternate 11 and 10, with eight of 11 and seven of 10. The
    ''' fifteen entries take 88 + 70 = 158, and 399785 + 158 = 399943 reaches 23738.
    ''' </summary>
    Public Shared Function GetString23723() As String
        Return If(Cache(23723), LoadString(23723, 399785, 11))
    End Function

    Public Shared Function GetString23724() As String
        Return If(Cache(23724), LoadString(23724, 399796, 10))
    End Function

    Public Shared Function GetString23725() As String
        Return If(Cache(23725), LoadString(23725, 399806, 11))
    End Function

    Public Shared Function GetString23726() As String
        Return If(Cache(23726), LoadString(23726, 399817, 10))
    End Function

    Public Shared Function GetString23727() As String
        Return If(Cache(23727), LoadString(23727, 399827, 11))
    End Function

    Public Shared Function GetString23728() As String
        Return If(Cache(23728), LoadString(23728, 399838, 10))
    End Function

    Public Shared Function GetString23729() As String
        Return If(Cache(23729), LoadString(23729, 399848, 11))
    End Function

    Public Shared Function GetString23730() As String
        Return If(Cache(23730), LoadString(23730, 399859, 10))
    End Function

    Public Shared Function GetString23731() As String
        Return If(Cache(23731), LoadString(23731, 399869, 11))
    End Function

    Public Shared Function GetString23732() As String
        Return If(Cache(23732), LoadString(23732, 399880, 10))
    End Function

    Public Shared Function GetString23733() As String
        Return If(Cache(23733), LoadString(23733, 399890, 11))
    End Function

    Public Shared Function GetString23734() As String
        Return If(Cache(23734), LoadString(23734, 399901, 10))
    End Function

    Public Shared Function GetString23735() As String
        Return If(Cache(23735), LoadString(23735, 399911, 11))
    End Function

    Public Shared Function GetString23736() As String
        Return If(Cache(23736), LoadString(23736, 399922, 10))
    End Function

    Public Shared Function GetString23737() As String
        Return If(Cache(23737), LoadString(23737, 399932, 11))
    End Function

    Public Shared Function GetString23738() As String
        ' 399943 + 30 = 399973 starts 23739.
        Return If(Cache(23738), LoadString(23738, 399943, 30))
    End Function

    Public Shared Function GetString23739() As String
        Return If(Cache(23739), LoadString(23739, 399973, 9))
    End Function

    ''' <summary>
    ''' Entries 23740 to 23744 each span 8: 399982 + 40 = 400022, the start of 23745.
    ''' </summary>
    Public Shared Function GetString23740() As String
        Return If(Cache(23740), LoadString(23740, 399982, 8))
    End Function

    Public Shared Function GetString23741() As String
        Return If(Cache(23741), LoadString(23741, 399990, 8))
    End Function

    Public Shared Function GetString23742() As String
        ' The chain crosses 400000 here with no change in layout: 399998 + 8 = 400006, the start
        ' of 23743.
        Return If(Cache(23742), LoadString(23742, 399998, 8))
    End Function

    Public Shared Function GetString23743() As String
        Return If(Cache(23743), LoadString(23743, 400006, 8))
    End Function

    Public Shared Function GetString23744() As String
        Return If(Cache(23744), LoadString(23744, 400014, 8))
    End Function

    Public Shared Function GetString23745() As String
        ' 23745 and 23746 span 10 each: 400022 + 20 = 400042.
        Return If(Cache(23745), LoadString(23745, 400022, 10))
    End Function

    Public Shared Function GetString23746() As String
        Return If(Cache(23746), LoadString(23746, 400032, 10))
    End Function

    Public Shared Function GetString23747() As String
        Return If(Cache(23747), LoadString(23747, 400042, 9))
    End Function

    ''' <summary>
    ''' Entries 23748 to 23752 span 8 each, so 400051 + 40 = 400091 starts the 29-wide entry 23753.
    ''' </summary>
    Public Shared Function GetString23748() As String
        Return If(Cache(23748), LoadString(23748, 400051, 8))
    End Function

    Public Shared Function GetString23749() As String
        Return If(Cache(23749), LoadString(23749, 400059, 8))
    End Function

    Public Shared Function GetString23750() As String
        Return If(Cache(23750), LoadString(23750, 400067, 8))
    End Function

    Public Shared Function GetString23751() As String
        Return If(Cache(23751), LoadString(23751, 400075, 8))
    End Function

    Public Shared Function GetString23752() As String
        Return If(Cache(23752), LoadString(23752, 400083, 8))
    End Function

    Public Shared Function GetString23753() As String
        Return If(Cache(23753), LoadString(23753, 400091, 29))
    End Function

    Public Shared Function GetString23754() As String
        ' 400120 + 37 = 400157.
        Return If(Cache(23754), LoadString(23754, 400120, 37))
    End Function

    Public Shared Function GetString23755() As String
        Return If(Cache(23755), LoadString(23755, 400157, 14))
    End Function

    ''' <summary>
    ''' 23755 and 23756 span 14, and 23757 to 23759 span 12. So 400157 + 28 = 400185 and 400185 + 36
    ''' = 400221, the start of the 57-wide entry 23760.
    ''' </summary>
    Public Shared Function GetString23756() As String
        Return If(Cache(23756), LoadString(23756, 400171, 14))
    End Function

    Public Shared Function GetString23757() As String
        Return If(Cache(23757), LoadString(23757, 400185, 12))
    End Function

    Public Shared Function GetString23758() As String
        Return If(Cache(23758), LoadString(23758, 400197, 12))
    End Function

    Public Shared Function GetString23759() As String
        Return If(Cache(23759), LoadString(23759, 400209, 12))
    End Function

    Public Shared Function GetString23760() As String
        ' 400221 + 57 = 400278 starts 23761.
        Return If(Cache(23760), LoadString(23760, 400221, 57))
    End Function

    Public Shared Function GetString23761() As String
        ' 400278 + 11 = 400289 is where the run of eleven 3-wide entries starts.
        Return If(Cache(23761), LoadString(23761, 400278, 11))
    End Function

    Public Shared Function GetString23762() As String
        ' Entries 23762 to 23772 are eleven spans of 3, from 400289 to 400319. 400289 + 11 × 3 =
        ' 400322 is where 23773 starts.
        Return If(Cache(23762), LoadString(23762, 400289, 3))
    End Function

    Public Shared Function GetString23763() As String
        Return If(Cache(23763), LoadString(23763, 400292, 3))
    End Function

    Public Shared Function GetString23764() As String
        Return If(Cache(23764), LoadString(23764, 400295, 3))
    End Function

    Public Shared Function GetString23765() As String
        Return If(Cache(23765), LoadString(23765, 400298, 3))
    End Function

    Public Shared Function GetString23766() As String
        Return If(Cache(23766), LoadString(23766, 400301, 3))
    End Function

    Public Shared Function GetString23767() As String
        Return If(Cache(23767), LoadString(23767, 400304, 3))
    End Function

    Public Shared Function GetString23768() As String
        Return If(Cache(23768), LoadString(23768, 400307, 3))
    End Function

    Public Shared Function GetString23769() As String
        Return If(Cache(23769), LoadString(23769, 400310, 3))
    End Function

    Public Shared Function GetString23770() As String
        Return If(Cache(23770), LoadString(23770, 400313, 3))
    End Function

    Public Shared Function GetString23771() As String
        Return If(Cache(23771), LoadString(23771, 400316, 3))
    End Function

    Public Shared Function GetString23772() As String
        Return If(Cache(23772), LoadString(23772, 400319, 3))
    End Function

    Public Shared Function GetString23773() As String
        ' 400322 + 19 = 400341 starts 23774, back to mixed spans after the run of 3s.
        Return If(Cache(23773), LoadString(23773, 400322, 19))
    End Function

    Public Shared Function GetString23774() As String
        ' 400341 + 14 = 400355.
        Return If(Cache(23774), LoadString(23774, 400341, 14))
    End Function

    Public Shared Function GetString23775() As String
        Return If(Cache(23775), LoadString(23775, 400355, 11))
    End Function

    Public Shared Function GetString23776() As String
        Return If(Cache(23776), LoadString(23776, 400366, 5))
    End Function

    ''' <summary>
    ''' From 23776 to 23792 every span lies between 4 and 13 (5, 7, 6, 9, 7, 8, 7, 7, 4, 7, 5, 13,
    ''' 8, 9, 6, 8, 6). Across these seventeen entries the starts advance only 122, from 400366 to
    ''' 400488.
    ''' </summary>
    Public Shared Function GetString23777() As String
        Return If(Cache(23777), LoadString(23777, 400371, 7))
    End Function

    Public Shared Function GetString23778() As String
        Return If(Cache(23778), LoadString(23778, 400378, 6))
    End Function

    Public Shared Function GetString23779() As String
        Return If(Cache(23779), LoadString(23779, 400384, 9))
    End Function

    Public Shared Function GetString23780() As String
        Return If(Cache(23780), LoadString(23780, 400393, 7))
    End Function

    Public Shared Function GetString23781() As String
        Return If(Cache(23781), LoadString(23781, 400400, 8))
    End Function

    Public Shared Function GetString23782() As String
        Return If(Cache(23782), LoadString(23782, 400408, 7))
    End Function

    Public Shared Function GetString23783() As String
        Return If(Cache(23783), LoadString(23783, 400415, 7))
    End Function

    Public Shared Function GetString23784() As String
        ' 400422 + 4 = 400426 starts 23785.
        Return If(Cache(23784), LoadString(23784, 400422, 4))
    End Function

    Public Shared Function GetString23785() As String
        Return If(Cache(23785), LoadString(23785, 400426, 7))
    End Function

    Public Shared Function GetString23786() As String
        Return If(Cache(23786), LoadString(23786, 400433, 5))
    End Function

    Public Shared Function GetString23787() As String
        Return If(Cache(23787), LoadString(23787, 400438, 13))
    End Function

    Public Shared Function GetString23788() As String
        Return If(Cache(23788), LoadString(23788, 400451, 8))
    End Function

    Public Shared Function GetString23789() As String
        Return If(Cache(23789), LoadString(23789, 400459, 9))
    End Function

    Public Shared Function GetString23790() As String
        Return If(Cache(23790), LoadString(23790, 400468, 6))
    End Function

    Public Shared Function GetString23791() As String
        Return If(Cache(23791), LoadString(23791, 400474, 8))
    End Function

    Public Shared Function GetString23792() As String
        Return If(Cache(23792), LoadString(23792, 400482, 6))
    End Function

    Public Shared Function GetString23793() As String
        Return If(Cache(23793), LoadString(23793, 400488, 12))
    End Function

    Public Shared Function GetString23794() As String
        ' 400500 + 15 = 400515 starts 23795.
        Return If(Cache(23794), LoadString(23794, 400500, 15))
    End Function

    Public Shared Function GetString23795() As String
        Return If(Cache(23795), LoadString(23795, 400515, 13))
    End Function

    Public Shared Function GetString23796() As String
        Return If(Cache(23796), LoadString(23796, 400528, 10))
    End Function

    ''' <summary>
    ''' 23796 and 23797 span 10 each: 400528 + 20 = 400548.
    ''' </summary>
    Public Shared Function GetString23797() As String
        Return If(Cache(23797), LoadString(23797, 400538, 10))
    End Function

    Public Shared Function GetString23798() As String
        Return If(Cache(23798), LoadString(23798, 400548, 9))
    End Function

    Public Shared Function GetString23799() As String
        ' 400557 + 3 = 400560. This span of 3 matches entry 23591 and the run of 3s from 23762.
        Return If(Cache(23799), LoadString(23799, 400557, 3))
    End Function

    Public Shared Function GetString23800() As String
        Return If(Cache(23800), LoadString(23800, 400560, 5))
    End Function

    ''' <summary>
    ''' Cache(23801) is indexed once per call, and when it holds a string the LoadString arguments
    ''' are never evaluated. A mistyped start or span in an accessor whose slot is already filled
    ''' therefore shows no effect until that slot is Nothing.
    ''' </summary>
    Public Shared Function GetString23801() As String
        Return If(Cache(23801), LoadString(23801, 400565, 6))
    End Function

    Public Shared Function GetString23802() As String
        Return If(Cache(23802), LoadString(23802, 400571, 8))
    End Function

    Public Shared Function GetString23803() As String
        Return If(Cache(23803), LoadString(23803, 400579, 6))
    End Function

    ''' <summary>
    ''' 23804 and 23805 span 8 each, so 400585 + 16 = 400601.
    ''' </summary>
    Public Shared Function GetString23804() As String
        Return If(Cache(23804), LoadString(23804, 400585, 8))
    End Function

    Public Shared Function GetString23805() As String
        Return If(Cache(23805), LoadString(23805, 400593, 8))
    End Function

    Public Shared Function GetString23806() As String
        Return If(Cache(23806), LoadString(23806, 400601, 9))
    End Function

    Public Shared Function GetString23807() As String
        Return If(Cache(23807), LoadString(23807, 400610, 8))
    End Function

    Public Shared Function GetString23808() As String
        ' 400618 + 41 = 400659 starts 23809. Entries 23808 to 23811 are four wide ones (41, 26, 49
        ' and 25) that together take 141 and end at 400759.
        Return If(Cache(23808), LoadString(23808, 400618, 41))
    End Function

    Public Shared Function GetString23809() As String
        Return If(Cache(23809), LoadString(23809, 400659, 26))
    End Function

    Public Shared Function GetString23810() As String
        ' 400685 + 49 = 400734.
        Return If(Cache(23810), LoadString(23810, 400685, 49))
    End Function

    Public Shared Function GetString23811() As String
        Return If(Cache(23811), LoadString(23811, 400734, 25))
    End Function

    Public Shared Function GetString23812() As String
        ' 400759 + 67 = 400826 starts 23813.
        Return If(Cache(23812), LoadString(23812, 400759, 67))
    End Function

    Public Shared Function GetString23813() As String
        Return If(Cache(23813), LoadString(23813, 400826, 28))
    End Function

    Public Shared Function GetString23814() As String
        Return If(Cache(23814), LoadString(23814, 400854, 15))
    End Function

    Public Shared Function GetString23815() As String
        ' 400869 + 35 = 400904.
        Return If(Cache(23815), LoadString(23815, 400869, 35))
    End Function

    Public Shared Function GetString23816() As String
        Return If(Cache(23816), LoadString(23816, 400904, 6))
    End Function

    Public Shared Function GetString23817() As String
        Return If(Cache(23817), LoadString(23817, 400910, 14))
    End Function

    Public Shared Function GetString23818() As String
        ' 400924 + 17 = 400941, and 400941 + 18 = 400959 begins the 70-wide entry 23820.
        Return If(Cache(23818), LoadString(23818, 400924, 17))
    End Function

    Public Shared Function GetString23819() As String
        Return If(Cache(23819), LoadString(23819, 400941, 18))
    End Function

    Public Shared Function GetString23820() As String
        ' 400959 + 70 = 401029 starts 23821.
        Return If(Cache(23820), LoadString(23820, 400959, 70))
    End Function

    Public Shared Function GetString23821() As String
        Return If(Cache(23821), LoadString(23821, 401029, 34))
    End Function

    Public Shared Function GetString23822() As String
        Return If(Cache(23822), LoadString(23822, 401063, 7))
    End Function

    Public Shared Function GetString23823() As String
        Return If(Cache(23823), LoadString(23823, 401070, 9))
    End Function

    Public Shared Function GetString23824() As String
        ' 401079 + 20 = 401099 starts 23825.
        Return If(Cache(23824), LoadString(23824, 401079, 20))
    End Function

    Public Shared Function GetString23825() As String
        Return If(Cache(23825), LoadString(23825, 401099, 13))
    End Function

    Public Shared Function GetString23826() As String
        Return If(Cache(23826), LoadString(23826, 401112, 8))
    End Function

    Public Shared Function GetString23827() As String
        ' 401120 + 22 = 401142. Entry 23831 also spans 22, starting at 401197.
        Return If(Cache(23827), LoadString(23827, 401120, 22))
    End Function

    Public Shared Function GetString23828() As String
        Return If(Cache(23828), LoadString(23828, 401142, 16))
    End Function

    Public Shared Function GetString23829() As String
        Return If(Cache(23829), LoadString(23829, 401158, 19))
    End Function

    ''' <summary>
    ''' The spans 19, 20, 22 and 31 for entries 23829 to 23832 add up to 92, which carries the
    ''' starts from 401158 to 401250.
    ''' </summary>
    Public Shared Function GetString23830() As String
        Return If(Cache(23830), LoadString(23830, 401177, 20))
    End Function

    Public Shared Function GetString23831() As String
        Return If(Cache(23831), LoadString(23831, 401197, 22))
    End Function

    Public Shared Function GetString23832() As String
        Return If(Cache(23832), LoadString(23832, 401219, 31))
    End Function

    Public Shared Function GetString23833() As String
        ' 401250 + 77 = 401327 starts 23834.
        Return If(Cache(23833), LoadString(23833, 401250, 77))
    End Function

    Public Shared Function GetString23834() As String
        Return If(Cache(23834), LoadString(23834, 401327, 23))
    End Function

    Public Shared Function GetString23835() As String
        ' 401350 + 25 = 401375.
        Return If(Cache(23835), LoadString(23835, 401350, 25))
    End Function

    Public Shared Function GetString23836() As String
        Return If(Cache(23836), LoadString(23836, 401375, 26))
    End Function

    ''' <summary>
    ''' From 23834 to 23840 the spans rise through 23, 25, 26, 30, 34, 35 and 35, so 401327 + 208 =
    ''' 401535 starts 23841.
    ''' </summary>
    Public Shared Function GetString23837() As String
        Return If(Cache(23837), LoadString(23837, 401401, 30))
    End Function

    Public Shared Function GetString23838() As String
        Return If(Cache(23838), LoadString(23838, 401431, 34))
    End Function

    Public Shared Function GetString23839() As String
        Return If(Cache(23839), LoadString(23839, 401465, 35))
    End Function

    Public Shared Function GetString23840() As String
        Return If(Cache(23840), LoadString(23840, 401500, 35))
    End Function

    Public Shared Function GetString23841() As String
        Return If(Cache(23841), LoadString(23841, 401535, 15))
    End Function

    Public Shared Function GetString23842() As String
        Return If(Cache(23842), LoadString(23842, 401550, 20))
    End Function

    Public Shared Function GetString23843() As String
        Return If(Cache(23843), LoadString(23843, 401570, 23))
    End Function

    ''' <summary>
    ''' 23843 and 23844 span 23 each: 401570 + 46 = 401616, the start of the 43-wide entry 23845.
    ''' </summary>
    Public Shared Function GetString23844() As String
        Return If(Cache(23844), LoadString(23844, 401593, 23))
    End Function

    Public Shared Function GetString23845() As String
        Return If(Cache(23845), LoadString(23845, 401616, 43))
    End Function

    Public Shared Function GetString23846() As String
        Return If(Cache(23846), LoadString(23846, 401659, 4))
    End Function

    ''' <summary>
    ''' 23847 and 23848 span 6 each, so 401663 + 12 = 401675.
    ''' </summary>
    Public Shared Function GetString23847() As String
        Return If(Cache(23847), LoadString(23847, 401663, 6))
    End Function

    Public Shared Function GetString23848() As String
        Return If(Cache(23848), LoadString(23848, 401669, 6))
    End Function

    Public Shared Function GetString23849() As String
        Return If(Cache(23849), LoadString(23849, 401675, 9))
    End Function

    Public Shared Function GetString23850() As String
        ' 401684 + 32 = 401716.
        Return If(Cache(23850), LoadString(23850, 401684, 32))
    End Function

    Public Shared Function GetString23851() As String
        Return If(Cache(23851), LoadString(23851, 401716, 27))
    End Function

    Public Shared Function GetString23852() As String
        Return If(Cache(23852), LoadString(23852, 401743, 11))
    End Function

    Public Shared Function GetString23853() As String
        ' 401754 + 35 = 401789 starts 23854, the widest entry.
        Return If(Cache(23853), LoadString(23853, 401754, 35))
    End Function

    Public Shared Function GetString23854() As String
        ' At 94 this is the largest span in this file: 401789 + 94 = 401883, the start of 23855.
        Return If(Cache(23854), LoadString(23854, 401789, 94))
    End Function

    Public Shared Function GetString23855() As String
        Return If(Cache(23855), LoadString(23855, 401883, 8))
    End Function

    Public Shared Function GetString23856() As String
        ' 401891 + 23 = 401914.
        Return If(Cache(23856), LoadString(23856, 401891, 23))
    End Function

    Public Shared Function GetString23857() As String
        ' 401914 + 54 = 401968 starts 23858. Entry 23864 also spans 54 but starts at 402049, so an
        ' equal span never means a shared start.
        Return If(Cache(23857), LoadString(23857, 401914, 54))
    End Function

    Public Shared Function GetString23858() As String
        Return If(Cache(23858), LoadString(23858, 401968, 24))
    End Function

    Public Shared Function GetString23859() As String
        Return If(Cache(23859), LoadString(23859, 401992, 6))
    End Function

    ''' <summary>
    ''' 23859 and 23860 span 6 each: 401992 + 12 = 402004.
    ''' </summary>
    Public Shared Function GetString23860() As String
        Return If(Cache(23860), LoadString(23860, 401998, 6))
    End Function

    Public Shared Function GetString23861() As String
        Return If(Cache(23861), LoadString(23861, 402004, 10))
    End Function

    Public Shared Function GetString23862() As String
        Return If(Cache(23862), LoadString(23862, 402014, 11))
    End Function

    Public Shared Function GetString23863() As String
        ' 402025 + 24 = 402049. Entry 23858 shares the span of 24 but starts at 401968.
        Return If(Cache(23863), LoadString(23863, 402025, 24))
    End Function

    Public Shared Function GetString23864() As String
        Return If(Cache(23864), LoadString(23864, 402049, 54))
    End Function

    Public Shared Function GetString23865() As String
        Return If(Cache(23865), LoadString(23865, 402103, 8))
    End Function

    Public Shared Function GetString23866() As String
        ' 402111 + 38 = 402149.
        Return If(Cache(23866), LoadString(23866, 402111, 38))
    End Function

    Public Shared Function GetString23867() As String
        Return If(Cache(23867), LoadString(23867, 402149, 30))
    End Function

    Public Shared Function GetString23868() As String
        Return If(Cache(23868), LoadString(23868, 402179, 12))
    End Function

    Public Shared Function GetString23869() As String
        ' 402191 + 9 = 402200 starts the 51-wide entry 23870.
        Return If(Cache(23869), LoadString(23869, 402191, 9))
    End Function

    Public Shared Function GetString23870() As String
        ' 402200 + 51 = 402251 starts 23871. Entry 23872 repeats the span of 51 from 402260 and
        ' ends at 402311, where 23873 starts.
        Return If(Cache(23870), LoadString(23870, 402200, 51))
    End Function

    Public Shared Function GetString23871() As String
        Return If(Cache(23871), LoadString(23871, 402251, 9))
    End Function

    Public Shared Function GetString23872() As String
        Return If(Cache(23872), LoadString(23872, 402260, 51))
    End Function

    Public Shared Function GetString23873() As String
        ' 402311 + 16 = 402327.
        Return If(Cache(23873), LoadString(23873, 402311, 16))
    End Function

    Public Shared Function GetString23874() As String
        Return If(Cache(23874), LoadString(23874, 402327, 12))
    End Function

    Public Shared Function GetString23875() As String
        Return If(Cache(23875), LoadString(23875, 402339, 6))
    End Function

    Public Shared Function GetString23876() As String
        Return If(Cache(23876), LoadString(23876, 402345, 7))
    End Function

    ''' <summary>
    ''' 23876 and 23877 span 7 each: 402345 + 14 = 402359, where the 4-wide entry 23878 starts.
    ''' </summary>
    Public Shared Function GetString23877() As String
        Return If(Cache(23877), LoadString(23877, 402352, 7))
    End Function

    Public Shared Function GetString23878() As String
        Return If(Cache(23878), LoadString(23878, 402359, 4))
    End Function

    Public Shared Function GetString23879() As String
        Return If(Cache(23879), LoadString(23879, 402363, 10))
    End Function

    Public Shared Function GetString23880() As String
        Return If(Cache(23880), LoadString(23880, 402373, 7))
    End Function

    Public Shared Function GetString23881() As String
        Return If(Cache(23881), LoadString(23881, 402380, 17))
    End Function

    Public Shared Function GetString23882() As String
        ' 402397 + 10 = 402407.
        Return If(Cache(23882), LoadString(23882, 402397, 10))
    End Function

    Public Shared Function GetString23883() As String
        Return If(Cache(23883), LoadString(23883, 402407, 7))
    End Function

    Public Shared Function GetString23884() As String
        Return If(Cache(23884), LoadString(23884, 402414, 9))
    End Function

    Public Shared Function GetString23885() As String
        ' 402423 + 4 = 402427.
        Return If(Cache(23885), LoadString(23885, 402423, 4))
    End Function

    Public Shared Function GetString23886() As String
        Return If(Cache(23886), LoadString(23886, 402427, 6))
    End Function

    Public Shared Function GetString23887() As String
        Return If(Cache(23887), LoadString(23887, 402433, 8))
    End Function

    ''' <summary>
    ''' 23887 and 23888 span 8 each: 402433 + 16 = 402449.
    ''' </summary>
    Public Shared Function GetString23888() As String
        Return If(Cache(23888), LoadString(23888, 402441, 8))
    End Function

    Public Shared Function GetString23889() As String
        Return If(Cache(23889), LoadString(23889, 402449, 12))
    End Function

    Public Shared Function GetString23890() As String
        Return If(Cache(23890), LoadString(23890, 402461, 18))
    End Function

    ''' <summary>
    ''' 23890 and 23891 span 18 each: 402461 + 36 = 402497.
    ''' </summary>
    Public Shared Function GetString23891() As String
        Return If(Cache(23891), LoadString(23891, 402479, 18))
    End Function

    Public Shared Function GetString23892() As String
        Return If(Cache(23892), LoadString(23892, 402497, 14))
    End Function

    Public Shared Function GetString23893() As String
        Return If(Cache(23893), LoadString(23893, 402511, 11))
    End Function

    Public Shared Function GetString23894() As String
        Return If(Cache(23894), LoadString(23894, 402522, 12))
    End Function

    Public Shared Function GetString23895() As String
        Return If(Cache(23895), LoadString(23895, 402534, 13))
    End Function

    Public Shared Function GetString23896() As String
        Return If(Cache(23896), LoadString(23896, 402547, 12))
    End Function

    ''' <summary>
    ''' 23896 and 23897 span 12 each: 402547 + 24 = 402571.
    ''' </summary>
    Public Shared Function GetString23897() As String
        Return If(Cache(23897), LoadString(23897, 402559, 12))
    End Function

    Public Shared Function GetString23898() As String
        Return If(Cache(23898), LoadString(23898, 402571, 11))
    End Function

    Public Shared Function GetString23899() As String
        Return If(Cache(23899), LoadString(23899, 402582, 13))
    End Function

    ''' <summary>
    ''' 23899 and 23900 span 13 each: 402582 + 26 = 402608. That is the start of 23901, whose span
    ''' of 28 reaches 402636.
    ''' </summary>
    Public Shared Function GetString23900() As String
        Return If(Cache(23900), LoadString(23900, 402595, 13))
    End Function

    Public Shared Function GetString23901() As String
        Return If(Cache(23901), LoadString(23901, 402608, 28))
    End Function

    Public Shared Function GetString23902() As String
        Return If(Cache(23902), LoadString(23902, 402636, 12))
    End Function

    Public Shared Function GetString23903() As String
        ' Entries 23903 and 23904 both span 44: 402648 + 44 = 402692 and 402692 + 44 = 402736, the
        ' start of 23905.
        Return If(Cache(23903), LoadString(23903, 402648, 44))
    End Function

    Public Shared Function GetString23904() As String
        Return If(Cache(23904), LoadString(23904, 402692, 44))
    End Function

    Public Shared Function GetString23905() As String
        ' 402736 + 48 = 402784. Entries 23903 to 23905 are three wide ones in a row (44, 44 and
        ' 48) that take 136 from 402648.
        Return If(Cache(23905), LoadString(23905, 402736, 48))
    End Function

    Public Shared Function GetString23906() As String
        Return If(Cache(23906), LoadString(23906, 402784, 15))
    End Function

    Public Shared Function GetString23907() As String
        ' 402799 + 64 = 402863 starts 23908.
        Return If(Cache(23907), LoadString(23907, 402799, 64))
    End Function

    Public Shared Function GetString23908() As String
        Return If(Cache(23908), LoadString(23908, 402863, 7))
    End Function

    Public Shared Function GetString23909() As String
        Return If(Cache(23909), LoadString(23909, 402870, 5))
    End Function

    Public Shared Function GetString23910() As String
        Return If(Cache(23910), LoadString(23910, 402875, 6))
    End Function

    ''' <summary>
    ''' Entries 23910 to 23912 span 6 each: 402875 + 18 = 402893, where the 70-wide entry 23913
    ''' starts.
    ''' </summary>
    Public Shared Function GetString23911() As String
        Return If(Cache(23911), LoadString(23911, 402881, 6))
    End Function

    Public Shared Function GetString23912() As String
        Return If(Cache(23912), LoadString(23912, 402887, 6))
    End Function

    Public Shared Function GetString23913() As String
        ' 402893 + 70 = 402963 starts 23914.
        Return If(Cache(23913), LoadString(23913, 402893, 70))
    End Function

    Public Shared Function GetString23914() As String
        Return If(Cache(23914), LoadString(23914, 402963, 23))
    End Function

    Public Shared Function GetString23915() As String
        ' 402986 + 19 = 403005.
        Return If(Cache(23915), LoadString(23915, 402986, 19))
    End Function

    Public Shared Function GetString23916() As String
        Return If(Cache(23916), LoadString(23916, 403005, 10))
    End Function

    Public Shared Function GetString23917() As String
        Return If(Cache(23917), LoadString(23917, 403015, 11))
    End Function

    Public Shared Function GetString23918() As String
        Return If(Cache(23918), LoadString(23918, 403026, 8))
    End Function

    Public Shared Function GetString23919() As String
        Return If(Cache(23919), LoadString(23919, 403034, 9))
    End Function

    ''' <summary>
    ''' The spans 12, 14 and 13 for entries 23920 to 23922 add up to 39, which moves the starts from
    ''' 403043 to 403082.
    ''' </summary>
    Public Shared Function GetString23920() As String
        Return If(Cache(23920), LoadString(23920, 403043, 12))
    End Function

    Public Shared Function GetString23921() As String
        Return If(Cache(23921), LoadString(23921, 403055, 14))
    End Function

    Public Shared Function GetString23922() As String
        Return If(Cache(23922), LoadString(23922, 403069, 13))
    End Function

    Public Shared Function GetString23923() As String
        Return If(Cache(23923), LoadString(23923, 403082, 11))
    End Function

    ''' <summary>
    ''' Spread over the 366 accessors here, the 5799 units average about 15.8 per entry.
    ''' </summary>
    Public Shared Function GetString23924() As String
        Return If(Cache(23924), LoadString(23924, 403093, 9))
    End Function

    Public Shared Function GetString23925() As String
        Return If(Cache(23925), LoadString(23925, 403102, 10))
    End Function

    Public Shared Function GetString23926() As String
        ' 403112 + 11 = 403123 starts 23927, the last entry.
        Return If(Cache(23926), LoadString(23926, 403112, 11))
    End Function

    Public Shared Function GetString23927() As String
        ' This is the last entry in this file and it ends at 403123 + 11 = 403134. The entries
        ' 23562 to 23927 shown here cover 403134 − 397335 = 5799 units of the store. Any entry
        ' added after this one should start at 403134 to keep the chain unbroken.
        Return If(Cache(23927), LoadString(23927, 403123, 11))
    End Function

End Class
End Namespace
