' Builds e-invoice upload JSON by hand from sale (GSALE) and purchase (GPURCH) rows read over OLE
' DB, and a separate cancellation JSON, logging data problems to a plain-text file that is opened
' in Notepad at the end. eInvJSONFileNew opens the output file and calls GeteInvoice once per
' table, passing the same writer, indent string and running invoice count, so the second pass
' continues the same JSON array. GeteInvoice writes one object per row, section by section,
' calling WriteValidation before each section. WriteValidation appends to the log and raises the
' module-level ErrCount, which both entry functions reset and later read. Small helpers render QR
' codes, Code 128 barcodes and images.
Imports MessagingToolkit.QRCode.Codec
Imports System.Data.OleDb
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema
Imports System.Linq

Namespace ValriLio
''' <summary>
''' Every JSON line follows one pattern. A nesting depth, LevelId, becomes an indent of two spaces
''' per level. That indent is trimmed to an empty string, and newlines are dropped, unless
''' ReadJSonFlag asks for readable output. Commas are placed by hand, either after a member or as a
''' leading "," before the next one, so any block added or removed must keep its punctuation
''' consistent with its neighbours.
''' </summary>
Module eInvoiceJson

    ''' <summary>
    ''' When True, GeteInvoice adds an EwbDtls block to each invoice from the matching EBILLMAST
    ''' row. It is read for every invoice, so it must be set before the export starts.
    ''' </summary>
    Public WithEWBFlag As Boolean = False

    ''' <summary>
    ''' Number of log lines written by WriteValidation. Only eInvJSONFileNew and
    ''' eInvCancelJSONFileNew reset it, so it accumulates across both GeteInvoice passes of one
    ''' export. A value of zero at the end makes the log close with "No error found !".
    ''' </summary>
    Private ErrCount As Integer = 0

    ''' <summary>
    ''' Maps a goods unit string to a three-letter unit code. Blank input gives "OTH"; otherwise the
    ''' first three characters are uppercased, so "kgs" becomes "KGS" and "Bdl." becomes "BDL" and
    ''' then "BND". With no As clause, the result is returned as Object.
    ''' </summary>
    Private Function GeteInvUnitcode(ByVal xGUQCstr As String)
        Dim xUnitstr As String = "OTH"
        Try
            If xGUQCstr.Trim = "" Then Return xUnitstr

            ' Mid takes at most three characters, so a one-letter unit such as "m" gives "M".
            xUnitstr = Mid(xGUQCstr, 1, 3).ToUpper
            If xUnitstr = "BDL" Then xUnitstr = "BND"
        Catch ex As Exception
            ' If the input is Nothing, the Trim call throws, a message box is shown, and the "OTH"
            ' default is still returned.
            MsgBox(Err.Description)
        End Try
        Return xUnitstr
    End Function

    ''' <summary>
    ''' Writes the invoice JSON array to the report folder and returns its path, or an empty string
    ''' when no invoice was written or an error occurred. With InvTabId above zero, only that one
    ''' row is exported: xOptFlag 3 reads it from GPURCH as a credit note, and any other value reads
    ''' it from GSALE as an invoice. Otherwise every marked row with an empty IRN is exported, sales
    ''' first and then purchases, with CondStr added as an extra SQL condition.
    ''' </summary>
    Public Function eInvJSONFileNew(Optional ByVal CondStr As String = "", Optional ByVal ReadJSonFlag As Boolean = False, Optional ByVal InvTabId As Integer = -1, Optional ByVal xOptFlag As Integer = 1) As String
        eInvJSONFileNew = ""
        ' Reset here so the count and the error log describe only this export.
        ErrCount = 0

        ' The name joins year digits, company and an optional row id. A CurrYear of 2024,
        ' CompanyID 7 and InvTabId 15 give "24_7_15_EI.json"; without a row id it is
        ' "24_7_EI.json". Mid takes the third and fourth characters of the year text.
        Dim xFileName As String = REPORTPATH & "\" & Mid(CurrYear.ToString, 3, 2) & "_" & CompanyID & IIf(InvTabId > 0, "_" & InvTabId.ToString, "") & "_EI.json"
        Try
            ' The old log is removed first, and deletion failures are ignored. GeteInvoice also
            ' deletes it at the start of an "INV" pass, and whether the file exists later decides
            ' if Notepad opens it.
            If My.Computer.FileSystem.FileExists(REPORTPATH & "\EIERR.txt") Then My.Computer.FileSystem.DeleteFile(REPORTPATH & "\EIERR.txt")
        Catch
        End Try
        Try
            If My.Computer.FileSystem.FileExists(xFileName) Then My.Computer.FileSystem.DeleteFile(xFileName)
        Catch

        End Try
        Try
            ' The writer stays open across both GeteInvoice calls and is passed by reference, so
            ' each call appends to the same stream.
            Dim sw As New StreamWriter(xFileName)

            Dim Inv_Count As Integer = 0
            Dim xAddStr As String = ""
            Dim LevelId As Integer = 0
            ' The output is a JSON array of invoice objects; in compact mode no newline follows
            ' the bracket.
            sw.Write("[" & IIf(ReadJSonFlag, vbNewLine, ""))

            ' Level 1 is the depth of each invoice object inside the array. In readable mode
            ' xAddStr becomes two spaces; in compact mode it becomes the trimmed empty string.
            LevelId = 1
            xAddStr = Space(LevelId * 2)
            xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)

            ' Single-row export by SRNO. These queries have no ORDER BY clause, which matters only
            ' to the progress-bar sizing step in GeteInvoice.
            If InvTabId > 0 Then
                Select Case xOptFlag
                    Case 3
                        GeteInvoice(sw, "SELECT * FROM GPURCH WHERE SRNO=" & InvTabId, "CRN", ReadJSonFlag, Inv_Count, xAddStr, LevelId)
                    Case 2
                        GeteInvoice(sw, "SELECT * FROM GSALE WHERE SRNO=" & InvTabId, "INV", ReadJSonFlag, Inv_Count, xAddStr, LevelId)
                    Case Else
                        GeteInvoice(sw, "SELECT * FROM GSALE WHERE SRNO=" & InvTabId, "INV", ReadJSonFlag, Inv_Count, xAddStr, LevelId)
                End Select
                ' Jumps past the batch queries to the shared closing code.
                GoTo GetJsonExit
            End If

            ' Batch filter: rows with EMARK true and an empty IRN column. CondStr is raw SQL
            ' appended with AND, and the same filter serves both GSALE and GPURCH, so it must be
            ' valid for both tables.
            Dim TableName As String = " WHERE EMARK=TRUE AND IRN=''" & IIf(CondStr.Trim = "", "", " AND " & CondStr)

            ' Sales are ordered by ENTFLAG and then SRNO, which groups rows by the flag that later
            ' chooses between document types INV and DBN. Inv_Count and xAddStr come back updated
            ' by reference.
            GeteInvoice(sw, "SELECT * FROM GSALE " & TableName & " ORDER BY ENTFLAG,SRNO", "INV", ReadJSonFlag, Inv_Count, xAddStr, LevelId)

            ' Purchase rows become "CRN" documents. Because Inv_Count already holds the sales
            ' count, the first purchase object gets a leading comma whenever sales were written.
            ' This pass is not an "INV" pass, so it is also the one that shows the error log
            ' afterwards.
            GeteInvoice(sw, "SELECT * FROM GPURCH" & TableName & " ORDER BY SRNO", "CRN", ReadJSonFlag, Inv_Count, xAddStr, LevelId)

GetJsonExit:
            ' GeteInvoice last left xAddStr at invoice depth; dropping one level indents the
            ' closing bracket to match the opening one.
            If Inv_Count > 0 Then
                LevelId = LevelId - 1
                xAddStr = Space(LevelId * 2)
                xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                sw.Write(xAddStr & "]" & IIf(ReadJSonFlag, vbNewLine, ""))
            Else
                ' With no invoices the file still holds "[]", but the empty return value tells the
                ' caller there is nothing to upload.
                sw.Write("]" & IIf(ReadJSonFlag, vbNewLine, ""))
                xFileName = ""
            End If
            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
            xFileName = ""
        End Try
        Return xFileName

    End Function

    ''' <summary>
    ''' Runs xcmdStr on structY.Con and appends one e-invoice object per row to JsonVal. xType is
    ''' "INV" for sales and any other value, here "CRN", for purchases. TotalInvCount and xAddStr
    ''' are shared with the caller by reference: the count decides whether a leading comma is needed
    ''' and grows by one per finished invoice. LevelId is a by-value starting depth. The function
    ''' always returns an empty string; its result is the text written.
    ''' </summary>
    Public Function GeteInvoice(ByRef JsonVal As System.IO.StreamWriter, Optional ByVal xcmdStr As String = "", Optional ByVal xType As String = "INV", Optional ByVal ReadJSonFlag As Boolean = False, Optional ByRef TotalInvCount As Integer = 0, Optional ByRef xAddStr As String = "", Optional ByVal LevelId As Integer = 0) As String

        Dim xDocType As String = ""
        Dim xDocNo As String = ""
        Dim xDate As String = ""
        ' Validation log shared by every WriteValidation call in this pass.
        Dim xPath As String = REPORTPATH & "\EIERR.txt"


        Try
            ' Only an "INV" pass clears the log, so messages from a preceding sales pass survive
            ' into the purchase pass that displays them.
            If xType = "INV" Then If My.Computer.FileSystem.FileExists(xPath) Then My.Computer.FileSystem.DeleteFile(xPath)
        Catch
        End Try

        Try
            Dim xDr As OleDb.OleDbDataReader

            Dim xExfrmType As Integer = 0
            Dim xTransType As String = ""
            Dim xSupTypeStr As String = ""
            ' Invoice tables are read through structY.Con, while party, goods and charge master
            ' data are read through structC.Con further down.
            Dim xcmd As New OleDbCommand(xcmdStr, structY.Con)
            xDr = xcmd.ExecuteReader
            Try
                PrgBar.ShowPrgsForm("")
                ' The progress-bar count reuses the query, cut before ORDER BY, with "*" turned
                ' into COUNT(*). So "SELECT * FROM GSALE WHERE X ORDER BY SRNO" becomes "SELECT
                ' COUNT(*) FROM GSALE WHERE X ". With no ORDER BY, IndexOf returns -1 and Mid
                ' throws; the empty Catch then leaves the bar with its current range.
                PrgBar.ProgressBar1.Maximum = GetValue(structY.Con, Mid(xcmdStr, 1, xcmdStr.IndexOf("ORDER BY")).Replace("*", "COUNT(*)"), True)
                PrgBar.ProgressBar1.Value = 0
            Catch
            End Try
            Dim xTotAddAmount As Double
            Dim xTotOthChrg As Double
            Dim xSupGST As String
            Dim xSalCat As Integer
            Dim xConCond As String
            While xDr.Read
                PrgBar.ShowProgress()
                Try
                    ' The additional-charge totals are per invoice. The charge loop inside
                    ' ItemList fills them, and ValDtls reads them.
                    xTotOthChrg = 0
                    xTotAddAmount = 0
                    ' Rows with ENTFLAG 2 take their type and export format from the I-prefixed
                    ' columns; other rows use the plain ones. These two values decide SupTyp below
                    ' and whether ExpDtls is written.
                    xExfrmType = xDr(IIf(xDr("ENTFLAG") = 2, "IINVCTYPE", "INVCTYPE"))
                    xTransType = xDr(IIf(xDr("ENTFLAG") = 2, "IEXFORMAT", "EXFORMAT")).ToString
                    ' For ENTFLAG 2, OPID comes from the linked document: INVCTYPESTR "S" points
                    ' into GSALE and anything else into GPURCH, with INVCTYPE used as that row's
                    ' SRNO. A positive result later adds EcmGstin.
                    If xDr("ENTFLAG") = 2 Then
                        xSalCat = GetValue(structY.Con, "SELECT OPID FROM " & IIf(xDr("INVCTYPESTR").ToString = "S", "GSALE", "GPURCH") & " WHERE SRNO=" & xDr("INVCTYPE"), True)
                    Else
                        xSalCat = xDr("opid")
                    End If
                    ' Type 3 gives EXPWOP when the format is "WOPAY" or "Without Payment", and
                    ' EXPWP for any other format. Type 4 gives DEXP, type 8 gives SEZWOP or SEZWP
                    ' by the same format test, and every other type gives B2B.
                    Select Case xExfrmType
                        Case 3
                            If xTransType = "Without Payment" Or xTransType = "WOPAY" Then xSupTypeStr = "EXPWOP" Else xSupTypeStr = "EXPWP"
                        Case 4 : xSupTypeStr = "DEXP"
                        Case 8
                            If xTransType = "Without Payment" Or xTransType = "WOPAY" Then xSupTypeStr = "SEZWOP" Else xSupTypeStr = "SEZWP"
                        Case Else
                            xSupTypeStr = "B2B"
                    End Select
                    ' Opens the invoice object. The comma goes before it rather than after the
                    ' previous object, so the array never ends in a dangling comma.
                    JsonVal.Write(xAddStr & IIf(TotalInvCount > 0, ",", "") + "{" & IIf(ReadJSonFlag, vbNewLine, ""))
                    LevelId = LevelId + 1
                    xAddStr = Space(LevelId * 2)
                    xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                    JsonVal.Write(xAddStr & """Version"":""1.1""," & IIf(ReadJSonFlag, vbNewLine, ""))

                    ' Irn is written only when the row already has one. Batch exports select rows
                    ' with an empty IRN, so this matters only for single-row exports.
                    If xDr("irn").ToString.Trim <> "" Then JsonVal.Write(xAddStr & """Irn"":""" & xDr("irn").ToString.Trim & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                    ' Flushing first makes BaseStream.Position equal the bytes written so far,
                    ' which is the rollback point for the TranDtls block.
                    JsonVal.Flush()
                    Dim xBlockPos As Long = JsonVal.BaseStream.Position
                    Dim xBlockLevel As Integer = LevelId
                    ' If any TranDtls field throws, the catch flushes, cuts the file back to
                    ' xBlockPos and restores the depth. No half-written TranDtls is left in the
                    ' output, and the invoice continues with DocDtls.
                    Try
                        JsonVal.Write(xAddStr & """TranDtls"":{" & IIf(ReadJSonFlag, vbNewLine, ""))
                        LevelId = LevelId + 1
                        xAddStr = Space(LevelId * 2)
                        xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                        JsonVal.Write(xAddStr & """TaxSch"":""GST""," & IIf(ReadJSonFlag, vbNewLine, ""))
                        JsonVal.Write(xAddStr & """SupTyp"":""" & xSupTypeStr & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                        ' RegRev is "Y" only when CATEGORY is 2.
                        JsonVal.Write(xAddStr & """RegRev"":""" & IIf(xDr("CATEGORY") = 2, "Y", "N") & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                        ' EcmGstin is the GSTNO of the PARTY row whose SRNO equals the OPID found
                        ' above.
                        If xSalCat > 0 Then
                            xSupGST = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & xSalCat, False)
                            JsonVal.Write(xAddStr & """EcmGstin"":""" & xSupGST & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                        End If
                        ' IgstOnIntra is "Y" when BTYPE is 1 and the invoice carries IGST above
                        ' zero. It is the last TranDtls member, so it has no trailing comma.
                        JsonVal.Write(xAddStr & """IgstOnIntra"":""" & IIf(xDr("BTYPE") = 1 And xDr("IGST") > 0, "Y", "N") & """" & IIf(ReadJSonFlag, vbNewLine, ""))
                        LevelId = LevelId - 1
                        xAddStr = Space(LevelId * 2)
                        xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                        JsonVal.Write(xAddStr & "}," & IIf(ReadJSonFlag, vbNewLine, ""))
                    Catch
                        MsgBox(Err.Description)
                        JsonVal.Flush()
                        ' The truncation must follow the Flush; otherwise text still buffered in
                        ' the writer would be written after the cut and reappear.
                        JsonVal.BaseStream.SetLength(xBlockPos)
                        JsonVal.BaseStream.Position = xBlockPos
                        LevelId = xBlockLevel
                        xAddStr = Space(LevelId * 2)
                        xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                    End Try

                    Try
                        JsonVal.Write(xAddStr & """DocDtls"":{" & IIf(ReadJSonFlag, vbNewLine, ""))
                        LevelId = LevelId + 1
                        xAddStr = Space(LevelId * 2)
                        xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                        ' In an "INV" pass, ENTFLAG 1 gives "INV" and any other value gives "DBN".
                        ' Other passes use xType itself, so purchases become "CRN".
                        xDocType = IIf(xType = "INV", IIf(xDr("ENTFLAG") = 1, "INV", "DBN"), xType)
                        ' A filled PREBILLPOST overrides BILL as the document number. Numeric text
                        ' goes through Val, which drops leading zeros and formatting: "00125"
                        ' becomes "125" and "12.50" becomes "12.5", while "A/0012" is kept as
                        ' typed.
                        If xDr("PREBILLPOST").ToString.Trim <> "" Then
                            xDocNo = IIf(IsNumeric(xDr("PREBILLPOST").ToString.Trim), Val(xDr("PREBILLPOST").ToString), xDr("PREBILLPOST").ToString.Trim)
                        Else
                            xDocNo = IIf(IsNumeric(xDr("BILL").ToString), Val(xDr("BILL").ToString), xDr("BILL").ToString)
                        End If

                        ' xDocType, xDocNo and xDate are declared outside the row loop. They label
                        ' the log lines of every later WriteValidation call for this invoice.
                        xDate = SetDateInShowFormat(xDr("DATE").ToString)

                        ' Because the number has already been through Val, the leading-zero check
                        ' in WriteValidation only ever sees non-numeric numbers such as "0A/12".
                        WriteValidation(xDocType, xDocNo, xDate, "DocDtls", xPath)

                        JsonVal.Write(xAddStr & """Typ"":""" & xDocType & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                        JsonVal.Write(xAddStr & """No"":""" & xDocNo & """," & IIf(ReadJSonFlag, vbNewLine, ""))

                        JsonVal.Write(xAddStr & """Dt"":""" & xDate & """" & IIf(ReadJSonFlag, vbNewLine, ""))
                        LevelId = LevelId - 1
                        xAddStr = Space(LevelId * 2)
                        xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                        JsonVal.Write(xAddStr & "}," & IIf(ReadJSonFlag, vbNewLine, ""))
                    Catch
                    End Try

                    Try
                        ' Seller data comes from the company array CompArr, not from the row, so
                        ' the same seller checks run and log once per invoice.
                        JsonVal.Write(xAddStr & """SellerDtls"":{" & IIf(ReadJSonFlag, vbNewLine, ""))
                        WriteValidation(xDocType, xDocNo, xDate, "SellerDtls", xPath)
                        LevelId = LevelId + 1
                        xAddStr = Space(LevelId * 2)
                        xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                        ' With SandBoxFlag set, the seller Gstin comes from API_HEADER_GSTIN
                        ' instead of CompArr. Below, the same flag writes a fixed Pin and takes
                        ' the state code from that GSTIN's first two characters.
                        If SandBoxFlag Then
                            JsonVal.Write(xAddStr & """Gstin"":""" & API_HEADER_GSTIN & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                        Else
                            JsonVal.Write(xAddStr & """Gstin"":""" & CompArr(CGSTNO) & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                        End If

                        JsonVal.Write(xAddStr & """LglNm"":""" & CompArr(CNAME) & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                        JsonVal.Write(xAddStr & """TrdNm"":""" & CompArr(CNAME) & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                        JsonVal.Write(xAddStr & """Addr1"":""" & CompArr(CADD1) & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                        If Trim(CompArr(CADD2)) <> "" Then JsonVal.Write(xAddStr & """Addr2"":""" & CompArr(CADD2) & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                        JsonVal.Write(xAddStr & """Loc"":""" & CompArr(CAREA) & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                        If SandBoxFlag Then
                            JsonVal.Write(xAddStr & """Pin"":110011," & IIf(ReadJSonFlag, vbNewLine, ""))
                            ' Stcd gets a trailing comma only if a phone or email member follows;
                            ' the non-sandbox branch repeats the same look-ahead.
                            JsonVal.Write(xAddStr & """Stcd"":""" & Mid(API_HEADER_GSTIN, 1, 2) & """" & IIf(Trim(CompArr(CMOBILE)) <> "" Or Trim(CompArr(CPHONE)) <> "" Or Trim(CompArr(CEMAIL)) <> "", ",", "") & IIf(ReadJSonFlag, vbNewLine, ""))
                        Else
                            JsonVal.Write(xAddStr & """Pin"":" & CompArr(CPIN) & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                            JsonVal.Write(xAddStr & """Stcd"":""" & GetStateCode(CompArr(CSTATE)) & """" & IIf(Trim(CompArr(CMOBILE)) <> "" Or Trim(CompArr(CPHONE)) <> "" Or Trim(CompArr(CEMAIL)) <> "", ",", "") & IIf(ReadJSonFlag, vbNewLine, ""))
                        End If
                        ' Ph prefers the mobile number over the phone number, and takes a comma
                        ' only when Em will follow.
                        If Trim(CompArr(CMOBILE)) <> "" Or Trim(CompArr(CPHONE)) <> "" Then JsonVal.Write(xAddStr & """Ph"":""" & IIf(Trim(CompArr(CMOBILE)) <> "", CompArr(CMOBILE), CompArr(CPHONE)) & """" & IIf(Trim(CompArr(CEMAIL)) <> "", ",", "") & IIf(ReadJSonFlag, vbNewLine, ""))
                        If Trim(CompArr(CEMAIL)) <> "" Then JsonVal.Write(xAddStr & """Em"":""" & CompArr(CEMAIL) & """" & IIf(ReadJSonFlag, vbNewLine, ""))
                        LevelId = LevelId - 1
                        xAddStr = Space(LevelId * 2)
                        xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                        JsonVal.Write(xAddStr & "}," & IIf(ReadJSonFlag, vbNewLine, ""))
                    Catch
                    End Try

                    Try
                        ' structC.Cmd and structC.Dr are shared fields. Here they are reused for
                        ' the buyer PARTY row and released by DisposeCmd before the next block.
                        structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & xDr("PARTY"), structC.Con)
                        structC.Dr = structC.Cmd.ExecuteReader
                        structC.Dr.Read()
                        ' With no PARTY row, the whole BuyerDtls block is omitted and no buyer
                        ' validation is logged.
                        If structC.Dr.HasRows Then
                            JsonVal.Write(xAddStr & """BuyerDtls"":{" & IIf(ReadJSonFlag, vbNewLine, ""))

                            WriteValidation(xDocType, xDocNo, xDate, "BuyerDtls", xPath, structC.Dr, structC.Dr("name").ToString)

                            LevelId = LevelId + 1
                            xAddStr = Space(LevelId * 2)
                            xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                            JsonVal.Write(xAddStr & """Gstin"":""" & structC.Dr("GSTNO").ToString & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            JsonVal.Write(xAddStr & """LglNm"":""" & structC.Dr("name").ToString & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            JsonVal.Write(xAddStr & """TrdNm"":""" & structC.Dr("name").ToString & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            ' Pos comes from the invoice's PSTATE, while Stcd below comes from the
                            ' party's own STATE, so the two can differ.
                            JsonVal.Write(xAddStr & """Pos"":""" & GetStateCode(xDr("PSTATE").ToString) & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            ' Addr1 joins BUILDNO and add1 with a space, the same combination that
                            ' WriteValidation checks against 100 characters.
                            JsonVal.Write(xAddStr & """Addr1"":""" & structC.Dr("BUILDNO").ToString & " " & structC.Dr("add1").ToString & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            If structC.Dr("add2").ToString.Trim <> "" Then JsonVal.Write(xAddStr & """Addr2"":""" & structC.Dr("add2").ToString & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            JsonVal.Write(xAddStr & """Loc"":""" & structC.Dr("AREA").ToString & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            ' Pin is written unquoted, as a number, and only when it is non-blank.
                            If structC.Dr("PIN").ToString.Trim <> "" Then JsonVal.Write(xAddStr & """Pin"":" & structC.Dr("PIN").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))

                            ' The trailing commas here depend on which of PHONE and EMAIL are
                            ' non-blank, as in the seller block.
                            JsonVal.Write(xAddStr & """Stcd"":""" & GetStateCode(structC.Dr("STATE").ToString) & """" & IIf(structC.Dr("PHONE").ToString.Trim <> "" Or structC.Dr("EMAIL").ToString.Trim <> "", ",", "") & IIf(ReadJSonFlag, vbNewLine, ""))
                            If structC.Dr("PHONE").ToString.Trim <> "" Then JsonVal.Write(xAddStr & """Ph"":""" & structC.Dr("PHONE").ToString & """" & IIf(structC.Dr("EMAIL").ToString.Trim <> "", ",", "") & IIf(ReadJSonFlag, vbNewLine, ""))
                            If structC.Dr("EMAIL").ToString.Trim <> "" Then JsonVal.Write(xAddStr & """Em"":""" & structC.Dr("EMAIL").ToString & """" & IIf(ReadJSonFlag, vbNewLine, ""))
                            LevelId = LevelId - 1
                            xAddStr = Space(LevelId * 2)
                            xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                            JsonVal.Write(xAddStr & "}," & IIf(ReadJSonFlag, vbNewLine, ""))
                        End If
                        DisposeCmd(structC.Cmd, structC.Dr)
                    Catch
                    End Try

                    Try
                        ' A ship-to block is written only when SHIPDET is "N"; for any other value
                        ' the invoice has no ShipDtls.
                        If xDr("SHIPDET").ToString = "N" Then
                            JsonVal.Write(xAddStr & """ShipDtls"":{" & IIf(ReadJSonFlag, vbNewLine, ""))
                            WriteValidation(xDocType, xDocNo, xDate, "ShipDtls", xPath, xDr, xDr("SPARTYNM").ToString)
                            LevelId = LevelId + 1
                            xAddStr = Space(LevelId * 2)
                            xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                            ' SGSTNO on the row is used as is when it is exactly 15 characters
                            ' after trimming. Otherwise the GSTNO of the SPARTY row in PARTY
                            ' replaces it, and a failed lookup keeps the row's value.
                            Dim xShipGSTNO As String = xDr("SGSTNO").ToString.Trim
                            Try
                                If xShipGSTNO.Length <> 15 Then xShipGSTNO = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & xDr("SPARTY"), False)
                            Catch
                            End Try

                            JsonVal.Write(xAddStr & """Gstin"":""" & xShipGSTNO & """," & IIf(ReadJSonFlag, vbNewLine, ""))

                            JsonVal.Write(xAddStr & """LglNm"":""" & xDr("SPARTYNM").ToString & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            If xDr("SPARTYNM").ToString.Trim <> "" Then JsonVal.Write(xAddStr & """TrdNm"":""" & xDr("SPARTYNM").ToString & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            ' Addr1 is SBUILDNO and SBUILDNM joined and trimmed. Addr2 is written
                            ' only when SROAD and SCITY together are non-blank.
                            JsonVal.Write(xAddStr & """Addr1"":""" & Trim(xDr("SBUILDNO").ToString & " " & xDr("SBUILDNM").ToString) & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            If Trim(xDr("SROAD").ToString & " " & xDr("SCITY")) <> "" Then JsonVal.Write(xAddStr & """Addr2"":""" & xDr("SROAD").ToString & " " & xDr("SCITY") & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            JsonVal.Write(xAddStr & """Loc"":""" & xDr("SAREA").ToString & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            JsonVal.Write(xAddStr & """Pin"":" & xDr("SPIN").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                            JsonVal.Write(xAddStr & """Stcd"":""" & GetStateCode(xDr("SSTATE").ToString) & """" & IIf(ReadJSonFlag, vbNewLine, ""))
                            LevelId = LevelId - 1
                            xAddStr = Space(LevelId * 2)
                            xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                            JsonVal.Write(xAddStr & "}," & IIf(ReadJSonFlag, vbNewLine, ""))
                        End If
                    Catch
                    End Try

                    Try
                        ' Item lines are GGOODDET rows linked by SLink to this invoice's SRNO.
                        ' ENTFLAG 2 rows match Flag RET_SALE, with TYPE G_OUT in an "INV" pass or
                        ' G_IN otherwise. All other rows match Flag BILL_OUT.
                        xConCond = " WHERE SLink = " & xDr("SRNO") & " AND " & IIf(xDr("ENTFLAG") = 2, "Flag = " & RET_SALE & " AND TYPE=" & IIf(xType = "INV", G_OUT, G_IN), "Flag = " & BILL_OUT)

                        ' The count only decides whether ItemList is written at all. With zero
                        ' matching rows the invoice has no ItemList, and the additional charges
                        ' below are skipped too.
                        Dim xNoOfItems As Integer = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM GGOODDET" & xConCond, False))
                        If xNoOfItems > 0 Then
                            ' xNoOfItems is reused as the running serial number and comma switch,
                            ' first for goods lines and then for charge lines, so serials continue
                            ' across both.
                            xNoOfItems = 0
                            Dim Gcode As String = ""
                            Dim IsServicGoods As Integer = 0
                            Dim Hsncode As String = ""
                            Dim UnitStr As String = ""
                            JsonVal.Write(xAddStr & """ItemList"":[" & IIf(ReadJSonFlag, vbNewLine, ""))
                            LevelId = LevelId + 1
                            xAddStr = Space(LevelId * 2)
                            xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                            Dim cmd As New OleDb.OleDbCommand("SELECT * FROM GGOODDET" & xConCond, structY.Con)
                            Dim Dr As OleDb.OleDbDataReader = cmd.ExecuteReader
                            While Dr.Read
                                Try
                                    ' A leading comma is added from the second entry on, as for
                                    ' invoices.
                                    JsonVal.Write(xAddStr & IIf(xNoOfItems > 0, ",", "") + "{" & IIf(ReadJSonFlag, vbNewLine, ""))
                                    LevelId = LevelId + 1
                                    xAddStr = Space(LevelId * 2)
                                    xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                                    ' Each line looks up GTYPE, GCODE and GUQCSTR in GGOODS for
                                    ' its Goods SRNO; GTYPE 1 marks the line as a service.
                                    IsServicGoods = GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & Dr("Goods"), True)
                                    Hsncode = GetValue(structC.Con, "SELECT GCODE FROM GGOODS WHERE SRNO = " & Dr("Goods"), True)
                                    UnitStr = GetValue(structC.Con, "SELECT GUQCSTR FROM GGOODS WHERE SRNO = " & Dr("Goods"), True)
                                    WriteValidation(xDocType, xDocNo, xDate, "ItemList", xPath, Dr, " (Sr.no. : " & xNoOfItems + 1 & ", Goods : " & Dr("gname").ToString & ")")
                                    ' In VB, + binds tighter than &, so xNoOfItems + 1 is added
                                    ' before concatenation: with xNoOfItems 0 the output is
                                    ' "SlNo":"1".
                                    JsonVal.Write(xAddStr & """SlNo"":""" & xNoOfItems + 1 & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    JsonVal.Write(xAddStr & """PrdDesc"":""" & Dr("gname").ToString & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    JsonVal.Write(xAddStr & """IsServc"":""" & IIf(IsServicGoods = 1, "Y", "N") & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    JsonVal.Write(xAddStr & """HsnCd"":""" & Hsncode & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    JsonVal.Write(xAddStr & """Qty"":" & Dr("Qty").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    If Val(Dr("FREEQTY").ToString) > 0 Then JsonVal.Write(xAddStr & """FreeQty"":" & Dr("FREEQTY").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    JsonVal.Write(xAddStr & """Unit"":""" & GeteInvUnitcode(UnitStr) & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    ' TAXES 1 takes price and total from the tax-excluded columns
                                    ' with zero discount. Any other value uses RATE and GTOT1 and
                                    ' reports DISCAMT plus IDISCAMT rounded to two places, so
                                    ' 10.25 and 2.004 give 12.25.
                                    If Dr("TAXES") = 1 Then
                                        JsonVal.Write(xAddStr & """UnitPrice"":" & Dr("RATEWOTAX").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                        JsonVal.Write(xAddStr & """TotAmt"":" & Dr("GROSSWOTAX").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                        JsonVal.Write(xAddStr & """Discount"":" & 0 & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    Else
                                        JsonVal.Write(xAddStr & """UnitPrice"":" & Dr("RATE").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                        JsonVal.Write(xAddStr & """TotAmt"":" & Dr("GTOT1").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                        JsonVal.Write(xAddStr & """Discount"":" & Math.Round(Val(Dr("DISCAMT").ToString) + Val(Dr("IDISCAMT").ToString), 2) & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    End If
                                    ' PreTaxVal and AssAmt both use GROSSWOTAX in either case.
                                    JsonVal.Write(xAddStr & """PreTaxVal"":" & Dr("GROSSWOTAX").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    JsonVal.Write(xAddStr & """AssAmt"":" & Dr("GROSSWOTAX").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    JsonVal.Write(xAddStr & """GstRt"":" & Dr("GstRate").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    JsonVal.Write(xAddStr & """IgstAmt"":" & Dr("IGST").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    JsonVal.Write(xAddStr & """CgstAmt"":" & Dr("CGST").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    JsonVal.Write(xAddStr & """SgstAmt"":" & Dr("SGST").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    JsonVal.Write(xAddStr & """CesRt"":" & Dr("CESSRT").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    JsonVal.Write(xAddStr & """CesAmt"":" & Dr("CESS").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    ' TotItemVal closes the member list without a comma; BchDtls,
                                    ' when present, supplies its own leading comma.
                                    JsonVal.Write(xAddStr & """TotItemVal"":" & Dr("AMTWITHTAX").ToString & "" & IIf(ReadJSonFlag, vbNewLine, ""))
                                    ' Batch details appear only when BATCHID is positive and BALNO
                                    ' is non-blank; only the batch name Nm is sent.
                                    If Val(Dr("BATCHID").ToString) > 0 And Dr("BALNO").ToString.Trim <> "" Then
                                        JsonVal.Write(xAddStr & ",""BchDtls"":{" & IIf(ReadJSonFlag, vbNewLine, ""))
                                        JsonVal.Write(xAddStr & """Nm"":" & """" & Dr("BALNO").ToString & """" & IIf(ReadJSonFlag, vbNewLine, ""))
                                        JsonVal.Write(xAddStr & "}" & IIf(ReadJSonFlag, vbNewLine, ""))
                                    End If
                                    LevelId = LevelId - 1
                                    xAddStr = Space(LevelId * 2)
                                    xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                                    JsonVal.Write(xAddStr & "}" & IIf(ReadJSonFlag, vbNewLine, ""))
                                Catch ex As Exception
                                End Try
                                ' The counter advances outside the Try, so it moves on for every
                                ' row read.
                                xNoOfItems = xNoOfItems + 1
                            End While
                            DisposeCmd(cmd, Dr)

                            Try
                                ' Up to five additional charges live in columns AL1 to AL5, with
                                ' matching ALAmt, ALGRT, AlCGST, AlSGST and AlIGST columns. Each
                                ' becomes an extra item line only if its AL value points to a
                                ' GADDLS row with a positive PARTY and its amount is not zero.
                                For I As Integer = 1 To 5
                                    If xDr("AL" & I) > 0 Then
                                        Dim xParty As Integer = GetValue(structC.Con, "SELECT PARTY FROM GADDLS WHERE SRNO = " & xDr("AL" & I), True)
                                        If xParty > 0 And xDr("ALAmt" & I) <> 0 Then
                                            Try
                                                JsonVal.Write(xAddStr & IIf(xNoOfItems > 0, ",", "") + "{" & IIf(ReadJSonFlag, vbNewLine, ""))
                                                LevelId = LevelId + 1
                                                xAddStr = Space(LevelId * 2)
                                                xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                                                JsonVal.Write(xAddStr & """SlNo"":""" & xNoOfItems + 1 & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                                                ' IsServc is "N" only when AGSTYPE is "G"; any other
                                                ' value, blank included, marks a service.
                                                Dim xGoodType As String = IIf(GetValue(structC.Con, "SELECT AGSTYPE FROM GADDLS WHERE SRNO = " & xDr("AL" & I), False) = "G", "N", "Y")
                                                JsonVal.Write(xAddStr & """IsServc"":""" & xGoodType & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                                                Dim xAlHsncode As String = GetValue(structC.Con, "SELECT ACODE FROM GADDLS WHERE SRNO = " & xDr("AL" & I), False)
                                                ' A blank ACODE falls back to "99", so HsnCd is
                                                ' never empty.
                                                If xAlHsncode.Trim = "" Then xAlHsncode = "99"
                                                JsonVal.Write(xAddStr & """HsnCd"":""" & xAlHsncode & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                                                JsonVal.Write(xAddStr & """Qty"":1," & IIf(ReadJSonFlag, vbNewLine, ""))
                                                ' A charge is sent as quantity 1 with a unit price
                                                ' equal to its amount, so UnitPrice, TotAmt,
                                                ' PreTaxVal and AssAmt all carry ALAmt.
                                                JsonVal.Write(xAddStr & """UnitPrice"":" & xDr("ALAmt" & I) & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                                Try
                                                    ' Taxed charges (ALGRT above zero) add to the
                                                    ' assessable value in ValDtls; untaxed ones add to
                                                    ' OthChrg. A taxed 100 and an untaxed 50 give
                                                    ' xTotAddAmount 100 and xTotOthChrg 50.
                                                    If xDr("ALGRT" & I) > 0 Then
                                                        xTotAddAmount = xTotAddAmount + xDr("ALAmt" & I)
                                                    Else
                                                        xTotOthChrg = xTotOthChrg + xDr("ALAmt" & I)
                                                    End If
                                                Catch
                                                End Try
                                                Dim xAlUnitStr As String = GetValue(structC.Con, "SELECT GUQC FROM GADDLS WHERE SRNO = " & xDr("AL" & I), False)
                                                If xAlUnitStr.Trim <> "" Then JsonVal.Write(xAddStr & """Unit"":""" & GeteInvUnitcode(xAlUnitStr) & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                                                JsonVal.Write(xAddStr & """TotAmt"":" & xDr("ALAmt" & I) & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                                JsonVal.Write(xAddStr & """PreTaxVal"":" & xDr("ALAmt" & I) & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                                JsonVal.Write(xAddStr & """AssAmt"":" & xDr("ALAmt" & I) & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                                JsonVal.Write(xAddStr & """GstRt"":" & xDr("ALGRT" & I) & "," & IIf(ReadJSonFlag, vbNewLine, ""))

                                                ' The tax split follows the invoice's BTYPE: 1
                                                ' writes CGST and SGST, and any other value writes
                                                ' IGST.
                                                If xDr("BTYPE") = 1 Then
                                                    JsonVal.Write(xAddStr & """CgstAmt"":" & xDr("AlCGST" & I) & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                                    JsonVal.Write(xAddStr & """SgstAmt"":" & xDr("AlSGST" & I) & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                                    ' The sum is numeric because + binds before &: ALAmt
                                                    ' 100 with AlCGST 9 and AlSGST 9 writes TotItemVal
                                                    ' 118.
                                                    JsonVal.Write(xAddStr & """TotItemVal"":" & xDr("ALAmt" & I) + xDr("AlCGST" & I) + xDr("AlSGST" & I) & "" & IIf(ReadJSonFlag, vbNewLine, ""))
                                                Else
                                                    JsonVal.Write(xAddStr & """IgstAmt"":" & xDr("AlIGST" & I) & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                                                    JsonVal.Write(xAddStr & """TotItemVal"":" & xDr("ALAmt" & I) + xDr("AlIGST" & I) & "" & IIf(ReadJSonFlag, vbNewLine, ""))
                                                End If
                                                LevelId = LevelId - 1
                                                xAddStr = Space(LevelId * 2)
                                                xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                                                JsonVal.Write(xAddStr & "}" & IIf(ReadJSonFlag, vbNewLine, ""))
                                            Catch ex As Exception
                                            End Try
                                            xNoOfItems = xNoOfItems + 1
                                        End If
                                    End If
                                Next
                            Catch
                            End Try
                            ' Closes the array at invoice depth. The comma after "]" belongs to
                            ' the ValDtls member that always follows.
                            LevelId = LevelId - 1
                            xAddStr = Space(LevelId * 2)
                            xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                            JsonVal.Write(xAddStr & "]," & IIf(ReadJSonFlag, vbNewLine, ""))
                        End If
                    Catch
                    End Try


                    Try
                        ' Every invoice gets a ValDtls block. It ends without a trailing comma,
                        ' which is why the optional ExpDtls and EwbDtls blocks begin with ",".
                        JsonVal.Write(xAddStr & """ValDtls"":{" & IIf(ReadJSonFlag, vbNewLine, ""))
                        LevelId = LevelId + 1
                        xAddStr = Space(LevelId * 2)
                        xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)

                        ' AssVal adds the taxed additional charges to AMTAFTDISC: 1000 plus the
                        ' 100 above gives 1100. The invoice-level Discount is fixed at 0, and the
                        ' tax totals are copied from the row.
                        JsonVal.Write(xAddStr & """AssVal"":" & (xDr("AMTAFTDISC") + xTotAddAmount).ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                        JsonVal.Write(xAddStr & """CgstVal"":" & xDr("CGST").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                        JsonVal.Write(xAddStr & """SgstVal"":" & xDr("SGST").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                        JsonVal.Write(xAddStr & """IgstVal"":" & xDr("IGST").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                        JsonVal.Write(xAddStr & """CesVal"":" & xDr("CESS").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                        JsonVal.Write(xAddStr & """Discount"":" & 0 & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                        ' OthChrg is the sum of the untaxed additional charges; when ItemList was
                        ' skipped, both totals stay 0.
                        JsonVal.Write(xAddStr & """OthChrg"":" & xTotOthChrg & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                        JsonVal.Write(xAddStr & """RndOffAmt"":" & xDr("Rndoff").ToString & "," & IIf(ReadJSonFlag, vbNewLine, ""))
                        ' TotInvVal is taken from the row's Amount column, not recomputed from the
                        ' lines.
                        JsonVal.Write(xAddStr & """TotInvVal"":" & xDr("Amount").ToString & "" & IIf(ReadJSonFlag, vbNewLine, ""))
                        LevelId = LevelId - 1
                        xAddStr = Space(LevelId * 2)
                        xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                        JsonVal.Write(xAddStr & "}" & IIf(ReadJSonFlag, vbNewLine, ""))
                    Catch
                    End Try


                    Try
                        ' Only export type 3, the EXPWOP/EXPWP case above, gets shipping-bill
                        ' details; types 4 and 8 do not.
                        If xExfrmType = 3 Then
                            JsonVal.Write(xAddStr & ",""ExpDtls"":{" & IIf(ReadJSonFlag, vbNewLine, ""))
                            LevelId = LevelId + 1
                            xAddStr = Space(LevelId * 2)
                            xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                            JsonVal.Write(xAddStr & """ShipBNo"":""" & xDr("EXNO").ToString & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            JsonVal.Write(xAddStr & """ShipBDt"":""" & SetDateInShowFormat(xDr("EXDATE")) & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                            JsonVal.Write(xAddStr & """Port"":""" & xDr("PORTNO").ToString & """" & IIf(ReadJSonFlag, vbNewLine, ""))
                            LevelId = LevelId - 1
                            xAddStr = Space(LevelId * 2)
                            xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                            JsonVal.Write(xAddStr & "}" & IIf(ReadJSonFlag, vbNewLine, ""))
                        End If
                    Catch
                    End Try

                    If WithEWBFlag Then
                        Try
                            ' The e-way bill row is matched on INVTABID equal to this invoice's
                            ' SRNO, with SUPTYPE 'O'. A non-"INV" pass also requires DOCTYPE
                            ' 'Credit Note'.
                            Dim cmd6 As New OleDb.OleDbCommand("SELECT * FROM EBILLMAST WHERE SUPTYPE='O'" & IIf(xType = "INV", "", " AND DOCTYPE='Credit Note'") & " AND INVTABID=" & xDr("SRNO"), structY.Con)
                            Dim Dr6 As OleDb.OleDbDataReader = cmd6.ExecuteReader
                            Dr6.Read()
                            If Dr6.HasRows Then
                                ' The block is written only when a transporter GSTIN or a non-zero
                                ' distance exists; otherwise the invoice carries no EwbDtls even
                                ' with the flag on.
                                If Dr6("TGSTIN").ToString.Trim <> "" Or Val(Dr6("TRANSDISTANCE").ToString.Trim) <> 0 Then

                                    JsonVal.Write(xAddStr & ",""EwbDtls"":{" & IIf(ReadJSonFlag, vbNewLine, ""))

                                    WriteValidation(xDocType, xDocNo, xDate, "EwbDtls", xPath, Dr6, Dr6("TRANSNAME").ToString)

                                    LevelId = LevelId + 1
                                    xAddStr = Space(LevelId * 2)
                                    xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)

                                    If Dr6("TGSTIN").ToString.Trim <> "" Then JsonVal.Write(xAddStr & """TransId"":""" & Dr6("TGSTIN").ToString & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                                    ' Distance is written unquoted and without a trailing
                                    ' separator, because each member that may follow writes its
                                    ' own leading comma and newline.
                                    JsonVal.Write(xAddStr & """Distance"":" & Dr6("TRANSDISTANCE").ToString)

                                    ' Transport name, mode, document, vehicle number and vehicle
                                    ' type are added only for a non-zero distance, each only when
                                    ' its source column is non-blank.
                                    If Val(Dr6("TRANSDISTANCE").ToString.Trim) <> 0 Then
                                        If Dr6("TRANSNAME").ToString.Trim <> "" Then
                                            JsonVal.Write("," & IIf(ReadJSonFlag, vbNewLine, ""))
                                            JsonVal.Write(xAddStr & """TransName"":""" & Dr6("TRANSNAME").ToString & """")
                                        End If
                                        If Dr6("TRANSTYPEID").ToString.Trim <> "" Then
                                            JsonVal.Write("," & IIf(ReadJSonFlag, vbNewLine, ""))
                                            JsonVal.Write(xAddStr & """TransMode"":""" & Dr6("TRANSTYPEID").ToString & """")
                                        End If
                                        If Dr6("TRANSDOCNO").ToString.Trim <> "" Then
                                            JsonVal.Write("," & IIf(ReadJSonFlag, vbNewLine, ""))
                                            JsonVal.Write(xAddStr & """TransDocNo"":""" & Dr6("TRANSDOCNO").ToString & """")
                                        End If
                                        If Dr6("TRANSDOCDATE").ToString.Trim <> "" Then
                                            JsonVal.Write("," & IIf(ReadJSonFlag, vbNewLine, ""))
                                            JsonVal.Write(xAddStr & """TransDocDt"":""" & SetDateInShowFormat(Dr6("TRANSDOCDATE").ToString) & """")
                                        End If
                                        If Dr6("VEHICLENO").ToString.Trim <> "" Then
                                            JsonVal.Write("," & IIf(ReadJSonFlag, vbNewLine, ""))
                                            JsonVal.Write(xAddStr & """VehNo"":""" & Dr6("VEHICLENO").ToString & """")
                                        End If
                                        If Dr6("VEHICLETYPE").ToString.Trim <> "" Then
                                            JsonVal.Write("," & IIf(ReadJSonFlag, vbNewLine, ""))
                                            ' VehType is "R" for "R" and "O" for any other
                                            ' non-blank value.
                                            JsonVal.Write(xAddStr & """VehType"":""" & IIf(Dr6("VEHICLETYPE").ToString = "R", "R", "O") & """")
                                        End If
                                    End If
                                    ' Ends the last member's line, since the members above write
                                    ' no newline of their own.
                                    JsonVal.Write("" & IIf(ReadJSonFlag, vbNewLine, ""))
                                    LevelId = LevelId - 1
                                    xAddStr = Space(LevelId * 2)
                                    xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                                    JsonVal.Write(xAddStr & "}" & IIf(ReadJSonFlag, vbNewLine, ""))
                                End If
                            End If
                            DisposeCmd(cmd6, Dr6)
                        Catch
                        End Try
                    End If

                    ' Closes the invoice object at array depth. xAddStr now holds the array-level
                    ' indent, which the caller uses.
                    LevelId = LevelId - 1
                    xAddStr = Space(LevelId * 2)
                    xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                    JsonVal.Write(xAddStr & "}" & IIf(ReadJSonFlag, vbNewLine, ""))

                    ' The invoice is counted only after the whole object is written. The caller
                    ' uses the total to decide whether to return a file name.
                    TotalInvCount = TotalInvCount + 1
                Catch ex As Exception
                End Try
            End While
            DisposeCmd(xcmd, xDr)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        ' Closed outside the Try, so the progress form goes away even when the query fails.
        PrgBar.Close()
        Try
            ' Only a non-"INV" pass shows the log, so a batch export shows it once, after
            ' purchases, and a single sales-invoice export never opens it. GetErrHeadStr creates
            ' the file on the first validation call, so it exists whenever any invoice was
            ' validated. With ErrCount 0, "No error found !" is appended before Notepad opens the
            ' file.
            If xType <> "INV" Then
                If My.Computer.FileSystem.FileExists(xPath) Then
                    If ErrCount = 0 Then My.Computer.FileSystem.WriteAllText(xPath, "No error found !", True)
                    Shell("notepad """ & xPath & """", AppWinStyle.NormalFocus)
                End If
            End If
        Catch
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Writes the cancellation JSON object for marked rows not flagged Uploaded='Y', and returns
    ''' its path, or an empty string if writing failed. Unlike eInvJSONFileNew, it returns the path
    ''' even when no row matched; the file then holds an empty Canceldtls array. Problems are logged
    ''' to ECERR.txt, which Notepad shows whenever the file exists.
    ''' </summary>
    Public Function eInvCancelJSONFileNew(Optional ByVal CondStr As String = "", Optional ByVal ReadJSonFlag As Boolean = False) As String

        ErrCount = 0

        Dim xPath As String = REPORTPATH & "\ECERR.txt"

        Try
            If My.Computer.FileSystem.FileExists(xPath) Then My.Computer.FileSystem.DeleteFile(xPath)
        Catch
        End Try

        ' For example, year 2024 and CompanyID 7 give "24_7_IC.json" in the report folder.
        Dim xFileName As String = REPORTPATH & "\" & Mid(CurrYear.ToString, 3, 2) & "_" & CompanyID & "_IC" & ".json"
        Try
            If My.Computer.FileSystem.FileExists(xFileName) Then My.Computer.FileSystem.DeleteFile(xFileName)
        Catch

        End Try
        Dim sw As StreamWriter = Nothing
        Try
            sw = New StreamWriter(xFileName)
            Dim LevelId As Integer = 0
            Dim Inv_Cancel_Count As Integer = 0
            Dim xAddStr As String = ""

            ' The cancellation file is a single object, not an array: Version first, then the
            ' Canceldtls array.
            sw.Write(xAddStr & "{" & IIf(ReadJSonFlag, vbNewLine, ""))
            LevelId = LevelId + 1
            xAddStr = Space(LevelId * 2)
            xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
            sw.Write(xAddStr & """Version"":""1.01""," & IIf(ReadJSonFlag, vbNewLine, ""))

            Dim xcmd As OleDbCommand
            Dim xDr As OleDbDataReader
            Dim xPBar As System.Windows.Forms.ProgressBar
            ' The bar maximum adds the EMARK counts of GSALE and GPURCH under CondStr, without the
            ' Uploaded filter used by the export queries below.
            Try
                PrgBar.ShowPrgsForm("")
                PrgBar.ProgressBar1.Value = 0
                PrgBar.ProgressBar1.Maximum = Val(GetValue(structY.Con, "SELECT COUNT(*) FROM GSALE " & " WHERE EMARK=TRUE" & IIf(CondStr.Trim = "", "", " AND " & CondStr), False))
                xPBar = PrgBar.ProgressBar1
                xPBar.Maximum = xPBar.Maximum + Val(GetValue(structY.Con, "SELECT COUNT(*) FROM GPURCH " & " WHERE EMARK=TRUE" & IIf(CondStr.Trim = "", "", " AND " & CondStr), False))
            Catch
            End Try

            ' The same filter is applied to both tables, so CondStr must use columns present in
            ' both.
            Dim xTableName As String = " WHERE EMARK=TRUE AND Uploaded<>'Y'" & IIf(CondStr.Trim = "", "", " AND " & CondStr)

            xcmd = New OleDbCommand("SELECT * FROM GSALE" & xTableName & " ORDER BY ENTFLAG,SRNO", structY.Con)
            xDr = xcmd.ExecuteReader
            While xDr.Read
                PrgBar.ShowProgress()
                Try
                    ' The sales and purchase loops share Inv_Cancel_Count. The array opener and
                    ' first element are therefore written once, by whichever row comes first, and
                    ' every later element starts with ",{".
                    If Inv_Cancel_Count = 0 Then
                        sw.Write(xAddStr & """Canceldtls"":[{" & IIf(ReadJSonFlag, vbNewLine, ""))

                    Else
                        sw.Write(xAddStr & ",{" & IIf(ReadJSonFlag, vbNewLine, ""))

                    End If

                    ' In the log, sales rows are labelled INV for ENTFLAG 1 and DBN otherwise, and
                    ' the IRN is appended to each message.
                    WriteValidation(IIf(xDr("ENTFLAG") = 1, "INV", "DBN"), xDr("BILL"), SetDateInShowFormat(xDr("DATE").ToString), "Canceldtls", xPath, xDr, " IRN : " & xDr("irn").ToString.Trim)

                    LevelId = LevelId + 1
                    xAddStr = Space(LevelId * 2)
                    xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                    If xDr("irn").ToString.Trim <> "" Then sw.Write(xAddStr & """Irn"":""" & xDr("irn").ToString.Trim & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                    ' CnlRsn is "1" only when CANRSN is exactly "Duplicate" after trimming; any
                    ' other value, blank included, becomes "2".
                    sw.Write(xAddStr & """CnlRsn"":""" & IIf(xDr("CANRSN").ToString.Trim = "Duplicate", "1", "2") & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                    sw.Write(xAddStr & """CnlRem"":""" & xDr("CANREM").ToString.Trim & """" & IIf(ReadJSonFlag, vbNewLine, ""))
                    LevelId = LevelId - 1
                    xAddStr = Space(LevelId * 2)
                    xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                    sw.Write(xAddStr & "}" & IIf(ReadJSonFlag, vbNewLine, ""))
                    Inv_Cancel_Count = Inv_Cancel_Count + 1
                Catch
                End Try
            End While
            DisposeCmd(xcmd, xDr)

            xcmd = New OleDbCommand("SELECT * FROM GPURCH" & xTableName & " ORDER BY SRNO", structY.Con)
            xDr = xcmd.ExecuteReader
            While xDr.Read
                PrgBar.ShowProgress()
                Try
                    If Inv_Cancel_Count = 0 Then
                        sw.Write(xAddStr & """Canceldtls"":[{" & IIf(ReadJSonFlag, vbNewLine, ""))

                    Else
                        sw.Write(xAddStr & ",{" & IIf(ReadJSonFlag, vbNewLine, ""))

                    End If
                    ' In the log, purchase rows are labelled CDN.
                    WriteValidation("CDN", xDr("BILL"), SetDateInShowFormat(xDr("DATE").ToString), "Canceldtls", xPath, xDr, " IRN : " & xDr("irn").ToString.Trim)

                    LevelId = LevelId + 1
                    xAddStr = Space(LevelId * 2)
                    xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                    If xDr("irn").ToString.Trim <> "" Then sw.Write(xAddStr & """Irn"":""" & xDr("irn").ToString.Trim & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                    sw.Write(xAddStr & """CnlRsn"":""" & IIf(xDr("CANRSN").ToString.Trim = "Duplicate", "1", "2") & """," & IIf(ReadJSonFlag, vbNewLine, ""))
                    sw.Write(xAddStr & """CnlRem"":""" & xDr("CANREM").ToString.Trim & """" & IIf(ReadJSonFlag, vbNewLine, ""))
                    LevelId = LevelId - 1
                    xAddStr = Space(LevelId * 2)
                    xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                    sw.Write(xAddStr & "}" & IIf(ReadJSonFlag, vbNewLine, ""))
                    Inv_Cancel_Count = Inv_Cancel_Count + 1
                Catch
                End Try
            End While
            DisposeCmd(xcmd, xDr)

            ' Each element returns the depth to 1, so stepping down to 0 puts "]}" at the left
            ' margin, closing both the array and the outer object.
            If Inv_Cancel_Count > 0 Then
                LevelId = LevelId - 1
                xAddStr = Space(LevelId * 2)
                xAddStr = IIf(ReadJSonFlag, xAddStr, xAddStr.Trim)
                sw.Write(xAddStr & "]}" & IIf(ReadJSonFlag, vbNewLine, ""))
            Else
                ' With no rows, the opener was never written, so an empty array is emitted here.
                ' The Version line already ends with a comma, so the object stays well-formed.
                sw.Write(xAddStr & """Canceldtls"":[]" & IIf(ReadJSonFlag, vbNewLine, ""))
                sw.Write("}" & IIf(ReadJSonFlag, vbNewLine, ""))
            End If
            sw.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
            ' The writer is declared outside the Try so that this handler can close it.
            If sw IsNot Nothing Then sw.Close()
            xFileName = ""
        End Try


        PrgBar.Close()
        Try
            ' ErrCount was reset at the start of this call, so "No error found !" is appended only
            ' when no cancellation check failed.
            If My.Computer.FileSystem.FileExists(xPath) Then
                If ErrCount = 0 Then My.Computer.FileSystem.WriteAllText(xPath, "No error found !", True)
                Shell("notepad """ & xPath & """", AppWinStyle.NormalFocus)
            End If
        Catch
        End Try
        Return xFileName
    End Function

    ''' <summary>
    ''' Runs the checks for one JSON section, chosen by xDetDescr, and appends a line to xFlName for
    ''' each failure, incrementing ErrCount. Each line starts with the document type, number and
    ''' date padded to 5, 15 and 10 columns. Then comes a section-and-field tag padded to 20, then
    ''' the message and xOthDescr. For BuyerDtls, ShipDtls, ItemList, EwbDtls and Canceldtls, xDr
    ''' supplies the row. DocDtls and SellerDtls use only the arguments and CompArr. Any exception
    ''' ends the checks without a message.
    ''' </summary>
    Private Sub WriteValidation(ByVal xInvType As String, ByVal xInvNo As String, ByVal xInvdate As String, ByVal xDetDescr As String, ByVal xFlName As String, Optional ByVal xDr As OleDb.OleDbDataReader = Nothing, Optional ByVal xOthDescr As String = "")
        Try
            ' GetErrHeadStr replaces this text through its ByRef parameter and writes its own
            ' 120-column banner, so the file's header layout is defined there.
            Dim xErrHead As String = padright("Type", 5, " ") & " " & padright("Invoice No.", 15, " ") & " " & padright("Inv.Date", 10, " ") & " " & padright("Error tag", 20, " ") & " Error Description" & vbNewLine & Replicate("=", 100) & vbNewLine
            ' GetErrHeadStr returns an empty string, so the prefix starts directly with the type
            ' column. What matters is its side effect: it creates the log with a banner on first
            ' use, even when this call then logs nothing.
            Dim xInvFixDescr As String = GetErrHeadStr(xErrHead, xFlName) & padright(xInvType, 5, " ") & " " & padright(xInvNo, 15, " ") & " " & padright(xInvdate, 10, " ")
            Select Case xDetDescr
                Case "DocDtls"
                    If xInvNo = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".No", 20, " ") & " Please enter Invoice/Document No. " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Mid(xInvNo, 1, 1) = "0" Or Mid(xInvNo, 1, 1) = "/" Or Mid(xInvNo, 1, 1) = "-" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".No", 20, " ") & " Please enter Valid Invoice/Document No. without start from zero " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                Case "SellerDtls"
                    If Trim(CompArr(CGSTNO)) = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Gstin", 20, " ") & " Please enter Seller GSTIN " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Not Len(Trim(CompArr(CGSTNO))) = 15 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Gstin", 20, " ") & " Please enter Valid 15 character Seller GSTIN " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    ' ValidateGSTIN returns a list; any entry counts as a failure and is logged
                    ' with the same message as the length test.
                    Dim xOpnAmt As ArrayList = ValidateGSTIN(CompArr(CGSTNO))
                    If xOpnAmt.Count > 0 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Gstin", 20, " ") & " Please enter Valid 15 character Seller GSTIN " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    If CompArr(CNAME) = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".LglNm", 20, " ") & " Please enter Seller Name " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(CompArr(CNAME)) > 100 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".LglNm", 20, " ") & " Please enter Valid Maximum 100 character Seller Name " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    If CompArr(CADD1) = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Addr1", 20, " ") & " Please enter Seller Address line-1 " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(CompArr(CADD1)) > 100 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Addr1", 20, " ") & " Please enter Valid Maximum 100 character Seller Address line-1 " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    If CompArr(CAREA) = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Loc", 20, " ") & " Please enter Seller Area/Location " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(CompArr(CAREA)) > 50 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Loc", 20, " ") & " Please enter Valid Maximum 50 character Seller Area/Location " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    ' The Pin must be exactly 6 characters long; "40001" logs the 6-digit message.
                    If CompArr(CPIN) = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Pin", 20, " ") & " Please enter Seller Pincode " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(CompArr(CPIN)) <> 6 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Pin", 20, " ") & " Please enter Valid 6 digit Seller Pincode " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    If CompArr(CSTATE) = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Stcd", 20, " ") & " Please enter Seller State code " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                ' The buyer GSTIN checks stop at the first failure: blank, not 15 characters, or
                ' equal to the seller's own GSTIN in CompArr.
                Case "BuyerDtls"
                    If xDr("GSTNO").ToString.Trim = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Gstin", 20, " ") & " Please enter Buyer GSTIN " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(xDr("GSTNO").ToString.Trim) <> 15 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Gstin", 20, " ") & " Please enter Valid 15 character Buyer GSTIN " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf xDr("GSTNO").ToString.Trim = Trim(CompArr(CGSTNO)) Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Gstin", 20, " ") & " Please enter Valid 15 character Buyer GSTIN other than supplier's GSTIN (" & CompArr(CGSTNO) & ") " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    Dim xOpnAmt As ArrayList = ValidateGSTIN(xDr("GSTNO").ToString.Trim)
                    If xOpnAmt.Count > 0 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Gstin", 20, " ") & " Please enter Valid 15 character Buyer GSTIN " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    If xDr("name").ToString = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".LglNm", 20, " ") & " Please enter Buyer Name " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(xDr("name").ToString) > 100 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".LglNm", 20, " ") & " Please enter Valid Maximum 100 character Buyer Name " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    ' BUILDNO and add1 are joined the same way as in the buyer JSON, so the
                    ' 100-character limit applies to the text actually sent.
                    If Trim(xDr("BUILDNO").ToString.Trim & " " & xDr("add1").ToString.Trim) = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Addr1", 20, " ") & " Please enter Buyer Address line-1 " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(Trim(xDr("BUILDNO").ToString.Trim & " " & xDr("add1").ToString.Trim)) > 100 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Addr1", 20, " ") & " Please enter Valid Maximum 100 character Buyer Address line-1 " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    If xDr("AREA").ToString.Trim = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Loc", 20, " ") & " Please enter Buyer Area/Location " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(xDr("AREA").ToString.Trim) > 50 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Loc", 20, " ") & " Please enter Valid Maximum 50 character Buyer Area/Location " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If

                    If xDr("STATE").ToString.Trim = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Stcd", 20, " ") & " Please enter Buyer State code " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                Case "ShipDtls"
                    If xDr("SPARTYNM").ToString.Trim = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".LglNm", 20, " ") & " Please enter Ship To Details Name " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(xDr("SPARTYNM").ToString.Trim) > 100 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".LglNm", 20, " ") & " Please enter Valid Maximum 100 character Ship To Details Name " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    If Trim(xDr("SBUILDNO").ToString.Trim & " " & xDr("SBUILDNM").ToString.Trim) = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Addr1", 20, " ") & " Please enter Ship To Details Address line-1 " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(Trim(xDr("SBUILDNO").ToString.Trim & " " & xDr("SBUILDNM").ToString.Trim)) > 100 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Addr1", 20, " ") & " Please enter Valid Maximum 100 character Ship To Details Address line-1 " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    If xDr("SAREA").ToString.Trim = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Loc", 20, " ") & " Please enter Ship To Details Area/Location " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(xDr("SAREA").ToString.Trim) > 50 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Loc", 20, " ") & " Please enter Valid Maximum 50 character Ship To Details Area/Location " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    If xDr("SPIN").ToString.Trim = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Pin", 20, " ") & " Please enter Ship To Details Pincode " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(xDr("SPIN").ToString.Trim) <> 6 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Pin", 20, " ") & " Please enter Valid 6 digit Ship To Details Pincode " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    If xDr("SSTATE").ToString.Trim = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Stcd", 20, " ") & " Please enter Ship To Details State code " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                ' The HSN is looked up again from GGOODS. A blank value fails, and so does
                ' anything longer than 8 characters or non-numeric: "84713010" passes, while
                ' "847130101" fails on length.
                Case "ItemList"
                    Dim Hsncode As String = GetValue(structC.Con, "SELECT GCODE FROM GGOODS WHERE SRNO = " & xDr("Goods"), True)
                    If Hsncode.Trim = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".HsnCd", 20, " ") & " Please enter Item detail HSN " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Hsncode.Length > 8 Or Not IsNumeric(Hsncode) Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".HsnCd", 20, " ") & " Please enter Valid Maximum 8 digit Item detail HSN " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                Case "EwbDtls"
                    ' The distance must be present and at most 4 characters: "1250" passes and
                    ' "12500" fails.
                    If xDr("TRANSDISTANCE").ToString = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Distance", 20, " ") & " Please enter Ewaybill Detail Distance of transportation " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(xDr("TRANSDISTANCE").ToString) > 4 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".Distance", 20, " ") & " Please enter Valid Maximum 4 digit Ewaybill Detail Distance of transportation " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    ' PGSTIN must equal the company GSTIN, ignoring case. When it does not, the
                    ' transporter GSTIN checks later in this ElseIf chain are skipped.
                    If UCase(xDr("PGSTIN").ToString.Trim) <> UCase(CompArr(CGSTNO)) Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".TransId", 20, " ") & " Please enter Valid 15 digit Ewaybill Detail bill dispatch from GSTIN mismatch with company's GSTIN " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf xDr("TGSTIN").ToString.Trim <> "" And Not Len(xDr("TGSTIN").ToString.Trim) = 15 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".TransId", 20, " ") & " Please enter Valid 15 digit Ewaybill Detail transporter ID (GSTIN) " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    ElseIf Len(xDr("TGSTIN").ToString.Trim) = 15 Then
                        ' A 15-character transporter GSTIN is checked by position: characters 1-2
                        ' and 8-11 must be numeric, while characters 3-7 and 12 must not be.
                        If Not IsNumeric(Mid(xDr("TGSTIN").ToString, 1, 2)) Or IsNumeric(Mid(xDr("TGSTIN").ToString, 3, 5)) Or Not IsNumeric(Mid(xDr("TGSTIN").ToString, 8, 4)) Or IsNumeric(Mid(xDr("TGSTIN").ToString, 12, 1)) Then
                            My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".TransId", 20, " ") & " Please enter Valid 15 digit Ewaybill Detail transporter ID (GSTIN) " & xOthDescr & " !" & vbNewLine, True)
                            ErrCount = ErrCount + 1
                        End If
                    End If
                    ' The vehicle number is optional, but when given it must be 4 to 20 characters
                    ' after trimming.
                    If xDr("VEHICLENO").ToString.Trim <> "" And (Len(xDr("VEHICLENO").ToString.Trim) < 4 Or Len(xDr("VEHICLENO").ToString.Trim) > 20) Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".VehNo", 20, " ") & " Please enter Valid Ewaybill Detail vehicle No. " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If

                ' Only a blank reason and a remark over 100 characters are checked; the caller
                ' maps the reason value itself to "1" or "2".
                Case "Canceldtls"
                    If xDr("CANRSN").ToString = "" Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".CnlRsn", 20, " ") & " Please enter Cancel Reason code (1-Duplicate / 2-Data Entry Mistake) " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
                    If Len(xDr("CANREM").ToString) > 100 Then
                        My.Computer.FileSystem.WriteAllText(xFlName, xInvFixDescr & " " & padright(xDetDescr & ".CnlRem", 20, " ") & " Please enter Valid Maximum 100 character Cancel Remark " & xOthDescr & " !" & vbNewLine, True)
                        ErrCount = ErrCount + 1
                    End If
            End Select
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Makes sure the log file starts with a banner. When the file does not exist yet, it writes
    ''' three header lines through xHeadStr; otherwise it clears xHeadStr. It always returns an
    ''' empty string, which WriteValidation concatenates with no effect on the text.
    ''' </summary>
    Private Function GetErrHeadStr(ByRef xHeadStr As String, ByVal xErrFile As String) As String
        Try
            If My.Computer.FileSystem.FileExists(xErrFile) Then
                xHeadStr = ""
            Else
                xHeadStr = Replicate("=", 120) & vbNewLine
                xHeadStr = xHeadStr & padright("Type", 5, " ") & " " & padright("Invoice No.", 15, " ") & " " & padright("Inv.Date", 10, " ") & " " & padright("Error in", 20, " ") & " Error Description" & vbNewLine
                xHeadStr = xHeadStr & Replicate("=", 120) & vbNewLine
                My.Computer.FileSystem.WriteAllText(xErrFile, xHeadStr, True)
            End If
        Catch
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Encodes the text as UTF-8 into a QR code image, or returns Nothing if encoding throws.
    ''' </summary>
    Public Function GetQRCode(ByVal strQR As String) As Image
        Dim xQRI As Image = Nothing
        Dim Encoder As QRCodeEncoder = New QRCodeEncoder
        Encoder.QRCodeVersion = 0
        Try
            xQRI = Encoder.Encode(strQR, System.Text.Encoding.UTF8)
        Catch ex As Exception
        End Try

        Return xQRI
    End Function

    ''' <summary>
    ''' Renders the text as a black-on-white Code 128 barcode using the 270 and 90 size arguments.
    ''' Encoder exceptions are not caught here and reach the caller.
    ''' </summary>
    Public Function GetBARCode(ByVal strBAR As String) As Image
        Dim xQRI As Image = Nothing
        xQRI = MessagingToolkit.Barcode.BarcodeEncoder.DoEncode(MessagingToolkit.Barcode.BarcodeFormat.CODE_128, strBAR, True, Color.Black, Color.White, 270, 90)
        Return xQRI
    End Function

    ''' <summary>
    ''' Wraps the bytes in a MemoryStream and decodes an Image from it. The stream is left open
    ''' because a GDI+ image created with Image.FromStream needs its stream for as long as the image
    ''' is used.
    ''' </summary>
    Private Function byteArrayToImage(ByVal mybytes() As Byte) As Image

        ' Convert byte[] to Image
        Dim ms As New MemoryStream(mybytes)
        Dim mybitmap As Image = Image.FromStream(ms)
        Return mybitmap
    End Function

End Module
End Namespace
