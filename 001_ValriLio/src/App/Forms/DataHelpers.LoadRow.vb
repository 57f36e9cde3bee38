' Reads one record of settings from the database into the shared TargetObject array, whose slots
' are addressed by SettingNNN and similar index constants, and sets the module flags
' primaryOptionEnabled and secondaryOptionEnabled from that record. The query and every column
' name come from Localization.StringTable, and the shared Db.command and Db.reader hold the result
' until CloseCursor releases them at the end. When the query returns a row, its columns are copied
' slot by slot, and optional columns sit in their own Try blocks. When it returns none, fixed
' defaults are stored instead. Both paths then share a step that replaces zero or empty slots with
' fixed numbers, fallback texts or values fetched by GetScalarValue, and any unguarded failure is
' reported in a message box, leaving TargetObject partly filled.
Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.Database
Imports myGTOOL.AllDatabase
Imports System.IO.Directory
Imports System.IO.Path
Imports System.IO.File
Imports myGTOOL.AllDatabase.AD0010
imports myGTOOL.ToolModule
imports myGTOOL.ToolModules
imports myGTOOL.NewToolModule

Namespace App.Forms
Partial Module DataHelpers
    ''' <summary>
    ''' Callers read TargetObject and the two option flags after this returns. The method reports
    ''' failures itself rather than throwing, so a caller cannot tell a complete load from a partial
    ''' one except by inspecting the slots.
    ''' </summary>
    Public Sub LoadRow()
        Try
            ' A new array is allocated on every call, so slots from an earlier load never carry
            ' over. VB treats SettingCount as the upper bound, giving SettingCount + 1 slots, each
            ' starting as Nothing, and any slot this method skips stays Nothing.
            TargetObject = New Object(SettingCount) {}
            ' Both flags are cleared first, so a missing row or an unreadable column leaves them
            ' False rather than keeping the previous value.
            primaryOptionEnabled = False
            secondaryOptionEnabled = False
            ' The query text is looked up from the string table rather than written inline, and
            ' only the first row of its result is used below.
            Db.command = New System.Data.OleDb.OleDbCommand(Localization.StringTable.LoadString30971, Db.connectionString)

            ' ExecuteReader runs the query at once. A failure here goes straight to the outer
            ' Catch with every slot still Nothing and both flags False.
            Db.reader = Db.command.ExecuteReader
            ' Read is called exactly once, so only the first record is copied. Its Boolean result
            ' is ignored, and the branch below relies on HasRows, which tells whether the result
            ' set has any rows at all.
            Db.reader.Read()

            ' With a row, columns are copied. Without one, the Else branch stores built-in
            ' defaults. Either way, the zero and empty checks after End If run afterwards on the
            ' same array.
            If Db.reader.HasRows Then
                Try
                    ' The flag is True only when the trimmed column text equals GetString1018
                    ' exactly. A missing column throws inside this Try, and the flag keeps the
                    ' False set above.
                    primaryOptionEnabled = IIf(Db.reader(Localization.StringTable.LoadString30972).ToString.Trim = Localization.StringTable.GetString1018, True, False)
                Catch
                End Try
                Try
                    ' Same rule as the primary flag, guarded separately so one missing column does
                    ' not affect the other flag.
                    secondaryOptionEnabled = IIf(Db.reader(Localization.StringTable.LoadString30973).ToString.Trim = Localization.StringTable.GetString1018, True, False)
                Catch

                End Try

                ' The assignments from here down to Setting076 are not individually guarded. If
                ' any column is absent or a value cannot be stored, control jumps to the outer
                ' Catch, the message box appears, and every later slot stays Nothing.
                TargetObject(Setting001) = Db.reader(Localization.StringTable.LoadString30974)
                TargetObject(Setting002) = Db.reader(Localization.StringTable.LoadString30975)
                ' Setting003 is stored as a Boolean: True only when the stored value equals 1, so
                ' 0, 2 or -1 all give False.
                TargetObject(Setting003) = IIf(Db.reader(Localization.StringTable.LoadString30976) = 1, True, False)
                TargetObject(Setting004) = Db.reader(Localization.StringTable.GetString14474)
                TargetObject(Setting005) = Db.reader(Localization.StringTable.LoadString30977)
                TargetObject(FallbackText) = Db.reader(Localization.StringTable.LoadString30978)
                TargetObject(Setting007) = Db.reader(Localization.StringTable.LoadString30979)
                TargetObject(Setting008) = Db.reader(Localization.StringTable.LoadString30980)
                TargetObject(Setting009) = Db.reader(Localization.StringTable.LoadString30981)
                TargetObject(Setting010) = Db.reader(Localization.StringTable.LoadString30982)
                TargetObject(Setting011) = Db.reader(Localization.StringTable.LoadString30983)
                TargetObject(Setting012) = Db.reader(Localization.StringTable.LoadString30984)
                TargetObject(Setting013) = Db.reader(Localization.StringTable.LoadString30985)
                TargetObject(Setting014) = Db.reader(Localization.StringTable.LoadString30986)
                TargetObject(Setting015) = Db.reader(Localization.StringTable.LoadString30987)
                TargetObject(Setting016) = Db.reader(Localization.StringTable.LoadString30988)
                TargetObject(Setting017) = Db.reader(Localization.StringTable.LoadString30989)
                TargetObject(Setting018) = Db.reader(Localization.StringTable.LoadString30990)
                TargetObject(Setting019) = Db.reader(Localization.StringTable.LoadString30991)
                TargetObject(Setting020) = Db.reader(Localization.StringTable.LoadString30992)
                TargetObject(Setting021) = Db.reader(Localization.StringTable.LoadString30993)
                TargetObject(Setting022) = Db.reader(Localization.StringTable.LoadString30994)
                TargetObject(BlankObject) = Db.reader(Localization.StringTable.LoadString30995)
                TargetObject(Setting024) = Db.reader(Localization.StringTable.LoadString30996)
                TargetObject(Setting025) = Db.reader(Localization.StringTable.LoadString30997)
                TargetObject(Setting026) = Db.reader(Localization.StringTable.LoadString30998)
                TargetObject(MainForm) = Db.reader(Localization.StringTable.LoadString30999)
                TargetObject(Setting028) = Db.reader(Localization.StringTable.LoadString31000)
                TargetObject(Setting029) = Db.reader(Localization.StringTable.LoadString31001)
                TargetObject(Setting030) = Db.reader(Localization.StringTable.LoadString31002)
                TargetObject(Setting031) = Db.reader(Localization.StringTable.LoadString31003)
                TargetObject(Setting032) = Db.reader(Localization.StringTable.LoadString31004)
                TargetObject(Setting033) = Db.reader(Localization.StringTable.LoadString31005)
                TargetObject(Setting034) = Db.reader(Localization.StringTable.LoadString31006)
                TargetObject(Setting035) = Db.reader(Localization.StringTable.LoadString31007)
                TargetObject(Setting036) = Db.reader(Localization.StringTable.LoadString31008)
                TargetObject(Setting037) = Db.reader(Localization.StringTable.LoadString31009)
                TargetObject(Setting038) = Db.reader(Localization.StringTable.LoadString31010)
                TargetObject(Setting039) = Db.reader(Localization.StringTable.LoadString31011)
                TargetObject(Setting040) = Db.reader(Localization.StringTable.LoadString31012)
                TargetObject(Setting041) = Db.reader(Localization.StringTable.GetString22670)
                TargetObject(Setting042) = Db.reader(Localization.StringTable.LoadString31013)
                TargetObject(Setting043) = Db.reader(Localization.StringTable.LoadString31014)
                TargetObject(Setting044) = Db.reader(Localization.StringTable.LoadString31015)
                ' Same 1-means-True rule as Setting003. The raw column value is not kept.
                TargetObject(Setting045) = IIf(Db.reader(Localization.StringTable.LoadString31016) = 1, True, False)
                TargetObject(Setting046) = Db.reader(Localization.StringTable.GetString22673)
                TargetObject(Setting047) = Db.reader(Localization.StringTable.GetString22674)
                TargetObject(Setting048) = Db.reader(Localization.StringTable.GetString22675)
                TargetObject(Setting049) = Db.reader(Localization.StringTable.GetString22676)
                TargetObject(Setting050) = Db.reader(Localization.StringTable.GetString22677)
                TargetObject(Setting051) = Db.reader(Localization.StringTable.GetString22678)
                TargetObject(Setting052) = Db.reader(Localization.StringTable.GetString22679)
                TargetObject(Setting053) = Db.reader(Localization.StringTable.LoadString31017)
                TargetObject(Setting054) = Db.reader(Localization.StringTable.LoadString31018)
                TargetObject(Setting055) = Db.reader(Localization.StringTable.LoadString31019)
                TargetObject(Setting056) = Db.reader(Localization.StringTable.LoadString31020)
                TargetObject(Setting057) = Db.reader(Localization.StringTable.LoadString31021)
                TargetObject(Setting058) = Db.reader(Localization.StringTable.LoadString31022)
                TargetObject(Setting059) = Db.reader(Localization.StringTable.LoadString31023)
                TargetObject(Setting060) = Db.reader(Localization.StringTable.LoadString31024)
                TargetObject(Setting061) = Db.reader(Localization.StringTable.LoadString31025)
                TargetObject(Setting062) = Db.reader(Localization.StringTable.LoadString31026)
                TargetObject(Setting063) = Db.reader(Localization.StringTable.LoadString31027)
                TargetObject(Setting064) = Db.reader(Localization.StringTable.LoadString31028)
                TargetObject(Setting065) = Db.reader(Localization.StringTable.LoadString31029)
                TargetObject(Setting066) = Db.reader(Localization.StringTable.LoadString31030)
                TargetObject(Setting067) = Db.reader(Localization.StringTable.StringAt27917)
                TargetObject(Setting068) = Db.reader(Localization.StringTable.StringAt27918)
                TargetObject(DateKey) = Db.reader(Localization.StringTable.StringAt27919)
                TargetObject(Setting070) = Db.reader(Localization.StringTable.StringAt27920)
                TargetObject(StartTimeKey) = Db.reader(Localization.StringTable.LoadString31031)
                TargetObject(EndTimeKey) = Db.reader(Localization.StringTable.LoadString31032)
                TargetObject(BreakKey) = Db.reader(Localization.StringTable.LoadString31033)
                TargetObject(Setting074) = Db.reader(Localization.StringTable.LoadString31034)
                TargetObject(Setting075) = Db.reader(Localization.StringTable.LoadString31035)
                TargetObject(Setting076) = Db.reader(Localization.StringTable.GetStringSlot2366)
                ' From here on, each column or small group of columns has its own Try. An absent
                ' column then only leaves those slots unset instead of aborting the whole load.
                Try
                    TargetObject(Setting077) = Db.reader(Localization.StringTable.LoadString31036)
                Catch

                End Try
                Try
                    ' The stored date passes through SetDateInShowFormat first, so this slot holds
                    ' the display form rather than the raw database value. A conversion failure
                    ' leaves the slot Nothing.
                    TargetObject(Setting078) = SetDateInShowFormat(Db.reader(Localization.StringTable.LoadString31037))
                Catch

                End Try
                ' In this group, a failure at any statement skips the rest of it. For example, if
                ' RecordDateKey cannot be converted, Setting080 through Setting091 are all left
                ' unset, and the zero checks after End If then give Setting084 to Setting087 the
                ' values 5001 to 5004.
                Try
                    TargetObject(RecordDateKey) = SetDateInShowFormat(Db.reader(Localization.StringTable.LoadString31038))
                    TargetObject(Setting080) = Db.reader(Localization.StringTable.LoadString31039)
                    TargetObject(Setting081) = Db.reader(Localization.StringTable.LoadString31040)
                    TargetObject(Setting082) = Db.reader(Localization.StringTable.LoadString31041)
                    TargetObject(ResumeKey) = Db.reader(Localization.StringTable.LoadString31042)
                    TargetObject(Setting084) = Db.reader(Localization.StringTable.LoadString31043)
                    TargetObject(Setting085) = Db.reader(Localization.StringTable.LoadString31044)
                    TargetObject(Setting086) = Db.reader(Localization.StringTable.LoadString31045)
                    TargetObject(Setting087) = Db.reader(Localization.StringTable.LoadString31046)
                    TargetObject(Setting088) = Db.reader(Localization.StringTable.LoadString31047)
                    TargetObject(Setting089) = Db.reader(Localization.StringTable.LoadString31048)
                    TargetObject(Setting090) = Db.reader(Localization.StringTable.ResourceString14274)
                    ' Setting090 acts as a lookup key. A positive value selects a path under
                    ' resourceFolder, and zero or a negative value selects a fixed path under
                    ' applicationFolder.
                    If TargetObject(Setting090) > 0 Then
                        ' The lookup query is LookupQueryPrefix with the key appended as text, so
                        ' a key of 7 runs the prefix followed by 7 through GetScalarValue. The
                        ' result is appended to resourceFolder and GetString1043 to form
                        ' Setting091.
                        TargetObject(Setting091) = resourceFolder & Localization.StringTable.GetString1043 & GetScalarValue(Db.connectionString, Localization.StringTable.LookupQueryPrefix & TargetObject(Setting090), True)
                    Else
                        ' With no positive key, Setting091 falls back to applicationFolder joined
                        ' with a fixed string-table entry.
                        TargetObject(Setting091) = applicationFolder & Localization.StringTable.StringAt24681
                    End If
                Catch

                End Try
                Try
                    TargetObject(Setting092) = Db.reader(Localization.StringTable.LoadString31049)
                    TargetObject(Setting093) = Db.reader(Localization.StringTable.LoadString31050)
                    TargetObject(Setting094) = Db.reader(Localization.StringTable.LoadString31051)
                    TargetObject(Setting095) = Db.reader(Localization.StringTable.LoadString31052)
                Catch

                End Try
                Try
                    ' ResumeKey is read again from the same column as in the group above, so it is
                    ' still filled when that group failed before reaching it. Setting096 then gets
                    ' the display-formatted date.
                    TargetObject(ResumeKey) = Db.reader(Localization.StringTable.LoadString31042)
                    TargetObject(Setting096) = SetDateInShowFormat(Db.reader(Localization.StringTable.LoadString31053))
                Catch

                End Try
                Try
                    ' ToString turns a database null into an empty string, so these two slots hold
                    ' strings whenever the columns exist.
                    TargetObject(Setting097) = Db.reader(Localization.StringTable.LoadString31054).ToString
                    TargetObject(Setting098) = Db.reader(Localization.StringTable.LoadString31055).ToString
                Catch

                End Try
                Try
                    TargetObject(TotalKey) = Db.reader(Localization.StringTable.LoadString31056)
                    TargetObject(Setting100) = SetDateInShowFormat(Db.reader(Localization.StringTable.LoadString31057))
                Catch

                End Try
                Try
                    ' Val parses the leading number in the text and yields 0 for empty or
                    ' non-numeric text, so a null column gives 0 and text such as 12abc gives 12.
                    ' These slots therefore hold numbers unless the column itself is missing.
                    TargetObject(Setting101) = Val(Db.reader(Localization.StringTable.StringAt27912).ToString)
                    TargetObject(Setting102) = Val(Db.reader(Localization.StringTable.StringAt27913).ToString)
                    TargetObject(DefaultMarker) = Val(Db.reader(Localization.StringTable.StringAt27914).ToString)
                    TargetObject(Setting104) = Val(Db.reader(Localization.StringTable.LoadString31058).ToString)
                    TargetObject(Setting105) = Val(Db.reader(Localization.StringTable.LoadString31059).ToString)
                    TargetObject(Setting106) = Val(Db.reader(Localization.StringTable.LoadString31060).ToString)
                Catch

                End Try
                Try
                    TargetObject(Setting107) = Val(Db.reader(Localization.StringTable.GetString11727()).ToString)
                    TargetObject(Setting108) = Val(Db.reader(Localization.StringTable.CachedString793()).ToString)
                Catch

                End Try
                Try
                    ' Unlike the two option flags, this comparison does not trim the column text,
                    ' so a value with trailing spaces gives False.
                    TargetObject(Setting109) = IIf(Db.reader(Localization.StringTable.CachedString14873).ToString = Localization.StringTable.GetString1018, True, False)
                Catch

                End Try
                Try
                    TargetObject(Setting110) = Val(Db.reader(Localization.StringTable.GetString22681).ToString)
                    ' Setting111 is trimmed, so a value made only of spaces is stored as an empty
                    ' string.
                    TargetObject(Setting111) = Db.reader(Localization.StringTable.LoadString31061).ToString.Trim
                Catch

                End Try

                '----DEFAULT---
                TargetObject(Setting034) = Localization.StringTable.EmptyText
                ' Setting034 through Setting037 are overwritten here with fixed texts, replacing
                ' what was read for them from the row earlier. The column values for these four
                ' slots are therefore never kept when a row exists.
                TargetObject(Setting035) = Localization.StringTable.EmptyText
                TargetObject(Setting036) = Localization.StringTable.CachedText6067
                TargetObject(Setting037) = Localization.StringTable.EmptyText

                Try
                    TargetObject(Setting112) = Db.reader(Localization.StringTable.LoadString31062).ToString
                    TargetObject(Setting113) = Db.reader(Localization.StringTable.LoadString31063).ToString
                Catch

                End Try
                Try
                    TargetObject(Setting114) = Val(Db.reader(Localization.StringTable.LoadString31064).ToString)
                Catch

                End Try
                Try
                    ' Setting115 to Setting120 are trimmed, so the empty-text fallbacks after End
                    ' If also catch values made only of spaces. A missing column leaves the rest
                    ' of this group unset.
                    TargetObject(Setting115) = Db.reader(Localization.StringTable.LoadString31065).ToString.Trim
                    TargetObject(Setting116) = Db.reader(Localization.StringTable.LoadString31066).ToString.Trim
                    TargetObject(Setting117) = Db.reader(Localization.StringTable.LoadString31067).ToString.Trim
                    TargetObject(Setting118) = Db.reader(Localization.StringTable.LookupString16654).ToString.Trim
                    TargetObject(Setting119) = Db.reader(Localization.StringTable.LoadString31068).ToString.Trim
                    TargetObject(Setting120) = Db.reader(Localization.StringTable.LoadString31069).ToString.Trim
                Catch

                End Try
                Try
                    TargetObject(Setting121) = Db.reader(Localization.StringTable.LoadString31070).ToString.Trim
                    TargetObject(Setting122) = Db.reader(Localization.StringTable.LoadString31071).ToString.Trim
                    TargetObject(Setting123) = Db.reader(Localization.StringTable.LoadString31072).ToString.Trim
                Catch

                End Try
                Try
                    TargetObject(Setting124) = Val(Db.reader(Localization.StringTable.LoadString31073).ToString)
                    TargetObject(Setting125) = Val(Db.reader(Localization.StringTable.LoadString31074).ToString)
                Catch

                End Try
                Try
                    TargetObject(Setting126) = Val(Db.reader(Localization.StringTable.LoadString31075).ToString)
                    TargetObject(Setting127) = Val(Db.reader(Localization.StringTable.LoadString31076).ToString)
                Catch

                End Try
                Try
                    ' Setting128 is True only when the text parses to exactly 1. Empty or null
                    ' text parses to 0 and gives False.
                    TargetObject(Setting128) = IIf(Val(Db.reader(Localization.StringTable.LoadString31077).ToString) = 1, True, False)
                    TargetObject(Setting129) = Db.reader(Localization.StringTable.GetString22671).ToString.Trim
                    TargetObject(Setting130) = Db.reader(Localization.StringTable.GetString22672).ToString.Trim
                Catch

                End Try
                Try
                    TargetObject(Setting131) = IIf(Val(Db.reader(Localization.StringTable.LoadString31078).ToString) = 1, True, False)
                Catch

                End Try
                Try
                    TargetObject(Setting132) = Db.reader(Localization.StringTable.LookupString23394)
                Catch

                End Try
                Try
                    TargetObject(Setting133) = Db.reader(Localization.StringTable.LoadString31079)
                    TargetObject(Setting134) = Db.reader(Localization.StringTable.LoadString31080)
                Catch

                End Try
                Try
                    TargetObject(Setting135) = Db.reader(Localization.StringTable.LoadString31081)
                Catch

                End Try
                Try
                    TargetObject(Setting136) = Val(Db.reader(Localization.StringTable.LoadString31082).ToString)
                Catch

                End Try
                Try
                    TargetObject(Setting137) = Val(Db.reader(Localization.StringTable.LoadString31083).ToString)
                    TargetObject(Setting138) = Val(Db.reader(Localization.StringTable.LoadString31084).ToString)
                Catch

                End Try
                Try
                    TargetObject(Setting139) = Db.reader(Localization.StringTable.LocalizedText7658)
                    TargetObject(Setting140) = Db.reader(Localization.StringTable.LocalizedText7608)
                Catch

                End Try
                Try
                    ' Setting141 through Setting151 each have their own Try, so each absent column
                    ' affects only its own slot.
                    TargetObject(Setting141) = Db.reader(Localization.StringTable.LoadString31085).ToString.Trim
                Catch

                End Try
                Try
                    TargetObject(Setting142) = Db.reader(Localization.StringTable.LoadString31086).ToString.Trim
                Catch

                End Try
                Try
                    TargetObject(Setting143) = Db.reader(Localization.StringTable.LoadString31087).ToString.Trim
                Catch

                End Try
                Try
                    TargetObject(Setting144) = Db.reader(Localization.StringTable.LoadString31088).ToString.Trim
                Catch

                End Try
                Try
                    TargetObject(Setting145) = Db.reader(Localization.StringTable.LoadString31089).ToString.Trim
                Catch

                End Try
                Try
                    TargetObject(Setting146) = Db.reader(Localization.StringTable.StringAt6434).ToString.Trim
                Catch

                End Try
                Try
                    TargetObject(Setting147) = Db.reader(Localization.StringTable.LoadString31090).ToString.Trim
                Catch

                End Try
                Try
                    TargetObject(Setting148) = Db.reader(Localization.StringTable.LoadString31091).ToString.Trim
                Catch

                End Try
                Try
                    TargetObject(Setting149) = Db.reader(Localization.StringTable.LoadString31092).ToString.Trim
                Catch

                End Try
                Try
                    ' When Setting149 equals EmptyText, it is replaced by GetString1102, the same
                    ' value the no-row branch stores. Both paths thus give the same default for
                    ' this slot.
                    If TargetObject(Setting149) = Localization.StringTable.EmptyText Then
                        TargetObject(Setting149) = Localization.StringTable.GetString1102
                    End If
                Catch

                End Try
                Try
                    TargetObject(Setting150) = Db.reader(Localization.StringTable.LoadString31093).ToString.Trim
                Catch

                End Try
                Try
                    TargetObject(Setting151) = Db.reader(Localization.StringTable.LoadString31094).ToString.Trim
                Catch

                End Try
            Else
                ' No row, so each slot named in this branch gets a built-in default. Slots not
                ' named here, such as Setting084 to Setting087 and Setting115 to Setting123, are
                ' left to the checks after End If.
                Try
                    TargetObject(Setting151) = Localization.StringTable.GetString1102
                Catch

                End Try
                Try
                    TargetObject(Setting150) = Localization.StringTable.GetString1102
                Catch

                End Try
                Try
                    TargetObject(Setting149) = Localization.StringTable.GetString1102
                Catch

                End Try
                Try
                    TargetObject(Setting148) = Localization.StringTable.EmptyText
                Catch

                End Try
                Try
                    TargetObject(Setting147) = Localization.StringTable.GetString1102
                Catch

                End Try
                Try
                    TargetObject(Setting146) = Localization.StringTable.GetString1102
                Catch

                End Try
                Try
                    ' Setting145 gets the number 0 here, while the row branch stores trimmed text
                    ' for it, so code reading this slot may see either type.
                    TargetObject(Setting145) = 0
                Catch

                End Try
                Try
                    TargetObject(Setting143) = Localization.StringTable.GetString1102
                Catch

                End Try
                Try
                    TargetObject(Setting142) = Localization.StringTable.GetString1102
                Catch

                End Try
                TargetObject(Setting141) = Localization.StringTable.EmptyText
                TargetObject(Setting139) = 0
                TargetObject(Setting140) = 0
                ' Setting003 defaults to True, the value the row branch gives for a stored 1.
                TargetObject(Setting003) = True
                TargetObject(Setting032) = 1
                TargetObject(Setting033) = 4
                ' The no-row defaults for Setting034, Setting035 and Setting037 use different
                ' string-table entries from the fixed texts the row branch forces. Setting036 gets
                ' the same text in both branches.
                TargetObject(Setting034) = Localization.StringTable.StringAt22882
                TargetObject(Setting035) = Localization.StringTable.CachedString15143
                TargetObject(Setting036) = Localization.StringTable.CachedText6067
                TargetObject(Setting037) = Localization.StringTable.StringAt22883
                ' Setting007 to Setting011 are zeroed here. The zero checks after End If then
                ' replace Setting007 to Setting010 with database lookups, while Setting011 stays
                ' 0.
                TargetObject(Setting001) = 1
                TargetObject(Setting002) = 1
                TargetObject(Setting007) = 0
                TargetObject(Setting008) = 0
                TargetObject(Setting009) = 0
                TargetObject(Setting010) = 0
                TargetObject(Setting011) = 0
                TargetObject(Setting077) = 0
                TargetObject(Setting107) = 0
                TargetObject(Setting108) = 0
                TargetObject(Setting104) = 0
                TargetObject(Setting105) = 0
                TargetObject(Setting106) = 0
                TargetObject(Setting124) = 0
                TargetObject(Setting012) = Localization.StringTable.StringAt27865
                TargetObject(Setting013) = Localization.StringTable.StringAt27867
                TargetObject(Setting041) = 4
                TargetObject(Setting042) = 66
                TargetObject(Setting045) = True
                TargetObject(Setting046) = Localization.StringTable.EmptyText
                TargetObject(Setting047) = Localization.StringTable.EmptyText
                TargetObject(Setting048) = Localization.StringTable.EmptyText
                TargetObject(Setting049) = Localization.StringTable.EmptyText
                TargetObject(Setting050) = Localization.StringTable.EmptyText
                TargetObject(Setting051) = Localization.StringTable.EmptyText
                TargetObject(Setting052) = Localization.StringTable.EmptyText
                TargetObject(Setting067) = 4
                TargetObject(Setting068) = 1
                TargetObject(DateKey) = 4
                TargetObject(Setting070) = 1

                TargetObject(StartTimeKey) = 12
                TargetObject(EndTimeKey) = 2
                TargetObject(BreakKey) = 1
                TargetObject(Setting078) = Localization.StringTable.EmptyText
                TargetObject(TotalKey) = 0
                TargetObject(Setting100) = Localization.StringTable.EmptyText
                TargetObject(Setting101) = 0
                TargetObject(Setting102) = 0
                TargetObject(DefaultMarker) = 0
                TargetObject(Setting109) = False
                TargetObject(Setting110) = 0
                TargetObject(Setting111) = Localization.StringTable.EmptyText
                Try
                    TargetObject(Setting112) = 1
                    TargetObject(Setting113) = 1
                Catch

                End Try
                TargetObject(Setting114) = 0
                TargetObject(Setting126) = True
                TargetObject(Setting127) = False
                TargetObject(Setting128) = False
                TargetObject(Setting129) = Localization.StringTable.EmptyText
                TargetObject(Setting130) = Localization.StringTable.EmptyText
                TargetObject(Setting131) = False
                Try
                    ' Setting092 and Setting093 are fetched through Db.connectionString. If the
                    ' first lookup throws, the second is skipped, and a lookup that returns 0 is
                    ' tried again after End If through DataConnection.connectionString.
                    TargetObject(Setting092) = GetScalarValue(Db.connectionString, Localization.StringTable.LoadString31095, True)
                    TargetObject(Setting093) = GetScalarValue(Db.connectionString, Localization.StringTable.LoadString31096, True)
                Catch
                End Try
                TargetObject(Setting135) = 1
                TargetObject(Setting136) = 0
                TargetObject(Setting137) = 0
                TargetObject(Setting138) = 0
                Try
                    ' Setting144 gets GetString1102 here, while the row branch stores the trimmed
                    ' column text.
                    TargetObject(Setting144) = Localization.StringTable.GetString1102
                Catch

                End Try
            End If

            ' These checks run after both branches. A zero in Setting084 to Setting087 is replaced
            ' in order by 5001 to 5004, so a stored 0 for Setting085 becomes 5002. The no-row
            ' branch never assigns these slots, and VB compares Nothing with 0 as equal, so they
            ' get the fixed numbers too.
            If TargetObject(Setting084) = 0 Then
                TargetObject(Setting084) = 5001
            End If
            If TargetObject(Setting085) = 0 Then
                TargetObject(Setting085) = 5002
            End If
            If TargetObject(Setting086) = 0 Then
                TargetObject(Setting086) = 5003
            End If
            If TargetObject(Setting087) = 0 Then
                TargetObject(Setting087) = 5004
            End If
            ' Empty texts in Setting115 through Setting123 are replaced by fixed string-table
            ' entries. Because the row branch trims these values, a column holding only spaces
            ' also gets its fallback.
            If TargetObject(Setting115) = Localization.StringTable.EmptyText Then
                TargetObject(Setting115) = Localization.StringTable.TextEntry17521
            End If
            If TargetObject(Setting116) = Localization.StringTable.EmptyText Then
                TargetObject(Setting116) = Localization.StringTable.TextEntry17522
            End If
            If TargetObject(Setting117) = Localization.StringTable.EmptyText Then
                TargetObject(Setting117) = Localization.StringTable.FallbackString2
            End If
            If TargetObject(Setting118) = Localization.StringTable.EmptyText Then
                TargetObject(Setting118) = Localization.StringTable.FallbackString1
            End If

            If TargetObject(Setting119) = Localization.StringTable.EmptyText Then
                TargetObject(Setting119) = Localization.StringTable.LoadString31097
            End If
            If TargetObject(Setting120) = Localization.StringTable.EmptyText Then
                TargetObject(Setting120) = Localization.StringTable.LoadString31098
            End If
            If TargetObject(Setting121) = Localization.StringTable.EmptyText Then
                TargetObject(Setting121) = Localization.StringTable.FallbackString4
            End If
            If TargetObject(Setting122) = Localization.StringTable.EmptyText Then
                TargetObject(Setting122) = Localization.StringTable.LoadString31099
            End If

            If TargetObject(Setting123) = Localization.StringTable.EmptyText Then
                TargetObject(Setting123) = Localization.StringTable.FallbackString3
            End If

            ' Zero values in Setting007 to Setting010, Setting107, Setting092 and Setting093 are
            ' replaced by scalar lookups through DataConnection.connectionString, not the
            ' Db.connectionString used elsewhere here. The no-row branch sets the first five to 0,
            ' so without a row they are always looked up. If a lookup throws, the outer Catch
            ' shows the error and the remaining checks are skipped.
            If TargetObject(Setting007) = 0 Then
                TargetObject(Setting007) = GetScalarValue(DataConnection.connectionString, Localization.StringTable.LoadString31100, True)
            End If
            If TargetObject(Setting008) = 0 Then
                TargetObject(Setting008) = GetScalarValue(DataConnection.connectionString, Localization.StringTable.LoadString31101, True)
            End If
            If TargetObject(Setting009) = 0 Then
                TargetObject(Setting009) = GetScalarValue(DataConnection.connectionString, Localization.StringTable.LoadString31102, True)
            End If
            If TargetObject(Setting010) = 0 Then
                TargetObject(Setting010) = GetScalarValue(DataConnection.connectionString, Localization.StringTable.LoadString31103, True)
            End If
            If TargetObject(Setting107) = 0 Then
                TargetObject(Setting107) = GetScalarValue(DataConnection.connectionString, Localization.StringTable.LoadString31104, True)
            End If
            If TargetObject(Setting092) = 0 Then
                TargetObject(Setting092) = GetScalarValue(DataConnection.connectionString, Localization.StringTable.CachedString25643, True)
            End If
            If TargetObject(Setting093) = 0 Then
                TargetObject(Setting093) = GetScalarValue(DataConnection.connectionString, Localization.StringTable.CachedString25633, True)
            End If
        Catch ex As Exception
            ' Err.Description holds the message of the caught exception. After the box is
            ' dismissed, execution continues, so TargetObject keeps whatever slots were filled
            ' before the failure.
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Localization.StringTable.LoadString31105)
        End Try
        ' CloseCursor sits outside the Try, so the command and reader are released both after a
        ' normal finish and after a handled error.
        CloseCursor(Db.command, Db.reader, Nothing)
    End Sub
End Module
End Namespace
