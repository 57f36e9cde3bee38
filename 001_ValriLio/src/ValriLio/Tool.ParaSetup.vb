' Loads the settings stored in the Para table into the shared SetupArr array and two boolean
' flags, so other code can read each setting by its index constant. SetParaSetup rebuilds the
' array and reads the first Para row through the shared structY connection. It copies columns into
' slots, and columns that may be missing are read inside their own empty Try blocks. When the
' table has no row, fixed defaults are written instead. After either branch, blank or zero slots
' get fallback labels, fixed numbers or account numbers found by name through structC.
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Module Tool
    ''' <summary>
    ''' Must run before any code that reads SetupArr, CuttingDetFlag or SPOSAllowDiff. Every step
    ''' sits in one outer Try, so the first unguarded failure skips everything after it, including
    ''' the fallbacks at the end.
    ''' </summary>
    Public Sub SetParaSetup()

        Try

            ' ReDim without Preserve throws away the previous array, so a second call never keeps
            ' values from an earlier load. A slot is filled only by this method's own assignments.
            ReDim SetupArr(SETUPARRLENGTH)

            ' Both flags are reset before the query so they end up False when the table is empty,
            ' the column is missing, or the read throws.
            CuttingDetFlag = False
            SPOSAllowDiff = False
            ' Cmd and Dr are stored in the shared structY fields, replacing whatever those fields
            ' held. Both are passed to DisposeCmd at the end.
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM Para", structY.Con)
            ' Read() moves to the first row and its result is not checked. Only that row is ever
            ' used, even if Para holds more than one.
            structY.Dr = structY.Cmd.ExecuteReader : structY.Dr.Read()
            ' HasRows is true when the query returned any row, so the Else branch runs only for an
            ' empty Para table.
            If structY.Dr.HasRows = True Then

                Try
                    ' Only an exact trimmed "Y" turns the flag on. Any other text, or a missing
                    ' column, leaves it False through the empty Catch.
                    CuttingDetFlag = IIf(structY.Dr.Item("GDCUTTINGDET").ToString.Trim = "Y", True, False)
                Catch
                End Try

                Try
                    SPOSAllowDiff = IIf(structY.Dr.Item("SPOSALLOWDIFF").ToString.Trim = "Y", True, False)
                Catch
                End Try

                SetupArr(SCVNO) = structY.Dr("CVNo") : SetupArr(SJVNO) = structY.Dr("JVNo")
                ' The numeric column is turned into a Boolean: 1 gives True and any other number
                ' gives False. The same pattern is used for BPrnt below.
                SetupArr(SFREP) = IIf(structY.Dr("FRep") = 1, True, False)
                SetupArr(SCLBAL) = structY.Dr("ClBal") : SetupArr(SGPROF) = structY.Dr("GProf")
                SetupArr(SNPROF) = structY.Dr("NProf")
                SetupArr(SACC1) = structY.Dr("Acc1") : SetupArr(SACC2) = structY.Dr("Acc2")
                SetupArr(SACC3) = structY.Dr("Acc3") : SetupArr(SACC4) = structY.Dr("Acc4")
                SetupArr(SACC5) = structY.Dr("Acc5") : SetupArr(SGUNIT1) = structY.Dr("u1")
                SetupArr(SGUNIT2) = structY.Dr("u2")
                SetupArr(STAXRATE1) = structY.Dr("Tt1") : SetupArr(STAXRATE2) = structY.Dr("Tt2")
                SetupArr(STAXRATE3) = structY.Dr("Tt3") : SetupArr(STAXRATE4) = structY.Dr("Tt4")
                SetupArr(STAXRATE5) = structY.Dr("Tt5") : SetupArr(STAXRATE6) = structY.Dr("Tt6")
                SetupArr(STAXRATE7) = structY.Dr("Tt7") : SetupArr(STAXRATE8) = structY.Dr("Tt8")
                SetupArr(SCH1) = structY.Dr("ch1")
                SetupArr(SCH2) = structY.Dr("ch2") : SetupArr(SCH3) = structY.Dr("ch3")
                SetupArr(SCH4) = structY.Dr("ch4") : SetupArr(SCH5) = structY.Dr("ch5")
                SetupArr(SCH6) = structY.Dr("ch6") : SetupArr(SCH7) = structY.Dr("ch7")
                SetupArr(SCH8) = structY.Dr("ch8") : SetupArr(SCH9) = structY.Dr("ch9")
                SetupArr(SCH10) = structY.Dr("ch10")

                SetupArr(SSTYRDAY) = structY.Dr("StYrday") : SetupArr(SSTYRMNTH) = structY.Dr("StYrMnth")
                SetupArr(SPM1) = structY.Dr("pm1") : SetupArr(SPM2) = structY.Dr("pm2")
                SetupArr(SPM3) = structY.Dr("pm3") : SetupArr(SPM4) = structY.Dr("pm4")

                SetupArr(SSTK1) = structY.Dr("stk1") : SetupArr(SSTK2) = structY.Dr("stk2")
                SetupArr(SSTK3) = structY.Dr("stk3")

                SetupArr(SBILLPAD) = structY.Dr("BillPad") : SetupArr(STOTLINE) = structY.Dr("TotLine")
                SetupArr(SGAPLINE) = structY.Dr("GapLine") : SetupArr(SADJLINE) = structY.Dr("AdjLine")

                SetupArr(SBILLFORMAT) = IIf(structY.Dr("BPrnt") = 1, True, False)

                SetupArr(STC1) = structY.Dr("tc1") : SetupArr(STC2) = structY.Dr("tc2")
                SetupArr(STC3) = structY.Dr("tc3") : SetupArr(STC4) = structY.Dr("tc4")
                SetupArr(STC5) = structY.Dr("tc5") : SetupArr(STC6) = structY.Dr("tc6")
                SetupArr(STC7) = structY.Dr("tc7")
                SetupArr(SSM1) = structY.Dr("sm1") : SetupArr(SSM2) = structY.Dr("sm2")
                SetupArr(SSM3) = structY.Dr("sm3") : SetupArr(SSM4) = structY.Dr("sm4")
                SetupArr(SSM5) = structY.Dr("sm5") : SetupArr(SSM6) = structY.Dr("sm6")
                SetupArr(SSM7) = structY.Dr("sm7") : SetupArr(SSM8) = structY.Dr("sm8")
                SetupArr(SSM9) = structY.Dr("sm9") : SetupArr(SSM10) = structY.Dr("sm10")
                SetupArr(SSM11) = structY.Dr("sm11") : SetupArr(SSM12) = structY.Dr("sm12")
                SetupArr(SSM13) = structY.Dr("sm13") : SetupArr(SSM14) = structY.Dr("sm14")
                SetupArr(SVATPERC) = structY.Dr("VATPERC") : SetupArr(SAVATPERC) = structY.Dr("AVATPERC")
                SetupArr(SCSTPERC) = structY.Dr("CSTPERC") : SetupArr(SACSTPERC) = structY.Dr("ACSTPERC")
                SetupArr(STAXPERC) = structY.Dr("STAXPERC") : SetupArr(STECSPERC) = structY.Dr("ECESSPERC")
                SetupArr(STSHEPERC) = structY.Dr("SHEPERC")
                SetupArr(SRECEPTEXT) = structY.Dr("RECPTEXT") : SetupArr(SPAYMTEXT) = structY.Dr("PAYMNTEXT")
                SetupArr(SINVCTYPE) = structY.Dr("INVCTYPE")

                Try
                    ' An ICICIBank column is optional. When it is missing, SACC6 keeps whatever
                    ' ReDim left in it.
                    SetupArr(SACC6) = structY.Dr("ICICIBank")
                Catch
                End Try

                Try
                    ' SetDateInShowFormat converts the stored date before it is kept in the slot.
                    ' The empty Catch leaves the slot unset when the column is missing or the
                    ' conversion throws.
                    SetupArr(SDATEDEFPSLIP) = SetDateInShowFormat(structY.Dr("DTPSLIP"))
                Catch
                End Try

                Try
                    SetupArr(SRATEFROM) = SetDateInShowFormat(structY.Dr("DTRATE"))
                    SetupArr(STAXPERC1) = structY.Dr("STAXPERC1") : SetupArr(STECSPERC1) = structY.Dr("ECESSPERC1")
                    SetupArr(STSHEPERC1) = structY.Dr("SHEPERC1") : SetupArr(STSBCPERC1) = structY.Dr("SBCPERC1")
                    SetupArr(GROSSPROFLOSSACC) = structY.Dr("GRPNLAC") : SetupArr(PLGROSSPROFLOSSACC) = structY.Dr("GRPNLAC1")
                    SetupArr(NETPROFLOSSACC) = structY.Dr("NTPNLAC") : SetupArr(PROFLOSSACC) = structY.Dr("PNLAC")
                    SetupArr(JV1ID) = structY.Dr("JV1ID") : SetupArr(JV2ID) = structY.Dr("JV2ID")
                    SetupArr(USRFORMID) = structY.Dr("DEFUFORM")

                    ' A positive DEFUFORM selects a user form. For example, with 3 the file name
                    ' comes from "SELECT FLNAME FROM UFORMS WHERE SRNO = 3" and is joined to
                    ' UsrBillPath. Zero or less falls back to BILL.DOC under BLANKREPORTPATH.
                    If SetupArr(USRFORMID) > 0 Then
                        SetupArr(DEFBILLPATH) = UsrBillPath & "\" & GetValue(structY.Con, "SELECT FLNAME FROM UFORMS WHERE SRNO = " & SetupArr(USRFORMID), True)
                    Else
                        SetupArr(DEFBILLPATH) = BLANKREPORTPATH & "\BILL.DOC"
                    End If

                Catch
                End Try

                Try
                    SetupArr(GROSSCLSTOCKAC) = structY.Dr("TCLSTAC")
                    SetupArr(ASCLSTOCKAC) = structY.Dr("BCLSTAC")
                    SetupArr(ACTCLBALANCE) = structY.Dr("AClBal")
                    SetupArr(JV3ID) = structY.Dr("JV3ID")
                Catch
                End Try

                Try
                    SetupArr(STSBCPERC1) = structY.Dr("SBCPERC1") : SetupArr(SDATESBC) = SetDateInShowFormat(structY.Dr("DTSBC"))
                Catch
                End Try

                Try
                    ' ToString stores the units as text, so a null column becomes an empty string
                    ' instead of throwing.
                    SetupArr(SGUNIT3) = structY.Dr("u3").ToString : SetupArr(SGUNIT4) = structY.Dr("u4").ToString
                Catch
                End Try

                Try
                    SetupArr(STKCPERC1) = structY.Dr("KCPERC1") : SetupArr(SDATEKC) = SetDateInShowFormat(structY.Dr("DTKC"))
                Catch
                End Try

                Try
                    ' Val(ToString) turns a null column into 0, since its ToString is empty. Val
                    ' also keeps only the leading number, so "12abc" gives 12.
                    SetupArr(SRT1) = Val(structY.Dr("RT1").ToString) : SetupArr(SRT2) = Val(structY.Dr("RT2").ToString)
                    SetupArr(SRT3) = Val(structY.Dr("RT3").ToString) : SetupArr(SSTDSAC) = Val(structY.Dr("STDSAC").ToString)
                    SetupArr(SSEPFAC) = Val(structY.Dr("SEPFAC").ToString) : SetupArr(SSPTAC) = Val(structY.Dr("SPTAC").ToString)
                Catch
                End Try

                Try
                    SetupArr(SCASHAC) = Val(structY.Dr("CASH").ToString) : SetupArr(SBANKAC) = Val(structY.Dr("BANK").ToString)
                Catch
                End Try

                Try
                    SetupArr(STXGOODS) = IIf(structY.Dr("GFLAG").ToString = "Y", True, False)
                Catch
                End Try

                Try
                    SetupArr(SINVIMG) = Val(structY.Dr("INVIMG").ToString) : SetupArr(SINVPATH) = structY.Dr("IPATH").ToString.Trim
                Catch
                End Try

                SetupArr(SPM1) = "" : SetupArr(SPM2) = "" : SetupArr(SPM3) = "Quantity"
                SetupArr(SPM4) = ""

                Try

                    SetupArr(SDBNO) = structY.Dr("DBNO").ToString : SetupArr(SCRNO) = structY.Dr("CRNO").ToString

                Catch
                End Try

                Try

                    SetupArr(SPSKIP) = Val(structY.Dr("PSKIP").ToString)

                Catch
                End Try

                Try

                    SetupArr(STRDEBIT) = structY.Dr("TDB").ToString.Trim : SetupArr(STRCREDIT) = structY.Dr("TCR").ToString.Trim
                    SetupArr(SINCOME) = structY.Dr("INCM").ToString.Trim : SetupArr(SEXPENSE) = structY.Dr("EXP").ToString.Trim
                    SetupArr(SASSET) = structY.Dr("ASSET").ToString.Trim : SetupArr(SLIABILITY) = structY.Dr("LIAB").ToString.Trim

                Catch
                End Try

                Try

                    SetupArr(STTITLE) = structY.Dr("TTITLE").ToString.Trim : SetupArr(SPTITLE) = structY.Dr("PTITLE").ToString.Trim
                    SetupArr(SBTITLE) = structY.Dr("BTITLE").ToString.Trim

                Catch
                End Try
                Try

                    SetupArr(SIMPAC) = Val(structY.Dr("IMPAC").ToString)
                    SetupArr(SCLUBINV) = Val(structY.Dr("CLUBINV").ToString)

                Catch
                End Try

                Try

                    SetupArr(SIDELJV) = Val(structY.Dr("IDELJV").ToString)
                    SetupArr(SIMANUAL) = Val(structY.Dr("IMANUAL").ToString)

                Catch
                End Try

                Try
                    ' Only a value of exactly 1 sets these options; anything else, including null,
                    ' gives False. The prefix and postfix share this Try, so a missing NOTDEC
                    ' column also leaves them unset.
                    SetupArr(SNOTDEC) = IIf(Val(structY.Dr("NOTDEC").ToString) = 1, True, False)
                    SetupArr(BPREFIX) = structY.Dr("BPREFIX").ToString.Trim
                    SetupArr(BPOSTFIX) = structY.Dr("BPOSTFIX").ToString.Trim
                Catch
                End Try

                Try
                    SetupArr(SCUSTOMISEINV) = IIf(Val(structY.Dr("CUSTINV").ToString) = 1, True, False)
                Catch
                End Try

                Try
                    ' This value is assigned without ToString or Val, so a DBNull value is stored
                    ' as it is rather than turned into 0 or "".
                    SetupArr(DEPRAC) = structY.Dr("DEPRAC")
                Catch

                End Try

                Try
                    SetupArr(IPAIDAC) = structY.Dr("IPAIDAC")
                    SetupArr(IRCVDAC) = structY.Dr("IRCVDAC")
                Catch
                End Try

                Try
                    SetupArr(SGDTYPE) = structY.Dr("GGDTYPE")
                Catch
                End Try

                Try
                    SetupArr(SGSUMFLAG) = Val(structY.Dr("GSUMFLAG").ToString)
                Catch
                End Try

                Try
                    SetupArr(SGINVPFXMONTH) = Val(structY.Dr("GMONTHFLAG").ToString) : SetupArr(SGINVPFXSEPTR) = Val(structY.Dr("GSEPFLAG").ToString)
                Catch
                End Try


                Try
                    SetupArr(SDEFTDSAC) = structY.Dr("TDSAC")
                    SetupArr(SDEFTCSAC) = structY.Dr("TCSAC")
                Catch
                End Try

                Try
                    SetupArr(SPOPOSTALADDR) = structY.Dr("POPOSTALADDR").ToString.Trim
                Catch
                End Try
                Try
                    SetupArr(SINVDEFEDIT) = structY.Dr("INVDEFEDIT").ToString.Trim
                Catch
                End Try

                Try
                    SetupArr(SPRNUNITHFPG) = structY.Dr("PRNUNITHFPG").ToString.Trim
                Catch
                End Try

                Try
                    SetupArr(SINVGDCOMM) = structY.Dr("INVGDCOMM").ToString.Trim
                Catch
                End Try

                Try
                    SetupArr(STCSTYPE) = structY.Dr("TCSTYPE").ToString.Trim
                Catch
                End Try

                Try
                    SetupArr(SUDYMREGNO) = structY.Dr("UDYMREGNO").ToString.Trim
                Catch
                End Try

                Try
                    SetupArr(SUPDTOPBAL) = structY.Dr("UPDTOPBAL").ToString.Trim
                Catch
                End Try

            Else

                Try
                    ' This branch writes defaults for an empty Para table. Several of its
                    ' assignments keep the same Try wrapping used in the read branch.
                    SetupArr(SUPDTOPBAL) = "N"
                Catch
                End Try

                Try
                    SetupArr(SUDYMREGNO) = "N"
                Catch
                End Try

                Try
                    SetupArr(STCSTYPE) = 0
                Catch
                End Try

                Try
                    SetupArr(SPRNUNITHFPG) = "N"
                Catch
                End Try

                Try
                    SetupArr(SINVDEFEDIT) = "N"
                Catch
                End Try
                SetupArr(SPOPOSTALADDR) = ""

                SetupArr(SDEFTDSAC) = 0 : SetupArr(SDEFTCSAC) = 0
                SetupArr(SFREP) = True : SetupArr(SSTYRDAY) = 1 : SetupArr(SSTYRMNTH) = 4
                SetupArr(SPM1) = "Bale#" : SetupArr(SPM2) = "Piece" : SetupArr(SPM3) = "Quantity"
                SetupArr(SPM4) = "Design#" : SetupArr(SCVNO) = 1 : SetupArr(SJVNO) = 1
                SetupArr(SACC1) = 0 : SetupArr(SACC2) = 0 : SetupArr(SACC3) = 0
                SetupArr(SACC4) = 0 : SetupArr(SACC5) = 0 : SetupArr(SACC6) = 0
                SetupArr(SCASHAC) = 0 : SetupArr(SBANKAC) = 0 : SetupArr(SSTDSAC) = 0
                SetupArr(SSEPFAC) = 0 : SetupArr(SSPTAC) = 0 : SetupArr(SIMPAC) = 0
                SetupArr(SGUNIT1) = "Meters" : SetupArr(SGUNIT2) = "Kgs"
                ' These are the bill layout defaults: BillPad 4, TotLine 66, and the BPrnt-style
                ' format on. GapLine and AdjLine are not given values here.
                SetupArr(SBILLPAD) = 4 : SetupArr(STOTLINE) = 66 : SetupArr(SBILLFORMAT) = True
                SetupArr(STC1) = "" : SetupArr(STC2) = "" : SetupArr(STC3) = ""
                SetupArr(STC4) = "" : SetupArr(STC5) = "" : SetupArr(STC6) = ""
                SetupArr(STC7) = ""
                ' These are the default percentages when no Para row exists, taken as plain
                ' numbers such as VAT 4 and STAXPERC 12.
                SetupArr(SVATPERC) = 4 : SetupArr(SAVATPERC) = 1 : SetupArr(SCSTPERC) = 4
                SetupArr(SACSTPERC) = 1 : SetupArr(STAXPERC) = 12 : SetupArr(STECSPERC) = 2
                SetupArr(STSHEPERC) = 1
                SetupArr(SDATEDEFPSLIP) = ""
                SetupArr(STKCPERC1) = 0 : SetupArr(SDATEKC) = ""
                SetupArr(SRT1) = 0 : SetupArr(SRT2) = 0 : SetupArr(SRT3) = 0
                SetupArr(STXGOODS) = False : SetupArr(SINVIMG) = 0 : SetupArr(SINVPATH) = ""

                Try

                    SetupArr(SDBNO) = 1 : SetupArr(SCRNO) = 1

                Catch

                End Try

                SetupArr(SPSKIP) = 0 : SetupArr(SIDELJV) = True : SetupArr(SIMANUAL) = False
                SetupArr(SNOTDEC) = False : SetupArr(BPREFIX) = "" : SetupArr(BPOSTFIX) = ""
                SetupArr(SCUSTOMISEINV) = False

                Try
                    SetupArr(GROSSCLSTOCKAC) = GetValue(structY.Con, "SELECT SRNO FROM BALANCE WHERE PARTYNM = 'Closing stock'", True)
                    SetupArr(ASCLSTOCKAC) = GetValue(structY.Con, "SELECT SRNO FROM BALANCE WHERE PARTYNM = 'Stock On Hand'", True)
                Catch
                End Try

                SetupArr(SGDTYPE) = 1
                SetupArr(SGSUMFLAG) = 0 : SetupArr(SGINVPFXMONTH) = 0 : SetupArr(SGINVPFXSEPTR) = 0

                Try
                    SetupArr(SINVGDCOMM) = "N"
                Catch
                End Try

            End If

            ' This runs after either branch. A zero profit and loss account slot gets a fixed
            ' number from 5001 to 5004, so the four slots never stay 0.
            If SetupArr(GROSSPROFLOSSACC) = 0 Then SetupArr(GROSSPROFLOSSACC) = 5001
            If SetupArr(PLGROSSPROFLOSSACC) = 0 Then SetupArr(PLGROSSPROFLOSSACC) = 5002
            If SetupArr(NETPROFLOSSACC) = 0 Then SetupArr(NETPROFLOSSACC) = 5003
            If SetupArr(PROFLOSSACC) = 0 Then SetupArr(PROFLOSSACC) = 5004

            ' Blank report labels and titles get fixed English defaults, so a Para row with empty
            ' text columns still prints headings.
            If SetupArr(STRDEBIT) = "" Then SetupArr(STRDEBIT) = "DEBIT"
            If SetupArr(STRCREDIT) = "" Then SetupArr(STRCREDIT) = "CREDIT"
            If SetupArr(SINCOME) = "" Then SetupArr(SINCOME) = "INCOME"
            If SetupArr(SEXPENSE) = "" Then SetupArr(SEXPENSE) = "EXPENSE"
            If SetupArr(SASSET) = "" Then SetupArr(SASSET) = "ASSETS"
            If SetupArr(SLIABILITY) = "" Then SetupArr(SLIABILITY) = "CAPITAL-LIABILITIES"
            If SetupArr(STTITLE) = "" Then SetupArr(STTITLE) = "TRADING ACCOUNT"
            If SetupArr(SPTITLE) = "" Then SetupArr(SPTITLE) = "PROFIT & LOSS ACCOUNT"
            If SetupArr(SBTITLE) = "" Then SetupArr(SBTITLE) = "BALANCE SHEET"

            ' Zero account slots are filled by looking up a party by exact name through structC, a
            ' different connection from the structY one used for Para. This happens whether the
            ' zero came from the database or from the empty-table defaults.
            If SetupArr(SACC1) = 0 Then SetupArr(SACC1) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'Purchase A/c'", True)
            If SetupArr(SACC2) = 0 Then SetupArr(SACC2) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'Sales A/c'", True)
            If SetupArr(SACC3) = 0 Then SetupArr(SACC3) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'Purchase Return A/c'", True)
            If SetupArr(SACC4) = 0 Then SetupArr(SACC4) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'Sales Return A/c'", True)
            If SetupArr(SCASHAC) = 0 Then SetupArr(SCASHAC) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'Cash A/c'", True)

            If SetupArr(GROSSCLSTOCKAC) = 0 Then SetupArr(GROSSCLSTOCKAC) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'Closing stock'", True)
            If SetupArr(ASCLSTOCKAC) = 0 Then SetupArr(ASCLSTOCKAC) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'Stock On Hand'", True)

        Catch ex As Exception
            ' Any unguarded failure lands here. The message shows Err.Description with the
            ' ERR#PARA title, and execution then continues to DisposeCmd instead of rethrowing.
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#PARA")
        End Try
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
    End Sub


End Module
End Namespace
