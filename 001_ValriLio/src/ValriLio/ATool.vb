Namespace ValriLio
''' <summary>
''' Settings of the agency invoices (GNewInvoice): the titles of the invoice, customer and supplier,
''' the terms and conditions, and whether the value summary is shown ("Y"). Tool.ChangeYear loads
''' them with SetASetup when a year opens from the year's ASETUP row, which GASetup keeps.
''' </summary>
Module ATool
    Public Const AINVTITLE As Integer = 0
    Public Const ACUSTTITLE As Integer = 1
    Public Const ASUPPTITLE As Integer = 2
    Public Const AINVTC As Integer = 3
    Public Const ANEWINVSUMMARY As Integer = 4
    Public Const ASETUPLEN As Integer = 4

    Public ASetupArr(ASETUPLEN) As Object

    Public Sub SetASetup()
        ReDim ASetupArr(ASETUPLEN)
        For i As Integer = 0 To ASETUPLEN
            ASetupArr(i) = ""
        Next
        Try
            Dim Cmd As New System.Data.OleDb.OleDbCommand("SELECT INVTITLE, CUSTTITLE, SUPPTITLE, INVTC, NEWINVSUMMARY FROM ASETUP", structY.Con)
            Dim Dr As System.Data.OleDb.OleDbDataReader = Cmd.ExecuteReader
            If Dr.Read Then
                For i As Integer = 0 To ASETUPLEN
                    ASetupArr(i) = Dr(i) & ""
                Next
            End If
            DisposeCmd(Cmd, Dr, Nothing)
        Catch
        End Try
    End Sub
End Module
End Namespace
