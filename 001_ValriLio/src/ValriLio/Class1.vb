Namespace ValriLio
''' <summary>
''' The type of PrintOpt's two spare fields Cl and cl1; PrintOpt keeps no member of it.
''' </summary>
Public Class Class1
End Class
End Namespace
