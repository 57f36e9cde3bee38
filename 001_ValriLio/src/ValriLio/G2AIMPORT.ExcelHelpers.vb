' Helpers for importing goods and dates from Excel into the database. GetXLGoodsId finds a goods
' record by name or creates it, along with its sub-goods and rate rows. GetSaveDateFromXL turns
' sheet date text into year-month-day digits. CreateCSVfile saves one worksheet of the open
' workbook as a CSV file beside it. GetCSVValue splits one line of that file into fields.
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports System.IO
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class G2AIMPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the SRNO of the goods named xGoodsName, or 0 on failure. The ByRef name is given
    ''' back trimmed, or replaced by a name built from the rate when blank.
    ''' </summary>
    Private Function GetXLGoodsId(ByRef xGoodsName As String, ByVal xGSTRt As String) As Integer
        GetXLGoodsId = 0
        Try
            xGoodsName = xGoodsName.Trim
            If xGoodsName = "" Then
                xGoodsName = "GOODS @" & xGSTRt & "%"
            End If
            If xGoodsName <> "" Then
                ' Doubling single quotes keeps the name valid inside the quoted SQL literals
                ' below.
                Dim xSqlName As String = xGoodsName.Replace("'", "''")
                ' The invariant culture makes the rate use a dot for decimals in SQL, whatever the
                ' machine's regional settings.
                Dim xSqlRt As String = Val(xGSTRt).ToString(System.Globalization.CultureInfo.InvariantCulture)
                GetXLGoodsId = GetValue(structC.Con, "SELECT SRNO FROM GGOODS WHERE NAME = '" & xSqlName & "'", True)

                ' Zero means no row with that name exists, so the goods is created. Its sub-goods
                ' row goes through structY.Con, and its rate row goes through structC.Con.
                If GetXLGoodsId = 0 Then
                    GetXLGoodsId = GetNextId(structC.Con, "GGOODS", -1)
                    DBQuery(structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR) VALUES (" & GetXLGoodsId & ",'" & xSqlName & "'," & xSqlRt & ",0,'G')", True, True, "")

                    If (GetValue(structY.Con, "SELECT SRNO FROM GSubGoods WHERE SRNO = " & GetXLGoodsId, True) = 0) Then
                        DBQuery(structY.Con, "INSERT INTO GSubGoods (SRNO) VALUES (" & GetXLGoodsId & ")", True, True, "")
                        DBQuery(structY.Con, "UPDATE GSubGoods SET [GNAME] = '" & xSqlName & "',GSTRATE= " & xSqlRt & ", GTYPE= 0,GTYPESTR='G' WHERE SRNO = " & GetXLGoodsId, False, True, "")
                    End If

                    ' The rate starts on the first of the month, in year-month-day form. For
                    ' example, CurrYear 2018 gives '20180401', and 2017 gives '20170701'.
                    DBQuery(structC.Con, "INSERT INTO GGDRATE VALUES(" & GetXLGoodsId & ",'" & CurrYear & IIf(CurrYear = 2017, "07", "04") & "01'," & xSqlRt & ",'')", False, True, "")
                End If
            End If
        Catch ex As Exception
            GetXLGoodsId = 0
            MsgBox("ERR\GOODS\" & Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Returns "" on any error.
    ''' </summary>
    Private Function GetSaveDateFromXL(ByVal xXLDate As String) As String
        GetSaveDateFromXL = ""

        Try
            ' Eleven characters means a day-month-year date with a text month. For example,
            ' "05-Mar-2019" gives "2019" from position 8, then "03", then "05", so the result is
            ' "20190305".
            If xXLDate.Length = 11 Then
                GetSaveDateFromXL = Mid(xXLDate, 8, 4)
                If GetSaveDateFromXL.Length = 2 Then GetSaveDateFromXL = "20" & GetSaveDateFromXL

                Select Case Mid(xXLDate, 4, 3).ToLower
                    Case "jan"
                        GetSaveDateFromXL &= "01"
                    Case "feb"
                        GetSaveDateFromXL &= "02"
                    Case "mar"
                        GetSaveDateFromXL &= "03"
                    Case "apr"
                        GetSaveDateFromXL &= "04"
                    Case "may"
                        GetSaveDateFromXL &= "05"
                    Case "jun"
                        GetSaveDateFromXL &= "06"
                    Case "jul"
                        GetSaveDateFromXL &= "07"
                    Case "aug"
                        GetSaveDateFromXL &= "08"
                    Case "sep"
                        GetSaveDateFromXL &= "09"
                    Case "oct"
                        GetSaveDateFromXL &= "10"
                    Case "nov"
                        GetSaveDateFromXL &= "11"
                    Case "dec"
                        GetSaveDateFromXL &= "12"
                    ' A month part that is not a known abbreviation is taken as its first two
                    ' characters.
                    Case Else
                        GetSaveDateFromXL &= Mid(xXLDate, 4, 2)
                End Select

                GetSaveDateFromXL &= Mid(xXLDate, 1, 2)
            Else
                GetSaveDateFromXL = SetDateInSaveFormat(xXLDate)
            End If
        Catch
            GetSaveDateFromXL = ""
        End Try
    End Function
    ''' <summary>
    ''' Splits on every comma and removes all single quotes. Quoted commas are not treated
    ''' specially. For example, "a,b'c,d" gives a, bc, d, and an empty string gives one empty item.
    ''' </summary>
    Private Function GetCSVValue(ByVal xValStr As String) As ArrayList
        GetCSVValue = New ArrayList
        Try
            Dim xPos As Integer = xValStr.IndexOf(",")
            Dim xVal As String = ""
            While xPos > -1
                xVal = Mid(xValStr, 1, xPos)
                GetCSVValue.Add(xVal.Replace("'", ""))
                ' Mid is 1-based, so xPos + 2 starts just after the comma.
                xValStr = Mid(xValStr, xPos + 2)
                xPos = xValStr.IndexOf(",")
            End While
            GetCSVValue.Add(xValStr.Replace("'", ""))
        Catch
            MsgBox(Err.Description, , "GetCSVValue")
        End Try
    End Function
    ''' <summary>
    ''' Returns the CSV path, or "" if any step fails.
    ''' </summary>
    Private Function CreateCSVfile(ByVal xSheetName As String, ByRef xXL As Excel.Application, Optional ByVal xCloseFlag As Boolean = False)
        CreateCSVfile = ""
        Try
            Dim xwBk As Excel.Workbook
            Dim xwSheet As Excel.Worksheet

            xwBk = xXL.Workbooks.Item(1)
            xwSheet = xwBk.Worksheets(xSheetName)

            CreateCSVfile = xwBk.Path & "\" & xSheetName & ".csv"

            ' The old file is deleted first, so SaveAs never meets an existing file.
            If My.Computer.FileSystem.FileExists(CreateCSVfile) Then My.Computer.FileSystem.DeleteFile(CreateCSVfile)

            xwSheet.SaveAs(CreateCSVfile, Excel.XlFileFormat.xlCSV)

            If xCloseFlag Then
                ' Close(0) closes the workbook without saving changes before Excel quits.
                xwBk.Close(0)
                xXL.Quit()
            End If
        Catch
            CreateCSVfile = ""
        End Try
    End Function

End Class
End Namespace
