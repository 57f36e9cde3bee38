' Scales a form designed for an 800×600 screen, and every control inside it, up to the current
' working area. Form_Skin marks each form once, undoes font autoscaling, grows the form, then
' passes each direct child to formatcntrl. formatcntrl scales size, position, margin and padding
' per axis, adjusts fonts and strips by type, and recurses into children. It also stores the
' per-axis ratios in DGCELLWIDTHRATIO and DGCELLHEIGHTRATIO, and DGridSkin uses the first by
' default to widen grid columns, so it should run after formatcntrl. FormatCntrl1 is a separate
' recursive pass that only recolours MyTextbox controls.
Namespace ValriLio
Module FormSkin
    ''' <summary>
    ''' Shared by every call in the module, but recomputed from the screen at the start of each
    ''' scaling call, so a value left over from an earlier call is never used as a ratio.
    ''' </summary>
    Dim WidthRatio, HeightRatio As Double
    ' The forms already scaled: Mono raises Load again when SetFrmLocation makes a form an MDI child.
    ReadOnly Skinned As New Runtime.CompilerServices.ConditionalWeakTable(Of Form, Form)

    ''' <summary>
    ''' Scales a form once from an 800×600 design size. Calling it again on the same form changes
    ''' nothing. Nothing changes unless the working area is larger in both directions.
    ''' </summary>
    Public Sub Form_Skin(ByRef myform As Form, Optional IsFormatGrid As Boolean = True)
        ' Any exception shows a critical message and stops scaling partway, and the form stays
        ' recorded in Skinned, so a later call will not retry it.
        Try
            Dim Done As Form = Nothing
            ' The table holds forms weakly, so recording a form does not keep a closed form alive.
            If Skinned.TryGetValue(myform, Done) Then Exit Sub
            ' The form is recorded before scaling starts, so a Load raised again while scaling is
            ' underway also exits here; this guard also keeps Add from seeing a duplicate key.
            Skinned.Add(myform, myform)

            ' Both axes must exceed the design size: a 1024×600 area scales nothing. For 1366×728,
            ' WidthRatio = 1366/800 = 1.7075 and HeightRatio = 728/600 ≈ 1.2133.
            If My.Computer.Screen.WorkingArea.Width > 800 And My.Computer.Screen.WorkingArea.Height > 600 Then
                Dim i As Integer
                WidthRatio = My.Computer.Screen.WorkingArea.Width / 800
                HeightRatio = My.Computer.Screen.WorkingArea.Height / 600

                ' The font's autoscaling from the 6×13 design font (Mono's is 7×14) is undone first.
                If myform.AutoScaleMode = AutoScaleMode.Font Then myform.Scale(New SizeF(6 / myform.AutoScaleDimensions.Width, 13 / myform.AutoScaleDimensions.Height))
                ' Integer times Double is rounded back into the Integer property: 640 × 1.7075 =
                ' 1092.8 gives 1093.
                myform.Width *= WidthRatio
                myform.Height *= HeightRatio
                ' Only direct children are passed here; formatcntrl handles deeper levels itself.
                For i = 0 To myform.Controls.Count - 1
                    formatcntrl(myform.Controls(i), IsFormatGrid)
                Next
            End If
        Catch
            ' Err.Description carries the message of the exception that was caught.
            MsgBox("ERR/Form_Skin/001" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Walks the whole control tree but changes only MyTextbox controls, setting their normal,
    ''' inactive and active back colours; matched Button, StylishButton and MyDate controls are left
    ''' unchanged.
    ''' </summary>
    Public Sub FormatCntrl1(ByRef cntrl As Control, Optional IsFormatGrid As Boolean = True)
        Dim i As Integer = 0
        ' Types are matched by full name string, so a subclass of one of these types matches no
        ' branch.
        If cntrl.GetType.ToString = "mySWTOOL.melraRel.MyButton.StylishButton" Or
            cntrl.GetType.ToString = "System.Windows.Forms.Button" Then
        ElseIf cntrl.GetType.ToString = "mySWTOOL.melraRel.myTextbox1.MyTextbox" Then
            Dim mytext As New mySWTOOL.melraRel.myTextbox1.MyTextbox
            mytext = CType(cntrl, mySWTOOL.melraRel.myTextbox1.MyTextbox)
            mytext.BackColor = TxtBackColor
            mytext.InActiveBackColor = TxtABackColor
            mytext.ActiveBackColor = TxtBackColor
            cntrl = mytext
        ElseIf cntrl.GetType.ToString = "mySWTOOL.melraRel.Mydate1.MyDate" Then
        End If
        ' Recurses so that textboxes nested in panels, group boxes or tabs are recoloured too.
        If cntrl.Controls.Count >= 1 Then
            For i = 0 To cntrl.Controls.Count - 1
                FormatCntrl1(cntrl.Controls(i), IsFormatGrid)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Scales one control and then, recursively, its children. Size and position use separate width
    ''' and height ratios, so a layout stretches to the screen shape, while fonts use a single
    ''' ratio.
    ''' </summary>
    Public Sub formatcntrl(ByRef cntrl As Control, Optional IsFormatGrid As Boolean = True)
        Dim i As Integer = 0
        If My.Computer.Screen.WorkingArea.Width > 800 And My.Computer.Screen.WorkingArea.Height > 600 Then
            WidthRatio = My.Computer.Screen.WorkingArea.Width / 800
            HeightRatio = My.Computer.Screen.WorkingArea.Height / 600
            cntrl.Width *= WidthRatio
            cntrl.Height *= HeightRatio
            ' Left and Top are scaled as well, so a control at x = 100 moves to 171 on a 1366-wide
            ' area and keeps its place in the stretched parent.
            cntrl.Left *= WidthRatio
            cntrl.Top *= HeightRatio
            cntrl.Margin = New Padding(cntrl.Margin.Left * WidthRatio, cntrl.Margin.Top * HeightRatio, cntrl.Margin.Right * WidthRatio, cntrl.Margin.Bottom * HeightRatio)
            cntrl.Padding = New Padding(cntrl.Padding.Left * WidthRatio, cntrl.Padding.Top * HeightRatio, cntrl.Padding.Right * WidthRatio, cntrl.Padding.Bottom * HeightRatio)
            ' The per-axis ratios are saved before they are collapsed below, because DGridSkin and
            ' the status strip item widths need the true width ratio.
            DGCELLWIDTHRATIO = WidthRatio
            DGCELLHEIGHTRATIO = HeightRatio
            ' Both ratios become the smaller one, so fonts grow evenly without overflowing the
            ' shorter axis. For 1366×728, both become 1.2133. This does not leak into children,
            ' because each recursive call recomputes the ratios first.
            WidthRatio = Math.Min(WidthRatio, HeightRatio)
            HeightRatio = WidthRatio

            If cntrl.GetType.ToString = "System.Windows.Forms.StatusStrip" Then
                ' The strip is pinned to the bottom of its parent. This relies on the parent
                ' having already been resized, which holds because Form_Skin scales the form
                ' before its children.
                cntrl.Top = cntrl.Parent.Height - cntrl.Height
                Dim mytext As New StatusStrip
                mytext = CType(cntrl, System.Windows.Forms.StatusStrip)
                Dim allbutn As Integer = 0
                For allbutn = 0 To mytext.Items.Count - 1
                    mytext.Items(allbutn).Height *= HeightRatio
                    ' Item width uses the saved per-axis width ratio, while height and font use
                    ' the collapsed ratio.
                    mytext.Items(allbutn).Width *= DGCELLWIDTHRATIO
                    mytext.Items(allbutn).Font = New System.Drawing.Font(mytext.Items(allbutn).Font.FontFamily, mytext.Items(allbutn).Font.Size * WidthRatio, mytext.Items(allbutn).Font.Style, System.Drawing.GraphicsUnit.Point)
                Next
                cntrl = mytext

            ElseIf cntrl.GetType.ToString = "System.Windows.Forms.ToolStrip" Then
                Dim mytext As New ToolStrip
                Dim allbutn As Integer = 0
                mytext = CType(cntrl, System.Windows.Forms.ToolStrip)

                ' The image width is scaled, but the image height is set to the strip's own
                ' height, which was already scaled above.
                mytext.ImageScalingSize = New System.Drawing.Size(mytext.ImageScalingSize.Width * HeightRatio, mytext.Height)
                For allbutn = 0 To mytext.Items.Count - 1
                    ' A zero bottom padding is raised to 1 so that scaling can give it a nonzero
                    ' size: 1 × 1.6 rounds to 2, though 1 × 1.2133 stays 1.
                    If mytext.Items(allbutn).Padding.Bottom <= 0 Then
                        mytext.Items(allbutn).Padding = New Padding(mytext.Items(allbutn).Padding.Left, mytext.Items(allbutn).Padding.Top, mytext.Items(allbutn).Padding.Right, 1)
                    End If

                    mytext.Items(allbutn).Padding = New Padding(mytext.Items(allbutn).Padding.Left * HeightRatio, mytext.Items(allbutn).Padding.Top * HeightRatio, mytext.Items(allbutn).Padding.Right * HeightRatio, mytext.Items(allbutn).Padding.Bottom * HeightRatio)
                    mytext.Items(allbutn).Margin = New Padding(mytext.Items(allbutn).Margin.Left * HeightRatio, mytext.Items(allbutn).Margin.Top * HeightRatio, mytext.Items(allbutn).Margin.Right * HeightRatio, mytext.Items(allbutn).Margin.Bottom * HeightRatio)
                    mytext.Items(allbutn).Font = New System.Drawing.Font(mytext.Items(allbutn).Font.FontFamily, mytext.Items(allbutn).Font.Size * WidthRatio, mytext.Items(allbutn).Font.Style, System.Drawing.GraphicsUnit.Point)
                Next
                cntrl = mytext
            ElseIf cntrl.GetType.ToString = "System.Windows.Forms.MenuStrip" Then
                Dim mytext As New MenuStrip
                Dim allbutn As Integer = 0
                mytext = CType(cntrl, System.Windows.Forms.MenuStrip)

                For allbutn = 0 To mytext.Items.Count - 1
                    ' For menus, only the top-level item fonts change; the bar size was already
                    ' scaled above.
                    mytext.Items(allbutn).Font = New System.Drawing.Font(mytext.Items(allbutn).Font.FontFamily, mytext.Items(allbutn).Font.Size * WidthRatio, mytext.Items(allbutn).Font.Style, System.Drawing.GraphicsUnit.Point)
                Next
                cntrl = mytext

            ElseIf cntrl.GetType.ToString = "System.Windows.Forms.DataGridView" Then
                ' When IsFormatGrid is False, the grid keeps only the geometry scaling done above;
                ' heights and fonts stay as designed.
                If IsFormatGrid Then
                    Dim mytext As New DataGridView
                    mytext = CType(cntrl, System.Windows.Forms.DataGridView)
                    ' Row templates of 22 or less are first normalised to 20, so 22 becomes 20 and
                    ' then 20 × 1.2133 ≈ 24. Taller templates are scaled as they are.
                    If mytext.RowTemplate.Height <= 22 Then
                        mytext.RowTemplate.Height = 20
                    End If
                    mytext.ColumnHeadersHeight *= HeightRatio
                    mytext.RowHeadersWidth *= WidthRatio
                    mytext.RowTemplate.Height *= HeightRatio

                    ' Each style font is built from the grid's own Font, so every style ends up at
                    ' the grid font size times the ratio, whatever it was set to before. The
                    ' grid's own Font itself is not changed in this branch.
                    mytext.AlternatingRowsDefaultCellStyle.Font = New System.Drawing.Font(cntrl.Font.FontFamily, cntrl.Font.Size * WidthRatio, cntrl.Font.Style, System.Drawing.GraphicsUnit.Point)
                    mytext.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(cntrl.Font.FontFamily, cntrl.Font.Size * WidthRatio, cntrl.Font.Style, System.Drawing.GraphicsUnit.Point)
                    mytext.RowHeadersDefaultCellStyle.Font = New System.Drawing.Font(cntrl.Font.FontFamily, cntrl.Font.Size * WidthRatio, cntrl.Font.Style, System.Drawing.GraphicsUnit.Point)
                    mytext.RowsDefaultCellStyle.Font = New System.Drawing.Font(cntrl.Font.FontFamily, cntrl.Font.Size * WidthRatio, cntrl.Font.Style, System.Drawing.GraphicsUnit.Point)
                    mytext.RowHeadersDefaultCellStyle.Font = New System.Drawing.Font(cntrl.Font.FontFamily, cntrl.Font.Size * WidthRatio, cntrl.Font.Style, System.Drawing.GraphicsUnit.Point)

                    cntrl = mytext

                End If
            ElseIf cntrl.GetType.ToString = "System.Windows.Forms.Label" _
                Or cntrl.GetType.ToString = "System.Windows.Forms.LinkLabel" _
                Or cntrl.GetType.ToString = "System.Windows.Forms.DateTimePicker" _
                Or cntrl.GetType.ToString = "System.Windows.Forms.TextBox" Or cntrl.GetType.ToString = "System.Windows.Forms.MaskedTextBox" Or cntrl.GetType.ToString = "System.Windows.Forms.ComboBox" _
                Or cntrl.GetType.ToString = "System.Windows.Forms.CheckBox" Or cntrl.GetType.ToString = "System.Windows.Forms.TabControl" _
                Or cntrl.GetType.ToString = "System.Windows.Forms.RadioButton" Or cntrl.GetType.ToString = "System.Windows.Forms.MonthCalendar" _
                Or cntrl.GetType.ToString = "System.Windows.Forms.RichTextBox" Or cntrl.GetType.ToString = "System.Windows.Forms.StatusStrip" Then

                ' Sizes are built in points, so a 8.25 pt font becomes about 10 pt at a ratio of
                ' 1.2133.
                cntrl.Font = New System.Drawing.Font(cntrl.Font.FontFamily, cntrl.Font.Size * WidthRatio, cntrl.Font.Style, System.Drawing.GraphicsUnit.Point)
            ElseIf cntrl.GetType.ToString = "mySWTOOL.melraRel.MyButton.StylishButton" _
                    Or cntrl.GetType.ToString = "Microsoft.VisualBasic.Compatibility.VB6.DirListBox" _
                    Or cntrl.GetType.ToString = "Microsoft.VisualBasic.Compatibility.VB6.DriveListBox" _
                    Or cntrl.GetType.ToString = "Microsoft.VisualBasic.Compatibility.VB6.FileListBox" _
                    Or cntrl.GetType.ToString = "System.Windows.Forms.Button" Then
                ' At this point HeightRatio equals WidthRatio, so buttons and VB6 list boxes grow
                ' by the same factor as the controls above.
                cntrl.Font = New System.Drawing.Font(cntrl.Font.FontFamily, cntrl.Font.Size * HeightRatio, cntrl.Font.Style, System.Drawing.GraphicsUnit.Point)
            ElseIf cntrl.GetType.ToString = "mySWTOOL.melraRel.myTextbox1.MyTextbox" Then
                Dim mytext As New mySWTOOL.melraRel.myTextbox1.MyTextbox
                mytext = CType(cntrl, mySWTOOL.melraRel.myTextbox1.MyTextbox)
                ' cntrl.Font is read before it is replaced. The active and inactive fonts are
                ' scaled separately, because the control swaps between them on focus.
                mytext.Font = New System.Drawing.Font(cntrl.Font.FontFamily, cntrl.Font.Size * WidthRatio, cntrl.Font.Style, System.Drawing.GraphicsUnit.Point)
                mytext.ActiveFont = New System.Drawing.Font(mytext.ActiveFont.FontFamily, mytext.ActiveFont.Size * WidthRatio, mytext.ActiveFont.Style, System.Drawing.GraphicsUnit.Point)
                mytext.InActiveFont = New System.Drawing.Font(mytext.InActiveFont.FontFamily, mytext.InActiveFont.Size * WidthRatio, mytext.InActiveFont.Style, System.Drawing.GraphicsUnit.Point)
                cntrl = mytext
            ElseIf cntrl.GetType.ToString = "mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox" Then
                Dim mytext As New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
                mytext = CType(cntrl, mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox)
                mytext.Font = New System.Drawing.Font(cntrl.Font.FontFamily, cntrl.Font.Size * WidthRatio, cntrl.Font.Style, System.Drawing.GraphicsUnit.Point)
                mytext.ActiveFont = New System.Drawing.Font(mytext.ActiveFont.FontFamily, mytext.ActiveFont.Size * WidthRatio, mytext.ActiveFont.Style, System.Drawing.GraphicsUnit.Point)
                mytext.InActiveFont = New System.Drawing.Font(mytext.InActiveFont.FontFamily, mytext.InActiveFont.Size * WidthRatio, mytext.InActiveFont.Style, System.Drawing.GraphicsUnit.Point)
                cntrl = mytext
            ElseIf cntrl.GetType.ToString = "mySWTOOL.melraRel.Mydate1.MyDate" Then
                Dim mytext As New mySWTOOL.melraRel.Mydate1.MyDate
                mytext = CType(cntrl, mySWTOOL.melraRel.Mydate1.MyDate)
                mytext.Font = New System.Drawing.Font(cntrl.Font.FontFamily, cntrl.Font.Size * WidthRatio, cntrl.Font.Style, System.Drawing.GraphicsUnit.Point)
                ' The embedded calendar's font is scaled as well, alongside the date control's own
                ' three fonts.
                mytext.cal.Font = New System.Drawing.Font(mytext.cal.Font.FontFamily, mytext.cal.Font.Size * WidthRatio, mytext.cal.Font.Style, System.Drawing.GraphicsUnit.Point)
                mytext.ActiveFont = New System.Drawing.Font(mytext.ActiveFont.FontFamily, mytext.ActiveFont.Size * WidthRatio, mytext.ActiveFont.Style, System.Drawing.GraphicsUnit.Point)
                mytext.InActiveFont = New System.Drawing.Font(mytext.InActiveFont.FontFamily, mytext.InActiveFont.Size * WidthRatio, mytext.InActiveFont.Style, System.Drawing.GraphicsUnit.Point)
                cntrl = mytext
            End If
        End If
        ' Leaf controls stop here; otherwise every child is scaled with ratios recomputed in its
        ' own call.
        If cntrl.Controls.Count = 0 Then
            Exit Sub
        End If
        For i = 0 To cntrl.Controls.Count - 1
            formatcntrl(cntrl.Controls(i), IsFormatGrid)
        Next
    End Sub


    ''' <summary>
    ''' Multiplies every column width by DgWdth. The default of -1 means the width ratio last saved
    ''' by formatcntrl, which is set only after formatcntrl has run on a screen larger than 800×600.
    ''' For example, a 100-wide column becomes 171 at a ratio of 1.7075. Calling it twice on the
    ''' same grid scales the columns twice.
    ''' </summary>
    Public Sub DGridSkin(ByRef DgView As DataGridView, Optional DgWdth As Double = -1)
        If DgWdth = -1 Then
            DgWdth = DGCELLWIDTHRATIO
        End If
        Try
            Dim i As Integer = 0
            For i = 0 To DgView.Columns.Count - 1
                DgView.Columns(i).Width *= DgWdth
            Next
        Catch
            ' An exception stops the loop, so columns after the one that failed keep their old
            ' widths.
            MsgBox("ERR/Form_Skin/002" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Module
End Namespace
