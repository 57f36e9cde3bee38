' Parses a JSON response into this form's fields and then shows the detail panel. TryLoadFromJson
' deserializes the text with Newtonsoft.Json and walks the result with late-bound CallByName
' lookups. All member names come from StringTable, so the expected shape is set there rather than
' here. A status member decides whether the data is loaded or a message is reported. The data
' holds two nested objects: one fills the party, code and Buffer fields, and the other fills text
' fields plus the Alphabet, Tokens and Codes arrays. On every path the method ends by showing the
' detail panel and calling RestoreFormState.
Imports Localization

Namespace App
    Partial Public Class DataEntryForm2
        Inherits Form

        ''' <summary>
        ''' 获取记录信息
        ''' </summary>
        Public Function TryLoadFromJson(ByVal rettxt As String, Optional ByVal recnt As Integer = -1,
                                Optional ByVal retqxm As String = "", Optional ByVal retql As String = "",
                                Optional ByVal retmch As String = "") As Boolean
            ' The result starts False and becomes True only at the end of the success branch, once
            ' the status matched and the data member was present. Every other path, including
            ' unreadable JSON, returns False. Only PrimaryText is cleared up front, so the other
            ' fields and arrays keep whatever an earlier call left in them unless this response
            ' overwrites them.
            TryLoadFromJson = False
            PrimaryText = ""

            Dim obj As Object = Nothing
            Try
                ' DeserializeObject is called without a target type and returns an untyped object,
                ' which is why every read below goes through CallByName instead of typed
                ' properties.
                obj = Newtonsoft.Json.JsonConvert.DeserializeObject(rettxt)
            Catch ex As Newtonsoft.Json.JsonException
                ' Unparseable text leaves obj as Nothing, which leads to the information box in
                ' the final Else. Only JsonException is caught here; other exceptions propagate to
                ' the caller.
                obj = Nothing
            End Try
            If Not IsNothing(obj) Then
                ' Every lookup calls the same StringTable member name with a key argument. The
                ' returned status is compared as a late-bound Object against the success text.
                If CallByName(obj, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12611()) = StringTable.OkStatusText() Then
                    ' A success status without the data member leads to the information box in the
                    ' Else below, and the method returns False.
                    If Not IsNothing(CallByName(obj, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedString2885())) Then
                        ' obj is rebound to the data member, so the two lookups that follow read
                        ' from the nested object, not from the top-level response.
                        obj = CallByName(obj, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedString2885())
                        Dim tuhsz = CallByName(obj, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12612())
                        Dim tuhd = CallByName(obj, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12613())

                        ' When tuhsz is absent, both of its blocks are skipped and the name, code
                        ' and Buffer fields keep their previous values.
                        If Not IsNothing(tuhsz) Then
                            ' Inside one Try, the first lookup that throws (for example ToString
                            ' on a Nothing result) abandons the rest of the block. Fields assigned
                            ' before it keep their new values; those after it keep their old ones.
                            ' The name and code fields and the Buffer entries sit in separate Try
                            ' blocks, so a failure in one group doesn't stop the other.
                            Try
                                SelectedPartyName = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetStringSlot2415()).ToString()
                                CodeText = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12290()).ToString()
                                SelectedGstin = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12286()).ToString()
                                ReferenceText = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12288()).ToString()
                            Catch ex As Exception

                            End Try

                            ' Buffer slots 1 to 9 are filled here; slot 0 is never written by this
                            ' method.
                            Try
                                ' Each Buffer value is trimmed first and then has every occurrence
                                ' of a StringTable text removed. Because Trim runs before Replace,
                                ' whitespace next to a removed occurrence at either end of the
                                ' value survives.
                                Buffer(1) = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12283()).ToString().Trim().Replace(StringTable.GetString5740(), "")
                                Buffer(2) = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12281()).ToString().Trim().Replace(StringTable.GetString5740(), "")
                                Buffer(3) = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12279()).ToString().Trim().Replace(StringTable.GetString5740(), "")
                                Buffer(4) = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12277()).ToString().Trim().Replace(StringTable.GetString5740(), "")
                                Buffer(5) = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12275()).ToString().Trim().Replace(StringTable.GetString5740(), "")
                                Buffer(6) = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12273()).ToString().Trim().Replace(StringTable.GetString5740(), "")
                                Buffer(7) = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12271()).ToString().Trim().Replace(StringTable.GetString5740(), "")
                                Buffer(8) = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12269()).ToString().Trim().Replace(StringTable.GetString5740(), "")
                                Buffer(9) = CallByName(tuhsz, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12267()).ToString().Trim().Replace(StringTable.GetString5740(), "")
                            Catch ex As Exception

                            End Try
                        End If


                        ' When tuhd is absent, no text fields or arrays are read, yet the method
                        ' still returns True and shows the panel.
                        If Not IsNothing(tuhd) Then
                            Try
                                ' SecondaryText and NoteText share one Try, so a throw on
                                ' SecondaryText skips NoteText here.
                                SecondaryText = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12614()).ToString()
                                NoteText = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12297()).ToString()
                            Catch ex As Exception

                            End Try

                            ' If the field is absent, PrimaryText stays empty and the panel
                            ' display and RestoreFormState below still run.
                            Try
                                PrimaryText = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12261()).ToString()
                            Catch ex As Exception

                            End Try

                            ' This read sits outside any Try and relies on the IsNothing guard, so
                            ' an absent PhoneText member leaves the field unchanged instead of
                            ' throwing.
                            If Not IsNothing(CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12299())) Then PhoneText = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12299()).ToString()
                            ' NoteText is read again with a guard, so it is still picked up when
                            ' the SecondaryText lookup above cut its block short.
                            If Not IsNothing(CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12297())) Then NoteText = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12297()).ToString()

                            ' The Alphabet group loads when retqxm is non-empty, which also loads
                            ' the Tokens and Codes groups. Otherwise it loads only when retql
                            ' equals this group's StringTable selector and retmch is non-empty.
                            ' For example, retqxm = "", a matching retql and retmch = "" skips the
                            ' group entirely.
                            If retqxm <> "" Or (retql = StringTable.CachedString479() And retmch <> "") Then
                                Try
                                    ' Slots 3 and 6 are optional and guarded by IsNothing. A throw
                                    ' on any other slot ends the block, so later slots keep their
                                    ' old values.
                                    Alphabet(1) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12253()).ToString()
                                    Alphabet(2) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12251()).ToString()
                                    If Not IsNothing(CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12249())) Then Alphabet(3) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12249()).ToString()
                                    Alphabet(4) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12247()).ToString()
                                    Alphabet(5) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12615()).ToString()
                                    If Not IsNothing(CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12245())) Then Alphabet(6) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12245()).ToString()
                                Catch ex As Exception

                                End Try

                                ' The four sub-groups below are read only when Alphabet(2) equals
                                ' one of five StringTable values. If the read of Alphabet(2) above
                                ' failed, this test runs on the value left by a previous call.
                                If Alphabet(2) = StringTable.GetCachedString11331() Or Alphabet(2) = StringTable.GetCachedString2874() Or Alphabet(2) = StringTable.GetCachedString11332() Or Alphabet(2) = StringTable.GetCachedString11333() Or Alphabet(2) = StringTable.GetCachedString11334() Then
                                    Try
                                        ' Each sub-group is a triple of slots (7–9, 11–13, 15–17,
                                        ' 18–20) with the same pattern: a required first value, an
                                        ' optional second value, and a third value read in its own
                                        ' Try. That separate Try lets the default rule after it
                                        ' run even when the third lookup throws.
                                        Alphabet(7) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12259()).ToString()
                                        If Not IsNothing(CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12616())) Then Alphabet(8) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12616()).ToString()
                                        Try
                                            Alphabet(9) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12617()).ToString()
                                        Catch ex As Exception

                                        End Try

                                        ' The third slot gets a StringTable default only when it
                                        ' is still empty and the first slot equals one specific
                                        ' StringTable value. For example, with Alphabet(7)
                                        ' matching and the Alphabet(9) lookup failing, Alphabet(9)
                                        ' becomes the default. A non-empty Alphabet(9) left from
                                        ' an earlier call blocks the fallback.
                                        If Alphabet(9) = "" And Alphabet(7) = StringTable.GetCachedString2874() Then Alphabet(9) = StringTable.CachedString485()
                                    Catch ex As Exception

                                    End Try

                                    Try
                                        Alphabet(11) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.AlternateKeyText()).ToString()
                                        If Not IsNothing(CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12618())) Then Alphabet(12) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12618()).ToString()
                                        Try
                                            Alphabet(13) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12619()).ToString()
                                        Catch ex As Exception

                                        End Try

                                        ' Same fallback for the second sub-group, decided by
                                        ' Alphabet(11) and applied to Alphabet(13).
                                        If Alphabet(13) = "" And Alphabet(11) = StringTable.GetCachedString2874() Then Alphabet(13) = StringTable.CachedString485()
                                    Catch ex As Exception

                                    End Try

                                    Try
                                        Alphabet(15) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12257()).ToString()
                                        If Not IsNothing(CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12620())) Then Alphabet(16) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12620()).ToString()
                                        Try
                                            Alphabet(17) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12621()).ToString()
                                        Catch ex As Exception

                                        End Try

                                        ' Same fallback for the third sub-group, decided by
                                        ' Alphabet(15).
                                        If Alphabet(17) = "" And Alphabet(15) = StringTable.GetCachedString2874() Then Alphabet(17) = StringTable.CachedString485()
                                    Catch ex As Exception

                                    End Try

                                    Try
                                        Alphabet(18) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12255()).ToString()
                                        If Not IsNothing(CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12622())) Then Alphabet(19) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12622()).ToString()
                                        Try
                                            Alphabet(20) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12623()).ToString()
                                        Catch ex As Exception

                                        End Try

                                        ' Same fallback for the last sub-group, decided by
                                        ' Alphabet(18).
                                        If Alphabet(20) = "" And Alphabet(18) = StringTable.GetCachedString2874() Then Alphabet(20) = StringTable.CachedString485()
                                    Catch ex As Exception

                                    End Try
                                End If
                            End If
                            ' The Tokens group uses the same selection rule with its own retql
                            ' selector. Unlike Alphabet, it has no further test on its contents
                            ' before loading.
                            If retqxm <> "" Or (retql = StringTable.CachedString469() And retmch <> "") Then
                                Try
                                    Tokens(1) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12242()).ToString()
                                    Tokens(2) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12240()).ToString()
                                    If Not IsNothing(CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12238())) Then Tokens(3) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12238()).ToString()
                                    Tokens(4) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12236()).ToString()
                                    Tokens(5) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12624()).ToString()
                                    If Not IsNothing(CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12234())) Then Tokens(6) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12234()).ToString()
                                    ' Tokens(7) has its own Try so that the fallback below, which
                                    ' depends on Tokens(1), still runs when this lookup fails.
                                    Try
                                        Tokens(7) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12625()).ToString()
                                    Catch ex As Exception

                                    End Try

                                    If Tokens(7) = "" And Tokens(1) = StringTable.GetCachedString2874() Then Tokens(7) = StringTable.CachedString485()
                                Catch ex As Exception

                                End Try
                            End If
                            ' Codes follows the Tokens layout: slots 1 to 6 with 3 and 6 optional,
                            ' then slot 7 in its own Try with a default rule keyed on Codes(1).
                            If retqxm <> "" Or (retql = StringTable.CachedString473() And retmch <> "") Then
                                Try
                                    Codes(1) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12295()).ToString()
                                    Codes(2) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12230()).ToString()
                                    If Not IsNothing(CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12232())) Then Codes(3) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12232()).ToString()
                                    Codes(4) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12228()).ToString()
                                    Codes(5) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12626()).ToString()
                                    If Not IsNothing(CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12226())) Then Codes(6) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt12226()).ToString()
                                    Try
                                        Codes(7) = CallByName(tuhd, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12627()).ToString()
                                    Catch ex As Exception

                                    End Try

                                    If Codes(7) = "" And Codes(1) = StringTable.GetCachedString2874() Then Codes(7) = StringTable.CachedString485()
                                Catch ex As Exception

                                End Try
                            End If
                        End If

                        ' This is reached whenever the status matched and the data member existed,
                        ' even if every field lookup failed. True therefore means the response was
                        ' accepted, not that every field was filled.
                        TryLoadFromJson = True
                    Else
                        ' MsgBox is modal, so execution continues to the panel display only after
                        ' the box is closed, and the method returns False.
                        MsgBox(StringTable.GetCachedText12628(), MsgBoxStyle.Information, StringTable.GetCachedText12629())
                    End If
                Else
                    ' For a non-success status, a message appears only when both the message
                    ' member and a code member exist and the code equals a specific StringTable
                    ' value. Any other status returns False without a message.
                    If Not IsNothing(CallByName(obj, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetString9131())) Then
                        If Not IsNothing(CallByName(obj, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12630())) Then
                            If CallByName(obj, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetCachedText12630()) = StringTable.GetCachedText12631() Then
                                ' The message member's value is appended to the prefix text
                                ' through late-bound & concatenation.
                                MsgBox(StringTable.GetCachedText12632() & CallByName(obj, StringTable.GetStringSlot2363(), CallType.Get, StringTable.GetString9131()), MsgBoxStyle.Exclamation, StringTable.GetCachedText12633())
                            End If
                        End If
                    End If
                End If
            Else
                ' Reached when the JSON could not be parsed or deserialized to Nothing.
                MsgBox(StringTable.GetCachedText12634(), MsgBoxStyle.Information, StringTable.GetCachedText12633())
            End If

            ' Label35 changes only for a non-empty PrimaryText, so a response without it leaves
            ' the label's previous text.
            If PrimaryText <> "" Then Label35.Text = PrimaryText

            ' The panel steps run on every path, including failures, so the detail panel is shown
            ' even when the method returns False.
            GetDetailPanel().Visible = True
            Call GetDetailPanel().BringToFront()

            ' RestoreFormState runs last, after all field assignments and after the panel is
            ' visible and in front.
            Call RestoreFormState()
        End Function


    End Class
End Namespace
