' Runs the import jobs of the GST online tool on a temporary SQLite .mdb made through the OleDb
' replacement, as olgst.exe does after its start.
Public Class ImportTests
    Implements IDisposable

    ' Every column the import modules write; each test table takes them all.
    Private Const COLUMNS As String =
        "FRMFLAG NUMBER,MF NUMBER,SF NUMBER,CMONTH NUMBER,TABID NUMBER,T1 TEXT,T2 TEXT,T3 TEXT,T4 TEXT," &
        "T5 TEXT,D1 TEXT,D2 NUMBER,D3 NUMBER,D4 NUMBER,D5 NUMBER,N1 NUMBER,N2 NUMBER,N3 NUMBER,N4 NUMBER," &
        "N5 NUMBER,N6 NUMBER,N7 NUMBER,N8 NUMBER,N9 NUMBER,N10 NUMBER,N11 NUMBER,N12 NUMBER,N13 NUMBER," &
        "N14 NUMBER,N15 NUMBER,LBLTITLE TEXT,ISAMEND NUMBER,EIRN TEXT,EIRNDATE NUMBER,EIRNDTD TEXT," &
        "ESRCTY TEXT,FINYEAR NUMBER,AMREFID NUMBER,NXTYEARAMNDFLAG NUMBER,CLAIMMONTH NUMBER," &
        "IMPORTFLAG NUMBER,INVTYPE TEXT,NILRATED NUMBER,EXEMPTED NUMBER,NONGST NUMBER,GST NUMBER,INVLBL TEXT," &
        "GSTPAY TEXT,ASSFLAG NUMBER,INVDATE NUMBER,INVDATESTR TEXT,INVNO TEXT,INVTITLE TEXT,POS TEXT," &
        "ISGDETAIL NUMBER,CATEGORY TEXT,ECOMMNAME TEXT,ECOMMGSTIN TEXT,BILLNO TEXT,SPORTNO TEXT," &
        "CMONTHSTR TEXT,INVMONTH NUMBER,OMONTH NUMBER,OFINYEAR NUMBER,OMONTHSTR TEXT,OFINYEARSTR TEXT," &
        "PARTYID TEXT,PGSTIN TEXT,PSTATE TEXT,PSTATECODE NUMBER,PNAME TEXT,CNAME TEXT,CONSID NUMBER," &
        "CGSTIN TEXT,CSTATE TEXT,CSTATECODE NUMBER,DIFFRATE NUMBER,ISREVCHARGE NUMBER,CHECKSUM TEXT," &
        "JSONFLAG NUMBER,SAVEFLAG TEXT,GSTYPE TEXT,GSID NUMBER,AUTOCAL NUMBER,GSNAME TEXT,GSCODE TEXT," &
        "QTY NUMBER,UNIT TEXT,RATE NUMBER,GSVAL NUMBER,NETVAL NUMBER,GSTRATE NUMBER,TGSVAL NUMBER," &
        "IRATE NUMBER,IAMT NUMBER,CRATE NUMBER,CAMT NUMBER,SRATE NUMBER,SAMT NUMBER,CERATE NUMBER," &
        "CEAMT NUMBER,ITEMNO TEXT,GSCOUNT NUMBER,GOODSVAL NUMBER,TOTALSGST NUMBER,TOTALCGST NUMBER," &
        "TOTALIGST NUMBER,TOTALCESS NUMBER,TOTALVAL NUMBER,INVTOTALVAL NUMBER,TADDVAL NUMBER,FINYEARSTR TEXT," &
        "OINVDATE NUMBER,OINVDATESTR TEXT,OINVNO TEXT,G1MARKIFF TEXT,GSTR1IFF TEXT,CFS TEXT,CFLAG TEXT," &
        "UPDBY TEXT,OPD TEXT,BWFLAG NUMBER,ASSID NUMBER,ASSTYPE NUMBER,RETFLAG TEXT,GRETSTATUS1 TEXT," &
        "ARN1 TEXT,D1STR TEXT,OUTTYPE TEXT,OCDDATE NUMBER,OCDDATESTR TEXT,OCDNO TEXT,CDTYPE TEXT,REASON TEXT," &
        "STYPE TEXT,INOUTTYPE TEXT,INVAUTO NUMBER,OCDMONTH NUMBER,ISPREGST NUMBER,NOTEID NUMBER,DCVAL NUMBER," &
        "TDCVAL NUMBER,DCCOUNT NUMBER,TVAL NUMBER,RETMONTH NUMBER,FLAG NUMBER,OUTTOTAL NUMBER," &
        "INURTOTAL NUMBER,REVTOTAL NUMBER,DEBITTOTAL NUMBER,CREDITTOTAL NUMBER,RECEIPTTOTAL NUMBER," &
        "PAYMENTTOTAL NUMBER,REFUNDTOTAL NUMBER,CWORKTOTAL NUMBER,CAPPRTOTAL NUMBER,CLIQUTOTAL NUMBER," &
        "COTHERTOTAL NUMBER,OUTSRNOFROM TEXT,OUTSRNOTO TEXT,OUTCANCEL NUMBER,OUTNETISSUE NUMBER," &
        "INURSRNOFROM TEXT,INURSRNOTO TEXT,INURCANCEL NUMBER,INURNETISSUE NUMBER,REVSRNOFROM TEXT," &
        "REVSRNOTO TEXT,REVCANCEL NUMBER,REVNETISSUE NUMBER,DEBITSRNOFROM TEXT,DEBITSRNOTO TEXT," &
        "DEBITCANCEL NUMBER,DEBITNETISSUE NUMBER,CREDITSRNOFROM TEXT,CREDITSRNOTO TEXT,CREDITCANCEL NUMBER," &
        "CREDITNETISSUE NUMBER,RECEIPTSRNOFROM TEXT,RECEIPTSRNOTO TEXT,RECEIPTCANCEL NUMBER," &
        "RECEIPTNETISSUE NUMBER,PAYMENTSRNOFROM TEXT,PAYMENTSRNOTO TEXT,PAYMENTCANCEL NUMBER," &
        "PAYMENTNETISSUE NUMBER,REFUNDSRNOFROM TEXT,REFUNDSRNOTO TEXT,REFUNDCANCEL NUMBER," &
        "REFUNDNETISSUE NUMBER,CWORKSRNOFROM TEXT,CWORKSRNOTO TEXT,CWORKCANCEL NUMBER,CWORKNETISSUE NUMBER," &
        "CAPPRSRNOFROM TEXT,CAPPRSRNOTO TEXT,CAPPRCANCEL NUMBER,CAPPRNETISSUE NUMBER,CLIQUSRNOFROM TEXT," &
        "CLIQUSRNOTO TEXT,CLIQUCANCEL NUMBER,CLIQUNETISSUE NUMBER,COTHERSRNOFROM TEXT,COTHERSRNOTO TEXT," &
        "COTHERCANCEL NUMBER,COTHERNETISSUE NUMBER,DESCR TEXT,C1 TEXT,C2 TEXT,C3 TEXT,A1 NUMBER,A2 NUMBER," &
        "A3 NUMBER,A4 NUMBER,A5 NUMBER,A6 NUMBER,A7 NUMBER,BILLDATE NUMBER,BILLDATESTR TEXT,REMARKS TEXT," &
        "ISITC TEXT,TAIGST NUMBER,TACGST NUMBER,TASGST NUMBER,TACESS NUMBER,REFCDID NUMBER,RECONFLAG TEXT," &
        "CHK NUMBER,ELIGIBLE TEXT,REFNOTEID NUMBER,GENINVFLAG NUMBER,OCDTYPE TEXT,MERCHID TEXT," &
        "REVIGST NUMBER,REVCGST NUMBER,REVSGST NUMBER,REVCESS NUMBER,RECREASON TEXT,REFINVID NUMBER," &
        "INVOICEID NUMBER,DISCOUNT NUMBER,ADD1 NUMBER,LESS1 NUMBER,TLESSVAL NUMBER,GSTFLAG NUMBER," &
        "AVAILYNFLAG NUMBER,AVAILPARTFLAG TEXT,BILLTYPE TEXT,SUPPLYTYPE TEXT,REVCHARGE TEXT,REFBILLID NUMBER," &
        "FILERETURNDT NUMBER,FILERETURNDTSTR TEXT,FILERETURNPERIOD TEXT,CREDITTAKENSTATUS TEXT,OBILLNO TEXT," &
        "OBILLDATE NUMBER,OBILLDATESTR TEXT,OISDNO TEXT,OISDDATE NUMBER,OISDDATESTR TEXT,ICEDATE NUMBER," &
        "ICEDATESTR TEXT,PORTCODE TEXT,LNAME TEXT,GSTIN TEXT,PAN TEXT,STATUS NUMBER,STATUSTEXT TEXT," &
        "ISCOMP TEXT,TRADENAME TEXT,NAME TEXT,BATYPE TEXT,BTYPE TEXT,BTYPEOTHER TEXT,SWTEXT TEXT," &
        "CJURISDICTION TEXT,COMPOSITION NUMBER,STATE TEXT,ANAME TEXT,AGSTIN TEXT,ASTATUS TEXT,APERSON NUMBER," &
        "ISOTHER NUMBER,FNAME TEXT,MNAME TEXT,FFNAME TEXT,FMNAME TEXT,FLNAME TEXT,FANAME TEXT,MOBILE TEXT," &
        "EMAIL TEXT,REMAIL TEXT,RMOBILE TEXT,PTYPE TEXT,BFNO TEXT,FLOORNO TEXT,BNAME TEXT,AREA TEXT," &
        "VILLAGE TEXT,CITY TEXT,COUNTRY TEXT,PIN TEXT,RAREA TEXT,RCITY TEXT,RSTATE TEXT,GSTNO TEXT," &
        "AMENDEDPERIOD TEXT,G1DATESTR TEXT,G1PERIOD TEXT,G3BFILEDSTATUS TEXT,INVTABID NUMBER,A8 NUMBER," &
        "A9 NUMBER,A10 NUMBER,MAINMFID NUMBER,CONID NUMBER,GST9TYPE NUMBER,ASSTYPESTR TEXT,PARTFLAG NUMBER," &
        "DISPLAYID NUMBER,ASCTPERSON NUMBER" &
        ",TABTYPE NUMBER,RECNO NUMBER,RECDATA TEXT"

    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "olgst" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Bar As New ProgressBar, Bar1 As New ProgressBar, Lbl As New Label, LblCnt As New Label

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
        ASSUPDTPATH = WorkDir
        AssId = 7 : CurrYear = 2021 : AssRetPeriod = "M" : AssTypeFlag = 1
        StructM = OpenDb("ACCYEAR.mdb", "SAINVMAST", "SAINVDATA", "Recepient", "Supplier", "GSTR2BMAST", "IMPUINVMAST", "IMPUINVDATA", "GSTR9", "COMMONSUMMARY", "IM2BMAST", "IM2BDATA", "IM2BNOTEMAST", "IM2BNOTEDATA", "GSTOLDATA", "ASSMASTER", "AKEYPERSON", "APRIMISES", "GRETURN")
        StructY = OpenDb("GSMASTERS.MDB", "ASSESSEE", "AMASTER", "GRETURN")
        StructMGst = StructY
    End Sub

    Private Function OpenDb(ByVal DbName As String, ByVal ParamArray Tables() As String) As MDBTool.MyDatabase
        Dim Db As New MDBTool.MyDatabase
        File.WriteAllBytes(Path.Combine(WorkDir, DbName), New Byte() {})
        Db.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path.Combine(WorkDir, DbName))
        For Each Tb As String In Tables
            Assert.True(MDBTool.DBQuery(Db.Con, "CREATE TABLE " & Tb & " (" & COLUMNS & ")", False))
        Next
        Return Db
    End Function

    Private Function JsonFile(ByVal Name As String, ByVal Json As String) As String
        Dim F As String = Path.Combine(WorkDir, Name)
        File.WriteAllText(F, Json.Replace("'", Chr(34)))
        Return F
    End Function

    Private Function Value(ByVal Sql As String) As String
        Return MDBTool.GetValue(StructM.Con, Sql, False).ToString
    End Function

    ' Runs Job while a listener on GSTPortalUrl plays the portal: each request gets the answer whose
    ' key ends its path, else nothing.
    Private Sub WithPortal(ByVal Answers As Dictionary(Of String, String), ByVal Job As Action)
        Dim Portal As New System.Net.HttpListener
        Portal.Prefixes.Add(System.Configuration.ConfigurationManager.AppSettings("GSTPortalUrl") & "/")
        Portal.Start()
        Dim Server As New System.Threading.Thread(
            Sub()
                Try
                    Do
                        Dim Ctx As System.Net.HttpListenerContext = Portal.GetContext
                        Dim Key As String = Answers.Keys.FirstOrDefault(Function(k) Ctx.Request.Url.AbsolutePath.EndsWith(k))
                        Dim Body() As Byte = System.Text.Encoding.UTF8.GetBytes(If(Key Is Nothing, "", Answers(Key).Replace("'", Chr(34))))
                        Ctx.Response.OutputStream.Write(Body, 0, Body.Length)
                        Ctx.Response.Close()
                    Loop
                Catch
                End Try
            End Sub)
        Server.Start()
        Try
            Job()
        Finally
            Portal.Stop()
        End Try
    End Sub

    ' Runs one option of olgst.txt as after the login, with April asked.
    Private Sub RunOption(ByVal OptionStr As String, ByVal Answers As Dictionary(Of String, String))
        Dim Frm As New GSTOLApi
        Frm.xFilePath = WorkDir
        Frm.DATAPATH = WorkDir
        Frm.xGetMonthArr(4) = True
        WithPortal(Answers, Sub() Frm.CollectOptionData(OptionStr, False))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        StructM.CloseConnection(StructM)
        StructY.CloseConnection(StructY)
        Directory.Delete(WorkDir, True)
    End Sub

    ' The GSTR1 option of olgst.txt: the portal (played here on the GSTPortalUrl of App.config)
    ' answers the B2B and B2CS sections of April, and the saves fill the sale tables.
    <Fact>
    Public Sub Gstr1OptionFetchesAndFillsTheSaleTables()
        Dim Answers As New Dictionary(Of String, String) From {
            {"/gstr1/b2b", "{'data':{'b2b':[{'ctin':'27AAAPA1234A1Z5','cfs':'Y','inv':[{'inum':'INV-1','idt':'15-04-2021','val':1180,'pos':'27','rchrg':'N','inv_typ':'R','chksum':'c1','itms':[{'num':1,'itm_det':{'txval':1000,'rt':18,'iamt':0,'camt':90,'samt':90,'csamt':0}}]}]}]}}"},
            {"/gstr1/b2cs", "{'data':{'processedInvoice':[{'pos':'29','sply_ty':'INTER','typ':'OE','rt':12,'invtxval':500,'inviamt':60,'invcamt':0,'invsamt':0,'invcsamt':0}]}}"}}
        RunOption("GSTR1", Answers)

        Assert.True(File.Exists(Path.Combine(WorkDir, "GSTR1_B2B_042021_7.json")))
        Assert.Equal("INV-1", Value("SELECT INVNO FROM SAINVMAST WHERE LBLTITLE='B2B'"))
        Assert.Equal("27AAAPA1234A1Z5", Value("SELECT PGSTIN FROM SAINVMAST WHERE LBLTITLE='B2B'"))
        Assert.Equal("20210415", Value("SELECT INVDATE FROM SAINVMAST WHERE LBLTITLE='B2B'"))
        Assert.Equal("90", Value("SELECT SAMT FROM SAINVDATA WHERE INVOICEID=(SELECT TABID FROM SAINVMAST WHERE LBLTITLE='B2B')"))
        Assert.Equal("Karnataka", Value("SELECT POS FROM SAINVMAST WHERE LBLTITLE='B2CS'"))
        Assert.Equal("60", Value("SELECT IAMT FROM SAINVDATA WHERE INVOICEID=(SELECT TABID FROM SAINVMAST WHERE LBLTITLE='B2CS')"))
        Assert.Equal("27AAAPA1234A1Z5", Value("SELECT GSTNO FROM Recepient WHERE GSTNO<>''"))
    End Sub

    <Fact>
    Public Sub CashLedgerOptionSavesEachEntry()
        RunOption("CASHLEDGER", New Dictionary(Of String, String) From {{"/ledger/cash", "{'gstin':'27AAAPA1234A1Z5','tr':[{'dt':'05-04-2021','ref_no':'A1','tot_rng_bal':100},{'dt':'06-04-2021','ref_no':'A2','tot_rng_bal':50}]}"}})
        Assert.Equal("2", Value("SELECT COUNT(*) FROM GSTOLDATA WHERE TABTYPE=0 AND ASSID=7 AND FINYEAR=2021"))
        Assert.Contains("A2", Value("SELECT RECDATA FROM GSTOLDATA WHERE RECNO=2"))
    End Sub

    <Fact>
    Public Sub Gstr1ImportOfTheSameMonthReplacesItsRows()
        Dim B2B As String = JsonFile("GSTR1_B2B.json", "{'data':{'b2b':[{'ctin':'27AAAPA1234A1Z5','inv':[{'inum':'INV-1','idt':'15-04-2021','val':100,'pos':'27','rchrg':'N','inv_typ':'R','itms':[{'num':1,'itm_det':{'txval':100,'rt':0,'iamt':0,'camt':0,'samt':0,'csamt':0}}]}]}]}}")
        GSTR1Imp.SaveGSTR1_B2B(B2B, 4, True, False, Bar, Lbl, LblCnt, "", Bar1)
        GSTR1Imp.SaveGSTR1_B2B(B2B, 4, True, False, Bar, Lbl, LblCnt, "", Bar1)
        Assert.Equal("1", Value("SELECT COUNT(*) FROM SAINVMAST"))
        Assert.Equal("1", Value("SELECT COUNT(*) FROM SAINVDATA"))
    End Sub

    <Fact>
    Public Sub BrokenJsonIsRefusedAndSavesNothing()
        Dim Broken As String = JsonFile("GSTR1_B2B.json", "{'data':{'b2b':[{'ctin':'27AAAPA1234A1Z5','inv':[{'inum' 'INV-1'}]}]}")
        Assert.Equal(0, GSTR1Imp.SaveGSTR1_B2B(Broken, 4, True, False, Bar, Lbl, LblCnt, "", Bar1))
        Assert.Equal("0", Value("SELECT COUNT(*) FROM SAINVMAST"))
    End Sub

    <Fact>
    Public Sub Gstr2BFillsGstr2BMast()
        Dim G2B As String = JsonFile("GSTR2B.json", "{'data':{'gstin':'27AAAPA1234A1Z5','rtnprd':'042021','docdata':{'b2b':[{'ctin':'29AABCB1234B1Z2','trdnm':'SUPPLIER ONE','supfildt':'11-05-2021','supprd':'042021','inv':[{'inum':'S-9','typ':'R','dt':'10-04-2021','val':1120,'pos':'27','rev':'N','itcavl':'Y','rsn':'','diffprcnt':1,'srctyp':'','irn':'','irngendate':'','items':[{'num':1,'rt':12,'txval':1000,'igst':120,'cgst':0,'sgst':0,'cess':0}]}]}]}}}")
        GSTR2BImp.GSTR2BJSonImport(G2B, 4, True, Bar, Lbl, False)
        Assert.Equal("S-9", Value("SELECT BILLNO FROM GSTR2BMAST WHERE LBLTITLE='B2B'"))
        Assert.Equal("29AABCB1234B1Z2", Value("SELECT PGSTIN FROM GSTR2BMAST WHERE LBLTITLE='B2B'"))
        Assert.Equal("120", Value("SELECT TOTALIGST FROM GSTR2BMAST WHERE LBLTITLE='B2B'"))
    End Sub

    <Fact>
    Public Sub Gstr2AFillsThePurchaseTables()
        Dim G2A As String = JsonFile("GSTR2A_B2B.json", "<CTINLIST>" & vbCrLf & "{'cpty':[{'stin':'29AABCB1234B1Z2','cname':'SUP ONE','rc':1}]}" & vbCrLf & "</CTINLIST>" & vbCrLf &
            "<29AABCB1234B1Z2>" & vbCrLf & "{'b2b':[{'ctin':'29AABCB1234B1Z2','cfs':'Y','inv':[{'inum':'P-1','idt':'05-04-2021','val':1180,'pos':'27','rchrg':'N','inv_typ':'R','itms':[{'num':1,'itm_det':{'txval':1000,'rt':18,'iamt':180,'camt':0,'samt':0,'csamt':0}}]}]}]}" & vbCrLf & "</29AABCB1234B1Z2>")
        GSTR2AImp.SaveGSTR2A_B2B(G2A, 4, True, False, Bar, Lbl, LblCnt)
        Assert.Equal("P-1", Value("SELECT INVNO FROM IMPUINVMAST WHERE LBLTITLE='B2B'"))
        Assert.Equal("29AABCB1234B1Z2", Value("SELECT PGSTIN FROM IMPUINVMAST WHERE LBLTITLE='B2B'"))
        Assert.Equal("180", Value("SELECT IAMT FROM IMPUINVDATA"))
    End Sub

    <Fact>
    Public Sub Gstr9TablesFillGstr9()
        Dim Sum As String = JsonFile("GSTR9_SUM_032022_7.json", "{'data':{}}")
        JsonFile("GSTR9_TABLE4_032022_7.json", "{'data':{'procRecord4':{'b2b':{'txval':1000,'iamt':180,'camt':0,'samt':0,'csamt':0}}}}")
        Assert.True(GSTR9Imp.SaveGSTR9(Sum, True))
        Assert.Equal("1000", Value("SELECT A1 FROM GSTR9 WHERE MF=4 AND SF=2 AND MAINMFID=2"))
        Assert.Equal("180", Value("SELECT A4 FROM GSTR9 WHERE MF=4 AND SF=2 AND MAINMFID=2"))
    End Sub

    ' The GSTPROFILE option: the profile the portal gives fills GSMASTERS (DATAPATH) and ASSMASTER.
    <Fact>
    Public Sub ProfileOptionFillsGsMasters()
        MDBTool.DBQuery(StructY.Con, "INSERT INTO ASSESSEE (TABID,TRADENAME) VALUES (7,'')", False)
        MDBTool.DBQuery(StructM.Con, "INSERT INTO ASSMASTER (TABID,TRADENAME) VALUES (7,'')", False)
        RunOption("GSTPROFILE", New Dictionary(Of String, String) From {{"/profile/gstprofile", "{'gstin':'27AAAPA1234A1Z5','lgnm':'ABC TRADERS PRIVATE LIMITED','tradeNam':'ABC TRADERS','dty':'Regular','ctb':'Private Limited Company','stj':'Ward 1','ctj':'Range 2','pradr':{'addr':{'bno':'12','st':'MG Road','loc':'Pune','pncd':'411001','stcd':'Maharashtra'}}}"}})
        Assert.Equal("27AAAPA1234A1Z5", MDBTool.GetValue(StructY.Con, "SELECT GSTIN FROM ASSESSEE WHERE TABID=7", False).ToString)
        Assert.Equal("ABC TRADERS", MDBTool.GetValue(StructY.Con, "SELECT NAME FROM ASSESSEE WHERE TABID=7", False).ToString)
        Assert.Equal("Maharashtra", MDBTool.GetValue(StructY.Con, "SELECT STATE FROM ASSESSEE WHERE TABID=7", False).ToString)
        Assert.Equal("AAAPA1234A", Value("SELECT PAN FROM ASSMASTER WHERE TABID=7"))
    End Sub

    ' The start: olgst.txt, as CallOLGSTModule writes it, names the assessee, the option (GSTR-2B of
    ' April) and the return folder; LOGIN signs in at the portal and runs the option into GSTR2BMAST.
    <Fact>
    Public Sub StartFromOlgstTxtLogsInAndRunsItsOption()
        Dim F() As String = {"2021", "USER1", "PASS1", "7", "27AAAPA1234A1Z5", "ABC", "Q", "1", "27", "GSTR2B", "4", "N", "C:\DATA\7", "C:\DATA\7\2021", WorkDir, "N", "Y", "01/04/2021", "30/04/2021", "Q", "M", "M", "M", "GSTR1", "C:\r.json", "AAAPA1234A", "1", "9999999999", "a@b.c", "A", "B", "DIR", "Y"}
        File.WriteAllLines(Path.Combine(WorkDir, "olgst.txt"), Array.ConvertAll(F, Function(x) Conv2SecText(x)))
        Dim Frm As New GSTOLApi
        Assert.True(Frm.ReadOLGSTFile(Path.Combine(WorkDir, "olgst.txt")))
        Assert.Equal("Maharashtra", AssState)
        Assert.Equal("C:\r.json", GSTReturnFilePath)
        Assert.Equal("AAAPA1234A", AssSignPAN)
        Assert.Equal("Y", IsNILReturn)
        Assert.True(Frm.xGetMonthArr(4) And Not Frm.xGetMonthArr(5))
        Dim Login As Button = Frm.Controls.Find("btnLogin", True)(0)
        WithPortal(New Dictionary(Of String, String) From {
            {"/services/authenticate", "{'status':1}"},
            {"/gstr2b", "{'data':{'gstin':'27AAAPA1234A1Z5','rtnprd':'042021','docdata':{'b2b':[{'ctin':'29AABCB1234B1Z2','trdnm':'SUPPLIER ONE','supfildt':'11-05-2021','supprd':'042021','inv':[{'inum':'S-7','typ':'R','dt':'10-04-2021','val':1120,'pos':'27','rev':'N','itcavl':'Y','rsn':'','diffprcnt':1,'srctyp':'','irn':'','irngendate':'','items':[{'num':1,'rt':12,'txval':1000,'igst':120,'cgst':0,'sgst':0,'cess':0}]}]}]}}}"}},
            Sub() GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Login, {EventArgs.Empty}))
        Assert.True(File.Exists(Path.Combine(WorkDir, "GSTR2B_042021_7.json")))
        Assert.Equal("S-7", Value("SELECT BILLNO FROM GSTR2BMAST WHERE LBLTITLE='B2B'"))
    End Sub

    ' B2CS summaries of a month are dated at its last day: September gives 30/09.
    <Fact>
    Public Sub Gstr1B2csSummaryIsDatedAtTheMonthEnd()
        Dim B2CS As String = JsonFile("GSTR1_B2CS.json", "{'data':{'processedInvoice':[{'pos':'29','sply_ty':'INTER','typ':'OE','rt':12,'invtxval':500,'inviamt':60,'invcamt':0,'invsamt':0,'invcsamt':0}]}}")
        Assert.Equal(1, GSTR1Imp.SaveGSTR1_B2CS(B2CS, 9, True, False, Bar, Lbl, LblCnt))
        Assert.Equal("20210930", Value("SELECT INVDATE FROM SAINVMAST WHERE LBLTITLE='B2CS'"))
    End Sub

    ' A credit note of two items: each line holds its own value with tax, and the note's
    ' additional value is what the lines leave of the note value.
    <Fact>
    Public Sub Gstr1CdnrLinesCarryTheirOwnValue()
        For Each Tb As String In {"DBCRNOTE", "DBCRDATA"}
            Assert.True(MDBTool.DBQuery(StructM.Con, "CREATE TABLE " & Tb & " (" & COLUMNS & ")", False))
        Next
        Dim Cdnr As String = JsonFile("GSTR1_CDNR.json", "{'data':{'cdnr':[{'ctin':'29AABCB1234B1Z2','cfs':'Y','nt':[{'ntty':'C','nt_num':'CN-1','nt_dt':'20-04-2021','inum':'INV-1','idt':'15-04-2021','val':2360,'rsn':'01-Sales Return','itms':[{'num':1,'itm_det':{'txval':1000,'rt':18,'iamt':180,'camt':0,'samt':0,'csamt':0}},{'num':2,'itm_det':{'txval':1000,'rt':18,'iamt':180,'camt':0,'samt':0,'csamt':0}}]}]}]}}")
        Assert.Equal(1, GSTR1Imp.SaveGSTR1_CDNR(Cdnr, 4, True, False, Bar, Lbl, LblCnt, "", Bar1))
        Assert.Equal("2360", Value("SELECT SUM(TDCVAL) FROM DBCRDATA"))
        Assert.Equal("0", Value("SELECT TADDVAL FROM DBCRNOTE"))
    End Sub

    ' GSTR-2B leaves "rsn" out of an invoice whose credit is available; the invoice is saved all the same.
    <Fact>
    Public Sub Gstr2BInvoiceWithoutReasonIsSaved()
        Dim G2B As String = JsonFile("GSTR2B.json", "{'data':{'gstin':'27AAAPA1234A1Z5','rtnprd':'042021','docdata':{'b2b':[{'ctin':'29AABCB1234B1Z2','trdnm':'SUPPLIER ONE','supfildt':'11-05-2021','supprd':'042021','inv':[{'inum':'S-9','typ':'R','dt':'10-04-2021','val':1120,'pos':'27','rev':'N','itcavl':'Y','diffprcnt':1,'srctyp':'','irn':'','irngendate':'','items':[{'num':1,'rt':12,'txval':1000,'igst':120,'cgst':0,'sgst':0,'cess':0}]}]}]}}}")
        GSTR2BImp.GSTR2BJSonImport(G2B, 4, True, Bar, Lbl, False)
        Assert.Equal("S-9", Value("SELECT BILLNO FROM GSTR2BMAST WHERE LBLTITLE='B2B'"))
        Assert.Equal("120", Value("SELECT TOTALIGST FROM GSTR2BMAST WHERE LBLTITLE='B2B'"))
    End Sub

    ' GSTR-2A B2B of an other-state supplier, then of one in the business's state: the second
    ' invoice's item has CGST and SGST rates and no IGST rate.
    <Fact>
    Public Sub Gstr2AItemsTakeOnlyTheirOwnRates()
        AssStateCode = "27"
        Dim G2A As String = JsonFile("GSTR2A_B2B.json", "<CTINLIST>" & vbCrLf & "{'cpty':[{'stin':'29AABCB1234B1Z2','cname':'SUP ONE','rc':1},{'stin':'27AABCC1234C1Z3','cname':'SUP TWO','rc':1}]}" & vbCrLf & "</CTINLIST>" & vbCrLf &
            "<29AABCB1234B1Z2>" & vbCrLf & "{'b2b':[{'ctin':'29AABCB1234B1Z2','cfs':'Y','inv':[{'inum':'P-1','idt':'05-04-2021','val':1180,'pos':'27','rchrg':'N','inv_typ':'R','itms':[{'num':1,'itm_det':{'txval':1000,'rt':18,'iamt':180,'camt':0,'samt':0,'csamt':0}}]}]}]}" & vbCrLf & "</29AABCB1234B1Z2>" & vbCrLf &
            "<27AABCC1234C1Z3>" & vbCrLf & "{'b2b':[{'ctin':'27AABCC1234C1Z3','cfs':'Y','inv':[{'inum':'P-2','idt':'06-04-2021','val':1180,'pos':'27','rchrg':'N','inv_typ':'R','itms':[{'num':1,'itm_det':{'txval':1000,'rt':18,'iamt':0,'camt':90,'samt':90,'csamt':0}}]}]}]}" & vbCrLf & "</27AABCC1234C1Z3>")
        GSTR2AImp.SaveGSTR2A_B2B(G2A, 4, True, False, Bar, Lbl, LblCnt)
        Assert.Equal("18", Value("SELECT IRATE FROM IMPUINVDATA WHERE INVOICEID=(SELECT TABID FROM IMPUINVMAST WHERE INVNO='P-1')"))
        Assert.Equal("9", Value("SELECT CRATE FROM IMPUINVDATA WHERE INVOICEID=(SELECT TABID FROM IMPUINVMAST WHERE INVNO='P-2')"))
        Assert.Equal("0", Value("SELECT IRATE FROM IMPUINVDATA WHERE INVOICEID=(SELECT TABID FROM IMPUINVMAST WHERE INVNO='P-2')"))
    End Sub

    ' GSTR-9 table 17 of a year whose HSN items carry no rate: each item is saved with its HSN and amounts.
    <Fact>
    Public Sub Gstr9HsnItemWithoutRateIsSaved()
        Dim Sum As String = JsonFile("GSTR9_SUM_032019_7.json", "{'data':{}}")
        JsonFile("GSTR9_TABLE17_032019_7.json", "{'data':{'procRecord17':{'items':[{'hsn_sc':'1001','uqc':'KGS','qty':10,'txval':1000,'iamt':0,'camt':25,'samt':25,'csamt':0}]}}}")
        GSTR9Imp.SaveGSTR9(Sum, True)
        Assert.Equal("1001", Value("SELECT C1 FROM COMMONSUMMARY WHERE MF=1"))
        Assert.Equal("1000", Value("SELECT A2 FROM COMMONSUMMARY WHERE MF=1"))
    End Sub
End Class
