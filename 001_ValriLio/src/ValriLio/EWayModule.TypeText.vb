' Two lookup functions turn numeric codes into display labels, each through a Select Case whose
' result starts as an empty string.
Namespace ValriLio
Partial Module EWayModule
    ''' <summary>
    ''' Maps codes 1 to 12; for example 7 yields "Sales Return", while 0, 13 or a negative value
    ''' matches no case.
    ''' </summary>
    Public Function GetSubSupplyTypeText(ByVal SubSupplyId As Integer) As String
        Dim SubSupplyTypeText As String = ""
        Select Case SubSupplyId
            Case 1
                SubSupplyTypeText = "Supply"
            Case 2
                SubSupplyTypeText = "Import"
            Case 3
                SubSupplyTypeText = "Export"
            Case 4
                SubSupplyTypeText = "Job Work"
            Case 5
                SubSupplyTypeText = "For Own Use"
            Case 6
                SubSupplyTypeText = "Job work Returns"
            Case 7
                SubSupplyTypeText = "Sales Return"
            Case 8
                SubSupplyTypeText = "Others"
            Case 9
                SubSupplyTypeText = "SKD/CKD"
            Case 10
                SubSupplyTypeText = "Line Sales"
            Case 11
                SubSupplyTypeText = "Recipient  Not Known"
            Case 12
                SubSupplyTypeText = "Exhibition or Fairs"
        End Select

        ' An unmatched code returns "" rather than raising an error, so callers can only detect an
        ' unknown id by checking for an empty result.
        Return SubSupplyTypeText
    End Function
    ''' <summary>
    ''' Maps codes 1 to 4; for example 4 gives the combined "Ship/Road cum Ship" label and 5 gives
    ''' "".
    ''' </summary>
    Public Function GetTransTypeText(ByVal TransTypeId As Integer) As String
        Dim TransTypeText As String = ""
        Select Case TransTypeId
            Case 1
                TransTypeText = "Road"
            Case 2
                TransTypeText = "Rail"
            Case 3
                TransTypeText = "Air"
            Case 4
                TransTypeText = "Ship/Road cum Ship"
        End Select

        Return TransTypeText
    End Function
End Module
End Namespace
