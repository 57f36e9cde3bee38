' Builds a header report, then sends items from index 1 onward to BuildReport with shared
' position, flag and lookup, returning only the header call's result.
Namespace App.Forms
Partial Public Class ReportForm5
    Inherits Form

    Public Function RunLoopOverItems(owner, header, items, settings, source, ByRef output, extra1, extra2, extra3) As Object
        Dim position, index, returnValue, lookup
        Dim flag = False
        returnValue = 0
        lookup = Localization.StringTable.A()
        position = 0
        returnValue = BuildReport(position, header, settings, source, extra3)
        lookup = a(CInt(settings(3)))
        ' Starting at 1 skips items(0); the bound is a late-bound property minus one.
        For index = 1 To CallByName(items, Localization.StringTable.aot(), CallType.Get) - 1
            BuildReport(owner, flag, items(index), position, settings, CallByName(source, Localization.StringTable.bDz(), CallType.Get), output, lookup, extra1, extra2, extra3)
        Next
        Return returnValue
    End Function
End Class
End Namespace
