Namespace ValriLio
Partial Public Class G2AIMPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>Month filter of the bills this import removes again (" WHERE MONTH2A=n", or "").</summary>
    Dim RemMonthCond As String = ""
    ''' <summary>The CSV written from the B2B sheet of the GSTR-2A workbook.</summary>
    Dim B2bFlPath As String = ""
End Class
End Namespace
