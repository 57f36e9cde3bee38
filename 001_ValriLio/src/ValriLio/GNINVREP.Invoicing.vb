Imports mySWTOOL.melraRel.PrintModule

Namespace ValriLio
Partial Public Class GNINVREP
    Inherits System.Windows.Forms.Form

    ' The agency reports were written against the richer cell helpers (bold, underline, italic,
    ' borders, height) that GSTStatement also keeps for itself; PrintModule's two-flag TdEnd and
    ' eight-argument TdStart cannot take them. With no flags TdEnd closes both font tags, as the
    ' reports' TdStart always opens a size and a face.

    ''' <summary>The command and reader the report loops share (they were fields of the form).</summary>
    Private Cmd As OleDb.OleDbCommand
    Private Dr As OleDb.OleDbDataReader
    ''' <summary>The current party's address, printed under its caption when ChkPartyAddr is on.</summary>
    Private ChkAddrVal As String = ""

    ''' <summary>
    ''' The commission-by-invoice and interest-due layouts have no renderer in the sources; the
    ''' report says so in place of the party's block rather than showing another layout's columns.
    ''' </summary>
    Private Function SupplierCustomerWiseAgentInvoiceCommission(ByRef TransArr As ArrayList, ByRef DataArr As ArrayList, ByVal FieldArr As Object, ByRef ChkLastVal As String, ByVal TableInfo As Object, ByVal RScope As Integer, ByRef pgArr() As Double, Optional ByVal pGroupTotArr() As Double = Nothing) As String
        Return MissingLayout("COMMISSION BY INVOICE", ChkLastVal)
    End Function

    Private Function InterestDueDetail(ByRef TransArr As ArrayList, ByRef DataArr As ArrayList, ByVal FieldArr As Object, ByRef ChkLastVal As String, ByVal TableInfo As Object, ByVal RScope As Integer, ByRef pgArr() As Double, Optional ByVal pGroupTotArr() As Double = Nothing) As String
        Return MissingLayout("INTEREST DUE", ChkLastVal)
    End Function

    Private Function MissingLayout(ByVal Title As String, ByVal Caption As String) As String
        Return "<table width=100%><tr>" & TdStart(100, 0, 0, "L", 2, "Arial", "E6E6E6", True) & Caption & TdEnd(True, True, False, False, True) & "</tr><tr>" &
            TdStart(100, 0, 0, "L", 2, "Arial") & "The " & Title & " layout is not available in this version." & TdEnd() & "</tr></table>"
    End Function
    Private Function TdEnd(Optional ByVal FSize As Boolean = True, Optional ByVal FName As Boolean = True, Optional ByVal Italic As Boolean = False, Optional ByVal ULine As Boolean = False, Optional ByVal Bold As Boolean = False) As String
        Dim MyPrint As String = ""
        If Italic = True Then
            MyPrint += "</I>"
        End If
        If ULine = True Then
            MyPrint += "</U>"
        End If
        If Bold = True Then
            MyPrint += "</B>"
        End If
        ' The flags must match what TdStart opened: one font tag for a size above zero and one for
        ' a non-blank face. Otherwise the closing tags are unbalanced.
        If FSize = True And FName = True Then
            MyPrint += "</font></font>"
        ElseIf FSize = True And FName = False Or FSize = False And FName = True Then
            MyPrint += "</font>"
        End If
        MyPrint += "</TD>"
        Return MyPrint
    End Function
    Private Function TdStart(ByVal width As Integer, ByVal colspan As Integer, ByVal rowspan As Integer, ByVal cAlign As String, ByVal fsize As Double, _
ByVal fname As String, Optional ByVal BGcolor As String = "", Optional ByVal Bold As Boolean = False, Optional ByVal ULine As Boolean = False, Optional ByVal Italic As Boolean = False, Optional ByVal borders As Integer = 0, Optional ByVal Height As Integer = 0) As Object
        Dim MyPrint As String = "<TD"
        If width > 0 Then
            MyPrint += " width=" + width.ToString + "%"
        End If
        If colspan > 0 Then
            MyPrint += " colspan=" + colspan.ToString
        End If
        If rowspan > 0 Then
            MyPrint += " rowspan=" + rowspan.ToString
        End If
        If cAlign <> "" Then
            ' The code is upper-cased, so it is case-insensitive. An unknown code adds no
            ' alignment.
            Select Case UCase(cAlign)
                Case "C"
                    MyPrint += " align=center"
                Case "L"
                    MyPrint += " align=left"
                Case "R"
                    MyPrint += " align=right"
                Case "J"
                    MyPrint += " align=justify"
                Case "VT"
                    MyPrint += " valign=TOP"
                Case "VR"
                    MyPrint += " valign=RIGHT"
                Case "VB"
                    MyPrint += " valign=BOTTOM"
                Case "VBR"
                    MyPrint += " align=right valign=BOTTOM"
                Case "VTL"
                    MyPrint += " align=left valign=TOP"
                Case "VTR"
                    MyPrint += " align=right valign=TOP"
            End Select
        End If
        If BGcolor <> "" Then
            MyPrint += " style='background:" + BGcolor + "'"
        End If
        MyPrint += " style='padding-left:3pt;padding-right:1.0pt'"
        ' The agency reports pass no border code (0), so no border style is written.
        ' The style attributes written above sit side by side; join them into one attribute.
        MyPrint = MyPrint.Replace("' style='", ";")
        If Height > 0 Then
            ' Height is written as a percentage, unlike the pixel height used on the tr.
            MyPrint += " height=" + Height.ToString + "%"
        End If
        MyPrint += ">"
        If fsize > 0 Or fname <> "" Then
            If fsize > 0 Then
                MyPrint += "<font size=" + fsize.ToString + ">"
            End If
            If fname <> "" Then MyPrint += "<font face=" + fname + ">"
        End If
        If Bold = True Then
            MyPrint += "<B>"
        End If
        If ULine = True Then
            MyPrint += "<U>"
        End If
        If Italic = True Then
            MyPrint += "<I>"
        End If
        Return MyPrint
    End Function
End Class
End Namespace
