' Upgrades the database behind DataHelpers.DataConnection.getcon0 for the current company and
' class each time it is called. Every SQL text, marker name and path piece comes from StringTable,
' and the fixed sheet ids come from ImportModule. BalanceTools choices are spliced into some
' inserts, while DataHelpers supplies the connection, the two query helpers and the shared paths
' and settings. Control runs straight down one method: build the marker folder, copy one shared
' file if needed, then test and run each guarded group in order. Two sections have no marker: nine
' font-sheet checks and three ChangeSignP3 calls. The locals dong, cot and sheet carry values from
' one group into the next.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataSetupForm
    Inherits Form

    ''' <summary>
    ''' Brings the database for the current company and class up to date. Each If block checks for
    ''' its own marker file under Path, runs its statements, then writes the marker, so a folder
    ''' gets each block once. ExecuteNonQuery results are not checked before a marker is written, so
    ''' a statement that fails is not tried again later. An exception from a marker write, or from
    ''' code outside a Try, leaves the method. Blocks already marked stay done, and the block that
    ''' failed runs again on the next startup. A new block needs a marker name that no other block
    ''' uses, because a reused name would skip it.
    ''' </summary>
    Public Sub CreateDataFiles()
        ' The folder name is the text taken from QLG_Text, with five different strings each
        ' replaced by CachedText1435, followed by CachedText1435 and Malop_Goc. Every marker file
        ' lives under this folder. Any change to this expression hides the markers already
        ' written, and every block below then runs again on an already upgraded database.
        Dim dataDir As String = DataHelpers.app_path_data & StringTable.GetString1043 & TextFormatter.GiatriTrongChuoi(DataHelpers.QLG_Text, 15, " "c).Trim.Replace(StringTable.GetString1155, StringTable.CachedText1435).Trim.Replace(StringTable.GetString4254, StringTable.CachedText1435).Replace(StringTable.CachedText1480, StringTable.CachedText1435).Replace(StringTable.CachedText24370, StringTable.CachedText1435).Replace(StringTable.CachedText1457, StringTable.CachedText1435) & StringTable.CachedText1435 & DataHelpers.Malop_Goc
        ' Every marker path below is built from dataDir, so the folder has to exist before the
        ' first marker is checked or written.
        If My.Computer.FileSystem.DirectoryExists(dataDir) = False Then
            ' CreateDirectory on the full path also creates any missing parent folders, so only
            ' dataDir itself needs testing. Once it exists, every FileExists and WriteAllText
            ' below resolves against it.
            My.Computer.FileSystem.CreateDirectory(dataDir)
        End If
        ' Path is the common prefix of every marker file, and each block appends its own name.
        ' Only whether a marker exists is checked, never its content.
        Dim Path As String = dataDir & StringTable.CachedText24380
        ' dir_lb is a shared DataHelpers field. It is set here, before it is used as the copy
        ' source below.
        DataHelpers.dir_lb = DataHelpers.app_commondir & StringTable.CachedText24381
        ' The file is copied from dir_lb only when dir_hcde lacks it and dir_lb has it. Overwrite
        ' is False, so an existing copy at dir_hcde is never replaced, and a failed copy is
        ' ignored.
        If My.Computer.FileSystem.FileExists(DataHelpers.dir_hcde & StringTable.CachedText24382) = False Then
            If My.Computer.FileSystem.FileExists(DataHelpers.dir_lb & StringTable.CachedText24382) = True Then
                Try
                    ' The copy keeps the file name; only the folder changes from dir_lb to
                    ' dir_hcde. Any exception is swallowed, including one raised when the target
                    ' appears between the check and the copy. The marker blocks below run whether
                    ' or not the copy succeeded.
                    My.Computer.FileSystem.CopyFile(DataHelpers.dir_lb & StringTable.CachedText24382, DataHelpers.dir_hcde & StringTable.CachedText24382, False)
                Catch ex As Exception

                End Try
            End If
        End If

        ' Every guarded block has the shape shown here. It tests its marker, sends each statement
        ' in the listed order on getcon0, and writes the marker last. A statement added later to a
        ' block whose marker already exists on a machine never runs there, so new statements
        ' belong in a new block with its own marker.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24383) = False Then
            ' getcon0 is read again for every call rather than held in a local, so each statement
            ' gets whatever that member returns at the moment of the call. The plain statements
            ' pass False, True and EmptyText as their last three arguments. The sheet inserts
            ' further down pass True as the third argument instead.
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24384, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24385, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24386, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24387, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24388, False, True, StringTable.EmptyText)
            ' The marker is written with empty text and append False. Because FileExists was False
            ' just above, this creates a new file rather than replacing one.
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24383, StringTable.EmptyText, False)
        End If
        ' sheet is a plain Integer local, so it starts at 0. Every path below assigns it before
        ' joining it into a statement.
        Dim sheet As Integer

        ' dong and cot are shared by every insert in this method that builds a sheet row. Each
        ' group that reads them again replaces the earlier values for everything after it, so
        ' their value at any insert depends on which groups ran before it in this call.
        Dim dong As Integer
        Dim cot As Integer
        ' sheet first holds the fixed ids from ImportModule. Later blocks reuse it for ids read
        ' from the database.
        sheet = ImportModule.UnitIdFontSheet
        ' All nine font-sheet inserts share the dong and cot read here. The next marker block
        ' overwrites both, so these inserts have to stay before it.
        dong = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24389, True)
        ' Both reads pass True as the last GetScalar argument, as every count and coordinate read
        ' in this method does. Only the reads that fetch a fresh id pass -1. These two reads run
        ' on every startup, even when all nine sheets already exist.
        cot = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24390, True)
        ' The nine font-sheet rows are not behind a marker. On each startup the row for that sheet
        ' is counted and inserted only when the count is 0. A deleted row is put back, and an
        ' existing one is left alone. The nine inserts differ only in the sheet id and the text
        ' that follows it.
        If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24391 & sheet, True) = 0 Then
            ' The insert joins LazyString2223, the id, a per-sheet text, BalanceTools.Choice39,
            ' CachedText24393, dong, GetString1076, cot and CachedText24394. Numbers enter as
            ' their decimal text. For example, with sheet 12, dong 3 and cot 5, the statement
            ' carries 12 near its start, then 3 and 5 separated by GetString1076.
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24392 & BalanceTools.Choice39 & StringTable.CachedText24393 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24394, True, True, StringTable.EmptyText)
        End If
        sheet = ImportModule.DateFontSheet
        ' The count query is CachedText24391 with the id appended, so it counts the id assigned to
        ' sheet on the line just before. An id of 7 makes the query end in 7.
        If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24391 & sheet, True) = 0 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24395 & BalanceTools.Choice39 & StringTable.CachedText24393 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24394, True, True, StringTable.EmptyText)
        End If
        sheet = ImportModule.Content1FontSheet
        If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24391 & sheet, True) = 0 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24396 & BalanceTools.Choice39 & StringTable.CachedText24393 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24394, True, True, StringTable.EmptyText)
        End If
        sheet = ImportModule.Content2FontSheet
        If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24391 & sheet, True) = 0 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24397 & BalanceTools.Choice39 & StringTable.CachedText24393 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24394, True, True, StringTable.EmptyText)
        End If

        ' Reassigning sheet before each pair keeps the count and the insert on the same id.
        ' Without the assignment, this pair would count the previous sheet, find its row if
        ' present, and add nothing for this one.
        sheet = ImportModule.ReceiverFontSheet
        If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24391 & sheet, True) = 0 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24398 & BalanceTools.Choice39 & StringTable.CachedText24393 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24394, True, True, StringTable.EmptyText)
        End If

        sheet = ImportModule.LicenseIssuerFontSheet
        If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24391 & sheet, True) = 0 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24399 & BalanceTools.Choice39 & StringTable.CachedText24393 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24394, True, True, StringTable.EmptyText)
        End If

        sheet = ImportModule.IssuePlaceFontSheet
        If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24391 & sheet, True) = 0 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24400 & BalanceTools.Choice39 & StringTable.CachedText24393 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24394, True, True, StringTable.EmptyText)
        End If

        ' IssuePlaceFontSheet and IssuePlace2FontSheet get separate rows with separate texts,
        ' CachedText24400 and CachedText24401. Apart from the id and that text, every font-sheet
        ' insert is the same string.
        sheet = ImportModule.IssuePlace2FontSheet
        If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24391 & sheet, True) = 0 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24401 & BalanceTools.Choice39 & StringTable.CachedText24393 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24394, True, True, StringTable.EmptyText)
        End If

        sheet = ImportModule.TaxCodeFontSheet
        If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24391 & sheet, True) = 0 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24402 & BalanceTools.Choice39 & StringTable.CachedText24393 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24394, True, True, StringTable.EmptyText)
        End If

        ' This is the last of the nine pairs. Each pair counts and inserts only its own id, so the
        ' pairs do not depend on one another and their order among themselves does not change the
        ' result.
        sheet = ImportModule.ClosingFontSheet
        If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24391 & sheet, True) = 0 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24403 & BalanceTools.Choice39 & StringTable.CachedText24393 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24394, True, True, StringTable.EmptyText)
        End If

        ' This group is marked as a whole. The class row and the four rows below are checked only
        ' on the first run in this folder, unlike the font sheets above, which are checked on
        ' every startup.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24404) = False Then
            ' The lookup upper-cases and trims the SettingsStore(Malop_term) value. The insert
            ' below trims it but keeps its case.
            Dim classSheet As Integer = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt22897 & DataHelpers.SettingsStore(DataHelpers.Malop_term).ToString.ToUpper.Trim & StringTable.GetString1059, True)
            ' When the lookup already finds a row for the class name, no id is read and nothing is
            ' inserted. The block still goes on to the coordinate reads and the four checks below.
            If classSheet = 0 Then
                ' The id is read just before the insert and is also passed as the last argument of
                ' that insert.
                Dim sotrang As Integer = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedString784, -1)
                ' This insert still uses the dong and cot read for the font sheets, because they
                ' are replaced only after this line. It is the only five-argument call in the
                ' method whose last argument is not EmptyText. That argument carries GetString1077
                ' followed by the same id, so with sotrang 40 both the statement and that argument
                ' contain 40.
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sotrang & StringTable.GetString1160 & DataHelpers.SettingsStore(DataHelpers.Malop_term).ToString.Trim & StringTable.GetString1094 & BalanceTools.Choice39 & StringTable.CachedText24393 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24394, True, True, StringTable.GetString1077 & sotrang)
            End If

            ' From here on, dong and cot come from different queries. The four inserts in this
            ' block use these values, not the ones read for the font sheets.
            dong = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24405, True)
            ' These two reads run whenever the group runs, even when all four rows below already
            ' exist and nothing uses the values.
            cot = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24406, True)

            ' Each of the four checks uses its own count query: CachedText24407, 24411, 24414 and
            ' 24417. Only a zero count reads an id and inserts. A row already present for one of
            ' the four does not stop the others from being added.
            If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24407, True) = 0 Then
                ' The id is read again before each of the four inserts, after the previous insert
                ' has run, rather than once for the whole block.
                sheet = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedString784, -1)
                ' The four inserts share dong, cot and the closing CachedText24410. Each one
                ' splices in its own BalanceTools choice, Choice33 through Choice36, between its
                ' own pair of texts. All four pass True as the third argument, like the font-sheet
                ' inserts.
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24408 & BalanceTools.Choice33 & StringTable.CachedText24409 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24410, True, True, StringTable.EmptyText)
            End If
            If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24411, True) = 0 Then
                sheet = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedString784, -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24412 & BalanceTools.Choice34 & StringTable.CachedText24413 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24410, True, True, StringTable.EmptyText)
            End If
            If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24414, True) = 0 Then
                sheet = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedString784, -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24415 & BalanceTools.Choice35 & StringTable.CachedText24416 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24410, True, True, StringTable.EmptyText)
            End If
            ' Each id read comes after the previous insert has been sent. Moving the four reads
            ' above the inserts would read every id before any of the four rows had been added.
            If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24417, True) = 0 Then
                sheet = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedString784, -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24418 & BalanceTools.Choice36 & StringTable.CachedText24419 & dong & StringTable.GetString1076 & cot & StringTable.CachedText24410, True, True, StringTable.EmptyText)
            End If
            ' This marker is written after all four checks, whatever they found, so the block is
            ' not run again even if an insert did not take effect.
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24404, StringTable.EmptyText, False)
        End If
        ' The folder can hold any mix of markers. On each startup only the unmarked blocks run,
        ' still in the order written here, so a later block sees the work of earlier blocks either
        ' from this call or from an earlier startup.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24420) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24421, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24422, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24423, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24424, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24425, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24420, StringTable.EmptyText, False)
        End If
        ' The marker is written only after both calls return. If the first call throws, the second
        ' call and the marker write are both skipped, so both statements are sent again on the
        ' next startup.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24426) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24427, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24428, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24426, StringTable.EmptyText, False)
        End If

        ' With a single statement under its own marker, the marker records exactly whether that
        ' one statement was sent. Deleting the marker resends it and nothing else.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24429) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24430, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24429, StringTable.EmptyText, False)
        End If

        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24431) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24432, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24431, StringTable.EmptyText, False)
        End If

        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24433) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24434, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24435, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24436, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24437, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24438, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24433, StringTable.EmptyText, False)
        End If

        ' The six statements share one marker. None of them can be resent on its own by deleting
        ' the marker; all six go out again together.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24439) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24440, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24441, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24442, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24443, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24444, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24445, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24439, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24446) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24447, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24448, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24449, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24446, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24450) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24451, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24450, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24452) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24453, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24452, StringTable.EmptyText, False)
        End If


        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24454) = False Then
            ' The two follow-up statements run only when this one reports True. The marker below
            ' is written either way, so if this returns False they never run on a later startup.
            If DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24455, False, True, StringTable.EmptyText) = True Then
                ' Neither follow-up's result is checked. Only the result of the first statement
                ' decides whether these two are sent.
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24456, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24457, False, True, StringTable.EmptyText)
            End If
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24454, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24458) = False Then
            ' Same rule as the block above. If this returns False, the follow-ups are skipped for
            ' good once the marker is written.
            If DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24459, False, True, StringTable.EmptyText) = True Then
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24460, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24461, False, True, StringTable.EmptyText)
            End If
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24458, StringTable.EmptyText, False)
        End If

        ' Three statements share one marker. If the second one throws, the third is not sent and
        ' the marker is not written, so on the next startup the first statement is sent again too.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24462) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24463, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24464, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24465, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24462, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24466) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24467, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24466, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24468) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24469, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24470, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24468, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24471) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24472, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24471, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24473) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24474, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24475, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24473, StringTable.EmptyText, False)
        End If
        ' This block runs the same two statements as the block above, under a different marker. On
        ' a database that holds neither marker they run twice in a row, so both have to tolerate
        ' being run again.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24476) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24474, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24475, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24476, StringTable.EmptyText, False)
        End If

        ' These three calls are not behind a marker, so they run on every startup. They share one
        ' Try: if the first throws, the second and third are skipped for this startup and no error
        ' is shown.
        Try
            ' All three calls pass the same second, fourth, fifth and sixth arguments:
            ' GetString1018, 6, GetString840 and False. Only the first and third arguments differ,
            ' as the pairs CachedText24477/24478, 24479/24480 and 24481/24482. Because a throw
            ' ends the shared Try, a throw from the second call skips only the third.
            Call ChangeSignP3(StringTable.CachedText24477, StringTable.GetString1018, StringTable.CachedText24478, 6, StringTable.GetString840, False)
            Call ChangeSignP3(StringTable.CachedText24479, StringTable.GetString1018, StringTable.CachedText24480, 6, StringTable.GetString840, False)
            Call ChangeSignP3(StringTable.CachedText24481, StringTable.GetString1018, StringTable.CachedText24482, 6, StringTable.GetString840, False)
        Catch ex As Exception

        End Try

        ' The blocks from here on run after the three ChangeSignP3 calls on every startup, whether
        ' or not those calls threw.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24483) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24484, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24485, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24483, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24486) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24487, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24488, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24486, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24489) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24490, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24491, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24489, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24492) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24493, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24494, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24492, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24495) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24496, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24497, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24498, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24495, StringTable.EmptyText, False)
        End If

        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24499) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24500, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24501, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24499, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24502) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24503, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24504, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24502, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24505) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24506, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24507, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24505, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24508) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24509, False, True, StringTable.EmptyText)

            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24508, StringTable.EmptyText, False)
        End If


        ' The three plain statements run first, then the row loop, then the two sheet checks. The
        ' one marker written at the end covers all of them, so none is repeated once it exists.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24510) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24511, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24512, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24513, False, True, StringTable.EmptyText)
            Try
                ' The command runs on the same getcon0 member that the statements inside the loop
                ' use, so the reader stays open while those statements are sent.
                Dim dtCommand As OleDbCommand = _
             New OleDbCommand(StringTable.CachedText24514, DataHelpers.DataConnection.getcon0)
                Dim dtReader As OleDbDataReader = dtCommand.ExecuteReader()
                ' Each row's statement has its own Try, so one failing row does not stop the
                ' others. If ExecuteReader or Read throws, the outer Catch drops the rest of the
                ' loop, and the block goes on to the checks below.
                Do While dtReader.Read
                    Try
                        ' The statement is CachedText24515, the row's GetString84 value,
                        ' CachedText24516, the row's LazyString2299 value, then GetString1059.
                        ' Values are joined as they read, with no separators added. For a row
                        ' holding 4 and A, the text runs CachedText24515, 4, CachedText24516, A,
                        ' GetString1059.
                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24515 & dtReader.Item(StringTable.GetString84) & StringTable.CachedText24516 & dtReader.Item(StringTable.LazyString2299) & StringTable.GetString1059, False, True, StringTable.EmptyText)
                    Catch ex As Exception

                    End Try

                Loop
                ' Dispose and Close are reached only when the loop ends normally. When the outer
                ' Catch runs, neither is called here.
                dtCommand.Dispose()
                dtReader.Close()
            Catch ex As Exception

            End Try

            ' When no row is found, a sheet is inserted using coordinates from the first pair of
            ' queries. While a value is still 0, it falls back to two further pairs. Each fallback
            ' fills only the coordinate that is still 0, so dong and cot can come from different
            ' pairs. For example, if the first dong query returns 0 and the next returns 7, while
            ' cot was found at once, Path1 is looked up with 7 and Path2 with the first cot value.
            If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24517, True) = 0 Then
                ' The id is read before the coordinate queries, so it does not depend on them. It
                ' is used both in the insert and in the class statement that follows it.
                sheet = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedString784, -1)

                dong = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12525, True)
                cot = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12526, True)
                ' Path1 and Path2 start as EmptyText, but the lookups always replace them before
                ' the insert uses them.
                Dim Path1 As String = StringTable.EmptyText
                Dim Path2 As String = StringTable.EmptyText
                ' Each fallback runs only while its value is still 0, so a nonzero earlier answer
                ' is never replaced. If all three queries for a coordinate return 0, it stays 0,
                ' and 0 is then used both in its Path lookup and in the insert.
                If dong = 0 Then dong = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12527, True)
                If cot = 0 Then cot = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12528, True)
                If dong = 0 Then dong = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12529, True)
                If cot = 0 Then cot = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12530, True)

                ' Path1 and Path2 are looked up by the final dong and cot, so all the fallbacks
                ' have to run before these two lookups.
                Path1 = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12531 & dong, True)
                ' Both lookups share the query head StringAt12531. When the final dong and cot are
                ' equal, for example both 9, Path1 and Path2 get the same value.
                Path2 = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12531 & cot, True)
                ' The insert carries the id, BalanceTools.Choice29, dong and cot, then Path1 and
                ' Path2 wrapped by GetString1160, LazyString2228 and GetString1129. Like the other
                ' sheet inserts, it passes True as the third argument.
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24518 & BalanceTools.Choice29 & StringTable.CachedText24519 & dong & StringTable.GetString1076 & cot & StringTable.GetString1160 & Path1 & StringTable.LazyString2228 & Path2 & StringTable.GetString1129, True, True, StringTable.EmptyText)
                ' The id just inserted is joined into the statement for the class at
                ' CurrentClassIndex. The Else branch sends the same statement head with a fixed
                ' tail in place of an id.
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24520 & DataHelpers.SettingsStore(DataHelpers.CurrentClassIndex) & StringTable.GetString1135 & sheet, False, True, StringTable.EmptyText)
            Else
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24520 & DataHelpers.SettingsStore(DataHelpers.CurrentClassIndex) & StringTable.CachedText24521, False, True, StringTable.EmptyText)
            End If

            ' These are the same steps as above, for a second sheet. Only the first pair of
            ' coordinate queries and the inserted text differ; the fallback pairs are the same.
            If DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24522, True) = 0 Then
                ' sheet is overwritten here, so the class statement at the end of this branch
                ' joins the second sheet's id, not the first.
                sheet = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedString784, -1)

                dong = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24523, True)
                cot = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.CachedText24524, True)
                Dim Path1 As String = StringTable.EmptyText
                Dim Path2 As String = StringTable.EmptyText
                If dong = 0 Then dong = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12527, True)
                If cot = 0 Then cot = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12528, True)
                If dong = 0 Then dong = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12529, True)
                If cot = 0 Then cot = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12530, True)

                Path1 = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12531 & dong, True)
                Path2 = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringAt12531 & cot, True)
                ' This insert has the same layout as the first sheet's, with Choice38 in place of
                ' Choice29 and CachedText24525/24526 in place of CachedText24518/24519.
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.LazyString2223 & sheet & StringTable.CachedText24525 & BalanceTools.Choice38 & StringTable.CachedText24526 & dong & StringTable.GetString1076 & cot & StringTable.GetString1160 & Path1 & StringTable.LazyString2228 & Path2 & StringTable.GetString1129, True, True, StringTable.EmptyText)
                ' Both branches for both sheets send a statement for the class at
                ' CurrentClassIndex. When this block runs, that class therefore receives two such
                ' statements, each carrying either a new id or its branch's fixed tail,
                ' CachedText24521 or CachedText24527.
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24520 & DataHelpers.SettingsStore(DataHelpers.CurrentClassIndex) & StringTable.GetString1135 & sheet, False, True, StringTable.EmptyText)
            Else
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24520 & DataHelpers.SettingsStore(DataHelpers.CurrentClassIndex) & StringTable.CachedText24527, False, True, StringTable.EmptyText)
            End If

            ' This marker is written after both checks, whatever they found.
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24510, StringTable.EmptyText, False)

        End If
        ' Each of the blocks in this stretch sends its statements only once per folder. A
        ' statement that failed here is not retried, because the marker follows regardless of the
        ' results.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24528) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24529, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24530, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24528, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24531) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24532, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24533, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24531, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24534) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24535, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24536, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24534, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24537) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24538, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24537, StringTable.EmptyText, False)
        End If

        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24539) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24540, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24541, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24542, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24539, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24543) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24544, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24545, False, True, StringTable.EmptyText)
            ' This call passes only two arguments after the connection, so it goes through a
            ' different ExecuteNonQuery parameter list than the five-argument calls around it.
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.ResourceString14296, StringTable.EmptyText)

            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24543, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24546) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24547, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24546, StringTable.EmptyText, False)
        End If

        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24548) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24549, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24548, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24550) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24551, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24552, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24550, StringTable.EmptyText, False)
        End If

        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24553) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24554, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24555, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24553, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24556) = False Then
            ' Each statement wraps BalanceTools.Choice43 between two fixed texts. The block under
            ' CachedText24568 sends the same two joined statements, so changing one pair without
            ' the other makes the two blocks send different text.
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24557 & BalanceTools.Choice43 & StringTable.CachedText24558, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24559 & BalanceTools.Choice43 & StringTable.CachedText24560, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24556, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24561) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24562, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24563, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24564, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24561, StringTable.EmptyText, False)
        End If
        ' The marker name gains an extra part once RunCounter is 2025 or more. A folder that
        ' already holds the shorter marker therefore runs this block once more. This expression
        ' must stay identical to the one used when the marker is written at the end of the block;
        ' if they differ, the block runs on every startup or never runs.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24565 & IIf(DataHelpers.RunCounter >= 2025, StringTable.GetString1102, StringTable.EmptyText) & StringTable.GetCachedString9506) = False Then

            Try
                ' While RunCounter is below 2025, the last entry repeats the first, so eight names
                ' pass through the check but only seven differ. From 2025 on, the last entry is
                ' CachedString18103 instead.
                Dim ar() As String = {StringTable.GetString44, StringTable.GetString4042, StringTable.GetString4043, StringTable.GetString4044, StringTable.GetString4045, StringTable.GetString4046, StringTable.GetString4047, IIf(DataHelpers.RunCounter >= 2025, StringTable.CachedString18103, StringTable.GetString44)}
                ' sotrang is set on every pass, first from the lookup and then, on a miss, from
                ' the id query. A value from one name is therefore never reused for the next.
                Dim sotrang As Integer

                ' tensheet is rebuilt from scratch on each pass, so nothing carries from one name
                ' to the next.
                Dim tensheet As String = StringTable.EmptyText
                ' One Try wraps the whole loop. An exception stops the remaining names and shows
                ' the message, but the marker is still written below. The names after the failing
                ' one are therefore not retried on later startups.
                For index = 0 To ar.Length - 1
                    ' For a name N, the sheet name is StringEntry10767, then N, then
                    ' GetString4254. Distinct names therefore give distinct sheet names, and the
                    ' repeated last entry gives the same one as the first.
                    tensheet = StringTable.StringEntry10767 & ar(index) & StringTable.GetString4254
                    ' When the last entry repeats the first, its lookup runs after the first
                    ' pass's inserts. If those inserts took effect, the lookup finds an id and
                    ' nothing is added a second time.
                    sotrang = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.StringEntry10768 & tensheet & StringTable.GetString1059, True)
                    ' A new id is read only when the lookup for this name returns 0. Both inserts
                    ' below reuse it, so the two rows written for one name share that id.
                    If sotrang = 0 Then
                        ' This id query is GetString208, not the CachedString784 used by the sheet
                        ' inserts earlier, and like those reads it passes -1.
                        sotrang = DataHelpers.GetScalar(DataHelpers.DataConnection.getcon0, StringTable.GetString208, -1)

                        ' The first insert passes True as the third argument and the second passes
                        ' False, the same split seen between sheet inserts and plain statements
                        ' elsewhere. The second statement embeds RunCounter as text, so with
                        ' RunCounter 2025 it carries 2025.
                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24566 & sotrang & StringTable.GetString1160 & tensheet & StringTable.GetString1094 & ar(index) & StringTable.StringEntry10770, True, True, StringTable.EmptyText)
                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringEntry10776 & sotrang & StringTable.GetString1160 & DataHelpers.RunCounter & StringTable.CachedText24567 & ar(index) & StringTable.StringEntry10778, False, True, StringTable.EmptyText)

                    End If

                Next
            Catch ex As Exception
                ' Inside this Catch, Err.Description holds the message of the exception caught. It
                ' is shown after StringEntry10779 in a modal box, which holds the method until the
                ' user dismisses it.
                MsgBox(StringTable.StringEntry10779 & Err.Description)

            End Try

            ' IIf evaluates both of its choices before returning one, and the result is joined
            ' into the name. The marker name is therefore CachedText24565, then GetString1102 or
            ' EmptyText, then GetCachedString9506, exactly as in the check above.
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24565 & IIf(DataHelpers.RunCounter >= 2025, StringTable.GetString1102, StringTable.EmptyText) & StringTable.GetCachedString9506, StringTable.EmptyText, False)
        End If


        ' Nineteen statements share this one marker. None can be resent alone: deleting the marker
        ' resends all nineteen, including the two Choice43 statements.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24568) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24569, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24570, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24571, False, True, StringTable.EmptyText)
            ' These two statements are also run by an earlier marker block. On a database that
            ' holds neither marker they run twice.
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24557 & BalanceTools.Choice43 & StringTable.CachedText24558, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24559 & BalanceTools.Choice43 & StringTable.CachedText24560, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24572, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24573, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24574, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24575, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24576, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24577, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24578, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24579, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24580, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24581, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24582, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24583, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24584, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24585, False, True, StringTable.EmptyText)

            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24568, StringTable.EmptyText, False)
        End If

        ' A block with one statement and its own marker can be resent on its own, unlike the large
        ' block above.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24586) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24587, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24586, StringTable.EmptyText, False)
        End If

        ' The five statements run in order, and the blank line has no effect on that. The marker
        ' follows only after the fifth call returns.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24588) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24589, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24590, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24591, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24592, False, True, StringTable.EmptyText)

            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24593, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24588, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24594) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24595, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24596, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24594, StringTable.EmptyText, False)
        End If

        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24597) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24598, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24597, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24599) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24600, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24601, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24599, StringTable.EmptyText, False)
        End If

        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24602) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24603, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24604, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24605, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24602, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24606) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24607, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24608, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24606, StringTable.EmptyText, False)
        End If

        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24609) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24610, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24611, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24609, StringTable.EmptyText, False)
        End If

        ' The order of these later blocks matters only on a folder that lacks several of their
        ' markers. There, they run one after another within the same call.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24612) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24613, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24614, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24612, StringTable.EmptyText, False)
        End If

        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24615) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24616, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24615, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24617) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24618, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24619, False, True, StringTable.EmptyText)

            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24617, StringTable.EmptyText, False)
        End If
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24620) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24621, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24622, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24620, StringTable.EmptyText, False)
        End If

        ' Five statements share one marker here. An exception from any of them leaves the method
        ' before the marker is written, so all five are sent again next time.
        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24623) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24624, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24625, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24626, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24627, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24628, False, True, StringTable.EmptyText)
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24623, StringTable.EmptyText, False)
        End If


        If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24629) = False Then
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24630, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24631, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24632, False, True, StringTable.EmptyText)
            ' This runs after the three statements and before the marker, so the refresh sees
            ' their changes. If it throws, the marker is not written and the block runs again on
            ' the next startup.
            DataHelpers.RefreshLookups()
            My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24629, StringTable.EmptyText, False)
        End If
        ' The blocks below run only when at least one of the four site options is set. When none
        ' is set, their markers are not written, so these blocks still run on the first startup
        ' after an option is turned on.
        If DataHelpers.SiteOption1 Or DataHelpers.SiteOption3 Or DataHelpers.SiteOption2 Or DataHelpers.SiteOption4 Then
            ' The four options are combined with Or, which evaluates every one of them. The whole
            ' group runs when any option is set and is skipped otherwise.
            If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24633) = False Then
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24634, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24635, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24636, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24637, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24638, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24639, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24640, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24641, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24642, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24643, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24644, False, True, StringTable.EmptyText)

                ' The eleven statements above share this single marker, so they are sent together
                ' once per folder while an option is set.
                My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24633, StringTable.EmptyText, False)
            End If

            If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24645) = False Then
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24646, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24647, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24648, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24649, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24650, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24651, False, True, StringTable.EmptyText)

                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24652, False, True, StringTable.EmptyText)

                ' The marker comes after all seven statements, including the one after the blank
                ' line.
                My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24645, StringTable.EmptyText, False)
            End If

            If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24653) = False Then
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24654, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24655, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24653, StringTable.EmptyText, False)
            End If

            If My.Computer.FileSystem.FileExists(Path & StringTable.CachedText24656) = False Then
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.CachedText24657, False, True, StringTable.EmptyText)
                ' The first statement comes from a CachedText entry and the next five from
                ' StringAt entries. All six run in order under the CachedText24656 marker.
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24658, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24659, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24660, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24661, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24662, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(Path & StringTable.CachedText24656, StringTable.EmptyText, False)
            End If


            If My.Computer.FileSystem.FileExists(Path & StringTable.StringAt24663) = False Then
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24664, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24665, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24666, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24667, False, True, StringTable.EmptyText)
                ' These markers hold GetString1155 rather than empty text. Nothing here reads a
                ' marker's content, only whether it exists.
                My.Computer.FileSystem.WriteAllText(Path & StringTable.StringAt24663, StringTable.GetString1155, False)
            End If
            If My.Computer.FileSystem.FileExists(Path & StringTable.StringAt24668) = False Then
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24669, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24670, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(Path & StringTable.StringAt24668, StringTable.GetString1155, False)
            End If
            If My.Computer.FileSystem.FileExists(Path & StringTable.StringAt24671) = False Then
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24672, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24673, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(Path & StringTable.StringAt24671, StringTable.GetString1155, False)
            End If
            If My.Computer.FileSystem.FileExists(Path & StringTable.StringAt24674) = False Then
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24675, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.StringAt24676, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(Path & StringTable.StringAt24674, StringTable.GetString1155, False)
            End If
            ' This block follows the same per-row pattern as the earlier reader. Each row's update
            ' has its own Try, and the marker is written even when the reader fails.
            If My.Computer.FileSystem.FileExists(Path & StringTable.StringAt24677) = False Then
                Try
                    ' ten_vt is declared once, outside the loop, and is overwritten for each row
                    ' before it is used.
                    Dim ten_vt As String = StringTable.EmptyText
                    Dim dtCommand As New OleDbCommand(StringTable.StringAt24678, DataHelpers.DataConnection.getcon0)
                    Dim dtReader As OleDbDataReader = dtCommand.ExecuteReader()
                    ' Rows are read one at a time, and each row's update is sent before the next
                    ' Read.
                    Do While dtReader.Read
                        Try
                            ' Three strings are removed from the column value. The result is
                            ' written back to the row matched by its GetString84 column.
                            ten_vt = dtReader.Item(StringTable.GetString1766).ToString.Replace(StringTable.CachedText1528, StringTable.EmptyText).Replace(StringTable.GetString9136, StringTable.EmptyText).Replace(StringTable.GetString9137, StringTable.EmptyText)

                            ' The update is GetString1782, the cleaned value, GetString1135, then
                            ' the row's GetString84 value. A value that holds none of the three
                            ' removed strings is written back unchanged.
                            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.getcon0, StringTable.GetString1782 & ten_vt & StringTable.GetString1135 & dtReader.Item(StringTable.GetString84), False, True, StringTable.EmptyText)
                        Catch ex As Exception

                        End Try
                    Loop
                    dtCommand.Dispose()
                    dtReader.Close()
                Catch ex As Exception

                End Try
                ' Once every marker exists, a startup does only the unguarded work. That is the
                ' folder check, the file copy check, the two coordinate reads, the nine font-sheet
                ' counts and the three ChangeSignP3 calls.
                My.Computer.FileSystem.WriteAllText(Path & StringTable.StringAt24677, StringTable.EmptyText, False)
            End If
        End If

    End Sub
End Class
End Namespace
