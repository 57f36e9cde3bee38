' Scales a Windows Forms form and its whole control tree from a design baseline of 800 by 600 to
' the current screen working area. ScaleForm computes width and height ratios, resizes the form,
' then hands each top-level control to ScaleControl, which resizes and repositions it, adjusts
' fonts by control type and recurses into its children. The ratios live in module fields shared by
' every call and are also copied into DataHelpers.agkr and DataHelpers.agks. ScaleGridColumns
' reads DataHelpers.agkr as its default, so it needs ScaleControl to have run first.
' ConvertControlTree walks a tree the same way but only recolors one text box type.
Imports Localization

Namespace App.Forms
Module ScreenScaler
    ''' <summary>
    ''' Shared by every method here and overwritten on each call; after a ScaleControl call both
    ''' fields hold the smaller of the two ratios, not the per-axis values.
    ''' </summary>
    Dim widthRatio As Double
    Dim heightRatio As Double
    Sub ScaleForm(ByRef form As Form, Optional scaleGrids As Boolean = True)

        Try
            ' Both dimensions must exceed the baseline, so a 1024 by 600 working area fails the
            ' height test and leaves the form untouched.
            If (My.Computer.Screen.WorkingArea.Width > 800 And My.Computer.Screen.WorkingArea.Height > 600) Then ' 如果解析度是比 800 * 600 大，才需要進行解析度轉換

                Dim i As Integer

                ' For a 1280 by 1024 working area, widthRatio is 1.6 and heightRatio is about
                ' 1.707.
                widthRatio = My.Computer.Screen.WorkingArea.Width / 800 ' 計算寬度的比例
                heightRatio = My.Computer.Screen.WorkingArea.Height / 600 ' 計算高度的比例

                ' The Double product is implicitly rounded back to an Integer, so a 500-pixel-wide
                ' form becomes 800 at ratio 1.6.
                form.Width = form.Width * widthRatio ' 重設視窗的寬度
                form.Height = form.Height * heightRatio ' 重設視窗的高度

                ' Only direct children are passed here; ScaleControl reaches deeper levels through
                ' its own recursion.
                For i = 0 To form.Controls.Count - 1

                    ScaleControl(form.Controls(i), scaleGrids)
                Next i

            End If

        Catch
            ' An exception from any control, including one raised deep inside the recursive
            ' ScaleControl calls, ends scaling at that point, so later controls stay unscaled; the
            ' error text is shown after a localized prefix.
            MsgBox(StringTable.Text30710() & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    Sub ConvertControlTree(ByRef ctrl As Control, Optional scaleGrids As Boolean = True)
        Dim i As Integer = 0
        ' Dispatch compares the control's full run-time type name against StringTable entries; the
        ' first and last branches leave matching controls unchanged.
        If ctrl.GetType.ToString = StringTable.Text30711() Or ctrl.GetType.ToString = StringTable.Text30712() Then
        ElseIf ctrl.GetType.ToString = StringTable.Text30713() Then
            Dim textBox As New mySWTOOL.melraRel.myTextbox1.MyTextbox
            textBox = ctrl
            textBox.BackColor = DataHelpers.agkp
            textBox.InActiveBackColor = DataHelpers.agkq
            textBox.ActiveBackColor = DataHelpers.agkp
            ctrl = textBox
        ElseIf ctrl.GetType.ToString = StringTable.Text30714() Then
        End If
        ' Children are visited whatever branch matched, so every descendant of ctrl is checked.
        If ctrl.Controls.Count >= 1 Then
            For i = 0 To ctrl.Controls.Count - 1
                ConvertControlTree(ctrl.Controls(i), scaleGrids)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Recomputes the ratios itself, so it can scale a single control without going through
    ''' ScaleForm.
    ''' </summary>
    Sub ScaleControl(ByRef ctrl As Control, Optional scaleGrids As Boolean = True)
        Dim i As Integer = 0
        ' When this test fails, nothing at this level changes, but the recursion at the end still
        ' visits every child, and each child also does nothing.
        If My.Computer.Screen.WorkingArea.Width > 800 And My.Computer.Screen.WorkingArea.Height > 600 Then ' 如果解析度是比 800 * 600 大，才需要進行解析度轉換

            widthRatio = My.Computer.Screen.WorkingArea.Width / 800 ' 計算寬度的比例
            heightRatio = My.Computer.Screen.WorkingArea.Height / 600 ' 計算高度的比例
            ' Size and location use per-axis ratios; Left and Top are relative to the parent,
            ' which gets the same factors, so the layout keeps its proportions.
            ctrl.Width = ctrl.Width * widthRatio
            ctrl.Height = ctrl.Height * heightRatio
            ctrl.Left = ctrl.Left * widthRatio ' 重設視窗離左邊的距離
            ctrl.Top = ctrl.Top * heightRatio ' 重設視窗離頂端的距離
            ' Margin is scaled from its own values, per axis.
            ctrl.Margin = New Padding(ctrl.Margin.Left * widthRatio, ctrl.Margin.Top * heightRatio, ctrl.Margin.Right * widthRatio, ctrl.Margin.Bottom * heightRatio) ' 重設字到邊緣的距離
            ctrl.Padding = New Padding(ctrl.Padding.Left * widthRatio, ctrl.Padding.Top * heightRatio, ctrl.Padding.Right * widthRatio, ctrl.Padding.Bottom * heightRatio) ' 重設字到邊緣的距離
            ' Stored before the collapse below, so DataHelpers.agkr keeps the pure width ratio
            ' (1.6 in the 1280 by 1024 example), which status item widths and ScaleGridColumns
            ' use.
            DataHelpers.agkr = widthRatio
            DataHelpers.agks = heightRatio
            ' From here on, fonts and strip items use one uniform ratio so text is not stretched:
            ' 1.6 and 1.707 both become 1.6, and a 9-point font becomes 14.4 points.
            widthRatio = Math.Min(widthRatio, heightRatio) ' 所以會取最小的比例
            heightRatio = widthRatio
            ' Only the first matching branch runs, so a type name listed in several branches is
            ' handled by the earliest one.
            If ctrl.GetType.ToString = StringTable.Text30715() Then
                ' Pins the status strip to its parent's bottom edge after its height changed; this
                ' reads ctrl.Parent, so the control must already be parented.
                ctrl.Top = ctrl.Parent.Height - ctrl.Height
                Dim statusBar As New StatusStrip
                statusBar = ctrl
                Dim j As Integer = 0
                For j = 0 To statusBar.Items.Count - 1
                    ' Item heights use the uniform ratio, while widths use the unclamped width
                    ' ratio saved in DataHelpers.agkr.
                    statusBar.Items.Item(j).Height = CDbl(statusBar.Items.Item(j).Height) * heightRatio
                    statusBar.Items.Item(j).Width = CDbl(statusBar.Items.Item(j).Width) * DataHelpers.agkr
                    statusBar.Items.Item(j).Font = New Font(statusBar.Items.Item(j).Font.FontFamily, CSng(statusBar.Items.Item(j).Font.Size * widthRatio), statusBar.Items.Item(j).Font.Style, GraphicsUnit.Point)
                Next j
                ctrl = statusBar
            ElseIf ctrl.GetType.ToString = StringTable.Text30716() Then
                Dim toolBar As New ToolStrip
                Dim j As Integer = 0
                toolBar = ctrl
                ' The image width is scaled, but the image height is taken from the toolbar's
                ' Height, which was already scaled above.
                toolBar.ImageScalingSize = New Size(toolBar.ImageScalingSize.Width * heightRatio, toolBar.Height)
                For j = 0 To toolBar.Items.Count - 1
                    ' A zero or negative bottom padding is raised to 1 first so that scaling
                    ' leaves a visible gap: 1 times 1.6 rounds to 2.
                    If toolBar.Items(j).Padding.Bottom <= 0 Then
                        toolBar.Items(j).Padding = New System.Windows.Forms.Padding(toolBar.Items(j).Padding.Left, toolBar.Items(j).Padding.Top, toolBar.Items(j).Padding.Right, 1) ' 重設字到邊緣的距離
                    End If

                    toolBar.Items(j).Padding = New System.Windows.Forms.Padding(toolBar.Items(j).Padding.Left * heightRatio, toolBar.Items(j).Padding.Top * heightRatio, toolBar.Items(j).Padding.Right * heightRatio, toolBar.Items(j).Padding.Bottom * heightRatio) ' 重設字到邊緣的距離
                    ' Margin is scaled from its own values by the same ratio.
                    toolBar.Items(j).Margin = New System.Windows.Forms.Padding(toolBar.Items(j).Margin.Left * heightRatio, toolBar.Items(j).Margin.Top * heightRatio, toolBar.Items(j).Margin.Right * heightRatio, toolBar.Items(j).Margin.Bottom * heightRatio) ' 重設字到邊緣的距離
                    toolBar.Items.Item(j).Font = New Font(toolBar.Items.Item(j).Font.FontFamily, CSng(toolBar.Items.Item(j).Font.Size * widthRatio), toolBar.Items.Item(j).Font.Style, GraphicsUnit.Point)
                Next j
                ctrl = toolBar
            ElseIf ctrl.GetType.ToString = StringTable.Text30717() Then
                Dim menuBar As New MenuStrip
                Dim j As Integer = 0
                menuBar = ctrl
                For j = 0 To menuBar.Items.Count - 1
                    menuBar.Items.Item(j).Font = New Font(menuBar.Items.Item(j).Font.FontFamily, CSng(menuBar.Items.Item(j).Font.Size * widthRatio), menuBar.Items.Item(j).Font.Style, GraphicsUnit.Point)
                Next j
                ctrl = menuBar
            ElseIf ctrl.GetType.ToString = StringTable.Text30718() Then
                ' With scaleGrids False, the grid's size and position were still scaled above;
                ' only the row, header and font changes are skipped.
                If scaleGrids Then
                    Dim grid As New DataGridView
                    grid = ctrl
                    ' Row templates of 22 pixels or less are set to 20 before scaling, so at ratio
                    ' 1.6 an 18-pixel row and a 22-pixel row both end at 32.
                    If grid.RowTemplate.Height <= 22 Then grid.RowTemplate.Height = 20
                    grid.ColumnHeadersHeight *= heightRatio
                    grid.RowHeadersWidth *= widthRatio

                    grid.RowTemplate.Height *= heightRatio
                    ' Every cell style font is built from the grid's own Font, not from the
                    ' style's previous font, so separate style fonts are replaced.
                    grid.AlternatingRowsDefaultCellStyle.Font = New Font(ctrl.Font.FontFamily, CSng(ctrl.Font.Size * widthRatio), ctrl.Font.Style, GraphicsUnit.Point)
                    grid.ColumnHeadersDefaultCellStyle.Font = New Font(ctrl.Font.FontFamily, CSng(ctrl.Font.Size * widthRatio), ctrl.Font.Style, GraphicsUnit.Point)
                    grid.RowHeadersDefaultCellStyle.Font = New Font(ctrl.Font.FontFamily, CSng(ctrl.Font.Size * widthRatio), ctrl.Font.Style, GraphicsUnit.Point)
                    grid.RowsDefaultCellStyle.Font = New Font(ctrl.Font.FontFamily, CSng(ctrl.Font.Size * widthRatio), ctrl.Font.Style, GraphicsUnit.Point)
                    grid.RowHeadersDefaultCellStyle.Font = New Font(ctrl.Font.FontFamily, CSng(ctrl.Font.Size * widthRatio), ctrl.Font.Style, GraphicsUnit.Point)
                    ctrl = grid
                End If
            ElseIf ctrl.GetType.ToString = StringTable.Text30719() Or ctrl.GetType.ToString = StringTable.Text30720() Or ctrl.GetType.ToString = StringTable.Text30721() Or ctrl.GetType.ToString = StringTable.Text30722() Or ctrl.GetType.ToString = StringTable.Text30723() Or ctrl.GetType.ToString = StringTable.LazyString26056() Or ctrl.GetType.ToString = StringTable.Text30724() Or ctrl.GetType.ToString = StringTable.Text30725() Or ctrl.GetType.ToString = StringTable.Text30726() Or ctrl.GetType.ToString = StringTable.Text30727() Or ctrl.GetType.ToString = StringTable.Text30728() Or ctrl.GetType.ToString = StringTable.Text30715() Then
                ' These types get their font scaled by the uniform ratio; their size and position
                ' were already handled above.
                ctrl.Font = New Font(ctrl.Font.FontFamily, CSng(ctrl.Font.Size * widthRatio), ctrl.Font.Style, GraphicsUnit.Point) ' 重設字體大小
            ElseIf ctrl.GetType.ToString = StringTable.Text30711() Or ctrl.GetType.ToString = StringTable.Text30729() Or ctrl.GetType.ToString = StringTable.Text30730() Or ctrl.GetType.ToString = StringTable.Text30731() Or ctrl.GetType.ToString = StringTable.Text30732() Or ctrl.GetType.ToString = StringTable.Text30712() Then
                ' heightRatio equals widthRatio after the collapse, so these fonts grow by the
                ' same factor as the branch above.
                ctrl.Font = New Font(ctrl.Font.FontFamily, CSng(ctrl.Font.Size * heightRatio), ctrl.Font.Style, GraphicsUnit.Point) ' 重設字體大小
            ElseIf ctrl.GetType.ToString = StringTable.Text30713() Then
                ' Besides Font, the box keeps separate fonts for its active and inactive states,
                ' and each is scaled from its own current size.
                Dim textBox As New mySWTOOL.melraRel.myTextbox1.MyTextbox
                textBox = ctrl
                textBox.Font = New Font(ctrl.Font.FontFamily, CSng(ctrl.Font.Size * widthRatio), ctrl.Font.Style, GraphicsUnit.Point) ' 重設字體大小
                textBox.ActiveFont = New Font(textBox.ActiveFont.FontFamily, CSng(textBox.ActiveFont.Size * widthRatio), textBox.ActiveFont.Style, GraphicsUnit.Point) ' 重設字體大小
                textBox.InActiveFont = New Font(textBox.InActiveFont.FontFamily, CSng(textBox.InActiveFont.Size * widthRatio), textBox.InActiveFont.Style, GraphicsUnit.Point)
                ctrl = textBox
            ElseIf ctrl.GetType.ToString = StringTable.Text30733() Then
                Dim helpBox As New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
                helpBox = ctrl
                helpBox.Font = New Font(ctrl.Font.FontFamily, CSng(ctrl.Font.Size * widthRatio), ctrl.Font.Style, GraphicsUnit.Point) ' 重設字體大小
                helpBox.ActiveFont = New Font(helpBox.ActiveFont.FontFamily, CSng(helpBox.ActiveFont.Size * widthRatio), helpBox.ActiveFont.Style, GraphicsUnit.Point) ' 重設字體大小
                helpBox.InActiveFont = New Font(helpBox.InActiveFont.FontFamily, CSng(helpBox.InActiveFont.Size * widthRatio), helpBox.InActiveFont.Style, GraphicsUnit.Point)
                ctrl = helpBox
            ElseIf ctrl.GetType.ToString = StringTable.Text30714() Then
                Dim dateBox As New mySWTOOL.melraRel.Mydate1.MyDate()
                dateBox = ctrl
                dateBox.Font = New Font(ctrl.Font.FontFamily, CSng(ctrl.Font.Size * widthRatio), ctrl.Font.Style, GraphicsUnit.Point) ' 重設字體大小
                ' The embedded cal control has its own font, which does not follow the outer
                ' control's font, so it is scaled separately.
                dateBox.cal.Font = New Font(dateBox.cal.Font.FontFamily, CSng(dateBox.cal.Font.Size * widthRatio), dateBox.cal.Font.Style, GraphicsUnit.Point) ' 重設字體大小
                dateBox.ActiveFont = New Font(dateBox.ActiveFont.FontFamily, CSng(dateBox.ActiveFont.Size * widthRatio), dateBox.ActiveFont.Style, GraphicsUnit.Point) ' 重設字體大小
                dateBox.InActiveFont = New Font(dateBox.InActiveFont.FontFamily, CSng(dateBox.InActiveFont.Size * widthRatio), dateBox.InActiveFont.Style, GraphicsUnit.Point)
                ctrl = dateBox
            ElseIf ctrl.GetType.ToString = StringTable.Text30734() Then
                Dim dateBox As New myGTOOL.Tools.MyDate()
                dateBox = ctrl
                dateBox.Font = New Font(ctrl.Font.FontFamily, CSng(ctrl.Font.Size * widthRatio), ctrl.Font.Style, GraphicsUnit.Point) ' 重設字體大小
                dateBox.cal.Font = New Font(dateBox.cal.Font.FontFamily, CSng(dateBox.cal.Font.Size * widthRatio), dateBox.cal.Font.Style, GraphicsUnit.Point) ' 重設字體大小
                dateBox.ActiveFont = New Font(dateBox.ActiveFont.FontFamily, CSng(dateBox.ActiveFont.Size * widthRatio), dateBox.ActiveFont.Style, GraphicsUnit.Point) ' 重設字體大小
                dateBox.InActiveFont = New Font(dateBox.InActiveFont.FontFamily, CSng(dateBox.InActiveFont.Size * widthRatio), dateBox.InActiveFont.Style, GraphicsUnit.Point)
                ctrl = dateBox
            ElseIf ctrl.GetType.ToString = StringTable.Text30735() Then
                Dim textBox As New myGTOOL.Tools.MyTextbox()
                textBox = ctrl
                textBox.Font = New Font(ctrl.Font.FontFamily, CSng(ctrl.Font.Size * widthRatio), ctrl.Font.Style, GraphicsUnit.Point) ' 重設字體大小
                textBox.ActiveFont = New Font(textBox.ActiveFont.FontFamily, CSng(textBox.ActiveFont.Size * widthRatio), textBox.ActiveFont.Style, GraphicsUnit.Point) ' 重設字體大小
                textBox.InActiveFont = New Font(textBox.InActiveFont.FontFamily, CSng(textBox.InActiveFont.Size * widthRatio), textBox.InActiveFont.Style, GraphicsUnit.Point)
                ctrl = textBox
            End If
        End If

        ' Each child recomputes both ratios on entry, so it starts again from the per-axis values
        ' rather than the collapsed one.
        If ctrl.Controls.Count = 0 Then
        Else
            For i = 0 To ctrl.Controls.Count - 1
                ScaleControl(ctrl.Controls(i), scaleGrids)
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Widens the grid's columns after the grid itself has been scaled; a 120-pixel column at ratio
    ''' 1.6 becomes 192.
    ''' </summary>
    Sub ScaleGridColumns(ByRef grid As DataGridView, Optional ratio As Double = -1)

        ' A value of -1 means no ratio was given, and the width ratio last stored by ScaleControl
        ' is used instead.
        If ratio = -1 Then ratio = DataHelpers.agkr
        Try
            Dim i As Integer = 0
            For i = 0 To grid.Columns.Count - 1
                grid.Columns(i).Width *= ratio

            Next i
        Catch
            ' A failure on any column stops the loop, so the columns after it keep their old
            ' widths; the error text follows a localized prefix.
            MsgBox(StringTable.Text30736() & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Module
End Namespace
