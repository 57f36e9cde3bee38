' Handles two button actions of the data entry form: computing totals for the current class and
' writing them back to the database, and opening the report form for a chosen category.
' GenerateReport reads a base row and a set of amounts through OleDb, then reloads the rows.
' ShowDetails stores the chosen category in _categoryId before passing it to the report form.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm
    Inherits Form


#Region "ACTION DES BOUTONS"


    Private Sub GenerateReport(ByVal sender As Object, ByVal e As EventArgs)
        Dim cmd1 As New OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice82 & StringTable.StringAt7263() & _classId & StringTable.CachedText1495(), DataHelpers.ConnectionHolder2.connectionString)
        Dim Ldr1 As OleDbDataReader = cmd1.ExecuteReader
        Try
        ' Read runs before HasRows so that the first row's divisor, percentage and key columns can
        ' be read below.
        Ldr1.Read()
        If Ldr1.HasRows Then
            Dim NBFrs1 As Double = 0
            Dim CmdNbFrs As New OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice83 & StringTable.StringAt7263() & _classId & StringTable.CachedText1495(), DataHelpers.ConnectionHolder2.connectionString)
            Dim LdrNbFrs As OleDbDataReader = CmdNbFrs.ExecuteReader
            Try
            ' Sums one column over every row of the second query; with no rows the total stays 0.
            While LdrNbFrs.Read
                NBFrs1 += LdrNbFrs(StringTable.GetStringSlot2463())
            End While
            Finally
            DataHelpers.CloseCommand(CmdNbFrs, LdrNbFrs, Nothing)
            End Try

            ' Example: a total of 200 with a divisor column of 8 gives 25, and a percentage of 5
            ' gives m_m6 = 200 + 10 = 210.
            Dim m_r As Double = Math.Round(NBFrs1 / Ldr1.Item(StringTable.GetString3955()), 2)
            Dim m_m6 As Double = NBFrs1 + Math.Round(NBFrs1 * Ldr1.Item(StringTable.GetString801()) / 100, 2)
            ' All three values go into a single statement, keyed by the first row's key column.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8815() & m_r & StringTable.ValuesSeparator1() & NBFrs1 & StringTable.ValuesSeparator2() & NBFrs1 & StringTable.GetString8816() & m_r & StringTable.ValuesSeparator3() & NBFrs1 & StringTable.ValuesSeparator4() & NBFrs1 & StringTable.StringAt20379() & m_m6 & StringTable.GetString1100() & Ldr1.Item(StringTable.KeyColumnName()), False, True, StringTable.EmptyText())
        End If
        Finally
        DataHelpers.CloseCommand(cmd1, Ldr1, Nothing)
        End Try
        ' Runs whether or not a row was found, so the displayed rows reflect any update.
        LoadRows()
    End Sub

    Private Sub ShowDetails(ByVal sender As Object, ByVal e As EventArgs)
        If CType(GetHelpBox1(), TextBox).Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.StringAt20380())
            CType(GetHelpBox1(), Control).Focus()
        Else
            ' The last HelpValues element is taken as the category identifier.
            _categoryId = CInt(GetHelpBox1().HelpValues(GetHelpBox1().HelpValues.Length - 1))
            Global.App.Forms2.MainForm.GetReportForm().CategoryId = _categoryId
            Global.App.Forms2.MainForm.GetReportForm().Show()
        End If
    End Sub
#End Region

End Class
End Namespace
