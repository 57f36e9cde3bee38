' Flattens one section's summary Hashtable into a single String array row for the GSTR1Imp module.
' SummaryArr first fills the row with defaults: the section name, the "chksum" entry, the "rc"
' count, and zeros in the numeric columns. It then picks a key-to-column map from the upper-cased
' section name and overwrites a column only when that key is present. Most values pass through
' ToolModule.GetRoundedVal with 2 before they are stored. Calls share no state, and each call
' builds and returns a new array.
Partial Module GSTR1Imp

    ''' <summary>
    ''' The declared return type is Object, but the value is a String array, so callers must cast it
    ''' before reading columns. secObj must not be Nothing, because the first lookup reads it
    ''' directly. A Hashtable lookup of a missing key yields Nothing, and every IsNothing check
    ''' below relies on that.
    ''' </summary>
    Public Function SummaryArr(ByVal SectionName As String, ByVal secObj As Hashtable) As Object
        ' VB sizes the array by its upper bound, so it holds S_LENTH plus one slots. No branch
        ' writes slots 2 to 4, so they stay Nothing in every returned row.
        Dim plcArr(S_LENTH) As String
        plcArr(0) = SectionName
        ' Column 1 holds the checksum by default. The unreg_details, comp_details, uin_details,
        ' itc_avl, itc_rev, itc_inelg and tx_py branches overwrite it with a label field when that
        ' field exists.
        plcArr(1) = secObj.Item("chksum")
        ' Column 5 starts as the numeric value of "rc". It survives only for sections whose branch
        ' never writes column 5, such as NIL or itc_avl. Other branches replace it with ttl_rec,
        ' txval or liab_ldg_id when present.
        plcArr(5) = Val(secObj.Item("rc"))
        ' Numbers assigned into this String array are stored as text, so these zeros read back as
        ' "0". Absent fields therefore show as zero rather than Nothing.
        plcArr(6) = 0
        plcArr(7) = 0
        plcArr(8) = 0
        plcArr(9) = 0
        plcArr(10) = 0
        plcArr(11) = 0
        plcArr(12) = 0
        ' S_N9 to S_N15 name the further columns that the tx_py, pdcash, pditc and default
        ' branches use for their extra heads.
        plcArr(S_N9) = 0
        plcArr(S_N10) = 0
        plcArr(S_N11) = 0
        plcArr(S_N12) = 0
        plcArr(S_N13) = 0
        plcArr(S_N14) = 0
        plcArr(S_N15) = 0
        ' Matching ignores case, because both the section name and every Case label are
        ' upper-cased. A Nothing SectionName throws a NullReferenceException here. Any name not
        ' listed falls to Case Else.
        Select Case SectionName.ToUpper
            ' Example: "b2b" with ttl_rec 4 and ttl_val 1200 puts GetRoundedVal of 4 in column 5
            ' and of 1200 in column 6. Columns 7 to 10 stay 0 unless their tax totals are present.
            Case "EXP".ToUpper, "EXPA".ToUpper, "CDNUR".ToUpper, "CDNURA".ToUpper, "CDNR".ToUpper, "CDNRA".ToUpper, "B2CL".ToUpper, "B2CLA".ToUpper, "B2CS".ToUpper, "B2CSA".ToUpper, "B2B".ToUpper, "B2BA".ToUpper
                '5          6         7          8            9
                ' ttl_rec   ttl_val   ttl_igst   ttl_cgst     ttl_sgst
                If Not IsNothing(secObj.Item("ttl_rec")) Then plcArr(5) = ToolModule.GetRoundedVal(secObj.Item("ttl_rec"), 2)
                If Not IsNothing(secObj.Item("ttl_val")) Then plcArr(6) = ToolModule.GetRoundedVal(secObj.Item("ttl_val"), 2)
                If Not IsNothing(secObj.Item("ttl_igst")) Then plcArr(7) = ToolModule.GetRoundedVal(secObj.Item("ttl_igst"), 2)
                If Not IsNothing(secObj.Item("ttl_cgst")) Then plcArr(8) = ToolModule.GetRoundedVal(secObj.Item("ttl_cgst"), 2)
                If Not IsNothing(secObj.Item("ttl_sgst")) Then plcArr(9) = ToolModule.GetRoundedVal(secObj.Item("ttl_sgst"), 2)
                ' ttl_cess lands in column 10, one past the columns labelled above.
                If Not IsNothing(secObj.Item("ttl_cess")) Then plcArr(10) = ToolModule.GetRoundedVal(secObj.Item("ttl_cess"), 2)
            ' NIL keeps the rc count in column 5 and uses columns 7 to 10 for four supply totals.
            Case "NIL".ToUpper

                ' Whether ttl_rec is present chooses the key set. With it, ttl_rec,
                ' ttl_nilsup_amt, ttl_expt_amt and ttl_ngsup_amt fill columns 7 to 10. Without it,
                ' ttl_cppdr, ttl_nilsply, ttl_expdsply and ttl_ngsply fill the same columns.
                If Not IsNothing(secObj.Item("ttl_rec")) Then
                    ' VB's And evaluates both operands. The second operand compares the String
                    ' slot with 0 by numeric conversion, and the slot still holds the zero set
                    ' above.
                    If Not IsNothing(secObj.Item("ttl_rec")) And plcArr(7) = 0 Then plcArr(7) = ToolModule.GetRoundedVal(secObj.Item("ttl_rec"), 2)
                    If Not IsNothing(secObj.Item("ttl_nilsup_amt")) And plcArr(8) = 0 Then plcArr(8) = ToolModule.GetRoundedVal(secObj.Item("ttl_nilsup_amt"), 2)
                    If Not IsNothing(secObj.Item("ttl_expt_amt")) And plcArr(9) = 0 Then plcArr(9) = ToolModule.GetRoundedVal(secObj.Item("ttl_expt_amt"), 2)
                    If Not IsNothing(secObj.Item("ttl_ngsup_amt")) And plcArr(10) = 0 Then plcArr(10) = ToolModule.GetRoundedVal(secObj.Item("ttl_ngsup_amt"), 2)
                Else
                    If Not IsNothing(secObj.Item("ttl_cppdr")) And plcArr(7) = 0 Then plcArr(7) = ToolModule.GetRoundedVal(secObj.Item("ttl_cppdr"), 2)
                    If Not IsNothing(secObj.Item("ttl_nilsply")) And plcArr(8) = 0 Then plcArr(8) = ToolModule.GetRoundedVal(secObj.Item("ttl_nilsply"), 2)
                    If Not IsNothing(secObj.Item("ttl_expdsply")) And plcArr(9) = 0 Then plcArr(9) = ToolModule.GetRoundedVal(secObj.Item("ttl_expdsply"), 2)
                    If Not IsNothing(secObj.Item("ttl_ngsply")) And plcArr(10) = 0 Then plcArr(10) = ToolModule.GetRoundedVal(secObj.Item("ttl_ngsply"), 2)
                End If

            ' HSN inserts ttl_tax at column 7. This shifts igst, cgst, sgst and cess one column
            ' right of their B2B places, so cess ends in column 11.
            Case "HSN".ToUpper

                If Not IsNothing(secObj.Item("ttl_rec")) Then plcArr(5) = ToolModule.GetRoundedVal(secObj.Item("ttl_rec"), 2)
                If Not IsNothing(secObj.Item("ttl_val")) Then plcArr(6) = ToolModule.GetRoundedVal(secObj.Item("ttl_val"), 2)
                If Not IsNothing(secObj.Item("ttl_tax")) Then plcArr(7) = ToolModule.GetRoundedVal(secObj.Item("ttl_tax"), 2)
                If Not IsNothing(secObj.Item("ttl_igst")) Then plcArr(8) = ToolModule.GetRoundedVal(secObj.Item("ttl_igst"), 2)
                If Not IsNothing(secObj.Item("ttl_cgst")) Then plcArr(9) = ToolModule.GetRoundedVal(secObj.Item("ttl_cgst"), 2)
                If Not IsNothing(secObj.Item("ttl_sgst")) Then plcArr(10) = ToolModule.GetRoundedVal(secObj.Item("ttl_sgst"), 2)
                If Not IsNothing(secObj.Item("ttl_cess")) Then plcArr(11) = ToolModule.GetRoundedVal(secObj.Item("ttl_cess"), 2)

            ' Document counts reuse the amount columns: issued goes in 6, net issued in 7 and
            ' cancelled in 8. Each also passes through GetRoundedVal.
            Case "DOC_ISSUE".ToUpper
                If Not IsNothing(secObj.Item("ttl_rec")) Then plcArr(5) = ToolModule.GetRoundedVal(secObj.Item("ttl_rec"), 2)
                If Not IsNothing(secObj.Item("ttl_doc_issued")) Then plcArr(6) = ToolModule.GetRoundedVal(secObj.Item("ttl_doc_issued"), 2)
                If Not IsNothing(secObj.Item("net_doc_issued")) Then plcArr(7) = ToolModule.GetRoundedVal(secObj.Item("net_doc_issued"), 2)
                If Not IsNothing(secObj.Item("ttl_doc_cancelled")) Then plcArr(8) = ToolModule.GetRoundedVal(secObj.Item("ttl_doc_cancelled"), 2)
            ' These sections carry the taxable value in column 5. The rc seed is replaced only
            ' when txval exists.
            Case "osup_zero".ToUpper, "osup_nil_exmp".ToUpper, "osup_det".ToUpper, "isup_rev".ToUpper, "osup_nongst".ToUpper
                '5        6         7          8            9
                ' txval    igst      cgst       sgst         cess
                If Not IsNothing(secObj.Item("txval")) Then plcArr(5) = ToolModule.GetRoundedVal(secObj.Item("txval"), 2)
                If Not IsNothing(secObj.Item("iamt")) Then plcArr(6) = ToolModule.GetRoundedVal(secObj.Item("iamt"), 2)
                If Not IsNothing(secObj.Item("camt")) Then plcArr(7) = ToolModule.GetRoundedVal(secObj.Item("camt"), 2)
                If Not IsNothing(secObj.Item("samt")) Then plcArr(8) = ToolModule.GetRoundedVal(secObj.Item("samt"), 2)
                If Not IsNothing(secObj.Item("csamt")) Then plcArr(9) = ToolModule.GetRoundedVal(secObj.Item("csamt"), 2)
            ' Column 1 takes the "pos" field instead of the checksum. Only txval and iamt are
            ' mapped, so columns 7 onward stay 0.
            Case "unreg_details".ToUpper, "comp_details".ToUpper, "uin_details".ToUpper
                If Not IsNothing(secObj.Item("pos")) Then plcArr(1) = secObj.Item("pos")
                If Not IsNothing(secObj.Item("txval")) Then plcArr(5) = ToolModule.GetRoundedVal(secObj.Item("txval"), 2)
                If Not IsNothing(secObj.Item("iamt")) Then plcArr(6) = ToolModule.GetRoundedVal(secObj.Item("iamt"), 2)
            ' Column 1 takes the "ty" field. No key writes column 5, so it keeps the rc value, and
            ' the four tax amounts fill columns 6 to 9.
            Case "itc_avl".ToUpper, "itc_rev".ToUpper, "itc_inelg".ToUpper
                If Not IsNothing(secObj.Item("ty")) Then plcArr(1) = secObj.Item("ty")
                If Not IsNothing(secObj.Item("iamt")) Then plcArr(6) = ToolModule.GetRoundedVal(secObj.Item("iamt"), 2)
                If Not IsNothing(secObj.Item("camt")) Then plcArr(7) = ToolModule.GetRoundedVal(secObj.Item("camt"), 2)
                If Not IsNothing(secObj.Item("samt")) Then plcArr(8) = ToolModule.GetRoundedVal(secObj.Item("samt"), 2)
                If Not IsNothing(secObj.Item("csamt")) Then plcArr(9) = ToolModule.GetRoundedVal(secObj.Item("csamt"), 2)
            ' Uses the same tax columns 6 to 9 as the itc_avl group, but column 1 keeps the
            ' checksum and column 5 keeps rc.
            Case "itc_net".ToUpper, "intr_details".ToUpper, "ltfee_details".ToUpper
                If Not IsNothing(secObj.Item("iamt")) Then plcArr(6) = ToolModule.GetRoundedVal(secObj.Item("iamt"), 2)
                If Not IsNothing(secObj.Item("camt")) Then plcArr(7) = ToolModule.GetRoundedVal(secObj.Item("camt"), 2)
                If Not IsNothing(secObj.Item("samt")) Then plcArr(8) = ToolModule.GetRoundedVal(secObj.Item("samt"), 2)
                If Not IsNothing(secObj.Item("csamt")) Then plcArr(9) = ToolModule.GetRoundedVal(secObj.Item("csamt"), 2)

            ' tx_py uses the widest layout: tx, intr and fee for each of four heads. They fill
            ' columns 7 to 12, then S_N9 to S_N14.
            Case "tx_py".ToUpper
                If Not IsNothing(secObj.Item("tran_desc")) Then plcArr(1) = secObj.Item("tran_desc")
                ' liab_ldg_id is stored as given, without GetRoundedVal, unlike trans_typ on the
                ' next line.
                If Not IsNothing(secObj.Item("liab_ldg_id")) Then plcArr(5) = secObj.Item("liab_ldg_id")
                If Not IsNothing(secObj.Item("trans_typ")) Then plcArr(6) = ToolModule.GetRoundedVal(secObj.Item("trans_typ"), 2)
                ' A missing or non-table igst, cgst, sgst or cess entry is read as an empty table,
                ' so only its own three columns stay zero and the other heads are still filled.
                ' So a missing cgst leaves zeros in 10 to 12 while igst, sgst and cess still show.
                Try
                    ' An exception inside this block stops the filling at that point. Columns
                    ' already written keep their values, the rest stay 0, and the row is still
                    ' returned.
                    Dim tempH As Hashtable = Nothing
                    tempH = If(TryCast(secObj.Item("igst"), Hashtable), New Hashtable)
                    If Not IsNothing(tempH.Item("tx")) Then plcArr(7) = ToolModule.GetRoundedVal(tempH.Item("tx"), 2)
                    If Not IsNothing(tempH.Item("intr")) Then plcArr(8) = ToolModule.GetRoundedVal(tempH.Item("intr"), 2)
                    If Not IsNothing(tempH.Item("fee")) Then plcArr(9) = ToolModule.GetRoundedVal(tempH.Item("fee"), 2)
                    tempH = If(TryCast(secObj.Item("cgst"), Hashtable), New Hashtable)
                    If Not IsNothing(tempH.Item("tx")) Then plcArr(10) = ToolModule.GetRoundedVal(tempH.Item("tx"), 2)
                    If Not IsNothing(tempH.Item("intr")) Then plcArr(11) = ToolModule.GetRoundedVal(tempH.Item("intr"), 2)
                    If Not IsNothing(tempH.Item("fee")) Then plcArr(12) = ToolModule.GetRoundedVal(tempH.Item("fee"), 2)
                    tempH = If(TryCast(secObj.Item("sgst"), Hashtable), New Hashtable)
                    If Not IsNothing(tempH.Item("tx")) Then plcArr(S_N9) = ToolModule.GetRoundedVal(tempH.Item("tx"), 2)
                    If Not IsNothing(tempH.Item("intr")) Then plcArr(S_N10) = ToolModule.GetRoundedVal(tempH.Item("intr"), 2)
                    If Not IsNothing(tempH.Item("fee")) Then plcArr(S_N11) = ToolModule.GetRoundedVal(tempH.Item("fee"), 2)
                    tempH = If(TryCast(secObj.Item("cess"), Hashtable), New Hashtable)
                    If Not IsNothing(tempH.Item("tx")) Then plcArr(S_N12) = ToolModule.GetRoundedVal(tempH.Item("tx"), 2)
                    If Not IsNothing(tempH.Item("intr")) Then plcArr(S_N13) = ToolModule.GetRoundedVal(tempH.Item("intr"), 2)
                    If Not IsNothing(tempH.Item("fee")) Then plcArr(S_N14) = ToolModule.GetRoundedVal(tempH.Item("fee"), 2)
                Catch ex As Exception

                End Try

            ' pdcash reads flat keys rather than nested tables, but keeps the tx_py layout. The
            ' i-, c-, s- and cs-prefixed keys fill columns 7 to 9, 10 to 12, S_N9 to S_N11 and
            ' S_N12 to S_N14.
            Case "pdcash".ToUpper
                ' As in tx_py, liab_ldg_id is copied as given and not passed through
                ' GetRoundedVal.
                If Not IsNothing(secObj.Item("liab_ldg_id")) Then plcArr(5) = secObj.Item("liab_ldg_id")
                If Not IsNothing(secObj.Item("trans_typ")) Then plcArr(6) = ToolModule.GetRoundedVal(secObj.Item("trans_typ"), 2)
                ' As in tx_py, an exception here leaves the remaining columns at 0, but the partly
                ' filled row is still returned.
                Try

                    If Not IsNothing(secObj.Item("ipd")) Then plcArr(7) = ToolModule.GetRoundedVal(secObj.Item("ipd"), 2)
                    If Not IsNothing(secObj.Item("intrpd")) Then plcArr(8) = ToolModule.GetRoundedVal(secObj.Item("intrpd"), 2)
                    If Not IsNothing(secObj.Item("i_lfeepd")) Then plcArr(9) = ToolModule.GetRoundedVal(secObj.Item("i_lfeepd"), 2)

                    If Not IsNothing(secObj.Item("cpd")) Then plcArr(10) = ToolModule.GetRoundedVal(secObj.Item("cpd"), 2)
                    If Not IsNothing(secObj.Item("c_intrpd")) Then plcArr(11) = ToolModule.GetRoundedVal(secObj.Item("c_intrpd"), 2)
                    If Not IsNothing(secObj.Item("c_lfeepd")) Then plcArr(12) = ToolModule.GetRoundedVal(secObj.Item("c_lfeepd"), 2)

                    If Not IsNothing(secObj.Item("spd")) Then plcArr(S_N9) = ToolModule.GetRoundedVal(secObj.Item("spd"), 2)
                    If Not IsNothing(secObj.Item("s_intrpd")) Then plcArr(S_N10) = ToolModule.GetRoundedVal(secObj.Item("s_intrpd"), 2)
                    If Not IsNothing(secObj.Item("s_lfeepd")) Then plcArr(S_N11) = ToolModule.GetRoundedVal(secObj.Item("s_lfeepd"), 2)

                    If Not IsNothing(secObj.Item("cspd")) Then plcArr(S_N12) = ToolModule.GetRoundedVal(secObj.Item("cspd"), 2)
                    If Not IsNothing(secObj.Item("cs_intrpd")) Then plcArr(S_N13) = ToolModule.GetRoundedVal(secObj.Item("cs_intrpd"), 2)
                    If Not IsNothing(secObj.Item("cs_lfeepd")) Then plcArr(S_N14) = ToolModule.GetRoundedVal(secObj.Item("cs_lfeepd"), 2)

                Catch ex As Exception

                End Try
            ' pditc has no Try, so an exception from GetRoundedVal reaches the caller. Its ten
            ' keys fill columns 5 through 12 and then S_N9 and S_N10 in order.
            Case "pditc".ToUpper
                ' Here liab_ldg_id does go through GetRoundedVal, unlike in tx_py and pdcash.
                If Not IsNothing(secObj.Item("liab_ldg_id")) Then plcArr(5) = ToolModule.GetRoundedVal(secObj.Item("liab_ldg_id"), 2)
                If Not IsNothing(secObj.Item("trans_typ")) Then plcArr(6) = ToolModule.GetRoundedVal(secObj.Item("trans_typ"), 2)
                If Not IsNothing(secObj.Item("i_pdi")) Then plcArr(7) = ToolModule.GetRoundedVal(secObj.Item("i_pdi"), 2)
                If Not IsNothing(secObj.Item("i_pdc")) Then plcArr(8) = ToolModule.GetRoundedVal(secObj.Item("i_pdc"), 2)
                If Not IsNothing(secObj.Item("i_pds")) Then plcArr(9) = ToolModule.GetRoundedVal(secObj.Item("i_pds"), 2)
                If Not IsNothing(secObj.Item("c_pdi")) Then plcArr(10) = ToolModule.GetRoundedVal(secObj.Item("c_pdi"), 2)
                If Not IsNothing(secObj.Item("c_pdc")) Then plcArr(11) = ToolModule.GetRoundedVal(secObj.Item("c_pdc"), 2)
                If Not IsNothing(secObj.Item("s_pdi")) Then plcArr(12) = ToolModule.GetRoundedVal(secObj.Item("s_pdi"), 2)
                If Not IsNothing(secObj.Item("s_pds")) Then plcArr(S_N9) = ToolModule.GetRoundedVal(secObj.Item("s_pds"), 2)
                If Not IsNothing(secObj.Item("cs_pdcs")) Then plcArr(S_N10) = ToolModule.GetRoundedVal(secObj.Item("cs_pdcs"), 2)

            ' Any other section name takes the B2B-style mapping plus paid-tax and credit-availed
            ' fields, so an unlisted section still produces a filled row.
            Case Else
                '5        6         7          8            9
                ' ttl_rec  ttl_val   ttl_igst   ttl_cgst     ttl_sgst
                If Not IsNothing(secObj.Item("ttl_rec")) Then plcArr(5) = ToolModule.GetRoundedVal(secObj.Item("ttl_rec"), 2)
                If Not IsNothing(secObj.Item("ttl_val")) Then plcArr(6) = ToolModule.GetRoundedVal(secObj.Item("ttl_val"), 2)
                If Not IsNothing(secObj.Item("ttl_igst")) Then plcArr(7) = ToolModule.GetRoundedVal(secObj.Item("ttl_igst"), 2)
                If Not IsNothing(secObj.Item("ttl_cgst")) Then plcArr(8) = ToolModule.GetRoundedVal(secObj.Item("ttl_cgst"), 2)
                If Not IsNothing(secObj.Item("ttl_sgst")) Then plcArr(9) = ToolModule.GetRoundedVal(secObj.Item("ttl_sgst"), 2)
                If Not IsNothing(secObj.Item("ttl_cess")) Then plcArr(10) = ToolModule.GetRoundedVal(secObj.Item("ttl_cess"), 2)

                ' A paid-tax figure is used only when the matching ttl_ total was absent or left
                ' its column at 0. Example: no ttl_igst and ttl_txpd_igst 50 gives column 7
                ' GetRoundedVal of 50. With ttl_igst 30, column 7 keeps 30 and the 50 is ignored.
                If Not IsNothing(secObj.Item("ttl_txpd_igst")) And plcArr(7) = 0 Then plcArr(7) = ToolModule.GetRoundedVal(secObj.Item("ttl_txpd_igst"), 2)
                If Not IsNothing(secObj.Item("ttl_txpd_cgst")) And plcArr(8) = 0 Then plcArr(8) = ToolModule.GetRoundedVal(secObj.Item("ttl_txpd_cgst"), 2)
                If Not IsNothing(secObj.Item("ttl_txpd_sgst")) And plcArr(9) = 0 Then plcArr(9) = ToolModule.GetRoundedVal(secObj.Item("ttl_txpd_sgst"), 2)
                If Not IsNothing(secObj.Item("ttl_txpd_cess")) And plcArr(10) = 0 Then plcArr(10) = ToolModule.GetRoundedVal(secObj.Item("ttl_txpd_cess"), 2)

                ' Credit-availed totals go after the cess column, into columns 11, 12, S_N9 and
                ' S_N10.
                If Not IsNothing(secObj.Item("ttl_itcavld_igst")) Then plcArr(11) = ToolModule.GetRoundedVal(secObj.Item("ttl_itcavld_igst"), 2)
                If Not IsNothing(secObj.Item("ttl_itcavld_cgst")) Then plcArr(12) = ToolModule.GetRoundedVal(secObj.Item("ttl_itcavld_cgst"), 2)
                If Not IsNothing(secObj.Item("ttl_itcavld_sgst")) Then plcArr(S_N9) = ToolModule.GetRoundedVal(secObj.Item("ttl_itcavld_sgst"), 2)
                If Not IsNothing(secObj.Item("ttl_itcavld_cess")) Then plcArr(S_N10) = ToolModule.GetRoundedVal(secObj.Item("ttl_itcavld_cess"), 2)

        End Select
        ' Any column the chosen branch did not map keeps its starting value: the section name,
        ' checksum, rc count, a zero, or Nothing for slots 2 to 4.
        Return plcArr
    End Function


End Module
