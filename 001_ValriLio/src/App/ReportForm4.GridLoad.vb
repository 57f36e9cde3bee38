' Builds the columns of ReportGrid for the form's current report mode. LoadGrid removes any
' existing columns, then picks one of three fixed layouts by comparing CurrentMode with two pairs
' of StringTable values, and uses the third layout for any other mode. Each column is added
' through DataHelpers.AddColumn with StringTable text, a base width and a boolean taken from the
' ColumnValues entry for that column's key. Once every column exists, the grid goes to
' ScreenScaler.ScaleGridColumns, so the widths here are values before that scaling. Any exception
' ends the load with a message box showing the error description.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm4
    Inherits Form

    ''' <summary>
    ''' Because the columns are cleared first, calling this again after CurrentMode changes replaces
    ''' the layout instead of adding to it. CurrentMode and ColumnValues are read here, so both must
    ''' be set before the call. Each key used below also needs a ColumnValues entry whose first
    ''' element can be read.
    ''' </summary>
    Private Sub LoadGrid()
        ' One Try covers the whole build. A failure at any AddColumn call leaves the columns added
        ' before it in place, skips the scaling step and only reports the error; the grid does not
        ' go back to its earlier layout.
        Try

            'Header
            Me.ReportGrid.Columns.Clear()
            ' CurrentMode equal to StringTable.CachedText1437 or StringTable.CachedString700
            ' selects this 18-column layout. Or evaluates both comparisons, which gives the same
            ' result as OrElse here because both sides are plain string comparisons.
            If CurrentMode = StringTable.CachedText1437 Or CurrentMode = StringTable.CachedString700 Then
                ' The sixth argument is built the same way for every column in this method. The
                ' first element of ColumnValues for the column's key is compared with
                ' StringTable.GetString1018, giving True on a match and False otherwise. For
                ' example, if ColumnValues(ColumnSlot01)(0) holds the same text as GetString1018,
                ' this column is added with True. The other boolean arguments and the -1 are the
                ' same in every call, so only the two text values, the width and the key change
                ' from column to column.
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11011, StringTable.StringEntry11012, 50, True, IIf(ColumnValues(ColumnSlot01)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                ' Columns appear in the grid in call order, so moving or inserting a call changes
                ' where a column shows in this layout. The key passed with each call is what ties
                ' a flag to its column, not the column's position.
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.GetString3815, StringTable.GetHeaderName, 150, True, IIf(ColumnValues(ColumnKeyB)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.GetStringSlot2616, StringTable.GetHeaderCode, 100, True, IIf(ColumnValues(ColumnKeyC)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11013, StringTable.GetString5775, 80, True, IIf(ColumnValues(ColumnKeyD)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11014, StringTable.StringAt6457, 100, True, IIf(ColumnValues(ColumnKeyE)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11015, StringTable.StringEntry11016, 100, True, IIf(ColumnValues(ColumnKeyP)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11017, StringTable.StringEntry11018, 100, True, IIf(ColumnValues(ColumnKeyF)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11019, StringTable.StringEntry11020, 100, True, IIf(ColumnValues(ColumnKeyG)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.GetHeaderColumn, StringTable.GetHeaderField, 100, True, IIf(ColumnValues(ColumnKeyH)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11021, StringTable.GetHeaderLabel, 100, True, IIf(ColumnValues(ColumnKeyI)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.GetStringSlot2417, StringTable.CachedString652, 100, True, IIf(ColumnValues(ColumnKeyJ)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11022, StringTable.StringEntry11023, 50, True, IIf(ColumnValues(ColumnKeyK)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11024, StringTable.GetString5773, 50, True, IIf(ColumnValues(ColumnKeyL)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11025, StringTable.StringEntry11026, 100, True, IIf(ColumnValues(ColumnKeyM)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11027, StringTable.StringEntry11028, 100, True, IIf(ColumnValues(ColumnKeyN)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11029, StringTable.StringEntry11030, 100, True, IIf(ColumnValues(ColumnKeyO)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)


                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11031, StringTable.StringEntry11032, 100, True, IIf(ColumnValues(ColumnKeyQ)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                ' This is the last column of the first layout. A new column for this mode goes
                ' above the ElseIf and needs its own ColumnValues key with at least one element.
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11033, StringTable.StringEntry11034, 100, True, IIf(ColumnValues(ColumnKeyR)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

            ElseIf CurrentMode = StringTable.StringEntry10868 Or CurrentMode = StringTable.CachedText6210 Then
                ' CurrentMode equal to StringTable.StringEntry10868 or StringTable.CachedText6210
                ' selects this 26-column layout. Its keys are mostly ColumnSlot fields with
                ' numbers in the thirties, forties and fifties, separate from the keys of the
                ' first layout.
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11035, StringTable.GetHeaderName, 150, True, IIf(ColumnValues(Me.ColumnSlot34)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11036, StringTable.GetHeaderCode, 100, True, IIf(ColumnValues(Me.ColumnSlot35)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11037, StringTable.StringEntry11038, 100, True, IIf(ColumnValues(ColumnSlot53)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11039, StringTable.StringEntry11040, 80, True, IIf(ColumnValues(Me.ColumnSlot36)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                ' ColumnSlot01 is also the key of the first column in the other two layouts.
                ' Changing its ColumnValues entry therefore affects a column in every mode.
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.GetText3673, StringTable.StringEntry11041, 50, True, IIf(ColumnValues(ColumnSlot01)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.GetString3827, StringTable.GetString3874, 50, True, IIf(ColumnValues(ColumnSlot32)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.GetString3826, StringTable.GetCachedString2741, 50, True, IIf(ColumnValues(Me.ColumnSlot33)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11042, StringTable.GetString4675, 80, True, IIf(ColumnValues(Me.ColumnSlot37)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.LocalizedText7594, StringTable.GetString4679, 80, True, IIf(ColumnValues(Me.ColumnSlot39)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11043, StringTable.GetString857, 80, True, IIf(ColumnValues(Me.ColumnSlot38)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)


                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11044, StringTable.StringEntry11045, 80, True, IIf(ColumnValues(ColumnSlot52)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)


                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11046, StringTable.GetHeaderValue, 80, True, IIf(ColumnValues(Me.ColumnSlot40)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)


                DataHelpers.AddColumn(Me.ReportGrid, StringTable.CachedText6064, StringTable.StringAt6579, 100, True, IIf(ColumnValues(ColumnSlot41)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11047, StringTable.StringEntry11048, 100, True, IIf(ColumnValues(ColumnSlot42)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)


                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11049, StringTable.GetString4048, 100, True, IIf(ColumnValues(Me.ColumnSlot43)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11050, StringTable.GetString4093, 100, True, IIf(ColumnValues(ColumnSlot51)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11051, StringTable.CachedText6067, 100, True, IIf(ColumnValues(Me.ColumnSlot44)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11052, StringTable.CachedText6073, 100, True, IIf(ColumnValues(Me.ColumnSlot45)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.GetStringSlot2502, StringTable.StringAt7214, 100, True, IIf(ColumnValues(Me.ColumnSlot46)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.GetString801, StringTable.GetString802, 100, True, IIf(ColumnValues(Me.ColumnSlot47)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)


                ' The key here is Me._syncRoot. It is used the same way as the ColumnSlot fields:
                ' the first element of its ColumnValues entry decides the flag for this column.
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11053, StringTable.StringEntry11054, 50, True, IIf(ColumnValues(Me._syncRoot)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11055, StringTable.GetString5843, 50, True, IIf(ColumnValues(Me.ColumnSlot49)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11056, StringTable.StringEntry11057, 100, True, IIf(ColumnValues(ColumnSlot50)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11058, StringTable.StringEntry11059, 80, True, IIf(ColumnValues(ColumnSlot54)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11060, StringTable.StringEntry11061, 80, True, IIf(ColumnValues(ColumnSlot55)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                ' This is the last column of the second layout. New columns for this mode go after
                ' it and before the Else, each with a ColumnValues key like the others.
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11062, StringTable.StringEntry11063, 80, True, IIf(ColumnValues(ColumnSlot56)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

            Else
                ' Any CurrentMode that matches none of the four values tested above falls through
                ' to this 14-column layout. It reuses some text pairs from the other layouts; for
                ' example, StringEntry11012 with ColumnSlot01 also appears in the first layout.
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.CachedText1355, StringTable.StringEntry11012, 50, True, IIf(ColumnValues(ColumnSlot01)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.GetString9046, StringTable.StringEntry11048, 50, True, IIf(ColumnValues(ColumnSlot19)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                ' This uses the same text pair as a 100-wide column of the second layout
                ' (CachedText6064 and StringAt6579). Here it is keyed by ColumnSlot20 instead of
                ' ColumnSlot41 and gets a base width of 150, so the two modes read its flag from
                ' different keys.
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.CachedText6064, StringTable.StringAt6579, 150, True, IIf(ColumnValues(ColumnSlot20)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                ' This matches the second layout's StringEntry11050 column, which is keyed there
                ' by ColumnSlot51. Here it is 70 wide and keyed by ColumnSlot21.
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11050, StringTable.GetString4093, 70, True, IIf(ColumnValues(Me.ColumnSlot21)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11064, StringTable.GetText3566, 50, True, IIf(ColumnValues(ColumnSlot22)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11065, StringTable.GetString9051, 50, True, IIf(ColumnValues(Me.ColumnSlot23)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11066, StringTable.CachedText6179, 50, True, IIf(ColumnValues(ColumnSlot24)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11067, StringTable.StringEntry11068, 50, True, IIf(ColumnValues(Me.ColumnSlot25)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                ' StringEntry11049 and GetString4048 also form a column in the second layout,
                ' where ColumnSlot43 supplies the flag. Here ColumnSlot26 supplies it.
                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11049, StringTable.GetString4048, 100, True, IIf(ColumnValues(ColumnSlot26)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11069, StringTable.StringEntry11070, 80, True, IIf(ColumnValues(ColumnSlot27)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11071, StringTable.StringEntry11072, 100, True, IIf(ColumnValues(Me.ColumnSlot28)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11073, StringTable.StringEntry11074, 100, True, IIf(ColumnValues(Me.ColumnSlot29)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11075, StringTable.CachedText6224, 100, True, IIf(ColumnValues(Me.ColumnSlot30)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)

                DataHelpers.AddColumn(Me.ReportGrid, StringTable.StringEntry11076, StringTable.StringEntry11077, 100, True, IIf(ColumnValues(Me.ColumnSlot31)(0) = StringTable.GetString1018, True, False), False, False, True, False, -1, True)
            End If


            ' Scaling runs once, after the chosen layout is complete, so the widths passed above
            ' are base widths; the -1 is passed through to ScreenScaler as is. A column added
            ' after this call would not be scaled by it.
            ScreenScaler.ScaleGridColumns(Me.ReportGrid, -1)
        Catch ex As Exception
            ' Inside the Catch, Err holds the same exception that was caught as ex, so the message
            ' shows its description. The method then returns normally, keeping whatever columns
            ' were added before the failure.
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
End Namespace
