' Imports one party (a supplier or a customer) from a row of values into the company database, and
' gives it a balance row in the year database. ValueArr holds the fields at fixed positions. The
' GST registration text is mapped to an id and a label, and the current import mode in iOptFlag
' picks the debit and credit account groups. The party row is inserted with only its name, then
' filled in by one UPDATE. A Balance row is added only if none exists for the new SRNO.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Xml.Serialization
Imports Newtonsoft.Json
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.InteropServices

Namespace ValriLio
Partial Public Class GImport
    Inherits System.Windows.Forms.Form

    '-------------- PARTY ------------------
    Private Const INAME As Integer = 2, IGSTIN As Integer = 3, IPAN As Integer = 4, IMOBILENO As Integer = 5
    ''' <summary>
    ''' Positions of the party fields within ValueArr, running from the name at 2 to the opening
    ''' balance at 18.
    ''' </summary>
    Private Const IADDR1 As Integer = 6, IADDR2 As Integer = 7, IAREA As Integer = 8, ICITY As Integer = 9, ISTATE As Integer = 10
    Private Const IPINCODE As Integer = 11, ISTD As Integer = 12, IPHONE As Integer = 13, ICONTACTPERSON As Integer = 14, IVENDORID As Integer = 15
    Private Const IEMAILID As Integer = 16, IGSTRETTYPE As Integer = 17, IPOPBALANCE As Integer = 18

    ''' <summary>
    ''' Returns the new party SRNO, or 0 if an error happens before the id is assigned.
    ''' </summary>
    Public Function ImportPartyMaster(ByVal ValueArr As Object, Optional ByVal MPartyRegTypeArr As ArrayList = Nothing) As Integer
        ImportPartyMaster = 0
        Try
            Dim DBSIDE, CRSIDE As Integer
            Dim DBGR As String = "", CRGR As String = ""

            Dim REGTYPE As Integer = 0
            Dim REGTYPESt As String = "Unknown"
            SetMapValue(CStr(ValueArr(IGSTRETTYPE)), MPartyRegTypeArr, REGTYPE, REGTYPESt)
            ' The mapped id is shifted down by one, so a mapped value of 1 is stored as 0.
            REGTYPE -= 1
            ' A non-empty GSTIN with an id of 0 or 3 is forced to Regular (id 1); for example, a
            ' mapped 4 becomes 3 and then 1.
            If ValueArr(IGSTIN) <> "" And (REGTYPE = 0 Or REGTYPE = 3) Then
                REGTYPE = 1 : REGTYPESt = "Regular"
            End If
            ' "S" and "PI" take the supplier groups and "C" and "SI" take the customer groups; any
            ' other flag leaves both group names empty.
            If iOptFlag = "S" Or iOptFlag = "PI" Then
                DBGR = "Advance paid" : CRGR = "Sundry creditors - supplier"
            ElseIf iOptFlag = "C" Or iOptFlag = "SI" Then
                DBGR = "Sundry debtors - customer" : CRGR = "Advance received"
            End If
            ' The group names are looked up as account rows in structM, and their SRNOs become
            ' DBSIDE and CRSIDE.
            DBSIDE = GetValue(structM.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='" & DBGR & "'", True)
            CRSIDE = GetValue(structM.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='" & CRGR & "'", True)
            ' The id comes from GetNextId, and the following INSERT must succeed so that the
            ' UPDATE below has a row to fill.
            ImportPartyMaster = GetNextId(structC.Con, "Party", -1)
            DBQuery(structC.Con, "INSERT INTO Party (SRNO,NAME) VALUES (" & ImportPartyMaster & ",'" & SqlText(ValueArr(INAME)) & "')", False, True, " SRNO=" & ImportPartyMaster)

            Dim InSql As String = "UPDATE Party SET MARK=true"
            InSql += ",TYPE = " & IIf(iOptFlag = "S" Or iOptFlag = "PI", Transactions.T_SUPPLIER, Transactions.T_CUSTOMER) & ",PTYPE = '" & IIf(iOptFlag = "S" Or iOptFlag = "PI", "Supplier", "Customer") & "'"
            InSql += ",GSTNO = '" & SqlText(ValueArr(IGSTIN)) & "',PANO = '" & SqlText(ValueArr(IPAN)) & "',PAGER='" & SqlText(ValueArr(IMOBILENO)) & "',EMAIL='" & SqlText(ValueArr(IEMAILID)) & "'"
            InSql += ",DBSIDE=" & DBSIDE & ",CRSIDE=" & CRSIDE & ",DBGROUP ='" & DBGR & "', CRGROUP ='" & CRGR & "'"
            InSql += ",ADD1='" & SqlText(ValueArr(IADDR1)) & "',ADD2='" & SqlText(ValueArr(IADDR2)) & "'"
            InSql += ",AREA='" & SqlText(ValueArr(IAREA)) & "',CITY='" & SqlText(ValueArr(ICITY)) & "',STATE='" & SqlText(ValueArr(ISTATE)) & "',PIN='" & SqlText(ValueArr(IPINCODE)) & "'"
            InSql += ",STDCODE = '" & SqlText(ValueArr(ISTD)) & "',PHONE='" & SqlText(ValueArr(IPHONE)) & "'"
            InSql += ",PERSON='" & SqlText(ValueArr(ICONTACTPERSON)) & "',CUSTID = '" & SqlText(ValueArr(IVENDORID)) & "',COUNTRY='INDIA'"
            InSql += ",GREGTYPE='" & REGTYPESt & "',GREGID = " & REGTYPE
            InSql += " WHERE SRNO=" & ImportPartyMaster
            DBQuery(structC.Con, InSql, True, True, "")

            ' The existing-row check keeps a second import from duplicating the Balance entry for
            ' the same SRNO.
            If GetValue(structY.Con, "SELECT SRNO FROM Balance WHERE SRNO = " & ImportPartyMaster, True) = 0 Then
                DBQuery(structY.Con, "INSERT INTO Balance (SRNO) VALUES (" & ImportPartyMaster & ")", False, True, " SRNO=" & ImportPartyMaster)
                DBQuery(structY.Con, "UPDATE Balance SET PARTYNM = '" & SqlText(ValueArr(INAME)) & "',PARTYPTY = '" & IIf(iOptFlag = "S" Or iOptFlag = "PI", "Supplier", "Customer") & "',TYPE = " & IIf(iOptFlag = "S" Or iOptFlag = "PI", Transactions.T_SUPPLIER, Transactions.T_CUSTOMER) & ",GSTNO = '" & SqlText(ValueArr(IGSTIN)) & "',GREGTYPE='" & REGTYPESt & "',GREGID = " & REGTYPE & ",PAREA='" & SqlText(ValueArr(IAREA)) & "',PCITY='" & SqlText(ValueArr(ICITY)) & "',DBNAME = '" & DBGR & "', CRNAME = '" & CRGR & "',DBID = " & DBSIDE & ", CRID = " & CRSIDE & " WHERE SRNO = " & ImportPartyMaster, True, True, "")
                ' The opening date is CurrYear followed by "0401". The amount is written with the
                ' invariant culture so the SQL always gets a dot decimal.
                If Val(ValueArr(IPOPBALANCE)) <> 0 Then DBQuery(structY.Con, "UPDATE Balance SET OPDATE='" & CurrYear & "0401',OPBAL=" & CDbl(ValueArr(IPOPBALANCE)).ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE SRNO=" & ImportPartyMaster, False, True, "")
            End If
        Catch
            ' Errors are only shown, and the function then returns whatever id was already
            ' assigned.
            MsgBox(Err.Description)
        End Try
    End Function
End Class
End Namespace
