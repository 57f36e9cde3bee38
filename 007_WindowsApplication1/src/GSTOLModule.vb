' Shared state and helper routines for a GST return tool. The constants are numeric codes for
' return types, GSTR-1 and GSTR-2 sections, ledger and report tables, and kinds of assessee. The
' public fields hold the current assessee, signatory, period and database handles. GetPartyDet is
' the only routine here that queries the database: it finds or creates a party row through
' StructM.Con and uses GetStateName and GetStateCode to fill in state details, so StructM must be
' open before it runs. The other helpers convert months, state names, dates and text in both
' directions and check strings against a pattern.
Imports System.Net
Imports Newtonsoft.Json
Imports System.Security.Cryptography.X509Certificates
Imports System.Text.RegularExpressions
Imports myGTOOL

Module GSTOLModule

    Public Cmd As Object
    Public Dr As Object
    ''' <summary>
    ''' FileOptionFlag is compared against these two string codes and defaults to USEOTP.
    ''' </summary>
    Public Const USEOTP = "1"
    Public Const USEDSC = "2"
    Public MyCert As X509Certificate2

#Region "Common Constant"

    ''' <summary>
    ''' Codes that pick a return type. They run from 1 to 7 and are separate from the section codes
    ''' below.
    ''' </summary>
    Public Const GSTR1 As Integer = 1
    Public Const GSTR3B As Integer = 2
    Public Const GSTR2A As Integer = 3
    Public Const GSTR2B As Integer = 4
    Public Const GSTR2BQ As Integer = 5
    Public Const GSTR9 As Integer = 6
    Public Const GSTR9C As Integer = 7
#End Region
#Region " GSTR 1 Constant"

    ''' <summary>
    ''' Section codes for GSTR-1. They go up to G1_LEN (40), so any of them can index OptionArr and
    ''' G1SectArr directly.
    ''' </summary>
    Public Const G1_B2B As Integer = 1
    Public Const G1_B2CL As Integer = 2
    Public Const G1_B2CS As Integer = 3
    Public Const G1_EXP As Integer = 4
    Public Const G1_CDNR As Integer = 5
    Public Const G1_CDNUR As Integer = 6
    Public Const G1_AT As Integer = 7

    Public Const G1_TXPD As Integer = 9
    Public Const G1_NIL = 17
    Public Const G1_HSN = 18
    Public Const G1_DOC = 19

    Public Const G1_B2BA As Integer = 10
    Public Const G1_B2CLA As Integer = 11
    Public Const G1_B2CSA As Integer = 12

    Public Const G1_EXPA As Integer = 15
    Public Const G1_CDNRA As Integer = 13
    Public Const G1_CDNURA As Integer = 14
    Public Const G1_ATA As Integer = 8

    Public Const G1_TXPDA As Integer = 16


    Public Const G1_B2B_4A As Integer = 21
    Public Const G1_B2B_4B As Integer = 22
    Public Const G1_B2B_6C As Integer = 23
    Public Const G1_B2B_SEZWOP As Integer = 24
    Public Const G1_B2B_SEZWP As Integer = 25
    Public Const G1_CDNR_4A As Integer = 26
    Public Const G1_CDNR_4B As Integer = 27
    Public Const G1_CDNR_6C As Integer = 28
    Public Const G1_CDNR_SEZWOP As Integer = 29
    Public Const G1_CDNR_SEZWP As Integer = 30
    Public Const G1_B2BA_4A As Integer = 31
    Public Const G1_B2BA_4B As Integer = 32
    Public Const G1_B2BA_6C As Integer = 33
    Public Const G1_B2BA_SEZWOP As Integer = 34
    Public Const G1_B2BA_SEZWP As Integer = 35

    Public Const G1_CDNRA_4A As Integer = 36
    Public Const G1_CDNRA_4B As Integer = 37
    Public Const G1_CDNRA_6C As Integer = 38
    Public Const G1_CDNRA_SEZWOP As Integer = 39
    Public Const G1_CDNRA_SEZWP As Integer = 40


    ''' <summary>
    ''' G1_LEN equals the highest section code, 40 (G1_CDNRA_SEZWP), and D_LEN has the same value.
    ''' </summary>
    Public Const G1_LEN As Integer = 40

#End Region

#Region "GSTR2 Constant"

    ''' <summary>
    ''' G2_ISD and the two shared import codes use 38, 39 and 40, the same numbers as G1_CDNRA_6C,
    ''' G1_CDNRA_SEZWOP and G1_CDNRA_SEZWP. A code by itself therefore doesn't show which set it
    ''' belongs to.
    ''' </summary>
    Public Const G2_ISD As Integer = 38
#End Region

#Region "GSTR1 and GSTR2 Common Constant"
    Public Const D_IMPG As Integer = 39
    Public Const D_IMPSEZ As Integer = 40
#End Region

#Region "Table Constant"
    ''' <summary>
    ''' Table and report selectors come in two bands, 0 to 12 and 21 to 28. LedgerFlag defaults to
    ''' 21, which is DIFFLIABPAID.
    ''' </summary>
    Public Const CASH_LEDGER As Integer = 0
    Public Const CREDIT_LEDGER As Integer = 1
    Public Const LIABILITY_LEDGER As Integer = 2
    Public Const CHALLAN_DETAIL As Integer = 3

    Public Const GSTLEDGERBAL_DETAIL As Integer = 4
    Public Const GSTDASHBOARD_DETAIL As Integer = 5

    Public Const RPT_CRDIT_LIAB_STATEMENT As Integer = 6
    Public Const RPT_LIAB_EXP_REVCHARGE As Integer = 7
    Public Const RPT_LIAB_DUE_REVCHARGE As Integer = 8
    Public Const RPT_LIAB_EXP_SEZSUPLY As Integer = 9
    Public Const RPT_ITC_CREDIT_CLAIMDUE As Integer = 10

    Public Const CASHBALANCEDETAIL As Integer = 11
    Public Const ITCBALANCEDETAIL As Integer = 12

    Public Const DIFFLIABPAID As Integer = 21
    Public Const TAXLIABITCSUMRY As Integer = 22
    Public Const TAXLIABOTHEXPREVCHR As Integer = 23
    Public Const TAXLIABREVCHR As Integer = 24
    Public Const TAXLIABEXPSEZ As Integer = 25

    Public Const ITCCLAIMWOIMPG As Integer = 26
    Public Const ITCCLAIMIMPG As Integer = 27
    Public Const ITCCLAIMREVCHR As Integer = 28

#End Region
#Region "Assessee Constant"
    ''' <summary>
    ''' The filing period letter. AssRetPeriod and the four quarter fields AssRetPeriodQ1 to Q4 hold
    ''' one of these and all start as monthly ("M").
    ''' </summary>
    Public Const ASS_MONTHLY As String = "M"
    Public Const ASS_QUARTERLY As String = "Q"

    Public Const Ass_REGULAR As Integer = 1
    Public Const Ass_NRI As Integer = 2
    Public Const Ass_UID As Integer = 3
    Public Const Ass_CASUALPERSON As Integer = 4
    Public Const Ass_TAXDEDUCTOR As Integer = 5
    Public Const Ass_TAXCOLLECTOR As Integer = 6
    Public Const Ass_ISD As Integer = 7
    Public Const Ass_OTHERREG As Integer = 8
    Public Const Ass_COMPOSITE As Integer = 9
    Public Const Ass_SEZUNIT As Integer = 10
    Public Const Ass_SEZDEVELOPER As Integer = 11
#End Region

    Public InvNo As String
    Public Period As String
    Public FirstMonth As String

#Region "GST Detail"

#Region "Document Issued"
    Public Const D_LEN As Integer = 40
#End Region

#End Region

#Region "Global Definition "
    ''' <summary>
    ''' One counterparty entry. GSTINDETAILSFORGSTR2A holds a list of these.
    ''' </summary>
    Public Class cpty
        Property cfs As String
        Property cname As String
        Property rc As String
        Property stin As String
    End Class

    ''' <summary>
    ''' Per-counterparty totals. Every value, counts and amounts alike, is kept as a string.
    ''' </summary>
    Public Class cpty_sum
        Property ctin As String
        Property chksum As String
        Property ttl_rec As String
        Property ttl_val As String
        Property ttl_tax As String
        Property ttl_igst As String
        Property ttl_sgst As String
        Property ttl_cgst As String
        Property ttl_cess As String
    End Class

    Public Class GSTINDETAILSFORGSTR2A
        Property cpty As List(Of cpty)
        Property rc As Integer
    End Class
#End Region

    ''' <summary>
    ''' Sets PArr(StartPos) through the last element to ArVal, using late binding so any array type
    ''' can be passed. If StartPos is past the end, nothing is set. Any failure is shown in a
    ''' message box with code ERR/ETXFILE/030.
    ''' </summary>
    Public Sub afill(ByVal PArr As Object, ByVal ArVal As Object, Optional ByVal StartPos As Integer = 0)
        Dim I As Integer

        Try

            Dim FromPos As Integer = StartPos
            Dim ToPos As Integer = PArr.Length - 1
            For I = FromPos To ToPos
                PArr(I) = ArVal
            Next

        Catch ex As Exception
            MsgBox("ERR/ETXFILE/030" + vbCrLf + Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub


    ''' <summary>
    ''' Sets every element of arr to val. Exceptions are swallowed, so a Nothing array just leaves
    ''' the call doing nothing.
    ''' </summary>
    Public Sub ofill(ByRef arr As Object(), val As String)
        Try
            For I = 0 To arr.Count - 1
                arr(I) = val
            Next
        Catch ex As Exception

        End Try

    End Sub


    Public isAccountFlag As Boolean = False
    Public CurrYear As Integer = 2021
    ''' <summary>
    ''' GetPartyDet sends all of its SELECT, INSERT and UPDATE statements to StructM.Con. StructY
    ''' and StructMGst are other database handles held at module level.
    ''' </summary>
    Public StructM As MDBTool.MyDatabase = New MDBTool.MyDatabase
    Public StructY As MDBTool.MyDatabase = New MDBTool.MyDatabase
    Public StructMGst As MDBTool.MyDatabase = New MDBTool.MyDatabase

    Public StructYOpenFlag As Boolean = False
    Public StructMOpenFlag As Boolean = False
    Public AssUserId As String = ""
    Public AssUserPass As String = ""
    Public AssGSTIN As String = ""
    Public AssId As Integer = 0

    Public AssName As String = ""
    Public AssRetPeriod As String = "M"
    Public AssTypeFlag As Integer = 0
    Public AssStateCode As String = ""
    Public AssState As String = ""
    Public GSTReturnType As String = ""

    Public RerutnPara As String = ""
    Public GSTMonthStr As String = ""
    Public IIFFLAG As String = "N"
    Public AssDataPath As String = ""
    Public YearDataPath As String = ""

    Public dtFromStr As String = ""

    Public dtToStr As String = ""
    Public GSTReturnUpload As String = ""

    Public GSTReturnFilePath As String = ""

    Public AssSignPAN As String = ""
    Public AssSignMobile As String = ""
    Public AssSigneMail As String = ""

    Public AssSignName As String = ""
    Public AssSignLName As String = ""
    Public AssSignDesg As String = ""
    Public IsNILReturn As String = "N"

    Public AssSignOption As String = ""
    Public FileOptionFlag As String = USEOTP
    ''' <summary>
    ''' VB array bounds are inclusive, so OptionArr(D_LEN) has 41 slots, 0 to 40, enough for every
    ''' G1_* section code as an index.
    ''' </summary>
    Public OptionArr(D_LEN) As Boolean

    Public G1SectArr(D_LEN) As Integer

    Public LedgerFlag As Integer = 21


    ''' <summary>
    ''' Yearly period code, 20. GetMonthIndex returns the same value for "Annual".
    ''' </summary>
    Public GANNUAL As Integer = 20

    Public AssRetPeriodQ1 As String = "M"

    Public AssRetPeriodQ2 As String = "M"

    Public AssRetPeriodQ3 As String = "M"

    Public AssRetPeriodQ4 As String = "M"
#Region "Reconcile"
    ''' <summary>
    ''' Reconciliation codes for GSTR-2 sections. They run from 11 to 23 and overlap the numbers of
    ''' the GSTR-1 section codes.
    ''' </summary>
    Public Const G2_B2B As Integer = 11
    Public Const G2_IMPG As Integer = 12
    Public Const G2_IMPS As Integer = 13
    Public Const G2_CDN As Integer = 14
    Public Const G2_NILL As Integer = 15
    Public Const G2_TXI As Integer = 16
    Public Const G2_HSNSUM As Integer = 17
    Public Const G2_B2BUR As Integer = 18
    Public Const G2_ITCRVSL As Integer = 19
    Public Const G2_CDNUR As Integer = 20
    Public Const G2_TXPD As Integer = 21
    Public Const G2_B2BA As Integer = 22
    Public Const G2_CDNA As Integer = 23
#End Region

#Region "GSTOFFLINEONLY"

    Public MainCooki As CookieContainer = New CookieContainer()
    Public components As System.ComponentModel.IContainer = Nothing
#End Region

#Region "GSTEZEXPORTMODULE"
    Public jsonpath As String = ""

    ''' <summary>
    ''' A single parser instance kept at module level for the JSON routines.
    ''' </summary>
    Public MyJson As JsonParse = New JsonParse()
#End Region


#Region "PARTY DETAILS AND ITEM DETAILS"
    ''' <summary>
    ''' Indexes into the array that GetPartyDet returns: 0 TABID, 1 GSTIN or PAN, 2 name, 3 state, 4
    ''' state code.
    ''' </summary>
    Public Const PARTYTABID As Integer = 0
    Public Const PARTYCTIN As Integer = 1
    Public Const PARTYNAME As Integer = 2
    Public Const PARTYSTATE As Integer = 3
    Public Const PARTYSTATECODE As Integer = 4
#End Region

#Region "GST STRUCTURE"
    Public Const GSTABID = 0
    Public Const GSTYPE = 1
    Public Const GSCODE = 2
    Public Const GSNAME = 3
    Public Const GSDESC = 4
#End Region

    Public SERVERPATH As String = ""
    Public MAINUPDTPATH As String = ""
    Public ASSUPDTPATH As String = ""
    Public ASSFILE As String = ""

    Public MYPassWord As String = "YOUR_PASSWORD_HERE"
    Public MYAccPassWord As String = "YOUR_ACC_PASSWORD_HERE"

    Public DefDateFormat As String = ""
    Public DateSepChar As Char = Nothing
    Public NullDate1 As String = ""
    Public NullDate2 As String = ""
    Public BlankDate As String = ""
    ''' <summary>
    ''' Finds the party row in TbName by PAN when ctin has 10 characters, by GSTNO otherwise, or by
    ''' name when ctin is blank. If no row is found it inserts one, and it updates PTYPE and FLAG
    ''' either way. The returned array is laid out as described by PARTYTABID to PARTYSTATECODE.
    ''' Example: ctin and name both empty leaves the WHERE clause empty, so there is no lookup;
    ''' ptyId stays 0 and a new row is inserted with the name "P_". On any exception a message box
    ''' appears and the array is returned with whatever was filled so far.
    ''' </summary>
    Public Function GetPartyDet(TbName As String, ctin As String, Optional ByVal name As String = "", Optional ByVal state As String = "", Optional ByVal PartyType As String = "") As String()
        Dim ary_party(5) As String
        Dim whr_str As String = ""
        Dim ptyId As Integer : Dim _StateCode As String = "" : Dim _SqlCmd As String = ""
        ' Single quotes are doubled so that a name, GSTIN or state containing an apostrophe stays
        ' inside the quoted SQL literal built below.
        name = name.Replace("'", "''")
        Try

            ctin = ctin.ToUpper.Trim
            ctin = ctin.Replace("'", "''")
            If state IsNot Nothing Then state = state.Replace("'", "''")
            If ctin.Length = 10 Then
                If ctin.Trim <> "" Then
                    whr_str = " WHERE PAN='" + ctin.Trim + "'"
                ElseIf name <> "" Then
                    ' The generic unregistered-customer names are stored once per state, with the
                    ' upper-cased state appended. For example "B2CS_PARTY" with state "Goa"
                    ' becomes "B2CS_PARTY_GOA", and the match also checks STATE.
                    If name.ToUpper = "B2CS_PARTY".ToUpper Or name.ToUpper = "B2C_PARTY".ToUpper Then
                        whr_str = " WHERE NAME='" & name + "_" & state.Trim.ToUpper & "'  AND PAN='" + ctin.ToUpper.Trim + "' AND STATE='" & state & "'"
                        name = name + "_" + state.Trim.ToUpper
                    Else
                        whr_str = " WHERE NAME='" & name & "'AND PAN='" + ctin.ToUpper.Trim + "' "
                    End If
                End If

            Else
                If ctin.Trim <> "" Then
                    whr_str = " WHERE GSTNO='" + ctin.Trim + "'"
                ElseIf name <> "" Then
                    If name.ToUpper = "B2CS_PARTY".ToUpper Or name.ToUpper = "B2C_PARTY".ToUpper Then
                        whr_str = " WHERE NAME='" & name + "_" & state.Trim.ToUpper & "' AND STATE='" & state & "'"
                        name = name + "_" + state.Trim.ToUpper
                    Else
                        whr_str = " WHERE NAME='" & name & "'"
                    End If
                End If
            End If
            If whr_str <> "" Then
                ' The lookup runs only when a WHERE clause was built. Otherwise ptyId keeps its
                ' default of 0, which is treated below as "not found".
                ptyId = MDBTool.GetValue(StructM.Con, "Select TABID FROM " & TbName & whr_str, True)
            End If
            Try
                ' Default party type: "Regular" when a GSTIN or PAN was supplied, "Unknown" when
                ' it wasn't.
                If PartyType.Trim = "" And ctin.Trim <> "" Then
                    PartyType = "Regular"
                ElseIf PartyType.Trim = "" Then
                    PartyType = "Unknown"
                End If
            Catch ex As Exception
                PartyType = "Regular"
            End Try
            Dim isComp As Integer = 0
            ' "Composite" in any letter case is normalised to that spelling and stored with
            ' ASCTPERSON = 1. Every other type stores 0.
            If PartyType.ToUpper.Trim = "COMPOSITE" Then
                isComp = 1
                PartyType = "Composite"
            End If
            PartyType = PartyType.Replace("'", "''")
            If ptyId = 0 Then
                ' New rows take their id from MDBTool.GetNextId on the TabId column, and the id is
                ' written explicitly in the INSERT.
                ptyId = MDBTool.GetNextId(StructM.Con, TbName, "TabId")
                If ctin.Length = 10 Then
                    If name <> "" Then
                        _SqlCmd = "INSERT INTO " & TbName & " (TABID,PAN,NAME,STATE,PTYPE,ASCTPERSON) VALUES(" & ptyId & ",'" & ctin.ToUpper.Trim & "','" & name & "','" & state & "','" & PartyType & "'," & isComp & ")"
                    Else
                        ' With no name supplied, the row is named "P_" plus the GSTIN or PAN. The
                        ' existing-row branch looks for this pattern later, so a real name can
                        ' replace it.
                        name = "P_" & ctin.ToUpper.Trim
                        _SqlCmd = "INSERT INTO " & TbName & " (TABID,PAN,NAME,STATE,PTYPE,ASCTPERSON) VALUES(" & ptyId & ",'" & ctin.ToUpper.Trim & "','" & name & "','" & state & "','" & PartyType & "'," & isComp & ")"
                    End If
                Else
                    If name <> "" Then
                        _SqlCmd = "INSERT INTO " & TbName & " (TABID,GSTNO,NAME,STATE,PTYPE,ASCTPERSON) VALUES(" & ptyId & ",'" & ctin.Trim & "','" & name.Trim & "','" & state.Trim & "','" & PartyType & "'," & isComp & ")"
                    Else
                        name = "P_" & ctin.Trim
                        _SqlCmd = "INSERT INTO " & TbName & " (TABID,GSTNO,NAME,STATE,PTYPE,ASCTPERSON) VALUES(" & ptyId & ",'" & ctin.Trim & "','" & name.Trim & "','" & state.Trim & "','" & PartyType & "'," & isComp & ")"
                    End If
                End If
                MDBTool.DBQuery(StructM.Con, _SqlCmd, True)
                ' For a new row the state code comes from the state name the caller passed, not
                ' from the GSTIN.
                _StateCode = GetStateCode(state)
            Else
                Dim oldName As String = MDBTool.GetValue(StructM.Con, "SELECT NAME FROM " & TbName & " WHERE TABID=" & ptyId, True)
                ' An existing name is overwritten only while it still contains the "P_"
                ' placeholder for this ctin. Otherwise the stored name wins over the caller's name
                ' and is returned.
                If name.Trim <> "" And oldName.ToUpper.IndexOf("P_" & ctin.Trim.ToUpper) >= 0 Then
                    MDBTool.DBQuery(StructM.Con, "UPDATE " & TbName & " SET NAME='" & name & "' WHERE TABID=" & ptyId, False)
                Else
                    name = oldName
                End If
                ' When the party was matched by name, its GSTIN is read from the row so the caller
                ' gets it back.
                If ctin = "" Then
                    ctin = MDBTool.GetValue(StructM.Con, "SELECT GSTNO FROM " & TbName & " WHERE TABID=" & ptyId, True)
                End If
                ' The stored STATE replaces the caller's state. A value containing "-" is treated
                ' as missing and cleared.
                state = MDBTool.GetValue(StructM.Con, "SELECT STATE FROM " & TbName & " WHERE TABID=" & ptyId, True)
                _StateCode = GetStateCode(state)
                If state.Contains("-") Then
                    state = ""
                End If
                Try
                    If state = "" Then
                        ' A missing state is rebuilt from the first two digits of a 15-character
                        ' GSTIN. For example "27…" becomes "Maharashtra", and the name is then
                        ' read back from the table so the state and the code match.
                        If ctin <> "" And ctin.Length = 15 Then
                            MDBTool.DBQuery(StructM.Con, "UPDATE " & TbName & " SET STATE='" & GetStateName(Mid(ctin.ToString, 1, 2)) & "' WHERE TABID=" & ptyId, False)
                            state = MDBTool.GetValue(StructM.Con, "SELECT STATE FROM " & TbName & " WHERE TABID=" & ptyId, True)
                            _StateCode = GetStateCode(state)
                        End If
                    End If
                Catch ex As Exception

                End Try
                ' PTYPE is rewritten on every call for an existing row. A later call with a
                ' different or defaulted type therefore changes the stored type.
                _SqlCmd = "UPDATE " & TbName & " SET PTYPE='" & PartyType & "' WHERE TABID=" & ptyId
                MDBTool.DBQuery(StructM.Con, _SqlCmd, True)
            End If
            ' FLAG marks job-work parties: it is set to 1 only when the type is exactly "JW" and
            ' to 0 otherwise, on every call.
            If PartyType = "JW" And ptyId <> 0 Then
                MDBTool.DBQuery(StructM.Con, "UPDATE " & TbName & " SET FLAG=1 WHERE TABID=" & ptyId, False)
            Else
                MDBTool.DBQuery(StructM.Con, "UPDATE " & TbName & " SET FLAG=0 WHERE TABID=" & ptyId, False)
            End If

            ary_party(0) = ptyId
            ary_party(1) = ctin.ToUpper
            ary_party(2) = name
            ary_party(3) = state
            ary_party(4) = _StateCode
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return ary_party
    End Function

    ''' <summary>
    ''' Turns a period number into a month name. Unmatched numbers give DefValue, and the uppercase
    ''' and truncation options still apply to it. Example: (9, , True, 3) gives "SEP".
    ''' </summary>
    Public Function GetMonthName(ByVal xMonth As Integer, Optional ByVal DefValue As String = "", Optional ByVal IsUpperCase As Boolean = False, Optional ByVal NoOfChar As Integer = 0) As String
        Dim RetStr As String = DefValue

        Select Case xMonth
            Case 1
                RetStr = "January"
            Case 2
                RetStr = "February"
            ' Quarter period codes 17, 14, 15 and 16 map to the closing months March, June,
            ' September and December.
            Case 3, 17
                RetStr = "March"
            Case 4
                RetStr = "April"
            Case 5
                RetStr = "May"
            Case 6, 14
                RetStr = "June"
            Case 7
                RetStr = "July"
            Case 8
                RetStr = "August"
            Case 9, 15
                RetStr = "September"
            Case 10
                RetStr = "October"
            Case 11
                RetStr = "November"
            Case 12, 16
                RetStr = "December"

        End Select
        If IsUpperCase Then RetStr = RetStr.ToUpper

        ' Truncation happens only when NoOfChar is positive and shorter than the name, so a value
        ' of 0 or one that is too large returns the full name.
        If NoOfChar > 0 And NoOfChar < RetStr.Length Then RetStr = Mid(RetStr, 1, NoOfChar)

        Return RetStr
    End Function
    ''' <summary>
    ''' The reverse of GetMonthName, case-insensitive. Months give 1 to 12, the quarter labels give
    ''' 13 to 16 and "Annual" gives 20 (GANNUAL). Any other text gives DefValue. The result is built
    ''' in a string and converted back to Integer when returned.
    ''' </summary>
    Public Function GetMonthIndex(ByVal xMonth As String, Optional ByVal DefValue As Integer = 0) As Integer
        Dim RetStr As String = DefValue
        Select Case xMonth.ToUpper
            Case "January".ToUpper
                RetStr = 1
            Case "February".ToUpper
                RetStr = 2
            Case "March".ToUpper
                RetStr = 3
            Case "April".ToUpper
                RetStr = 4
            Case "May".ToUpper
                RetStr = 5
            Case "June".ToUpper
                RetStr = 6
            Case "July".ToUpper
                RetStr = 7
            Case "August".ToUpper
                RetStr = 8
            Case "September".ToUpper
                RetStr = 9
            Case "October".ToUpper
                RetStr = 10
            Case "November".ToUpper
                RetStr = 11
            Case "December".ToUpper
                RetStr = 12
            Case "Apr-Jun".ToUpper
                RetStr = 13
            Case "Jul-Sep".ToUpper
                RetStr = 14
            Case "Oct-Dec".ToUpper
                RetStr = 15
            Case "Jan-Mar".ToUpper
                RetStr = 16
            Case "Annual".ToUpper
                RetStr = 20
        End Select
        Return RetStr
    End Function
    ''' <summary>
    ''' The inverse of Conv2SecText: reverses the text, then subtracts (position + 5) from each
    ''' character code. Example: "HF" reverses to "FH", then F (70) − 5 = 65 "A" and H (72) − 6 = 66
    ''' "B", which gives "AB". If a code falls outside Chr's range, that character is dropped
    ''' instead of raising an error.
    ''' </summary>
    Public Function DeConv2SecText(ByVal xValue As String) As String
        Dim RetStr As String = ""
        Dim Strdata As String = ""
        xValue = RevNumber(xValue.Trim)
        Dim I As Integer
        Dim J As String
        For I = 0 To xValue.Length - 1
            J = Asc(xValue.Substring(I, 1))
            Try

                Strdata = Strdata & Chr((J - I - 5))
            Catch ex As Exception
            End Try
        Next
        Return Strdata
    End Function
    ''' <summary>
    ''' Adds (position + 5) to each character code, then reverses the result. Example: "AB" becomes
    ''' F (65 + 5) and H (66 + 6), so "FH", which reverses to "HF". Input is trimmed first, so
    ''' leading and trailing spaces are not kept through a round trip.
    ''' </summary>
    Public Function Conv2SecText(ByVal xValue As String) As String
        Dim RetStr As String = ""
        Dim Strdata As String = ""
        xValue = xValue.Trim
        Dim I As Integer
        Dim J As String
        For I = 0 To xValue.Length - 1
            J = Asc(xValue.Substring(I, 1))
            Strdata = Strdata & Chr(J + I + 5)

        Next
        RetStr = RevNumber(Strdata)
        Return RetStr
    End Function

    ''' <summary>
    ''' Returns the characters in reverse order, for example "123" becomes "321". An empty string
    ''' returns empty.
    ''' </summary>
    Public Function RevNumber(ByVal pKey As String) As String
        Dim xI As Integer
        Dim lPKey As String = ""
        For xI = pKey.Length To 1 Step -1
            lPKey = lPKey & Mid(pKey, xI, 1)
        Next
        Return lPKey
    End Function

    ''' <summary>
    ''' Expects day-first text with two-digit fields at fixed positions, like "25/12/2021". With a
    ''' DD… DefDateFormat the text is converted as is. With MM… the day and month are swapped to
    ''' "12/25/2021" before conversion. Blank input, null input, other formats and conversion
    ''' failures all return Nothing, which is DateTime's default value.
    ''' </summary>
    Public Function ConvToDt(ByVal sDueDt1 As String) As DateTime
        ConvToDt = Nothing
        Try

            If Not IsNothing(sDueDt1) Then
                If Not ToolModule.IsBlankDate(sDueDt1, False) Then
                    If sDueDt1 <> "" Then
                        If UCase(Mid(DefDateFormat, 1, 2)) = "DD" Then
                            ConvToDt = sDueDt1
                        End If
                        If UCase(Mid(DefDateFormat, 1, 2)) = "MM" Then
                            Dim str As String = Mid(sDueDt1, 4, 2) & "/" & Mid(sDueDt1, 1, 2) & "/" & Mid(sDueDt1, 7, 4)
                            ConvToDt = str
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try


    End Function

    ''' <summary>
    ''' Turns a three-letter English month abbreviation, in any case, into a two-digit string.
    ''' Unknown text gives "".
    ''' </summary>
    Public Function GetMonthFrmC3Str(monthstr As String)
        Dim RetStr As String = ""
        Try

            Select Case monthstr.ToUpper
                Case "JAN"
                    RetStr = "01"
                Case "FEB"
                    RetStr = "02"
                Case "MAR"
                    RetStr = "03"
                Case "APR"
                    RetStr = "04"
                Case "MAY"
                    RetStr = "05"
                Case "JUN"
                    RetStr = "06"
                Case "JUL"
                    RetStr = "07"
                Case "AUG"
                    RetStr = "08"
                Case "SEP"
                    RetStr = "09"
                Case "OCT"
                    RetStr = "10"
                Case "NOV"
                    RetStr = "11"
                Case "DEC"
                    RetStr = "12"
            End Select
        Catch ex As Exception

        End Try
        Return RetStr
    End Function
    ''' <summary>
    ''' Splits on the first separator it finds, checking "-", then "/", then ".". The middle part
    ''' may be a number or a three-letter month, and a two-digit year gets "20" in front. Example:
    ''' "05-Jan-21" gives day 5, month 1 and year 2021, then padded day, padded month and year
    ''' joined with no separator (save format) or with "/". If there is no separator, arydt stays
    ''' Nothing, its Length throws, and the outer Try returns the input unchanged.
    ''' </summary>
    Public Function Dept2OurDt(datestr As String, Optional isSaveFormat As Boolean = True)
        Dim retstr As String = datestr
        Dim arydt As String() = Nothing
        Try

            Try
                If datestr.IndexOf("-") >= 0 Then
                    arydt = datestr.Split("-")
                ElseIf datestr.IndexOf("/") >= 0 Then
                    arydt = datestr.Split("/")
                ElseIf datestr.IndexOf(".") >= 0 Then
                    arydt = datestr.Split(".")
                End If
            Catch ex As Exception

            End Try

            Dim daystr As Integer = 0
            Dim monthStr As Integer = 0
            Dim yearstr As Integer = 0
            If arydt.Length = 3 Then
                Try

                    daystr = arydt(0)
                    If arydt(1).Length = 3 Then 'Month String
                        ' Any part other than a known three-letter month that can't convert to
                        ' Integer throws, and the input is returned as it was.
                        monthStr = GetMonthFrmC3Str(arydt(1))
                    Else
                        monthStr = arydt(1)
                    End If
                    yearstr = arydt(2)
                    If yearstr.ToString.Length = 2 Then
                        yearstr = "20" & yearstr
                    End If
                    If isSaveFormat Then
                        retstr = ToolModule.Padleft(daystr, 2, "0") & ToolModule.Padleft(monthStr, 2, "0") & yearstr
                    Else
                        retstr = ToolModule.Padleft(daystr, 2, "0") & "/" & ToolModule.Padleft(monthStr, 2, "0") & "/" & yearstr
                    End If
                Catch ex As Exception
                End Try
            Else

            End If

        Catch ex As Exception
        End Try
        Return retstr
    End Function

    ''' <summary>
    ''' Turns a two-digit state code string into a state name. The code must include the leading
    ''' zero ("07", not "7"), and an unlisted code returns "".
    ''' </summary>
    Public Function GetStateName(ByVal Statecode As String)
        Dim RetStr As String = ""

        Try
            '+++++++++State Code+++++++++++++++++++
            Select Case Statecode
                Case "01"
                    RetStr = "Jammu & Kashmir"
                Case "02"
                    RetStr = "Himachal Pradesh"
                Case "03"
                    RetStr = "Punjab"
                Case "04"
                    RetStr = "Chandigarh"
                Case "05"
                    RetStr = "Uttarakhand"
                Case "06"
                    RetStr = "Haryana"
                Case "07"
                    RetStr = "Delhi"
                Case "08"
                    RetStr = "Rajasthan"
                Case "09"
                    RetStr = "Uttar Pradesh"
                Case "10"
                    RetStr = "Bihar"
                Case "11"
                    RetStr = "Sikkim"
                Case "12"
                    RetStr = "Arunachal Pradesh"
                Case "13"
                    RetStr = "Nagaland"
                Case "14"
                    RetStr = "Manipur"
                Case "15"
                    RetStr = "Mizoram"
                Case "16"
                    RetStr = "Tripura"
                Case "17"
                    RetStr = "Meghalaya"
                Case "18"
                    RetStr = "Assam"
                Case "19"
                    RetStr = "West Bengal"
                Case "20"
                    RetStr = "Jharkhand"
                Case "21"
                    RetStr = "Odisha"
                Case "22"
                    RetStr = "Chhattisgarh"
                Case "23"
                    RetStr = "Madhya Pradesh"
                Case "24"
                    RetStr = "Gujarat"
                Case "25" : RetStr = "Daman & Diu"
                Case "26" : RetStr = "Dadra and Nagar Haveli and Daman and Diu"
                Case "27"
                    RetStr = "Maharashtra"
                Case "29"
                    RetStr = "Karnataka"
                Case "30"
                    RetStr = "Goa"
                Case "31" : RetStr = "Lakshdweep"
                Case "32"
                    RetStr = "Kerala"
                Case "33"
                    RetStr = "Tamil Nadu"
                Case "34" : RetStr = "Puducherry"
                Case "35" : RetStr = "Andaman & Nicobar Islands"
                Case "36"
                    RetStr = "Telangana"
                Case "37"
                    RetStr = "Andhra Pradesh"
                Case "38"
                    RetStr = "Ladakh"
                Case "96"
                    RetStr = "Foreign Country"
                Case "97"
                    RetStr = "Other Territory"

            End Select
        Catch ex As Exception

        End Try
        Return RetStr
    End Function



    ''' <summary>
    ''' The reverse of GetStateName, case-insensitive, and it accepts several alternate spellings
    ''' for one code. Unknown names give "". The state name this returns for code 26 maps back to
    ''' "26", and the other names it returns map back to their own codes.
    ''' </summary>
    Public Function GetStateCode(ByVal StateName As String)
        Dim Statecode As String = ""
        ' Two passes of replacing double spaces collapse a run of up to four spaces into one. For
        ' example "Tamil    Nadu" becomes "Tamil  Nadu" and then "Tamil Nadu".
        StateName = StateName.Replace("  ", " ")
        StateName = StateName.Replace("  ", " ")

        Try
            '+++++++++State Code+++++++++++++++++++
            Select Case StateName.ToUpper
                Case "Jammu & Kashmir".ToUpper, "Jammu and Kashmir".ToUpper
                    Statecode = "01"
                Case "Himachal Pradesh".ToUpper
                    Statecode = "02"
                Case "Punjab".ToUpper
                    Statecode = "03"
                Case "Chandigarh".ToUpper
                    Statecode = "04"
                Case "Uttarakhand".ToUpper
                    Statecode = "05"
                Case "Haryana".ToUpper
                    Statecode = "06"
                Case "Delhi".ToUpper
                    Statecode = "07"
                Case "Rajasthan".ToUpper
                    Statecode = "08"
                Case "Uttar Pradesh".ToUpper
                    Statecode = "09"
                Case "Bihar".ToUpper
                    Statecode = "10"
                Case "Sikkim".ToUpper
                    Statecode = "11"
                Case "Arunachal Pradesh".ToUpper
                    Statecode = "12"
                Case "Nagaland".ToUpper
                    Statecode = "13"
                Case "Manipur".ToUpper
                    Statecode = "14"
                Case "Mizoram".ToUpper
                    Statecode = "15"
                Case "Tripura".ToUpper
                    Statecode = "16"
                Case "Meghalaya".ToUpper
                    Statecode = "17"
                Case "Assam".ToUpper
                    Statecode = "18"
                Case "West Bengal".ToUpper
                    Statecode = "19"
                Case "Jharkhand".ToUpper
                    Statecode = "20"
                Case "Odisha".ToUpper
                    Statecode = "21"
                Case "Chhattisgarh".ToUpper
                    Statecode = "22"
                Case "Madhya Pradesh".ToUpper
                    Statecode = "23"
                Case "Gujarat".ToUpper
                    Statecode = "24"
                Case "Daman & Diu".ToUpper, "Daman and Diu".ToUpper
                    Statecode = "25"
                Case "Dadra & Nagar Haveli".ToUpper, "Dadra and Nagar Haveli".ToUpper, "Dadra and Nagar Haveli and Daman and Diu".ToUpper, "Dadra & Nagar Haveli & Daman & Diu".ToUpper
                    Statecode = "26"
                Case "Maharashtra".ToUpper
                    Statecode = "27"
                Case "Karnataka".ToUpper
                    Statecode = "29"
                Case "Goa".ToUpper
                    Statecode = "30"
                Case "Lakshdweep".ToUpper, "Lakshadweep".ToUpper
                    Statecode = "31"
                Case "Kerala".ToUpper
                    Statecode = "32"
                Case "Tamil Nadu".ToUpper
                    Statecode = "33"
                Case "Pondicherry".ToUpper, "Puducherry".ToUpper, "Punducherry".ToUpper
                    Statecode = "34"
                Case "Andaman & Nicobar Islands".ToUpper, "Andaman and Nicobar Islands".ToUpper
                    Statecode = "35"
                Case "Telangana".ToUpper, "Telengana".ToUpper
                    Statecode = "36"
                Case "Andhra Pradesh".ToUpper
                    Statecode = "37"
                Case "Ladakh".ToUpper
                    Statecode = "38"
                Case "Foreign Country".ToUpper
                    Statecode = "96"
                Case "Other Territory".ToUpper
                    Statecode = "97"

            End Select
        Catch ex As Exception

        End Try
        Return Statecode
    End Function
    ''' <summary>
    ''' Returns the starting year of the financial year for day-first text (dd/mm/yyyy). Example:
    ''' "15/02/2022" falls between 01/01/2022 and 31/03/2022, so it gives 2021, while "15/04/2022"
    ''' gives 2022. Blank input or text shorter than 10 characters gives 0.
    ''' </summary>
    Public Function GetFinYear(ByVal xDate As String)
        Dim RetStr As Integer = 0
        If ToolModule.IsBlankDate(xDate, False) Then Return RetStr
        If xDate.Length < 10 Then Return RetStr
        RetStr = Mid(xDate, 7, 4)

        Dim XFromDt As Integer = 0
        Dim XToDt As Integer = 0
        Dim XDt As Integer = 0

        Try

            XDt = DateTool.SetDateInSaveFormat(xDate)
            XFromDt = DateTool.SetDateInSaveFormat("01/01/" & RetStr)
            XToDt = DateTool.SetDateInSaveFormat("31/03/" & RetStr)

            ' If DateTool returns 0 for the date, no adjustment is made and the calendar year read
            ' from positions 7 to 10 is returned.
            If XDt > 0 Then
                If XFromDt <= XDt And XToDt >= XDt Then
                    RetStr = RetStr - 1
                End If
            End If
        Catch ex As Exception

        End Try

        Return RetStr
    End Function

    ''' <summary>
    ''' Returns a list of error messages, and an empty list means the value passed. Length limits
    ''' are checked only when they are positive, so the default of -1 skips them.
    ''' </summary>
    Public Function ValidateStrPattern(ByVal xVal As String, xPattern As String,
                                       Optional xMin As Integer = -1, Optional xMax As Integer = -1) As ArrayList
        Dim IsValid As Boolean = True
        Dim ErrSt As String = ""
        Dim m As Match = Nothing
        Dim ErrMsgAry As New ArrayList
        If xMin > 0 Then
            If xMin > xVal.ToString.Length Then
                IsValid = False
                ErrSt = "Minimum length must be " & xMin
                ErrMsgAry.Add(ErrSt)
            End If
        End If

        If xMax > 0 Then
            If xMax < xVal.ToString.Length Then
                IsValid = False
                ErrSt = "Maximum length must be " & xMax
                ErrMsgAry.Add(ErrSt)
            End If
        End If

        ' The first match must start at index 0, but it doesn't have to cover the whole string
        ' unless the pattern ends with "$". Example: "[0-9]{2}" passes "12AB" but fails "AB12",
        ' because that match starts at index 2.
        m = Regex.Match(xVal, xPattern)
        If m.Success = False OrElse m.Index <> 0 Then
            IsValid = False
            ErrSt = "Invalid value as per structure (" & xPattern & ")"
            ErrMsgAry.Add(ErrSt)
        End If

        Return ErrMsgAry

    End Function


End Module
