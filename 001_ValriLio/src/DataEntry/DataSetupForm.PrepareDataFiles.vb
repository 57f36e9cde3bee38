Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel.ToolModule

Namespace DataEntry
    Partial Public Class DataSetupForm
        Inherits Form

        ''' <summary>
        ''' Takes no arguments and returns nothing. Every input comes from shared state on
        ''' DataHelpers, StringTable, ImportModule and BalanceTools, and every effect is a folder, a
        ''' file or a database change. Because each marker block checks its own file first, a repeat
        ''' call is cheap: only blocks whose markers are missing do work, along with the
        ''' data-guarded checks and the unguarded calls. An exception thrown by any step outside a
        ''' Try ends the method at that point, and every later block waits for the next call.
        ''' </summary>
        Public Sub PrepareDataFiles()
            '建立一些主要的檔案結構 與 文書範本 與 表單檔案 與 報告樣式
            Dim lspath = DataHelpers.agkf & StringTable.GetString1043 & TextFormatter.a(DataHelpers.agls, 15, " "c).Trim.Replace(StringTable.GetString1155, StringTable.np).Trim.Replace(StringTable.aoV, StringTable.np).Replace(StringTable.CachedText1480, StringTable.np).Replace(StringTable.CachedText24370, StringTable.np).Replace(StringTable.CachedText1457, StringTable.np) & StringTable.np & DataHelpers.aglr

            ' My.Computer.FileSystem.CreateDirectory also creates any missing parent folders, so
            ' one call covers a path of any depth. The existence check only skips the call when
            ' the folder is already there.
            If Not My.Computer.FileSystem.DirectoryExists(lspath) Then
                My.Computer.FileSystem.CreateDirectory(lspath)
            End If

            ' Runs before any statement in this method reaches the database and before
            ' CurrentPath, agkc, agju or agke are read below. New database steps belong after this
            ' call.
            DataHelpers.LoadDatabaseValues()
            ' agou is a shared DataHelpers field, not a local, so the folder path assigned here
            ' stays visible to other code after this method returns. The folder is created on the
            ' next line whenever it is missing.
            DataHelpers.agou = DataHelpers.CurrentPath & StringTable.StringAt24678 '報告
            If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.agou) Then My.Computer.FileSystem.CreateDirectory(DataHelpers.agou)
            ' A template copy happens only when the target under agou is missing and the source
            ' under agkc exists. CopyFile is called with overwrite False and would throw on an
            ' existing target, but the outer check rules that out. A file already in agou, edited
            ' or not, is never replaced here.
            If Not My.Computer.FileSystem.FileExists(DataHelpers.agou & StringTable.StringAt24680) Then
                If My.Computer.FileSystem.FileExists(DataHelpers.agkc & StringTable.StringAt24681) Then Call My.Computer.FileSystem.CopyFile(DataHelpers.agkc & StringTable.StringAt24681, DataHelpers.agou & StringTable.StringAt24680, False)
            End If

            ' Same copy rule for a second file. The source name (StringAt24683) and the target
            ' name (StringAt24682) are different table entries, so the file can arrive under a
            ' name other than its source's.
            If Not My.Computer.FileSystem.FileExists(DataHelpers.agou & StringTable.StringAt24682) Then
                If My.Computer.FileSystem.FileExists(DataHelpers.agkc & StringTable.StringAt24683) Then Call My.Computer.FileSystem.CopyFile(DataHelpers.agkc & StringTable.StringAt24683, DataHelpers.agou & StringTable.StringAt24682, False)
            End If

            ' The same lookup is evaluated up to twice, once per branch test, and Val turns each
            ' result into a number before comparing. A result of 0 runs StringAt24685 and then
            ' StringAt24686. A result of 1 runs only StringAt24686. Any other result, for example
            ' 2, runs neither. No marker guards this step, so the lookup is repeated on every
            ' call.
            If Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24684, True)) = 0 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24685, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24686, , True, StringTable.A)
            ElseIf Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24684, True)) = 1 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24686, , True, StringTable.A)
            End If

            '庫存
            '庫存異動、製令、製造日記薄、盤點、驗收、領用、庫存期別設定
            '銷售業務
            '客戶收貨確認、出貨單、銷退-客戶退貨、帳款作業、入帳作業、客戶寄庫入庫、客戶寄庫領用、客戶寄庫領用退回、客戶寄庫轉出貨單
            '請購採購
            '供應商到貨作業、供應商退貨、供應商寄庫入庫、供應商寄庫領用、供應商寄庫領用退回、供應商寄庫轉請購
            '製程工時
            '製造日記簿-製程產出、投入領料
            Dim lspath2 = lspath & StringTable.CachedText24380 & DataHelpers.RunCounter
            ' Every marker name below is appended to lspath2, which is lspath plus CachedText24380
            ' plus DataHelpers.RunCounter. A block runs its statements in order and writes its
            ' marker last. If a statement throws, the marker stays missing and the whole block
            ' runs again on the next call, including statements that already succeeded, so any
            ' statement in a block can be sent more than once. This first block sends eight
            ' statements, StringAt24688 through StringAt24695.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24687) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24688, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24689, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24690, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24691, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24692, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24693, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24694, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24695, , True, StringTable.A)
                ' WriteAllText with append False creates or overwrites the marker with
                ' StringTable.A as its content. This method only ever tests whether a marker
                ' exists, never what it holds.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24687, StringTable.A, False)
            End If

            ' agos is a shared DataHelpers field and is recomputed from agju on every call, just
            ' before the copy below reads it.
            DataHelpers.agos = DataHelpers.agju & StringTable.CachedText24381
            ' Copies CachedText24382 from agos to agke only when agke lacks it and agos has it.
            ' This copy has no marker, so if the copy in agke is deleted it is restored on the
            ' next call, as long as the source is still there.
            If Not My.Computer.FileSystem.FileExists(DataHelpers.agke & StringTable.CachedText24382) Then
                If My.Computer.FileSystem.FileExists(DataHelpers.agos & StringTable.CachedText24382) Then Call My.Computer.FileSystem.CopyFile(DataHelpers.agos & StringTable.CachedText24382, DataHelpers.agke & StringTable.CachedText24382, False)
            End If
            ' Two statements, StringAt24697 and StringAt24698, guarded by marker StringAt24696.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24696) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24697, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24698, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24696, StringTable.A, False)
            End If

            ' The largest early block: sixteen statements, StringAt24700 through StringAt24715,
            ' all sent in sequence before marker StringAt24699 is written. A failure partway
            ' through means all sixteen are sent again next time.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24699) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24700, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24701, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24702, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24703, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24704, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24705, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24706, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24707, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24708, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24709, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24710, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24711, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24712, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24713, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24714, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24715, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24699, StringTable.A, False)
            End If

            ' Two statements under marker StringAt24716.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24716) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24717, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24718, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24716, StringTable.A, False)
            End If

            ' A single statement under its own marker, so it succeeds or retries independently of
            ' its neighbours.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24719) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24720, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24719, StringTable.A, False)
            End If

            '設定文管
            Dim lsx As Integer = ImportModule.Ct '"外箱"
            ' line1 and col1 are read once from the agpu connection and reused by all ten
            ' data-guarded groups below. lsx starts as ImportModule.Ct and is reassigned before
            ' each later group. These groups have no marker. Each one inserts its two rows only
            ' when the StringAt24721 lookup for the current lsx returns 0, so the check repeats on
            ' every call and the insert happens on any call where that lookup finds nothing.
            Dim line1 As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.CachedText24389, True)
            Dim col1 As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.CachedText24390, True)
            ' Every group has the same shape. First it checks the count for lsx. It then inserts
            ' ResourceString14094 & lsx & bT, followed by a row built from ResourceString14095,
            ' BalanceTools.Choice39, a per-group string, line1, StringAt12540, col1, GetString1121
            ' and lsx. Only lsx and the per-group string (here StringAt24722) change between
            ' groups, so adding a group means copying this pattern with a new lsx and string.
            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24721 & lsx, True) = 0 Then
                ' Both inserts in a group pass True as the third argument, where the marker blocks
                ' leave it blank, and they always run in this order: the ResourceString14094 row
                ' first, then the ResourceString14095 row.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice39 & StringTable.StringAt24722 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
            End If
            ' lsx is reused rather than declared again, so each group works with whatever the
            ' latest assignment left. Assign it before the check whenever a group is added or
            ' moved.
            lsx = ImportModule.CU '"內箱"
            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24721 & lsx, True) = 0 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice39 & StringTable.StringAt24723 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
            End If
            ' Third group; its per-group string is StringAt24724, and it still uses the line1 and
            ' col1 read at the top.
            lsx = ImportModule.Cu '"系統流水碼"
            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24721 & lsx, True) = 0 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice39 & StringTable.StringAt24724 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
            End If
            ' Fourth group, per-group string StringAt24725.
            lsx = ImportModule.CV '"參考編號"
            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24721 & lsx, True) = 0 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice39 & StringTable.StringAt24725 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
            End If
            ' Fifth group, per-group string StringAt24726.
            lsx = ImportModule.Cv '"移動前倉庫"
            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24721 & lsx, True) = 0 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice39 & StringTable.StringAt24726 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
            End If
            ' Sixth group, per-group string StringAt24727.
            lsx = ImportModule.CW '"移動後倉庫"
            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24721 & lsx, True) = 0 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice39 & StringTable.StringAt24727 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
            End If
            ' Seventh group, per-group string StringAt24728.
            lsx = ImportModule.Cw '"入帳人員"
            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24721 & lsx, True) = 0 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice39 & StringTable.StringAt24728 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
            End If
            ' Eighth group, per-group string StringAt24729.
            lsx = ImportModule.CX '"帳管員"
            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24721 & lsx, True) = 0 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice39 & StringTable.StringAt24729 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
            End If
            ' Ninth group, per-group string StringAt24730.
            lsx = ImportModule.Cx '"帳管員2"
            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24721 & lsx, True) = 0 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice39 & StringTable.StringAt24730 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
            End If
            ' Last of the ten groups, per-group string StringAt24731. After it, lsx holds
            ' ImportModule.cA until the marker block below reassigns it.
            lsx = ImportModule.cA '"帳管員3"
            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24721 & lsx, True) = 0 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice39 & StringTable.StringAt24731 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
            End If

            ' Inside this marker block, line1 and col1 are overwritten from two other agpu lookups
            ' (CachedText24405 and CachedText24406). From here on they hold these values until
            ' they are reassigned again further down.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedText24404) Then
                line1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.CachedText24405, True)
                col1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.CachedText24406, True)
                ' Runs once, before the four data-guarded inserts in this block.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24732, , True, StringTable.A)
                ' Each of the four inserts is guarded again by its own lookup returning 0, and its
                ' lsx comes from a separate agpu lookup instead of ImportModule: StringAt22890,
                ' 22892, 22891 and 22893, in that order. The marker is written even when all four
                ' lookups were nonzero, so the block runs once per lspath2 whatever it found.
                If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24733, True) = 0 Then
                    lsx = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt22890, True)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                    ' The category value here is BalanceTools.Choice33. The next three inserts use
                    ' Choice34, Choice35 and Choice36, while the ten groups above all use
                    ' Choice39.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice33 & StringTable.StringAt24734 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
                End If
                If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24735, True) = 0 Then
                    lsx = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt22892, True)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice34 & StringTable.StringAt24736 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
                End If
                If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24737, True) = 0 Then
                    lsx = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt22891, True)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice35 & StringTable.StringAt24738 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
                End If
                If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24739, True) = 0 Then
                    lsx = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt22893, True)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice36 & StringTable.StringAt24740 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
                End If
                ' Written after all four checks, whether or not any insert ran.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedText24404, StringTable.A, False)
            End If

            ' Five statements, StringAt24742 through StringAt24746.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24741) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24742, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24743, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24744, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24745, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24746, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24741, StringTable.A, False)
            End If

            ' Three statements under marker StringAt24747.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24747) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24748, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24749, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24750, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24747, StringTable.A, False)
            End If

            ' Five statements, StringAt24752 through StringAt24756.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24751) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24752, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24753, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24754, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24755, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24756, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24751, StringTable.A, False)
            End If

            ' Eleven statements, StringAt24757 through StringAt24767, under marker
            ' CachedText24426.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedText24426) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24757, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24758, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24759, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24760, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24761, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24762, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24763, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24764, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24765, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24766, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24767, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedText24426, StringTable.A, False)
            End If

            ' Six statements. The last two, StringAt24773 and StringAt24774, are sent again by the
            ' block under marker StringAt24918, so they can reach the database twice on a fresh
            ' lspath2.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24768) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24769, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24770, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24771, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24772, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24773, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24774, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24768, StringTable.A, False)
            End If

            ' The next two blocks each hold a single statement under their own marker.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24775) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24776, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24775, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24777) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24778, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24777, StringTable.A, False)
            End If

            ' Two statements under marker StringAt24779.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24779) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24780, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24781, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24779, StringTable.A, False)
            End If

            ' Two statements. The second passes True as the third argument, unlike the first.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24782) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24783, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24784, True, True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24782, StringTable.A, False)
            End If

            ' Six statements, StringAt24786 through StringAt24791.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24785) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24786, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24787, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24788, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24789, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24790, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24791, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24785, StringTable.A, False)
            End If

            ' Two statements under marker StringAt24792.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24792) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24793, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24794, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24792, StringTable.A, False)
            End If

            ' Two statements under marker CachedText24429.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedText24429) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24795, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24796, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedText24429, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24797) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24798, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24797, StringTable.A, False)
            End If

            ' Seven statements, StringAt24800 through StringAt24806.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24799) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24800, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24801, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24802, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24803, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24804, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24805, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24806, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24799, StringTable.A, False)
            End If

            ' Five statements, StringAt24808 through StringAt24812.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24807) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24808, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24809, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24810, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24811, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24812, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24807, StringTable.A, False)
            End If

            ' Two single-statement blocks follow, each with its own marker.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24813) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24814, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24813, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24815) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24816, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24815, StringTable.A, False)
            End If

            ' Six statements, StringAt24818 through StringAt24823.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24817) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24818, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24819, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24820, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24821, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24822, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24823, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24817, StringTable.A, False)
            End If

            ' Four statements under marker StringAt24824, followed by another four-statement block
            ' under StringAt24829.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24824) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24825, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24826, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24827, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24828, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24824, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24829) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24830, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24831, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24832, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24833, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24829, StringTable.A, False)
            End If

            ' Three statements, then a single-statement block under StringAt24838.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24834) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24835, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24836, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24837, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24834, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24838) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24839, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24838, StringTable.A, False)
            End If

            ' Five statements, StringAt24841 through StringAt24845.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24840) Then '採購單
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24841, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24842, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24843, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24844, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24845, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24840, StringTable.A, False)
            End If

            ' A run of five two-statement blocks, each with its own marker, StringAt24846 through
            ' StringAt24855.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24846) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24847, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24848, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24846, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24849) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24850, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24851, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24849, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24852) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24853, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24854, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24852, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24855) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24856, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24857, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24855, StringTable.A, False)
            End If

            ' Four statements, StringAt24859 through StringAt24862.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24858) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24859, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24860, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24861, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24862, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24858, StringTable.A, False)
            End If

            ' One statement under marker StringAt24863.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24863) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24864, , True, StringTable.A) '設定庫存權限
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24863, StringTable.A, False)
            End If

            ' Three statements under marker StringAt24865.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24865) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24866, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24867, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24868, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24865, StringTable.A, False)
            End If

            ' StringAt24870 and StringAt24871 under marker StringAt24869.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24869) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24870, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24871, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24869, StringTable.A, False)
            End If

            ' Sends the same two statements as the block above under a different marker,
            ' StringAt24872, so on a fresh lspath2 both statements reach the database twice in one
            ' call.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24872) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24870, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24871, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24872, StringTable.A, False)
            End If

            ' Two statements, followed by another two-statement block under StringAt24876.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24873) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24874, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24875, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24873, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24876) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24877, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24878, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24876, StringTable.A, False)
            End If

            ' Three statements under marker StringAt24879.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24879) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24880, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24881, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24882, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24879, StringTable.A, False)
            End If

            ' Five single-statement blocks, StringAt24883 through StringAt24891 as markers.
            ' Because each has its own marker, each is skipped or retried independently of the
            ' others.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24883) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24884, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24883, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24885) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24886, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24885, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24887) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24888, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24887, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24889) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24890, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24889, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24891) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24892, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24891, StringTable.A, False)
            End If

            ' Three statements, then two single-statement blocks.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24893) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24894, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24895, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24896, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24893, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24897) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24898, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24897, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24899) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24900, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24899, StringTable.A, False)
            End If

            ' Nine statements, StringAt24902 through StringAt24910, under marker StringAt24901.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24901) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24902, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24903, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24904, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24905, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24906, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24907, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24908, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24909, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24910, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24901, StringTable.A, False)
            End If

            ' Three statements under marker StringAt24911.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24911) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24912, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24913, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24914, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24911, StringTable.A, False)
            End If

            ' StringAt24916 and StringAt24917 are also the first two statements of the block under
            ' marker StringAt24985, so they are sent again there.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24915) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24916, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24917, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24915, StringTable.A, False)
            End If

            ' Six statements. The last two, StringAt24773 and StringAt24774, were also sent by the
            ' block under marker StringAt24768.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24918) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24919, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24920, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24921, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24922, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24773, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24774, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24918, StringTable.A, False)
            End If

            ' Four statements under marker StringAt24923.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24923) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24924, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24925, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24926, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24927, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24923, StringTable.A, False)
            End If

            ' Twelve statements, StringAt24929 through StringAt24940, under marker StringAt24928.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24928) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24929, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24930, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24931, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24932, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24933, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24934, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24935, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24936, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24937, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24938, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24939, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24940, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24928, StringTable.A, False)
            End If

            ' One statement under marker StringAt24941.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24941) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24942, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24941, StringTable.A, False)
            End If

            ' Ten statements, StringAt24943 through StringAt24952, under marker CachedText24473.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedText24473) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24943, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24944, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24945, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24946, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24947, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24948, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24949, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24950, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24951, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24952, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedText24473, StringTable.A, False)
            End If

            ' Five statements under marker StringAt24953, in the order the trailing comments list.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24953) Then '條碼
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24954, , True, StringTable.A) '訂單編號
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24955, , True, StringTable.A) '品號
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24956, , True, StringTable.A) '品名
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24957, , True, StringTable.A) '規格
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24958, , True, StringTable.A) '數量
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24953, StringTable.A, False)
            End If

            ' The outer Try means a failure before or during the reader loop skips the rest of
            ' this block, including the marker write. The whole block, starting with
            ' StringAt24960, then runs again on the next call, and the error itself is discarded.
            Try
                If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24959) Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24960, , True, StringTable.A)
                    Dim cmd As OleDbCommand
                    Dim thisreader As OleDbDataReader
                    ' Db.connectionString is passed where OleDbCommand takes a connection object,
                    ' so the reader runs on the same main connection that receives the updates
                    ' inside the loop.
                    cmd = New OleDbCommand(StringTable.StringAt24961, DataHelpers.Db.connectionString)
                    thisreader = cmd.ExecuteReader()
                    Dim mon As Integer, mon2 As Integer, ls89 As Integer
                    Do While thisreader.Read()
                        Try
                            ' mon and mon2 are reset for every row, so a row whose field fails the
                            ' test below writes 0 instead of the previous row's value.
                            mon = 0 : mon2 = 0
                            ' GetMon runs only when field CachedString723, trimmed, differs from
                            ' StringTable.A and from StringTable.W, and also differs from
                            ' GetCachedString2981 once GetString1155 is removed. Otherwise mon
                            ' stays 0. Visual Basic's And evaluates all three tests, so the field
                            ' is read and converted three times for each row.
                            If thisreader(StringTable.CachedString723).ToString.Trim <> StringTable.A And thisreader(StringTable.CachedString723).ToString.Trim <> StringTable.W And thisreader(StringTable.CachedString723).ToString.Replace(StringTable.GetString1155, StringTable.A).Trim <> StringTable.GetCachedString2981 Then mon = GetMon(thisreader(StringTable.CachedString723).ToString, True)
                            ' The same three-way test on field CachedString737 decides whether
                            ' mon2 is converted; otherwise mon2 stays 0.
                            If thisreader(StringTable.CachedString737).ToString.Trim <> StringTable.A And thisreader(StringTable.CachedString737).ToString.Trim <> StringTable.W And thisreader(StringTable.CachedString737).ToString.Replace(StringTable.GetString1155, StringTable.A).Trim <> StringTable.GetCachedString2981 Then
                                mon2 = GetMon(thisreader(StringTable.CachedString737).ToString, True)
                            Else : ls89 = 0
                            End If
                            ' The update is GetString1133, mon, StringAt24962, mon2, GetString1100
                            ' and the row's aQ value. The per-row Try drops only this row when it
                            ' fails, and the loop moves on to the next one.
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1133 & mon & StringTable.StringAt24962 & mon2 & StringTable.GetString1100 & thisreader(StringTable.aQ), , True, StringTable.A)
                        Catch
                        End Try
                    Loop
                    cmd.Dispose() : thisreader.Close()
                    ' Reached only after the loop has read every row, so the marker records a
                    ' completed pass.
                    My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24959, StringTable.A, False)
                End If
            Catch
            End Try

            '廠別幣別
            Try
                ' Same structure as the block above, with one converted field instead of two. As
                ' there, a failure outside the per-row Try leaves the marker unwritten and the
                ' block is retried next call.
                If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24963) Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24964, , True, StringTable.A)
                    Dim cmd As OleDbCommand
                    Dim thisreader As OleDbDataReader
                    cmd = New OleDbCommand(StringTable.StringAt24965, DataHelpers.Db.connectionString)
                    thisreader = cmd.ExecuteReader()
                    Dim mon As Integer
                    Do While thisreader.Read()
                        Try
                            mon = 0
                            ' Same three-way test on CachedString723 as above; a row that fails it
                            ' writes mon = 0.
                            If thisreader(StringTable.CachedString723).ToString.Trim <> StringTable.A And thisreader(StringTable.CachedString723).ToString.Trim <> StringTable.W And thisreader(StringTable.CachedString723).ToString.Replace(StringTable.GetString1155, StringTable.A).Trim <> StringTable.GetCachedString2981 Then
                                mon = GetMon(thisreader(StringTable.CachedString723).ToString, True)
                            End If
                            ' The update is GetString1143, mon, GetString1100 and aQ.
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1143 & mon & StringTable.GetString1100 & thisreader(StringTable.aQ), , True, StringTable.A)
                        Catch
                        End Try
                    Loop
                    cmd.Dispose() : thisreader.Close()
                    My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24963, StringTable.A, False)
                End If
            Catch
            End Try

            ' Three statements under marker StringAt24966.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24966) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24967, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24968, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24969, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24966, StringTable.A, False)
            End If

            ' Fourteen statements, StringAt24971 through StringAt24984.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24970) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24971, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24972, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24973, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24974, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24975, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24976, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24977, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24978, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24979, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24980, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24981, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24982, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24983, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24984, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24970, StringTable.A, False)
            End If

            ' Eight statements. The first two repeat StringAt24916 and StringAt24917 from the
            ' block under marker StringAt24915.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24985) Then
                '請購採購
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24916, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24917, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24986, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24987, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24988, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24989, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24990, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24991, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24985, StringTable.A, False)
            End If

            ' One statement under marker StringAt24992.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24992) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24993, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24992, StringTable.A, False)
            End If

            ' Unlike the two reader blocks above, this marker is written after both Try blocks
            ' whether they succeeded or failed. A pass that fails is therefore not retried on a
            ' later call with the same lspath2.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt24994) Then '庫存數量 (含在途量)
                ' kc is a Double shared by both passes, and each row sets it before it is used.
                Dim kc As Double = 0
                Try
                    ' Each pass first sends a statement, then reads rows only if a lookup
                    ' (StringAt24996 here) returns 0.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24995, , True, StringTable.A)
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24996, True) = 0 Then
                        Dim cmd8 As OleDbCommand
                        Dim thisreader8 As OleDbDataReader
                        cmd8 = New OleDbCommand(StringTable.StringAt24997, DataHelpers.Db.connectionString)
                        thisreader8 = cmd8.ExecuteReader()
                        Do While thisreader8.Read()
                            ' kc starts from field CachedString732 and is adjusted by field
                            ' LocalizedText7603 according to GetStringSlot2388: 3 adds it, 4
                            ' subtracts it, and any other value leaves kc unchanged. With 732 =
                            ' 100 and 7603 = 20, type 3 gives 120, type 4 gives 80 and type 1
                            ' gives 100. A null in field 732 cannot be converted to Double, so it
                            ' throws and ends the pass.
                            kc = thisreader8(StringTable.CachedString732)
                            Select Case thisreader8(StringTable.GetStringSlot2388)
                                Case 3 : kc += thisreader8(StringTable.LocalizedText7603)
                                Case 4 : kc -= thisreader8(StringTable.LocalizedText7603)
                            End Select
                            ' There is no per-row Try here, so a failure on any row ends the whole
                            ' pass through the outer Catch and leaves the later rows unchanged.
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString14442 & kc & StringTable.GetString1100 & thisreader8(StringTable.aQ), , True, StringTable.A)
                        Loop
                        ' Where other blocks call Dispose and Close directly, this pass hands the
                        ' command and reader to a three-argument DataHelpers.ExecuteNonQuery
                        ' overload along with Nothing.
                        DataHelpers.ExecuteNonQuery(cmd8, thisreader8, Nothing)
                    End If
                Catch
                End Try

                ' The second pass repeats the same arithmetic, using StringAt24998, StringAt24999
                ' and StringAt25000, and writes through GetString14435 instead of GetString14442.
                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24998, , True, StringTable.A)
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt24999, True) = 0 Then
                        Dim cmd8 As OleDbCommand
                        Dim thisreader8 As OleDbDataReader
                        cmd8 = New OleDbCommand(StringTable.StringAt25000, DataHelpers.Db.connectionString)
                        thisreader8 = cmd8.ExecuteReader()
                        Do While thisreader8.Read()
                            kc = thisreader8(StringTable.CachedString732)
                            Select Case thisreader8(StringTable.GetStringSlot2388)
                                Case 3 : kc += thisreader8(StringTable.LocalizedText7603)
                                Case 4 : kc -= thisreader8(StringTable.LocalizedText7603)
                            End Select
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString14435 & kc & StringTable.GetString1100 & thisreader8(StringTable.aQ), , True, StringTable.A)
                        Loop
                        DataHelpers.ExecuteNonQuery(cmd8, thisreader8, Nothing)
                    End If
                Catch
                End Try
                ' Runs even if either pass above failed.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt24994, StringTable.A, False)
            End If

            ' One statement under marker StringAt25001.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25001) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25002, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25001, StringTable.A, False)
            End If

            ' Seven statements, StringAt25004 through StringAt25010.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25003) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25004, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25005, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25006, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25007, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25008, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25009, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25010, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25003, StringTable.A, False)
            End If

            ' Two passes over different row sets (StringAt25012, then StringAt25016) rewrite each
            ' row according to field GetStringSlot2370. As in the quantity block, the marker is
            ' written after both passes regardless of failures.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25011) Then '負責人員
                Try
                    Dim cmd4 As OleDbCommand
                    Dim thisreader4 As OleDbDataReader
                    cmd4 = New OleDbCommand(StringTable.StringAt25012, DataHelpers.Db.connectionString)
                    thisreader4 = cmd4.ExecuteReader()

                    Do While thisreader4.Read()
                        Try
                            ' A row whose field equals CachedText1210 gets Choice89 before
                            ' StringEntry10943 and Choice88 after StringAt25014. A row equal to
                            ' CachedText1437 gets the two swapped, and a row with any other value
                            ' is left as it is. The middle value is Choice09 in this pass and
                            ' Choice10 in the next.
                            If thisreader4(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1210 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25013 & BalanceTools.Choice89 & StringTable.StringEntry10943 & BalanceTools.Choice09 & StringTable.StringAt25014 & BalanceTools.Choice88 & StringTable.StringAt25015 & thisreader4(StringTable.aQ), True, True, StringTable.A)
                            ElseIf thisreader4(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1437 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25013 & BalanceTools.Choice88 & StringTable.StringEntry10943 & BalanceTools.Choice09 & StringTable.StringAt25014 & BalanceTools.Choice89 & StringTable.StringAt25015 & thisreader4(StringTable.aQ), True, True, StringTable.A)
                            End If
                        Catch
                        End Try
                    Loop

                    ' The command and reader go to the DataHelpers.ExecuteNonQuery overload
                    ' instead of being closed here.
                    DataHelpers.ExecuteNonQuery(cmd4, thisreader4, Nothing)
                Catch
                End Try

                ' This pass has no per-row Try, so the first row that fails ends the pass, whereas
                ' the first pass skips only that row.
                Try
                    Dim cmd4 As OleDbCommand
                    Dim thisreader4 As OleDbDataReader
                    cmd4 = New OleDbCommand(StringTable.StringAt25016, DataHelpers.Db.connectionString)
                    thisreader4 = cmd4.ExecuteReader()

                    Do While thisreader4.Read()
                        If thisreader4(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1210 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25013 & BalanceTools.Choice89 & StringTable.StringEntry10943 & BalanceTools.Choice10 & StringTable.StringAt25014 & BalanceTools.Choice88 & StringTable.StringAt25015 & thisreader4(StringTable.aQ), True, True, StringTable.A)
                        ElseIf thisreader4(StringTable.GetStringSlot2370).ToString = StringTable.CachedText1437 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25013 & BalanceTools.Choice88 & StringTable.StringEntry10943 & BalanceTools.Choice10 & StringTable.StringAt25014 & BalanceTools.Choice89 & StringTable.StringAt25015 & thisreader4(StringTable.aQ), True, True, StringTable.A)
                        End If
                    Loop

                    DataHelpers.ExecuteNonQuery(cmd4, thisreader4, Nothing)
                Catch
                End Try

                ' Written after both passes, successful or not.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25011, StringTable.A, False)
            End If

            ' One statement, then a two-statement block under StringAt25019.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25017) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25018, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25017, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25019) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25020, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25021, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25019, StringTable.A, False)
            End If

            ' One statement under marker StringAt25022.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25022) Then '軟體廠牌
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25023, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25022, StringTable.A, False)
            End If

            ' For each row, a lookup built from StringAt25026, Choice80 (Choice81 in the second
            ' pass), LocalizedText7590, aQ and StringAt25027 decides which update runs. A result
            ' above 0 runs StringAt25028 (StringAt25031 in the second pass), and otherwise
            ' StringAt25029 (StringAt25032). Every row gets exactly one of the two.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25024) Then '系統部門
                Try
                    Dim cmd4 As OleDbCommand
                    Dim thisreader4 As OleDbDataReader
                    cmd4 = New OleDbCommand(StringTable.StringAt25025, DataHelpers.Db.connectionString)
                    thisreader4 = cmd4.ExecuteReader()

                    Do While thisreader4.Read()
                        ' This lookup runs once per row on the main connection while the reader is
                        ' still open on that same connection.
                        If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25026 & BalanceTools.Choice80 & StringTable.LocalizedText7590 & thisreader4(StringTable.aQ) & StringTable.StringAt25027, True) > 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25028 & thisreader4(StringTable.aQ), , True, StringTable.A)
                        Else
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25029 & thisreader4(StringTable.aQ), , True, StringTable.A)
                        End If
                    Loop
                    DataHelpers.ExecuteNonQuery(cmd4, thisreader4, Nothing)
                Catch
                End Try

                ' Second pass over StringAt25030, with the same decision rule and its own pair of
                ' updates.
                Try
                    Dim cmd4 As OleDbCommand
                    Dim thisreader4 As OleDbDataReader
                    cmd4 = New OleDbCommand(StringTable.StringAt25030, DataHelpers.Db.connectionString)
                    thisreader4 = cmd4.ExecuteReader()

                    Do While thisreader4.Read()
                        If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25026 & BalanceTools.Choice81 & StringTable.LocalizedText7590 & thisreader4(StringTable.aQ) & StringTable.StringAt25027, True) > 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25031 & thisreader4(StringTable.aQ), , True, StringTable.A)
                        Else
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25032 & thisreader4(StringTable.aQ), , True, StringTable.A)
                        End If
                    Loop
                    DataHelpers.ExecuteNonQuery(cmd4, thisreader4, Nothing)
                Catch
                End Try
                ' Written after both passes regardless of failures.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25024, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25033) Then
                '已結案 1-是 2-否
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25034, , True, StringTable.A)
                ' Part of a six-statement block, StringAt25034 through StringAt25039.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25035, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25036, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25037, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25038, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25039, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25033, StringTable.A, False)
            End If

            ' Four statements, StringAt25041 through StringAt25044.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25040) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25041, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25042, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25043, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25044, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25040, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25045) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25046, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25045, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25047) Then '客戶
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25048, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25047, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25049) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25050, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25051, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25049, StringTable.A, False)
            End If

            ' Four statements, StringAt25053 through StringAt25056.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25052) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25053, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25054, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25055, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25056, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25052, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25057) Then
                '流程設定表頭
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25058, , True, StringTable.A)
                ' Part of a seven-statement block, StringAt25058 through StringAt25064.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25059, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25060, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25061, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25062, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25063, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25064, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25057, StringTable.A, False)
            End If

            ' Two statements, followed by another two-statement block under StringAt25068.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25065) Then '製令 產品
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25066, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25067, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25065, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25068) Then '指定完成
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25069, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25070, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25068, StringTable.A, False)
            End If

            ' Five statements, StringAt25072 through StringAt25076.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25071) Then '請購單
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25072, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25073, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25074, , True, StringTable.A)
                ' StringAt25075 is sent here and again in the block under marker StringAt25101.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25075, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25076, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25071, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25077) Then '生產編號
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25078, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25077, StringTable.A, False)
            End If

            ' Four statements, StringAt25080 through StringAt25083.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25079) Then '審核流程
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25080, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25081, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25082, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25083, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25079, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25084) Then '廠商
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25085, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25086, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25084, StringTable.A, False)
            End If

            ' Seven statements, StringAt25088 through StringAt25094.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25087) Then '預設
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25088, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25089, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25090, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25091, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25092, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25093, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25094, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25087, StringTable.A, False)
            End If
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25095) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25096, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25095, StringTable.A, False)
            End If

            ' Three statements, StringAt25098 through StringAt25100.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25097) Then '包裝方式
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25098, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25099, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25100, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25097, StringTable.A, False)
            End If

            ' Six sends but only five distinct entries. StringAt25104 is sent both third and
            ' sixth, so it runs again after StringAt25075 and StringAt25105, and StringAt25075
            ' repeats a statement from the block under StringAt25071.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25101) Then '單位
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25102, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25103, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25104, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25075, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25105, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25104, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25101, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25106) Then '會議主持人
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25107, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25106, StringTable.A, False)
            End If
            ' Four statements, StringAt25109 through StringAt25112.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25108) Then '地點
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25109, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25110, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25111, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25112, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25108, StringTable.A, False)
            End If
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25113) Then '國家
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25114, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25115, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25113, StringTable.A, False)
            End If

            ' Three statements under marker StringAt25116.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25116) Then '納稅方式
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25117, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25118, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25119, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25116, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25120) Then '付款條件
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25121, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25120, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25122) Then '支票
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25123, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25122, StringTable.A, False)
            End If
            ' Three statements, StringAt25125 through StringAt25127.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25124) Then '員工表
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25125, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25126, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25127, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25124, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25128) Then '幣別表
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25129, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25130, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25128, StringTable.A, False)
            End If
            ' Eight statements, StringAt25132 through StringAt25139.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25131) Then '稅別表
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25132, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25133, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25134, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25135, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25136, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25137, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25138, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25139, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25131, StringTable.A, False)
            End If
            ' One statement under marker StringAt25140.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25140) Then '客戶等級
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25141, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25140, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25142) Then
                '出貨管道
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25143, , True, StringTable.A)
                ' The three plain statements of this block sit outside the Try. An error in any of
                ' them leaves the method with this marker still missing, while an error in the
                ' converting pass below is swallowed and the marker is written anyway.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25144, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25145, , True, StringTable.A)
                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25146, , True, StringTable.A)
                    ' Rows are converted only when the StringAt25147 lookup returns 0.
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25147, True) = 0 Then
                        Dim ls9 As Integer : ls9 = 0
                        Dim cmd43264 As OleDbCommand
                        Dim thisreader43264 As OleDbDataReader
                        cmd43264 = New OleDbCommand(StringTable.StringAt25148, DataHelpers.Db.connectionString)
                        thisreader43264 = cmd43264.ExecuteReader()

                        ' There is no per-row Try here, so a failure on one row ends the whole
                        ' pass.
                        Do While thisreader43264.Read()
                            ls9 = 0
                            ' ls9 is reset to 0 for each row and replaced by GetMon only when
                            ' field aPI, trimmed, is not StringTable.A. Unlike the earlier
                            ' conversions, there is no test against W or GetCachedString2981.
                            If thisreader43264(StringTable.aPI).ToString.Trim <> StringTable.A Then ls9 = GetMon(thisreader43264(StringTable.aPI).ToString, True)
                            ' The update is StringAt20582, ls9, GetString1100 and aQ.
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20582 & ls9 & StringTable.GetString1100 & thisreader43264(StringTable.aQ), , True, StringTable.A)
                        Loop

                        cmd43264.Dispose() : thisreader43264.Close()
                    End If
                Catch
                End Try

                ' Written whether the conversion pass succeeded or not.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25142, StringTable.A, False)
            End If

            ' Two statements, followed by two passes over row sets GetStringSlot2551 and
            ' GetStringSlot2358.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25149) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25150, , True, StringTable.A) '室外
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25151, , True, StringTable.A) '室內
                ' ls1 and ls2 live outside both passes, but each row assigns both before using
                ' them.
                Dim ls1 As Integer = 0
                Dim ls2 As Integer = 0

                Try
                    Dim cmd5 As OleDbCommand
                    Dim thisreader5 As OleDbDataReader
                    cmd5 = New OleDbCommand(StringTable.GetStringSlot2551, DataHelpers.Db.connectionString)
                    thisreader5 = cmd5.ExecuteReader()

                    Do While thisreader5.Read()
                        ' ls1 and ls2 are two LazyString1948 lookups, keyed by fields StringAt6489
                        ' and CachedString784 of the same row. Both go into a single update that
                        ' ends with aQ. For a row whose lookups return 5 and 9, the statement
                        ' carries 5 before StringAt25153 and 9 after it.
                        ls1 = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1948 & thisreader5(StringTable.StringAt6489), True)
                        ls2 = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1948 & thisreader5(StringTable.CachedString784), True)
                        ' The first pass writes through StringAt25152 and the second through
                        ' StringAt25154. Everything else is shared.
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25152 & ls1 & StringTable.StringAt25153 & ls2 & StringTable.GetString1046 & thisreader5(StringTable.aQ), , True, StringTable.A)
                    Loop

                    DataHelpers.ExecuteNonQuery(cmd5, thisreader5, Nothing)
                Catch
                End Try

                ' The second pass reads GetStringSlot2358, the same row set the serial block
                ' further down reads again.
                Try
                    Dim cmd5 As OleDbCommand
                    Dim thisreader5 As OleDbDataReader
                    cmd5 = New OleDbCommand(StringTable.GetStringSlot2358, DataHelpers.Db.connectionString)
                    thisreader5 = cmd5.ExecuteReader()

                    Do While thisreader5.Read()
                        ls1 = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1948 & thisreader5(StringTable.StringAt6489), True)
                        ls2 = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1948 & thisreader5(StringTable.CachedString784), True)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25154 & ls1 & StringTable.StringAt25153 & ls2 & StringTable.GetString1046 & thisreader5(StringTable.aQ), , True, StringTable.A)
                    Loop

                    DataHelpers.ExecuteNonQuery(cmd5, thisreader5, Nothing)
                Catch
                End Try

                ' Written after both passes, successful or not.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25149, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25155) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25156, , True, StringTable.A) '印表機名
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25155, StringTable.A, False)
            End If

            ' Three statements under marker StringAt25157.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25157) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25158, , True, StringTable.A) '交易條件
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25159, , True, StringTable.A) '備註事項
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25160, , True, StringTable.A) '付款條件
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25157, StringTable.A, False)
            End If

            ' Data-guarded rather than marker-guarded, so this runs on every call while the
            ' StringAt25161 lookup is 0. line1 and col1 are re-read from the same agpu lookups
            ' used for the ten groups near the top.
            If Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25161, True)) = 0 Then
                line1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.CachedText24389, True)
                col1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.CachedText24390, True)
                ' ls5 is an agpu lookup keyed by the SettingsStore value at aggx, upper-cased and
                ' trimmed. Nothing below happens when ls5 is 0 or less.
                Dim ls5 As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt22897 & DataHelpers.SettingsStore(DataHelpers.aggx).ToString.ToUpper.Trim & StringTable.GetString1059, True)
                If ls5 > 0 Then
                    ' cusz1 checks the main database for ls5. Either way, EhM ends up running with
                    ' ls5's number. For ls5 = 12 with no match, the two rows are inserted for 12
                    ' and then EhM & 12 runs; with a match, only EhM & 12 runs.
                    Dim cusz1 As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25162 & ls5, True)
                    If cusz1 = 0 Then
                        cusz1 = ls5
                        ' This insert's last argument is GetString1077 & cusz1, where the other
                        ' inserts pass StringTable.A.
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & cusz1 & StringTable.bT, True, True, StringTable.GetString1077 & cusz1)
                        ' Uses the SettingsStore value trimmed but not upper-cased, unlike the
                        ' lookup key above.
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice39 & StringTable.LazyString2284 & DataHelpers.SettingsStore(DataHelpers.aggx).ToString.Trim & StringTable.StringAt25163 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & cusz1, True, True, StringTable.A)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.EhM & cusz1, , True, StringTable.A)
                    Else
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.EhM & ls5, , True, StringTable.A)
                    End If
                End If
            End If

            '離職 1-是 2-否
            '週休一天
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25164) Then
                ' Two statements under marker StringAt25164, in the order the trailing comments
                ' name.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25165, , True, StringTable.A) '離職
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25166, , True, StringTable.A) '週休
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25164, StringTable.A, False)
            End If

            ' Two statements, then a call to My.Forms.f.W, all before the marker.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25167) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25168, , True, StringTable.A) '設定庫存權限
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25169, , True, StringTable.A) '多公司模式-使用營運中心為主
                ' If this call throws, the marker is not written and both statements above are
                ' sent again next time.
                My.Forms.f.W()
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25167, StringTable.A, False)
            End If

            ' Three statements under marker StringAt25170.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25170) Then '庫存單據
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25171, , True, StringTable.A) '庫存單據
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25172, , True, StringTable.A) '單號重複且關帳日之前是否要刪除
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25173, , True, StringTable.A) '顯示備註
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25170, StringTable.A, False)
            End If

            ' Two statements under marker StringAt25174.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25174) Then '廠別幣別
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25175, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25176, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25174, StringTable.A, False)
            End If

            ' Six statements, StringAt25178 through StringAt25183.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25177) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25178, , True, StringTable.A) '庫存異動-明細備註新增預設品名(留白表示不自動帶出品名)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25179, , True, StringTable.A) '庫存異動-明細顯示
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25180, , True, StringTable.A) '庫存異動產生(預設序號)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25181, , True, StringTable.A) '庫存異動是否需產生"移動前倉庫" 單頭品號
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25182, , True, StringTable.A) '領用產生(預設序號)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25183, , True, StringTable.A) '領用退回產生(預設序號)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25177, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25184) Then
                '庫存異動 跟 領料 跟 領退 跟 寄庫 退回 跟 庫存換 跟 包裝 模組
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25185, , True, StringTable.A) '庫存異動
                ' Part of a twelve-statement block, StringAt25185 through StringAt25196, sent in
                ' the order the trailing comments list.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25186, , True, StringTable.A) '領料
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25187, , True, StringTable.A) '領退
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25188, , True, StringTable.A) '寄庫入庫
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25189, , True, StringTable.A) '寄庫出庫
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25190, , True, StringTable.A) '寄庫退回
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25191, , True, StringTable.A) '庫存換
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25192, , True, StringTable.A) '包裝
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25193, , True, StringTable.A) '序號管理
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25194, , True, StringTable.A) '庫存警戒顯示
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25195, , True, StringTable.A) '序號
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25196, , True, StringTable.A) '序號比對不限定同單號
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25184, StringTable.A, False)
            End If

            ' Three statements, then two Try passes that copy data in from per-row sources, then a
            ' pass over GetStringSlot2358. The marker is written after all three passes, whatever
            ' any of them caught.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25197) Then '序號管理
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25198, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25199, , True, StringTable.A) '序號刪除權限
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25200, , True, StringTable.A) '序號刪除原因欄位
                ' The first copy pass runs only when the GetCachedString2812 lookup is above 0.
                Try
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetCachedString2812, True) > 0 Then
                        Dim cmd3 As OleDbCommand
                        Dim thisreader3 As OleDbDataReader
                        cmd3 = New OleDbCommand(StringTable.StringAt25201, DataHelpers.Db.connectionString)
                        thisreader3 = cmd3.ExecuteReader()

                        ' Conn2 is declared once, outside the loop, and reassigned for every row.
                        Dim Conn2 As OleDb.OleDbConnection

                        Do While thisreader3.Read()
                            ' Field LocalizedText7592 picks the source. 0 uses the main
                            ' connection. Any other value opens a new connection from
                            ' LazyString1955, BasePath, GetString1043, the field value,
                            ' LazyString1956, StatusFiles.TitleText and Sc. A fresh connection is
                            ' opened for every such row, even when consecutive rows carry the same
                            ' value.
                            If thisreader3(StringTable.LocalizedText7592) = 0 Then
                                Conn2 = DataHelpers.Db.connectionString
                            Else
                                Conn2 = New OleDb.OleDbConnection(StringTable.LazyString1955 & DataHelpers.BasePath & StringTable.GetString1043 & thisreader3(StringTable.LocalizedText7592) & StringTable.LazyString1956 & StatusFiles.TitleText & StringTable.Sc)
                                Conn2.Open()
                            End If

                            ' Both are set to Nothing first so the Finally can tell whether they
                            ' were ever created, even when New or ExecuteReader throws.
                            Dim cmd31 As OleDbCommand = Nothing
                            Dim thisreader31 As OleDbDataReader = Nothing
                            Try
                                ' The query text is GetString14414, then CachedText1269 when field
                                ' GetStringSlot2370 equals CachedText1437 and CachedText1270
                                ' otherwise, then GetString1121 and field GetStringSlot2366. IIf
                                ' evaluates both choices, which is harmless here because both are
                                ' plain strings.
                                cmd31 = New OleDbCommand(StringTable.GetString14414 & IIf(thisreader3(StringTable.GetStringSlot2370) = StringTable.CachedText1437, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.GetString1121 & thisreader3(StringTable.GetStringSlot2366), Conn2)
                                thisreader31 = cmd31.ExecuteReader()
                                ' Read moves to the first row and its result is ignored. HasRows
                                ' then decides whether anything is inserted, so only the first
                                ' returned row is copied.
                                thisreader31.Read()
                                ' The insert copies six fields from the source row
                                ' (GetStringSlot2395, CachedString723, GetStringSlot2366,
                                ' GetStringSlot2368, GetStringSlot2388 and CachedString732), then
                                ' RunCounter and the outer row's aQ, into the main database.
                                If thisreader31.HasRows Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14409 & thisreader31(StringTable.GetStringSlot2395).ToString & StringTable.StringAt7423 & thisreader31(StringTable.CachedString723).ToString & StringTable.StringAt7429 & thisreader31(StringTable.GetStringSlot2366) & StringTable.StringAt7430 & thisreader31(StringTable.GetStringSlot2368).ToString & StringTable.GetString14410 & thisreader31(StringTable.GetStringSlot2388) & StringTable.GetString14411 & thisreader31(StringTable.CachedString732) & StringTable.StringAt25202 & DataHelpers.RunCounter & StringTable.StringAt25203 & thisreader3(StringTable.aQ), , True, StringTable.A)
                            Finally
                                ' Finally runs on success and on failure. The reader is closed and
                                ' the command disposed if they were created, and Conn2 is closed
                                ' only when the field is above 0, so the shared main connection
                                ' stays open for the rest of the method.
                                If thisreader31 IsNot Nothing Then thisreader31.Close()
                                If cmd31 IsNot Nothing Then cmd31.Dispose()
                                If thisreader3(StringTable.LocalizedText7592) > 0 Then Conn2.Close()
                            End Try
                        Loop

                        ' The outer command and reader are released only after the loop completes.
                        cmd3.Dispose() : thisreader3.Close()
                    End If
                Catch
                End Try

                Try
                    ' The second copy pass is gated by StringAt25204. It uses the same source
                    ' choice and cleanup as the first, but its insert leaves out
                    ' GetStringSlot2388.
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25204, True) > 0 Then
                        Dim cmd3 As OleDbCommand
                        Dim thisreader3 As OleDbDataReader
                        cmd3 = New OleDbCommand(StringTable.StringAt25205, DataHelpers.Db.connectionString)
                        thisreader3 = cmd3.ExecuteReader()

                        Dim Conn2 As OleDb.OleDbConnection

                        ' The source is again chosen per row from LocalizedText7592, exactly as in
                        ' the first pass.
                        Do While thisreader3.Read()
                            If thisreader3(StringTable.LocalizedText7592) = 0 Then
                                Conn2 = DataHelpers.Db.connectionString
                            Else
                                Conn2 = New OleDb.OleDbConnection(StringTable.LazyString1955 & DataHelpers.BasePath & StringTable.GetString1043 & thisreader3(StringTable.LocalizedText7592) & StringTable.LazyString1956 & StatusFiles.TitleText & StringTable.Sc)
                                Conn2.Open()
                            End If

                            Dim cmd31 As OleDbCommand = Nothing
                            Dim thisreader31 As OleDbDataReader = Nothing
                            Try
                                ' StringAt25206 replaces GetString14414 as the query prefix; the
                                ' rest of the query is built as above.
                                cmd31 = New OleDbCommand(StringTable.StringAt25206 & IIf(thisreader3(StringTable.GetStringSlot2370) = StringTable.CachedText1437, StringTable.CachedText1269, StringTable.CachedText1270) & StringTable.GetString1121 & thisreader3(StringTable.GetStringSlot2366), Conn2)
                                thisreader31 = cmd31.ExecuteReader()
                                thisreader31.Read()
                                If thisreader31.HasRows Then
                                    ' The insert carries the same fields as the first pass except
                                    ' GetStringSlot2388, joined with StringAt7425 before
                                    ' CachedString732.
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25207 & thisreader31(StringTable.GetStringSlot2395).ToString & StringTable.StringAt7423 & thisreader31(StringTable.CachedString723).ToString & StringTable.StringAt7429 & thisreader31(StringTable.GetStringSlot2366) & StringTable.StringAt7430 & thisreader31(StringTable.GetStringSlot2368).ToString & StringTable.StringAt7425 & thisreader31(StringTable.CachedString732) & StringTable.StringAt25202 & DataHelpers.RunCounter & StringTable.StringAt25203 & thisreader3(StringTable.aQ), , True, StringTable.A)
                                    Try
                                        ' GetStringSlot2388 is written by this separate update in
                                        ' its own Try, so if it fails the insert above stays and
                                        ' the loop continues.
                                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25208 & thisreader31(StringTable.GetStringSlot2388) & StringTable.GetString1100 & thisreader3(StringTable.aQ), , True, StringTable.A)
                                    Catch
                                    End Try
                                End If
                            Finally
                                If thisreader31 IsNot Nothing Then thisreader31.Close()
                                If cmd31 IsNot Nothing Then cmd31.Dispose()
                                If thisreader3(StringTable.LocalizedText7592) > 0 Then Conn2.Close()
                            End Try
                        Loop

                        ' Released only after the loop completes, as in the first pass.
                        cmd3.Dispose() : thisreader3.Close()
                    End If
                Catch
                End Try

                '庫存單據
                Try
                    ' ls4 is one LazyString1948 lookup by field StringAt6489 per row. Only rows
                    ' whose result equals BalanceTools.Choice47 get the two updates, and both use
                    ' the literal 1.
                    Dim ls4 As Integer = 0
                    Dim cmd7 As OleDbCommand
                    Dim thisreader7 As OleDbDataReader
                    cmd7 = New OleDbCommand(StringTable.GetStringSlot2358, DataHelpers.Db.connectionString)
                    thisreader7 = cmd7.ExecuteReader()

                    Do While thisreader7.Read()
                        Try
                            ls4 = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1948 & thisreader7(StringTable.StringAt6489), True)
                            ' The per-row Try lets a failed lookup or update skip only that row.
                            If ls4 = BalanceTools.Choice47 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25209 & 1 & StringTable.GetString1100 & thisreader7(StringTable.aQ), , True, StringTable.A)
                                ' The second update puts 1 between StringAt25210 and
                                ' StringAt25014, followed by Choice80, LocalizedText7590 and aQ.
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25210 & 1 & StringTable.StringAt25014 & BalanceTools.Choice80 & StringTable.LocalizedText7590 & thisreader7(StringTable.aQ), , True, StringTable.A)
                            End If
                        Catch
                        End Try
                    Loop
                    DataHelpers.ExecuteNonQuery(cmd7, thisreader7, Nothing)
                Catch
                End Try
                ' Written after all three passes above, whatever they caught.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25197, StringTable.A, False)
            End If

            ' Two statements under marker StringAt25211.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25211) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25212, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25213, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25211, StringTable.A, False)
            End If

            ' Rows come from StringAt17903, Choice87 and StringAt25215. Each row's
            ' LookupString17323 field is looked up on agpu through dXY, and only a result above 0
            ' is written back with StringAt20356, GetString1046 and aQ.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25214) Then '結案單別
                Try
                    Dim cmdisclose As OleDbCommand, readerisclose As OleDbDataReader
                    cmdisclose = New OleDbCommand(StringTable.StringAt17903 & BalanceTools.Choice87 & StringTable.StringAt25215, DataHelpers.Db.connectionString)
                    readerisclose = cmdisclose.ExecuteReader()
                    Dim ls1 As Integer = 0
                    While readerisclose.Read
                        ' ls1 is overwritten on every row, so a row with no match writes nothing
                        ' and does not reuse the previous row's value.
                        ls1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.dXY & readerisclose(StringTable.LookupString17323), True)
                        If ls1 > 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20356 & ls1 & StringTable.GetString1046 & readerisclose(StringTable.aQ), True, True, StringTable.A)
                    End While
                    DataHelpers.ExecuteNonQuery(cmdisclose, readerisclose, Nothing)
                Catch
                End Try
                ' Written even if the pass above failed.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25214, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25216) Then '基本設定 1-39
                ' lstr is rebuilt four times, each time from a fresh assignment followed by
                ' appended pieces, and each finished string is sent as one statement.
                Dim lstr As String = StringTable.A
                lstr = StringTable.StringAt25217
                lstr &= StringTable.StringAt25218
                lstr &= StringTable.StringAt25219
                lstr &= StringTable.StringAt25220
                lstr &= StringTable.StringAt25221
                lstr &= StringTable.StringAt25222
                lstr &= StringTable.StringAt25223
                lstr &= StringTable.StringAt25224
                ' The first composed statement joins eight pieces, StringAt25217 through
                ' StringAt25224.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, lstr, , True, StringTable.A)
                lstr = StringTable.StringAt25225
                lstr &= StringTable.StringAt25226
                lstr &= StringTable.StringAt25227
                ' The second joins three pieces, StringAt25225 through StringAt25227.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, lstr, , True, StringTable.A)
                lstr = StringTable.StringAt25228
                lstr &= StringTable.StringAt25229
                lstr &= StringTable.StringAt25230
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, lstr, , True, StringTable.A)
                ' The fourth joins two pieces. Eight single statements, StringAt25233 through
                ' StringAt25240, follow it.
                lstr = StringTable.StringAt25231
                lstr &= StringTable.StringAt25232
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, lstr, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25233, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25234, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25235, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25236, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25237, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25238, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25239, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25240, , True, StringTable.A)
                ' These two statements run only when RunCounter is 2018 or more. Because lspath2
                ' ends in RunCounter, this test is decided again for each RunCounter value.
                If DataHelpers.RunCounter >= 2018 Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25241, True, True, StringTable.A)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25242, True, True, StringTable.A) '單別編號設定
                End If
                ' The marker's content is StringAt25243 instead of StringTable.A; only its
                ' existence is tested here.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25216, StringTable.StringAt25243, False)
            End If

            ' Three statements. The marker written at the end carries StringAt25248 as its
            ' content.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25244) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25245, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25246, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25247, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25244, StringTable.StringAt25248, False)
            End If

            ' StringAt25250 runs here and again as the last statement of the next block, so it is
            ' sent twice on a fresh lspath2.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25249) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25250, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25249, StringTable.A, False)
            End If

            ' Three statements, including a repeat of StringAt25250.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25251) Then '庫存異動單別
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25252, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25253, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25250, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25251, StringTable.A, False)
            End If

            ' Two statements, followed by a three-statement block under StringAt25257.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25254) Then '請購單
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25255, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25256, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25254, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25257) Then '採購單
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25258, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25259, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25260, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25257, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25261) Then '客戶退貨
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25262, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25261, StringTable.A, False)
            End If

            ' Two statements under marker StringAt25263.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25263) Then '領用及領用退回設定
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25264, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25265, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25263, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25266) Then '客戶請款單據型態
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25267, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25266, StringTable.A, False)
            End If

            ' Three statements, StringAt25269 through StringAt25271.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25268) Then '請款單據
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25269, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25270, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25271, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25268, StringTable.A, False)
            End If

            ' Two statements under marker StringAt25272.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25272) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25273, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25274, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25272, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25275) Then '[強制整理檔案結構圖]功能作業
                ' RunImport(False) is called once per lspath2. If it throws, the marker stays
                ' missing and the call is made again next time.
                BalanceTools.RunImport(False)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25275, StringTable.A, False)
            End If
            ' Three statements under marker CachedText24556.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedText24556) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25276, , True, StringTable.A)
                ' These two statements share StringAt25277 & Choice43 at the start and Choice39 at
                ' the end, and differ in the middle piece. The first passes True as the third
                ' argument and the second leaves it blank.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25277 & BalanceTools.Choice43 & StringTable.StringAt25278 & BalanceTools.Choice39, True, True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25277 & BalanceTools.Choice43 & StringTable.StringAt25279 & BalanceTools.Choice39, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedText24556, StringTable.A, False)
            End If

            ' Two passes, each of which sends a statement and then reads rows only when a gate
            ' lookup returns 0. The marker is written after both, regardless of failures.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25280) Then '毛利率
                Dim ls4 As Integer = 0
                Dim ls5 As Integer = 0
                Try
                    ' Sent before the gate lookup, so it runs whether or not the rows below are
                    ' read.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25281, , True, StringTable.A)
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25282, True) = 0 Then
                        Dim cmdx As OleDbCommand
                        Dim thisreaderx As OleDbDataReader
                        cmdx = New OleDbCommand(StringTable.StringAt25283, DataHelpers.Db.connectionString)
                        thisreaderx = cmdx.ExecuteReader()

                        Do While thisreaderx.Read()
                            ls4 = 0
                            ' ls4 is reset to 0 and replaced by GetMon on CachedString723 only
                            ' when that field, trimmed, is not StringTable.A.
                            If thisreaderx(StringTable.CachedString723).ToString.Trim <> StringTable.A Then ls4 = GetMon(thisreaderx(StringTable.CachedString723).ToString, True)
                            ' ls5 is an agpu lookup by field StringAt6489 that passes False as the
                            ' third argument, where most lookups in this method pass True.
                            ls5 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt7245 & thisreaderx(StringTable.StringAt6489), False)
                            ' The update is StringEntry10808, ls4, StringAt25284, ls5,
                            ' GetString1100 and aQ. There is no per-row Try, so a failure ends the
                            ' pass.
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringEntry10808 & ls4 & StringTable.StringAt25284 & ls5 & StringTable.GetString1100 & thisreaderx(StringTable.aQ), , True, StringTable.A)
                        Loop
                        cmdx.Dispose() : thisreaderx.Close()
                    End If
                Catch
                End Try

                ' The second pass uses StringAt25285, StringAt25286 and StringAt25287 and is
                ' otherwise the same.
                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25285, , True, StringTable.A)
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25286, True) = 0 Then
                        Dim cmdx As OleDbCommand
                        Dim thisreaderx As OleDbDataReader
                        cmdx = New OleDbCommand(StringTable.StringAt25287, DataHelpers.Db.connectionString)
                        thisreaderx = cmdx.ExecuteReader()

                        Do While thisreaderx.Read()
                            ls4 = 0
                            If thisreaderx(StringTable.CachedString723).ToString.Trim <> StringTable.A Then ls4 = GetMon(thisreaderx(StringTable.CachedString723).ToString, True)
                            ls5 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt7245 & thisreaderx(StringTable.StringAt6489), False)
                            ' The update prefix is qb here instead of StringEntry10808.
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.qb & ls4 & StringTable.StringAt25284 & ls5 & StringTable.GetString1100 & thisreaderx(StringTable.aQ), , True, StringTable.A)
                        Loop
                        cmdx.Dispose() : thisreaderx.Close()
                    End If
                Catch
                End Try
                ' Written after both passes, successful or not.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25280, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25288) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25289, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25288, StringTable.A, False)
            End If

            ' Four statements under marker StringAt25290, in the order the trailing comments name.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25290) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25291, , True, StringTable.A) '當月需求
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25292, , True, StringTable.A) '庫存數
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25293, , True, StringTable.A) '最小存量
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25294, , True, StringTable.A) '訂購數量
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25290, StringTable.A, False)
            End If

            ' Eight statements, followed by two passes that fill two totals per row. The marker is
            ' written only after both passes.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25295) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25296, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25297, , True, StringTable.A) '進銷存
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25298, , True, StringTable.A) '未銷金額
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25299, , True, StringTable.A) '未稅金額
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25300, , True, StringTable.A) '稅價金額
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25301, , True, StringTable.A) '成本金額
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25302, , True, StringTable.A) '毛利金額
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25303, , True, StringTable.A) '毛利率

                '進銷存
                Dim l1 As Double = 0, l2 As Double = 0
                ' Each pass reads rows only when its gate lookup is above 0, the opposite of the
                ' other reader blocks here, which read when it is 0.
                Try
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25304, True) > 0 Then
                        Dim cmds_B3 As OleDbCommand
                        Dim thisreaders_B3 As OleDbDataReader
                        cmds_B3 = New OleDbCommand(StringTable.StringAt25305, DataHelpers.Db.connectionString)
                        thisreaders_B3 = cmds_B3.ExecuteReader()

                        Do While thisreaders_B3.Read()
                            Try
                                ' A row is rewritten only when at least one of five amount fields,
                                ' LocalizedText7626 through 7630, is nonzero. A null in any of
                                ' them throws inside the per-row Try and leaves that row
                                ' unchanged.
                                If thisreaders_B3(StringTable.LocalizedText7626) <> 0 Or thisreaders_B3(StringTable.LocalizedText7627) <> 0 Or thisreaders_B3(StringTable.LocalizedText7628) <> 0 Or thisreaders_B3(StringTable.LocalizedText7629) <> 0 Or thisreaders_B3(StringTable.LocalizedText7630) <> 0 Then
                                    ' l2 is the plain sum of the five amounts.
                                    l2 = thisreaders_B3(StringTable.LocalizedText7626)
                                    l2 += thisreaders_B3(StringTable.LocalizedText7627)
                                    l2 += thisreaders_B3(StringTable.LocalizedText7628)
                                    l2 += thisreaders_B3(StringTable.LocalizedText7629)
                                    l2 += thisreaders_B3(StringTable.LocalizedText7630)

                                    ' l1 sums only the amounts whose paired field,
                                    ' LocalizedText7621 through 7625, is above 0. With amounts 10,
                                    ' 0, 5, 0, 3 and pairs 1, 0, 0, 0, 2, l2 is 18 and l1 is 10 +
                                    ' 3 = 13.
                                    l1 = IIf(thisreaders_B3(StringTable.LocalizedText7621) > 0, thisreaders_B3(StringTable.LocalizedText7626), 0)
                                    l1 += IIf(thisreaders_B3(StringTable.LocalizedText7622) > 0, thisreaders_B3(StringTable.LocalizedText7627), 0)
                                    l1 += IIf(thisreaders_B3(StringTable.LocalizedText7623) > 0, thisreaders_B3(StringTable.LocalizedText7628), 0)
                                    l1 += IIf(thisreaders_B3(StringTable.LocalizedText7624) > 0, thisreaders_B3(StringTable.LocalizedText7629), 0)
                                    l1 += IIf(thisreaders_B3(StringTable.LocalizedText7625) > 0, thisreaders_B3(StringTable.LocalizedText7630), 0)

                                    ' The update puts l1 before LocalizedText7508 and l2 after it,
                                    ' then GetString1046 and aQ.
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25306 & l1 & StringTable.LocalizedText7508 & l2 & StringTable.GetString1046 & thisreaders_B3(StringTable.aQ), , True, StringTable.A)
                                End If
                            Catch
                            End Try
                        Loop
                        cmds_B3.Dispose() : thisreaders_B3.Close()
                    End If
                Catch
                End Try

                ' Identical to the pass above except for its gate (StringAt25307), its reader
                ' (StringAt25308) and its update prefix (StringAt25309).
                Try
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25307, True) > 0 Then
                        Dim cmds_B3 As OleDbCommand
                        Dim thisreaders_B3 As OleDbDataReader
                        cmds_B3 = New OleDbCommand(StringTable.StringAt25308, DataHelpers.Db.connectionString)
                        thisreaders_B3 = cmds_B3.ExecuteReader()

                        Do While thisreaders_B3.Read()
                            Try
                                If thisreaders_B3(StringTable.LocalizedText7626) <> 0 Or thisreaders_B3(StringTable.LocalizedText7627) <> 0 Or thisreaders_B3(StringTable.LocalizedText7628) <> 0 Or thisreaders_B3(StringTable.LocalizedText7629) <> 0 Or thisreaders_B3(StringTable.LocalizedText7630) <> 0 Then
                                    l2 = thisreaders_B3(StringTable.LocalizedText7626)
                                    l2 += thisreaders_B3(StringTable.LocalizedText7627)
                                    l2 += thisreaders_B3(StringTable.LocalizedText7628)
                                    l2 += thisreaders_B3(StringTable.LocalizedText7629)
                                    l2 += thisreaders_B3(StringTable.LocalizedText7630)

                                    l1 = IIf(thisreaders_B3(StringTable.LocalizedText7621) > 0, thisreaders_B3(StringTable.LocalizedText7626), 0)
                                    l1 += IIf(thisreaders_B3(StringTable.LocalizedText7622) > 0, thisreaders_B3(StringTable.LocalizedText7627), 0)
                                    l1 += IIf(thisreaders_B3(StringTable.LocalizedText7623) > 0, thisreaders_B3(StringTable.LocalizedText7628), 0)
                                    l1 += IIf(thisreaders_B3(StringTable.LocalizedText7624) > 0, thisreaders_B3(StringTable.LocalizedText7629), 0)
                                    l1 += IIf(thisreaders_B3(StringTable.LocalizedText7625) > 0, thisreaders_B3(StringTable.LocalizedText7630), 0)

                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25309 & l1 & StringTable.LocalizedText7508 & l2 & StringTable.GetString1046 & thisreaders_B3(StringTable.aQ), , True, StringTable.A)
                                End If
                            Catch
                            End Try
                        Loop
                        cmds_B3.Dispose() : thisreaders_B3.Close()
                    End If
                Catch
                End Try

                ' Written after both passes, whatever they caught.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25295, StringTable.A, False)
            End If

            ' Data-guarded, so this runs on every call while the StringAt25310 lookup is 0. lsx
            ' comes from an agpu lookup, and line1 and col1 from two more, each with two
            ' fallbacks.
            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25310, True) = 0 Then
                lsx = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt25311, True)
                line1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12525, True)
                col1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12526, True)
                ' mon and mon2 are Strings in this block, unlike the Integer mon used earlier, and
                ' take the lookup results as text.
                Dim mon As String = StringTable.A
                Dim mon2 As String = StringTable.A
                ' The fallback order for line1 is StringAt12525, then StringAt12527, then
                ' StringAt12529, and for col1 it is StringAt12526, 12528 and 12530. A later lookup
                ' runs only when every earlier one gave 0. If 12525 gives 0 and 12527 gives 7,
                ' line1 is 7 and 12529 is never asked.
                If line1 = 0 Then line1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12527, True)
                If col1 = 0 Then col1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12528, True)
                ' If all three lookups give 0, line1 stays 0 and the insert below still runs with
                ' it. The same holds for col1.
                If line1 = 0 Then line1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12529, True)
                If col1 = 0 Then col1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12530, True)
                ' mon and mon2 are StringAt12531 lookups on the final line1 and col1.
                mon = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12531 & line1, True)
                mon2 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12531 & col1, True)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                ' The second insert places mon, mon2, line1 and col1 between StringAt25312,
                ' StringAt12538, StringAt12539 and StringAt12540, with category
                ' BalanceTools.Choice29.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice29 & StringTable.StringAt25312 & mon & StringTable.StringAt12538 & mon2 & StringTable.StringAt12539 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
                ' A third statement wraps lsx between StringAt25313 and StringAt25314.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25313 & lsx & StringTable.StringAt25314, True, True, StringTable.A)
            End If

            ' Same recipe as the block above, with StringAt25315, StringAt25316, CachedText24523
            ' and CachedText24524 as its first choices. It shares the same fallbacks and
            ' StringAt12531 lookups.
            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25315, True) = 0 Then
                lsx = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt25316, True)
                line1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.CachedText24523, True)
                col1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.CachedText24524, True)
                Dim mon As String = StringTable.A
                Dim mon2 As String = StringTable.A
                If line1 = 0 Then line1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12527, True)
                If col1 = 0 Then col1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12528, True)
                If line1 = 0 Then line1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12529, True)
                If col1 = 0 Then col1 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12530, True)
                mon = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12531 & line1, True)
                mon2 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringAt12531 & col1, True)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & lsx & StringTable.bT, True, True, StringTable.A)
                ' Category BalanceTools.Choice38 here, with StringAt25317 in place of
                ' StringAt25312.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice38 & StringTable.StringAt25317 & mon & StringTable.StringAt12538 & mon2 & StringTable.StringAt12539 & line1 & StringTable.StringAt12540 & col1 & StringTable.GetString1121 & lsx, True, True, StringTable.A)
                ' The wrapper strings are StringAt25318 and StringAt25319.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25318 & lsx & StringTable.StringAt25319, True, True, StringTable.A)
            End If

            ' One statement under marker CachedText24586.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedText24586) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25320, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedText24586, StringTable.A, False)
            End If

            '客戶
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25321) Then
                ' One statement; its marker name StringAt25321 is also tested by a later block.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25322, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25321, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25323) Then
                '銷售業務
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25324, , True, StringTable.A) '客戶寄庫數量
                ' Part of a two-statement block under marker StringAt25323.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25325, , True, StringTable.A) '客戶寄庫金額
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25323, StringTable.A, False)
            End If

            ' One statement under marker StringAt25326.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25326) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25327, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25326, StringTable.A, False)
            End If

            ' Two statements, then one pass that copies an agpu lookup into each row.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25328) Then '委外轉單
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25329, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25330, , True, StringTable.A) '庫存是否顯示確認數
                ' The marker is written after this Try whether the pass succeeded or not.
                Try
                    Dim mon2 As String = StringTable.A
                    Dim cmd19 As OleDbCommand, thisreader19 As OleDbDataReader
                    cmd19 = New OleDbCommand(StringTable.StringAt25331, DataHelpers.Db.connectionString)
                    thisreader19 = cmd19.ExecuteReader()

                    Do While thisreader19.Read()
                        Try
                            Try
                                ' mon2 is reset to StringTable.A for each row, so a row without a
                                ' lookup does not inherit the previous row's text.
                                mon2 = StringTable.A
                                ' The lookup runs only when field CachedString778 is above 0. The
                                ' inner Try means a failed lookup, or a null field, still leads to
                                ' the update, which then writes the reset value.
                                If thisreader19(StringTable.CachedString778) > 0 Then mon2 = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.LazyString1960 & thisreader19(StringTable.CachedString778), False)
                            Catch
                            End Try
                            ' The update is GetString1134, mon2, GetString1107 and aQ. The outer
                            ' per-row Try skips only this row if it fails.
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1134 & mon2 & StringTable.GetString1107 & thisreader19(StringTable.aQ), , True, StringTable.A)
                        Catch
                        End Try
                    Loop
                    ' Reached only when the loop ends normally.
                    cmd19.Dispose() : thisreader19.Close()
                Catch
                End Try
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25328, StringTable.A, False)
            End If

            '替代品
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25332) Then
                ' Four statements, StringAt25333 through StringAt25336.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25333, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25334, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25335, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25336, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25332, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25321) Then
                ' Sends StringAt25299 and StringAt25303, which also appear in the block under
                ' marker StringAt25295.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25299, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25303, , True, StringTable.A)
                ' Only the third statement is wrapped, so a failure there is ignored while
                ' failures in the two above still stop the method.
                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25337, , True, StringTable.A)
                Catch
                End Try
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25321, StringTable.A, False)
            End If

            '出貨
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedText24565 & IIf(DataHelpers.RunCounter >= 2025, StringTable.GetString1102, StringTable.A) & StringTable.GetCachedString9506) Then
                ' The marker name gains GetString1102 when RunCounter is 2025 or more. The marker
                ' write at the end uses the same expression, so the check and the write always
                ' agree.
                Try
                    ' Both statements sit inside the Try, so a failure here skips the loop but not
                    ' the marker write.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25338, , True, StringTable.A)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25339, , True, StringTable.A)
                    ' Eight entries are tried in order. The last entry is CachedString18103 when
                    ' RunCounter is 2025 or more, and W otherwise.
                    Dim lssx() As String = {StringTable.W, StringTable.GetString4042, StringTable.GetString4043, StringTable.GetString4044, StringTable.GetString4045, StringTable.GetString4046, StringTable.GetString4047, IIf(DataHelpers.RunCounter >= 2025, StringTable.CachedString18103, StringTable.W)}
                    Dim mon As Integer = 0, lsx3 = StringTable.A
                    ' For each entry, lsx3 wraps it between StringEntry10767 and aoV, mon is its
                    ' agpu lookup through StringEntry10768 and GetString1059, and the two inserts
                    ' run only when the main database has nothing for mon.
                    For i = 0 To lssx.Length - 1
                        lsx3 = StringTable.StringEntry10767 & lssx(i) & StringTable.aoV
                        mon = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.agpu, StringTable.StringEntry10768 & lsx3 & StringTable.GetString1059, True)
                        If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringEntry10771 & mon, True) = 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringEntry10772 & mon & StringTable.bT, True, True, StringTable.A)
                            ' The second insert joins StringEntry10773, lsx3, StringEntry10774,
                            ' the raw entry, StringAt25340 and mon.
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringEntry10773 & lsx3 & StringTable.StringEntry10774 & lssx(i) & StringTable.StringAt25340 & mon, , True, StringTable.A)
                        End If
                    Next i
                Catch
                    ' An exception stops the loop at that entry and shows Err.Description after
                    ' StringEntry10779. This is the only error this method reports to the user,
                    ' and the marker below is written anyway.
                    MsgBox(StringTable.StringEntry10779 & Err.Description)
                End Try
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedText24565 & IIf(DataHelpers.RunCounter >= 2025, StringTable.GetString1102, StringTable.A) & StringTable.GetCachedString9506, StringTable.A, False)
            End If

            ' Seven statements, StringAt25342 through StringAt25348.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25341) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25342, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25343, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25344, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25345, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25346, , True, StringTable.A) '採購
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25347, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25348, , True, StringTable.A) '請購
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25341, StringTable.A, False)
            End If

            Try
                ' The three PParam calls run on every call and have no marker. A failure in one
                ' skips the calls after it and is discarded.
                Call PParam(StringTable.CachedText24477, StringTable.GetString1018, StringTable.CachedText24478, 6, StringTable.GetString840, True)
                Call PParam(StringTable.CachedText24479, StringTable.GetString1018, StringTable.CachedText24480, 6, StringTable.GetString840, True)
                Call PParam(StringTable.CachedText24481, StringTable.GetString1018, StringTable.CachedText24482, 6, StringTable.GetString840, True)
            Catch
            End Try

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25349) Then '序號操作紀錄
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25350, , True, StringTable.A)
                ' This call passes only CNg and StringTable.A, a shorter argument list than the
                ' statements around it.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CNg, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25349, StringTable.A, False)
            End If

            ' Six statements, StringAt25352 through StringAt25357.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25351) Then '序號總表
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25352, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25353, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25354, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25355, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25356, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25357, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25351, StringTable.A, False)
            End If

            ' Five statements, StringAt25359 through StringAt25363.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25358) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25359, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25360, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25361, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25362, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25363, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25358, StringTable.A, False)
            End If

            ' Four statements under marker StringAt25364.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25364) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25365, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25366, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25367, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25368, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25364, StringTable.A, False)
            End If

            '多框表
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25369) Then
                ' Part of a nine-statement block, StringAt25370 through StringAt25378.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25370, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25371, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25372, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25373, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25374, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25375, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25376, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25377, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25378, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25369, StringTable.A, False)
            End If

            ' Two statements under marker StringAt25379.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25379) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25380, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25381, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25379, StringTable.A, False)
            End If

            ' Sends StringAt25383, then repeats StringAt25371 and StringAt25378 from the block
            ' under marker StringAt25369.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25382) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25383, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25371, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25378, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25382, StringTable.A, False)
            End If

            ' One statement, followed by a five-statement block under StringAt25386.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25384) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25385, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25384, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25386) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25387, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25388, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25389, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25390, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25391, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25386, StringTable.A, False)
            End If

            ' Two statements, then a two-statement block under StringAt25395.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25392) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25393, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25394, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25392, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.StringAt25395) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25396, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25397, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.StringAt25395, StringTable.A, False)
            End If

            ' Four statements, CachedString25399 through CachedString25402.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25398) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25399, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25400, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25401, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25402, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25398, StringTable.A, False)
            End If

            ' The only block whose marker check sits inside a Try. A failure is discarded, the
            ' marker stays missing and the statement is tried again next call, while the blocks
            ' after it still run.
            Try
                If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25403) Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25404, , True, StringTable.A)
                    My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25403, StringTable.A, False)
                End If
            Catch
            End Try

            '客戶寄庫入庫、客戶寄庫領用、客戶寄庫領用退回
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25405) Then
                ' Eight statements, CachedString25406 through CachedString25413.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25406, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25407, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25408, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25409, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25410, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25411, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25412, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25413, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25405, StringTable.A, False)
            End If

            ' Six statements, CachedString25415 through CachedString25420.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25414) Then '客戶寄庫
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25415, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25416, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25417, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25418, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25419, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25420, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25414, StringTable.A, False)
            End If

            ' Two statements under marker CachedString25421.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25421) Then '客戶請款單
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25422, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25423, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25421, StringTable.A, False)
            End If

            ' Two four-statement blocks follow, under markers CachedString25424 and
            ' CachedString25429.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25424) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25425, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25426, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25427, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25428, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25424, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25429) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25430, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25431, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25432, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25433, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25429, StringTable.A, False)
            End If

            ' A run of four two-statement blocks, each under its own marker.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25434) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25435, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25436, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25434, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedText24597) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25437, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25438, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedText24597, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25439) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25440, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25441, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25439, StringTable.A, False)
            End If

            ' Fifteen statements, CachedString25443 through CachedString25457.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25442) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25443, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25444, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25445, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25446, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25447, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25448, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25449, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25450, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25451, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25452, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25453, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25454, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25455, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25456, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25457, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25442, StringTable.A, False)
            End If

            ' Four statements, CachedString25459 through CachedString25462.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25458) Then '出貨確認單
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25459, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25460, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25461, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25462, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25458, StringTable.A, False)
            End If

            ' Two statements under marker CachedString25463.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25463) Then '出貨單
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25464, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25465, , True, StringTable.A)
                ' The marker's content is CachedString25466 rather than StringTable.A.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25463, StringTable.CachedString25466, False)
            End If

            ' Two statements, followed by a further run of two-statement and four-statement
            ' blocks.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25467) Then '退貨單
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25468, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25469, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25467, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25470) Then '客戶付款條件
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25471, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25472, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25470, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25473) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25474, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25475, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25473, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25476) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25477, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25478, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25479, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25480, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25476, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25481) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25482, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25483, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25481, StringTable.A, False)
            End If

            ' Runs only when at least one of agje, agjg, agjf or agjh is true. When all are false,
            ' the marker is neither checked nor written, so the block runs on the first call after
            ' one of them becomes true.
            If DataHelpers.agje Or DataHelpers.agjg Or DataHelpers.agjf Or DataHelpers.agjh Then
                If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25484) Then '客戶名稱
                    ' A failure reading rows is discarded, and the marker is still written
                    ' afterwards.
                    Try
                        Dim lsn As String = StringTable.A
                        Dim setcar As OleDbCommand, thisreader3 As OleDbDataReader
                        ' Rows are read from the agpu connection and written back to the main one,
                        ' one row at a time.
                        setcar = New OleDbCommand(StringTable.StringAt24678, DataHelpers.DataConnection.agpu)
                        thisreader3 = setcar.ExecuteReader()

                        Do While thisreader3.Read()
                            Try
                                ' lsn is field qZ with CachedText1528, GetString9136 and
                                ' GetString9137 removed, in that order. It is then placed between
                                ' Rk and CachedText1460, ahead of aQ.
                                lsn = thisreader3(StringTable.qZ).ToString.Replace(StringTable.CachedText1528, StringTable.A).Replace(StringTable.GetString9136, StringTable.A).Replace(StringTable.GetString9137, StringTable.A)
                                ' The per-row Try lets one failed update skip only that row.
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.Rk & lsn & StringTable.CachedText1460 & thisreader3(StringTable.aQ), , True, StringTable.A)
                            Catch
                            End Try
                        Loop
                        setcar.Dispose() : thisreader3.Close()
                    Catch
                    End Try
                    ' Written even when the pass above failed partway through.
                    My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25484, StringTable.A, False)
                End If
            End If

            ' Sixteen statements, CachedString25486 through CachedString25501.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25485) Then '庫存異動
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25486, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25487, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25488, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25489, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25490, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25491, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25492, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25493, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25494, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25495, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25496, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25497, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25498, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25499, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25500, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25501, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25485, StringTable.A, False)
            End If

            ' Four statements, CachedString25503 through CachedString25506.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25502) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25503, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25504, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25505, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25506, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25502, StringTable.A, False)
            End If

            ' Six statements, CachedString25508 through CachedString25513.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25507) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25508, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25509, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25510, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25511, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25512, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25513, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25507, StringTable.A, False)
            End If

            ' Four statements, then a two-statement block under CachedString25519.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25514) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25515, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25516, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25517, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25518, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25514, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25519) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25520, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25521, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25519, StringTable.A, False)
            End If

            ' Two statements, then a four-statement block under CachedString25524.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedText24599) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25522, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25523, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedText24599, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25524) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25525, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25526, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25527, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25528, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25524, StringTable.A, False)
            End If

            ' A sequence of small blocks, each with its own marker, so each batch is retried
            ' separately.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedText24615) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25529, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25530, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedText24615, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25531) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25532, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25533, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25531, StringTable.A, False)
            End If

            ' Two four-statement blocks, under markers CachedString25534 and CachedString25539.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25534) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25535, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25536, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25537, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25538, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25534, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25539) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25540, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25541, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25542, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25543, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25539, StringTable.A, False)
            End If

            ' Two statements, followed by another two-statement block under CachedString25546.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedText24620) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25544, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25545, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedText24620, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25546) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25547, , True, StringTable.A) '抬頭
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25548, , True, StringTable.A) '說明
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25546, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25549) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25550, , True, StringTable.A)
                ' Like the CNg call, this passes only CachedText6155 and StringTable.A after the
                ' connection.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText6155, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25549, StringTable.A, False)
            End If

            ' A run of two-statement and four-statement blocks, each with its own marker, up to
            ' the inventory check below.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25551) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25552, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25553, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25551, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25554) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25555, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25556, , True, StringTable.A) '需求數量
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25554, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25557) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25558, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25559, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25560, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25561, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25557, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25562) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25563, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25564, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25565, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25566, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25562, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25567) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25568, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25569, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25567, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25570) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25571, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25572, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25570, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25573) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25574, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25575, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25573, StringTable.A, False)
            End If

            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25576) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25577, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25578, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25576, StringTable.A, False)
            End If

            ' Builds one eight-piece statement and then sends twenty-three single statements,
            ' CachedString25588 through CachedString25610.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25579) Then '庫存檢查
                Dim lstr As String = StringTable.A
                lstr = StringTable.CachedString25580
                lstr &= StringTable.CachedString25581
                lstr &= StringTable.CachedString25582
                lstr &= StringTable.CachedString25583
                lstr &= StringTable.CachedString25584
                lstr &= StringTable.CachedString25585
                lstr &= StringTable.CachedString25586
                lstr &= StringTable.CachedString25587

                ' The composed statement must go before the single ones, since they follow it in
                ' this block. A failure at any point leaves the marker missing and everything from
                ' the composed statement onward is sent again.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, lstr, , True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25588, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25589, , True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25590, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25591, , True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25592, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25593, , True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25594, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25595, , True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25596, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25597, , True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25598, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25599, , True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25600, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25601, , True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25602, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25603, , True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25604, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25605, , True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25606, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25607, , True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25608, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25609, , True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25610, , True, StringTable.A)

                ' This marker is written with append True and CachedString25611 as content. Since
                ' the block runs only when the file is missing, the append always starts a new
                ' file here.
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25579, StringTable.CachedString25611, True)
            End If

            ' One statement. The marker's content is CachedString25614.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25612) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25613, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25612, StringTable.CachedString25614, False)
            End If

            ' Four statements, CachedString25616 through CachedString25619.
            If Not My.Computer.FileSystem.FileExists(lspath2 & StringTable.CachedString25615) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25616, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25617, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25618, , True, StringTable.A)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString25619, , True, StringTable.A)
                My.Computer.FileSystem.WriteAllText(lspath2 & StringTable.CachedString25615, StringTable.A, False)
            End If

            ' Runs on every call, after all guarded blocks, with StringTable.A as its only other
            ' argument.
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14293, StringTable.A)
        End Sub

    End Class
End Namespace
