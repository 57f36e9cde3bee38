' Keeps the program's shared state in public module fields, and adds a few OleDb helpers that run
' SQL text over a connection the caller supplies. Because the fields are public, any part of the
' program reads and writes them directly: paths, the current dates, log-in names, permission flags
' and state tables. Two long runs of numbered constants each end in a length field set to their
' last value (COMPARRLEN and SETUPARRLENGTH), so each run reads as a set of positions in an array
' of that size. StateArr and StateCode are parallel tables read by the same index, and
' FillStateList loads the first into a combo box so that a combo index maps straight into both.
' GetNextId, DBQuery and GetValue each build an OleDbCommand from a caller string, catch their own
' errors and show a coded message box, and then return a fallback value instead of throwing.
Imports System.Data.OleDb
Imports System.Net.Mail
Imports MessagingToolkit.Barcode
Imports mySwt
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports Newtonsoft.Json

Namespace ValriLio
Partial Module Tool
    ''' <summary>
    ''' The source codes are not contiguous: 5 and 7 are skipped, and the JSON codes start at 51. A
    ''' loop or array sized from 0 to the highest code therefore meets values that no constant
    ''' names.
    ''' </summary>
    Public Const SRC_GSTR1 As Integer = 0
    Public Const SRC_GSTR2 As Integer = 1
    Public Const SRC_GSTR3B As Integer = 2
    Public Const SRC_GSTR1A As Integer = 3
    Public Const SRC_GSTR3 As Integer = 4
    Public Const SRC_GSTR4 As Integer = 6
    Public Const SRC_ITC4 As Integer = 8
    Public Const SRC_EWBFILLJSON As Integer = 51
    Public Const SRC_CEWBFILLJSON As Integer = 52
    Public Const SRC_EWBPARTBJSON As Integer = 53
    Public Const SRC_EINVOICEJSON As Integer = 54
    Public Const SRC_EINVCANCJSON As Integer = 55
    ''' <summary>
    ''' GANNUAL is 20, which lies outside both the 0–8 and the 51–55 ranges above, so it never
    ''' equals any SRC_ code.
    ''' </summary>
    Public Const GANNUAL As Integer = 20


    Public LockOpBalance As Boolean = False
    Public LockPartyLedg As Boolean = False

    Public DemoFlag As Boolean = False
    Public MaxDemoRowCount As Integer = 10

    Public CuttingDetFlag As Boolean = False
    Public InvoiceOptionOnly As Boolean = False
    Public EnteredGroupId As Integer = 0

    ''' <summary>
    ''' Declared As Object, so it has no element type, every access through it is late bound, and it
    ''' stays Nothing until something assigns it.
    ''' </summary>
    Public CompArr As Object

    Public Const COMP_MASTER_DEFAULT As Integer = 0

    Public Const COMP_GROUP_MAIN As Integer = 1

    Public Const COMP_GROUP_COMPANY As Integer = 2

    ''' <summary>
    ''' Form codes. FrmFlag below starts at -1, a value that none of these constants use.
    ''' </summary>
    Public Const FRM_MDIMASTER As Integer = 1000

    Public Const FRM_INVOICE As Integer = 1001
    Public Const FRM_EWBILLENTRY As Integer = 1002
    Public Const FRM_CEWBILLENTRY As Integer = 1003
    Public Const FRM_EWAYDETAIL As Integer = 104
    Public Const FRM_EINVOICE As Integer = 1005
    Public Const FRM_GGEXPORT As Integer = 1006

    Public Const FRM_BBOOK As Integer = 201
    Public Const FRM_CBOOK As Integer = 202

    ''' <summary>
    ''' Assessee kinds run from 0 to 9 without gaps. ASS_NAGST is 0, so an Integer left at its
    ''' default value compares equal to it.
    ''' </summary>
    Public Const ASS_NAGST As Integer = 0
    Public Const Ass_REGULAR As Integer = 1
    Public Const Ass_NRI As Integer = 2
    Public Const Ass_UID As Integer = 3
    Public Const Ass_Casual As Integer = 4
    Public Const Ass_TaxDeductor As Integer = 5
    Public Const Ass_TaxCollector As Integer = 6
    Public Const Ass_ISD As Integer = 7
    Public Const Ass_OtherReg As Integer = 8
    Public Const Ass_COMPOSITE As Integer = 9

    Public Const ASS_MONTHLY As String = "M"
    Public Const ASS_QUARTERLY As String = "Q"
    ''' <summary>
    ''' Starts as "M", the same text as ASS_MONTHLY, so a test against that constant sees a monthly
    ''' period until the field is reassigned.
    ''' </summary>
    Public AssRetPeriod As String = "M"
    ''' <summary>
    ''' In VB.NET the As clause covers every name in the list, so all four quarter fields are String
    ''' and start as Nothing rather than as empty strings.
    ''' </summary>
    Public AssRetPeriodQ1, AssRetPeriodQ2, AssRetPeriodQ3, AssRetPeriodQ4 As String

    ''' <summary>
    ''' Company kinds of COMPANY.NGRPTYPE: a direct company, a group, and a branch company of a group
    ''' (NGLINK), whose data stands under the group's folder.
    ''' </summary>
    Public Enum eGrpTyp
        Direct = 0
        Group = 1
        Branch = 2
    End Enum

    Public ShButton As Boolean = False
    Public IsGARROLINFlag As Boolean = False
    Public IsGARROLINAccountant As Boolean = False
    Public IsGARROLINCall As Boolean = False
    Public IsVelvetiaCall As Boolean = False
    Public DscCashFlag As Boolean = False
    Public DscRcptFlag As Boolean = False

    Public JWChalPrefix As String = ""
    Public JWChalPostfix As String = ""

    Public AllowFlag As Boolean = True

    Public structM As MyDatabase
    Public structC As MyDatabase
    Public structY As MyDatabase
    Public StructPrev As MyDatabase

    Public StructEM As MyDatabase
    Public structNY As MyDatabase
    Public structCQ As MyDatabase
    Public LanFilePath As String = ""


    Public EXEPATH As String = ""

    Public DATAPATH As String = ""
    Public YEARPATH As String = ""
    Public COMPPATH As String = ""

    Public GCOMPPATH As String = ""
    Public eSUPPORTPATH As String = ""
    Public OldeSUPPORTPATH As String = ""
    Public BLANKREPORTPATH As String = ""
    Public BLANKXLSPATH As String = ""
    Public REPORTPATH As String = ""
    Public UPDTPATH As String = ""
    Public GIMAGEPATH As String = ""
    Public UsrEnvPath As String = ""
    Public IRNIMGPATH As String = ""

    ''' <summary>
    ''' Module fields initialise once, on first use of the module and in declaration order, so
    ''' AssYear reads the CurrYear already set. With Now.Year = Y, AssYear is Y + 1, and neither
    ''' field follows the clock afterwards.
    ''' </summary>
    Public CurrYear As Integer = Now.Year
    Public AssYear As Integer = CurrYear + 1

    ''' <summary>
    ''' Starts at DateTime.MinValue, the same value GetValue uses as its default for an empty date
    ''' column.
    ''' </summary>
    Public DateToday As Date = DateTime.MinValue

    Public DateTodayStr As String = ""

    Public StDate As DateTime
    Public NdDate As DateTime

    Public TxtBackColor As System.Drawing.Color = System.Drawing.Color.SeaShell
    Public TxtABackColor As System.Drawing.Color = System.Drawing.Color.Linen

    Public DGCELLWIDTHRATIO As Double = 1
    Public DGCELLHEIGHTRATIO As Double = 1

    Public ActTxtBackColor As System.Drawing.Color = System.Drawing.Color.Yellow

    'master group related variable
    Public TotalMasterGrp As Integer = 0
    Public TotalMasterParty As Integer = 0

    Public PrevColid As Integer = 0

    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is assigned or ReDim'd.
    ''' </summary>
    Public AddrHelpTxtArr() As Object

    ''' <summary>
    ''' Both connections are created with no connection string. Each must be given one and opened
    ''' before a command can run on it.
    ''' </summary>
    Public QCON1 As New OleDbConnection
    Public QCMDSTR1 As String = ""
    Public QFIELDINDEX As Integer = 0
    Public QCON2 As New OleDbConnection
    Public QCMDSTR2 As String = ""
    Public QDB2FLAG2 As Boolean = False
    Public StrCondition As String = ""
    Public MYQSTR As String = ""
    Public queryStr As String = ""
    Public RetQueryStr As String = ""
    Public qcounter As Integer = 0
    ''' <summary>
    ''' A non-generic ArrayList, so every element comes back as Object and must be converted by the
    ''' reader.
    ''' </summary>
    Public qPrevious_Query As New ArrayList
    Public qFinal_Query_String As String = ""
    Public Prev_Cond_Str As String = ""

    Public DefCity As String = ""
    Public DefState As String = ""
    Public MsgInputValue As String = ""
    Public MsgButtonValue As MsgBoxResult = MsgBoxResult.Ok
    Public FrmFlag As Integer = -1
    Public CompanyID As Integer = 0
    ''' <summary>
    ''' List codes 7, 8 and 10–14. Each is typed As Object, so it holds a boxed Integer.
    ''' </summary>
    Public Const CITYLIST As Object = 7
    Public Const GROUPLIST As Object = 8
    Public Const DESIGNLIST As Object = 10
    Public Const AREALIST As Object = 11
    Public Const BANKLIST As Object = 12
    Public Const BANKBRANCHLIST As Object = 13
    Public Const BUILDINGLIST As Object = 14
    Public ComLsAdd As New TextBox
    Public IsHDFlag As Boolean = False
    Public HotKeyPress As Boolean = False

    Public ShowFrm As New Form

    Public OeMail As String = ""
    Public PDFPath As String = ""
    ''' <summary>
    ''' Positions 1 to 85, with 46 and 68 not named. COMPARRLEN equals the last position, 85, so an
    ''' array declared with it as the upper bound has 86 elements counting index 0.
    ''' </summary>
    Public Const CNAME As Object = 1
    Public Const CPROP1 As Object = 2
    Public Const CADD1 As Object = 3
    Public Const CADD2 As Object = 4
    Public Const CAREA As Object = 5
    Public Const CCITY As Object = 6
    Public Const CPIN As Object = 7
    Public Const CPHONE As Object = 8
    Public Const CFAX As Object = 9
    Public Const CWEBSITE As Object = 10
    Public Const CMOBILE As Object = 11
    Public Const CGROUP As Object = 12
    Public Const CSTDT As Object = 13
    Public Const CSTNO As Object = 14
    Public Const CCSTDT As Object = 15
    Public Const CCSTNO As Object = 16
    Public Const CPAN As Object = 17
    Public Const CPARTNER As Object = 18
    Public Const CCTYPEID As Object = 19
    Public Const CCMAIN As Object = 20
    Public Const CCTYPE As Object = 21
    Public Const CCATEGORY As Object = 22
    Public Const CCATEGORYID As Object = 23
    Public Const CEXCISEDT As Object = 24
    Public Const CEXCISENO As Object = 25
    Public Const CSERVTAXDT As Object = 26
    Public Const CSERVTAXNO As Object = 27
    Public Const CPROFTAXRDT As Object = 28
    Public Const CPROFTAXRNO As Object = 29
    Public Const CPROFTAXEDT As Object = 30
    Public Const CPROFTAXENO As Object = 31
    Public Const CIMPXPTDT As Object = 32
    Public Const CIMPXPTNO As Object = 33
    Public Const CTAN As Object = 34
    Public Const CEMAIL As Object = 35
    Public Const SASID As Object = 36
    Public Const CGSTNO As Object = 37
    Public Const CSTATE As Object = 38
    Public Const CSTATEWITHCODE As Object = 39
    Public Const CREGCOMPOSITE As Object = 40
    Public Const CCSTATUS As Object = 41
    Public Const CVENDORID As Object = 42
    Public Const CGROUPID As Object = 43
    Public Const CGROUPUPARTY As Object = 44
    Public Const CGROUPUGOODS As Object = 45

    ''' <summary>
    ''' The second and third address blocks use the same ten fields in the same order: header, two
    ''' lines, area, city, pin, state, phone, fax and mobile. Each field of the third block is
    ''' therefore exactly 10 above its twin in the second, for example CADDHD1 47 and CADDHD2 57, or
    ''' CMOBILE1 56 and CMOBILE2 66.
    ''' </summary>
    Public Const CADDHD1 As Object = 47
    Public Const CADD11 As Object = 48
    Public Const CADD21 As Object = 49
    Public Const CAREA1 As Object = 50
    Public Const CCITY1 As Object = 51
    Public Const CPIN1 As Object = 52
    Public Const CSTATE1 As Object = 53
    Public Const CPHONE1 As Object = 54
    Public Const CFAX1 As Object = 55
    Public Const CMOBILE1 As Object = 56

    Public Const CADDHD2 As Object = 57
    Public Const CADD12 As Object = 58
    Public Const CADD22 As Object = 59
    Public Const CAREA2 As Object = 60
    Public Const CCITY2 As Object = 61
    Public Const CPIN2 As Object = 62
    Public Const CSTATE2 As Object = 63
    Public Const CPHONE2 As Object = 64
    Public Const CFAX2 As Object = 65
    Public Const CMOBILE2 As Object = 66

    Public Const CMADDHD As Object = 67

    Public Const CSALEMAIL As Object = 69
    Public Const CSUPPEMAIL As Object = 70
    Public Const CSUPPPHNO As Object = 71
    Public Const CTIMING As Object = 72
    Public Const CVENDORPROMPT As Object = 73
    Public Const CNICKNM As Object = 74

    Public Const CSTATECODE As Object = 75
    Public Const CNGRPTYPE As Object = 76
    Public Const CNGLINK As Object = 77
    Public Const CNGLINKARR As Object = 78
    Public Const CRETFLAG As Object = 79
    Public Const CUDYMREGNO As Object = 80
    Public Const CGSTCLOSEDT As Object = 81
    Public Const CDOB As Object = 82
    Public Const CNAMEP As Object = 83
    Public Const CNAMET As Object = 84
    Public Const CITSTATUS As Object = 85
    ''' <summary>
    ''' Derived from CITSTATUS rather than written as a number. A field added after CITSTATUS needs
    ''' COMPARRLEN moved to the new last constant, or the length falls one short.
    ''' </summary>
    Public Const COMPARRLEN As Object = CITSTATUS

    Public CmpName As String
    Public CmpPAN As String
    Public CmpSTNo As String
    Public CmpCSTNo As String
    Public CmpCMob As String
    Public CmpCPh As String
    Public CmpStatus As String
    Public CmpTAN As String
    Public CmpGSTIN As String

    ''' <summary>
    ''' Rounding mode codes 0–3. RND_CLOSEST is 0, the Integer default.
    ''' </summary>
    Public Const RND_CLOSEST As Integer = 0
    Public Const RND_UP As Integer = 1
    Public Const RND_DOWN As Integer = 2
    Public Const RND_NO As Integer = 3

    ''' <summary>
    ''' Private declaration of the user32 keybd_event entry point, which synthesises a key press or
    ''' release. Only members of this module can call it.
    ''' </summary>
    Private Declare Sub keybd_event Lib "user32" (ByVal key As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)

    ''' <summary>
    ''' The trailing space separates the program name from any text appended directly after it.
    ''' </summary>
    Public JSonOpenPath As String = "Notepad.exe "

    Public rowindex As Integer
    Public colindex As Integer

    ''' <summary>
    ''' A two-dimensional array declared without bounds, so it is Nothing until it is sized.
    ''' </summary>
    Public QryColArr(,) As String

    Public GSTUserId As String = ""
    Public GSTUserPass As String = ""

    Public ITUserId As String = ""
    Public ITUserPass As String = ""

    Public TDSUserId As String = ""
    Public TDSserPass As String = ""

    Public EWayUserId As String = ""
    Public EWayserPass As String = ""
    Public EWayType As String = ""

    Public EInvoiceUserId As String = ""
    Public EInvoicePass As String = ""

    Public APIUserId As String = ""
    Public APIPass As String = ""

    Public CurrUserName As String = ""
    Public CurrUserType As String = ""

    ''' <summary>
    ''' Each path is built from Application.StartupPath when the module initialises, so it names a
    ''' text file in the executable's folder and does not follow later changes of the working
    ''' directory.
    ''' </summary>
    Public xPDFPath As String = Application.StartupPath & "\pdfpath.txt"
    Public xDOCPath As String = Application.StartupPath & "\wpath.txt"
    Public xIEPath As String = Application.StartupPath & "\htmlpath.txt"
    Public xXlsPath As String = Application.StartupPath & "\xpath.txt"
    Public xJSonPath As String = Application.StartupPath & "\Jsonpath.txt"

    Public Const COMMONMASTER As Object = 1
    Public Const TRANSACTION As Object = 2
    Public IsYr2019 As Boolean = False
    Public IsYr2020 As Boolean = False
    Public IsYr2021 As Boolean = False
    Public IsYr2022 As Boolean = False
    Public IsYr2023 As Boolean = False
    Public IsYr2024 As Boolean = False
    Public CurrBillRecrod As Integer = 0
    Public CurreMailAddress As String = ""
    Public CurreMailParty As String = ""
    Public CurrBillNoParty As String = ""

    ''' <summary>
    ''' Every permission flag in this block starts True.
    ''' </summary>
    Public LAddComp As Boolean = True
    Public LDelComp As Boolean = True
    Public LModComp As Boolean = True
    Public LAddParty As Boolean = True
    Public LDelParty As Boolean = True
    Public LModParty As Boolean = True
    Public LViewBank As Boolean = True
    Public LAddBank As Boolean = True
    Public LDelBank As Boolean = True
    Public LModBank As Boolean = True
    Public LViewCash As Boolean = True
    Public LAddCash As Boolean = True
    Public LDelCash As Boolean = True
    Public LModCash As Boolean = True
    Public LViewJV As Boolean = True
    Public LAddJV As Boolean = True
    Public LDelJV As Boolean = True
    Public LModJV As Boolean = True
    Public LViewInv As Boolean = True
    Public LPrintInv As Boolean = True
    Public LEmailInv As Boolean = True
    Public LModOpBal As Boolean = True
    Public LRBank As Boolean = True
    Public LRCash As Boolean = True
    Public LRJV As Boolean = True
    Public LRDAc As Boolean = True
    Public LRGenLed As Boolean = True
    Public LRPReg As Boolean = True
    Public LRSReg As Boolean = True
    Public LROutReg As Boolean = True
    Public LRStkTrd As Boolean = True
    Public LRVATP As Boolean = True
    Public LRVATS As Boolean = True
    Public LRSTReg As Boolean = True
    Public LViewSetup As Boolean = True
    Public LImpSlp As Boolean = True
    Public LRTrd As Boolean = True
    Public LRPnl As Boolean = True
    Public LRBS As Boolean = True
    Public LRTrial As Boolean = True
    Public LViewBChq As Boolean = True
    Public LAddBchq As Boolean = True
    Public LDelBChq As Boolean = True
    Public LModBchq As Boolean = True
    Public LViewCPaid As Boolean = True
    Public LAddCPaid As Boolean = True
    Public LDelCPaid As Boolean = True
    Public LModCPaid As Boolean = True
    Public LAddSale As Boolean = True
    Public LDelSale As Boolean = True
    Public LModSale As Boolean = True
    Public LViewPurc As Boolean = True
    Public LAddPurc As Boolean = True
    Public LDelPurc As Boolean = True
    Public LModPurc As Boolean = True
    Public DashBoardOpt As Boolean = True

    ''' <summary>
    ''' Private, so only members of this module, across all of its partial declarations, can read or
    ''' change this search state.
    ''' </summary>
    Private CmbSearchStr As String = ""
    Private CmbTooltip As System.Windows.Forms.ToolTip = Nothing

    ''' <summary>
    ''' Rebuilds the combo's item list from StateArr. Any exception is reported with code
    ''' ERR/TOOL/002, and the combo is left with whatever items were added before the failure.
    ''' </summary>
    Public Sub FillStateList(ByRef Cboname As ComboBox)
        Try
            Dim Loopcounter As Integer
            Cboname.Items.Clear()
            ' The loop starts at index 0, so the leading empty entry becomes the first item. A
            ' combo SelectedIndex then equals the StateArr index, and the same index selects the
            ' matching StateCode.
            For Loopcounter = 0 To StateArr.Length - 1
                Cboname.Items.Add(StateArr(Loopcounter))
            Next
        Catch ex As Exception
            MsgBox("ERR/TOOL/002" & vbCrLf & Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Returns one more than the largest key in the table, so keys stay increasing without a
    ''' separate counter. If StartId is positive and larger, it returns StartId instead. For
    ''' example, MAX 41 with StartId 100 gives 100, while MAX 41 with StartId 10 gives 42.
    ''' </summary>
    Public Function GetNextId(ByRef con As OleDbConnection, ByVal Tablenm As String, Optional ByVal StartId As Integer = -1) As Integer
        Dim Nextid As Integer = 1
        Try
            Dim CMD As OleDbCommand
            Dim reader As OleDbDataReader
            ' If the SRNO query cannot run, for instance because the table has no such column, the
            ' same query is retried on tabid. A failure of that retry falls through to the outer
            ' handler.
            Try
                CMD = New OleDbCommand("SELECT MAX(SRNO) FROM " & Tablenm, con)
                reader = CMD.ExecuteReader
            Catch
                CMD = New OleDbCommand("SELECT MAX(tabid) FROM " & Tablenm, con)
                reader = CMD.ExecuteReader
            End Try
            reader.Read()
            ' An empty table makes MAX return NULL, so this block is skipped and the result is 1.
            ' StartId is not applied in that case.
            If Not IsDBNull(reader(0)) Then
                Nextid = Val(reader.Item(0)) + 1
                If StartId > 0 Then
                    If StartId > Nextid Then Nextid = StartId
                End If
            End If
            Call DisposeCmd(CMD, reader, Nothing)
        Catch
            ' Every failure is reported with code ERR/TOOL/009 and the connection's data source,
            ' then returns the value computed so far, which is 1 unless the read had already
            ' succeeded.
            MsgBox("ERR/TOOL/009" & vbCrLf & Err.Description & vbCrLf & con.DataSource, MsgBoxStyle.Critical, "NEXT ID ERROR")
            GetNextId = Nextid
            Exit Function
        End Try
        GetNextId = Nextid
    End Function

    ''' <summary>
    ''' Runs a statement with ExecuteNonQuery and returns True on success. After an INSERT or ALTER
    ''' TABLE, it passes the affected table name to UpdtDBNullField; UpdtDbNullFlag = False skips
    ''' that call. CondStr is forwarded only for INSERT.
    ''' </summary>
    Public Function DBQuery(ByRef con As OleDbConnection, ByVal cmdstr As String, Optional ByVal ErrMsgFlag As Boolean = True, Optional ByVal UpdtDbNullFlag As Boolean = True, Optional ByVal CondStr As String = "") As Boolean
        Dim cmd As New OleDbCommand
        Try
            cmd = New OleDbCommand(cmdstr, con)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            Try
                ' The table name is taken from the upper-cased text: the phrase is removed and the
                ' text is cut before the first space. For "insert into PARTY (A) values (1)", the
                ' remainder starts "PARTY (A)…", the first space is at index 5, and Mid(…, 1, 5)
                ' gives "PARTY".
                If cmdstr.ToUpper.IndexOf("INSERT INTO ") > -1 Then
                    cmdstr = cmdstr.ToUpper.Replace("INSERT INTO ", "").Trim
                    cmdstr = Mid(cmdstr, 1, cmdstr.IndexOf(" "))
                    If UpdtDbNullFlag Then UpdtDBNullField(con, cmdstr, CondStr)
                ElseIf cmdstr.ToUpper.IndexOf("ALTER TABLE ") > -1 Then
                    cmdstr = cmdstr.ToUpper.Replace("ALTER TABLE ", "").Trim
                    cmdstr = Mid(cmdstr, 1, cmdstr.IndexOf(" "))
                    If UpdtDbNullFlag Then UpdtDBNullField(con, cmdstr, "")
                End If
            Catch
            End Try
            DBQuery = True
        Catch
            ' On failure, returns False. The message box with code ERR/TOOL/013 appears only when
            ' ErrMsgFlag is True, so callers can probe silently.
            cmd.Dispose()
            If ErrMsgFlag Then MsgBox("ERR/TOOL/013" & vbCrLf & Err.Description & vbCrLf & con.DataSource, MsgBoxStyle.Critical, Err.Source)
            DBQuery = False
        End Try
    End Function

    ''' <summary>
    ''' Returns the first column of the first row, always as a String held in an Object. Typed
    ''' defaults are set before the row is read, so an empty result still gives a value suited to
    ''' the column type.
    ''' </summary>
    Public Function GetValue(ByRef con As OleDbConnection, ByVal cmdstr As String, Optional ByVal ErrMsgFlag As Boolean = True) As Object
        Dim Retval As String = ""
        Try
            Dim cmd As OleDbCommand = Nothing
            cmd = New OleDbCommand(cmdstr, con)
            Dim reader As OleDbDataReader = cmd.ExecuteReader
            reader.Read()
            ' The defaults are "0" for Double or Int32 columns, DateTime.MinValue converted to
            ' text for date columns, and "False" for Boolean columns. Any other type defaults to
            ' an empty string. The date text comes from an implicit conversion and so depends on
            ' the current culture.
            If reader.GetFieldType(0).ToString = "System.Double" Or reader.GetFieldType(0).ToString = "System.Int32" Then
                Retval = "0"
            ElseIf reader.GetFieldType(0).ToString = "System.DateTime" Then
                Retval = DateTime.MinValue
            ElseIf reader.GetFieldType(0).ToString = "System.Boolean" Then
                Retval = False
            End If
            ' The defaults survive only when there is no row. A row with a NULL in an Int32 or
            ' Boolean column replaces the default with an empty string, while a NULL Double
            ' becomes Val("") = 0, which is "0".
            If reader.HasRows Then
                If reader.GetFieldType(0).ToString = "System.Double" Then
                    Retval = Val(reader(0).ToString)
                Else
                    Retval = reader(0).ToString
                    If Retval = "" Then
                        ' An empty date cell is reset to the MinValue text, so date callers get
                        ' the same value for no row and for a NULL cell.
                        If reader.GetFieldType(0).ToString = "System.DateTime" Then Retval = DateTime.MinValue
                    End If
                End If
            End If
            Call DisposeCmd(cmd, reader, Nothing)
        Catch
            ' On error, returns whatever Retval held when the failure occurred, usually the typed
            ' default or an empty string. The message box with code ERR/TOOL/014 appears only when
            ' ErrMsgFlag is True.
            If ErrMsgFlag Then MsgBox("ERR/TOOL/014" & vbCrLf & Err.Description & vbCrLf & con.DataSource, MsgBoxStyle.Critical, Err.Source)
        End Try
        Return (Retval)
    End Function

    ''' <summary>
    ''' Setup positions 1–77 are contiguous. After that come 81–126, 127–130, 135–145 and 154–162,
    ''' so positions 78–80, 131–134 and 146–153 have no name.
    ''' </summary>
    Public Const SCVNO As Object = 1
    Public Const SJVNO As Object = 2
    Public Const SFREP As Object = 3
    Public Const SCLBAL As Object = 4
    Public Const SGPROF As Object = 5
    Public Const SNPROF As Object = 6
    Public Const SACC1 As Object = 7
    Public Const SACC2 As Object = 8
    Public Const SACC3 As Object = 9
    Public Const SACC4 As Object = 10
    Public Const SACC5 As Object = 11
    Public Const SGUNIT1 As Object = 12
    Public Const SGUNIT2 As Object = 13
    Public Const STAXRATE1 As Object = 14
    Public Const STAXRATE2 As Object = 15
    Public Const STAXRATE3 As Object = 16
    Public Const STAXRATE4 As Object = 17
    Public Const STAXRATE5 As Object = 18
    Public Const STAXRATE6 As Object = 19
    Public Const STAXRATE7 As Object = 20
    Public Const STAXRATE8 As Object = 21
    Public Const SCH1 As Object = 22
    Public Const SCH2 As Object = 23
    Public Const SCH3 As Object = 24
    Public Const SCH4 As Object = 25
    Public Const SCH5 As Object = 26
    Public Const SCH6 As Object = 27
    Public Const SCH7 As Object = 28
    Public Const SCH8 As Object = 29
    Public Const SCH9 As Object = 30
    Public Const SCH10 As Object = 31
    Public Const SSTYRDAY As Object = 32
    Public Const SSTYRMNTH As Object = 33

    Public Const SPM1 As Object = 34
    Public Const SPM2 As Object = 35
    Public Const SPM3 As Object = 36
    Public Const SPM4 As Object = 37
    Public Const SSTK1 As Object = 38
    Public Const SSTK2 As Object = 39
    Public Const SSTK3 As Object = 40
    Public Const SBILLPAD As Object = 41
    Public Const STOTLINE As Object = 42
    Public Const SGAPLINE As Object = 43
    Public Const SADJLINE As Object = 44
    Public Const SBILLFORMAT As Object = 45
    Public Const STC1 As Object = 46
    Public Const STC2 As Object = 47
    Public Const STC3 As Object = 48
    Public Const STC4 As Object = 49
    Public Const STC5 As Object = 50
    Public Const STC6 As Object = 51
    Public Const STC7 As Object = 52
    Public Const SSM1 As Object = 53
    Public Const SSM2 As Object = 54
    Public Const SSM3 As Object = 55
    Public Const SSM4 As Object = 56
    Public Const SSM5 As Object = 57
    Public Const SSM6 As Object = 58
    Public Const SSM7 As Object = 59
    Public Const SSM8 As Object = 60
    Public Const SSM9 As Object = 61
    Public Const SSM10 As Object = 62
    Public Const SSM11 As Object = 63
    Public Const SSM12 As Object = 64
    Public Const SSM13 As Object = 65
    Public Const SSM14 As Object = 66
    Public Const SVATPERC As Object = 67
    Public Const SAVATPERC As Object = 68
    Public Const SCSTPERC As Object = 69
    Public Const SACSTPERC As Object = 70
    Public Const STAXPERC As Object = 71
    Public Const STECSPERC As Object = 72
    Public Const STSHEPERC As Object = 73
    Public Const SRECEPTEXT As Object = 74
    Public Const SPAYMTEXT As Object = 75
    Public Const SINVCTYPE As Object = 76
    Public Const SACC6 As Object = 77
    Public Const SDATEDEFPSLIP As Object = 81
    Public Const SRATEFROM As Object = 82
    Public Const STAXPERC1 As Object = 83
    Public Const STECSPERC1 As Object = 84
    Public Const STSHEPERC1 As Object = 85
    Public Const GROSSPROFLOSSACC As Object = 86
    Public Const PLGROSSPROFLOSSACC As Object = 87
    Public Const NETPROFLOSSACC As Object = 88
    Public Const PROFLOSSACC As Object = 89
    Public Const JV1ID As Object = 90
    Public Const JV2ID As Object = 91
    Public Const USRFORMID As Object = 92
    Public Const DEFBILLPATH As Object = 93
    Public Const STSBCPERC1 As Object = 94
    Public Const SDATESBC As Object = 95
    Public Const SGUNIT3 As Object = 96
    Public Const SGUNIT4 As Object = 97
    Public Const SCASHAC As Object = 98
    Public Const SBANKAC As Object = 99
    Public Const STKCPERC1 As Object = 100
    Public Const SDATEKC As Object = 101
    Public Const SRT1 As Object = 102
    Public Const SRT2 As Object = 103
    Public Const SRT3 As Object = 104
    Public Const SSTDSAC As Object = 105
    Public Const SSEPFAC As Object = 106
    Public Const SSPTAC As Object = 107
    Public Const STXGOODS As Object = 108
    Public Const SINVIMG As Object = 109
    Public Const SINVPATH As Object = 110
    Public Const SDBNO As Object = 111
    Public Const SCRNO As Object = 112
    Public Const SPSKIP As Object = 113
    Public Const STRDEBIT As Object = 114
    Public Const STRCREDIT As Object = 115
    Public Const SINCOME As Object = 116
    Public Const SEXPENSE As Object = 117
    Public Const SASSET As Object = 118
    Public Const SLIABILITY As Object = 119
    Public Const STTITLE As Object = 120
    Public Const SPTITLE As Object = 121
    Public Const SBTITLE As Object = 122
    Public Const SIMPAC As Object = 123
    Public Const SCLUBINV As Object = 124
    Public Const SIDELJV As Object = 125
    Public Const SIMANUAL As Object = 126

    Public Const SNOTDEC As Object = 127
    Public Const BPREFIX As Object = 128
    Public Const BPOSTFIX As Object = 129
    Public Const SCUSTOMISEINV As Object = 130

    Public Const GROSSCLSTOCKAC As Object = 135
    Public Const ASCLSTOCKAC As Object = 136
    Public Const ACTCLBALANCE As Object = 137
    Public Const JV3ID As Object = 138
    Public Const DEPRAC As Object = 139
    Public Const IPAIDAC As Object = 140
    Public Const IRCVDAC As Object = 141
    Public Const SGDTYPE As Object = 142
    Public Const SGSUMFLAG As Object = 143
    Public Const SGINVPFXMONTH As Object = 144
    Public Const SGINVPFXSEPTR As Object = 145

    Public Const SDEFTDSAC As Object = 154
    Public Const SDEFTCSAC As Object = 155
    Public Const SPOPOSTALADDR As Object = 156
    Public Const SINVDEFEDIT As Object = 157
    Public Const SPRNUNITHFPG As Object = 158
    Public Const SINVGDCOMM As Object = 159
    Public Const STCSTYPE As Object = 160

    Public Const SUDYMREGNO As Object = 161
    Public Const SUPDTOPBAL As Object = 162
    ''' <summary>
    ''' This field has no As clause, so it is typed Object and holds 162, the value of SUPDTOPBAL. A
    ''' setup constant added after SUPDTOPBAL needs this field moved to it as well.
    ''' </summary>
    Public SETUPARRLENGTH = SUPDTOPBAL

    Public SPOSAllowDiff As Boolean = False

    Public CustomiseInvPath As String = ""

    ''' <summary>
    ''' The VB bound is the upper index, so the array has 51 elements, indices 0 to 50.
    ''' </summary>
    Public SDefaultArr(50) As Object

    Public UsrBillPath As String = ""

    ''' <summary>
    ''' Upper bounds 12 and 7 give a 13 by 8 table of 104 Integers, all starting at 0.
    ''' </summary>
    Public LockSetupArr(12, 7) As Integer

    Public SetupArr As Object = Nothing

    Public ExcelPath As String = ""
    Public HtmPath As String = ""
    Public WordPath As String = ""

    Public MSMEVerFile As String = "msme2023.act"

    ''' <summary>
    ''' Index 0 is an empty entry, so state positions start at 1 and a zero index means no state
    ''' chosen.
    ''' </summary>
    Public StateArr() As String = {"", "ANDAMAN AND NICOBAR ISLANDS", "ANDHRA PRADESH", "ARUNACHAL PRADESH",
            "ASSAM", "BIHAR", "CHANDIGARH", "CHHATISHGARH", "DADRA & NAGAR HAVELI", "DAMAN & DIU",
            "DELHI", "GOA", "GUJARAT", "HARYANA", "HIMACHAL PRADESH", "JAMMU & KASHMIR", "JHARKHAND",
            "KARNATAKA", "KERALA", "LAKHSWADEEP", "MADHYA PRADESH", "MAHARASHTRA", "MANIPUR", "MEGHALAYA",
            "MIZORAM", "NAGALAND", "ORISSA", "PONDICHERRY", "PUNJAB", "RAJASTHAN", "SIKKIM",
            "TAMILNADU", "TELANGANA", "TRIPURA", "UTTAR PRADESH", "UTTARAKHAND", "WEST BENGAL", "OTHERS"}

    ''' <summary>
    ''' Parallel to StateArr: both tables have 38 entries and start with an empty entry, and a code
    ''' belongs to the state at the same index. For example, index 12 pairs GUJARAT with "24", and
    ''' index 21 pairs MAHARASHTRA with "27". A state inserted into one table needs its code
    ''' inserted at the same position in the other.
    ''' </summary>
    Public StateCode() As String = {"", "35", "37", "12", "18", "10", "04", "22", "26", "25", "07", "30", "24", "06", "02",
                                      "01", "20", "29", "32", "31", "23", "27", "14", "17", "15", "13", "21", "34", "03", "08",
                                      "11", "33", "36", "16", "09", "05", "19", "97"}


    'Below code is secssary for reconsilation
    Public IsACT2019 As Boolean = False
    Public IsACT2020 As Boolean = False
    Public IsACT2021 As Boolean = False
    Public IsACT2022 As Boolean = False
    Public IsACT2023 As Boolean = False
    Public IsACT2024 As Boolean = False

End Module
End Namespace
