' A borderless Windows Forms dialog where the user picks an account from a database-backed help
' box and a company from a drop-down list. On load it arranges itself, rebuilds the help box's
' columns and filter condition from current settings, fills the company list and focuses the
' account box. Escape or the exit button closes it, F10 calls ExportButtonClick, and any close
' makes the main window visible again.
Imports System.ComponentModel
Imports App.Forms
Imports Localization

Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ReportForm2
    Inherits System.Windows.Forms.Form

    Private _lastSelection As DataHelpers.DataAccessor = Nothing
    Private _detailTarget As DataHelpers.DataAccessor = Nothing


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, when disposing is True, and not
        ' from finalization; the base class runs in both cases.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.AccountBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ProceedButton = New System.Windows.Forms.Button()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.CompanyList = New System.Windows.Forms.ComboBox()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.RememberBox = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(773, 1)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = Localization.StringTable.ExitButtonName()
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
        Me.ExitButton.TabIndex = 102
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = Localization.StringTable.ExitButtonText()
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = Localization.StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 101
        Me.TitleLabel.Text = Localization.StringTable.GetString14748()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AccountBox
        '
        Me.AccountBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.AccountBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AlternateFontName(), 9.0!)
        Me.AccountBox.ActiveForeColor = System.Drawing.Color.Black
        Me.AccountBox.AllowHelp = False
        Me.AccountBox.AllowsNegative = False
        Me.AccountBox.AllowsSpaces = True
        Me.AccountBox.AllowType = False
        Me.AccountBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.AccountBox.BackColor = System.Drawing.Color.White
        Me.AccountBox.BlankRowAdd = False
        Me.AccountBox.CharCase = True
        Me.AccountBox.conStr = Nothing
        Me.AccountBox.DbCondition = Localization.StringTable.EmptyText()
        Me.AccountBox.DbFieldNames = New String() {Localization.StringTable.FieldName1(), Localization.StringTable.FieldName2(), Localization.StringTable.FieldName3(), Localization.StringTable.FieldName5(), Localization.StringTable.FieldName6()}
        Me.AccountBox.DbFieldWidth = New Integer() {400, 150, 120, 50, 50}
        Me.AccountBox.DbGridHeadText = New String() {Localization.StringTable.CachedString634(), Localization.StringTable.CachedString635(), Localization.StringTable.GridHeader3(), Localization.StringTable.GridHeader4(), Localization.StringTable.GridHeader5()}
        Me.AccountBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.AccountBox.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.AccountBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Database
        Me.AccountBox.DbTableName = Localization.StringTable.AccountTableName()
        Me.AccountBox.DecimalsPlaces = CType(0, Short)
        Me.AccountBox.EnableHelpButton = False
        Me.AccountBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccountBox.ForeColor = System.Drawing.Color.Black
        Me.AccountBox.GrdHlp = Nothing
        Me.AccountBox.GridAllowSorted = True
        Me.AccountBox.HasParentCntrl = True
        Me.AccountBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.AccountBox.HelpImage = Nothing
        Me.AccountBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.AccountBox.InActiveBackColor = System.Drawing.Color.White
        Me.AccountBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AlternateFontName(), 9.0!)
        Me.AccountBox.InActiveForeColor = System.Drawing.Color.Black
        Me.AccountBox.Location = New System.Drawing.Point(234, 148)
        Me.AccountBox.MaxValue = 999999999999999.0R
        Me.AccountBox.MinValue = 0R
        Me.AccountBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Ok
        Me.AccountBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Mobile
        Me.AccountBox.Name = Localization.StringTable.GetString14749()
        Me.AccountBox.OpenHelpUp = False
        Me.AccountBox.PinCode = False
        Me.AccountBox.ReadOnly = True
        Me.AccountBox.Size = New System.Drawing.Size(452, 21)
        Me.AccountBox.TabIndex = 1
        Me.AccountBox.TableName = Localization.StringTable.EmptyText()
        Me.AccountBox.TxtSearch = Nothing
        '
        'ProceedButton
        '
        Me.ProceedButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProceedButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProceedButton.Location = New System.Drawing.Point(524, 300)
        Me.ProceedButton.Name = Localization.StringTable.CachedString695()
        Me.ProceedButton.Size = New System.Drawing.Size(162, 69)
        Me.ProceedButton.TabIndex = 3
        Me.ProceedButton.Text = Localization.StringTable.CachedString696()
        Me.ProceedButton.UseVisualStyleBackColor = False
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.Location = New System.Drawing.Point(115, 152)
        Me.FirstLabel.Name = Localization.StringTable.GetString831()
        Me.FirstLabel.Size = New System.Drawing.Size(103, 13)
        Me.FirstLabel.TabIndex = 106
        Me.FirstLabel.Text = Localization.StringTable.GetString14750()
        '
        'CompanyList
        '
        Me.CompanyList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CompanyList.Font = New System.Drawing.Font(Localization.StringTable.ComboFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyList.FormattingEnabled = True
        Me.CompanyList.Location = New System.Drawing.Point(234, 185)
        Me.CompanyList.Name = Localization.StringTable.GetString14751()
        Me.CompanyList.Size = New System.Drawing.Size(452, 23)
        Me.CompanyList.TabIndex = 2
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Location = New System.Drawing.Point(115, 190)
        Me.SecondLabel.Name = Localization.StringTable.SecondLabelName()
        Me.SecondLabel.Size = New System.Drawing.Size(104, 13)
        Me.SecondLabel.TabIndex = 108
        Me.SecondLabel.Text = Localization.StringTable.GetString14752()
        '
        'RememberBox
        '
        Me.RememberBox.AutoSize = True
        Me.RememberBox.Location = New System.Drawing.Point(234, 236)
        Me.RememberBox.Name = Localization.StringTable.GetString14753()
        Me.RememberBox.Size = New System.Drawing.Size(362, 17)
        Me.RememberBox.TabIndex = 109
        Me.RememberBox.Text = Localization.StringTable.GetString14754()
        Me.RememberBox.UseVisualStyleBackColor = True
        '
        'ReportForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.RememberBox)
        Me.Controls.Add(Me.SecondLabel)
        Me.Controls.Add(Me.CompanyList)
        Me.Controls.Add(Me.FirstLabel)
        Me.Controls.Add(Me.AccountBox)
        Me.Controls.Add(Me.ProceedButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.GetString14755()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Localization.StringTable.GetString14755()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents AccountBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ProceedButton As System.Windows.Forms.Button
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents CompanyList As System.Windows.Forms.ComboBox
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents RememberBox As System.Windows.Forms.CheckBox

    Private Sub CloseForm(sender As Object, e As EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every close path (exit button, Escape, the system close) raises FormClosing, so the main
    ''' window is made visible again however this form is dismissed.
    ''' </summary>
    Private Sub ShowMainWindowOnClose(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Global.App.Forms2.MainForm.Forms.MainWindow.Visible = True
    End Sub

    ''' <summary>
    ''' Escape and F10 reach this handler while a child control has focus only because KeyPreview is
    ''' True in InitializeComponent.
    ''' </summary>
    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Any key other than Escape or F10 falls through with no effect.
        If e.KeyCode = Keys.Escape Then
            CloseForm(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            ' The KeyEventArgs is passed on as the handler's EventArgs, so the shortcut and the
            ' click share one path.
            ExportButtonClick(sender, e)
        End If
    End Sub


    Private Sub LoadCompanies(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        ' The source path is read from DataHelpers each time the form loads, not fixed by the
        ' designer.
        Me.AccountBox.DbSourcePath = DataHelpers.CurrentPath
        ' Replaces the five-column designer setup with six columns. Names, widths and headers are
        ' matched by position, so all three arrays must stay the same length and order.
        Me.AccountBox.DbFieldNames = {StringTable.FieldName1(), StringTable.FieldName2(), StringTable.FieldName3(), StringTable.FieldName4(), StringTable.FieldName5(), StringTable.FieldName6()}
        ' Widths scale by aspX: 250 at aspX 1.2 gives 300. The last two columns stay 1 wide, so
        ' they are barely visible.
        Me.AccountBox.DbFieldWidth = {CInt(250 * DataHelpers.aspX), CInt(75 * DataHelpers.aspX), CInt(80 * DataHelpers.aspX), CInt(100 * DataHelpers.aspX), 1, 1}
        Me.AccountBox.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.AccountTableName(), StringTable.GridHeaderText(), StringTable.GetString1035(), StringTable.FieldName6()}
        ' The condition is read from the BalanceTools values once at load, so later changes to
        ' them take effect only when the form loads again.
        Me.AccountBox.DbCondition = StringTable.GetString14756() & BalanceTools.Choice40 & StringTable.GetString8638() & BalanceTools.Choice41 & StringTable.GetString14757() & BalanceTools.Choice42
        Dim dd = New Integer() {80, 3}
        ' The company list is filled through the shared DataHelpers connection. Because its style
        ' is DropDownList, the user can only choose one of the loaded entries and cannot type a
        ' value.
        DataHelpers.FillComboBox(DataHelpers.Accessor.conn, StringTable.GetString14758(), Me.CompanyList, dd, False)
        ' The account box has TabIndex 1, the lowest of the input controls, so focus starts where
        ' the tab order begins.
        Me.AccountBox.Focus()
    End Sub

End Class
End Namespace
