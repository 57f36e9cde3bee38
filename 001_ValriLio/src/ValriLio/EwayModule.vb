' Provides shared integer codes and column positions, plus three functions that turn free-text
' document and supply-type labels into the short codes and numeric ids used elsewhere. The labels
' are compared case-insensitively after trimming, but internal spacing must match exactly.
' GetSubSupplyTypeId yields an id, and GetSubSupplyTypeIndex then turns that id into a position
' that depends on whether the movement is outward or inward. None of the functions keep state
' between calls.
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports Newtonsoft.Json
Imports mySWTOOL.mySWTOOL.EWAYFORM
Imports Newtonsoft.Json.Schema
Namespace ValriLio
Partial Module EWayModule
    ''' <summary>
    ''' The EINV and EWAY groups carry the same values 0 to 6, so code comparing against either
    ''' group sees the same numbers.
    ''' </summary>
    Public Const EINVREGISTRATION = 0
    Public Const EINVLOGIN = 1
    Public Const EINVLOGOUT = 2
    Public Const EINVBILLJSON = 3
    Public Const EINVBILLPRINT = 4
    Public Const EINVBILLFILL = 5
    Public Const EINVBILLCANCEL = 6
    Public MyJson As New JsonParse
    Private ReadJSonFlag As Boolean = False
    Public Const EWAYREGISTRATION = 0
    Public Const EWAYLOGIN = 1
    Public Const EWAYLOGOUT = 2
    Public Const EWAYBILLJSON = 3
    Public Const EWAYBILLPRINT = 4
    Public Const EWAYBILLFILL = 5
    Public Const EWAYBILLCANCEL = 6
    Public Const EWPARTBFILL = 7
    Public Const EWPARTBJSON = 8
    Public Const CEWAYBILLJSON = 11
    Public Const CEWAYBILLPRINT = 12
    Public Const CEWAYBILLFILL = 13

    '11-Chrome Eway Bill Login
    '12-Chrome Eway Bill Open frmPrintPreview 
    '13-Chrome EwayBillFill
    '13-Autofill Chrome Eway Bill and transport details
    Public Const INV_ITEM_TABID = 0
    Public Const INV_ITEM_GSCODE = 2
    Public Const INV_ITEM_GSNAME = 3
    Public Const INV_ITEM_UNIT = 4
    Public Const INV_ITEM_QTY = 5
    Public Const INV_ITEM_GSVAL = 6
    Public Const INV_ITEM_GSTRATE = 7
    Public Const INV_ITEM_NETVAL = 8
    Public Const INV_ITEM_IAMT = 9
    Public Const INV_ITEM_CAMT = 10
    Public Const INV_ITEM_SAMT = 11
    Public Const INV_ITEM_CEAMT = 12
    Public Const INV_ITEM_ELIGIBILITY = 13
    Public Const INV_ITEM_GSTYPE = 14
    Public Const INV_ITEM_ITCIAMT = 15
    Public Const INV_ITEM_ITCCAMT = 16
    Public Const INV_ITEM_ITCSAMT = 17
    Public Const INV_ITEM_ITCCEAMT = 18

    Public Const INV_ITEM_IRATE = 19
    Public Const INV_ITEM_CRATE = 20
    Public Const INV_ITEM_SRATE = 21
    Public Const INV_ITEM_CERATE = 22
    Public Const INV_ITEM_GSDESC = 23
    ''' <summary>
    ''' Positions within an e-way bill record. They are not contiguous: 29 and 33 to 36 have no name
    ''' in this module.
    ''' </summary>
    Public Const EWB_TABID = 0
    Public Const EWB_DOCNO = 1
    Public Const EWB_DOCDATE = 2
    Public Const EWB_EBILLNO = 3
    Public Const EWB_SUPTYPE = 4
    Public Const EWB_SUBSUPTYPE = 5
    Public Const EWB_DOCTYPE = 6
    Public Const EWB_PGSTIN = 7
    Public Const EWB_PNAME = 8
    Public Const EWB_PADD1 = 9
    Public Const EWB_PADD2 = 10
    Public Const EWB_PPLACE = 11
    Public Const EWB_PPIN = 12
    Public Const EWB_PSTATE = 13
    Public Const EWB_PSTATECODE = 14
    Public Const EWB_CGSTIN = 15
    Public Const EWB_CNAME = 16
    Public Const EWB_CADD1 = 17
    Public Const EWB_CADD2 = 18
    Public Const EWB_CPLACE = 19
    Public Const EWB_CPIN = 20
    Public Const EWB_CSTATE = 21
    Public Const EWB_CSTATECODE = 22
    Public Const EWB_TOTALVAL = 23
    Public Const EWB_NETVAL = 24
    Public Const EWB_TOTALCGST = 25
    Public Const EWB_TOTALSGST = 26
    Public Const EWB_TOTALIGST = 27
    Public Const EWB_TOTALCESS = 28
    Public Const EWB_DISTANCE = 30
    Public Const EWB_TRANSNAME = 31
    Public Const EWB_TRANSID = 32
    Public Const EWB_EBILLDATE = 37
    Public Const EWB_VEHICLETYPE = 38
    Public Const EWB_CEWBILLID = 39
    Public Const EWB_TRANSTYPEID = 40
    Public Const EWB_REASON = 41
    Public Const EWB_REASONID = 42
    Public Const EWB_REMARKS = 43
    Public Const EWB_DISPATCHSTATE = 44
    Public Const EWB_SHIPSTATE = 45
    Public Const EWB_TSTATUS = 46
    Public Const EWB_OTHERVAL = 47
    Public Const EWB_TRANSACTIONTYPE = 48
    Public Const EWB_TRANSACTIONTYPEID = 49
    Public Const EWB_SUBSUPTYPEOTH = 50
    ''' <summary>
    ''' Public and writable, starting at 50, which equals the highest position named above
    ''' (EWB_SUBSUPTYPEOTH).
    ''' </summary>
    Public EWINDEX As Integer = 50
    Public EWaySelectJsonFlag As Boolean = False
    Public ReadEWBJonFlag As Boolean = True
    ''' <summary>
    ''' A blank or whitespace-only input returns "", while any other unrecognised text returns
    ''' "OTH". For example, "  delivery challan " is upper-cased and trimmed to "DELIVERY CHALLAN",
    ''' which matches the second challan alternative and gives "CHL". A Nothing argument raises
    ''' NullReferenceException at the first Trim.
    ''' </summary>
    Public Function GetEBillDocType(DocTypeStr As String) As String
        Dim DocTypeStanardStr As String
        Dim Str As String
        DocTypeStanardStr = ""
        If (DocTypeStr.Trim <> "") Then
            Str = DocTypeStr.ToUpper.Trim
            If (Str = "Tax Invoice".ToUpper.Trim) Then
                DocTypeStanardStr = "INV"
            ElseIf (Str = "Bill of Supply".ToUpper.Trim) Then
                DocTypeStanardStr = "BIL"
            ElseIf (Str = "Bill of Entry".ToUpper.Trim) Then
                DocTypeStanardStr = "BOE"
            ElseIf (Str = "Challan".ToUpper.Trim OrElse Str = "Delivery Challan".ToUpper.Trim) Then
                DocTypeStanardStr = "CHL"
            ElseIf (Str = "Credit Note".ToUpper.Trim) Then
                DocTypeStanardStr = "CNT"
            Else
                DocTypeStanardStr = "OTH"
            End If
        End If
        GetEBillDocType = DocTypeStanardStr
    End Function
    ''' <summary>
    ''' The default of 0 is returned for blank or unmatched text, so callers can treat 0 as "no
    ''' match". The upper-casing makes matching case-insensitive, so "job work" gives 4.
    ''' </summary>
    Public Function GetSubSupplyTypeId(SupplyTypeStr As String) As Integer
        Dim mSubSupplyTypeId As Integer
        Dim Str As String
        mSubSupplyTypeId = 0



        Str = SupplyTypeStr.ToUpper.Trim
        If (Str = "Supply".ToUpper.Trim) Then
            mSubSupplyTypeId = 1
        ElseIf (Str = "Import".ToUpper.Trim) Then
            mSubSupplyTypeId = 2
        ElseIf (Str = "Export".ToUpper.Trim) Then
            mSubSupplyTypeId = 3
        ElseIf (Str = "Job Work".ToUpper.Trim) Then
            mSubSupplyTypeId = 4
        ElseIf (Str = "For Own Use".ToUpper.Trim) Then
            mSubSupplyTypeId = 5
        ElseIf (Str = "Job work Returns".ToUpper.Trim) Then
            mSubSupplyTypeId = 6
        ElseIf (Str = "Sales Return".ToUpper.Trim) Then
            mSubSupplyTypeId = 7
        ElseIf (Str = "Others".ToUpper.Trim) Then
            mSubSupplyTypeId = 8
        ElseIf (Str = "SKD/CKD".ToUpper.Trim) Then
            mSubSupplyTypeId = 9
        ElseIf (Str = "Line Sales".ToUpper.Trim) Then
            mSubSupplyTypeId = 10
        ElseIf (Str = "Recipient  Not Known".ToUpper.Trim) Then
            mSubSupplyTypeId = 11
        ElseIf (Str = "Exhibition or Fairs".ToUpper.Trim) Then
            mSubSupplyTypeId = 12
        End If
        Return mSubSupplyTypeId


    End Function
    ''' <summary>
    ''' Expects an id from GetSubSupplyTypeId. The same id can map to different positions depending
    ''' on direction: 5 gives 8 when outward but 7 otherwise. Ids missing from the chosen table,
    ''' including 0, return 0.
    ''' </summary>
    Public Function GetSubSupplyTypeIndex(SupId As Integer, SupTypeStr As String) As Integer
        Dim mIndex As Integer
        mIndex = 0
        ' Only "OUTWARD" or "O", in any case and with surrounding spaces trimmed, selects the
        ' outward table. Every other value, including "", uses the inward table.
        If (SupTypeStr.ToUpper.Trim = "OUTWARD" Or SupTypeStr.ToUpper.Trim = "O") Then
            Select Case SupId
                Case 1
                    mIndex = 1
                ' Ids 2, 6 and 7 have no outward case and fall through to 0.
                Case 3 '"Export"
                    mIndex = 2
                Case 4 '"Job Work"
                    mIndex = 3
                Case 9 '"SKD/CKD"
                    mIndex = 4
                Case 11 '"Recipient  Not Known"
                    mIndex = 5
                Case 10 '"Line Sales"
                    mIndex = 6
                Case 12 '"Exhibition or Fairs"
                    mIndex = 7
                Case 5 '"For Own Use"
                    mIndex = 8
                Case 8 '"Others"
                    mIndex = 9
            End Select
        Else
            ' Ids 3, 4, 10 and 11 have no inward case and return 0. For example, id 9 gives 4 in
            ' both tables.
            Select Case SupId
                Case 1 '"Supply"
                    mIndex = 1
                Case 2 '"Import"
                    mIndex = 2
                Case 6 '"Job work Returns"
                    mIndex = 3
                Case 9 '"SKD/CKD"
                    mIndex = 4
                Case 7 '"Sales Return"
                    mIndex = 5
                Case 12 '"Exhibition or Fairs"
                    mIndex = 6
                Case 5 '"For Own Use"
                    mIndex = 7
                Case 8 '"Others"
                    mIndex = 8
            End Select
        End If
        Return mIndex
    End Function
End Module
End Namespace
