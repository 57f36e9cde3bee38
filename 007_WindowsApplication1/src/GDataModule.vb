Imports System.Data.OleDb
Imports Newtonsoft.Json.Linq

''' <summary>
''' Saves the ledger, balance, challan, status and GSTR-3B answers of the portal into GSTOLDATA of
''' the year's database: one row a record (RECDATA holds its JSON), kept apart by TABTYPE, the
''' table constants of GSTOLModule, and by month.
''' </summary>
Module GDataModule
    Public Const CASHCREDIT3B_DETAIL As Integer = 13
    Public Const CMP08_DETAIL As Integer = 14
    Public Const RETURNSTATUS_DETAIL As Integer = 15
    Public Const GSTR3B_STATUS As Integer = 16
    Public Const GSTR3B_DATA As Integer = 17
    Public Const GSTR3B_PAYMENT As Integer = 18

    ''' <summary>
    ''' Stores each record of the file (the elements of its first array, or the whole object when it
    ''' holds none) and returns how many. DelOldFlag first removes the rows of that type and month.
    ''' </summary>
    Public Function SaveGSTData(ByVal JsonFile As String, ByVal TabType As Integer, ByVal CMonth As Integer, ByVal DelOldFlag As Boolean) As Integer
        Dim xRoot As JToken = JToken.Parse(My.Computer.FileSystem.ReadAllText(JsonFile))
        Dim xRecords As JToken = If(xRoot.Type = JTokenType.Array, xRoot, xRoot.SelectTokens("..*").FirstOrDefault(Function(t) t.Type = JTokenType.Array))
        If IsNothing(xRecords) Then xRecords = New JArray(xRoot)
        If DelOldFlag Then RunQuery("DELETE FROM GSTOLDATA WHERE ASSID=? AND FINYEAR=? AND TABTYPE=? AND CMONTH=?", AssId, CurrYear, TabType, CMonth)
        Dim RecNo As Integer = 0
        For Each xRec As JToken In xRecords
            RecNo += 1
            RunQuery("INSERT INTO GSTOLDATA (TABID,ASSID,FINYEAR,CMONTH,TABTYPE,RECNO,RECDATA) VALUES (?,?,?,?,?,?,?)", MDBTool.GetNextId(StructM.Con, "GSTOLDATA", "TabId"), AssId, CurrYear, CMonth, TabType, RecNo, xRec.ToString(Newtonsoft.Json.Formatting.None))
        Next
        Return RecNo
    End Function

    Private Sub RunQuery(ByVal SqlStr As String, ByVal ParamArray xValues() As Object)
        Using xCmd As New OleDbCommand(SqlStr, StructM.Con)
            For Each xVal As Object In xValues
                xCmd.Parameters.AddWithValue("?", xVal)
            Next
            xCmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function SaveCashCredit3BBalance(ByVal JsonFile As String, ByVal CMonth As Integer) As Integer
        Return SaveGSTData(JsonFile, CASHCREDIT3B_DETAIL, CMonth, True)
    End Function

    ''' <summary>
    ''' TabType is CASHBALANCEDETAIL, ITCBALANCEDETAIL or GSTDASHBOARD_DETAIL.
    ''' </summary>
    Public Function SaveCashITCBalance(ByVal JsonFile As String, ByVal DelOldFlag As Boolean, ByVal TabType As Integer) As Integer
        Return SaveGSTData(JsonFile, TabType, 0, DelOldFlag)
    End Function

    Public Function SaveCashLedger(ByVal JsonFile As String, ByVal DelOldFlag As Boolean) As Integer
        Return SaveGSTData(JsonFile, CASH_LEDGER, 0, DelOldFlag)
    End Function

    Public Function SaveCreditLedger(ByVal JsonFile As String, ByVal DelOldFlag As Boolean) As Integer
        Return SaveGSTData(JsonFile, CREDIT_LEDGER, 0, DelOldFlag)
    End Function

    Public Function SaveLiabilityLedger(ByVal JsonFile As String, ByVal DelOldFlag As Boolean) As Integer
        Return SaveGSTData(JsonFile, LIABILITY_LEDGER, 0, DelOldFlag)
    End Function

    Public Function SaveAllReports(ByVal JsonFile As String, ByVal DelOldFlag As Boolean) As Integer
        Return SaveGSTData(JsonFile, TAXLIABITCSUMRY, 0, DelOldFlag)
    End Function

    Public Function SaveChallanHistory(ByVal JsonFile As String, ByVal DelOldFlag As Boolean) As Integer
        Return SaveGSTData(JsonFile, CHALLAN_DETAIL, 0, DelOldFlag)
    End Function

    Public Function SaveCMP08_Data(ByVal JsonFile As String, ByVal CMonth As Integer, ByVal DelOldFlag As Boolean, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional ByVal MsgFlag As Boolean = False) As Integer
        Return SaveGSTData(JsonFile, CMP08_DETAIL, CMonth, DelOldFlag)
    End Function

    Public Function SaveReturnStatus(ByVal JsonFile As String, ByVal xAssId As Integer, ByVal DelOldFlag As Boolean) As Integer
        Return SaveGSTData(JsonFile, RETURNSTATUS_DETAIL, 0, DelOldFlag)
    End Function
End Module

''' <summary>
''' The GSTR-3B answers of a month: status (ARN), summary and payment, kept in GSTOLDATA.
''' </summary>
Module GSTR3BImp
    Public Function SaveGST3BStatus(ByVal JsonFile As String, ByVal CMonth As Integer, ByVal DelOldFlag As Boolean) As Integer
        Return SaveGSTData(JsonFile, GDataModule.GSTR3B_STATUS, CMonth, DelOldFlag)
    End Function

    Public Function SaveGSTR3BData(ByVal JsonFile As String, ByVal CMonth As Integer, ByVal DelOldFlag As Boolean) As Integer
        Return SaveGSTData(JsonFile, GDataModule.GSTR3B_DATA, CMonth, DelOldFlag)
    End Function

    Public Function SaveGSTR3BPayment(ByVal JsonFile As String, ByVal CMonth As Integer, ByVal DelOldFlag As Boolean) As Integer
        Return SaveGSTData(JsonFile, GDataModule.GSTR3B_PAYMENT, CMonth, DelOldFlag)
    End Function
End Module
