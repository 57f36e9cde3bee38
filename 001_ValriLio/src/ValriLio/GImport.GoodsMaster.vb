' Imports goods-master rows into the company database (structC) and the year database (structY) by
' building SQL strings from a row array read at the IG column positions. SqlText and SqlNum turn
' cell values into SQL literals. ImportGoodsMaster first creates the GGOODS and Gsubgoods rows,
' then fills in the rest of the item, and then optionally adds a rate row, a group link and an
' opening-stock entry. FillMapArr loads a text file of "="-separated lines into an ArrayList of
' string arrays. SetMapValue searches that list and falls back to its first entry.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Office.Interop
Imports mySWTOOL.melraRel.ToolModule
Namespace ValriLio
Partial Public Class GImport
    Inherits Form

    ''' <summary>
    ''' Column positions inside the ValueArr row; positions 0 and 1 are not read in this file.
    ''' </summary>
    Private Const IGTYPE As Integer = 2
    Private Const IGNAME As Integer = 3
    Private Const IGHSNCD As Integer = 4
    Private Const IGSTRATE As Integer = 5
    Private Const IGMRP As Integer = 6
    Private Const IGPURCHRT As Integer = 7
    Private Const IGSALERT As Integer = 8
    Private Const IGUNIT As Integer = 9
    Private Const IGICODE As Integer = 10
    Private Const IGGOODSDET As Integer = 11
    Private Const IGGOODSREM As Integer = 12
    Private Const IGGDGROUPNM As Integer = 13
    Private Const IGGDOPSTOCK As Integer = 14
    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a '...' SQL literal, e.g. Men's
    ''' becomes Men''s.
    ''' </summary>
    Private Function SqlText(ByVal xValue As Object) As String
        Return Replace(Convert.ToString(xValue), "'", "''")
    End Function
    ''' <summary>
    ''' Nothing, DBNull and strings go through Val, which reads only leading numeric characters, so
    ''' "12.5%" gives 12.5 and "" gives 0. The "R" format with the invariant culture keeps full
    ''' precision and always uses a dot decimal, so a comma-decimal locale cannot break the SQL.
    ''' </summary>
    Private Function SqlNum(ByVal xValue As Object) As String
        Dim xNum As Double
        If IsNothing(xValue) OrElse IsDBNull(xValue) OrElse TypeOf xValue Is String Then
            xNum = Val(Convert.ToString(xValue))
        Else
            xNum = Convert.ToDouble(xValue)
        End If
        Return xNum.ToString("R", Globalization.CultureInfo.InvariantCulture)
    End Function
    ''' <summary>
    ''' Returns the new GGOODS SRNO, or 0 when the name cell is blank. Because the outer Catch only
    ''' shows a message, a failure after the id was taken still returns that id.
    ''' </summary>
    Private Function ImportGoodsMaster(ByVal ValueArr As Object) As Integer
        Dim xGMasterId As Integer = 0
        Dim xBType As Integer = 1
        Try
            If ValueArr(IGNAME).ToString.Trim <> "" Then
                xGMasterId = GetNextId(structC.Con, "GGOODS", -1)
                ' The same id is the SRNO in both GGOODS and Gsubgoods, which ties the two rows
                ' together.
                DBQuery(structC.Con, "INSERT INTO GGOODS (SRNO,NAME) VALUES (" & xGMasterId & ",'" & SqlText(ValueArr(IGNAME)) & "')", False, True, " SRNO=" & xGMasterId)
                DBQuery(structY.Con, "INSERT INTO Gsubgoods (SRNO,GNAME,GCODE,GTYPESTR,REMARK,GSTRATE) VALUES (" & xGMasterId & ",'" & SqlText(ValueArr(IGNAME)) & "','" & SqlText(ValueArr(IGHSNCD)) & "','" & IIf(ValueArr(IGTYPE) = "Service", "S", "G") & "','" & SqlText(ValueArr(IGGOODSREM)) & "'," & SqlNum(ValueArr(IGSTRATE)) & ")", False, True, " SRNO=" & xGMasterId)

                Dim strSQL As String
                ' The insert set only SRNO and NAME, so this update must come after it to fill in
                ' the remaining columns. Only the exact text "Service" gives GTYPE 1 and "S"; any
                ' other type gives 0 and "G".
                strSQL = "UPDATE GGoods SET GTYPE = " & IIf(ValueArr(IGTYPE) = "Service", 1, 0) & ",GTYPESTR1 = '" & IIf(ValueArr(IGTYPE) = "Service", "S", "G") & "',TAXES = 2,BTYPE = " & xBType & ","
                strSQL += "GCODE='" & SqlText(ValueArr(IGHSNCD)) & "',GSTRT = " & SqlNum(ValueArr(IGSTRATE)) & ","
                strSQL += "MRP=" & SqlNum(ValueArr(IGMRP)) & ",PURCRATE = " & SqlNum(ValueArr(IGPURCHRT)) & ",SALERATE = " & SqlNum(ValueArr(IGSALERT)) & ","
                strSQL += "UTYPESTR='" & SqlText(ValueArr(IGUNIT)) & "',CCODE='" & SqlText(ValueArr(IGICODE)) & "',DETAIL='" & SqlText(ValueArr(IGGOODSDET)) & "',REMARK = '" & SqlText(ValueArr(IGGOODSREM)) & "'"
                strSQL += " WHERE SRNO=" & xGMasterId
                DBQuery(structC.Con, strSQL, True, False, "")
                Try
                    ' A non-numeric or zero rate skips the rate row. The empty Catch keeps a
                    ' failed rate insert from stopping the rest of the import.
                    If Val(ValueArr(IGSTRATE)) > 0 Then
                        DBQuery(structC.Con, "INSERT INTO GGDRATE VALUES(" & xGMasterId & ",'" & SetDateInSaveFormat("01/07/2017") & "'," & SqlNum(ValueArr(IGSTRATE)) & ",'')", False, True, " GOODID=" & xGMasterId)
                    End If
                Catch
                End Try
                ' Stays 0 when no group name is given, and that 0 is still written as GGROUP in
                ' the opening-stock row below.
                Dim xGroupId As Integer = 0
                Try
                    If ValueArr(IGGDGROUPNM) <> "" Then
                        ' An existing group is reused only on an exact name match. When the lookup
                        ' returns 0, a new group is created from this row's HSN code, item code
                        ' and tax rate.
                        xGroupId = GetValue(structC.Con, "SELECT SRNO FROM GGROUP WHERE GNAME = '" & SqlText(ValueArr(IGGDGROUPNM)) & "'", True)
                        If xGroupId = 0 Then
                            xGroupId = GetNextId(structC.Con, "GGROUP", -1)
                            DBQuery(structC.Con, "INSERT INTO GGROUP (SRNO) VALUES (" & xGroupId & ")", False, True, " SRNO=" & xGroupId)
                            DBQuery(structC.Con, "UPDATE GGROUP SET GNAME = '" & SqlText(ValueArr(IGGDGROUPNM)) & "', GCODE = '" & SqlText(ValueArr(IGHSNCD)) & "', ICODE = '" & SqlText(ValueArr(IGICODE)) & "', GSTRATE = " & SqlNum(ValueArr(IGSTRATE)) & ", TAXCRAPLI = 'N' WHERE SRNO=" & xGroupId, False, True, "")
                        End If
                        DBQuery(structC.Con, "UPDATE GGOODS SET GGROUP= " & xGroupId & " WHERE SRNO=" & xGMasterId, False, True, "")
                    End If
                Catch
                End Try
                Try
                    ' Stock is written as QTY, GTOT1 and GQ1 with RATE 1, so the total equals the
                    ' quantity: 25 units gives QTY 25 and GTOT1 25.
                    If ValueArr(IGGDOPSTOCK) > 0 Then
                        Dim xGDID As Integer = 0
                        If xGDID = 0 Then
                            xGDID = GetNextId(structY.Con, "GGOODDET", -1)
                            DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & xGDID & "," & Transactions.OPEN_IN & "," & Transactions.G_IN & ",0)", True, True, " SRNO=" & xGDID)
                        End If
                        DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & CurrYear & "0401',[GOODS] = " & xGMasterId & ",[GNAME] = '" & SqlText(ValueArr(IGNAME)) & "',[GCODE] = '" & SqlText(ValueArr(IGHSNCD)) & "',[GSTRATE] = " & SqlNum(ValueArr(IGSTRATE)) & "," & "[UNITSTR] = '" & SqlText(ValueArr(IGUNIT)) & "'," & "[QTY] = " & SqlNum(ValueArr(IGGDOPSTOCK)) & ",[RATE] = 1,GTOT1 = " & SqlNum(ValueArr(IGGDOPSTOCK)) & ",TAXES = 2,GQ1=" & SqlNum(ValueArr(IGGDOPSTOCK)) & ",GGROUP=" & xGroupId & " WHERE [SRNO] = " & xGDID, True, True, "")
                        Call UpDtGGOODMast(xGMasterId, ValueArr(IGGDOPSTOCK), Transactions.ADDITION, Transactions.G_IN, 3)
                    End If
                Catch
                End Try
            End If
        Catch Ex As Exception
            MsgBox(Err.Description)
        End Try
        Return xGMasterId
    End Function
    ''' <summary>
    ''' Reads the whole file and splits it on vbNewLine, then splits each line on "=". A missing
    ''' file leaves an empty list, and a trailing newline adds a final one-element entry.
    ''' </summary>
    Private Sub FillMapArr(ByVal xFilePath As String, ByRef xMapArr As ArrayList)
        Try
            xMapArr = New ArrayList

            If My.Computer.FileSystem.FileExists(xFilePath) Then
                Dim xStrCont As String = My.Computer.FileSystem.ReadAllText(xFilePath)

                Dim ImportArr() As String = Split(xStrCont, vbNewLine)
                For I As Integer = 0 To ImportArr.Length - 1
                    Dim MapArr() As String
                    MapArr = Split(ImportArr(I), "=")
                    xMapArr.Add(MapArr)
                Next
            End If
        Catch Ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Entry 0 is the default: its fields 1 and 2 are taken before the search. The search starts at
    ''' entry 1, compares field 0 exactly, and stops at the first match. For lines "x=Nos=1" and
    ''' "KG=Kilogram=2", "KG" gives Kilogram and 2, while "BOX" gives Nos and 1. An entry with fewer
    ''' than three fields makes the indexing throw, and the Catch reports it.
    ''' </summary>
    Private Sub SetMapValue(ByVal xMapVal As String, ByVal MapArr As ArrayList, ByRef xTypeId As Integer, Optional ByRef xTypeStr As String = "")
        Try
            If Not IsNothing(MapArr) Then
                If MapArr.Count > 0 Then
                    xTypeStr = MapArr(0)(1)
                    xTypeId = MapArr(0)(2)
                    If xMapVal <> "" Then
                        For I As Integer = 1 To MapArr.Count - 1
                            If xMapVal.ToString = MapArr(I)(0) Then
                                xTypeStr = MapArr(I)(1)
                                xTypeId = MapArr(I)(2)
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        Catch Ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
End Namespace
