Namespace ValriLio
''' <summary>
''' Settings of the agency invoices (GNewInvoice): the titles of the invoice, customer and supplier,
''' the terms and conditions, and whether the value summary is shown ("Y"). Tool.ChangeYear loads
''' them with SetASetup when a year opens; until the agency setup stores them they are blank.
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
    End Sub
End Module
End Namespace
