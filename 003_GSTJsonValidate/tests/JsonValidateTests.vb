Imports System.Diagnostics
Imports GSTJsonValidate

Public Class JsonValidateTests
    Private ReadOnly DataDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")

    ' Runs GSTJsonValidate.exe with the three arguments, as a caller of the program does, and
    ' returns the lines of the CSV it writes.
    Private Function RunCommandLine(ByVal jsonName As String) As String()
        Dim outDir = Path.Combine(Path.GetTempPath(), "gstjv-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(outDir)
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GSTJsonValidate.exe")
        Dim args = """" & Path.Combine(DataDir, jsonName) & """ """ & Path.Combine(DataDir, "schema.json") & """ """ & outDir & """"
        Dim info As New ProcessStartInfo("mono", """" & exe & """ " & args)
        If Type.GetType("Mono.Runtime") Is Nothing Then info = New ProcessStartInfo(exe, args)
        info.UseShellExecute = False
        info.RedirectStandardError = True
        info.RedirectStandardOutput = True
        Dim errText As String
        Using p = Process.Start(info)
            errText = p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd()
            Assert.True(p.WaitForExit(60000))
        End Using
        Dim csv = Path.Combine(outDir, jsonName.Replace(".json", "") & "_Error.csv")
        Assert.True(File.Exists(csv), "no CSV written: " & csv & errText)
        Return File.ReadAllLines(csv)
    End Function

    <Fact>
    Public Sub CommandLine_ValidFile_WritesOnlyTheSuccessRow()
        Dim lines = RunCommandLine("valid.json")
        Assert.Equal({""""","""","""",""JSON FILE VALIDATED SUCCESSFULLY"""}, lines)
    End Sub

    <Fact>
    Public Sub CommandLine_FileBreakingSchema_NamesPathAndError()
        Dim lines = RunCommandLine("invalid.json")
        Assert.Equal(2, lines.Length)
        ' A missing required field, at the root object on line 1.
        Assert.StartsWith("""1"",", lines(0))
        Assert.Contains("PropertyRequired", lines(0))
        Assert.Contains("#/fp", lines(0))
        ' A wrong type deep in an array; the line is that of the reflowed text.
        Assert.StartsWith("""9"",", lines(1))
        Assert.Contains("NumberExpected", lines(1))
        Assert.Contains("#/b2b[0].inv[0].val", lines(1))
        Assert.EndsWith(",""abc""", lines(1))
    End Sub

    <Fact>
    Public Sub CommandLine_MissingJsonFile_WritesTheFileErrorRowOnly()
        Dim lines = RunCommandLine("absent.json")
        Assert.Single(lines)
        Assert.StartsWith(""""","""",""", lines(0))
        Assert.EndsWith(",""JSON FILE VALIDATION ERROR""", lines(0))
    End Sub

    <Fact>
    Public Sub Window_ValidateMarksErrorLinesInGrid()
        Dim outDir = Path.Combine(Path.GetTempPath(), "gstjv-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(outDir)
        Using form As New JsonValidate
            form.Show()
            Find(Of TextBox)(form, "txtJsonFile").Text = Path.Combine(DataDir, "invalid.json")
            Find(Of TextBox)(form, "txtSchemaFile").Text = Path.Combine(DataDir, "schema.json")
            Find(Of TextBox)(form, "txtErrorPath").Text = outDir
            Find(Of Button)(form, "btnValidate").PerformClick()

            Assert.Equal("JSON SCHEMA NOT MATCH WITH RETURN", Find(Of Label)(form, "lblErrHeader").Text)
            Dim errGrid = Find(Of DataGridView)(form, "dgErrList")
            Assert.Equal("9", errGrid.Rows(1).Cells("cdgLine").Value)
            Assert.Equal("abc", errGrid.Rows(1).Cells("cdgValue").Value)
            Dim jsonGrid = Find(Of DataGridView)(form, "dgJson")
            ' Five levels deep, three spaces a level.
            Assert.Equal(Space(15) & """val"":""abc""", jsonGrid.Rows(8).Cells("cdgLineText").Value)
            Assert.Equal(Drawing.Color.MistyRose, jsonGrid.Rows(8).DefaultCellStyle.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub Window_ErrorInsideArrayMarksItsOwnLine()
        ' The error is in the second invoice: the blank line before "}," is dropped from the grid.
        Dim outDir = Path.Combine(Path.GetTempPath(), "gstjv-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(outDir)
        Using form As New JsonValidate
            form.Show()
            Find(Of TextBox)(form, "txtJsonFile").Text = Path.Combine(DataDir, "array.json")
            Find(Of TextBox)(form, "txtSchemaFile").Text = Path.Combine(DataDir, "schema.json")
            Find(Of TextBox)(form, "txtErrorPath").Text = outDir
            Find(Of Button)(form, "btnValidate").PerformClick()

            Dim errGrid = Find(Of DataGridView)(form, "dgErrList")
            Assert.Equal("15", errGrid.Rows(0).Cells("cdgLine").Value)
            Dim jsonGrid = Find(Of DataGridView)(form, "dgJson")
            Dim marked = jsonGrid.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.DefaultCellStyle.BackColor = Drawing.Color.MistyRose).ToList()
            Assert.Single(marked)
            Assert.Equal("""val"":""abc""", marked(0).Cells("cdgLineText").Value.ToString.Trim)
        End Using
    End Sub

    <Fact>
    Public Sub Window_FileWithItsOwnLinesMarksTheArrayErrorAndShowsNoBlankRow()
        ' Lines ended by LF alone, and an empty array before a comma (two blank pieces in a row).
        Dim outDir = Path.Combine(Path.GetTempPath(), "gstjv-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(outDir)
        Using form As New JsonValidate
            form.Show()
            Find(Of TextBox)(form, "txtJsonFile").Text = Path.Combine(DataDir, "lines.json")
            Find(Of TextBox)(form, "txtSchemaFile").Text = Path.Combine(DataDir, "schema.json")
            Find(Of TextBox)(form, "txtErrorPath").Text = outDir
            Find(Of Button)(form, "btnValidate").PerformClick()

            Dim rows = Find(Of DataGridView)(form, "dgJson").Rows.Cast(Of DataGridViewRow)().ToList()
            Dim marked = rows.Where(Function(r) r.DefaultCellStyle.BackColor = Drawing.Color.MistyRose).ToList()
            Assert.Single(marked)
            Assert.Equal("""val"": ""abc""", marked(0).Cells("cdgLineText").Value.ToString.Trim)
            Assert.DoesNotContain(rows, Function(r) r.Cells("cdgLineText").Value.ToString.Trim = "" OrElse r.Cells("cdgLineText").Value.ToString.Contains(vbLf))
        End Using
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function
End Class
