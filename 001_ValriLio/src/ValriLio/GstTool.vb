Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule
Imports myGTOOL.ToolModule
Imports myGTOOL.imsReports.UtilReports
Imports myGTOOL.GetInv
Imports mySWTOOL.melraRel.MyHelpTextBox

Namespace ValriLio
Module GstTool
    ''' <summary>
    ''' Extra bank details cut by SetGSetup from fixed positions in BANKOTHDET. They are cleared on
    ''' every load that reaches that read, but when GSETUP has no row SetGSetup does not touch them,
    ''' so values from an earlier load stay.
    ''' </summary>
    Public BBranchNm, BBSRCode, BMICRCode, BAccType As String
    ''' <summary>
    ''' Second-bank details, filled only when the trimmed BANKOTHDET text is longer than 100
    ''' characters; a shorter value leaves them all empty after a load.
    ''' </summary>
    Public IBname, IBAcNo, IBIFSC, IBBranch, IBMICR, IBBSRCd, IBAccType As String
    ''' <summary>
    ''' Set from AUDITFLG in SetGSetup and reset to True in the no-row branch. It lives outside
    ''' GSetupArr, so the ReDim at load time does not reset it, and a failed read earlier in its
    ''' group keeps the value from the previous load.
    ''' </summary>
    Public ViewAuditCol As Boolean = True
    '============================================
    'NOTE : FOR ADDING THE NEW GSETUP  .....
    '       1) SEE THE VALUE IF ITS CONST (DIRECTLY ADDNEW VAL  => EG. GLPADADDR...)
    '       2) BUT IF IT IS TRIMMED(B/W THE SPACE)  => EG. GDUEDETAIL , GDUETITLE ...
    '============================================
    '(GST) = ADDED 28/06/2017
    Public Const GBILLPAD As Object = 1
    ''' <summary>
    ''' Each constant here is only a slot number in GSetupArr, so the numbers must stay distinct:
    ''' two keys sharing a number would read and write the same setting. SetGSetup maps the keys to
    ''' GSETUP columns and to built-in defaults.
    ''' </summary>
    Public Const GBPREFIX As Object = 2
    Public Const GBPOSTFIX As Object = 3
    Public Const GINVTYPE As Object = 4
    Public Const GTC1 As Object = 5
    Public Const GTC2 As Object = 6
    Public Const GTC3 As Object = 7
    Public Const GTC4 As Object = 8
    Public Const GTC5 As Object = 9
    Public Const GTC6 As Object = 10
    Public Const GTC7 As Object = 11
    Public Const GINVPATH As Object = 12
    Public Const GINVIMG As Object = 13
    Public Const GINVBNAME As Object = 14
    Public Const GINVBACNO As Object = 15
    Public Const GINVBIFSC As Object = 16
    Public Const GOTHERINVSTR As Object = 17
    Public Const GNLINESHEADER As Object = 18
    Public Const GINVPATH1 As Object = 19
    Public Const GPURCHAC As Object = 20
    Public Const GSALEAC As Object = 21
    Public Const GPURCADJAC As Object = 22
    Public Const GSALEADJAC As Object = 23
    Public Const GADVANCEADJSALESAC As Object = 24
    Public Const GADJLINES As Object = 25
    Public Const GINVBTYPE As Object = 26
    Public Const GORDFOCUS As Object = 27
    Public Const GCASHSALESAC As Object = 28
    Public Const GCASHAC As Object = 29
    Public Const GCASHAUTO As Object = 30
    Public Const GPRNDISCOPT As Object = 31
    Public Const GPRNGREMARK As Object = 32
    Public Const GPRNREMARK As Object = 33
    Public Const GPRNBANK As Object = 34
    Public Const GSRATEOPT As Object = 35
    Public Const GCHALLANOPT As Object = 36
    Public Const GINVDUE As Object = 37
    Public Const GRNDOFF As Object = 38
    Public Const GTAXINV1 As Object = 39
    Public Const GTAXINV2 As Object = 40
    Public Const GPRNDISCOUNT As Object = 41
    Public Const GPRNSTATE As Object = 42
    Public Const GPRNGSTNO As Object = 43
    Public Const GDEFSLPOST As Object = 44
    Public Const GORIGCOPY As Object = 45
    Public Const GDUPLCOPY As Object = 46
    Public Const GTRIPCOPY As Object = 47
    Public Const GEREFNODT As Object = 48
    Public Const GPTERMSTR As Object = 49
    Public Const GREMSTR As Object = 50
    Public Const GDEFAL1 As Object = 51
    Public Const GDEFAL2 As Object = 52
    Public Const GDEFAL3 As Object = 53
    Public Const GDEFAL4 As Object = 54
    Public Const GDEFAL5 As Object = 55
    Public Const GMAXGSTRT As Object = 56
    Public Const GTEXTTILEINV As Object = 57
    Public Const GTIQUANTITY As Object = 58
    Public Const GTILEBEL1 As Object = 59
    Public Const GTILEBEL2 As Object = 60
    Public Const GSERVQTYRT As Object = 61
    Public Const GGOODSQTYRT As Object = 62
    Public Const GGOODSLEN As Object = 63
    Public Const GAGENTNAME As Object = 64
    Public Const GREMBOLD As Object = 65
    Public Const GDCSTOCK As Object = 66
    Public Const GAGNSTR As Object = 67
    Public Const GTEXTTILLBL1 As Object = 68
    Public Const GTEXTTILLBL2 As Object = 69
    Public Const GPRODSTR As Object = 70
    Public Const GCONSSTR As Object = 71
    Public Const GORDNOSTR As Object = 72
    Public Const GCHALNOSTR As Object = 73
    Public Const GTSRNO As Object = 74
    Public Const GROUNDTAX As Object = 75
    Public Const GUDNO As Object = 76
    Public Const GTCSINGLE As Object = 77
    Public Const GCHSAME As Object = 78
    Public Const GJTILLBL1 As Object = 79
    Public Const GJTILLBL2 As Object = 80
    Public Const GJTILEBEL1 As Object = 81
    Public Const GJTILEBEL2 As Object = 82
    Public Const GPERQ As Object = 83
    Public Const GPERQVL As Object = 84
    Public Const GSIZEQ As Object = 85
    Public Const GGIMGREQ As Object = 86
    Public Const GTAGLINE As Object = 87
    Public Const GGROUPREQ As Object = 88
    Public Const GHALFLINES As Object = 89
    Public Const GGICODE As Object = 90
    Public Const GBLANKCHQNO As Object = 91
    Public Const GACOMMTYPE As Object = 92
    Public Const GTDSTYPE As Object = 93
    Public Const GPRNRECEIVED As Object = 94
    Public Const GTCPROMPT As Object = 95
    Public Const GQTCTEXT As Object = 96
    Public Const GOTCTEXT As Object = 97
    Public Const GQCOURIER As Object = 98
    Public Const GOCOURIER As Object = 99
    Public Const GPRNGDESC As Object = 100
    Public Const GPRNGDESCGNM As Object = 101
    Public Const GDCCLUB As Object = 102
    Public Const GPRNGROUP As Object = 103
    Public Const GCASHPURCAC As Object = 104
    Public Const GJOBEXPAC As Object = 106
    Public Const GRTVALOPT As Object = 107
    Public Const GUTAPPLI As Object = 108
    Public Const GVENDORID As Object = 109
    Public Const GINTERNALCD As Object = 110
    Public Const GCOMPRATE As Object = 111
    Public Const GNEWINVSUMMARY As Object = 112
    Public Const GNEWINVGD As Object = 113
    Public Const GPURCINVDISC As Object = 114
    Public Const GSALEINVDISC As Object = 115
    Public Const GPINVDISCSTR As Object = 116
    Public Const GSINVDISCSTR As Object = 117
    Public Const GDUPLICATECUST As Object = 118
    Public Const GDUPLICATESUPP As Object = 119
    Public Const GINVGRIDENTRY As Object = 120
    Public Const GGDHELPCOL As Object = 121
    Public Const GPARTYHELPCOL As Object = 122
    Public Const GAGCOMMYN As Object = 123
    Public Const GAGCOMMAC As Object = 124
    Public Const GGRPNMINNEWLN As Object = 125
    Public Const GICMPFONTS As Object = 126
    Public Const GICMPFONTN As Object = 127
    Public Const GICMPFONTSTYLE As Object = 128
    Public Const GICMPCHANGE As Object = 129
    Public Const GJOBWORKOPT As Object = 130
    Public Const GGARMYN As Object = 131
    Public Const GAGENCYOPT As Object = 132
    Public Const GGARMQ1 As Object = 133
    Public Const GGARMQ2 As Object = 134
    Public Const GGARMQ3 As Object = 135
    Public Const GGARMQ4 As Object = 136
    Public Const GGARMQ5 As Object = 137
    Public Const GGARMQ6 As Object = 138
    Public Const GGARMQ7 As Object = 139
    Public Const GGARMQ8 As Object = 140
    Public Const GGARMQ9 As Object = 141
    Public Const GGARMQ10 As Object = 142
    Public Const GGTEXT1 As Object = 143
    Public Const GGTEXT2 As Object = 144
    Public Const GGTEXT3 As Object = 145
    Public Const GGTEXT4 As Object = 146
    Public Const GGTEXT5 As Object = 147
    Public Const GGTEXT6 As Object = 148
    Public Const GGTEXT7 As Object = 149
    Public Const GGTEXT8 As Object = 150
    Public Const GGNUMBER1 As Object = 151
    Public Const GGNUMBER2 As Object = 152
    Public Const GGNUMBER3 As Object = 153
    Public Const GGNUMBER4 As Object = 154
    Public Const GGDATE1 As Object = 155
    Public Const GGDATE2 As Object = 156
    Public Const GDUETITLE As Object = 157
    Public Const GDUEDETAIL As Object = 158
    Public Const GDUEREMARK As Object = 159
    Public Const GQTYFORMULA As Object = 161
    Public Const GQTYDEDUCT As Object = 162
    Public Const GQDEDTITLE As Object = 163
    Public Const GQTYLOTDET As Object = 164
    Public Const GTOURAC As Object = 165
    Public Const GADDROPT As Object = 166
    Public Const GTEXTTILLBLTOT1 As Object = 167
    Public Const GTEXTTILLBLTOT2 As Object = 168
    Public Const GTOURFLAG As Object = 169
    Public Const GTRANSTITLE As Object = 170
    Public Const GCUSTTITLE As Object = 171
    Public Const GSUPPTITLE As Object = 172
    Public Const GBUSSLINE As Object = 173
    Public Const GLPADADDR As Object = 174
    Public Const GPRNGDESCGNMCH As Object = 175
    Public Const GIMULTIPG As Object = 176
    Public Const GLTEXT1 As Object = 177
    Public Const GLTEXT2 As Object = 178
    Public Const GLTEXT3 As Object = 179
    Public Const GLNUMB1 As Object = 180
    Public Const GFIRSTCOL As Object = 182
    Public Const GLOTDESC As Object = 183
    Public Const GLPRNQTY As Object = 184
    Public Const GLPRNQTYINCOL As Object = 185
    Public Const GLDATE As Object = 186
    Public Const GJWELLARY As Object = 187
    Public Const GJTIOTHCHRG As Object = 188
    Public Const GLOGISTIC As Object = 189
    Public Const GLCTEXT1 As Object = 190
    Public Const GLCTEXT2 As Object = 191
    Public Const GLCTEXT3 As Object = 192
    Public Const GLCTEXT4 As Object = 193
    Public Const GLCTEXT5 As Object = 194
    Public Const GLCTEXT6 As Object = 195
    Public Const GLCTEXT7 As Object = 196
    Public Const GLCTEXT8 As Object = 197
    Public Const GLCTEXT9 As Object = 198
    Public Const GLCNUMB1 As Object = 199
    Public Const GLCDATE1 As Object = 200
    Public Const GPARTYGDS As Object = 201
    Public Const GALLGDSHLP As Object = 202
    Public Const GINVBORDER As Object = 203
    Public Const GINVBOTTOM As Object = 204
    Public Const GPRNINVGRP As Object = 205
    Public Const GSELINVMONTH As Object = 206
    Public Const GNOTCASHICLR As Object = 207
    Public Const GLBL2DATE As Object = 208
    Public Const GMEDBATCH As Object = 209
    Public Const GLPADORDER As Object = 210
    Public Const GLPADQUOTATION As Object = 211
    Public Const GOQFORMAT As Object = 212
    Public Const GINVREMARK As Object = 213
    Public Const GCLUBGOODS As Object = 215
    Public Const GLBL1NUM As Object = 216
    Public Const GLBL1DEC As Object = 217
    Public Const GLBL2NUM As Object = 218
    Public Const GLBL2DEC As Object = 219
    Public Const GPURCRATE As Object = 220
    Public Const GGDNOTBLANK As Object = 221
    Public Const GTICMPOUR As Object = 222
    Public Const GCLRINV As Object = 223
    Public Const GTIDELCHAL As Object = 224
    Public Const GINVTDSTOT As Object = 225
    Public Const GPRINTICODE As Object = 226
    Public Const GTIVNO As Object = 227
    Public Const GJOBRATE As Object = 229
    Public Const GUPDTRTTOPARTY As Object = 230
    Public Const GINTERBANKID As Object = 231
    Public Const GTIMODEL As Object = 232
    Public Const GTICOLOR As Object = 233
    Public Const GTIPACKAGES As Object = 234
    Public Const GREMFOCUS As Object = 235
    Public Const GBRECONDATE As Object = 236
    Public Const GHP2COPY As Object = 237
    Public Const GTCFORCASH As Object = 238
    Public Const GTCFORHP As Object = 239
    Public Const GQUOTATIONTITLE As Object = 240
    Public Const GPERFORMATITLE As Object = 241
    Public Const GPRODMARGIN As Object = 242
    Public Const GJWWORKDET As Object = 243
    Public Const GDCSTOCKIN As Object = 245
    Public Const GBINDPSGRID As Object = 246
    Public Const GTVEHINFO As Object = 247
    Public Const GLPADORGONLY As Object = 248
    Public Const GAMT2DEC As Object = 249
    Public Const ASIGNPATH As Object = 250
    Public Const GGDINVOPT As Object = 251
    Public Const GAGENTCOPY As Object = 252
    ''' <summary>
    ''' Keep this equal to the highest index above, because GSetupArr is declared and ReDim'd with
    ''' GSETUPLEN as its upper bound (valid indexes 0 to 252). A new key past 252 needs this raised,
    ''' or its assignment throws and the surrounding Try skips the rest of its block. Some numbers
    ''' (105, 160, 181, 214, 228, 244) are not used as keys.
    ''' </summary>
    Public Const GSETUPLEN As Object = 252
    '=================================
    Public GSetupArr(GSETUPLEN) As Object

    ''' <summary>
    ''' These account constants lie above GSETUPLEN, so they are not slot numbers of GSetupArr and
    ''' are kept apart from the G keys above.
    ''' </summary>
    Public Const OUTPUTIGSTAC As Object = 6001
    Public Const OUTPUTSGSTAC As Object = 6002
    Public Const OUTPUTCGSTAC As Object = 6003
    Public Const OUTPUTCESSAC As Object = 6004
    Public Const INPUTIGSTAC As Object = 6005
    Public Const INPUTSGSTAC As Object = 6006
    Public Const INPUTCGSTAC As Object = 6007
    Public Const INPUTCESSAC As Object = 6008
    Public Const CASLEDGERAC As Object = 6009

    Public Const ADVANCEOUTPUTIGSTAC As Object = 6100
    Public Const ADVANCEOUTPUTSGSTAC As Object = 6101
    Public Const ADVANCEOUTPUTCGSTAC As Object = 6102
    Public Const ADVANCEOUTPUTCESSAC As Object = 6103
    Public Const ADVANCERECEIVEDSALESAC As Object = 6104

    Public Const RC_OUTPUTIGSTAC As Object = 7001
    Public Const RC_OUTPUTSGSTAC As Object = 7002
    Public Const RC_OUTPUTCGSTAC As Object = 7003
    Public Const RC_OUTPUTCESSAC As Object = 7004

    ''' <summary>
    ''' Help-column layout for goods, one String array per column. SetGSetup rebuilds it on each
    ''' call and GDHELP lines overwrite its entries by their place in the list, so the order of the
    ''' Add calls decides which stored line configures which field.
    ''' </summary>
    Public GoodsHelpColArr As New ArrayList
    ''' <summary>
    ''' Same layout for the party help box, rebuilt by SetGSetup and overwritten line by line from
    ''' PARTYHELP.
    ''' </summary>
    Public PartyHelpColArr As New ArrayList

    ''' <summary>
    ''' Rebuilds the help-column defaults and reloads GSetupArr from the GSETUP row on structY.Con.
    ''' When that table has no row, it fills built-in defaults. It then fills blank or zero settings
    ''' and reads the job-work challan prefix and postfix. Errors are swallowed, so unreadable
    ''' settings keep their default or stay Nothing.
    ''' </summary>
    Sub SetGSetup()
        ' Everything up to the release of the GSETUP reader sits in this Try. An exception that no
        ' inner Try catches, for example from ExecuteReader, skips every remaining read, default
        ' and fallback, but the job-work prefix block after it still runs.
        Try
            ' A new list is assigned rather than the old one cleared, so a reference taken from an
            ' earlier load keeps its old entries.
            GoodsHelpColArr = New ArrayList
            ' Values are stored as text, so 1 becomes "1" and True becomes "True".
            ' SetHelpColumnSequence reads index 1 as the 1-based position (0 hides), index 2 as
            ' visible, index 3 as header and index 4 as width.
            GoodsHelpColArr.Add(New String() {"NAME", 1, True, "GOODS NAME", 15})
            GoodsHelpColArr.Add(New String() {"CCODE", 2, True, "ITEM CODE", 10})
            GoodsHelpColArr.Add(New String() {"GCODE", 3, True, "HSN", 7})
            GoodsHelpColArr.Add(New String() {"GSTRT", 4, True, "GST RATE", 5})
            GoodsHelpColArr.Add(New String() {"CESSRT", 5, True, "CESS RATE", 5})
            GoodsHelpColArr.Add(New String() {"GTYPESTR", 6, True, "TYPE", 10})
            GoodsHelpColArr.Add(New String() {"DETAIL", 7, True, "DETAIL", 20})
            ' These key columns have width 1, which SetHelpColumnSequence scales to 10 units times
            ' DGCELLWIDTHRATIO, so they stay narrow but remain in the field list.
            GoodsHelpColArr.Add(New String() {"TYPE", 8, True, "TYPE", 1})
            GoodsHelpColArr.Add(New String() {"UTYPE", 9, True, "UTYPE", 1})
            GoodsHelpColArr.Add(New String() {"SRNO", 10, True, "SRNO", 1})

            PartyHelpColArr = New ArrayList
            PartyHelpColArr.Add(New String() {"PARTYNM", 1, True, "PARTY NAME", 15})
            PartyHelpColArr.Add(New String() {"PARTYPTY", 2, True, "TYPE", 8})
            PartyHelpColArr.Add(New String() {"GSTNO", 3, True, "GSTIN", 6})
            PartyHelpColArr.Add(New String() {"CLBAL", 4, True, "BALANCE", 8})
            PartyHelpColArr.Add(New String() {"PAREA", 5, True, "AREA", 10})
            ' Position 0 with False keeps these out of the party help grid unless PARTYHELP gives
            ' them a position.
            PartyHelpColArr.Add(New String() {"PCITY", 0, False, "CITY", 10})
            PartyHelpColArr.Add(New String() {"PSTATE", 0, False, "STATE", 10})
            PartyHelpColArr.Add(New String() {"GREGTYPE", 0, False, "GST TYPE", 10})
            ' With these defaults the visible positions are 1 to 5, 9 and 10;
            ' SetHelpColumnSequence closes the gap at 6 to 8, so the party help box gets seven
            ' columns in that order.
            PartyHelpColArr.Add(New String() {"TYPE", 9, True, "TYPEID", 1})
            PartyHelpColArr.Add(New String() {"SRNO", 10, True, "SRNO", 1})

            ' ReDim empties every slot, so no setting from a previously loaded company survives a
            ' reload.
            ReDim GSetupArr(GSETUPLEN)
            ' The query replaces structY.Cmd and structY.Dr, so any reader a caller had open on
            ' those shared fields is no longer reachable through them.
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GSETUP", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            ' Only the first GSETUP row is used. Further rows are ignored.
            structY.Dr.Read()
            Dim str() As String
            ' HasRows reports whether the query returned any row at all; it decides between
            ' reading the stored values and using the built-in defaults further down.
            If structY.Dr.HasRows = True Then
                ' Any column read in this block but outside a nested Try (for example QTCTEXT or
                ' CASHPURCHAC) jumps to the outer Catch if it is missing. Every later assignment
                ' in the block is then skipped and left Nothing. Put a newly added column in its
                ' own Try, as the reads after this block do.
                Try
                    ' Columns copied without ToString keep the database value as is, so a null
                    ' column stores DBNull in its slot, while columns read with ToString store ""
                    ' for null.
                    GSetupArr(GBILLPAD) = structY.Dr("BillPad")
                    GSetupArr(GBPREFIX) = structY.Dr("BPREFIX")
                    GSetupArr(GBPOSTFIX) = structY.Dr("BPOSTFIX")
                    GSetupArr(GINVTYPE) = structY.Dr("INVTYPE")
                    GSetupArr(GTC1) = structY.Dr("tc1")
                    GSetupArr(GTC2) = structY.Dr("tc2")
                    GSetupArr(GTC3) = structY.Dr("tc3")
                    GSetupArr(GTC4) = structY.Dr("tc4")
                    GSetupArr(GTC5) = structY.Dr("tc5")
                    GSetupArr(GTC6) = structY.Dr("tc6")
                    GSetupArr(GTC7) = structY.Dr("tc7")
                    GSetupArr(GINVPATH) = structY.Dr("INVPATH").ToString
                    ' Val turns a blank or non-numeric INVIMG into 0, so this slot holds a number
                    ' after a successful read.
                    GSetupArr(GINVIMG) = Val(structY.Dr("INVIMG").ToString)
                    GSetupArr(GINVBNAME) = structY.Dr("BANKNM")
                    GSetupArr(GINVBACNO) = structY.Dr("ACNO")
                    GSetupArr(GINVBIFSC) = structY.Dr("IFSC")
                    GSetupArr(GOTHERINVSTR) = structY.Dr("OINVCTYPE")
                    GSetupArr(GNLINESHEADER) = structY.Dr("NLHEAD")
                    GSetupArr(GINVPATH1) = structY.Dr("CIMGPATH")
                    GSetupArr(GPURCHAC) = structY.Dr("PURCHAC")
                    GSetupArr(GSALEAC) = structY.Dr("SALEAC")
                    GSetupArr(GPURCADJAC) = structY.Dr("PURCADJAC")
                    GSetupArr(GSALEADJAC) = structY.Dr("SALEADJAC")
                    GSetupArr(GADVANCEADJSALESAC) = structY.Dr("ADVSALEAC")
                    GSetupArr(GADJLINES) = structY.Dr("ADJLINES")
                    GSetupArr(GINVBTYPE) = structY.Dr("IBTYPE")
                    GSetupArr(GORDFOCUS) = structY.Dr("ORDFOCUS").ToString
                    GSetupArr(GCASHAUTO) = structY.Dr("CASHAUTO")
                    GSetupArr(GCASHSALESAC) = structY.Dr("CASHSALESAC")
                    GSetupArr(GCASHAC) = structY.Dr("CASHAC")
                    GSetupArr(GPRNBANK) = structY.Dr("PBANK")
                    GSetupArr(GPRNGREMARK) = structY.Dr("PGREMARK")
                    GSetupArr(GPRNREMARK) = structY.Dr("PREMARK")
                    GSetupArr(GPRNDISCOPT) = structY.Dr("PDISCOPT")
                    GSetupArr(GSRATEOPT) = structY.Dr("SRATEOPT")
                    GSetupArr(GCHALLANOPT) = structY.Dr("CHALLANOPT")
                    GSetupArr(GINVDUE) = structY.Dr("INVDUE")
                    GSetupArr(GRNDOFF) = structY.Dr("RNDOFF")
                    GSetupArr(GTAXINV1) = structY.Dr("TAXINV1")
                    GSetupArr(GTAXINV2) = structY.Dr("TAXINV2")
                    GSetupArr(GPRNDISCOUNT) = structY.Dr("PRNDISC")
                    GSetupArr(GORIGCOPY) = structY.Dr("ORIGCOPY")
                    GSetupArr(GDUPLCOPY) = structY.Dr("DUPLCOPY")
                    GSetupArr(GTRIPCOPY) = structY.Dr("TRIPCOPY")
                    GSetupArr(GEREFNODT) = structY.Dr("EREFNODT")
                    GSetupArr(GDEFSLPOST) = structY.Dr("SLPOST")
                    GSetupArr(GPRNSTATE) = structY.Dr("PRNSTATE")
                    GSetupArr(GPRNGSTNO) = structY.Dr("PRNGNO")
                    GSetupArr(GPTERMSTR) = structY.Dr("PTERMSTR")
                    GSetupArr(GREMSTR) = structY.Dr("REMSTR")
                    GSetupArr(GMAXGSTRT) = structY.Dr("MAXGSTRT")
                    GSetupArr(GDEFAL1) = structY.Dr("DEFAL1")
                    GSetupArr(GDEFAL2) = structY.Dr("DEFAL2")
                    GSetupArr(GDEFAL3) = structY.Dr("DEFAL3")
                    GSetupArr(GDEFAL4) = structY.Dr("DEFAL4")
                    GSetupArr(GDEFAL5) = structY.Dr("DEFAL5")
                    GSetupArr(GTEXTTILEINV) = structY.Dr("TEXTINV")
                    GSetupArr(GTIQUANTITY) = structY.Dr("TIQTYSTR")
                    GSetupArr(GTILEBEL1) = structY.Dr("TIP1STR")
                    GSetupArr(GTILEBEL2) = structY.Dr("TIP2STR")
                    GSetupArr(GSERVQTYRT) = structY.Dr("SERQTYRT")
                    GSetupArr(GGOODSQTYRT) = structY.Dr("GOODSQTYRT")
                    ' Kept separate so a table without GOODSLEN gets 35 without aborting the rest
                    ' of the block.
                    Try
                        GSetupArr(GGOODSLEN) = structY.Dr("GOODSLEN")
                    Catch ex As Exception
                        GSetupArr(GGOODSLEN) = 35   'SET DEF LEN.
                    End Try
                    GSetupArr(GAGENTNAME) = structY.Dr("AGNNAME")
                    GSetupArr(GREMBOLD) = structY.Dr("REMBOLD")
                    GSetupArr(GDCSTOCK) = structY.Dr("DCSTOCK")
                    GSetupArr(GAGNSTR) = structY.Dr("AGNSTR")
                    GSetupArr(GTEXTTILLBL1) = structY.Dr("TXLBL1")
                    GSetupArr(GTEXTTILLBL2) = structY.Dr("TXLBL2")
                    GSetupArr(GPRODSTR) = structY.Dr("PRODSTR")
                    GSetupArr(GCONSSTR) = structY.Dr("CONSSTR")
                    GSetupArr(GORDNOSTR) = structY.Dr("ORDNOSTR")
                    GSetupArr(GCHALNOSTR) = structY.Dr("CHALNOSTR")
                    GSetupArr(GTSRNO) = structY.Dr("TSRNO")
                    Try
                        ' A missing UDNO column leaves this slot Nothing; no later step on this
                        ' path fills it.
                        GSetupArr(GUDNO) = structY.Dr("UDNO")
                    Catch ex As Exception
                    End Try
                    Try
                        ' One missing column ends this whole group: if CHSAME is absent, TCSINGLE
                        ' is set but CHSAME through TDSTYPE stay Nothing. The fallback blocks then
                        ' give PERQVL 1, BLANKCHQNO "N" and HALFLINES 5, while the others remain
                        ' Nothing.
                        GSetupArr(GTCSINGLE) = structY.Dr("TCSINGLE")
                        GSetupArr(GCHSAME) = structY.Dr("CHSAME")
                        GSetupArr(GJTILLBL1) = structY.Dr("JTXLBL1")
                        GSetupArr(GJTILLBL2) = structY.Dr("JTXLBL2")
                        GSetupArr(GJTILEBEL1) = structY.Dr("JLBL1")
                        GSetupArr(GJTILEBEL2) = structY.Dr("JLBL2")
                        GSetupArr(GPERQ) = structY.Dr("PERQ")
                        GSetupArr(GPERQVL) = structY.Dr("PERQVL")
                        GSetupArr(GSIZEQ) = structY.Dr("SIZEQ")
                        GSetupArr(GGIMGREQ) = structY.Dr("GIMG")
                        GSetupArr(GTAGLINE) = structY.Dr("TAGLINE")
                        GSetupArr(GGROUPREQ) = structY.Dr("GGROUPREQ")
                        GSetupArr(GHALFLINES) = structY.Dr("HALFLINES")
                        GSetupArr(GROUNDTAX) = structY.Dr("ROUNDTAX")
                        GSetupArr(GBLANKCHQNO) = structY.Dr("BLANKCHQNO")
                        GSetupArr(GGICODE) = structY.Dr("GICODE")
                        GSetupArr(GPRNRECEIVED) = structY.Dr("PRNRECLINE").ToString.Trim
                        GSetupArr(GACOMMTYPE) = structY.Dr("ACOMMTYPE")
                        GSetupArr(GTDSTYPE) = structY.Dr("TDSTYPE")
                    Catch
                    End Try
                    Try
                        ' A blank TCSTR falls back to the standard prompt. A non-blank one is kept
                        ' untrimmed.
                        GSetupArr(GTCPROMPT) = IIf(structY.Dr("TCSTR").ToString.Trim = "", "Terms & Conditions :", structY.Dr("TCSTR").ToString)
                    Catch
                        ' Unlike the neighbouring groups, a failure here shows the error text in a
                        ' message box before loading continues; the prompt slot is then left
                        ' Nothing and the fallback block sets the standard prompt.
                        MsgBox(Err().Description)
                    End Try
                    GSetupArr(GQTCTEXT) = structY.Dr("QTCTEXT").ToString.Trim
                    GSetupArr(GOTCTEXT) = structY.Dr("OTCTEXT").ToString.Trim

                    ' ToString turns a null CCLUB into "", which the fallback block then replaces
                    ' with "Y".
                    GSetupArr(GDCCLUB) = structY.Dr("CCLUB").ToString
                    GSetupArr(GPRNGDESC) = structY.Dr("PRNGDESC").ToString
                    GSetupArr(GPRNGDESCGNM) = structY.Dr("PRNGDESCGNM").ToString

                    GSetupArr(GQCOURIER) = structY.Dr("QCOURIER").ToString
                    GSetupArr(GOCOURIER) = structY.Dr("OCOURIER").ToString
                    GSetupArr(GPRNGROUP) = structY.Dr("PRNGROUP").ToString

                    GSetupArr(GCASHPURCAC) = structY.Dr("CASHPURCHAC")
                    GSetupArr(GUTAPPLI) = structY.Dr("PRNUTS")
                    GSetupArr(GVENDORID) = structY.Dr("VENDORID").ToString.Trim
                    GSetupArr(GINTERNALCD) = structY.Dr("INTRCODE").ToString
                    GSetupArr(GCOMPRATE) = structY.Dr("COMPRATE").ToString
                    ' Val gives 0 for a blank or non-numeric RTVALOPT, the same value the no-row
                    ' branch uses.
                    GSetupArr(GRTVALOPT) = Val(structY.Dr("RTVALOPT").ToString)
                    GSetupArr(GJOBEXPAC) = structY.Dr("JOBEXPAC")
                    Try
                        ' NEWINVGD goes through Val and is stored as a number, while NEWINVSUM
                        ' stays text; a missing NEWINVGD column also leaves NEWINVSUM Nothing.
                        GSetupArr(GNEWINVGD) = Val(structY.Dr("NEWINVGD").ToString)
                        GSetupArr(GNEWINVSUMMARY) = structY.Dr("NEWINVSUM").ToString
                    Catch
                    End Try
                    Try
                        GSetupArr(GPURCINVDISC) = structY.Dr("PURCINVDISC").ToString.Trim
                        GSetupArr(GSALEINVDISC) = structY.Dr("SALEINVDISC").ToString.Trim
                        GSetupArr(GPINVDISCSTR) = structY.Dr("PTDISCSTR").ToString.Trim
                        GSetupArr(GSINVDISCSTR) = structY.Dr("STDISCSTR").ToString.Trim
                        GSetupArr(GINVGRIDENTRY) = structY.Dr("INVGRIDENT").ToString.Trim
                        GSetupArr(GDUPLICATECUST) = structY.Dr("DUPLCUST").ToString.Trim
                        GSetupArr(GDUPLICATESUPP) = structY.Dr("DUPLSUPP").ToString.Trim
                        GSetupArr(GAGCOMMYN) = structY.Dr("AGCOMMYN").ToString.Trim
                        ' AGCOMMAC is copied without conversion, unlike the trimmed text flags
                        ' around it, so it keeps the column's own type.
                        GSetupArr(GAGCOMMAC) = structY.Dr("AGCOMMAC")
                        GSetupArr(GGRPNMINNEWLN) = structY.Dr("GRPINNEWLN").ToString
                        ' Only an exact "Y" shows the audit column. Any other value, including
                        ' blank, hides it.
                        ViewAuditCol = IIf(structY.Dr("AUDITFLG").ToString = "Y", True, False)
                        ' The font size is stored as read; a 0, or Nothing from a skipped read, is
                        ' later replaced with 18 by the fallback block.
                        GSetupArr(GICMPFONTS) = structY.Dr("ICMPFONTS")
                        GSetupArr(GICMPFONTN) = structY.Dr("ICMPFONTN").ToString
                        GSetupArr(GICMPFONTSTYLE) = structY.Dr("ICMPFONTST").ToString.Trim
                        GSetupArr(GICMPCHANGE) = structY.Dr("ICMPCHANGE").ToString.Trim

                        GSetupArr(GAGENCYOPT) = structY.Dr("AGENCYYN").ToString.Trim
                        GSetupArr(GGARMYN) = structY.Dr("GARMYN").ToString.Trim
                        GSetupArr(GJOBWORKOPT) = structY.Dr("JOBWYN").ToString.Trim
                        ' The ten GQ labels are read in one run, so a missing GQ7 column, for
                        ' example, leaves GQ7 to GQ10 Nothing.
                        GSetupArr(GGARMQ1) = structY.Dr("GQ1").ToString.Trim
                        GSetupArr(GGARMQ2) = structY.Dr("GQ2").ToString.Trim
                        GSetupArr(GGARMQ3) = structY.Dr("GQ3").ToString.Trim
                        GSetupArr(GGARMQ4) = structY.Dr("GQ4").ToString.Trim
                        GSetupArr(GGARMQ5) = structY.Dr("GQ5").ToString.Trim
                        GSetupArr(GGARMQ6) = structY.Dr("GQ6").ToString.Trim
                        GSetupArr(GGARMQ7) = structY.Dr("GQ7").ToString.Trim
                        GSetupArr(GGARMQ8) = structY.Dr("GQ8").ToString.Trim
                        GSetupArr(GGARMQ9) = structY.Dr("GQ9").ToString.Trim
                        GSetupArr(GGARMQ10) = structY.Dr("GQ10").ToString.Trim
                    Catch
                    End Try
                    Try
                        ' Blank due texts are replaced after loading: an empty title becomes
                        ' "OUTSTANDING INVOICE(S)" and an empty detail the standard payment
                        ' request, while the remark has no fallback and may stay blank.
                        GSetupArr(GDUETITLE) = structY.Dr("GDUETITLE").ToString.Trim
                        GSetupArr(GDUEDETAIL) = structY.Dr("GDUEDET").ToString.Trim
                        GSetupArr(GDUEREMARK) = structY.Dr("GDUEREM").ToString.Trim

                    Catch
                    End Try
                    Try
                        GSetupArr(GGTEXT1) = structY.Dr("GTEXT1").ToString.Trim
                        GSetupArr(GGTEXT2) = structY.Dr("GTEXT2").ToString.Trim
                        GSetupArr(GGTEXT3) = structY.Dr("GTEXT3").ToString.Trim
                        GSetupArr(GGTEXT4) = structY.Dr("GTEXT4").ToString.Trim
                        GSetupArr(GGTEXT5) = structY.Dr("GTEXT5").ToString.Trim
                        GSetupArr(GGTEXT6) = structY.Dr("GTEXT6").ToString.Trim
                        GSetupArr(GGTEXT7) = structY.Dr("GTEXT7").ToString.Trim
                        GSetupArr(GGTEXT8) = structY.Dr("GTEXT8").ToString.Trim
                        ' The number and date labels are kept as trimmed text like the others, not
                        ' converted.
                        GSetupArr(GGNUMBER1) = structY.Dr("GNUMBER1").ToString.Trim
                        GSetupArr(GGNUMBER2) = structY.Dr("GNUMBER2").ToString.Trim
                        GSetupArr(GGNUMBER3) = structY.Dr("GNUMBER3").ToString.Trim
                        GSetupArr(GGNUMBER4) = structY.Dr("GNUMBER4").ToString.Trim
                        GSetupArr(GGDATE1) = structY.Dr("GDATE1").ToString.Trim
                        GSetupArr(GGDATE2) = structY.Dr("GDATE2").ToString.Trim

                    Catch
                    End Try
                    Try
                        GSetupArr(GQTYFORMULA) = structY.Dr("QTYFORMULA").ToString.Trim
                        GSetupArr(GQTYDEDUCT) = structY.Dr("QTYDEDUCT").ToString.Trim
                        GSetupArr(GQDEDTITLE) = structY.Dr("QDEDTITLE").ToString.Trim

                        ' TOURAC is copied raw, and a failure on it leaves TOURFLAG Nothing until
                        ' the fallback block sets "N".
                        GSetupArr(GTOURAC) = structY.Dr("TOURAC")
                        GSetupArr(GTOURFLAG) = structY.Dr("TOURFLG").ToString.Trim
                    Catch ex As Exception
                    End Try
                    Try
                        ' ADDROPT comes first in this group, so a missing ADDROPT column also
                        ' leaves the three titles, BUSSLINE, both total labels and LPADADDR unset;
                        ' the titles and LPADADDR get defaults later, BUSSLINE and the total
                        ' labels do not.
                        GSetupArr(GADDROPT) = structY.Dr("ADDROPT")
                        GSetupArr(GTRANSTITLE) = structY.Dr("TRANSP").ToString
                        GSetupArr(GCUSTTITLE) = structY.Dr("CUSTP").ToString
                        GSetupArr(GSUPPTITLE) = structY.Dr("SUPPP").ToString

                        GSetupArr(GBUSSLINE) = structY.Dr("BUSSLINE").ToString
                        GSetupArr(GTEXTTILLBLTOT1) = structY.Dr("TXLBLTOT1")
                        GSetupArr(GTEXTTILLBLTOT2) = structY.Dr("TXLBLTOT2")
                        GSetupArr(GLPADADDR) = structY.Dr("GLPADADDR")
                    Catch
                    End Try
                    Try                        'JOB WORK
                        ' Stored here as trimmed text, while the no-row branch stores the number
                        ' 0, so code reading this slot sees either type.
                        GSetupArr(GFIRSTCOL) = structY.Dr("GFIRSTCOL").ToString.Trim
                    Catch
                    End Try
                    Try                        'JOBWORK
                        ' A missing QTYDETAIL column skips every lot setting in this group; of
                        ' these only LOTDESC, PRNLOTQTY and PRNLOTQTYCOL get defaults later.
                        GSetupArr(GQTYLOTDET) = structY.Dr("QTYDETAIL").ToString.Trim
                        GSetupArr(GLTEXT1) = structY.Dr("LTEXT1").ToString.Trim
                        GSetupArr(GLTEXT2) = structY.Dr("LTEXT2").ToString.Trim
                        GSetupArr(GLTEXT3) = structY.Dr("LTEXT3").ToString.Trim
                        GSetupArr(GLNUMB1) = structY.Dr("LNUM1").ToString.Trim
                        GSetupArr(GLOTDESC) = structY.Dr("LOTDESC").ToString.Trim
                        GSetupArr(GLPRNQTY) = structY.Dr("PRNLOTQTY").ToString.Trim
                        GSetupArr(GLPRNQTYINCOL) = structY.Dr("PRNLOTQTYCOL").ToString.Trim
                        GSetupArr(GLDATE) = structY.Dr("LDATE").ToString.Trim
                    Catch
                    End Try
                    Try        'Print GDESC & GNAME on Chalan 14/06/2015
                        GSetupArr(GIMULTIPG) = structY.Dr("IMULTIPG").ToString
                        GSetupArr(GPRNGDESCGNMCH) = structY.Dr("PRNGDESCGNMCH").ToString
                    Catch
                    End Try
                    Try
                        'in jobwork
                        GSetupArr(GJWELLARY) = structY.Dr("JWELLARY").ToString.Trim
                        GSetupArr(GJTIOTHCHRG) = structY.Dr("TIOTHCHRG").ToString.Trim
                    Catch
                    End Try
                    Try
                        ' From here each newer column sits in its own Try, so one missing column
                        ' leaves only its own slot unset.
                        GSetupArr(GPRNINVGRP) = structY.Dr("PRNINVGRP").ToString.Trim
                    Catch
                    End Try
                    Try
                        GSetupArr(GNOTCASHICLR) = structY.Dr("NCASHICLR").ToString.Trim
                    Catch
                    End Try
                    Try
                        GSetupArr(GSELINVMONTH) = structY.Dr("INVMONTH").ToString.Trim
                    Catch
                    End Try
                    Try
                        GSetupArr(GPURCRATE) = structY.Dr("SPURCRT").ToString.Trim
                    Catch
                    End Try
                    Try
                        GSetupArr(GAGENTCOPY) = structY.Dr("AGENTCOPY").ToString.Trim
                    Catch
                    End Try
                Catch
                End Try
                ' The default is assigned before the read, so a missing TIVNO column still leaves
                ' a usable label.
                Try            'SEPARATE BECAUSE THIS COL INTRO AFTER GSETUP...
                    GSetupArr(GTIVNO) = "Vehicle/LR No."
                    If structY.Dr("TIVNO").ToString.Trim <> "" Then
                        GSetupArr(GTIVNO) = structY.Dr("TIVNO").ToString.Trim
                    End If
                Catch
                End Try
                Try        'Print Goods Help Column 12/11/2014
                    ' GDHELP holds one CRLF-separated line per help column, each split on "^".
                    ' Only the last three fields are used: position, header text and width. For
                    ' "NAME^2^ITEM^15" the values are position "2", header "ITEM" and width "15".
                    ' Line i overwrites GoodsHelpColArr(i) by order, not by field name.
                    GSetupArr(GGDHELPCOL) = structY.Dr("GDHELPCOL").ToString
                    ' Unless this flag equals "Y", the built-in goods columns are kept unchanged.
                    If GSetupArr(GGDHELPCOL) = "Y" Then
                        If structY.Dr("GDHELP").ToString.Trim <> "" Then
                            ' Lines must be separated by CR LF. Trim removes surrounding
                            ' whitespace, including a trailing line break, so no empty last line
                            ' is produced.
                            Dim TmpGdArr() As String = Split(structY.Dr("GDHELP").ToString.Trim, vbCrLf)

                            ' GoodsHelpColArr has ten entries, so an eleventh line fails on the
                            ' index and is skipped by the inner Catch; fewer lines leave the later
                            ' entries at their defaults.
                            For i As Integer = 0 To TmpGdArr.Length - 1
                                Try
                                    ' A line with fewer than three "^" fields fails before
                                    ' anything is written, so that entry keeps its defaults; with
                                    ' exactly three fields the first one is the position.
                                    str = Split(TmpGdArr(i), "^")
                                    GoodsHelpColArr(i)(1) = str(str.Length - 3)
                                    ' A position above 0 makes the column visible, and 0 or blank
                                    ' hides it. The Boolean is stored as "True" or "False" text
                                    ' because the entry is a String array.
                                    GoodsHelpColArr(i)(2) = IIf(Val(GoodsHelpColArr(i)(1)) > 0, True, False)
                                    ' Header and width are stored as text; SetHelpColumnSequence
                                    ' converts the width to Integer, so a non-numeric width makes
                                    ' that call fail and show the error.
                                    GoodsHelpColArr(i)(3) = str(str.Length - 2)
                                    GoodsHelpColArr(i)(4) = str(str.Length - 1)
                                Catch
                                End Try
                            Next
                        End If
                    End If
                Catch
                End Try
                Try
                    GSetupArr(GINVBOTTOM) = structY.Dr("INVBOTTOM").ToString.Trim
                Catch
                End Try
                Try
                    ' Cleared first so that a blank or missing BANKOTHDET never leaves the
                    ' previously loaded company's bank details in these module fields.
                    BAccType = "" 'BANK OTH INFO ADD 08/09/2015
                    BBSRCode = ""
                    BMICRCode = ""
                    BBranchNm = ""
                    'INTERNATIONAL BANK (OTHER DETAIL)
                    IBname = ""
                    IBBranch = ""
                    IBAcNo = ""
                    IBIFSC = ""
                    IBAccType = ""
                    IBBSRCd = ""
                    IBMICR = ""
                    ' BANKOTHDET is fixed-width, and Mid is 1-based. The fields are: 1-10 account
                    ' type, 11-20 BSR code, 21-30 MICR. When the trimmed text is longer than 100
                    ' characters, the rest is 31-80 branch, 100-179 international bank name,
                    ' 180-219 its branch, 220-249 account number, 250-264 IFSC, 265-274 account
                    ' type, 275-284 BSR and 285-294 MICR. Otherwise everything from 31 to the end
                    ' is the branch name.
                    If structY.Dr("BANKOTHDET").ToString.Trim <> "" Then
                        ' Positions come from the untrimmed text, so leading spaces count toward
                        ' the account type field. Mid returns "" when a start lies past the end,
                        ' so a short value leaves later fields empty instead of throwing.
                        BAccType = Mid(structY.Dr("BANKOTHDET").ToString, 1, 10).Trim
                        BBSRCode = Mid(structY.Dr("BANKOTHDET").ToString, 11, 10).Trim
                        BMICRCode = Mid(structY.Dr("BANKOTHDET").ToString, 21, 10).Trim
                        ' Characters 81 to 99 are not read in the long layout. A value whose
                        ' trimmed text is 90 characters takes the else branch, which uses
                        ' everything from character 31 as the branch name.
                        If structY.Dr("BANKOTHDET").ToString.Trim.Length > 100 Then
                            BBranchNm = Mid(structY.Dr("BANKOTHDET").ToString, 31, 50).Trim
                            IBname = Mid(structY.Dr("BANKOTHDET").ToString, 100, 80).Trim
                            IBBranch = Mid(structY.Dr("BANKOTHDET").ToString, 180, 40).Trim
                            IBAcNo = Mid(structY.Dr("BANKOTHDET").ToString, 220, 30).Trim
                            IBIFSC = Mid(structY.Dr("BANKOTHDET").ToString, 250, 15).Trim
                            IBAccType = Mid(structY.Dr("BANKOTHDET").ToString, 265, 10).Trim
                            IBBSRCd = Mid(structY.Dr("BANKOTHDET").ToString, 275, 10).Trim
                            IBMICR = Mid(structY.Dr("BANKOTHDET").ToString, 285, 10).Trim
                        Else
                            BBranchNm = Mid(structY.Dr("BANKOTHDET").ToString, 31).Trim
                        End If
                    End If
                Catch
                End Try
                ' Same GDHELP-style layout, applied by line order to PartyHelpColArr.
                Try        'Print Party Help Column 11/07/2016
                    ' Same flag rule as the goods layout: unless PARTYHELPCOL equals "Y", the
                    ' built-in party columns stay.
                    GSetupArr(GPARTYHELPCOL) = structY.Dr("PARTYHELPCOL").ToString
                    If GSetupArr(GPARTYHELPCOL) = "Y" Then
                        If structY.Dr("PARTYHELP").ToString.Trim <> "" Then
                            Dim TmpGdArr() As String = Split(structY.Dr("PARTYHELP").ToString.Trim, vbCrLf)

                            ' PartyHelpColArr also has ten entries, so lines past the tenth are
                            ' skipped, and a column hidden by default, such as PCITY, becomes
                            ' visible only if its line gives a position above 0.
                            For i As Integer = 0 To TmpGdArr.Length - 1
                                Try
                                    str = Split(TmpGdArr(i), "^")
                                    PartyHelpColArr(i)(1) = str(str.Length - 3)
                                    PartyHelpColArr(i)(2) = IIf(Val(PartyHelpColArr(i)(1)) > 0, True, False)
                                    PartyHelpColArr(i)(3) = str(str.Length - 2)
                                    PartyHelpColArr(i)(4) = str(str.Length - 1)
                                Catch
                                End Try
                            Next
                        End If
                    End If
                Catch
                End Try
                Try
                    ' One Try for three columns: a missing PARTYGDS leaves ALLGDS and INVBORDER
                    ' Nothing as well.
                    GSetupArr(GPARTYGDS) = structY.Dr("PARTYGDS").ToString.Trim
                    GSetupArr(GALLGDSHLP) = structY.Dr("ALLGDS").ToString.Trim
                    GSetupArr(GINVBORDER) = structY.Dr("INVBORDER").ToString.Trim
                Catch ex As Exception
                End Try
                Try
                    ' Val stores LOGISTFLG as a number, 0 when blank, and a missing LOGISTFLG
                    ' column skips every LCTEXT label in this group.
                    GSetupArr(GLOGISTIC) = Val(structY.Dr("LOGISTFLG").ToString)

                    GSetupArr(GLCTEXT1) = structY.Dr("LCTEXT1").ToString.Trim
                    GSetupArr(GLCTEXT2) = structY.Dr("LCTEXT2").ToString.Trim
                    GSetupArr(GLCTEXT3) = structY.Dr("LCTEXT3").ToString.Trim
                    GSetupArr(GLCTEXT4) = structY.Dr("LCTEXT4").ToString.Trim
                    GSetupArr(GLCTEXT5) = structY.Dr("LCTEXT5").ToString.Trim
                    GSetupArr(GLCTEXT6) = structY.Dr("LCTEXT6").ToString.Trim
                    GSetupArr(GLCTEXT7) = structY.Dr("LCTEXT7").ToString.Trim
                    GSetupArr(GLCTEXT8) = structY.Dr("LCTEXT8").ToString.Trim
                    GSetupArr(GLCTEXT9) = structY.Dr("LCTEXT9").ToString.Trim
                    GSetupArr(GLCNUMB1) = structY.Dr("LCNUMB1").ToString.Trim
                    GSetupArr(GLCDATE1) = structY.Dr("LCDATE1").ToString.Trim
                Catch
                End Try
                Try
                    GSetupArr(GLPADORDER) = structY.Dr("LPADORDER").ToString.Trim
                    GSetupArr(GLPADQUOTATION) = structY.Dr("LPADQUOT").ToString.Trim
                    ' OQFORMAT is converted with Val, matching the numeric 0 of the no-row
                    ' default, while the order and quotation flags stay text.
                    GSetupArr(GOQFORMAT) = Val(structY.Dr("OQFORMAT").ToString.Trim)
                    GSetupArr(GINVREMARK) = structY.Dr("INVREM").ToString.Trim
                Catch
                End Try
                Try
                    GSetupArr(GLBL2DATE) = structY.Dr("LBL2DATE").ToString.Trim   ' 27th feb 09
                    GSetupArr(GMEDBATCH) = structY.Dr("BATCHFLG").ToString.Trim   ' 21st dec 09
                Catch
                End Try
                Try
                    GSetupArr(GCLUBGOODS) = structY.Dr("CLUBGDNM").ToString.Trim
                    'NVAT SUGAR ITEM 
                    GSetupArr(GLBL1NUM) = Mid(structY.Dr("LBL1NUM").ToString, 1, 1)
                    GSetupArr(GLBL1DEC) = Mid(structY.Dr("LBL1NUM").ToString, 2, 1)
                    GSetupArr(GLBL2NUM) = Mid(structY.Dr("LBL2NUM").ToString, 1, 1)
                    GSetupArr(GLBL2DEC) = Mid(structY.Dr("LBL2NUM").ToString, 2, 1)
                Catch
                End Try
                Try
                    GSetupArr(GGDNOTBLANK) = structY.Dr("GDNOTBLANK").ToString.Trim
                    ' A blank value uses "Company's", and doubled single quotes in the stored text
                    ' are collapsed to one.
                    GSetupArr(GTICMPOUR) = IIf(structY.Dr("TICMPOUR").ToString.Trim = "", "Company's", structY.Dr("TICMPOUR").ToString.Trim.Replace("''", "'"))
                Catch
                End Try
                Try
                    GSetupArr(GCLRINV) = structY.Dr("INVCLR").ToString.Trim
                    ' Blank values fall back inside the read itself, so a present but empty
                    ' TIDELCHAL gives "DELIVERY CHALLAN" and an empty TDSTOT gives "N"; a missing
                    ' INVCLR column skips both.
                    GSetupArr(GTIDELCHAL) = IIf(structY.Dr("TIDELCHAL").ToString.Trim = "", "DELIVERY CHALLAN", structY.Dr("TIDELCHAL").ToString.Trim)
                    GSetupArr(GINVTDSTOT) = IIf(structY.Dr("TDSTOT").ToString.Trim = "", "N", structY.Dr("TDSTOT").ToString.Trim)
                Catch
                End Try
                Try
                    ' PRNICODE is stored as a number through Val, 0 when blank.
                    GSetupArr(GPRINTICODE) = Val(structY.Dr("PRNICODE").ToString)
                Catch
                End Try
                Try
                    GSetupArr(GJOBRATE) = structY.Dr("JOBRTFLG").ToString.Trim
                Catch ex As Exception
                End Try
                Try
                    GSetupArr(GUPDTRTTOPARTY) = structY.Dr("UPDTRTTOPRT").ToString.Trim
                Catch ex As Exception
                End Try
                Try
                    ' Copied raw; a 0 or a missing value is resolved later by the two company-name
                    ' lookups in PARTY.
                    GSetupArr(GINTERBANKID) = structY.Dr("INTERBANK")
                Catch
                End Try
                Try
                    GSetupArr(GTIMODEL) = structY.Dr("TIMODEL")
                    GSetupArr(GTICOLOR) = structY.Dr("TICOLOR")
                    GSetupArr(GTIPACKAGES) = structY.Dr("TIPACKAGES")
                Catch
                End Try
                Try
                    ' Blank titles are replaced in a separate Try after the main fallback block,
                    ' so they get defaults even when that block fails.
                    GSetupArr(GQUOTATIONTITLE) = structY.Dr("QUOTTITLE")
                    GSetupArr(GPERFORMATITLE) = structY.Dr("PERFTITLE")
                Catch
                End Try
                Try
                    GSetupArr(GREMFOCUS) = structY.Dr("REMFOCUS")
                    GSetupArr(GBRECONDATE) = structY.Dr("BRECONDATE")
                Catch
                End Try
                Try
                    GSetupArr(GHP2COPY) = structY.Dr("HP2COPY").ToString.Trim
                    GSetupArr(GTCFORCASH) = structY.Dr("TCFORCASH").ToString.Trim
                    GSetupArr(GTCFORHP) = structY.Dr("TCFORHP").ToString.Trim
                Catch
                End Try
                Try
                    GSetupArr(GPRODMARGIN) = structY.Dr("PRODMARGIN").ToString.Trim
                Catch
                End Try
                Try
                    GSetupArr(GJWWORKDET) = structY.Dr("JWWORKDET").ToString.Trim
                Catch
                End Try
                Try
                    ' The single-column groups from here on fall back independently: DCSTOCKIN,
                    ' TVEHINFO and LPADORGONLY get defaults later, while BINDPSGRID, GAMT2DEC,
                    ' ASIGNPATH and GDINVOPT stay Nothing when their column is missing.
                    GSetupArr(GDCSTOCKIN) = structY.Dr("DCSTOCKIN") '23/04/2019
                Catch
                End Try
                Try
                    GSetupArr(GBINDPSGRID) = structY.Dr("BINDPSGRID") '28/04/2021
                Catch
                End Try
                Try
                    GSetupArr(GTVEHINFO) = structY.Dr("TVEHINFO") '28.07.2023
                Catch
                End Try
                Try
                    GSetupArr(GLPADORGONLY) = structY.Dr("LPADORGONLY")  '08/02/2017
                Catch
                End Try
                Try
                    GSetupArr(GAMT2DEC) = structY.Dr("GAMT2DEC").ToString
                Catch
                End Try
                Try
                    GSetupArr(ASIGNPATH) = structY.Dr("ASIGNPATH").ToString
                Catch
                End Try
                Try
                    GSetupArr(GGDINVOPT) = structY.Dr("GDINVOPT").ToString.Trim
                Catch
                End Try
            Else            'REMEMBER THAT DEFAULT STING OR VALUE ADD FIRST HERE THEN LATER ADD IN  "GSetup" FORM...
                ' Used only when GSETUP is empty. Not every key is set here: GINVPATH, GBUSSLINE
                ' and the GGTEXT1 to GGTEXT8 labels, among others, stay Nothing because the
                ' fallback blocks do not cover them either. Bank detail fields and help-column
                ' layouts are not touched on this path.
                GSetupArr(GBILLPAD) = 4
                GSetupArr(GBPREFIX) = ""
                GSetupArr(GBPOSTFIX) = ""
                GSetupArr(GINVTYPE) = 0
                GSetupArr(GTC1) = ""
                GSetupArr(GTC2) = ""
                GSetupArr(GTC3) = ""
                GSetupArr(GTC4) = ""
                GSetupArr(GTC5) = ""
                GSetupArr(GTC6) = ""
                GSetupArr(GTC7) = ""
                GSetupArr(GINVBNAME) = ""
                GSetupArr(GINVBACNO) = ""
                GSetupArr(GINVBIFSC) = ""
                GSetupArr(GPURCHAC) = 0
                GSetupArr(GSALEAC) = 0
                GSetupArr(GPURCADJAC) = 0
                GSetupArr(GSALEADJAC) = 0
                GSetupArr(GADVANCEADJSALESAC) = 0
                GSetupArr(GADJLINES) = 17
                GSetupArr(GINVBTYPE) = 1
                GSetupArr(GORDFOCUS) = "N"
                GSetupArr(GCASHAUTO) = 0
                GSetupArr(GCASHAC) = 0
                GSetupArr(GCASHSALESAC) = 0
                GSetupArr(GPRNBANK) = 1
                GSetupArr(GPRNREMARK) = 1
                GSetupArr(GPRNGREMARK) = 1
                GSetupArr(GPRNDISCOPT) = 0
                GSetupArr(GSRATEOPT) = 1
                GSetupArr(GCHALLANOPT) = 0
                GSetupArr(GINVDUE) = 0
                GSetupArr(GRNDOFF) = 1
                GSetupArr(GTAXINV1) = 0
                GSetupArr(GTAXINV2) = 1
                GSetupArr(GPRNDISCOUNT) = 0
                GSetupArr(GORIGCOPY) = "Y"
                GSetupArr(GDUPLCOPY) = "Y"
                GSetupArr(GTRIPCOPY) = "Y"
                GSetupArr(GEREFNODT) = "N"
                GSetupArr(GDEFSLPOST) = "Y"
                GSetupArr(GPRNSTATE) = 0
                GSetupArr(GPRNGSTNO) = 0
                GSetupArr(GPTERMSTR) = "Immediate"
                GSetupArr(GREMSTR) = ""
                GSetupArr(GMAXGSTRT) = "Y"
                GSetupArr(GDEFAL1) = 0
                GSetupArr(GDEFAL2) = 0
                GSetupArr(GDEFAL3) = 0
                GSetupArr(GDEFAL4) = 0
                GSetupArr(GDEFAL5) = 0
                GSetupArr(GTEXTTILEINV) = "N"
                GSetupArr(GTIQUANTITY) = "Quantity"
                GSetupArr(GTILEBEL1) = "Bale#"
                GSetupArr(GTILEBEL2) = "Design#"
                GSetupArr(GSERVQTYRT) = "N"
                GSetupArr(GGOODSQTYRT) = "N"
                GSetupArr(GGOODSLEN) = 35
                GSetupArr(GAGENTNAME) = "N"
                GSetupArr(GREMBOLD) = "N"
                GSetupArr(GDCSTOCK) = "Y"
                GSetupArr(GAGNSTR) = "AGENT"
                GSetupArr(GORDNOSTR) = ""
                GSetupArr(GCHALNOSTR) = ""
                GSetupArr(GTSRNO) = "N"
                GSetupArr(GUDNO) = ""
                GSetupArr(GTCSINGLE) = "N"
                GSetupArr(GCHSAME) = "N"
                GSetupArr(GJTILLBL1) = ""
                GSetupArr(GJTILLBL2) = ""
                GSetupArr(GJTILEBEL1) = ""
                GSetupArr(GJTILEBEL2) = ""
                GSetupArr(GPERQ) = "N"
                GSetupArr(GPERQVL) = 1
                GSetupArr(GSIZEQ) = "N"
                GSetupArr(GGIMGREQ) = "N"
                GSetupArr(GTAGLINE) = ""
                GSetupArr(GGROUPREQ) = "N"
                GSetupArr(GHALFLINES) = 5
                GSetupArr(GROUNDTAX) = 0
                GSetupArr(GBLANKCHQNO) = "N"
                GSetupArr(GGICODE) = "N"
                GSetupArr(GPRNRECEIVED) = "N"
                GSetupArr(GACOMMTYPE) = 0
                GSetupArr(GTDSTYPE) = 0
                GSetupArr(GTCPROMPT) = "Terms & Conditions :"
                GSetupArr(GQTCTEXT) = ""
                GSetupArr(GOTCTEXT) = ""
                GSetupArr(GDCCLUB) = "Y"
                GSetupArr(GPRNGDESC) = "N"
                GSetupArr(GPRNGDESCGNM) = "N"

                GSetupArr(GQCOURIER) = "N"
                GSetupArr(GOCOURIER) = "N"
                GSetupArr(GPRNGROUP) = "N"
                GSetupArr(GUTAPPLI) = "N"
                GSetupArr(GVENDORID) = "Vendor ID"
                GSetupArr(GINTERNALCD) = "Item Code"
                ' For a composite registration, CCSTATUS 1 gives 2, CCSTATUS 2 gives 5 and any
                ' other status gives 1. Otherwise the value is 0.
                GSetupArr(GCOMPRATE) = IIf(CompArr(CREGCOMPOSITE) = "Y", IIf(CompArr(CCSTATUS) = 1, 2, IIf(CompArr(CCSTATUS) = 2, 5, 1)), 0) 'GST ID (0=GST,1=4th Sch, 2=NILL)
                GSetupArr(GRTVALOPT) = 0
                GSetupArr(GJOBEXPAC) = 0
                GSetupArr(GPINVDISCSTR) = ""
                GSetupArr(GSINVDISCSTR) = ""
                GSetupArr(GINVGRIDENTRY) = "N"
                GSetupArr(GDUPLICATECUST) = "N"
                GSetupArr(GDUPLICATESUPP) = "N"
                GSetupArr(GAGCOMMYN) = "N"
                GSetupArr(GAGCOMMAC) = 0
                ViewAuditCol = True
                GSetupArr(GICMPFONTS) = 18
                GSetupArr(GICMPFONTN) = "Arial"
                GSetupArr(GICMPFONTSTYLE) = "b  "
                GSetupArr(GICMPCHANGE) = "N"
                GSetupArr(GAGENCYOPT) = "N"
                GSetupArr(GGARMYN) = "N"
                GSetupArr(GJOBWORKOPT) = "N"
                GSetupArr(GDUETITLE) = ""
                GSetupArr(GDUEDETAIL) = ""
                GSetupArr(GDUEREMARK) = ""
                GSetupArr(GQTYFORMULA) = "N"
                GSetupArr(GQTYDEDUCT) = "N"
                GSetupArr(GQDEDTITLE) = "Reduction"
                GSetupArr(GTOURAC) = 0
                GSetupArr(GTOURFLAG) = "N"

                'OTHER
                GSetupArr(GADDROPT) = 0
                GSetupArr(GTEXTTILLBLTOT1) = "N"
                GSetupArr(GTEXTTILLBLTOT2) = "N"
                GSetupArr(GLPADADDR) = "N"

                'JOBWORK
                GSetupArr(GFIRSTCOL) = 0
                'JOBWORK/3PL/ TRANSPORT  
                GSetupArr(GQTYLOTDET) = "N"
                GSetupArr(GLTEXT1) = ""
                GSetupArr(GLTEXT2) = ""
                GSetupArr(GLTEXT3) = ""
                GSetupArr(GLNUMB1) = ""
                GSetupArr(GIMULTIPG) = "N"
                GSetupArr(GPRNGDESCGNMCH) = "N"
                GSetupArr(GJWELLARY) = "N"
                GSetupArr(GJTIOTHCHRG) = "Other Charge"
                GSetupArr(GPARTYGDS) = "N"
                GSetupArr(GALLGDSHLP) = "N"
                GSetupArr(GINVBORDER) = "N"
                GSetupArr(GLOGISTIC) = 0
                GSetupArr(GPRNINVGRP) = "N"
                GSetupArr(GSELINVMONTH) = "N"
                GSetupArr(GLPADORDER) = "N"
                GSetupArr(GLPADQUOTATION) = "N"
                GSetupArr(GOQFORMAT) = 0
                GSetupArr(GINVREMARK) = ""
                GSetupArr(GLBL2DATE) = "N"
                GSetupArr(GMEDBATCH) = "N"
                GSetupArr(GCLUBGOODS) = "N"
                'NVAT SUGAR ITEM 
                GSetupArr(GLBL1NUM) = "N"
                GSetupArr(GLBL1DEC) = 0
                GSetupArr(GLBL2NUM) = "N"
                GSetupArr(GLBL2DEC) = 0
                GSetupArr(GPURCRATE) = "N"
                GSetupArr(GGDNOTBLANK) = "N"
                GSetupArr(GTICMPOUR) = "Company's"
                GSetupArr(GCLRINV) = "N"
                GSetupArr(GTIDELCHAL) = "DELIVERY CHALLAN"
                GSetupArr(GINVTDSTOT) = "N"
                GSetupArr(GPRINTICODE) = 0
                GSetupArr(GJOBRATE) = "N"
                GSetupArr(GUPDTRTTOPARTY) = "N"
                GSetupArr(GINTERBANKID) = 0
                GSetupArr(GTIMODEL) = "Model"
                GSetupArr(GTICOLOR) = "Color"
                GSetupArr(GTIPACKAGES) = "Packages"
                GSetupArr(GQUOTATIONTITLE) = "QUOTATION"
                GSetupArr(GPERFORMATITLE) = "PERFORMA INVOICE"
                GSetupArr(GHP2COPY) = "N"
                GSetupArr(GREMFOCUS) = "N"
                GSetupArr(GBRECONDATE) = "N"
                GSetupArr(GPRODMARGIN) = "N"
                GSetupArr(GJWWORKDET) = "N"
                GSetupArr(GDCSTOCKIN) = "N"
                GSetupArr(GBINDPSGRID) = "N"
                GSetupArr(GGDINVOPT) = ""
            End If
            ' An entry still Nothing compares equal to both 0 and "" under late binding, so unset
            ' keys also get these defaults. A comparison that throws, such as non-numeric text
            ' compared with 0, skips the rest of this Try.
            Try
                ' An account id of 0 is resolved by looking up a fixed ledger name in PARTY on
                ' structC.Con, not on the structY connection the setup row came from.
                If GSetupArr(GPURCHAC) = 0 Then GSetupArr(GPURCHAC) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'GST Purchase a/c'", True)
                If GSetupArr(GSALEAC) = 0 Then GSetupArr(GSALEAC) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'GST Sales a/c'", True)
                If GSetupArr(GPURCADJAC) = 0 Then GSetupArr(GPURCADJAC) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'GST Purchase adjustment a/c'", True)
                If GSetupArr(GSALEADJAC) = 0 Then GSetupArr(GSALEADJAC) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'GST Sales adjustment a/c'", True)
                If GSetupArr(GADVANCEADJSALESAC) = 0 Then GSetupArr(GADVANCEADJSALESAC) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'Advance Received Sales a/c'", True)
                If GSetupArr(GPERQVL) = 0 Then GSetupArr(GPERQVL) = 1
                If GSetupArr(GBLANKCHQNO) = "" Then GSetupArr(GBLANKCHQNO) = "N"
                If GSetupArr(GTCPROMPT) = "" Then GSetupArr(GTCPROMPT) = "Terms & Conditions :"
                If GSetupArr(GDCCLUB) = "" Then GSetupArr(GDCCLUB) = "Y"
                If GSetupArr(GPRNGDESC) = "" Then GSetupArr(GPRNGDESC) = "N"  'for GN NAME IN DESC
                If GSetupArr(GPRNGDESCGNM) = "" Then GSetupArr(GPRNGDESCGNM) = "N"
                If GSetupArr(GPINVDISCSTR) = "" Then GSetupArr(GPINVDISCSTR) = "Trade Discount"
                If GSetupArr(GSINVDISCSTR) = "" Then GSetupArr(GSINVDISCSTR) = "Trade Discount"
                If GSetupArr(GINVGRIDENTRY) = "" Then GSetupArr(GINVGRIDENTRY) = "N"
                If GSetupArr(GAGCOMMYN) = "" Then GSetupArr(GAGCOMMYN) = "N"
                If GSetupArr(GTICMPOUR) = "" Then GSetupArr(GTICMPOUR) = "Company's"
                If GSetupArr(GTIVNO) = "" Then GSetupArr(GTIVNO) = "Vehicle/LR No."
                If GSetupArr(GJOBEXPAC) = 0 Then GSetupArr(GJOBEXPAC) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'GST Job Expense a/c'", True)
                ' Falls back to the party named after the company, compared case-insensitively.
                ' The lookup at the later line with the same condition runs only if this one still
                ' left 0.
                If GSetupArr(GINTERBANKID) = 0 Then GSetupArr(GINTERBANKID) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE UCASE(NAME)='" & CompArr(CNAME).ToString.ToUpper.Trim.Replace("'", "''") & "'", True)
            Catch
            End Try
            ' Separate Try so the quotation and proforma titles still get their defaults when a
            ' comparison or lookup in the block above throws.
            Try
                If GSetupArr(GQUOTATIONTITLE) = "" Then GSetupArr(GQUOTATIONTITLE) = "QUOTATION"
                If GSetupArr(GPERFORMATITLE) = "" Then GSetupArr(GPERFORMATITLE) = "PERFORMA INVOICE"
            Catch
            End Try
            Try
                ' Goods length is never below 35, and half-lines below 1 fall back to 5.
                If GSetupArr(GGOODSLEN) < 35 Then GSetupArr(GGOODSLEN) = 35
                If GSetupArr(GHALFLINES) < 1 Then GSetupArr(GHALFLINES) = 5
                If GSetupArr(GUTAPPLI) = "" Then GSetupArr(GUTAPPLI) = "N"
                If GSetupArr(GICMPFONTS) = 0 Then GSetupArr(GICMPFONTS) = 18
                If GSetupArr(GICMPFONTN) = "" Then GSetupArr(GICMPFONTN) = "Arial"
                If GSetupArr(GICMPFONTSTYLE) = "" Then GSetupArr(GICMPFONTSTYLE) = "b  "
                If GSetupArr(GICMPCHANGE) = "" Then GSetupArr(GICMPCHANGE) = "N"
                If GSetupArr(GAGENCYOPT) = "" Then GSetupArr(GAGENCYOPT) = "N"
                If GSetupArr(GGARMYN) = "" Then GSetupArr(GGARMYN) = "N"
                If GSetupArr(GJOBWORKOPT) = "" Then GSetupArr(GJOBWORKOPT) = "N"
                If GSetupArr(GDUETITLE) = "" Then GSetupArr(GDUETITLE) = "OUTSTANDING INVOICE(S)"
                If GSetupArr(GDUEDETAIL) = "" Then GSetupArr(GDUEDETAIL) = "Please send the following outstanding payment as early as possible by Cheque/D.D./Cash/NEFT/RTGS/IMPS etc."
                If GSetupArr(GQDEDTITLE) = "" Then GSetupArr(GQDEDTITLE) = "Reduction"
                If GSetupArr(GTOURFLAG) = "" Then GSetupArr(GTOURFLAG) = "N"
                If GSetupArr(GTRANSTITLE) = "" Then GSetupArr(GTRANSTITLE) = "Transport(F1)"
                If GSetupArr(GCUSTTITLE) = "" Then GSetupArr(GCUSTTITLE) = "Details of Receiver (Billed to)"
                If GSetupArr(GSUPPTITLE) = "" Then GSetupArr(GSUPPTITLE) = "Details of Consignee (Shipped to)"
                ' Concatenating with "" turns Nothing or DBNull into "" before the test, so a null
                ' or absent ADDROPT becomes the number 0.
                If GSetupArr(GADDROPT) & "" = "" Then GSetupArr(GADDROPT) = 0
                If GSetupArr(GLPADADDR) = "" Then GSetupArr(GLPADADDR) = "N"
                If GSetupArr(GLOTDESC) = "" Then GSetupArr(GLOTDESC) = "Description" '06/08/2018
                If GSetupArr(GLPRNQTY) = "" Then GSetupArr(GLPRNQTY) = "N" '08/08/2018
                If GSetupArr(GLPRNQTYINCOL) = "" Then GSetupArr(GLPRNQTYINCOL) = "N" '08/08/2018
                If GSetupArr(GJTIOTHCHRG) = "" Then GSetupArr(GJTIOTHCHRG) = "Other Charge"
                If GSetupArr(GUPDTRTTOPARTY) = "" Then GSetupArr(GUPDTRTTOPARTY) = "N"
                If GSetupArr(GTIMODEL) = "" Then GSetupArr(GTIMODEL) = "Model"
                If GSetupArr(GTICOLOR) = "" Then GSetupArr(GTICOLOR) = "Color"
                If GSetupArr(GTIPACKAGES) = "" Then GSetupArr(GTIPACKAGES) = "Packages"
                If GSetupArr(GPRODMARGIN) = "" Then GSetupArr(GPRODMARGIN) = "N"
                If GSetupArr(GJWWORKDET) = "" Then GSetupArr(GJWWORKDET) = "N"
                If GSetupArr(GDCSTOCKIN) = "" Then GSetupArr(GDCSTOCKIN) = "N" '23/04/2019
                If GSetupArr(GTVEHINFO) = "" Then GSetupArr(GTVEHINFO) = "VEHICLE INFO." '28.07.2023
                ' Cash purchase and cash sales ids are resolved in this second fallback Try, so a
                ' failure earlier in this block leaves them unresolved.
                If GSetupArr(GCASHPURCAC) = 0 Then GSetupArr(GCASHPURCAC) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'Cash purchase a/c'", True) ' ADDNEW ITEM IN PARTY
                If GSetupArr(GINTERBANKID) = 0 Then GSetupArr(GINTERBANKID) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME='" & Replace(CStr(CompArr(CNAME)), "'", "''") & "'", False)
                If GSetupArr(GCASHSALESAC) = 0 Then GSetupArr(GCASHSALESAC) = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'Cash sales a/c'", True)
                Try
                    ' Own Try, so a comparison failure on LPADORGONLY does not stop the AGENTCOPY
                    ' assignment after it.
                    If GSetupArr(GLPADORGONLY) = "" Then GSetupArr(GLPADORGONLY) = "N"
                Catch
                End Try
                ' Set unconditionally, so it replaces any AGENTCOPY value read above whenever this
                ' block runs this far.
                GSetupArr(GAGENTCOPY) = "Y"
            Catch
            End Try
            ' The GSETUP reader stays open through all reads, defaults and PARTY lookups above,
            ' which run on structC.Con, and is released only here; an exception that reaches the
            ' outer Catch skips this call.
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)

        Catch
        End Try

        ' Runs even when the settings load above failed. The prefix file is read whole as plain
        ' text with ReadAllText, not opened through OleDb.
        Try
            ' Cleared before the file check so a missing or short file yields empty prefix and
            ' postfix, never stale ones.
            JWChalPrefix = "" : JWChalPostfix = ""
            If My.Computer.FileSystem.FileExists(COMPPATH & "\JWPrepost.mdb") = True Then
                Dim PrePostInfo As String = My.Computer.FileSystem.ReadAllText(COMPPATH & "\JWPrepost.mdb")
                ' The length test uses the untrimmed text, while Mid works on the trimmed text.
                ' Prefix is characters 51-75 and postfix is 77-101, so text of 77 characters or
                ' fewer keeps both empty.
                If PrePostInfo.Length > 77 Then
                    ' For a 101-character text the prefix is characters 51 to 75 and the postfix
                    ' 77 to 101, each trimmed; character 76 lies between them and is not used.
                    JWChalPrefix = Mid(PrePostInfo.Trim, 51, 25).Trim
                    JWChalPostfix = Mid(PrePostInfo.Trim, 77, 25).Trim
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' PVal selects the rate over the item's inward rows in SRNO order. 1 gives the
    ''' quantity-weighted average, 2 the lowest (starting from OpRate when it is above 0), 3 the
    ''' highest (including OpRate), 4 the last row's rate, and any other value PurcRate. With no
    ''' qualifying rows, OpRate is returned for every PVal. The result is returned and also written
    ''' to PrcRate, but PrcRate is left untouched when an error occurs.
    ''' </summary>
    Public Function GGPurch_Rate(ByVal PVal As Integer, ByVal GCode As Integer, ByRef PrcRate As Double, ByVal OpRate As Double, ByVal PurcRate As Double)
        ' Declared without a return type, so callers receive this Double as Object. It starts from
        ' OpRate, which is why no qualifying rows return OpRate.
        Dim ActRate As Double = 0
        Try
            Dim TotalValAmt As Double
            Dim TotalQty As Double = 0
            TotalValAmt = 0
            ActRate = OpRate
            ' Only inward rows (Type = G_IN) of this item count, read in SRNO order; that order is
            ' what makes PVal 4 return the last row's rate.
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM Ggooddet WHERE Goods = " & GCode & " AND Type = " & G_IN & " ORDER BY SRNO", structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            Dim tPModeNm As String
            Dim tPRate As Double
            While structY.Dr.Read
                tPModeNm = ""
                ' Rows linked through SLINK to a GPURCH entry whose CNCLFLG is "Y" are left out of
                ' every calculation.
                If structY.Dr("SLINK") > 0 Then
                    tPModeNm = GetValue(structY.Con, "SELECT CNCLFLG FROM [GPURCH] WHERE SRNO = " & structY.Dr("SLINK"), True)
                End If
                If tPModeNm <> "Y" Then
                    tPRate = structY.Dr("Rate")
                    ' Reads GSetupArr, so SetGSetup must have run; an unset GJOBRATE slot compares
                    ' unequal to "Y" and the normal Rate is used.
                    If GSetupArr(GJOBRATE) = "Y" Then
                        ' JGRATE replaces Rate only when job-rate mode is on and JGRATE is
                        ' positive, so a zero JGRATE keeps the normal rate.
                        If structY.Dr("JGRATE") > 0 Then
                            tPRate = structY.Dr("JGRATE")
                        End If
                    End If
                    Select Case PVal
                        Case 1
                            ' Case 1 only accumulates here; the average is formed after the loop,
                            ' once the reader is released.
                            TotalQty = TotalQty + structY.Dr("Qty")
                            TotalValAmt = TotalValAmt + (structY.Dr("Qty") * tPRate)
                        Case 2
                            ' An OpRate of 0 or less means no starting value, so the first row's
                            ' rate begins the minimum.
                            If ActRate > 0 Then

                                ' With OpRate 0 and rows at 8, 6 and 9 the minimum goes 8, then 6,
                                ' and stays 6.
                                ActRate = Math.Min(ActRate, tPRate)
                            Else
                                ActRate = tPRate
                            End If
                        Case 3
                            ' Math.Max includes OpRate even when it is 0, so with OpRate 5 and
                            ' rows at 4 and 7 the result is 7, and with rows at 3 and 4 it stays
                            ' 5.
                            ActRate = Math.Max(ActRate, tPRate)
                        Case 4
                            ActRate = tPRate
                        Case Else
                            ActRate = PurcRate
                    End Select
                End If
            End While
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
            If PVal = 1 Then
                If TotalQty <> 0 Then
                    ' Example: 10 at 5.00 and 30 at 7.00 give (50 + 210) / 40 = 6.50. A zero total
                    ' quantity keeps OpRate, which avoids dividing by zero.
                    ActRate = Math.Round((TotalValAmt / TotalQty), 2)
                End If
            End If
            ' Written only on success, after averaging, so the ByRef argument and the return value
            ' agree.
            PrcRate = ActRate

        Catch
            ' On an error the function still returns ActRate as it stood; with PVal 1 that is
            ' OpRate, because the average is only formed after the loop.
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return ActRate

    End Function

    ''' <summary>
    ''' Adds Qty to or subtracts it from one movement column of the Gsubgoods row, then recomputes
    ''' that item's balances. Flag = ADDITION adds and any other value subtracts. FldType 3 to 13
    ''' picks the column. Without FldType, IOflag = G_IN picks Purchase and anything else picks
    ''' Sale. An unknown FldType or a missing row changes nothing and still returns True. Any
    ''' exception returns False.
    ''' </summary>
    Function UpDtGGOODMast(ByVal GCode As Integer, ByVal Qty As Double, ByVal Flag As Integer, ByVal IOflag As Integer, Optional ByVal FldType As Object = Nothing) As Boolean
        ' Declared outside the Try so the Catch can release whatever was opened.
        Dim tCmd As OleDb.OleDbCommand = Nothing, tDr As OleDb.OleDbDataReader = Nothing
        Try
            tCmd = New OleDb.OleDbCommand("SELECT * FROM Gsubgoods WHERE SRNO = " & GCode, structY.Con)
            tDr = tCmd.ExecuteReader
            ' Read is called before HasRows is checked; the row's columns are only read inside the
            ' branch.
            tDr.Read()
            If tDr.HasRows Then
                Dim FldName As String = ""
                Dim RetQty As Double = 0
                ' Passing FldType 0 is not the same as omitting it: 0 is not Nothing, matches no
                ' case and writes nothing. Values 1 and 2 likewise match no case.
                If Not IsNothing(FldType) Then
                    Select Case FldType
                        Case 3  'Open bal
                            FldName = "OpBal"
                        Case 4  'Sale Ret
                            FldName = "Sret"
                        Case 5  'Purc Ret
                            FldName = "PRet"
                        Case 6  'JobWork_In
                            FldName = "JWIN"
                        Case 7  'JobWork_Out
                            FldName = "JWOUT"
                        Case 8  'Chalan In
                            FldName = "CHIN"
                        Case 9  'Chalan Out
                            FldName = "CHOUT"
                        Case 10 'Production
                            FldName = "PROD"
                        Case 11 'Consumption
                            FldName = "CONS"
                        Case 12 'OthIn
                            FldName = "OTIN"
                        Case 13 'OthOut
                            FldName = "OTOUT"
                    End Select
                Else
                    If IOflag = G_IN Then
                        FldName = "Purchase"
                    Else
                        FldName = "Sale"
                    End If
                End If
                If FldName.Trim <> "" Then
                    ' Read-modify-write: the new value comes from the figure read above, not from
                    ' an increment in SQL, so a change written between the read and this update is
                    ' overwritten.
                    RetQty = tDr(FldName) + IIf(Flag = ADDITION, Qty, -Qty)
                    DBQuery(structY.Con, "UPDATE Gsubgoods SET " & FldName & " = " & RetQty & " WHERE SRNO = " & GCode, True, True, "")
                    'Update balance value field 
                    Call UpdtGSubGoodsBalVal(GCode)
                End If
            End If
            DisposeCmd(tCmd, tDr, Nothing)
        Catch
            DisposeCmd(tCmd, tDr, Nothing)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' GoodsId 0 recomputes every row of GSUBGOODS; otherwise only that item. No Return statement
    ''' is reached, so the result is always False.
    ''' </summary>
    Function UpdtGSubGoodsBalVal(Optional ByVal GoodsId As Integer = 0) As Boolean
        Dim CurBalQty As Double
        Dim RCurOpVal As Double
        Dim RCurBalVal As Double
        Dim RCurSaVal As Double
        ' GoodsId 0 drops the WHERE clause. This reader is opened outside any Try, so a failure
        ' here reaches the caller.
        Dim tCmd As New OleDb.OleDbCommand("SELECT * FROM GSUBGOODS" & IIf(GoodsId = 0, "", " WHERE SRNO = " & GoodsId), structY.Con)
        Dim tDr As OleDb.OleDbDataReader = tCmd.ExecuteReader
        While tDr.Read
            ' A failure on one row skips only that row's update; the loop goes on to the next row.
            Try
                ' Opening value is quantity times rate, rounded to 2 places: OPBAL 12 with OPRATE
                ' 2.5 gives 30.00.
                RCurOpVal = Math.Round(tDr.Item("OPBAL") * tDr.Item("OPRATE"), 2)
                ' Inward columns (OPBAL, PURCHASE, SRET, JWIN, CHIN, PROD) minus outward columns
                ' (SALE, PRET, JWOUT, CHOUT, CONS). Example: OPBAL 10 + PURCHASE 5 - SALE 3 = 12,
                ' and with PURRATE 4.50 CURBALVAL is 54.00.
                CurBalQty = (tDr.Item("OPBAL") + tDr.Item("PURCHASE") + tDr.Item("SRET") + tDr.Item("JWIN") + tDr.Item("CHIN") + tDr.Item("PROD")) - (tDr.Item("SALE") + tDr.Item("PRET") + tDr.Item("JWOUT") + tDr.Item("CHOUT") + tDr.Item("CONS"))
                Try
                    ' Kept in its own Try so a table without OTIN or OTOUT still gets the balance
                    ' without them.
                    CurBalQty = CurBalQty + (tDr.Item("OTIN") - tDr.Item("OTOUT"))
                Catch
                End Try
                RCurBalVal = Math.Round(CurBalQty * tDr.Item("PURRATE"), 2)
                ' Sale value uses CURSALE the same way: a balance of 12 at 6.00 gives 72.00.
                RCurSaVal = Math.Round(CurBalQty * tDr.Item("CURSALE"), 2)
                ' One UPDATE per row, issued while the reader is still reading GSUBGOODS; a
                ' failure in any of the reads above leaves that row's stored balances as they
                ' were.
                DBQuery(structY.Con, "UPDATE GSubGoods SET [CURBALQTY] = " & CurBalQty & ",[CUROPVAL] = " & RCurOpVal & ",[CURBALVAL] = " & RCurBalVal & ",[CURSAVAL] = " & RCurSaVal & " WHERE [SRNO] = " & tDr.Item("SRNO"), True, True, "")
            Catch
            End Try
            Try 'Garment quantity
                ' Garment sizes are recomputed only when SetGSetup has loaded GGARMYN as "Y", and
                ' this runs even if the row's main balance update failed.
                If GSetupArr(GGARMYN) = "Y" Then
                    Dim TmpCurBalQty As Double = 0
                    For GQI As Integer = 1 To 10
                        ' Per size n: GQnCL = GQnOP + GQnP - GQnS. When the PD, OI, SR, CN, OO and
                        ' PR columns all exist, these are added or subtracted too. If any is
                        ' missing, the basic figure is written.
                        TmpCurBalQty = (tDr.Item("GQ" & GQI & "OP") + tDr.Item("GQ" & GQI & "P")) - (tDr.Item("GQ" & GQI & "S"))
                        Try
                            TmpCurBalQty = TmpCurBalQty + tDr.Item("GQ" & GQI & "PD") + tDr.Item("GQ" & GQI & "OI") + tDr.Item("GQ" & GQI & "SR") - tDr.Item("GQ" & GQI & "CN") - tDr.Item("GQ" & GQI & "OO") - tDr.Item("GQ" & GQI & "PR")
                        Catch
                        End Try
                        ' For example GQ1OP 4, GQ1P 6 and GQ1S 3 give GQ1CL 7 when the extra
                        ' columns are absent. A missing GQnOP, GQnP or GQnS column throws outside
                        ' the inner Try, which ends the sizes for this row.
                        DBQuery(structY.Con, "UPDATE GSubGoods SET GQ" & GQI & "CL = " & TmpCurBalQty & " WHERE [SRNO] = " & tDr.Item("SRNO"), False, True, "")
                    Next
                End If
            Catch
            End Try
        End While
        DisposeCmd(tCmd, tDr, Nothing)
    End Function

    ''' <summary>
    ''' Unset StateCode or StateArr arrays, or a StateArr shorter than StateCode, raise inside the
    ''' Try and also give "".
    ''' </summary>
    Function GetStateFromCode(ByVal xStateCd As String) As String
        Dim StateNm As String = ""
        Try
            Dim tSerIdx As Integer = 0
            ' Exact, case-sensitive match in the StateCode array. StateArr must hold the state
            ' name at the same index. An unknown code returns "".
            tSerIdx = Array.IndexOf(StateCode, xStateCd)
            If tSerIdx > -1 Then
                StateNm = StateArr(tSerIdx)
            End If
        Catch
        End Try
        Return StateNm
    End Function

    ''' <summary>
    ''' Builds the help box's field, width and header arrays in display-position order from entries
    ''' shaped {field, position, visible, header, width}. Hidden entries and positions of 0 or less
    ''' are left out. Two entries with the same position keep the later one.
    ''' </summary>
    Public Sub SetHelpColumnSequence(ByVal xTxtHelp As MyHelpBox, ByVal xSetupArr As ArrayList)
        Try
            Dim PrevIdx As Integer = 0, i As Integer = 0
            ' Each array starts with one slot and grows to the highest position in use.
            Dim tHelpFName(0) As String, tHelpFSize(0) As Integer, tHelpFHeadText(0) As String
            Dim tSerIndx As Integer = 0, EndIdx As Integer = 0, CurIdx As Integer = 0, CurMin As Integer

            For i = 0 To xSetupArr.Count - 1
                ' Visibility and position arrive as text from the String arrays and are converted
                ' here by late binding; a value that cannot convert ends the whole call in the
                ' Catch, and the help box keeps its previous arrays.
                If xSetupArr(i)(2) Then
                    ' Positions are 1-based in the setup lists: position 3 fills slot 2.
                    tSerIndx = xSetupArr(i)(1) - 1
                    If tSerIndx > -1 Then
                        If tSerIndx >= PrevIdx Then
                            ' The arrays only grow, to the highest position seen so far. Lower
                            ' positions fill slots already allocated.
                            ReDim Preserve tHelpFName(tSerIndx), tHelpFSize(tSerIndx), tHelpFHeadText(tSerIndx)
                        End If
                        tHelpFName(tSerIndx) = xSetupArr(i)(0)
                        tHelpFSize(tSerIndx) = xSetupArr(i)(4)
                        tHelpFHeadText(tSerIndx) = xSetupArr(i)(3)
                        PrevIdx = tHelpFHeadText.Length - 1
                    End If
                End If
            Next

            CurMin = 0
            i = tHelpFName.Length
            ' Walks from the end and closes empty slots left by unused positions. Visible columns
            ' keep their relative order, and the arrays shrink to the filled count.
            While i > 0
                ' With the default party layout the filled slots are 0 to 4 and 8 to 9, and 5 to 7
                ' are empty. Each empty slot found from the end has the following entries shifted
                ' down one place and the arrays shortened by one, so three passes leave seven
                ' entries: PARTYNM, PARTYPTY, GSTNO, CLBAL, PAREA, TYPE and SRNO.
                If IsNothing(tHelpFName(i - 1)) Then
                    For j As Integer = CurMin - 1 To tHelpFName.Length - 1
                        tHelpFName(i - 1) = tHelpFName(j)
                        tHelpFSize(i - 1) = tHelpFSize(j)
                        tHelpFHeadText(i - 1) = tHelpFHeadText(j)
                        i = i + 1
                    Next
                    ReDim Preserve tHelpFName(CurMin - 1)
                    ReDim Preserve tHelpFSize(CurMin - 1)
                    ReDim Preserve tHelpFHeadText(CurMin - 1)
                    i = tHelpFName.Length
                End If
                CurMin = i
                i = i - 1
            End While

            For CurIdx = 0 To tHelpFSize.Length - 1
                ' Setting widths are in tens of units. For example, width 15 with DGCELLWIDTHRATIO
                ' 1 gives 150.
                tHelpFSize(CurIdx) = CInt(tHelpFSize(CurIdx) * 10 * DGCELLWIDTHRATIO)
            Next
            ' The help box receives the arrays only after every step succeeds, so any failure
            ' above leaves its previous field list in place.
            xTxtHelp.DbFieldNames = tHelpFName
            xTxtHelp.DbFieldWidth = tHelpFSize
            xTxtHelp.DbGridHeadText = tHelpFHeadText
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Signed day count from SmDt to BigDt, negative when BigDt is earlier. Dates need at least 10
    ''' characters, or 8 when SaveFrmtFlg is True. Shorter, blank or non-numeric dates give 0.
    ''' </summary>
    Public Function MyGetDayDiff(ByVal SmDt As String, ByVal BigDt As String, Optional ByVal SaveFrmtFlg As Boolean = False) As Integer
        ' Starts at 0, which is also the result for dates that fail the length, blank or numeric
        ' checks.
        Dim TmpDayDiff As Integer = 0
        Try
            ' Only lengths are checked here; the date layout itself is left to IsBlankDate and
            ' GetDayMonYear.
            If (SaveFrmtFlg = False And SmDt.Length >= 10 And BigDt.Length >= 10) Or (SaveFrmtFlg = True And SmDt.Length >= 8 And BigDt.Length >= 8) Then
                If ToolModule.IsBlankDate(SmDt, True) = True Or ToolModule.IsBlankDate(BigDt, True) = True Then Return 0

                Dim st() As Integer
                Dim en() As Integer
                st = GetDayMonYear(SmDt, SaveFrmtFlg)
                en = GetDayMonYear(BigDt, SaveFrmtFlg)

                ' GetDayMonYear's result is used as day, month and year, in that order.
                Dim tSmdy As String = st(0)
                Dim tSmdm As String = st(1)
                Dim tSmdyr As String = st(2)
                Dim tBigdy As String = en(0)
                Dim tBigdm As String = en(1)
                Dim tBigdyr As String = en(2)

                If IsNumeric(tSmdy) And IsNumeric(tSmdm) And IsNumeric(tSmdyr) And IsNumeric(tBigdy) And IsNumeric(tBigdm) And IsNumeric(tBigdyr) Then
                    ' Two month-length tables differing only in February, 28 or 29 days; tmg
                    ' points at one of them for the year being walked.
                    Dim mg() As Integer = New Integer() {31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
                    Dim mgl() As Integer = New Integer() {31, 29, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
                    Dim tmg() As Integer = New Integer(11) {}
                    Dim i As Integer = 0
                    Dim tyearthan As Boolean = False

                    ' Years are compared as text; equal text means the same-year branch handles
                    ' the case and returns.
                    If tSmdyr = tBigdyr Then
                        tyearthan = True
                    End If

                    ' Within one year, the month table is chosen by the start year.
                    If Date.IsLeapYear(tSmdyr) Then
                        tmg = mgl
                    Else
                        tmg = mg
                    End If
                    If tyearthan Then
                        If Val(tSmdm) = Val(tBigdm) Then
                            ' Same month: plain day difference, for example 5 to 20 gives 15.
                            TmpDayDiff += (tBigdy - tSmdy)
                            Return TmpDayDiff
                        ElseIf Val(tSmdm) < Val(tBigdm) Then
                            ' Later month in the same year: the rest of the start month, then
                            ' whole months between, then the end day. For 10 Jan to 5 Mar in a
                            ' non-leap year this is (31 - 10) + 28 + 5 = 54.
                            TmpDayDiff += tmg(tSmdm - 1) - tSmdy
                            tSmdm = tSmdm + 1
                            ' Whole months are added up to but not including the end month, which
                            ' contributes only its day number.
                            While Val(tSmdm) < 12 And Val(tSmdm) <> Val(tBigdm)
                                TmpDayDiff += tmg(tSmdm - 1)
                                tSmdm = tSmdm + 1
                            End While
                            TmpDayDiff += tBigdy
                        Else
                            ' Mirror of the forward case. 5 Mar to 10 Jan in a non-leap year gives
                            ' -(21 + 28 + 5) = -54.
                            TmpDayDiff -= (tmg(tBigdm - 1) - tBigdy)
                            tSmdm = tSmdm - 1
                            While (Val(tSmdm) > 0 And Val(tSmdm) <> Val(tBigdm))
                                TmpDayDiff -= tmg(tSmdm - 1)
                                tSmdm = tSmdm - 1
                            End While
                            TmpDayDiff -= tSmdy
                        End If
                        Return TmpDayDiff
                    End If

                    ' This is a text comparison, which orders years correctly when both have the
                    ' same number of digits.
                    If tSmdyr < tBigdyr Then
                        ' The loop visits the start year (rest of that year), each whole year
                        ' between (366 when divisible by 4, otherwise 365), and the end year (days
                        ' up to the end date). Example: 20 Dec 2021 to 10 Jan 2022 gives 11 + 10 =
                        ' 21.
                        For i = tSmdyr To tBigdyr
                            ' For a start on 10 Jan and an end on 5 Feb two years later, with no
                            ' leap year involved, the start year adds 21 + 334 = 355, the middle
                            ' year 365 and the end year 31 + 5 = 36, giving 756.
                            If Not (i = tSmdyr) And Not (i = tBigdyr) Then
                                TmpDayDiff += IIf(i Mod 4 = 0, 366, 365)
                            Else
                                If i <> tBigdyr Then
                                    TmpDayDiff += tmg(tSmdm - 1) - tSmdy
                                    tSmdm = tSmdm + 1
                                    While (Val(tSmdm) < 13)
                                        TmpDayDiff += tmg(tSmdm - 1)
                                        tSmdm = tSmdm + 1
                                    End While
                                End If
                                If i = tBigdyr Then
                                    ' The month table is switched to the end year's before its
                                    ' months are added.
                                    If Date.IsLeapYear(tBigdyr) Then
                                        tmg = mgl
                                    Else
                                        tmg = mg
                                    End If
                                    ' Counting restarts at January of the end year: full months
                                    ' before BigDt's month, then its day number.
                                    tSmdm = 1
                                    While (Val(tSmdm) < Val(tBigdm))
                                        TmpDayDiff += tmg(tSmdm - 1)
                                        tSmdm = tSmdm + 1
                                    End While
                                    TmpDayDiff += Val(tBigdy)
                                End If
                            End If
                        Next
                    ElseIf tSmdyr > tBigdyr Then
                        ' Same walk with the roles swapped: BigDt's year supplies the rest-of-year
                        ' part and SmDt's year the part up to SmDt, with tBigdm reused as the
                        ' month counter.
                        For i = tBigdyr To tSmdyr
                            If Not (i = tSmdyr) And Not (i = tBigdyr) Then
                                TmpDayDiff += IIf(i Mod 4 = 0, 366, 365)
                            Else
                                If i <> tSmdyr Then
                                    TmpDayDiff += tmg(tBigdm - 1) - tBigdy
                                    tBigdm = tBigdm + 1
                                    While (Val(tBigdm) < 13)
                                        TmpDayDiff += tmg(tBigdm - 1)
                                        tBigdm = tBigdm + 1
                                    End While
                                End If

                                If i = tSmdyr Then
                                    If Date.IsLeapYear(tSmdyr) Then
                                        tmg = mgl
                                    Else
                                        tmg = mg
                                    End If
                                    tBigdm = 1
                                    While (Val(tBigdm) < Val(tSmdm))
                                        TmpDayDiff += tmg(tBigdm - 1)
                                        tBigdm = tBigdm + 1
                                    End While
                                    TmpDayDiff += Val(tSmdy)
                                End If
                            End If
                        Next
                        ' The reversed-year case is counted from BigDt forward, then negated.
                        TmpDayDiff = -TmpDayDiff
                    End If
                End If
            End If
        Catch
            ' Any exception shows this message and returns the count reached so far.
            MsgBox("Date Structure Problem !", MsgBoxStyle.Critical, "VALRILIO")
        End Try
        Return TmpDayDiff
    End Function

    ''' <summary>
    ''' QArr(k) applies to size k + 1, adjusting column "GQ" &amp; (k + 1) &amp; UpdtFld. For
    ''' example, UpdtFld "P" with {2, 0, 1} adds 2 to GQ1P, 0 to GQ2P and 1 to GQ3P. Every entry is
    ''' written, zeros included. If a column is missing, False is returned and the sizes already
    ''' written stay changed. A blank UpdtFld or a missing row changes nothing.
    ''' </summary>
    Public Function UpDtGGOODMastGarment(ByVal GCode As Integer, ByVal QArr() As Double, ByVal Flag As Integer, ByVal UpdtFld As String) As Boolean
        Dim tCmd As OleDb.OleDbCommand = Nothing, tDr As OleDb.OleDbDataReader = Nothing
        Try
            tCmd = New OleDb.OleDbCommand("SELECT * FROM Gsubgoods WHERE SRNO = " & GCode, structY.Con)
            tDr = tCmd.ExecuteReader
            tDr.Read()
            If tDr.HasRows Then
                Dim RetQty As Double = 0
                If UpdtFld.Trim <> "" Then
                    ' Example with a Flag other than ADDITION: UpdtFld "S" and QArr {0, 2} leave
                    ' GQ1S unchanged and lower GQ2S from 5 to 3.
                    For XLCount As Integer = 0 To QArr.Length - 1
                        RetQty = tDr("GQ" & XLCount + 1 & UpdtFld) + IIf(Flag = ADDITION, QArr(XLCount), -QArr(XLCount))
                        DBQuery(structY.Con, "UPDATE Gsubgoods SET GQ" & XLCount + 1 & UpdtFld & " = " & RetQty & " WHERE SRNO = " & GCode, True, True, "")
                    Next
                    ' Balances, including the per-size GQnCL columns when GGARMYN is "Y", are
                    ' recomputed once after all sizes are written.
                    Call UpdtGSubGoodsBalVal(GCode)
                End If
            End If
            DisposeCmd(tCmd, tDr, Nothing)
        Catch
            DisposeCmd(tCmd, tDr, Nothing)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Reads the previous year's database in the folder CurrYear - 1 under GCOMPPATH. Returns the
    ''' RATE of the highest-SRNO GGooddet row for the item with FLAG BILL_OUT (or xGType when it is
    ''' not 0), limited to xPartyid when it is above 0. Returns 0 when the file is absent, no row
    ''' matches, or any step fails.
    ''' </summary>
    Public Function GetPrevYrInvGoodsRate(ByVal xGoodsId As Integer, Optional ByVal xPartyid As Integer = 0, Optional ByVal xGType As Integer = 0) As Double
        Dim RetIRate As Double = 0
        Try
            ' Only the year folder one below CurrYear is tried; older years are not searched.
            If My.Computer.FileSystem.FileExists(GCOMPPATH & "\" & CurrYear - 1 & "\ACCYEAR.mdb") = True Then
                Dim tSerNo As Integer = 0
                ' A separate connection is opened on the previous year's file with the same
                ' password variable used for the current data, so structY is left untouched.
                Dim tModIcur As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GCOMPPATH & "\" & CurrYear - 1 & "\ACCYEAR.MDB;Jet OLEDB:Database Password=" & MstrPswd & ";")
                tModIcur.Open()
                ' The latest matching row is taken as the highest SRNO, and Val turns a missing
                ' result into 0.
                tSerNo = Val(GetValue(tModIcur, "SELECT MAX(SRNO) FROM GGooddet WHERE FLAG = " & IIf(xGType = 0, BILL_OUT, xGType) & " AND GOODS = " & xGoodsId & IIf(xPartyid > 0, " AND PARTY = " & xPartyid, ""), True))
                RetIRate = Val(GetValue(tModIcur, "SELECT RATE FROM GGooddet WHERE SRNO = " & tSerNo, False))
                tModIcur.Close()
            End If
        Catch
        End Try
        Return RetIRate
    End Function
End Module
End Namespace
