' Loads one row of company settings from the database into the shared RecordValues array, the
' Segment fields and IsEnabled. It also rebuilds two default grid layouts, lets a stored layout
' override them, and fills empty or zero settings with fixed defaults or database lookups. The
' other routines use that state or the same DataHelpers connection. ComputeAggregate derives an
' item rate from queried rows. ApplyAdjustment and SaveAdjustedValues change balance columns of
' one record and then call RecalculateStatistics to rewrite its derived amounts.
' ConfigureGridColumns turns a layout list into help-box arrays, and CountDaysBetween counts days
' between two date texts.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace DataEntry
    ''' <summary>
    ''' All members are public module state, so every caller sees the values LoadRecords loaded
    ''' last.
    ''' </summary>
    Module ImportModule

        ''' <summary>
        ''' These are filled from one fixed-width text by LoadRecords, which also holds the layout.
        ''' </summary>
        Public Segment4 As String
        ''' <summary>
        ''' With no settings row, LoadRecords never touches the segments, so they keep the values of
        ''' the previous load, or Nothing before the first one. The same holds when the query itself
        ''' fails. They are cleared and refilled only inside the row branch.
        ''' </summary>
        Public Segment2 As String
        Public Segment3 As String
        Public Segment1 As String
        Public Segment5 As String
        Public Segment6 As String
        Public Segment7 As String
        Public Segment8 As String
        Public Segment9 As String
        Public Segment10 As String
        Public Segment11 As String
        ''' <summary>
        ''' Stays True when there is no settings row.
        ''' </summary>
        Public IsEnabled As Boolean = True

        ''' <summary>
        ''' These are indexes into RecordValues. The numbers 105, 160, 181, 214, 228 and 244 have no
        ''' constant, and their slots are never written here.
        ''' </summary>
        Public Const Setting1 As Object = 1
        ''' <summary>
        ''' The constants are typed Object, so each subscript of RecordValues is converted to an
        ''' Integer at run time under late binding. Any new constant must still stay between 0 and
        ''' MaxSetting.
        ''' </summary>
        Public Const Setting2 As Object = 2
        Public Const Setting3 As Object = 3
        Public Const Setting4 As Object = 4
        Public Const Setting5 As Object = 5
        Public Const Setting6 As Object = 6
        Public Const Setting7 As Object = 7
        Public Const Setting8 As Object = 8
        Public Const Setting9 As Object = 9
        Public Const Setting10 As Object = 10
        Public Const Setting11 As Object = 11
        Public Const Setting12 As Object = 12
        Public Const Setting13 As Object = 13
        Public Const Setting14 As Object = 14
        Public Const Setting15 As Object = 15
        Public Const Setting16 As Object = 16
        Public Const Setting17 As Object = 17
        Public Const Setting18 As Object = 18
        Public Const Setting19 As Object = 19
        Public Const Setting20 As Object = 20
        Public Const Setting21 As Object = 21
        Public Const Setting22 As Object = 22
        Public Const Setting23 As Object = 23
        Public Const Setting24 As Object = 24
        Public Const Setting25 As Object = 25
        Public Const Setting26 As Object = 26
        Public Const Setting27 As Object = 27
        Public Const Setting28 As Object = 28
        Public Const Setting29 As Object = 29
        Public Const Setting30 As Object = 30
        Public Const Setting31 As Object = 31
        Public Const Setting32 As Object = 32
        Public Const Setting33 As Object = 33
        Public Const Setting34 As Object = 34
        Public Const Setting35 As Object = 35
        Public Const Setting36 As Object = 36
        Public Const Setting37 As Object = 37
        Public Const Setting38 As Object = 38
        Public Const Setting39 As Object = 39
        Public Const Setting40 As Object = 40
        Public Const Setting41 As Object = 41
        Public Const Setting42 As Object = 42
        Public Const Setting43 As Object = 43
        Public Const Setting44 As Object = 44
        Public Const Setting45 As Object = 45
        Public Const Setting46 As Object = 46
        Public Const Setting47 As Object = 47
        Public Const Setting48 As Object = 48
        Public Const Setting49 As Object = 49
        Public Const Setting50 As Object = 50
        Public Const Setting51 As Object = 51
        Public Const Setting52 As Object = 52
        Public Const Setting53 As Object = 53
        Public Const Setting54 As Object = 54
        Public Const Setting55 As Object = 55
        Public Const Setting56 As Object = 56
        Public Const Setting57 As Object = 57
        Public Const Setting58 As Object = 58
        Public Const Setting59 As Object = 59
        Public Const Setting60 As Object = 60
        Public Const Setting61 As Object = 61
        Public Const Setting62 As Object = 62
        Public Const Setting63 As Object = 63
        Public Const Setting64 As Object = 64
        Public Const Setting65 As Object = 65
        Public Const Setting66 As Object = 66
        Public Const Setting67 As Object = 67
        Public Const Setting68 As Object = 68
        Public Const Setting69 As Object = 69
        Public Const Setting70 As Object = 70
        Public Const Setting71 As Object = 71
        Public Const Setting72 As Object = 72
        Public Const Setting73 As Object = 73
        Public Const Setting74 As Object = 74
        Public Const Setting75 As Object = 75
        Public Const Setting76 As Object = 76
        Public Const Setting77 As Object = 77
        Public Const Setting78 As Object = 78
        Public Const Setting79 As Object = 79
        Public Const Setting80 As Object = 80
        Public Const Setting81 As Object = 81
        Public Const Setting82 As Object = 82
        Public Const Setting83 As Object = 83
        Public Const Setting84 As Object = 84
        Public Const Setting85 As Object = 85
        Public Const Setting86 As Object = 86
        Public Const Setting87 As Object = 87
        Public Const Setting88 As Object = 88
        Public Const Setting89 As Object = 89
        Public Const Setting90 As Object = 90
        Public Const Setting91 As Object = 91
        Public Const Setting92 As Object = 92
        Public Const Setting93 As Object = 93
        Public Const Setting94 As Object = 94
        Public Const Setting95 As Object = 95
        Public Const Setting96 As Object = 96
        Public Const Setting97 As Object = 97
        Public Const Setting98 As Object = 98
        Public Const Setting99 As Object = 99
        Public Const Setting100 As Object = 100
        Public Const Setting101 As Object = 101
        Public Const Setting102 As Object = 102
        Public Const Setting103 As Object = 103
        Public Const Setting104 As Object = 104
        Public Const Setting106 As Object = 106
        Public Const Setting107 As Object = 107
        Public Const Setting108 As Object = 108
        Public Const Setting109 As Object = 109
        Public Const Setting110 As Object = 110
        Public Const Setting111 As Object = 111
        Public Const Setting112 As Object = 112
        Public Const Setting113 As Object = 113
        Public Const Setting114 As Object = 114
        Public Const Setting115 As Object = 115
        Public Const Setting116 As Object = 116
        Public Const Setting117 As Object = 117
        Public Const Setting118 As Object = 118
        Public Const Setting119 As Object = 119
        Public Const Setting120 As Object = 120
        Public Const Setting121 As Object = 121
        Public Const Setting122 As Object = 122
        Public Const Setting123 As Object = 123
        Public Const Setting124 As Object = 124
        Public Const Setting125 As Object = 125
        Public Const Setting126 As Object = 126
        Public Const Setting127 As Object = 127
        Public Const Setting128 As Object = 128
        Public Const Setting129 As Object = 129
        Public Const Setting130 As Object = 130
        Public Const Setting131 As Object = 131
        Public Const Setting132 As Object = 132
        Public Const Setting133 As Object = 133
        Public Const Setting134 As Object = 134
        Public Const Setting135 As Object = 135
        Public Const Setting136 As Object = 136
        Public Const Setting137 As Object = 137
        Public Const Setting138 As Object = 138
        Public Const Setting139 As Object = 139
        Public Const Setting140 As Object = 140
        Public Const Setting141 As Object = 141
        Public Const Setting142 As Object = 142
        Public Const Setting143 As Object = 143
        Public Const Setting144 As Object = 144
        Public Const Setting145 As Object = 145
        Public Const Setting146 As Object = 146
        Public Const Setting147 As Object = 147
        Public Const Setting148 As Object = 148
        Public Const Setting149 As Object = 149
        Public Const Setting150 As Object = 150
        Public Const Setting151 As Object = 151
        Public Const Setting152 As Object = 152
        Public Const Setting153 As Object = 153
        Public Const Setting154 As Object = 154
        Public Const Setting155 As Object = 155
        Public Const Setting156 As Object = 156
        Public Const Setting157 As Object = 157
        Public Const Setting158 As Object = 158
        Public Const Setting159 As Object = 159
        Public Const Setting161 As Object = 161
        Public Const Setting162 As Object = 162
        Public Const Setting163 As Object = 163
        Public Const Setting164 As Object = 164
        Public Const Setting165 As Object = 165
        Public Const Setting166 As Object = 166
        Public Const Setting167 As Object = 167
        Public Const Setting168 As Object = 168
        Public Const Setting169 As Object = 169
        Public Const Setting170 As Object = 170
        Public Const Setting171 As Object = 171
        Public Const Setting172 As Object = 172
        Public Const Setting173 As Object = 173
        Public Const Setting174 As Object = 174
        Public Const Setting175 As Object = 175
        Public Const Setting176 As Object = 176
        Public Const Setting177 As Object = 177
        Public Const Setting178 As Object = 178
        Public Const Setting179 As Object = 179
        Public Const Setting180 As Object = 180
        Public Const Setting182 As Object = 182
        Public Const Setting183 As Object = 183
        Public Const Setting184 As Object = 184
        Public Const Setting185 As Object = 185
        Public Const Setting186 As Object = 186
        Public Const Setting187 As Object = 187
        Public Const Setting188 As Object = 188
        Public Const Setting189 As Object = 189
        Public Const Setting190 As Object = 190
        Public Const Setting191 As Object = 191
        Public Const Setting192 As Object = 192
        Public Const Setting193 As Object = 193
        Public Const Setting194 As Object = 194
        Public Const Setting195 As Object = 195
        Public Const Setting196 As Object = 196
        Public Const Setting197 As Object = 197
        Public Const Setting198 As Object = 198
        Public Const Setting199 As Object = 199
        Public Const Setting200 As Object = 200
        Public Const Setting201 As Object = 201
        Public Const Setting202 As Object = 202
        Public Const Setting203 As Object = 203
        Public Const Setting204 As Object = 204
        Public Const Setting205 As Object = 205
        Public Const Setting206 As Object = 206
        Public Const Setting207 As Object = 207
        Public Const Setting208 As Object = 208
        Public Const Setting209 As Object = 209
        Public Const Setting210 As Object = 210
        Public Const Setting211 As Object = 211
        Public Const Setting212 As Object = 212
        Public Const Setting213 As Object = 213
        Public Const Setting215 As Object = 215
        Public Const Setting216 As Object = 216
        Public Const Setting217 As Object = 217
        Public Const Setting218 As Object = 218
        Public Const Setting219 As Object = 219
        Public Const Setting220 As Object = 220
        Public Const Setting221 As Object = 221
        Public Const Setting222 As Object = 222
        Public Const Setting223 As Object = 223
        Public Const Setting224 As Object = 224
        Public Const Setting225 As Object = 225
        Public Const Setting226 As Object = 226
        Public Const Setting227 As Object = 227
        Public Const Setting229 As Object = 229
        Public Const Setting230 As Object = 230
        Public Const Setting231 As Object = 231
        Public Const Setting232 As Object = 232
        Public Const Setting233 As Object = 233
        Public Const Setting234 As Object = 234
        Public Const Setting235 As Object = 235
        Public Const Setting236 As Object = 236
        Public Const Setting237 As Object = 237
        Public Const Setting238 As Object = 238
        Public Const Setting239 As Object = 239
        Public Const Setting240 As Object = 240
        Public Const Setting241 As Object = 241
        Public Const Setting242 As Object = 242
        Public Const Setting243 As Object = 243
        Public Const Setting245 As Object = 245
        Public Const Setting246 As Object = 246
        Public Const Setting247 As Object = 247
        Public Const Setting248 As Object = 248
        Public Const Setting249 As Object = 249
        Public Const Setting250 As Object = 250
        Public Const Setting251 As Object = 251
        Public Const Setting252 As Object = 252
        ''' <summary>
        ''' Must equal the highest Setting constant, because RecordValues is sized by it. A larger
        ''' index raises IndexOutOfRangeException.
        ''' </summary>
        Public Const MaxSetting As Object = 252

        ''' <summary>
        ''' Each slot holds a number, text or the raw reader value, depending on the column and on
        ''' whether ToString was applied to it.
        ''' </summary>
        Public RecordValues(MaxSetting) As Object

        ''' <summary>
        ''' These values are far above MaxSetting, so none of them can be used as a RecordValues
        ''' index. Nothing in the LoadRecords flow reads them.
        ''' </summary>
        Public Const Code6001 As Object = 6001
        Public Const Code6002 As Object = 6002
        Public Const Code6003 As Object = 6003
        Public Const Code6004 As Object = 6004
        Public Const Code6005 As Object = 6005
        Public Const Code6006 As Object = 6006
        Public Const Code6007 As Object = 6007
        Public Const Code6008 As Object = 6008
        Public Const Code6009 As Object = 6009
        Public Const Code6100 As Object = 6100
        Public Const Code6101 As Object = 6101
        Public Const Code6102 As Object = 6102
        Public Const Code6103 As Object = 6103
        Public Const Code6104 As Object = 6104
        Public Const Code7001 As Object = 7001
        Public Const Code7002 As Object = 7002
        Public Const Code7003 As Object = 7003
        Public Const Code7004 As Object = 7004

        ''' <summary>
        ''' Each entry is a String array of {field name, 1-based position, visible flag, header,
        ''' width}. LoadRecords rebuilds both lists on every call.
        ''' </summary>
        Public PrimaryRows As New ArrayList
        ''' <summary>
        ''' After LoadRecords, both lists hold exactly ten default rows. A stored layout can only
        ''' update rows that already exist and never adds one, so adding a column to the grid means
        ''' adding a default row here.
        ''' </summary>
        Public SecondaryRows As New ArrayList

        ''' <summary>
        ''' Rebuilds the default column layouts, then loads every company setting into RecordValues
        ''' from the first row of the settings query. When the query returns no row it assigns
        ''' defaults instead. After that, fill-ins replace empty or zero values, and finally two
        ''' texts are read from the settings file. Errors are swallowed throughout, and a setting
        ''' whose read failed keeps Nothing unless a fill-in covers it.
        ''' </summary>
        Public Sub LoadRecords()
            ' Any failure up to the CloseAll call jumps to the outer Catch. That skips every
            ' remaining read and fill-in, and only the settings-file step at the end still runs.
            Try
                ' A new ArrayList is created instead of clearing the old one. A caller that still
                ' holds the previous list object keeps the old rows, and only code that reads
                ' PrimaryRows again sees the new layout.
                PrimaryRows = New ArrayList
                ' Each layout row is {field name, 1-based position, visible flag, header, width},
                ' all as text. A stored layout overwrites elements 1 to 4 and keeps the field
                ' name.
                PrimaryRows.Add(New String() {StringTable.FieldName1(), CStr(1), CStr(True), StringTable.StringValue22064(), CStr(15)})
                ' Row positions start at 1 and follow list order. A stored layout matches its
                ' entries to these rows by list index, not by field name, so reordering these Add
                ' calls changes which row each stored entry updates.
                PrimaryRows.Add(New String() {StringTable.StringAt6581(), CStr(2), CStr(True), StringTable.StringValue22067(), CStr(10)})
                PrimaryRows.Add(New String() {StringTable.FieldName3(), CStr(3), CStr(True), StringTable.Text15970(), CStr(7)})
                PrimaryRows.Add(New String() {StringTable.GetString4094(), CStr(4), CStr(True), StringTable.DecodedText3407(), CStr(5)})
                PrimaryRows.Add(New String() {StringTable.GetStringSlot2474(), CStr(5), CStr(True), StringTable.GetCachedString11243(), CStr(5)})
                PrimaryRows.Add(New String() {StringTable.FieldName6(), CStr(6), CStr(True), StringTable.FieldName8(), CStr(10)})
                PrimaryRows.Add(New String() {StringTable.FieldName7(), CStr(7), CStr(True), StringTable.FieldName7(), CStr(20)})
                ' The last three primary rows have a width of 1. ConfigureGridColumns multiplies
                ' this by 10 and by DataHelpers.WidthScale, so with a scale of 1.0 each becomes a
                ' width of 10.
                PrimaryRows.Add(New String() {StringTable.FieldName8(), CStr(8), CStr(True), StringTable.FieldName8(), CStr(1)})
                PrimaryRows.Add(New String() {StringTable.FieldName9(), CStr(9), CStr(True), StringTable.FieldName9(), CStr(1)})
                PrimaryRows.Add(New String() {StringTable.FieldName10(), CStr(10), CStr(True), StringTable.FieldName10(), CStr(1)})
                SecondaryRows = New ArrayList
                ' The secondary defaults use the same five-element shape. Their widths of 15, 8,
                ' 6, 8 and 10 become 150, 80, 60, 80 and 100 at a WidthScale of 1.0.
                SecondaryRows.Add(New String() {StringTable.SecondaryField1(), CStr(1), CStr(True), StringTable.DecodedText3342(), CStr(15)})
                SecondaryRows.Add(New String() {StringTable.SecondaryField2(), CStr(2), CStr(True), StringTable.FieldName8(), CStr(8)})
                SecondaryRows.Add(New String() {StringTable.GetString972(), CStr(3), CStr(True), StringTable.SecondaryHeader3(), CStr(6)})
                SecondaryRows.Add(New String() {StringTable.SecondaryField4(), CStr(4), CStr(True), StringTable.SecondaryHeader4(), CStr(8)})
                SecondaryRows.Add(New String() {StringTable.SecondaryField5(), CStr(5), CStr(True), StringTable.SecondaryHeader5(), CStr(10)})
                ' Position 0 with a False flag keeps these rows out of the grid until a stored
                ' layout gives them a position.
                SecondaryRows.Add(New String() {StringTable.StringEntry11021(), CStr(0), CStr(False), StringTable.SecondaryHeader6(), CStr(10)})
                SecondaryRows.Add(New String() {StringTable.GetStringSlot2417(), CStr(0), CStr(False), StringTable.SecondaryHeader7(), CStr(10)})
                SecondaryRows.Add(New String() {StringTable.LazyString2291(), CStr(0), CStr(False), StringTable.StringValue22023(), CStr(10)})
                ' The two rows after the hidden ones use positions 9 and 10. The default secondary
                ' layout therefore shows positions 1 to 5, 9 and 10, and ConfigureGridColumns sees
                ' positions 6 to 8 as empty entries to squeeze out.
                SecondaryRows.Add(New String() {StringTable.FieldName8(), CStr(9), CStr(True), StringTable.GetString1035(), CStr(1)})
                SecondaryRows.Add(New String() {StringTable.FieldName10(), CStr(10), CStr(True), StringTable.FieldName10(), CStr(1)})
                ' ReDim empties every slot on each call, so no value from an earlier load
                ' survives.
                ReDim RecordValues(MaxSetting)
                ' The command and reader are stored in the shared DataHelpers.Db fields.
                ' ComputeAggregate overwrites the same two fields, so the two methods must not
                ' overlap.
                DataHelpers.Db.command = New OleDbCommand(StringTable.GetString22669(), DataHelpers.Db.connectionString)
                ' If ExecuteReader raises, RecordValues stays fully emptied by the ReDim above. No
                ' default or fill-in runs, and only the settings-file step executes.
                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader()
                ' Only the first row of the query is used.
                DataHelpers.Db.reader.Read()
                Dim parts() As String
                Dim primaryTexts() As String
                Dim i As Integer
                Dim secondaryTexts() As String
                Dim j As Integer
                ' Calling Read before testing HasRows does not change the result. When HasRows is
                ' True, the reader is already positioned on the first row for every column read
                ' below.
                If DataHelpers.Db.reader.HasRows Then
                    Try
                        ' The reads in this outer Try that are not in a Try of their own are
                        ' unguarded. The first one that fails skips every read after it in this
                        ' block, including the grouped ones, while the blocks after it still run.
                        RecordValues(Setting1) = DataHelpers.Db.reader(StringTable.GetString22670())
                        ' A read without ToString stores whatever object the reader returns, such
                        ' as a number, text or DBNull.Value for a null column. The type held in
                        ' RecordValues therefore follows the database column.
                        RecordValues(Setting2) = DataHelpers.Db.reader(StringTable.GetString22671())
                        RecordValues(Setting3) = DataHelpers.Db.reader(StringTable.GetString22672())
                        RecordValues(Setting4) = DataHelpers.Db.reader(StringTable.GetString3826())
                        RecordValues(Setting5) = DataHelpers.Db.reader(StringTable.GetString22673())
                        RecordValues(Setting6) = DataHelpers.Db.reader(StringTable.GetString22674())
                        RecordValues(Setting7) = DataHelpers.Db.reader(StringTable.GetString22675())
                        RecordValues(Setting8) = DataHelpers.Db.reader(StringTable.GetString22676())
                        RecordValues(Setting9) = DataHelpers.Db.reader(StringTable.GetString22677())
                        RecordValues(Setting10) = DataHelpers.Db.reader(StringTable.GetString22678())
                        RecordValues(Setting11) = DataHelpers.Db.reader(StringTable.GetString22679())
                        ' DBNull.Value.ToString() gives empty text. A null column read with
                        ' ToString is therefore stored as an empty string, which the fill-ins can
                        ' recognise.
                        RecordValues(Setting12) = DataHelpers.Db.reader(StringTable.GetString22680()).ToString()
                        ' Val gives 0 for empty or non-numeric text instead of raising.
                        RecordValues(Setting13) = Val(DataHelpers.Db.reader(StringTable.GetString22681()).ToString())
                        RecordValues(Setting14) = DataHelpers.Db.reader(StringTable.GetString13480())
                        RecordValues(Setting15) = DataHelpers.Db.reader(StringTable.GetString22682())
                        RecordValues(Setting16) = DataHelpers.Db.reader(StringTable.GetString5815())
                        RecordValues(Setting17) = DataHelpers.Db.reader(StringTable.StringAt6480())
                        RecordValues(Setting18) = DataHelpers.Db.reader(StringTable.GetString22683())
                        RecordValues(Setting19) = DataHelpers.Db.reader(StringTable.GetString22684())
                        RecordValues(Setting20) = DataHelpers.Db.reader(StringTable.GetString22685())
                        RecordValues(Setting21) = DataHelpers.Db.reader(StringTable.GetString22686())
                        RecordValues(Setting22) = DataHelpers.Db.reader(StringTable.GetString22687())
                        RecordValues(Setting23) = DataHelpers.Db.reader(StringTable.GetString22688())
                        RecordValues(Setting24) = DataHelpers.Db.reader(StringTable.GetString22689())
                        RecordValues(Setting25) = DataHelpers.Db.reader(StringTable.GetString22690())
                        RecordValues(Setting26) = DataHelpers.Db.reader(StringTable.GetString22691())
                        ' Setting27 is stored as text, while the no-row branch gives it
                        ' GetString1102. Code reading it should compare it as text.
                        RecordValues(Setting27) = DataHelpers.Db.reader(StringTable.GetString22692()).ToString()
                        ' The statement order, not the setting number, decides what a failure
                        ' skips. If the read of Setting30 fails, Setting28 and Setting29 stay
                        ' unassigned even though their numbers are lower.
                        RecordValues(Setting30) = DataHelpers.Db.reader(StringTable.GetString22693())
                        RecordValues(Setting28) = DataHelpers.Db.reader(StringTable.GetString22694())
                        RecordValues(Setting29) = DataHelpers.Db.reader(StringTable.GetString22695())
                        RecordValues(Setting34) = DataHelpers.Db.reader(StringTable.GetString22696())
                        RecordValues(Setting32) = DataHelpers.Db.reader(StringTable.GetString22697())
                        RecordValues(Setting33) = DataHelpers.Db.reader(StringTable.GetString22698())
                        RecordValues(Setting31) = DataHelpers.Db.reader(StringTable.GetString22699())
                        RecordValues(Setting35) = DataHelpers.Db.reader(StringTable.GetString22700())
                        RecordValues(Setting36) = DataHelpers.Db.reader(StringTable.GetString22701())
                        RecordValues(Setting37) = DataHelpers.Db.reader(StringTable.GetString22702())
                        RecordValues(Setting38) = DataHelpers.Db.reader(StringTable.DecodedText3294())
                        RecordValues(Setting39) = DataHelpers.Db.reader(StringTable.GetString22703())
                        RecordValues(Setting40) = DataHelpers.Db.reader(StringTable.GetString22704())
                        RecordValues(Setting41) = DataHelpers.Db.reader(StringTable.GetString22705())
                        RecordValues(Setting45) = DataHelpers.Db.reader(StringTable.GetString22706())
                        RecordValues(Setting46) = DataHelpers.Db.reader(StringTable.GetString22707())
                        RecordValues(Setting47) = DataHelpers.Db.reader(StringTable.GetString22708())
                        RecordValues(Setting48) = DataHelpers.Db.reader(StringTable.GetString22709())
                        RecordValues(Setting44) = DataHelpers.Db.reader(StringTable.GetString22710())
                        RecordValues(Setting42) = DataHelpers.Db.reader(StringTable.GetString22711())
                        RecordValues(Setting43) = DataHelpers.Db.reader(StringTable.GetString22712())
                        RecordValues(Setting49) = DataHelpers.Db.reader(StringTable.GetString22713())
                        RecordValues(Setting50) = DataHelpers.Db.reader(StringTable.GetString22714())
                        RecordValues(Setting56) = DataHelpers.Db.reader(StringTable.GetString22715())
                        RecordValues(Setting51) = DataHelpers.Db.reader(StringTable.GetString22716())
                        RecordValues(Setting52) = DataHelpers.Db.reader(StringTable.GetString22717())
                        RecordValues(Setting53) = DataHelpers.Db.reader(StringTable.GetString22718())
                        RecordValues(Setting54) = DataHelpers.Db.reader(StringTable.GetString22719())
                        RecordValues(Setting55) = DataHelpers.Db.reader(StringTable.GetString22720())
                        RecordValues(Setting57) = DataHelpers.Db.reader(StringTable.GetString22721())
                        RecordValues(Setting58) = DataHelpers.Db.reader(StringTable.GetString22722())
                        RecordValues(Setting59) = DataHelpers.Db.reader(StringTable.GetString22723())
                        RecordValues(Setting60) = DataHelpers.Db.reader(StringTable.GetString22724())
                        RecordValues(Setting61) = DataHelpers.Db.reader(StringTable.GetString22725())
                        RecordValues(Setting62) = DataHelpers.Db.reader(StringTable.GetString22726())
                        Try
                            RecordValues(Setting63) = DataHelpers.Db.reader(StringTable.GetString22727())
                        Catch ex As Exception
                            ' A missing column falls back to 35, the same value used when there is
                            ' no row.
                            RecordValues(Setting63) = 35
                        End Try
                        ' Setting64 to Setting74 are unguarded again. A missing column among them
                        ' ends the outer block before the separately guarded read of Setting76.
                        RecordValues(Setting64) = DataHelpers.Db.reader(StringTable.GetString22728())
                        RecordValues(Setting65) = DataHelpers.Db.reader(StringTable.GetString22729())
                        RecordValues(Setting66) = DataHelpers.Db.reader(StringTable.GetString22730())
                        RecordValues(Setting67) = DataHelpers.Db.reader(StringTable.GetString22731())
                        RecordValues(Setting68) = DataHelpers.Db.reader(StringTable.GetString22732())
                        RecordValues(Setting69) = DataHelpers.Db.reader(StringTable.GetString22733())
                        RecordValues(Setting70) = DataHelpers.Db.reader(StringTable.GetString22734())
                        RecordValues(Setting71) = DataHelpers.Db.reader(StringTable.GetString22735())
                        RecordValues(Setting72) = DataHelpers.Db.reader(StringTable.GetString22736())
                        RecordValues(Setting73) = DataHelpers.Db.reader(StringTable.GetString22737())
                        RecordValues(Setting74) = DataHelpers.Db.reader(StringTable.GetString22738())
                        ' This read has its own Try, so a table without this column still loads
                        ' the rest.
                        Try
                            RecordValues(Setting76) = DataHelpers.Db.reader(StringTable.GetString22739())
                        Catch ex As Exception
                        End Try
                        ' Within a grouped Try, the first failing read leaves that setting and the
                        ' rest of the group unassigned.
                        Try
                            RecordValues(Setting77) = DataHelpers.Db.reader(StringTable.GetString22740())
                            RecordValues(Setting78) = DataHelpers.Db.reader(StringTable.LocalizedText7612())
                            RecordValues(Setting79) = DataHelpers.Db.reader(StringTable.GetString22741())
                            RecordValues(Setting80) = DataHelpers.Db.reader(StringTable.GetString22742())
                            RecordValues(Setting81) = DataHelpers.Db.reader(StringTable.GetString22743())
                            RecordValues(Setting82) = DataHelpers.Db.reader(StringTable.GetString22744())
                            RecordValues(Setting83) = DataHelpers.Db.reader(StringTable.GetCachedString7824())
                            RecordValues(Setting84) = DataHelpers.Db.reader(StringTable.GetString22745())
                            RecordValues(Setting85) = DataHelpers.Db.reader(StringTable.GetString22746())
                            RecordValues(Setting86) = DataHelpers.Db.reader(StringTable.GetString22747())
                            RecordValues(Setting87) = DataHelpers.Db.reader(StringTable.GetString22748())
                            RecordValues(Setting88) = DataHelpers.Db.reader(StringTable.GetString22749())
                            RecordValues(Setting89) = DataHelpers.Db.reader(StringTable.GetString22750())
                            ' Setting75 is read near the end of its group. A failure in any
                            ' earlier read of the group leaves it Nothing, and no fill-in assigns
                            ' it later.
                            RecordValues(Setting75) = DataHelpers.Db.reader(StringTable.GetString22751())
                            RecordValues(Setting91) = DataHelpers.Db.reader(StringTable.GetString22752())
                            RecordValues(Setting90) = DataHelpers.Db.reader(StringTable.StringEntry11069())
                            RecordValues(Setting94) = DataHelpers.Db.reader(StringTable.GetString22753()).ToString().Trim()
                            RecordValues(Setting92) = DataHelpers.Db.reader(StringTable.GetString22754())
                            RecordValues(Setting93) = DataHelpers.Db.reader(StringTable.GetString22755())
                        Catch ex As Exception
                        End Try
                        ' Setting95 has its own Try, so a failure here does not stop the unguarded
                        ' reads from Setting96 onward. If the read fails, Setting95 is still
                        ' covered by the fill-in that replaces empty text with GetString22757.
                        Try
                            ' An empty value falls back to GetString22757. This is the only read
                            ' here that reports its failure in a message box.
                            RecordValues(Setting95) = IIf(DataHelpers.Db.reader(StringTable.GetString22756()).ToString().Trim() = StringTable.EmptyText(), StringTable.GetString22757(), DataHelpers.Db.reader(StringTable.GetString22756()).ToString())
                        Catch ex As Exception
                            ' Err.Description holds the message of the exception just caught. The
                            ' load continues with the next read once the box is closed.
                            MsgBox(Err.Description)
                        End Try
                        ' From Setting96 to Setting106 the reads are unguarded again.
                        ' ToString().Trim() turns a null column into empty text instead of
                        ' raising, so here it is mainly a missing column that stops the block.
                        RecordValues(Setting96) = DataHelpers.Db.reader(StringTable.GetString22758()).ToString().Trim()
                        RecordValues(Setting97) = DataHelpers.Db.reader(StringTable.GetString22759()).ToString().Trim()
                        ' Setting98 to Setting103 are stored untrimmed. Only an exactly empty
                        ' Setting100, Setting101 or Setting102 is replaced by the fill-ins, so a
                        ' value of spaces survives.
                        RecordValues(Setting102) = DataHelpers.Db.reader(StringTable.GetString22760()).ToString()
                        RecordValues(Setting100) = DataHelpers.Db.reader(StringTable.GetString22761()).ToString()
                        RecordValues(Setting101) = DataHelpers.Db.reader(StringTable.GetString22762()).ToString()
                        RecordValues(Setting98) = DataHelpers.Db.reader(StringTable.GetString22763()).ToString()
                        RecordValues(Setting99) = DataHelpers.Db.reader(StringTable.GetString22764()).ToString()
                        RecordValues(Setting103) = DataHelpers.Db.reader(StringTable.GetString22765()).ToString()
                        RecordValues(Setting104) = DataHelpers.Db.reader(StringTable.GetString22766())
                        RecordValues(Setting108) = DataHelpers.Db.reader(StringTable.GetString22767())
                        RecordValues(Setting109) = DataHelpers.Db.reader(StringTable.GetString22768()).ToString().Trim()
                        RecordValues(Setting110) = DataHelpers.Db.reader(StringTable.GetString22769()).ToString()
                        RecordValues(Setting111) = DataHelpers.Db.reader(StringTable.GetString22770()).ToString()
                        ' Setting107 holds the number Val returns. Text such as 12abc gives 12,
                        ' and empty text gives 0, so the setting is always numeric when this line
                        ' succeeds.
                        RecordValues(Setting107) = Val(DataHelpers.Db.reader(StringTable.GetString22771()).ToString())
                        ' Setting106 keeps the raw reader value. If that value is 0, the first
                        ' fill-in block replaces it with a DataHelpers.ReadValue lookup.
                        RecordValues(Setting106) = DataHelpers.Db.reader(StringTable.GetString22772())
                        Try
                            ' If the read of Setting113 fails, Setting112 is not read at all,
                            ' because both are in one Try.
                            RecordValues(Setting113) = Val(DataHelpers.Db.reader(StringTable.CachedStringAt19114()).ToString())
                            RecordValues(Setting112) = DataHelpers.Db.reader(StringTable.CachedStringAt19115()).ToString()
                        Catch ex As Exception
                        End Try
                        Try
                            ' This group also sets IsEnabled partway through. If any read before
                            ' it in the group fails, IsEnabled keeps whatever value the previous
                            ' load or its initialiser left, instead of being recalculated.
                            RecordValues(Setting114) = DataHelpers.Db.reader(StringTable.GetString22773()).ToString().Trim()
                            RecordValues(Setting115) = DataHelpers.Db.reader(StringTable.GetString22774()).ToString().Trim()
                            RecordValues(Setting116) = DataHelpers.Db.reader(StringTable.GetString22775()).ToString().Trim()
                            RecordValues(Setting117) = DataHelpers.Db.reader(StringTable.GetString22776()).ToString().Trim()
                            RecordValues(Setting120) = DataHelpers.Db.reader(StringTable.GetString22777()).ToString().Trim()
                            RecordValues(Setting118) = DataHelpers.Db.reader(StringTable.GetString22778()).ToString().Trim()
                            RecordValues(Setting119) = DataHelpers.Db.reader(StringTable.GetString22779()).ToString().Trim()
                            RecordValues(Setting123) = DataHelpers.Db.reader(StringTable.GetString22780()).ToString().Trim()
                            RecordValues(Setting124) = DataHelpers.Db.reader(StringTable.LocalizedText7659())
                            ' Setting125 is stored as untrimmed text, while Setting124 above keeps
                            ' the raw reader value. In the no-row branch, Setting124 is the number
                            ' 0.
                            RecordValues(Setting125) = DataHelpers.Db.reader(StringTable.GetString22781()).ToString()
                            ' IsEnabled is True only when the stored text equals GetString1018;
                            ' any other text gives False.
                            IsEnabled = CBool(IIf(DataHelpers.Db.reader(StringTable.GetString22782()).ToString() = StringTable.GetString1018(), True, False))
                            RecordValues(Setting126) = DataHelpers.Db.reader(StringTable.GetString22783())
                            RecordValues(Setting127) = DataHelpers.Db.reader(StringTable.GetString22784()).ToString()
                            RecordValues(Setting128) = DataHelpers.Db.reader(StringTable.GetString22785()).ToString().Trim()
                            RecordValues(Setting129) = DataHelpers.Db.reader(StringTable.GetString22786()).ToString().Trim()
                            RecordValues(Setting132) = DataHelpers.Db.reader(StringTable.GetString22787()).ToString().Trim()
                            RecordValues(Setting131) = DataHelpers.Db.reader(StringTable.GetString22788()).ToString().Trim()
                            RecordValues(Setting130) = DataHelpers.Db.reader(StringTable.GetString22789()).ToString().Trim()
                            RecordValues(Setting133) = DataHelpers.Db.reader(StringTable.StringAt7291()).ToString().Trim()
                            RecordValues(Setting134) = DataHelpers.Db.reader(StringTable.StringAt7292()).ToString().Trim()
                            RecordValues(Setting135) = DataHelpers.Db.reader(StringTable.StringAt7293()).ToString().Trim()
                            RecordValues(Setting136) = DataHelpers.Db.reader(StringTable.StringAt7294()).ToString().Trim()
                            RecordValues(Setting137) = DataHelpers.Db.reader(StringTable.StringAt7295()).ToString().Trim()
                            RecordValues(Setting138) = DataHelpers.Db.reader(StringTable.StringAt7296()).ToString().Trim()
                            RecordValues(Setting139) = DataHelpers.Db.reader(StringTable.StringAt7297()).ToString().Trim()
                            RecordValues(Setting140) = DataHelpers.Db.reader(StringTable.StringAt7298()).ToString().Trim()
                            RecordValues(Setting141) = DataHelpers.Db.reader(StringTable.StringAt7299()).ToString().Trim()
                            RecordValues(Setting142) = DataHelpers.Db.reader(StringTable.StringAt7300()).ToString().Trim()
                        Catch ex As Exception
                        End Try
                        Try
                            ' Setting157 to Setting159 form their own group. An empty Setting157
                            ' or Setting158 is replaced later by the fill-ins, but Setting159 has
                            ' no fill-in and can stay empty.
                            RecordValues(Setting157) = DataHelpers.Db.reader(StringTable.GetString22790()).ToString().Trim()
                            RecordValues(Setting158) = DataHelpers.Db.reader(StringTable.GetString22791()).ToString().Trim()
                            RecordValues(Setting159) = DataHelpers.Db.reader(StringTable.GetString22792()).ToString().Trim()
                        Catch ex As Exception
                        End Try
                        Try
                            ' The no-row branch sets none of Setting133 to Setting156, and no
                            ' fill-in covers them. Without a settings row they all stay Nothing.
                            RecordValues(Setting143) = DataHelpers.Db.reader(StringTable.GetCachedString7819()).ToString().Trim()
                            RecordValues(Setting144) = DataHelpers.Db.reader(StringTable.GetCachedString7820()).ToString().Trim()
                            RecordValues(Setting145) = DataHelpers.Db.reader(StringTable.GetCachedString7843()).ToString().Trim()
                            RecordValues(Setting146) = DataHelpers.Db.reader(StringTable.GetCachedString7844()).ToString().Trim()
                            RecordValues(Setting147) = DataHelpers.Db.reader(StringTable.GetCachedString7845()).ToString().Trim()
                            RecordValues(Setting148) = DataHelpers.Db.reader(StringTable.GetCachedString7846()).ToString().Trim()
                            RecordValues(Setting149) = DataHelpers.Db.reader(StringTable.GetCachedString7847()).ToString().Trim()
                            RecordValues(Setting150) = DataHelpers.Db.reader(StringTable.GetCachedString7848()).ToString().Trim()
                            RecordValues(Setting151) = DataHelpers.Db.reader(StringTable.GetCachedString7849()).ToString().Trim()
                            RecordValues(Setting152) = DataHelpers.Db.reader(StringTable.GetCachedString7850()).ToString().Trim()
                            RecordValues(Setting153) = DataHelpers.Db.reader(StringTable.GetCachedString7851()).ToString().Trim()
                            RecordValues(Setting154) = DataHelpers.Db.reader(StringTable.GetCachedString7852()).ToString().Trim()
                            RecordValues(Setting155) = DataHelpers.Db.reader(StringTable.StringAt7105()).ToString().Trim()
                            RecordValues(Setting156) = DataHelpers.Db.reader(StringTable.StringAt7108()).ToString().Trim()
                        Catch ex As Exception
                        End Try
                        Try
                            ' Setting165 keeps the raw reader value, while its neighbours are
                            ' trimmed text. Only Setting163 and Setting169 of this group have
                            ' fill-ins.
                            RecordValues(Setting161) = DataHelpers.Db.reader(StringTable.GetString22793()).ToString().Trim()
                            RecordValues(Setting162) = DataHelpers.Db.reader(StringTable.GetString22794()).ToString().Trim()
                            RecordValues(Setting163) = DataHelpers.Db.reader(StringTable.GetString22795()).ToString().Trim()
                            RecordValues(Setting165) = DataHelpers.Db.reader(StringTable.GetString22796())
                            RecordValues(Setting169) = DataHelpers.Db.reader(StringTable.StringAt6520()).ToString().Trim()
                        Catch ex As Exception
                        End Try
                        Try
                            ' Setting166, Setting167, Setting168 and Setting174 keep raw reader
                            ' values, while Setting170 to Setting173 are stored as text. Empty
                            ' text in Setting166 becomes the number 0 in the fill-ins.
                            RecordValues(Setting166) = DataHelpers.Db.reader(StringTable.GetString22797())
                            RecordValues(Setting170) = DataHelpers.Db.reader(StringTable.GetString22798()).ToString()
                            RecordValues(Setting171) = DataHelpers.Db.reader(StringTable.GetString22799()).ToString()
                            RecordValues(Setting172) = DataHelpers.Db.reader(StringTable.GetString22800()).ToString()
                            RecordValues(Setting173) = DataHelpers.Db.reader(StringTable.GetString22801()).ToString()
                            RecordValues(Setting167) = DataHelpers.Db.reader(StringTable.GetString22802())
                            RecordValues(Setting168) = DataHelpers.Db.reader(StringTable.GetString22803())
                            RecordValues(Setting174) = DataHelpers.Db.reader(StringTable.GetString22804())
                        Catch ex As Exception
                        End Try
                        Try
                            ' In the no-row branch Setting182 is the number 0, while this read
                            ' stores trimmed text. Code using it can receive either type.
                            RecordValues(Setting182) = DataHelpers.Db.reader(StringTable.GetString22805()).ToString().Trim()
                        Catch ex As Exception
                        End Try
                        Try
                            ' Of this group, only Setting183, Setting184 and Setting185 have
                            ' fill-ins. Setting164 and Setting177 to Setting180 keep empty text
                            ' when the columns are empty.
                            RecordValues(Setting164) = DataHelpers.Db.reader(StringTable.GetString22806()).ToString().Trim()
                            RecordValues(Setting177) = DataHelpers.Db.reader(StringTable.GetString22807()).ToString().Trim()
                            RecordValues(Setting178) = DataHelpers.Db.reader(StringTable.GetString22808()).ToString().Trim()
                            RecordValues(Setting179) = DataHelpers.Db.reader(StringTable.GetString22809()).ToString().Trim()
                            RecordValues(Setting180) = DataHelpers.Db.reader(StringTable.GetString22810()).ToString().Trim()
                            RecordValues(Setting183) = DataHelpers.Db.reader(StringTable.GetString22811()).ToString().Trim()
                            RecordValues(Setting184) = DataHelpers.Db.reader(StringTable.GetString22812()).ToString().Trim()
                            RecordValues(Setting185) = DataHelpers.Db.reader(StringTable.GetString22813()).ToString().Trim()
                            RecordValues(Setting186) = DataHelpers.Db.reader(StringTable.StringAt7186()).ToString().Trim()
                        Catch ex As Exception
                        End Try
                        Try
                            ' Setting176 is read before Setting175, so a failure on Setting176
                            ' leaves Setting175 unassigned.
                            RecordValues(Setting176) = DataHelpers.Db.reader(StringTable.GetString22814()).ToString()
                            RecordValues(Setting175) = DataHelpers.Db.reader(StringTable.GetString22815()).ToString()
                        Catch ex As Exception
                        End Try
                        Try
                            ' An empty Setting188 is later replaced by StringAt22887, the same
                            ' text the no-row branch uses, so both paths end with the same
                            ' fallback.
                            RecordValues(Setting187) = DataHelpers.Db.reader(StringTable.GetString22816()).ToString().Trim()
                            RecordValues(Setting188) = DataHelpers.Db.reader(StringTable.GetString22817()).ToString().Trim()
                        Catch ex As Exception
                        End Try
                        Try
                            ' The next five reads each stand alone. Any of these columns can be
                            ' missing without affecting the others or the blocks after them.
                            RecordValues(Setting205) = DataHelpers.Db.reader(StringTable.GetString22818()).ToString().Trim()
                        Catch ex As Exception
                        End Try
                        Try
                            RecordValues(Setting207) = DataHelpers.Db.reader(StringTable.GetString22819()).ToString().Trim()
                        Catch ex As Exception
                        End Try
                        Try
                            RecordValues(Setting206) = DataHelpers.Db.reader(StringTable.CachedString5452()).ToString().Trim()
                        Catch ex As Exception
                        End Try
                        Try
                            RecordValues(Setting220) = DataHelpers.Db.reader(StringTable.GetString22820()).ToString().Trim()
                        Catch ex As Exception
                        End Try
                        Try
                            ' Whatever is read here is overwritten with GetString1018 by the last
                            ' fill-in block whenever that block reaches its end. The column value
                            ' therefore rarely survives the load.
                            RecordValues(Setting252) = DataHelpers.Db.reader(StringTable.GetString22821()).ToString().Trim()
                        Catch ex As Exception
                        End Try
                    Catch ex As Exception
                    End Try
                    Try
                        ' The default is assigned first, so it stays when the column is missing or
                        ' empty.
                        RecordValues(Setting227) = StringTable.GetCachedString7982()
                        ' The column is read a second time for the assignment, and the test uses
                        ' the trimmed value. A stored value of spaces only therefore keeps the
                        ' default.
                        If DataHelpers.Db.reader(StringTable.GetString22822()).ToString().Trim() <> StringTable.EmptyText() Then RecordValues(Setting227) = DataHelpers.Db.reader(StringTable.GetString22822()).ToString().Trim()
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting121 is kept as untrimmed text. If reading it raises, the Catch
                        ' skips the layout step and the default PrimaryRows stay in place.
                        RecordValues(Setting121) = DataHelpers.Db.reader(StringTable.GetString22823()).ToString()
                        ' A stored layout is applied only when Setting121 equals GetString1018 and
                        ' the layout text is not empty. Otherwise the default rows built above
                        ' stay as they are.
                        If RecordValues(Setting121) = StringTable.GetString1018() AndAlso DataHelpers.Db.reader(StringTable.GetString22824()).ToString().Trim() <> StringTable.EmptyText() Then
                            ' The text holds one entry per layout row, in row order, split by
                            ' CachedText1528; entry i updates PrimaryRows(i).
                            primaryTexts = Split(DataHelpers.Db.reader(StringTable.GetString22824()).ToString().Trim(), StringTable.CachedText1528())
                            ' The loop runs once per split entry. If the text splits into three
                            ' entries, only PrimaryRows(0) to PrimaryRows(2) change and the other
                            ' seven rows keep their defaults.
                            For i = 0 To primaryTexts.Length - 1
                                Try
                                    ' An entry that splits into five parts uses parts 2, 3 and 4
                                    ' as position, header and width. An entry of exactly three
                                    ' parts uses all of them.
                                    parts = Split(primaryTexts(i), StringTable.LazyString1978())
                                    ' Fields are taken from the end of each entry: position,
                                    ' header and width are the last three, and any leading fields
                                    ' are ignored. An entry with fewer than three fields, or an
                                    ' entry beyond the last row, fails on its own and leaves that
                                    ' row unchanged.
                                    PrimaryRows(i)(1) = parts(parts.Length - 3)
                                    ' A row is visible only when its stored position is above 0.
                                    ' The Boolean is kept in its text form, because the row is a
                                    ' String array.
                                    PrimaryRows(i)(2) = IIf(Val(PrimaryRows(i)(1)) > 0, True, False)
                                    ' Header and width are copied as the stored text.
                                    ' ConfigureGridColumns later converts the position and the
                                    ' width to Integer when it builds the grid arrays.
                                    PrimaryRows(i)(3) = parts(parts.Length - 2)
                                    PrimaryRows(i)(4) = parts(parts.Length - 1)
                                Catch ex As Exception
                                End Try
                            Next
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting204 has no default in the no-row branch and no fill-in, so
                        ' without a row it stays Nothing.
                        RecordValues(Setting204) = DataHelpers.Db.reader(StringTable.GetString22825()).ToString().Trim()
                    Catch ex As Exception
                    End Try
                    Try
                        ' All segments are cleared first, so a short or empty stored value leaves
                        ' no text behind from an earlier load.
                        Segment1 = StringTable.EmptyText()
                        Segment2 = StringTable.EmptyText()
                        Segment3 = StringTable.EmptyText()
                        Segment4 = StringTable.EmptyText()
                        Segment5 = StringTable.EmptyText()
                        Segment8 = StringTable.EmptyText()
                        Segment6 = StringTable.EmptyText()
                        Segment7 = StringTable.EmptyText()
                        Segment11 = StringTable.EmptyText()
                        Segment10 = StringTable.EmptyText()
                        Segment9 = StringTable.EmptyText()
                        ' Every segment reads the column again. Because the test uses the trimmed
                        ' value, a stored value of spaces only leaves all segments empty.
                        If DataHelpers.Db.reader(StringTable.GetString22826()).ToString().Trim() <> StringTable.EmptyText() Then
                            ' The stored value is a fixed-width text read by 1-based position:
                            ' characters 1-10, 11-20 and 21-30. Mid returns a shorter or empty
                            ' string past the end, so a short value does not raise.
                            Segment1 = Mid(DataHelpers.Db.reader(StringTable.GetString22826()).ToString(), 1, 10).Trim()
                            ' For example, a 25-character value puts characters 1 to 10 into
                            ' Segment1 and 11 to 20 into Segment2. Segment3 gets 21 to 25, and
                            ' Segment4 gets empty text.
                            Segment2 = Mid(DataHelpers.Db.reader(StringTable.GetString22826()).ToString(), 11, 10).Trim()
                            Segment3 = Mid(DataHelpers.Db.reader(StringTable.GetString22826()).ToString(), 21, 10).Trim()
                            ' A trimmed value longer than 100 characters is read as the long
                            ' layout: 31-80, 100-179, 180-219, 220-249, 250-264, 265-274, 275-284
                            ' and 285-294. The segments are listed in the order they appear in the
                            ' text, not in the order of their numbers.
                            If DataHelpers.Db.reader(StringTable.GetString22826()).ToString().Trim().Length > 100 Then
                                ' The length test uses the trimmed text, but every Mid reads the
                                ' untrimmed text, so leading spaces shift every position.
                                ' Characters 81 to 99 go into no segment in the long layout.
                                Segment4 = Mid(DataHelpers.Db.reader(StringTable.GetString22826()).ToString(), 31, 50).Trim()
                                Segment5 = Mid(DataHelpers.Db.reader(StringTable.GetString22826()).ToString(), 100, 80).Trim()
                                Segment8 = Mid(DataHelpers.Db.reader(StringTable.GetString22826()).ToString(), 180, 40).Trim()
                                Segment6 = Mid(DataHelpers.Db.reader(StringTable.GetString22826()).ToString(), 220, 30).Trim()
                                Segment7 = Mid(DataHelpers.Db.reader(StringTable.GetString22826()).ToString(), 250, 15).Trim()
                                Segment11 = Mid(DataHelpers.Db.reader(StringTable.GetString22826()).ToString(), 265, 10).Trim()
                                Segment10 = Mid(DataHelpers.Db.reader(StringTable.GetString22826()).ToString(), 275, 10).Trim()
                                Segment9 = Mid(DataHelpers.Db.reader(StringTable.GetString22826()).ToString(), 285, 10).Trim()
                            Else
                                ' A shorter value puts everything after character 30 into Segment4
                                ' and leaves the later segments empty.
                                Segment4 = Mid(DataHelpers.Db.reader(StringTable.GetString22826()).ToString(), 31).Trim()
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting122 switches the secondary layout in the same way as Setting121
                        ' switches the primary one. It is also kept as untrimmed text.
                        RecordValues(Setting122) = DataHelpers.Db.reader(StringTable.GetString22827()).ToString()
                        ' The secondary layout follows the same rules as the primary one, applied
                        ' to SecondaryRows and switched by Setting122.
                        If RecordValues(Setting122) = StringTable.GetString1018() AndAlso DataHelpers.Db.reader(StringTable.GetString22828()).ToString().Trim() <> StringTable.EmptyText() Then
                            ' Entries beyond the ten SecondaryRows fail on their own and are
                            ' ignored. A stored position above 0 makes a row that is hidden by
                            ' default visible, because the flag is recalculated from the position.
                            secondaryTexts = Split(DataHelpers.Db.reader(StringTable.GetString22828()).ToString().Trim(), StringTable.CachedText1528())
                            For j = 0 To secondaryTexts.Length - 1
                                Try
                                    parts = Split(secondaryTexts(j), StringTable.LazyString1978())
                                    SecondaryRows(j)(1) = parts(parts.Length - 3)
                                    SecondaryRows(j)(2) = IIf(Val(SecondaryRows(j)(1)) > 0, True, False)
                                    SecondaryRows(j)(3) = parts(parts.Length - 2)
                                    SecondaryRows(j)(4) = parts(parts.Length - 1)
                                Catch ex As Exception
                                End Try
                            Next
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting201 to Setting203 are read in order. A failure on Setting201
                        ' leaves all three at Nothing, even though the no-row branch would give
                        ' them GetString1102.
                        RecordValues(Setting201) = DataHelpers.Db.reader(StringTable.GetString22829()).ToString().Trim()
                        RecordValues(Setting202) = DataHelpers.Db.reader(StringTable.GetString22830()).ToString().Trim()
                        RecordValues(Setting203) = DataHelpers.Db.reader(StringTable.StringAt22831()).ToString().Trim()
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting189 holds the number from Val, while the other eleven settings of
                        ' this group hold trimmed text.
                        RecordValues(Setting189) = Val(DataHelpers.Db.reader(StringTable.StringAt22832()).ToString())
                        RecordValues(Setting190) = DataHelpers.Db.reader(StringTable.StringAt22833()).ToString().Trim()
                        RecordValues(Setting191) = DataHelpers.Db.reader(StringTable.StringAt22834()).ToString().Trim()
                        RecordValues(Setting192) = DataHelpers.Db.reader(StringTable.StringAt22835()).ToString().Trim()
                        RecordValues(Setting193) = DataHelpers.Db.reader(StringTable.StringAt22836()).ToString().Trim()
                        RecordValues(Setting194) = DataHelpers.Db.reader(StringTable.StringAt22837()).ToString().Trim()
                        RecordValues(Setting195) = DataHelpers.Db.reader(StringTable.StringAt22838()).ToString().Trim()
                        RecordValues(Setting196) = DataHelpers.Db.reader(StringTable.StringAt22839()).ToString().Trim()
                        RecordValues(Setting197) = DataHelpers.Db.reader(StringTable.StringAt22840()).ToString().Trim()
                        RecordValues(Setting198) = DataHelpers.Db.reader(StringTable.StringAt22841()).ToString().Trim()
                        RecordValues(Setting199) = DataHelpers.Db.reader(StringTable.StringAt22842()).ToString().Trim()
                        RecordValues(Setting200) = DataHelpers.Db.reader(StringTable.StringAt22843()).ToString().Trim()
                    Catch ex As Exception
                    End Try
                    Try
                        RecordValues(Setting210) = DataHelpers.Db.reader(StringTable.StringAt22844()).ToString().Trim()
                        RecordValues(Setting211) = DataHelpers.Db.reader(StringTable.StringAt22845()).ToString().Trim()
                        ' Setting212 is trimmed before Val. Val already skips leading spaces, so
                        ' the numeric result is the same either way.
                        RecordValues(Setting212) = Val(DataHelpers.Db.reader(StringTable.StringAt22846()).ToString().Trim())
                        RecordValues(Setting213) = DataHelpers.Db.reader(StringTable.StringAt22847()).ToString().Trim()
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting208 and Setting209 have no fill-ins. An empty column leaves empty
                        ' text here, whereas the no-row branch gives GetString1102.
                        RecordValues(Setting208) = DataHelpers.Db.reader(StringTable.StringAt22848()).ToString().Trim()
                        RecordValues(Setting209) = DataHelpers.Db.reader(StringTable.StringAt22849()).ToString().Trim()
                    Catch ex As Exception
                    End Try
                    Try
                        RecordValues(Setting215) = DataHelpers.Db.reader(StringTable.StringAt22850()).ToString().Trim()
                        ' Two pairs of one-character settings come from the first and second
                        ' characters of one column each. A shorter value gives empty text.
                        RecordValues(Setting216) = Mid(DataHelpers.Db.reader(StringTable.StringAt22851()).ToString(), 1, 1)
                        ' A column value of one character gives that character for Setting216 and
                        ' empty text for Setting217. In the no-row branch, however, Setting217 and
                        ' Setting219 are the number 0.
                        RecordValues(Setting217) = Mid(DataHelpers.Db.reader(StringTable.StringAt22851()).ToString(), 2, 1)
                        RecordValues(Setting218) = Mid(DataHelpers.Db.reader(StringTable.StringAt22852()).ToString(), 1, 1)
                        RecordValues(Setting219) = Mid(DataHelpers.Db.reader(StringTable.StringAt22852()).ToString(), 2, 1)
                    Catch ex As Exception
                    End Try
                    Try
                        ' If reading Setting221 fails, Setting222 is not read. The fill-in then
                        ' gives it GetCachedString7989, because Nothing compares equal to empty
                        ' text.
                        RecordValues(Setting221) = DataHelpers.Db.reader(StringTable.StringAt22853()).ToString().Trim()
                        ' An empty value falls back to GetCachedString7989; otherwise every
                        ' CachedString5502 is replaced by GetString1059.
                        RecordValues(Setting222) = IIf(DataHelpers.Db.reader(StringTable.StringAt22854()).ToString().Trim() = StringTable.EmptyText(), StringTable.GetCachedString7989(), DataHelpers.Db.reader(StringTable.StringAt22854()).ToString().Trim().Replace(StringTable.CachedString5502(), StringTable.GetString1059()))
                    Catch ex As Exception
                    End Try
                    Try
                        RecordValues(Setting223) = DataHelpers.Db.reader(StringTable.CachedString743()).ToString().Trim()
                        ' The fallback for an empty Setting224 is StringAt22856, the same text as
                        ' the no-row default. Setting224 has no fill-in, so this is the only place
                        ' where a row value is replaced.
                        RecordValues(Setting224) = IIf(DataHelpers.Db.reader(StringTable.StringAt22855()).ToString().Trim() = StringTable.EmptyText(), StringTable.StringAt22856(), DataHelpers.Db.reader(StringTable.StringAt22855()).ToString().Trim())
                        ' Setting225 gets GetString1102 when empty. If the read of Setting224
                        ' fails, Setting225 stays Nothing, because both are in the same Try.
                        RecordValues(Setting225) = IIf(DataHelpers.Db.reader(StringTable.StringAt22857()).ToString().Trim() = StringTable.EmptyText(), StringTable.GetString1102(), DataHelpers.Db.reader(StringTable.StringAt22857()).ToString().Trim())
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting226 holds a number. Empty or non-numeric text gives 0, and no
                        ' fill-in changes it.
                        RecordValues(Setting226) = Val(DataHelpers.Db.reader(StringTable.StringAt22858()).ToString())
                    Catch ex As Exception
                    End Try
                    Try
                        RecordValues(Setting229) = DataHelpers.Db.reader(StringTable.StringAt22859()).ToString().Trim()
                    Catch ex As Exception
                    End Try
                    Try
                        RecordValues(Setting230) = DataHelpers.Db.reader(StringTable.StringAt22860()).ToString().Trim()
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting231 keeps the raw reader value. If that is 0 or Nothing, the two
                        ' fill-in lookups that use DataHelpers.CodeKey try to supply it.
                        RecordValues(Setting231) = DataHelpers.Db.reader(StringTable.StringAt22861())
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting232 to Setting234 keep raw reader values. The fill-ins replace
                        ' any of them that compares equal to empty text with the same texts the
                        ' no-row branch uses.
                        RecordValues(Setting232) = DataHelpers.Db.reader(StringTable.StringAt22862())
                        RecordValues(Setting233) = DataHelpers.Db.reader(StringTable.StringAt22863())
                        RecordValues(Setting234) = DataHelpers.Db.reader(StringTable.StringAt22864())
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting240 and Setting241 have their own fill-in block, so their
                        ' fallbacks still apply when the first fill-in block fails.
                        RecordValues(Setting240) = DataHelpers.Db.reader(StringTable.StringAt22865())
                        RecordValues(Setting241) = DataHelpers.Db.reader(StringTable.StringAt22866())
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting235 and Setting236 keep raw reader values and have no fill-ins.
                        ' An empty column leaves them as read.
                        RecordValues(Setting235) = DataHelpers.Db.reader(StringTable.StringAt22867())
                        RecordValues(Setting236) = DataHelpers.Db.reader(StringTable.StringAt22868())
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting237 to Setting239 are trimmed text with no fill-ins. In the
                        ' no-row branch Setting238 and Setting239 are not assigned and stay
                        ' Nothing.
                        RecordValues(Setting237) = DataHelpers.Db.reader(StringTable.StringAt22869()).ToString().Trim()
                        RecordValues(Setting238) = DataHelpers.Db.reader(StringTable.StringAt22870()).ToString().Trim()
                        RecordValues(Setting239) = DataHelpers.Db.reader(StringTable.StringAt22871()).ToString().Trim()
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting242 and Setting243 are read in separate Try blocks. Each has a
                        ' fill-in that turns empty text into GetString1102.
                        RecordValues(Setting242) = DataHelpers.Db.reader(StringTable.StringAt22872()).ToString().Trim()
                    Catch ex As Exception
                    End Try
                    Try
                        RecordValues(Setting243) = DataHelpers.Db.reader(StringTable.StringAt22873()).ToString().Trim()
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting245 to Setting248 keep raw reader values, each in its own Try.
                        ' Only Setting245, Setting247 and Setting248 have fill-ins.
                        RecordValues(Setting245) = DataHelpers.Db.reader(StringTable.StringAt22874())
                    Catch ex As Exception
                    End Try
                    Try
                        RecordValues(Setting246) = DataHelpers.Db.reader(StringTable.StringAt22875())
                    Catch ex As Exception
                    End Try
                    Try
                        RecordValues(Setting247) = DataHelpers.Db.reader(StringTable.StringAt22876())
                    Catch ex As Exception
                    End Try
                    Try
                        RecordValues(Setting248) = DataHelpers.Db.reader(StringTable.StringAt22877())
                    Catch ex As Exception
                    End Try
                    Try
                        ' Setting249 and Setting250 are stored untrimmed, have no fill-ins, and
                        ' are not set in the no-row branch.
                        RecordValues(Setting249) = DataHelpers.Db.reader(StringTable.StringAt22878()).ToString()
                    Catch ex As Exception
                    End Try
                    Try
                        RecordValues(Setting250) = DataHelpers.Db.reader(StringTable.StringAt22879()).ToString()
                    Catch ex As Exception
                    End Try
                    Try
                        ' The reader stays open after this last read. It is closed only by the
                        ' CloseAll call that follows the fill-ins.
                        RecordValues(Setting251) = DataHelpers.Db.reader(StringTable.StringAt22880()).ToString().Trim()
                    Catch ex As Exception
                    End Try
                Else
                    ' Defaults for a database with no settings row. Settings not listed here stay
                    ' Nothing, and the fill-ins treat Nothing as empty or zero.
                    RecordValues(Setting1) = 4
                    ' Setting1 is the number 4 here, while the row branch stores whatever the
                    ' column holds. Code reading Setting1 must accept either a number or the
                    ' provider's value.
                    RecordValues(Setting2) = StringTable.EmptyText()
                    RecordValues(Setting3) = StringTable.EmptyText()
                    RecordValues(Setting4) = 0
                    RecordValues(Setting5) = StringTable.EmptyText()
                    RecordValues(Setting6) = StringTable.EmptyText()
                    RecordValues(Setting7) = StringTable.EmptyText()
                    RecordValues(Setting8) = StringTable.EmptyText()
                    RecordValues(Setting9) = StringTable.EmptyText()
                    RecordValues(Setting10) = StringTable.EmptyText()
                    RecordValues(Setting11) = StringTable.EmptyText()
                    RecordValues(Setting14) = StringTable.EmptyText()
                    RecordValues(Setting15) = StringTable.EmptyText()
                    RecordValues(Setting16) = StringTable.EmptyText()
                    ' Setting20 to Setting24 default to 0 only as placeholders. The first fill-in
                    ' block replaces each zero with a DataHelpers.ReadValue lookup.
                    RecordValues(Setting20) = 0
                    RecordValues(Setting21) = 0
                    RecordValues(Setting22) = 0
                    RecordValues(Setting23) = 0
                    RecordValues(Setting24) = 0
                    ' No fill-in touches Setting25. With a row, its value comes only from the
                    ' column; without one, it is 17.
                    RecordValues(Setting25) = 17
                    RecordValues(Setting26) = 1
                    RecordValues(Setting27) = StringTable.GetString1102()
                    RecordValues(Setting30) = 0
                    RecordValues(Setting29) = 0
                    RecordValues(Setting28) = 0
                    RecordValues(Setting34) = 1
                    RecordValues(Setting33) = 1
                    RecordValues(Setting32) = 1
                    RecordValues(Setting31) = 0
                    RecordValues(Setting35) = 1
                    RecordValues(Setting36) = 0
                    RecordValues(Setting37) = 0
                    RecordValues(Setting38) = 1
                    RecordValues(Setting39) = 0
                    RecordValues(Setting40) = 1
                    RecordValues(Setting41) = 0
                    ' Many text settings default to either GetString1018 or GetString1102.
                    ' GetString1018 is the value other code here tests for: IsEnabled, both stored
                    ' layouts, Setting229 in ComputeAggregate and Setting131 in
                    ' RecalculateStatistics.
                    RecordValues(Setting45) = StringTable.GetString1018()
                    RecordValues(Setting46) = StringTable.GetString1018()
                    RecordValues(Setting47) = StringTable.GetString1018()
                    RecordValues(Setting48) = StringTable.GetString1102()
                    RecordValues(Setting44) = StringTable.GetString1018()
                    RecordValues(Setting42) = 0
                    RecordValues(Setting43) = 0
                    RecordValues(Setting49) = StringTable.StringAt22881()
                    RecordValues(Setting50) = StringTable.EmptyText()
                    RecordValues(Setting56) = StringTable.GetString1018()
                    RecordValues(Setting51) = 0
                    RecordValues(Setting52) = 0
                    RecordValues(Setting53) = 0
                    RecordValues(Setting54) = 0
                    RecordValues(Setting55) = 0
                    RecordValues(Setting57) = StringTable.GetString1102()
                    RecordValues(Setting58) = StringTable.CachedText6067()
                    RecordValues(Setting59) = StringTable.StringAt22882()
                    RecordValues(Setting60) = StringTable.StringAt22883()
                    RecordValues(Setting61) = StringTable.GetString1102()
                    RecordValues(Setting62) = StringTable.GetString1102()
                    ' The no-row value 35 equals the floor the fill-ins enforce, so Setting63 is
                    ' at least 35 on every path that reaches them.
                    RecordValues(Setting63) = 35
                    RecordValues(Setting64) = StringTable.GetString1102()
                    RecordValues(Setting65) = StringTable.GetString1102()
                    RecordValues(Setting66) = StringTable.GetString1018()
                    RecordValues(Setting67) = StringTable.StringAt6494()
                    RecordValues(Setting72) = StringTable.EmptyText()
                    RecordValues(Setting73) = StringTable.EmptyText()
                    RecordValues(Setting74) = StringTable.GetString1102()
                    RecordValues(Setting76) = StringTable.EmptyText()
                    RecordValues(Setting77) = StringTable.GetString1102()
                    RecordValues(Setting78) = StringTable.GetString1102()
                    RecordValues(Setting79) = StringTable.EmptyText()
                    RecordValues(Setting80) = StringTable.EmptyText()
                    RecordValues(Setting81) = StringTable.EmptyText()
                    RecordValues(Setting82) = StringTable.EmptyText()
                    RecordValues(Setting83) = StringTable.GetString1102()
                    ' Setting84 defaults to 1, the same value the fill-in gives a stored 0.
                    RecordValues(Setting84) = 1
                    RecordValues(Setting85) = StringTable.GetString1102()
                    RecordValues(Setting86) = StringTable.GetString1102()
                    RecordValues(Setting87) = StringTable.EmptyText()
                    RecordValues(Setting88) = StringTable.GetString1102()
                    ' Setting89 defaults to 5, matching the fill-in for a value under 1. The row
                    ' branch and the no-row branch therefore agree on that fallback.
                    RecordValues(Setting89) = 5
                    RecordValues(Setting75) = 0
                    RecordValues(Setting91) = StringTable.GetString1102()
                    RecordValues(Setting90) = StringTable.GetString1102()
                    RecordValues(Setting94) = StringTable.GetString1102()
                    RecordValues(Setting92) = 0
                    RecordValues(Setting93) = 0
                    RecordValues(Setting95) = StringTable.GetString22757()
                    RecordValues(Setting96) = StringTable.EmptyText()
                    RecordValues(Setting97) = StringTable.EmptyText()
                    RecordValues(Setting102) = StringTable.GetString1018()
                    RecordValues(Setting100) = StringTable.GetString1102()
                    RecordValues(Setting101) = StringTable.GetString1102()
                    RecordValues(Setting98) = StringTable.GetString1102()
                    RecordValues(Setting99) = StringTable.GetString1102()
                    RecordValues(Setting103) = StringTable.GetString1102()
                    RecordValues(Setting108) = StringTable.GetString1102()
                    RecordValues(Setting109) = StringTable.StringAt22884()
                    RecordValues(Setting110) = StringTable.CachedText6218()
                    ' Derived from DataHelpers.SettingsStore. When FlagKey holds GetString1018, a
                    ' SyncRoot2 of 1 gives 2, a SyncRoot2 of 2 gives 5 and anything else gives 1.
                    ' Otherwise the setting is 0.
                    RecordValues(Setting111) = IIf(DataHelpers.SettingsStore(DataHelpers.FlagKey) = StringTable.GetString1018(), IIf(DataHelpers.SettingsStore(DataHelpers.SyncRoot2) = 1, 2, IIf(DataHelpers.SettingsStore(DataHelpers.SyncRoot2) = 2, 5, 1)), 0)
                    ' Setting107 and Setting106 are 0 here. The zero in Setting106 is then
                    ' replaced by the ReadValue lookup in the first fill-in block.
                    RecordValues(Setting107) = 0
                    RecordValues(Setting106) = 0
                    RecordValues(Setting116) = StringTable.EmptyText()
                    RecordValues(Setting117) = StringTable.EmptyText()
                    RecordValues(Setting120) = StringTable.GetString1102()
                    RecordValues(Setting118) = StringTable.GetString1102()
                    RecordValues(Setting119) = StringTable.GetString1102()
                    RecordValues(Setting123) = StringTable.GetString1102()
                    RecordValues(Setting124) = 0
                    ' Resetting IsEnabled here means a load with no settings row undoes a False
                    ' left by an earlier load.
                    IsEnabled = True
                    ' Setting126 defaults to 18, the same value the fill-in gives a stored 0.
                    RecordValues(Setting126) = 18
                    RecordValues(Setting127) = StringTable.DefaultText()
                    RecordValues(Setting128) = StringTable.StringAt22885()
                    RecordValues(Setting129) = StringTable.GetString1102()
                    RecordValues(Setting132) = StringTable.GetString1102()
                    RecordValues(Setting131) = StringTable.GetString1102()
                    RecordValues(Setting130) = StringTable.GetString1102()
                    RecordValues(Setting157) = StringTable.EmptyText()
                    RecordValues(Setting158) = StringTable.EmptyText()
                    RecordValues(Setting159) = StringTable.EmptyText()
                    RecordValues(Setting161) = StringTable.GetString1102()
                    RecordValues(Setting162) = StringTable.GetString1102()
                    RecordValues(Setting163) = StringTable.StringAt22886()
                    RecordValues(Setting165) = 0
                    RecordValues(Setting169) = StringTable.GetString1102()
                    RecordValues(Setting166) = 0
                    RecordValues(Setting167) = StringTable.GetString1102()
                    RecordValues(Setting168) = StringTable.GetString1102()
                    RecordValues(Setting174) = StringTable.GetString1102()
                    ' Setting182 is the number 0 in this branch, while the row branch stores
                    ' trimmed text. Callers can receive either type.
                    RecordValues(Setting182) = 0
                    RecordValues(Setting164) = StringTable.GetString1102()
                    RecordValues(Setting177) = StringTable.EmptyText()
                    RecordValues(Setting178) = StringTable.EmptyText()
                    RecordValues(Setting179) = StringTable.EmptyText()
                    RecordValues(Setting180) = StringTable.EmptyText()
                    RecordValues(Setting176) = StringTable.GetString1102()
                    RecordValues(Setting175) = StringTable.GetString1102()
                    RecordValues(Setting187) = StringTable.GetString1102()
                    RecordValues(Setting188) = StringTable.StringAt22887()
                    RecordValues(Setting201) = StringTable.GetString1102()
                    RecordValues(Setting202) = StringTable.GetString1102()
                    RecordValues(Setting203) = StringTable.GetString1102()
                    RecordValues(Setting189) = 0
                    RecordValues(Setting205) = StringTable.GetString1102()
                    RecordValues(Setting206) = StringTable.GetString1102()
                    RecordValues(Setting210) = StringTable.GetString1102()
                    RecordValues(Setting211) = StringTable.GetString1102()
                    RecordValues(Setting212) = 0
                    RecordValues(Setting213) = StringTable.EmptyText()
                    RecordValues(Setting208) = StringTable.GetString1102()
                    RecordValues(Setting209) = StringTable.GetString1102()
                    RecordValues(Setting215) = StringTable.GetString1102()
                    RecordValues(Setting216) = StringTable.GetString1102()
                    ' Setting217 and Setting219 become the number 0 here, while Setting216 and
                    ' Setting218 get GetString1102. In the row branch all four are one-character
                    ' texts.
                    RecordValues(Setting217) = 0
                    RecordValues(Setting218) = StringTable.GetString1102()
                    RecordValues(Setting219) = 0
                    RecordValues(Setting220) = StringTable.GetString1102()
                    RecordValues(Setting221) = StringTable.GetString1102()
                    RecordValues(Setting222) = StringTable.GetCachedString7989()
                    RecordValues(Setting223) = StringTable.GetString1102()
                    RecordValues(Setting224) = StringTable.StringAt22856()
                    RecordValues(Setting225) = StringTable.GetString1102()
                    RecordValues(Setting226) = 0
                    RecordValues(Setting229) = StringTable.GetString1102()
                    RecordValues(Setting230) = StringTable.GetString1102()
                    ' The 0 in Setting231 is a placeholder. The fill-ins try a lookup by the
                    ' upper-cased code first, then one by the code as stored.
                    RecordValues(Setting231) = 0
                    RecordValues(Setting232) = StringTable.CachedText6125()
                    RecordValues(Setting233) = StringTable.CachedText6122()
                    RecordValues(Setting234) = StringTable.CachedText6135()
                    RecordValues(Setting240) = StringTable.StringAt22888()
                    RecordValues(Setting241) = StringTable.StringAt22889()
                    RecordValues(Setting237) = StringTable.GetString1102()
                    RecordValues(Setting235) = StringTable.GetString1102()
                    RecordValues(Setting236) = StringTable.GetString1102()
                    RecordValues(Setting242) = StringTable.GetString1102()
                    RecordValues(Setting243) = StringTable.GetString1102()
                    RecordValues(Setting245) = StringTable.GetString1102()
                    RecordValues(Setting246) = StringTable.GetString1102()
                    ' Setting247 to Setting250 and Setting252 are not set in this branch.
                    ' Setting247 and Setting248 get fill-in texts, and Setting252 gets
                    ' GetString1018 from the last fill-in.
                    RecordValues(Setting251) = StringTable.EmptyText()
                End If
                ' The fill-ins run after both branches. In late-bound comparisons Nothing equals
                ' both 0 and empty text, so the fill-ins also cover settings that were never
                ' assigned. Each Try stops at its first failing comparison, and the rest of that
                ' block is left undone.
                Try
                    ' These lookups go through DataHelpers.DataConnection, not the DataHelpers.Db
                    ' connection the settings query used. The result replaces the zero whatever it
                    ' is, including another zero.
                    If RecordValues(Setting20) = 0 Then RecordValues(Setting20) = DataHelpers.ReadValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt22890(), True)
                    If RecordValues(Setting21) = 0 Then RecordValues(Setting21) = DataHelpers.ReadValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt22891(), True)
                    If RecordValues(Setting22) = 0 Then RecordValues(Setting22) = DataHelpers.ReadValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt22892(), True)
                    If RecordValues(Setting23) = 0 Then RecordValues(Setting23) = DataHelpers.ReadValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt22893(), True)
                    If RecordValues(Setting24) = 0 Then RecordValues(Setting24) = DataHelpers.ReadValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt22894(), True)
                    ' A stored 0 for Setting84 becomes 1. Any other value, including a negative
                    ' one, is kept.
                    If RecordValues(Setting84) = 0 Then RecordValues(Setting84) = 1
                    ' A stored value of spaces is not empty, so it passes these tests unchanged.
                    ' Settings read with Trim become empty text when they hold only spaces and so
                    ' do receive the fallback.
                    If RecordValues(Setting91) = StringTable.EmptyText() Then RecordValues(Setting91) = StringTable.GetString1102()
                    If RecordValues(Setting95) = StringTable.EmptyText() Then RecordValues(Setting95) = StringTable.GetString22757()
                    If RecordValues(Setting102) = StringTable.EmptyText() Then RecordValues(Setting102) = StringTable.GetString1018()
                    If RecordValues(Setting100) = StringTable.EmptyText() Then RecordValues(Setting100) = StringTable.GetString1102()
                    If RecordValues(Setting101) = StringTable.EmptyText() Then RecordValues(Setting101) = StringTable.GetString1102()
                    ' In the no-row branch Setting116 and Setting117 start as empty text, so these
                    ' lines always change them to StringAt22895 there. The no-row default for
                    ' these two is effectively StringAt22895.
                    If RecordValues(Setting116) = StringTable.EmptyText() Then RecordValues(Setting116) = StringTable.StringAt22895()
                    If RecordValues(Setting117) = StringTable.EmptyText() Then RecordValues(Setting117) = StringTable.StringAt22895()
                    If RecordValues(Setting120) = StringTable.EmptyText() Then RecordValues(Setting120) = StringTable.GetString1102()
                    If RecordValues(Setting123) = StringTable.EmptyText() Then RecordValues(Setting123) = StringTable.GetString1102()
                    If RecordValues(Setting222) = StringTable.EmptyText() Then RecordValues(Setting222) = StringTable.GetCachedString7989()
                    If RecordValues(Setting227) = StringTable.EmptyText() Then RecordValues(Setting227) = StringTable.GetCachedString7982()
                    ' Setting106 is a number in the no-row branch and the raw column value
                    ' otherwise. Either way, a value equal to 0 is replaced by the looked-up
                    ' value.
                    If RecordValues(Setting106) = 0 Then RecordValues(Setting106) = DataHelpers.ReadValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt22896(), True)
                    ' Setting231 is looked up first with the upper-cased, trimmed code. If it is
                    ' still 0, the next block tries again with the code as stored.
                    If RecordValues(Setting231) = 0 Then RecordValues(Setting231) = DataHelpers.ReadValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt22897() & DataHelpers.SettingsStore(DataHelpers.CodeKey).ToString().ToUpper().Trim() & StringTable.GetString1059(), True)
                Catch ex As Exception
                End Try
                Try
                    ' This block runs even if the block above stops early, so Setting240 and
                    ' Setting241 always get their fallback when empty.
                    If RecordValues(Setting240) = StringTable.EmptyText() Then RecordValues(Setting240) = StringTable.StringAt22888()
                    If RecordValues(Setting241) = StringTable.EmptyText() Then RecordValues(Setting241) = StringTable.StringAt22889()
                Catch ex As Exception
                End Try
                Try
                    ' Values under 35 are raised to 35, the same value used when the column is
                    ' missing or there is no row.
                    If RecordValues(Setting63) < 35 Then RecordValues(Setting63) = 35
                    ' A value under 1 becomes 5, not 1.
                    If RecordValues(Setting89) < 1 Then RecordValues(Setting89) = 5
                    ' Example for Setting63 above: a stored 20 becomes 35, while 40 is kept. For
                    ' Setting89, a stored 0 becomes 5, while 3 is kept.
                    If RecordValues(Setting108) = StringTable.EmptyText() Then RecordValues(Setting108) = StringTable.GetString1102()
                    ' Setting126 is replaced only when it equals 0. A negative value is kept as
                    ' stored.
                    If RecordValues(Setting126) = 0 Then RecordValues(Setting126) = 18
                    If RecordValues(Setting127) = StringTable.EmptyText() Then RecordValues(Setting127) = StringTable.DefaultText()
                    If RecordValues(Setting128) = StringTable.EmptyText() Then RecordValues(Setting128) = StringTable.StringAt22885()
                    If RecordValues(Setting129) = StringTable.EmptyText() Then RecordValues(Setting129) = StringTable.GetString1102()
                    If RecordValues(Setting132) = StringTable.EmptyText() Then RecordValues(Setting132) = StringTable.GetString1102()
                    If RecordValues(Setting131) = StringTable.EmptyText() Then RecordValues(Setting131) = StringTable.GetString1102()
                    If RecordValues(Setting130) = StringTable.EmptyText() Then RecordValues(Setting130) = StringTable.GetString1102()
                    ' In the no-row branch Setting157 and Setting158 are empty text, so they end
                    ' up as StringAt22898 and StringAt22899. Setting159 stays empty.
                    If RecordValues(Setting157) = StringTable.EmptyText() Then RecordValues(Setting157) = StringTable.StringAt22898()
                    If RecordValues(Setting158) = StringTable.EmptyText() Then RecordValues(Setting158) = StringTable.StringAt22899()
                    If RecordValues(Setting163) = StringTable.EmptyText() Then RecordValues(Setting163) = StringTable.StringAt22886()
                    If RecordValues(Setting169) = StringTable.EmptyText() Then RecordValues(Setting169) = StringTable.GetString1102()
                    ' With no row, Setting170 to Setting172 are never assigned. Nothing compares
                    ' equal to empty text, so these fallbacks apply whenever this block reaches
                    ' them.
                    If RecordValues(Setting170) = StringTable.EmptyText() Then RecordValues(Setting170) = StringTable.StringAt22900()
                    If RecordValues(Setting171) = StringTable.EmptyText() Then RecordValues(Setting171) = StringTable.GetCachedString7984()
                    If RecordValues(Setting172) = StringTable.EmptyText() Then RecordValues(Setting172) = StringTable.GetCachedString7986()
                    ' An empty value becomes the number 0, matching the default used when there is
                    ' no row.
                    If RecordValues(Setting166) = StringTable.EmptyText() Then RecordValues(Setting166) = 0
                    ' Setting183 has no no-row default and gets Text6943 here. Setting184 and
                    ' Setting185 get GetString1102.
                    If RecordValues(Setting174) = StringTable.EmptyText() Then RecordValues(Setting174) = StringTable.GetString1102()
                    If RecordValues(Setting183) = StringTable.EmptyText() Then RecordValues(Setting183) = StringTable.Text6943()
                    If RecordValues(Setting184) = StringTable.EmptyText() Then RecordValues(Setting184) = StringTable.GetString1102()
                    If RecordValues(Setting185) = StringTable.EmptyText() Then RecordValues(Setting185) = StringTable.GetString1102()
                    If RecordValues(Setting188) = StringTable.EmptyText() Then RecordValues(Setting188) = StringTable.StringAt22887()
                    If RecordValues(Setting230) = StringTable.EmptyText() Then RecordValues(Setting230) = StringTable.GetString1102()
                    If RecordValues(Setting232) = StringTable.EmptyText() Then RecordValues(Setting232) = StringTable.CachedText6125()
                    If RecordValues(Setting233) = StringTable.EmptyText() Then RecordValues(Setting233) = StringTable.CachedText6122()
                    If RecordValues(Setting234) = StringTable.EmptyText() Then RecordValues(Setting234) = StringTable.CachedText6135()
                    If RecordValues(Setting242) = StringTable.EmptyText() Then RecordValues(Setting242) = StringTable.GetString1102()
                    If RecordValues(Setting243) = StringTable.EmptyText() Then RecordValues(Setting243) = StringTable.GetString1102()
                    ' Setting247 is not set in the no-row branch, so it ends as StringAt22901
                    ' whenever this line runs.
                    If RecordValues(Setting245) = StringTable.EmptyText() Then RecordValues(Setting245) = StringTable.GetString1102()
                    If RecordValues(Setting247) = StringTable.EmptyText() Then RecordValues(Setting247) = StringTable.StringAt22901()
                    ' The no-row branch leaves Setting104 as Nothing, which compares equal to 0,
                    ' so its value then always comes from this lookup.
                    If RecordValues(Setting104) = 0 Then RecordValues(Setting104) = DataHelpers.ReadValue(DataHelpers.DataConnection.connectionString, StringTable.GetString22479(), True)
                    ' This second try for Setting231 uses the code exactly as stored in
                    ' SettingsStore and passes False as the last ReadValue argument. The first try
                    ' passed True.
                    If RecordValues(Setting231) = 0 Then RecordValues(Setting231) = DataHelpers.ReadValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt22902() & DataHelpers.SettingsStore(DataHelpers.CodeKey) & StringTable.GetString1059(), False)
                    ' Setting28 is 0 in the no-row branch, so this lookup supplies it there. A
                    ' stored 0 is also looked up.
                    If RecordValues(Setting28) = 0 Then RecordValues(Setting28) = DataHelpers.ReadValue(DataHelpers.DataConnection.connectionString, StringTable.GetString22478(), True)
                    ' The nested Try keeps a failure on Setting248 from skipping the assignment of
                    ' Setting252 that follows.
                    Try
                        If RecordValues(Setting248) = StringTable.EmptyText() Then RecordValues(Setting248) = StringTable.GetString1102()
                    Catch ex As Exception
                    End Try
                    ' Setting252 is set unconditionally here, overriding the column value read
                    ' earlier. It is GetString1018 after every load that reaches this line.
                    RecordValues(Setting252) = StringTable.GetString1018()
                Catch ex As Exception
                End Try
                ' The command and reader in DataHelpers.Db are released here, after the fill-ins.
                ' The fill-ins do not use that reader.
                DataHelpers.CloseAll(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
            Catch ex As Exception
            End Try
            Try
                ' Both texts are reset before the file is checked. A missing or short file
                ' therefore leaves them empty instead of holding the previous load's values.
                DataHelpers.StoredText1 = StringTable.EmptyText()
                DataHelpers.StoredText2 = StringTable.EmptyText()
                ' Two texts come from fixed positions of the settings file: characters 51-75 and
                ' 77-101 of the trimmed text. A file of 77 characters or fewer leaves both empty.
                If My.Computer.FileSystem.FileExists(DataHelpers.BasePath & StringTable.SettingsFileName()) Then
                    ' The path is DataHelpers.BasePath joined directly with
                    ' StringTable.SettingsFileName. No separator is added here, so BasePath must
                    ' already end with one if the name does not start with one.
                    Dim fileText As String = My.Computer.FileSystem.ReadAllText(DataHelpers.BasePath & StringTable.SettingsFileName())
                    If fileText.Length > 77 Then
                        ' The length is checked before trimming, so a file padded with spaces can
                        ' still give shorter or empty texts.
                        DataHelpers.StoredText1 = Mid(fileText.Trim(), 51, 25).Trim()
                        ' Example: a 90-character file with no leading or trailing spaces gives
                        ' StoredText1 characters 51 to 75 and StoredText2 characters 77 to 90.
                        ' Character 76 goes into neither.
                        DataHelpers.StoredText2 = Mid(fileText.Trim(), 77, 25).Trim()
                    End If
                End If
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Works out a rate for itemId from the rows the query returns. method 1 gives the
        ''' quantity-weighted average price, 2 the lowest, 3 the highest and 4 the price of the last
        ''' row read. Any other value gives defaultRate once a row qualifies. currentRate is the
        ''' starting value and comes back unchanged when no row qualifies.
        ''' </summary>
        Public Function ComputeAggregate(ByVal method As Integer, ByVal itemId As Integer, ByRef rate As Double, ByVal currentRate As Double, ByVal defaultRate As Double) As Object
            ' result is declared outside the Try, so the Catch path can still return whatever was
            ' reached before the failure.
            Dim result As Double = 0
            Try
                Dim totalValue As Double
                Dim totalQuantity As Double = 0
                totalValue = 0
                ' Starting from currentRate makes it part of the comparison for methods 2 and 3.
                ' With method 3 the result never falls below currentRate, and with method 2 it
                ' never rises above a positive currentRate.
                result = currentRate
                ' The query text joins itemId and BalanceTools.Choice09 between StringTable
                ' pieces. The order in which it returns rows decides the method 4 result.
                DataHelpers.Db.command = New OleDbCommand(StringTable.StringAt22903() & itemId & StringTable.StringAt22904() & BalanceTools.Choice09 & StringTable.CachedText1495(), DataHelpers.Db.connectionString)
                ' The command and reader go into the shared DataHelpers.Db fields that LoadRecords
                ' also uses. This method must not run while LoadRecords is reading.
                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader()
                Dim flag As String
                Dim price As Double
                While DataHelpers.Db.reader.Read()
                    ' flag is reset for every row, so a skip decision never carries over to the
                    ' next row.
                    flag = StringTable.EmptyText()
                    ' A row with a positive CachedText1273 value is looked up and skipped when the
                    ' lookup returns GetString1018. Rows with zero or less there are always
                    ' counted.
                    If DataHelpers.Db.reader(StringTable.CachedText1273()) > 0 Then flag = DataHelpers.ReadValue(DataHelpers.Db.connectionString, StringTable.StringAt22905() & DataHelpers.Db.reader(StringTable.CachedText1273()), True)
                    ' The lookup result is compared with GetString1018 as text. Any other result,
                    ' including empty text, counts the row.
                    If flag <> StringTable.GetString1018() Then
                        ' The price comes straight from the reader and is converted to Double on
                        ' assignment. A null value raises and ends the method through the Catch.
                        price = DataHelpers.Db.reader(StringTable.CachedText6073())
                        ' When Setting229 equals GetString1018, a positive GetCachedString7829
                        ' value replaces the CachedText6073 price. Zero or less keeps the usual
                        ' price.
                        If RecordValues(Setting229) = StringTable.GetString1018() AndAlso DataHelpers.Db.reader(StringTable.GetCachedString7829()) > 0 Then price = DataHelpers.Db.reader(StringTable.GetCachedString7829())
                        Select Case method
                            Case 1
                                ' The quantity column is read twice, once for the quantity total
                                ' and once for the value total. A negative quantity lowers both
                                ' totals.
                                totalQuantity = totalQuantity + DataHelpers.Db.reader(StringTable.GetStringSlot2452())
                                totalValue = totalValue + DataHelpers.Db.reader(StringTable.GetStringSlot2452()) * price
                            Case 2
                                ' A result of zero or less is not taken as a minimum, so the first
                                ' qualifying price replaces it.
                                If result > 0 Then
                                    ' Example: with currentRate 0 and prices 8, 6 and 9, the
                                    ' result goes 8, then 6, then stays 6.
                                    result = Math.Min(result, price)
                                Else
                                    result = price
                                End If
                            Case 3
                                ' Example: with currentRate 10, prices 8 and 12 give 12, but
                                ' prices 8 and 9 give 10, because the starting value takes part in
                                ' the maximum.
                                result = Math.Max(result, price)
                            Case 4
                                ' Each qualifying row overwrites the previous one, so the result
                                ' follows the row order of the query.
                                result = price
                            Case Else
                                ' Any qualifying row sets the result to defaultRate. With no
                                ' qualifying row, the result stays currentRate.
                                result = defaultRate
                        End Select
                    End If
                End While
                ' The reader is closed before the average is computed, because only the two
                ' running totals are needed.
                DataHelpers.CloseAll(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                ' The weighted average is rounded to 2 places: 10 at 5.00 and 30 at 7.00 give (50
                ' + 210) / 40 = 6.50. With a total quantity of 0 the result stays currentRate, so
                ' there is no division by zero.
                If method = 1 AndAlso Not totalQuantity = 0 Then result = Math.Round(totalValue / totalQuantity, 2)
                ' When this line is reached, rate equals the return value. For method 1 with
                ' quantities totalling 0, both are currentRate.
                rate = result
            Catch ex As Exception
                ' Errors show a message box and return the result reached so far. rate keeps the
                ' value the caller passed in.
                DataHelpers.CloseAll(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
            ' The Double is returned as Object, so callers receive a boxed Double.
            Return result
        End Function

        ''' <summary>
        ''' Adds amount to, or subtracts it from, one balance column of record recordId, then
        ''' recomputes the derived totals. entryType equal to BalanceTools.Choice11 adds; any other
        ''' value subtracts. Returns False only when an exception is raised. A missing record or an
        ''' unmapped columnChoice changes nothing and still returns True.
        ''' </summary>
        Public Function ApplyAdjustment(ByVal recordId As Integer, ByVal amount As Double, ByVal entryType As Integer, ByVal balanceType As Integer, Optional ByVal columnChoice As Object = Nothing) As Boolean
            ' cmd and rdr are declared before the Try, so the Catch can close whatever was opened
            ' before the failure.
            Dim cmd As OleDbCommand = Nothing
            Dim rdr As OleDbDataReader = Nothing
            Try
                ' The record query is CachedStringAt18889 followed by recordId. Only the first
                ' returned row is used, because Read is called once.
                cmd = New OleDbCommand(StringTable.CachedStringAt18889() & recordId, DataHelpers.Db.connectionString)
                rdr = cmd.ExecuteReader()
                rdr.Read()
                Dim columnName As String
                Dim newValue As Double
                ' With no matching row, nothing is written, RecalculateStatistics is not called,
                ' and the method returns True.
                If rdr.HasRows Then
                    columnName = StringTable.EmptyText()
                    newValue = 0
                    ' columnChoice 3 to 13 selects the column directly, and any other value leaves
                    ' columnName empty so nothing is written. Without columnChoice the column
                    ' follows balanceType.
                    If Not IsNothing(columnChoice) Then
                        ' The Object value is compared with each Case number. Values 1 and 2, or
                        ' anything above 13, match no Case and leave columnName empty.
                        Select Case columnChoice
                            Case 3
                                columnName = StringTable.ResourceString14267()
                            Case 4
                                columnName = StringTable.ResourceString14268()
                            Case 5
                                columnName = StringTable.ResourceString14269()
                            Case 6
                                columnName = StringTable.ResourceString14373()
                            Case 7
                                columnName = StringTable.ResourceString14375()
                            Case 8
                                columnName = StringTable.ResourceString14376()
                            Case 9
                                columnName = StringTable.ResourceString14377()
                            Case 10
                                columnName = StringTable.ResourceString14281()
                            Case 11
                                columnName = StringTable.ResourceString14378()
                            Case 12
                                columnName = StringTable.ResourceString14379()
                            Case 13
                                columnName = StringTable.ResourceString14380()
                        End Select
                    Else
                        ' balanceType equal to BalanceTools.Choice09 uses GetString842, and every
                        ' other value uses ResourceString14264.
                        If balanceType = BalanceTools.Choice09 Then
                            columnName = StringTable.GetString842()
                        Else
                            columnName = StringTable.ResourceString14264()
                        End If
                    End If
                    ' This test turns an unmapped columnChoice into a no-op that still returns
                    ' True.
                    If columnName.Trim() <> StringTable.EmptyText() Then
                        ' Example: a column value of 100 with amount 25 gives 125 when entryType
                        ' equals Choice11, and 75 for any other entryType.
                        newValue = rdr(columnName) + IIf(entryType = BalanceTools.Choice11, amount, -amount)
                        ' The new value is computed from the row read above, not re-read when the
                        ' statement runs. The statement joins StringTable pieces, the column name,
                        ' newValue and recordId.
                        DataHelpers.ExecuteSql(DataHelpers.Db.connectionString, StringTable.ResourceString14381() & columnName & StringTable.LocalizedText7801() & newValue & StringTable.GetString1046() & recordId, True, True, StringTable.EmptyText())
                        ' The derived totals are recomputed only when a column was updated.
                        RecalculateStatistics(recordId)
                    End If
                End If
                ' CloseAll runs after RecalculateStatistics. This method's reader stays open while
                ' the totals are rewritten.
                DataHelpers.CloseAll(cmd, rdr, Nothing)
            Catch ex As Exception
                DataHelpers.CloseAll(cmd, rdr, Nothing)
                ' False covers any exception raised in the Try, including a missing column in the
                ' row or one that propagates from RecalculateStatistics.
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Recomputes the derived amounts of the record recordId. When recordId is 0 the query has
        ''' no record filter, so every row is read. Each row is handled in its own Try, so one
        ''' failing row does not stop the others.
        ''' </summary>
        Public Function RecalculateStatistics(Optional ByVal recordId As Integer = 0) As Boolean
            Dim done As Boolean
            Dim netAmount, grossAmount, firstShare, secondShare As Double
            ' With recordId 7, the query text is StringAt22906 followed by GetString1046 and 7.
            ' With 0, nothing is appended.
            Dim cmd As New OleDbCommand(StringTable.StringAt22906() & IIf(recordId = 0, StringTable.EmptyText(), StringTable.GetString1046() & recordId), DataHelpers.Db.connectionString)
            ' ExecuteReader is outside any Try, so a failing query raises to the caller.
            ' ApplyAdjustment and SaveAdjustedValues catch it and return False.
            Dim rdr As OleDbDataReader = cmd.ExecuteReader()
            Dim rowTotal As Double
            Dim index As Integer
            While rdr.Read()
                ' The per-row Try covers both the calculation and the write. A row with an
                ' unreadable column gets no update for its net and gross amounts.
                Try
                    ' The gross amount is the product of two columns rounded to 2 places, for
                    ' example 4 × 2.5 = 10.00.
                    grossAmount = Math.Round(rdr(StringTable.CachedString14889()) * rdr(StringTable.CachedString14890()), 2)
                    ' The net amount adds six columns and subtracts five. Every one of these
                    ' columns must be readable, or the whole row's update is skipped.
                    netAmount = rdr(StringTable.CachedString14889()) + rdr(StringTable.GetString14551()) + rdr(StringTable.ResourceString14252()) + rdr(StringTable.ResourceString14373()) + rdr(StringTable.ResourceString14376()) + rdr(StringTable.ResourceString14281()) - (rdr(StringTable.CachedText1276()) + rdr(StringTable.ResourceString14251()) + rdr(StringTable.ResourceString14375()) + rdr(StringTable.ResourceString14377()) + rdr(StringTable.ResourceString14378()))
                    Try
                        ' This pair is added in its own Try, so rows without these two columns
                        ' still get their net amount.
                        netAmount = netAmount + (rdr(StringTable.ResourceString14379()) - rdr(StringTable.ResourceString14380()))
                    Catch ex As Exception
                    End Try
                    ' Each share is the net amount times a rate column, rounded to 2 places: a net
                    ' of 200 with a rate of 0.15 gives 30.00.
                    firstShare = Math.Round(netAmount * rdr(StringTable.CachedString14895()), 2)
                    ' The second share uses the same net amount as the first, so both include the
                    ' optional pair of columns when it could be read.
                    secondShare = Math.Round(netAmount * rdr(StringTable.CachedString14896()), 2)
                    ' The statement joins the four amounts and recordId into SQL text. It is sent
                    ' through DataHelpers.ExecuteSql while this method's reader is still open.
                    DataHelpers.ExecuteSql(DataHelpers.Db.connectionString, StringTable.StringAt22907() & netAmount & StringTable.CachedString14898() & grossAmount & StringTable.CachedString14899() & firstShare & StringTable.CachedString14900() & secondShare & StringTable.GetString1100() & recordId, True, True, StringTable.EmptyText())
                Catch ex As Exception
                End Try
                Try
                    ' Per-index totals are kept only when Setting131 equals GetString1018.
                    If RecordValues(Setting131) = StringTable.GetString1018() Then
                        ' rowTotal is reset once before the index loop, but each index overwrites
                        ' it with its own first three columns.
                        rowTotal = 0
                        ' For indexes 1 to 10, column names are built from StringAt22908, the
                        ' index and a suffix. SaveAdjustedValues writes columns named the same
                        ' way.
                        For index = 1 To 10
                            ' Example: columns of 100, 20 and 30 for one index give 100 + 20 - 30
                            ' = 90 before the optional six columns are added.
                            rowTotal = rdr(StringTable.StringAt22908() & index & StringTable.ResourceString14382()) + rdr(StringTable.StringAt22908() & index & StringTable.CachedText1210()) - rdr(StringTable.StringAt22908() & index & StringTable.CachedText1437())
                            Try
                                ' The whole right-hand side is evaluated before the assignment. If
                                ' any of these six columns is missing, none of them is applied and
                                ' the three-column total is written.
                                rowTotal = rowTotal + rdr(StringTable.StringAt22908() & index & StringTable.ResourceString14383()) + rdr(StringTable.StringAt22908() & index & StringTable.ResourceString14386()) + rdr(StringTable.StringAt22908() & index & StringTable.StringAt7301()) - rdr(StringTable.StringAt22908() & index & StringTable.ResourceString14384()) - rdr(StringTable.StringAt22908() & index & StringTable.ResourceString14385()) - rdr(StringTable.StringAt22908() & index & StringTable.StringAt7302())
                            Catch ex As Exception
                            End Try
                            ' Each of the ten indexes is written with its own statement, so one
                            ' row can cause up to ten writes. ExecuteSql gets False as its third
                            ' argument here, unlike the other calls in this module.
                            DataHelpers.ExecuteSql(DataHelpers.Db.connectionString, StringTable.StringAt22909() & index & StringTable.StringAt22910() & rowTotal & StringTable.GetString1100() & recordId, False, True, StringTable.EmptyText())
                        Next
                    End If
                Catch ex As Exception
                End Try
            End While
            ' CloseAll is also outside any Try, so a failure while closing raises to the caller.
            DataHelpers.CloseAll(cmd, rdr, Nothing)
            Return done
        End Function

        ''' <summary>
        ''' Returns the DataHelpers.ValueList entry at the position of key in DataHelpers.KeyList,
        ''' so both lists must stay in the same order. Duplicate keys resolve to the first match. A
        ''' missing key or any error gives StringTable.EmptyText().
        ''' </summary>
        Public Function LookupValue(ByVal key As String) As String
            Dim result As String = StringTable.EmptyText()
            Try
                Dim position As Integer = 0
                ' Array.IndexOf compares with Equals, so a string key must match exactly,
                ' including case. A key of Nothing matches the first Nothing entry.
                position = Array.IndexOf(DataHelpers.KeyList, key)
                ' If ValueList is shorter than KeyList, a key found past its end raises, and the
                ' Catch returns empty text.
                If position > -1 Then result = DataHelpers.ValueList(position)
            Catch ex As Exception
            End Try
            Return result
        End Function

        ''' <summary>
        ''' Copies the visible rows of a layout list into the help box's parallel name, width and
        ''' header arrays, ordered by position. Each row has the shape of PrimaryRows and
        ''' SecondaryRows: name, 1-based position, visible flag, header, width.
        ''' </summary>
        Public Sub ConfigureGridColumns(ByVal helpBox As MyHelpTextBox.MyHelpBox, ByVal rows As ArrayList)
            Try
                ' upper holds the last valid index of the arrays after the previous row. It
                ' decides whether the next position needs the arrays to grow.
                Dim upper As Integer = 0
                Dim i As Integer = 0
                ' All three arrays start with one element. Each visible row with a positive
                ' position writes index position - 1, so position 1 fills index 0.
                Dim names(0) As String
                Dim widths(0) As Integer
                Dim headers(0) As String
                Dim position As Integer = 0
                Dim unused As Integer = 0
                Dim j As Integer = 0
                Dim lastIndex As Integer
                For i = 0 To rows.Count - 1
                    ' The visible flag is stored as text and converted to Boolean here. Hidden
                    ' rows are left out whatever their position.
                    If rows(i)(2) Then
                        ' Positions are 1-based, so a position of 0 or less is left out even when
                        ' the row is marked visible.
                        position = rows(i)(1) - 1
                        ' Example: a stored position of 3 gives index 2. A stored 0 gives -1 and
                        ' the row is dropped here.
                        If position > -1 Then
                            ' The arrays grow to fit the highest position seen. A later row with
                            ' the same position overwrites the earlier one.
                            If Not position < upper Then
                                ' ReDim Preserve keeps the earlier entries. A position equal to
                                ' upper resizes the arrays to the same length, which changes
                                ' nothing.
                                ReDim Preserve names(position)
                                ReDim Preserve widths(position)
                                ReDim Preserve headers(position)
                            End If
                            ' widths is an Integer array, so the text width is converted on
                            ' assignment. A non-numeric width raises and ends the method at the
                            ' Catch, before anything reaches the help box.
                            names(position) = rows(i)(0)
                            widths(position) = rows(i)(4)
                            headers(position) = rows(i)(3)
                            ' upper always reflects the current array length after each row,
                            ' whether or not the arrays grew.
                            upper = headers.Length - 1
                        End If
                    End If
                Next
                ' This pass removes entries that no visible row filled: the entries after a gap
                ' shift down one place, and all three arrays shrink by one. Positions 1, 2 and 4
                ' thus end up at indexes 0, 1 and 2.
                lastIndex = 0
                Dim m As Integer
                For i = names.Length To 1 Step -1
                    If IsNothing(names(i - 1)) Then
                        For m = lastIndex - 1 To names.Length - 1
                            names(i - 1) = names(m)
                            widths(i - 1) = widths(m)
                            headers(i - 1) = headers(m)
                            i = i + 1
                        Next
                        ' All three arrays are shortened together, so names, widths and headers
                        ' stay parallel after each removal.
                        Array.Resize(names, names.Length - 1)
                        Array.Resize(widths, widths.Length - 1)
                        Array.Resize(headers, headers.Length - 1)
                        ' After a removal the scan continues from the new end of the arrays, and
                        ' lastIndex follows it.
                        i = names.Length
                    End If
                    lastIndex = i
                Next
                ' The scaling runs after compaction, so only the widths that reach the help box
                ' are converted.
                For j = 0 To widths.Length - 1
                    ' Stored widths are multiplied by 10 and by DataHelpers.WidthScale, so a width
                    ' of 15 with a scale of 1.2 becomes 180. CInt rounds halves to even.
                    widths(j) = CInt(widths(j) * 10 * DataHelpers.WidthScale)
                Next
                ' All three assignments come last in the Try, so the help box receives either a
                ' complete new set of arrays or none of them.
                helpBox.DbFieldNames = names
                helpBox.DbFieldWidth = widths
                helpBox.DbGridHeadText = headers
            Catch ex As Exception
                ' A failure shows Err.Description and leaves the help box's current arrays
                ' unchanged.
                MsgBox(Err.Description)
            End Try
        End Sub

        ''' <summary>
        ''' Returns the signed day count from fromDate to toDate. It is positive when toDate is
        ''' later, negative when it is earlier, and 0 for the same day. Dates shorter than 10
        ''' characters (8 with shortFormat), or dates that ToolModule.IsBlankDate reports as blank,
        ''' give 0. Example: 20 Jan to 5 Mar of a non-leap year gives 11 + 28 + 5 = 44, and the
        ''' reverse order gives -44.
        ''' </summary>
        Public Function CountDaysBetween(ByVal fromDate As String, ByVal toDate As String, Optional ByVal shortFormat As Boolean = False) As Integer
            ' days stays 0 for inputs that are too short or blank, and that value is returned.
            Dim days As Integer = 0
            Try
                ' And binds tighter than Or, so this reads as (long format and both at least 10
                ' characters) or (short format and both at least 8).
                If Not shortFormat And fromDate.Length >= 10 And toDate.Length >= 10 Or shortFormat And fromDate.Length >= 8 And toDate.Length >= 8 Then
                    ' The blank test runs only after the length test passes, so shorter texts are
                    ' never passed to ToolModule.IsBlankDate.
                    If ToolModule.IsBlankDate(fromDate, True) Or ToolModule.IsBlankDate(toDate, True) Then Return 0
                    ' The code uses the returned elements 0, 1 and 2 as day, month and year. The
                    ' month must be 1 to 12, because it indexes the month tables through month -
                    ' 1.
                    Dim fromParts() As Integer = ToolModule.GetDayMonYear(fromDate, shortFormat)
                    Dim toParts() As Integer = ToolModule.GetDayMonYear(toDate, shortFormat)
                    ' The parts are kept as text, so the arithmetic below relies on late-bound
                    ' conversion: for example, fromMonth + 1 turns 2 into 3 and stores it back as
                    ' text.
                    Dim fromDay As String = CStr(fromParts(0))
                    Dim fromMonth As String = CStr(fromParts(1))
                    Dim fromYear As String = CStr(fromParts(2))
                    Dim toDay As String = CStr(toParts(0))
                    Dim toMonth As String = CStr(toParts(1))
                    Dim toYear As String = CStr(toParts(2))
                    ' Each part is an Integer turned into text, so the six IsNumeric checks pass
                    ' whenever GetDayMonYear returns three elements.
                    If IsNumeric(fromDay) And IsNumeric(fromMonth) And IsNumeric(fromYear) And IsNumeric(toDay) And IsNumeric(toMonth) And IsNumeric(toYear) Then
                        ' The two tables differ only in February, with 28 and 29 days.
                        Dim normalDays() As Integer = {31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
                        Dim leapDays() As Integer = {31, 29, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
                        Dim monthDays(11) As Integer
                        Dim year As Integer = 0
                        Dim sameYear As Boolean = False
                        ' sameYear selects the one-year walk below. Different years go to the year
                        ' loops further down.
                        If fromYear = toYear Then sameYear = True
                        ' A same-year count uses this table for every month, since fromYear and
                        ' toYear share their leap status there.
                        If DateTime.IsLeapYear(CInt(fromYear)) Then
                            monthDays = leapDays
                        Else
                            monthDays = normalDays
                        End If
                        If sameYear Then
                            ' Months are compared through Val because they are held as text.
                            If Val(fromMonth) = Val(toMonth) Then
                                ' In the same month the result is the plain difference of the day
                                ' numbers, negative when toDay is earlier.
                                days = days + (toDay - fromDay)
                                Return days
                            End If
                            If Val(fromMonth) < Val(toMonth) Then
                                ' Going forward in one year: the days left in the start month,
                                ' then every whole month before toMonth, then toDay. Example: 20
                                ' Jan to 5 Mar in a non-leap year is 11 + 28 + 5 = 44.
                                days = days + (monthDays(fromMonth - 1) - fromDay)
                                ' The month is advanced before the loop, so the start month is
                                ' counted only through the remaining days computed above.
                                fromMonth = fromMonth + 1
                                ' The < 12 guard only stops the walk at December. In this branch
                                ' toMonth is above fromMonth, so the walk normally stops on
                                ' reaching toMonth.
                                Do While Val(fromMonth) < 12 And Not Val(fromMonth) = Val(toMonth)
                                    days = days + monthDays(fromMonth - 1)
                                    fromMonth = fromMonth + 1
                                Loop
                                ' toDay is text here, so adding it to the Integer days converts it
                                ' to a number.
                                days = days + toDay
                            Else
                                ' Going backward in one year is the same walk mirrored and
                                ' subtracted, so 5 Mar to 20 Jan gives -(11 + 28 + 5) = -44.
                                days = days - (monthDays(toMonth - 1) - toDay)
                                ' Example: 5 Mar to 20 Jan first subtracts 31 - 20 = 11 for the
                                ' remainder of January, then moves fromMonth back to February.
                                fromMonth = fromMonth - 1
                                ' The > 0 guard keeps the index from going below January. The walk
                                ' normally stops on reaching toMonth.
                                Do While Val(fromMonth) > 0 And Not Val(fromMonth) = Val(toMonth)
                                    days = days - monthDays(fromMonth - 1)
                                    fromMonth = fromMonth - 1
                                Loop
                                ' fromDay is subtracted whole, because the days of fromMonth up to
                                ' fromDay lie between the two dates.
                                days = days - fromDay
                            End If
                            Return days
                        End If
                        If fromYear < toYear Then
                            ' Example: 1 Mar 2022 to 1 Mar 2024 adds 30 + 275 = 305 for 2022 and
                            ' 365 for 2023. It then adds 31 + 29 + 1 = 61 for 2024, giving 731.
                            For year = CInt(fromYear) To CInt(toYear)
                                If Not year = fromYear And Not year = toYear Then
                                    ' Years strictly between the two count 366 when the year
                                    ' number divides by 4 and 365 otherwise. These years use only
                                    ' the Mod 4 rule, while the first and last years use
                                    ' DateTime.IsLeapYear.
                                    days = days + IIf(year Mod 4 = 0, 366, 365)
                                Else
                                    ' fromYear and toYear differ here, so in each pass exactly one
                                    ' of the two Ifs below applies.
                                    If Not year = toYear Then
                                        ' In the first year this counts the rest of the start
                                        ' month plus every later month through December. Example:
                                        ' 20 Dec 2023 to 10 Jan 2024 adds 11 here and 10 in the
                                        ' last year, 21 in all.
                                        days = days + (monthDays(fromMonth - 1) - fromDay)
                                        fromMonth = fromMonth + 1
                                        ' The < 13 bound makes the walk include December.
                                        Do While Val(fromMonth) < 13
                                            days = days + monthDays(fromMonth - 1)
                                            fromMonth = fromMonth + 1
                                        Loop
                                    End If
                                    If year = toYear Then
                                        ' The last year switches to toYear's table, because its
                                        ' leap status can differ from fromYear's.
                                        If DateTime.IsLeapYear(CInt(toYear)) Then
                                            monthDays = leapDays
                                        Else
                                            monthDays = normalDays
                                        End If
                                        ' The last year is counted from January up to the month
                                        ' before toMonth, then toDay is added.
                                        fromMonth = 1
                                        ' Example: toMonth 3 in a leap year adds 31 + 29 = 60
                                        ' before toDay.
                                        Do While Val(fromMonth) < Val(toMonth)
                                            days = days + monthDays(fromMonth - 1)
                                            fromMonth = fromMonth + 1
                                        Loop
                                        ' Val turns toDay from text into a number before it is
                                        ' added.
                                        days = days + Val(toDay)
                                    End If
                                End If
                            Next
                        ElseIf fromYear > toYear Then
                            ' Backward across years counts forward from toDate to fromDate with
                            ' the same steps and then negates the total. So 10 Jan 2024 to 20 Dec
                            ' 2023 gives -21.
                            If DateTime.IsLeapYear(CInt(toYear)) Then
                                monthDays = leapDays
                            Else
                                monthDays = normalDays
                            End If
                            For year = CInt(toYear) To CInt(fromYear)
                                If Not year = fromYear And Not year = toYear Then
                                    days = days + IIf(year Mod 4 = 0, 366, 365)
                                Else
                                    If Not year = fromYear Then
                                        ' This mirrors the forward first year with the roles
                                        ' swapped: the rest of toMonth after toDay, then every
                                        ' later month of toYear.
                                        days = days + (monthDays(toMonth - 1) - toDay)
                                        toMonth = toMonth + 1
                                        Do While Val(toMonth) < 13
                                            days = days + monthDays(toMonth - 1)
                                            toMonth = toMonth + 1
                                        Loop
                                    End If
                                    ' The later year uses fromYear's own leap status. This can
                                    ' differ from toYear's, as in 2023 to 2024.
                                    If year = fromYear Then
                                        If DateTime.IsLeapYear(CInt(fromYear)) Then
                                            monthDays = leapDays
                                        Else
                                            monthDays = normalDays
                                        End If
                                        toMonth = 1
                                        Do While Val(toMonth) < Val(fromMonth)
                                            days = days + monthDays(toMonth - 1)
                                            toMonth = toMonth + 1
                                        Loop
                                        ' fromDay is added last, which ends the forward count at
                                        ' fromDate.
                                        days = days + Val(fromDay)
                                    End If
                                End If
                            Next
                            ' The total is negated once, after the whole count, so intermediate
                            ' sums are always positive. DateTime.IsLeapYear raises for a year
                            ' outside 1 to 9999, and that error ends in the Catch with a message.
                            days = 0 - days
                        End If
                    End If
                End If
            Catch ex As Exception
                ' On any failure a message is shown and the days accumulated up to that point are
                ' returned.
                MsgBox(StringTable.StringAt22911(), MsgBoxStyle.Critical, StringTable.ErrorTitle())
            End Try
            Return days
        End Function

        ''' <summary>
        ''' Applies amounts(i) to the column named StringAt22908 &amp; (i + 1) &amp; columnSuffix of
        ''' record recordId, so amounts(0) goes to index 1. The amount is added when entryType
        ''' equals BalanceTools.Choice11 and subtracted otherwise. An empty columnSuffix or a
        ''' missing record changes nothing and returns True. False means an exception was raised,
        ''' possibly partway through the loop.
        ''' </summary>
        Public Function SaveAdjustedValues(ByVal recordId As Integer, ByVal amounts() As Double, ByVal entryType As Integer, ByVal columnSuffix As String) As Boolean
            ' cmd and rdr are declared before the Try, so the Catch can close whatever was opened.
            Dim cmd As OleDbCommand = Nothing
            Dim rdr As OleDbDataReader = Nothing
            Try
                ' This is the same single-record query ApplyAdjustment uses. Only the first
                ' returned row is read.
                cmd = New OleDbCommand(StringTable.CachedStringAt18889() & recordId, DataHelpers.Db.connectionString)
                rdr = cmd.ExecuteReader()
                rdr.Read()
                Dim newValue As Double
                Dim i As Integer
                If rdr.HasRows Then
                    newValue = 0
                    ' A columnSuffix of Nothing raises on Trim, and the method returns False.
                    ' Empty or all-space text makes the method a no-op.
                    If columnSuffix.Trim() <> StringTable.EmptyText() Then
                        ' An empty amounts array writes nothing but still leads to
                        ' RecalculateStatistics for the record.
                        For i = 0 To amounts.Length - 1
                            ' Each new value is based on the value read before the loop. This
                            ' holds because each column is updated only once per call.
                            newValue = rdr(StringTable.StringAt22908() & (i + 1) & columnSuffix) + IIf(entryType = BalanceTools.Choice11, amounts(i), -amounts(i))
                            ' Example: amounts of 5 and 2.5 with entryType Choice11 add 5 to the
                            ' index 1 column and 2.5 to the index 2 column. Any other entryType
                            ' subtracts both.
                            DataHelpers.ExecuteSql(DataHelpers.Db.connectionString, StringTable.StringAt22912() & (i + 1) & columnSuffix & StringTable.LocalizedText7801() & newValue & StringTable.GetString1046() & recordId, True, True, StringTable.EmptyText())
                        Next
                        ' The derived totals are recomputed once, after all the columns are
                        ' updated.
                        RecalculateStatistics(recordId)
                    End If
                End If
                ' The reader is closed only after RecalculateStatistics, which opens its own
                ' reader meanwhile.
                DataHelpers.CloseAll(cmd, rdr, Nothing)
            Catch ex As Exception
                DataHelpers.CloseAll(cmd, rdr, Nothing)
                ' Columns updated before the failure keep their new values, because each update
                ' was sent on its own.
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Reads a value from the database file numbered DataHelpers.RunCounter - 1 under
        ''' DataHelpers.PreviousBasePath. Returns 0 when that file does not exist, when no value is
        ''' found, or on any error.
        ''' </summary>
        Public Function ReadSettingValue(ByVal itemId As Integer, Optional ByVal subId As Integer = 0, Optional ByVal yearId As Integer = 0) As Double
            Dim result As Double = 0
            Try
                ' Example: with DataHelpers.RunCounter 5, the file checked is PreviousBasePath,
                ' GetString1043, 4 and GetString1020 joined together.
                If My.Computer.FileSystem.FileExists(DataHelpers.PreviousBasePath & StringTable.GetString1043() & (DataHelpers.RunCounter - 1) & StringTable.GetString1020()) Then
                    Dim recordId As Integer = 0
                    ' The connection string is built from StringTable pieces around the same file
                    ' path and StatusFiles.TitleText. Both lookups below share this one
                    ' connection.
                    Using conn As New OleDbConnection(StringTable.LazyString1955() & DataHelpers.PreviousBasePath & StringTable.GetString1043() & (DataHelpers.RunCounter - 1) & StringTable.LazyString1956() & StatusFiles.TitleText & StringTable.ConnectionSuffix())
                    ' Open is inside the Using block, so the connection is disposed even if
                    ' opening or a later read raises.
                    conn.Open()
                    ' A yearId of 0 falls back to BalanceTools.Choice81, and subId narrows the
                    ' lookup only when it is positive.
                    recordId = CInt(Val(DataHelpers.ReadValue(conn, StringTable.GetString9057() & IIf(yearId = 0, BalanceTools.Choice81, yearId) & StringTable.GetString8799() & itemId & IIf(subId > 0, StringTable.CachedText1235() & subId, StringTable.EmptyText()), True)))
                    ' Val turns an empty or non-numeric result into 0.
                    result = Val(DataHelpers.ReadValue(conn, StringTable.GetString9058() & recordId, False))
                    conn.Close()
                    End Using
                End If
            Catch ex As Exception
            End Try
            ' The result is a Double from Val. Every failure path leaves it at 0, or at the value
            ' already read if only the close fails.
            Return result
        End Function

    End Module
End Namespace
