Imports System.Data.OleDb

Namespace ValriLio
Partial Module Tool

    ''' <summary>Stock column of GSUBGOODS that UpDtGGOODMast moves for a job-work quantity (its FldType).</summary>
    Public Enum INPUTFLAG
        JWIN = 6
        JWOUT = 7
    End Enum

    ''' <summary>Stock column of GSUBGOODS that UpDtGGOODMast moves for a delivery challan (its FldType).</summary>
    Public Enum EntryFlag
        ChallanIn = 8
        ChallanOut = 9
    End Enum

    ''' <summary>
    ''' Fills row i of a list grid from the record pDr: each column takes the field its
    ''' DataPropertyName names; a name that is no field, or an empty one, but a "D" before one
    ''' (DDATE, DDUE) shows that field as a date.
    ''' </summary>
    Public Sub FillDgRowFromRecord(ByVal Grid As DataGridView, ByVal i As Integer, ByVal pDr As OleDbDataReader)
        For Each Col As DataGridViewColumn In Grid.Columns
            Dim Fld As String = Col.DataPropertyName
            If Fld = "" Then Continue For
            Try
                Grid.Item(Col.Index, i).Value = pDr(Fld)
                If pDr(Fld).ToString = "" Then Throw New IndexOutOfRangeException(Fld)
            Catch
                Try
                    If Fld.StartsWith("D", StringComparison.OrdinalIgnoreCase) Then Grid.Item(Col.Index, i).Value = ToolModule.SetDateInShowFormat(pDr(Fld.Substring(1)).ToString)
                Catch
                End Try
            End Try
        Next
    End Sub

    ''' <summary>Index of the list row whose SRNO column holds TabId, or a new row when none does.</summary>
    Public Function GridRowOf(ByVal Grid As DataGridView, ByVal SrnoCol As String, ByVal TabId As Integer) As Integer
        For r As Integer = 0 To Grid.RowCount - 1
            If Val("" & Grid.Item(SrnoCol, r).Value) = TabId Then Return r
        Next
        Grid.Rows.Add(1)
        Return Grid.RowCount - 1
    End Function

    ''' <summary>
    ''' Points every help box on a form that has no folder yet at the company folder (ACCDATA.MDB)
    ''' or the year folder (any other file), as the forms' Load code does one box at a time.
    ''' </summary>
    Public Sub SetHelpPaths(ByVal Parent As Control)
        For Each C As Control In Parent.Controls
            Dim H As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox = TryCast(C, mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox)
            If H IsNot Nothing AndAlso ("" & H.DbSourcePath).Trim = "" Then
                H.DbSourcePath = IIf(("" & H.DbSourceFile).ToUpper = "ACCDATA.MDB", COMPPATH, YEARPATH)
            End If
            SetHelpPaths(C)
        Next
    End Sub

End Module
End Namespace
