' Seeds a fixed set of records, each with two integer values, into one of two databases, writing a
' record only when a count-style lookup on the target connection returns 0. The single routine is
' wired to the form's Load and KeyDown events. The toSecondDatabase flag picks the target: the
' first branch writes through ConnectionHolder2, and the second writes through ConnectionHolder.
' Every value written is read first from ConnectionHolder, so the first connection is always the
' source. All SQL text comes from StringTable members joined to ids, BalanceTools choices and the
' two values, so a statement's final shape depends on both the table entries and the order of
' concatenation.
Imports System.Windows.Forms
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Firefox
Imports OpenQA.Selenium.IE
Imports System.Threading.Timer
Imports OpenQA.Selenium.PhantomJS
Imports MessagingToolkit.QRCode
Imports MessagingToolkit.QRCode.Codec
Imports System.Drawing.Imaging
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Runtime.InteropServices
Imports OpenQA.Selenium.Remote
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataSetupForm
    Inherits Form

    ''' <summary>
    ''' Because every write sits behind a zero-result check, running this again on a later Load or
    ''' key press skips any record whose lookup no longer returns 0. Work is repeated only for
    ''' records that still test as absent. The Optional flag defaults to False, which selects the
    ''' ConnectionHolder branch.
    ''' </summary>
    Private Sub TransferValues(Optional toSecondDatabase As Boolean = False) Handles Me.KeyDown, MyBase.Load
        ' firstValue and secondValue are shared by many consecutive blocks, so where a block does
        ' not reload them it writes whatever the last load left here.
        Dim firstValue As Integer = 0
        Dim secondValue As Integer = 0
        ' 5001 is used directly only by the first block in each branch; later blocks overwrite
        ' recordId before they use it.
        Dim recordId As Integer = 5001
        If toSecondDatabase Then
            ' GetScalar's result is compared with 0, so only a zero result lets this record be
            ' written. Any non-zero count leaves the target untouched, and both values are not
            ' even read.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt24721() & recordId, True) = 0 Then
                ' Both source values are read from ConnectionHolder, even though this branch
                ' writes to ConnectionHolder2.
                firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24405, True)
                secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24406, True)
                ' Two statements run per record here. The first is built only from the id and
                ' StatementEnd. The second carries the choice constant, both values and the same
                ' id at its tail, so the id must stay unchanged between them.
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice33 & StringTable.CachedString25624() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
            End If
            ' The 5002 and 5003 blocks load the same pair of source queries but use different
            ' StringTable fragments. The two records therefore receive equal values but distinct
            ' statement text.
            recordId = 5002
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt24721() & recordId, True) = 0 Then
                firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25620, True)
                secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25621, True)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice31 & StringTable.CachedString25625() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
            End If
            ' Because 5003 reloads the values inside its guard, it never depends on what 5002 left
            ' in the shared variables.
            recordId = 5003
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt24721() & recordId, True) = 0 Then
                firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25620, True)
                secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25621, True)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice31 & StringTable.CachedString25626() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
            End If

            ' These two loads run unconditionally. The pair they return feeds 5004, the four
            ' ImportModule ids and the block at 77, since none of those blocks reloads the values.
            firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24389, True)
            secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24390, True)
            ' In this and the next four blocks, the id is set first, then checked, then written.
            ' The check uses the same lookup prefix as the earlier ids.
            recordId = 5004
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt24721() & recordId, True) = 0 Then
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice39 & StringTable.CachedString25627() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
            End If
            ' The ImportModule ids are read at the moment of use, so their current values at run
            ' time decide which records get checked and written.
            recordId = ImportModule.FirstExtraId
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt24721() & recordId, True) = 0 Then
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice39 & StringTable.CachedString25628() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
            End If
            recordId = ImportModule.SecondExtraId
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt24721() & recordId, True) = 0 Then
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice39 & StringTable.CachedString25629() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
            End If
            recordId = ImportModule.ThirdExtraId
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt24721() & recordId, True) = 0 Then
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice39 & StringTable.CachedString25630() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
            End If
            recordId = ImportModule.FourthExtraId
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt24721() & recordId, True) = 0 Then
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice39 & StringTable.CachedString25631() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
            End If

            ' From here on, the guard query carries no id. The id is fetched from ConnectionHolder
            ' inside the guard, so the record written to ConnectionHolder2 reuses the source
            ' database's id rather than a fixed number.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString25632, True) = 0 Then
                ' recordId is overwritten only when the guard passes. If the guard fails, recordId
                ' keeps FourthExtraId, but nothing in the rest of this branch reads it before
                ' reassigning it.
                recordId = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25633, True)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice39 & StringTable.CachedString25634() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
                ' This third statement passes False as the third ExecuteSql argument, where the
                ' neighbouring calls pass True. It uses its own StringTable prefix and suffix
                ' around the same id.
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString25635 & recordId & StringTable.CachedString25636, False, True, StringTable.ErrorText())
            End If

            ' This pair is loaded unconditionally. It is shared by the blocks at 86 and 92, then
            ' replaced inside the block at 99.
            firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25637, True)
            secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25638, True)
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString25639, True) = 0 Then
                ' Worked example: if the source lookup returns 7, both following statements are
                ' built around id 7 on ConnectionHolder2.
                recordId = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25640, True)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice33 & StringTable.CachedString25641() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
            End If

            ' This block reuses firstValue and secondValue from 84–85. Like the block at 77, it
            ' adds a third statement that passes False.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString25642, True) = 0 Then
                recordId = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25643, True)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice33 & StringTable.CachedString25644() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString25645 & recordId & StringTable.CachedString25646, False, True, StringTable.ErrorText())
            End If

            ' This block reloads the same value pair used by 5002 and 5003, so its written values
            ' do not depend on the blocks before it.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString25647, True) = 0 Then
                ' This id comes from a StringTable method call rather than a field, but like the
                ' others it is evaluated against ConnectionHolder.
                recordId = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt22896(), True)
                firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25620, True)
                secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25621, True)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice47 & StringTable.CachedString25648() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
                ' Unlike the third statements at 81 and 96, this one passes True as the third
                ' ExecuteSql argument.
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString25649 & recordId & StringTable.CachedString25650, True, True, StringTable.ErrorText())
            End If

            ' This block and the one at 120 substitute a fixed default for any value that reads as
            ' 0. A source with no stored value therefore still yields non-zero numbers in the
            ' target.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt25310, True) = 0 Then
                recordId = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt25311, True)
                firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12525, True)
                secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12526, True)
                ' IIf returns Object, and the assignment narrows it back to Integer. For example,
                ' a read of 0 becomes 32, while a read of 45 stays 45.
                firstValue = IIf(firstValue = 0, 32, firstValue)
                ' For example, a read of 0 becomes 17, while any non-zero read is kept unchanged.
                secondValue = IIf(secondValue = 0, 17, secondValue)

                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice29 & StringTable.CachedString25651() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
                ' The trailing statement wraps the same source-derived id between
                ' StringTable.StringAt25313 and StringTable.StringAt25314.
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt25313 & recordId & StringTable.StringAt25314, True, True, StringTable.ErrorText())
            End If

            ' This block follows the same pattern as 108 but with a different source pair,
            ' defaults of 13 and 28, and BalanceTools.Choice38.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt25315, True) = 0 Then
                recordId = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt25316, True)
                firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24523, True)
                secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24524, True)
                ' For example, values of 0 and 0 become 13 and 28, while 5 and 0 become 5 and 28.
                ' Each value is defaulted on its own.
                firstValue = IIf(firstValue = 0, 13, firstValue)
                secondValue = IIf(secondValue = 0, 28, secondValue)

                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & recordId & StringTable.StatementEnd, True, True, StringTable.ErrorText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice38 & StringTable.CachedString25652() & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & recordId, True, True, StringTable.ErrorText())
                ' After this block, the ConnectionHolder2 branch ends. Nothing reads the shared
                ' variables again.
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt25318 & recordId & StringTable.StringAt25319, True, True, StringTable.ErrorText())
            End If
        Else
            ' In this branch, both the lookup and the write go to ConnectionHolder. Each record is
            ' written by a single statement that begins with the id, rather than by the pair of
            ' statements used above.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24391() & recordId, True) = 0 Then
                firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24405, True)
                secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24406, True)
                ' The statement places the id right after its opening fragment, then the choice
                ' constant and both values. Its closing fragment differs from the one used for
                ' 5004 and later ids.
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedString25653() & BalanceTools.Choice33 & StringTable.CachedText24409 & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedString25654, True, True, StringTable.ErrorText())
            End If
            ' The 5002 and 5003 blocks use the same value queries as in the other branch. Only the
            ' fragment after the id differs between them.
            recordId = 5002
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24391() & recordId, True) = 0 Then
                firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25620, True)
                secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25621, True)
                ' CachedString25656 sits between the choice constant and the values for both 5002
                ' and 5003, so the record-specific text is only the fragment right after the id.
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedString25655() & BalanceTools.Choice31 & StringTable.CachedString25656() & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedString25623(), True, True, StringTable.ErrorText())
            End If
            recordId = 5003
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24391() & recordId, True) = 0 Then
                firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25620, True)
                secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25621, True)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedString25657() & BalanceTools.Choice31 & StringTable.CachedString25656() & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedString25623(), True, True, StringTable.ErrorText())
            End If

            ' This unconditional load feeds 5004, the four ImportModule ids and the block at 164,
            ' none of which reloads the values.
            firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24389, True)
            secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24390, True)
            recordId = 5004
            ' These single-line Ifs perform the check and the write together. Only the fragment
            ' after the id changes from one record to the next.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24391() & recordId, True) = 0 Then DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedString25658() & BalanceTools.Choice39 & StringTable.CachedText24393 & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedText24394(), True, True, StringTable.ErrorText())

            ' The ImportModule ids are applied in a fixed order. If two of them hold the same
            ' number, the second check sees the row the first may have just written.
            recordId = ImportModule.FirstExtraId
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24391() & recordId, True) = 0 Then DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedString25659() & BalanceTools.Choice39 & StringTable.CachedText24393 & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedText24394(), True, True, StringTable.ErrorText())
            recordId = ImportModule.SecondExtraId
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24391() & recordId, True) = 0 Then DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedString25660() & BalanceTools.Choice39 & StringTable.CachedText24393 & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedText24394(), True, True, StringTable.ErrorText())
            recordId = ImportModule.ThirdExtraId
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24391() & recordId, True) = 0 Then DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedString25661() & BalanceTools.Choice39 & StringTable.CachedText24393 & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedText24394(), True, True, StringTable.ErrorText())
            recordId = ImportModule.FourthExtraId
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24391() & recordId, True) = 0 Then DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedString25662() & BalanceTools.Choice39 & StringTable.CachedText24393 & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedText24394(), True, True, StringTable.ErrorText())

            ' Here the id is not read from a source row. It is taken from NextNumber on the same
            ' connection, and that happens only after the guard passes, so no number is consumed
            ' when the record already tests as present.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25663, True) = 0 Then
                ' NextNumber is called with CachedString784 and -1 each time it is used here. The
                ' id that results is whatever that call returns at this point in the run.
                recordId = DataHelpers.NextNumber(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString784, -1)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedString25664() & BalanceTools.Choice39 & StringTable.CachedText24393 & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedText24394(), True, True, StringTable.ErrorText())
            End If

            ' This pair is loaded unconditionally and is shared by the blocks at 172 and 177. It
            ' is replaced inside the block at 182.
            firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25637, True)
            secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25638, True)

            ' Each guarded block here draws its own NextNumber. If both 172 and 177 pass, they get
            ' separate ids from successive calls.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25665, True) = 0 Then
                recordId = DataHelpers.NextNumber(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString784, -1)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedString25666() & BalanceTools.Choice33 & StringTable.CachedText24409 & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedText24410(), True, True, StringTable.ErrorText())
            End If

            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25667, True) = 0 Then
                recordId = DataHelpers.NextNumber(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString784, -1)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedString25668() & BalanceTools.Choice33 & StringTable.CachedText24409 & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedText24410(), True, True, StringTable.ErrorText())
            End If

            ' The block first draws a new id, then reloads the same value pair that 5002 and 5003
            ' use, before building its statement with Choice47.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25669, True) = 0 Then
                recordId = DataHelpers.NextNumber(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString784, -1)
                firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25620, True)
                secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25621, True)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedString25670() & BalanceTools.Choice47 & StringTable.CachedString25671() & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedString25623(), True, True, StringTable.ErrorText())
            End If

            ' This block mirrors the block at 108 in the other branch, with the same source pair
            ' and the same defaults of 32 and 17. The id, however, comes from NextNumber instead
            ' of from a source lookup.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24517, True) = 0 Then
                recordId = DataHelpers.NextNumber(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString784, -1)
                firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12525, True)
                secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12526, True)
                ' For example, a source value of 0 becomes 32 before it is written, while a source
                ' value of 12 is written as 12.
                firstValue = IIf(firstValue = 0, 32, firstValue)
                secondValue = IIf(secondValue = 0, 17, secondValue)

                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedText24518() & BalanceTools.Choice29 & StringTable.CachedText24519() & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedString25672(), True, True, StringTable.ErrorText())
            End If

            ' This block mirrors the block at 120, with defaults of 13 and 28 for values that read
            ' as 0, and an id drawn from NextNumber.
            If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24522, True) = 0 Then
                recordId = DataHelpers.NextNumber(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString784, -1)
                firstValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24523, True)
                secondValue = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText24524, True)
                ' The defaulting runs after the id is drawn, so a record whose values are both 0
                ' still consumes a new number and is written with 13 and 28.
                firstValue = IIf(firstValue = 0, 13, firstValue)
                secondValue = IIf(secondValue = 0, 28, secondValue)

                ' This last statement ends with its own closing fragment. It is the only write in
                ' this branch that uses CachedString25673.
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223() & recordId & StringTable.CachedText24525() & BalanceTools.Choice38 & StringTable.CachedText24526() & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedString25673(), True, True, StringTable.ErrorText())
            End If
        End If
    End Sub

End Class
End Namespace
