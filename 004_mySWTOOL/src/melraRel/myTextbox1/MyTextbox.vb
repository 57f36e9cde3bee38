' A Windows Forms text box that filters keystrokes by an input kind (numbers, letters,
' alphanumerics, e-mail, website), adjusts letter case while typing, swaps colours on focus
' changes and checks the entry when focus leaves. An optional lookup list is filled from an OLE DB
' query into a list box, which is hosted with a filter text box on a borderless popup form. Space
' in a blank box or F7 opens the popup, and Enter, double-click or Escape close it, writing the
' chosen item back with its padding trimmed. The handlers share state: helpflg marks the popup as
' open so this box's LostFocus leaves the popup and help button alone, while pDotflag and
' negativeflg track decimal-point and minus entry across key presses. conStr plus TableName and
' HelpFieldName (or a query passed to fillCombo) must be set before the box gets focus with
' AllowHelp on, because GotFocus rebuilds and refills the list.
Imports mySWTOOL.ToolModule
Namespace melraRel.myTextbox1
Public Class MyTextbox
    Inherits TextBox

#Region "Events Declaration"
    ''' <summary>
    ''' Raised by KeyPress only in the AllowsNegative numeric path, when a key other than a digit,
    ''' backspace, Enter or an accepted minus is pressed while the box is not empty.
    ''' </summary>
    Event myMessage()
#End Region

#Region "Declarations"
    Public TextBox1 As New TextBox
    Dim StrErrMsg As String = "Value is out of range !"
    ''' <summary>
    ''' One ToolTip instance is reused by LostFocus for the pincode, e-mail and website messages.
    ''' </summary>
    Private LostFocusTip As New ToolTip

    ''' <summary>
    ''' Only the first six names are distinct values and every later name is an alias of one of
    ''' them. The code tests only Numbers, Alphabets, AlphaNumerics, eMail and Website, so any alias
    ''' equal to Default gets no key filtering and no check on leave.
    ''' </summary>
    Enum myFlag1
        [Default] = 1
        Numbers = 2
        Alphabets = 3
        AlphaNumerics = 4
        eMail = 5
        Website = 6
        ' Other names the forms' designers give these values.
        [_All] = [Default]
        [_None] = [Default]
        [AcceptNumber] = Numbers
        [AddressverifiedosApproved] = eMail
        [Alfa_Num] = AlphaNumerics
        [alfaNumOnly] = AlphaNumerics
        [All] = [Default]
        [AllAlphabets] = Alphabets
        [AllowNumeric] = Numbers
        [AllowTypeCase] = [Default]
        [AllType] = [Default]
        ''' <summary>
        ''' Alpha equals Default, not Alphabets, so a box set to it accepts any key; the
        ''' letters-only filter needs Alphabets or an alias of it such as Letter or myLetter.
        ''' </summary>
        [Alpha] = [Default]
        [AlphaNumeric] = AlphaNumerics
        [Alphanumeric_With_Spaces] = AlphaNumerics
        [Alphanumeric_With_Spaces_and_Digits_And_Numeric] = AlphaNumerics
        [AlphaNumericOnly] = AlphaNumerics
        [AlphaNumOnly] = AlphaNumerics
        [Amount] = Numbers
        [ANY_VAL] = Numbers
        [AnyChar] = [Default]
        [AnyThing] = [Default]
        [AuthCode] = Numbers
        [BACKGROUND_COLOR] = [Default]
        [Basic] = Numbers
        [bNormal] = [Default]
        [byte] = Numbers
        [CalcOnly] = Numbers
        [CHAR] = [Default]
        [Char_only] = [Default]
        [Character] = [Default]
        [Charcter] = [Default]
        [CharOnly] = [Default]
        [CheckString] = [Default]
        [Chr] = [Default]
        [Currency] = Numbers
        [DATE_FLAG] = Numbers
        [Day_Calculation] = Numbers
        [DbHelp] = [Default]
        [Debit] = Numbers
        [Deci] = Numbers
        [Decimal] = Numbers
        [Decimal_] = Numbers
        [decimals] = Numbers
        [DECNUM] = Numbers
        [Default_Flag] = [Default]
        [Digit] = Numbers
        [Disabled] = Numbers
        [dont_rtain] = [Default]
        [Double] = Numbers
        [Editable] = Numbers
        [EditCase] = [Default]
        [EditCase_N] = Numbers
        [EmailID] = eMail
        [enableAll] = [Default]
        [EnableBeginEvents] = Numbers
        [F10] = [Default]
        [F9] = Numbers
        [False] = [Default]
        [File_UPPERCASE] = [Default]
        [Flag0] = [Default]
        [Flag1] = [Default]
        [Flag2] = Numbers
        [Flag_AllChar] = [Default]
        [Flag_Default] = [Default]
        [Flag_Number] = Numbers
        [FlagAlphaNumeric] = AlphaNumerics
        [FlagNumeric] = Numbers
        [Flase] = [Default]
        [fldAlpha] = [Default]
        [fldMailId] = eMail
        [fldNumb] = Numbers
        [FlgAlphaNumeric] = AlphaNumerics
        [FlgNumeric] = Numbers
        [flgString] = [Default]
        [Float] = Numbers
        [Formula] = [Default]
        [FreeText] = [Default]
        [Gen] = [Default]
        [Gflag] = [Default]
        [GridHelpColumn] = [Default]
        [Gst] = Numbers
        ''' <summary>
        ''' Because this alias equals eMail, a box set to it gets the e-mail format check in
        ''' LostFocus.
        ''' </summary>
        [GSTIN_ValidationNeed] = eMail
        [hCenter] = [Default]
        [HdrVchDat] = Numbers
        [hLeft] = Numbers
        [I] = Numbers
        [IgnoreCase] = Numbers
        [InNum] = Numbers
        [Int] = Numbers
        [Int64_Type] = Numbers
        [INTEGER] = Numbers
        [isAllow] = [Default]
        [isAlphaNumeric] = AlphaNumerics
        [IsDate] = [Default]
        [isDecimalAllowed] = Numbers
        [isDoubleNumber] = Numbers
        [isEng] = [Default]
        [IsInputInt32] = Numbers
        [isNumber] = Numbers
        [JustAlphabetical] = Alphabets
        [JustNumericFloat] = Numbers
        [Left] = [Default]
        [Letter] = Alphabets
        [Logic1] = Numbers
        [Logic2] = [Default]
        [MandatoryBlank] = [Default]
        [MandatoryField] = [Default]
        [Master] = [Default]
        [mCharType] = [Default]
        [mIntType] = Numbers
        [MUSTENTER] = Numbers
        [MvBusiness] = [Default]
        [MyAlpha] = [Default]
        [myALPHA_NUMERIC] = AlphaNumerics
        [MyAlphaNumeric] = AlphaNumerics
        [MyAttr3] = [Default]
        [myChar] = [Default]
        [myChrFlg] = [Default]
        [myCount] = Numbers
        [myDecimal] = Numbers
        [myDisabled] = Numbers
        [myDouble] = Numbers
        [myEMail] = eMail
        [myEnable] = [Default]
        [myLetter] = Alphabets
        [myNormal] = [Default]
        [myNum] = Numbers
        [myNumber] = Numbers
        [MyNumbers] = Numbers
        [mynumDta] = Numbers
        [myNumeric] = Numbers
        [myNumFlg] = Numbers
        [MyReadOnly] = Numbers
        [myString] = [Default]
        [myText] = [Default]
        [MyTextBox] = [Default]
        [N] = [Default]
        [NA] = Numbers
        [Name] = [Default]
        [NE] = Numbers
        [Negative] = [Default]
        [Nflag] = Numbers
        [noFlag] = Numbers
        [NonDate] = [Default]
        [none] = [Default]
        [NoNegative] = Numbers
        [Normal] = [Default]
        [NormalNumber] = Numbers
        [NoSign] = Numbers
        [NoSymbol] = [Default]
        [NOT_APPLICABLE] = [Default]
        [NoTest] = Numbers
        [Nothing] = Numbers
        [num] = Numbers
        [Number] = Numbers
        [Number_Only] = Numbers
        [Numeric] = Numbers
        [Numeric4] = Numbers
        [Numeric_Only] = Numbers
        [Numeric_Vry_Help] = Numbers
        [NumericCaractersOnly] = Numbers
        [NumericField] = Numbers
        [NumericOnly] = Numbers
        [NumericTypeA] = Numbers
        [NumOnly] = Numbers
        [Only_AlphaNumeric] = AlphaNumerics
        [Only_Numeric] = Numbers
        [Only_Positve] = Numbers
        [onRight] = Numbers
        [onUp] = [Default]
        [Order] = [Default]
        [Other] = [Default]
        [PINCODE] = [Default]
        [PositiveOnly] = Numbers
        [properData] = Numbers
        [PropFlag] = [Default]
        [Qty] = Numbers
        [readOnly] = Numbers
        [Remarks] = [Default]
        [Required] = [Default]
        [Right] = Numbers
        [RightAlignment] = [Default]
        [S] = [Default]
        [sArmtchar] = [Default]
        [SideWiseValidation] = Numbers
        [Str] = [Default]
        [StrictStart] = [Default]
        [String] = [Default]
        [String_Type] = [Default]
        [String_Vry_Help] = [Default]
        [Text] = [Default]
        [TEXT_BOX] = Numbers
        [TextBox] = [Default]
        [TitleCaseAllowed] = [Default]
        [TotalFlot] = Numbers
        [TotalRowValue] = Numbers
        [txt] = [Default]
        [TxtBoxFlag_NumDecimal] = Numbers
        [txtEmail] = eMail
        [txtMobNo] = [Default]
        [TypeChar] = [Default]
        [TypeDecimal] = Numbers
        [uppercase] = Numbers
        [VAL_NEQ_ZERO] = [Default]
        [VCHCash] = [Default]
        [WebSiteUID] = Website
        [withAll] = [Default]
        [Without_New_Line] = Numbers
        [x] = Numbers
    End Enum

    ''' <summary>
    ''' Only LandLine, Mobile and STDCode change behaviour: setting myPhone to one of them forces
    ''' myFlag to Numbers, a numeric box with a phone kind gets no "0" default, and an empty phone
    ''' box passes LostFocus. None and all its aliases mean a plain field.
    ''' </summary>
    Enum myPhone1
        None = 1
        LandLine = 2
        Mobile = 3
        STDCode = 4
        ' Other names the forms' designers give these values.
        [_All] = None
        [_None] = None
        [All] = None
        [AllowDigitsOnly] = None
        [AllowNumber] = None
        [AllPhone] = None
        [AllValid] = None
        [Alphabet] = None
        [AnyType] = None
        [Basic] = None
        [bNotPhone] = None
        [bothtel] = None
        [CheckString] = None
        [China] = None
        [class] = None
        [Decimal] = None
        [Decimal1] = None
        [Default] = None
        [Default1] = None
        [Default_Type] = None
        [Desc] = None
        [Digit] = None
        [E_Mail] = None
        [empname] = None
        [Enable] = None
        [eNone] = None
        [F8] = None
        [Fax] = None
        [FaxNumber] = None
        [Fixed] = None
        [Flag_Default] = None
        [FormatInterNationalWithOutNo] = None
        [General] = None
        [GeneralTy] = None
        [Int15] = None
        [isAllow] = None
        [isLocal] = None
        [ISMOBILE] = Mobile
        [IsNothing] = None
        [isNOTPhoneNO] = None
        [isPhone] = None
        [Land_P] = None
        [Local] = None
        [Master] = None
        [MobileNo] = Mobile
        [MyAttr2] = None
        [myEmpty] = None
        [myEnable] = None
        [myMobile] = Mobile
        [myNonPhone] = None
        [myONLY] = None
        [MyOthers] = None
        [NA] = None
        [Namelike] = None
        [NO] = None
        [No_] = None
        [NoLimit] = None
        [None_] = None
        [NonPhone] = None
        [NoPhone] = None
        [NoRestrictions] = None
        [Normal] = None
        [NOT_DEFINED] = None
        [Nothing] = None
        [NotSet] = None
        [NULL_BLANK_NOT_ALLOWED_LOST_FOCUS] = None
        [Number] = None
        [NumberOnly] = None
        [Numer] = None
        [NumeralData] = None
        [Numeric] = None
        [Numeric_Allowed] = None
        [Numeric_Only] = None
        [NumericCaractersOnly] = None
        [onRight] = None
        [Others] = None
        [ph8] = None
        [PH_ALPHA] = None
        [PHcheck] = None
        [PhnAll] = None
        [PHone] = None
        [Phone1] = None
        [Phone2] = None
        [Phone_Any] = None
        [Phone_Default] = None
        [PHONE_NO] = None
        [PHONE_NULL] = None
        [phoneNo] = None
        [PhoneOff] = None
        [PhoneStd] = STDCode
        [SearchDailog] = None
        [Simple] = None
        [simpleCas_Incor] = None
        [SimpleText] = None
        [SndDbt] = None
        [T] = None
        [Tab] = None
        [Telephone] = None
        [Text] = None
        [Text_Normal] = None
        [textbox] = None
        [txt] = None
        [TxtBoxPhone_No] = None
        [Unchecked] = None
        [unknown] = None
        [ValueDar] = None
        [Veri_Fone] = None
        [x123] = None
        [YES] = None
    End Enum
    ''' <summary>
    ''' Default leaves keys as typed; Title_Case upper-cases a letter typed after a trailing space,
    ''' Paragraph_case only the first letter of a blank box, and Sentence_case a letter following a
    ''' period, as KeyPress implements.
    ''' </summary>
    Enum AlphabetCase
        [Default] = 1
        [Title_Case] = 2
        [Paragraph_case] = 3
        [Sentence_case] = 4
        ' Other names the forms' designers give these values.
        [All] = [Default]
        [All_Keys_As_Entered] = [Default]
        [AnyCase] = [Default]
        [AsIS] = [Default]
        [AsItIs] = [Default]
        [AsTyped] = [Default]
        ''' <summary>
        ''' Auto_Capitals shares its value with Sentence_case, which is also the starting value of
        ''' pAlphaCase.
        ''' </summary>
        [Auto_Capitals] = Sentence_case
        [BOTH] = [Default]
        [Both_Cases] = [Default]
        [BothCase] = [Default]
        [CamelCase] = Title_Case
        [CapAll] = [Default]
        [CapAllFirst] = Title_Case
        [Capital] = [Default]
        [Capitalcase] = [Default]
        [CapitalFirstCharEveryWord] = [Default]
        [Caps] = [Default]
        [DEFAULTCASE] = [Default]
        [Ext_Case] = [Default]
        [FirstCapital] = Title_Case
        [FirstLetterOfEveryWordUpper] = [Default]
        [Further] = [Default]
        [High] = [Default]
        [Ignore] = [Default]
        [InitCap] = Title_Case
        [InputLanguageAlphabet] = [Default]
        [LeaveAsIs] = [Default]
        [LeaveAsItIs] = [Default]
        [LeavUnchanged] = [Default]
        [Lower] = [Default]
        [Lower_Case] = [Default]
        [LowerCase] = [Default]
        [LowerLetter] = [Default]
        [Mix] = [Default]
        [Mixed] = [Default]
        [MIXEDCASE] = [Default]
        [myLcase] = [Default]
        [myUpper] = [Default]
        [NA] = [Default]
        [nocase] = [Default]
        [Nochange] = [Default]
        [None] = [Default]
        [None_Of_Them] = [Default]
        [Normal] = [Default]
        [NOT_DEFINED] = [Default]
        [NotApplicable] = [Default]
        [Number] = [Default]
        [Original] = [Default]
        [Pascal] = Title_Case
        [PreDecided] = [Default]
        [PropCase] = [Default]
        [Proper] = Title_Case
        [ProperCase] = Title_Case
        [RemoveCase] = [Default]
        [Rept] = [Default]
        [sensitive] = [Default]
        [Small] = [Default]
        [SmallCaps] = [Default]
        [SmallCase] = [Default]
        [Title] = Title_Case
        [TitleCase] = Title_Case
        [UCASE] = [Default]
        [UperCase] = [Default]
        [UPPER] = [Default]
        [UPPER_CASE] = [Default]
        [UpperandLower] = [Default]
        [UpperCase] = [Default]
        [UpperCaseOnly] = [Default]
        [UpperPickAsCaseType] = [Default]
    End Enum
    ''' <summary>
    ''' Initialised directly rather than through myFlag, so creating the control does not run the
    ''' setter's Text reset.
    ''' </summary>
    Private pval As myFlag1 = myFlag1.Default
    Private pPhoneval As myPhone1 = myPhone1.None
    Private pTextval As String = ""
    Private pFontval As System.Drawing.Font
    ''' <summary>
    ''' Decimal places for numeric boxes; above zero, the box shows "0.00" defaults, gets ".00"
    ''' appended on focus and is formatted through ConvTextToDecimal on leave.
    ''' </summary>
    Private pDecval As Short = 0
    Private pAfontcolorval As System.Drawing.Color = Color.Black
    Private pABackcolorval As Color = Color.LightYellow
    Private pIAfontcolorval As System.Drawing.Color = Color.Black
    Private pIABackcolorval As Color = Color.White

    Private pAllowNegative As Boolean = False
    ''' <summary>
    ''' Set per key press when a leading minus has just been accepted, so the digit check at the end
    ''' of the numeric path lets that key through.
    ''' </summary>
    Private pNegativeflag As Boolean = False
    ''' <summary>
    ''' True while a decimal point may still be typed; KeyPress sets it again whenever the text has
    ''' no dot and decimals are allowed.
    ''' </summary>
    Private pDotflag As Boolean = True

    ''' <summary>
    ''' The pair 0 and 999999999999999 is the default; LostFocus looks for a length rule only when
    ''' the pair differs from it and MinValue1 &lt; MaxValue1.
    ''' </summary>
    Private MinValue1 As Double = 0
    Private MaxValue1 As Double = 999999999999999

    Private pAllowSpaces As Boolean = True
    Private StrNegativeValue As String

    'for help
    Private pInActiveFont As New System.Drawing.Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
    Private pActiveFont As New System.Drawing.Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
    Private helpOn As Boolean = False 'flag for allocation ability

    Private phelpIMAGE As Image = Nothing

    'database
    Private constr1, cmdstr1 As String
    ''' <summary>
    ''' con, cmd and dr are shared by fillCombo and FindHelpID, and each of those replaces con and
    ''' cmd with new objects; LostFocus closes con if a failed query left it open.
    ''' </summary>
    Private con As New OleDb.OleDbConnection
    Private cmd As New OleDb.OleDbCommand
    Dim dr As OleDb.OleDbDataReader

    ''' <summary>
    ''' Holds the key looked up by FindHelpID, or "0" when the text is empty, nothing matches, the
    ''' value is DBNull or the query throws.
    ''' </summary>
    Private myHelpID As String = ""
    Private FieldName As String = ""
    Private ptablename As String = ""
    Private pHelpKeyField As String = ""
    Private CntrlCreated As Boolean = False
    ''' <summary>
    ''' When AllowType is true, space types normally instead of opening the help popup.
    ''' </summary>
    Private typing As Boolean = False
    ''' <summary>
    ''' Remembers the last query given to fillCombo, so each CreateCntrl refills the list with that
    ''' same query.
    ''' </summary>
    Public helpcmdstr As String = ""
    Private HelpButtonenable As Boolean = False
    ''' <summary>
    ''' True while the popup is open or opening; this box's LostFocus reads it so moving focus into
    ''' the popup neither hides the help button nor closes the popup.
    ''' </summary>
    Private helpflg As Boolean = False
    Private HelpFrm As New Form
    ''' <summary>
    ''' Backs CharCase, whose meaning is inverted: False selects upper-case entry.
    ''' </summary>
    Private Casing As Boolean = False
    ''' <summary>
    ''' When true, frm_Load places the popup above this box instead of below it.
    ''' </summary>
    Private OpnHlpTop As Boolean = False
    Private pPincode As Boolean = False
    ''' <summary>
    ''' Chooses between the two offset formulas in frm_Load (with or without the extra 2–4 pixel
    ''' gaps).
    ''' </summary>
    Private HasParent As Boolean = True
    ''' <summary>
    ''' Used for the widths of the filter box, the list and the popup; 0 makes each one match this
    ''' box's width.
    ''' </summary>
    Public CntrlWidth As Integer = 0 'to make more width of control ,if required
#End Region

    ''' <summary>
    ''' Builds the help button, list box and popup form up front so the Handles clauses have objects
    ''' to attach to. The fields use WithEvents, so assigning new instances later (CreateCntrl,
    ''' btnHelp_Click, KeyPress) moves those handlers to the new objects.
    ''' </summary>
    Sub New()
        btnHelp = New mySWTOOL.melraRel.MyButton.StylishButton
        btnHelp.Size = New System.Drawing.Size(28, 20)
        btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 7, FontStyle.Regular)
        myHelpcombo = New System.Windows.Forms.ListBox
        myHelpcombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Underline)
        HelpForm = New Form
        HelpForm.ShowInTaskbar = False
    End Sub

#Region "Non-Browsable Properties"
    Public Property HasParentCntrl() As Boolean
        Get
            Return HasParent
        End Get
        Set(ByVal value As Boolean)
            HasParent = value
        End Set
    End Property
    Public Property OpenHelpUp() As Boolean
        Get
            Return OpnHlpTop
        End Get
        Set(ByVal value As Boolean)
            OpnHlpTop = value
        End Set
    End Property

    ''' <summary>
    ''' False sets CharacterCasing to Upper and True to Normal; the field starts False, but
    ''' CharacterCasing is unchanged until this setter runs.
    ''' </summary>
    Public Property CharCase() As Boolean
        Get
            Return Casing
        End Get
        Set(ByVal value As Boolean)
            If Not value Then
                Me.CharacterCasing = CharacterCasing.Upper
            ElseIf value Then
                Me.CharacterCasing = CharacterCasing.Normal
            End If
            Casing = value
        End Set
    End Property

    Public Property AllowHelp() As Boolean
        Get
            Return helpOn
        End Get
        Set(ByVal value As Boolean)
            helpOn = value
        End Set
    End Property

    Public Property AllowType() As Boolean
        Get
            Return typing
        End Get
        Set(ByVal value As Boolean)
            typing = value
        End Set
    End Property
    ''' <summary>
    ''' Only enabling is applied to the button; setting False stores the flag but leaves the
    ''' button's Enabled state as it was.
    ''' </summary>
    Public Property EnableHelpButton() As Boolean
        Get
            Return HelpButtonenable
        End Get
        Set(ByVal value As Boolean)
            HelpButtonenable = value
            If value Then
                btnHelp.Enabled = True
            End If
        End Set
    End Property

    Public Property HelpImage() As Image
        Get
            Return phelpIMAGE
        End Get
        Set(ByVal value As Image)
            phelpIMAGE = value
        End Set
    End Property

    Public Property conStr() As String
        Get
            Return constr1
        End Get
        Set(ByVal value As String)
            constr1 = value
        End Set
    End Property

    Public Property TableName() As String
        Get
            Return ptablename
        End Get
        Set(ByVal value As String)
            ptablename = value
        End Set
    End Property

    Public Property HelpFieldName() As String
        Get
            Return FieldName
        End Get
        Set(ByVal value As String)
            FieldName = value
        End Set
    End Property

    Public Property HelpKeyField() As String
        Get
            Return pHelpKeyField
        End Get
        Set(ByVal value As String)
            pHelpKeyField = value
        End Set
    End Property

    ''' <summary>
    ''' ListBox.Text gives the selected item's text, so this is the current choice with its padding
    ''' spaces trimmed.
    ''' </summary>
    Public ReadOnly Property HelpText() As String
        Get
            Return myHelpcombo.Text.Trim
        End Get
    End Property

    ''' <summary>
    ''' Each read runs FindHelpID again, opening a connection and querying for the current Text.
    ''' </summary>
    Public ReadOnly Property GetHelpID() As String
        Get
            Call FindHelpID()
            Return myHelpID.Trim
        End Get
    End Property

    ''' <summary>
    ''' Uses cmdstr when given, otherwise builds "SELECT field FROM table" from HelpFieldName and
    ''' TableName, then loads the first column into the list. With an empty cmdstr and a blank table
    ''' or field no new command is built, and any resulting exception is swallowed by the empty
    ''' Catch, leaving the list cleared.
    ''' </summary>
    Public Sub fillCombo(ByVal cmdstr As String)
        Try
            helpcmdstr = cmdstr
            Me.myHelpcombo.Items.Clear()
            Dim tmp As String = ""
            con = New OleDb.OleDbConnection(constr1)
            con.Open()
            If cmdstr <> "" Then
                cmd = New OleDb.OleDbCommand(cmdstr, con)
            Else
                If ptablename.Trim <> "" And FieldName.Trim <> "" Then
                    cmd = New OleDb.OleDbCommand("SELECT " + FieldName.Trim + " FROM " + ptablename, con)
                End If
            End If
            dr = cmd.ExecuteReader
            If dr.HasRows = True Then
                ' HelpFieldName is overwritten with the first column's name from the query, and
                ' FindHelpID later filters on that column.
                FieldName = dr.GetName(0)
                While dr.Read
                    ' Each value is padded with 81 spaces and upper-cased, e.g. "abc" is stored as
                    ' "ABC" plus 81 spaces. The openers preselect with Pading(Me.Text, " "), so
                    ' that only matches text already typed in upper case, and every copy back to
                    ' Text uses TrimEnd to drop the padding.
                    tmp = dr(0)
                    tmp = Pading(tmp, " ")
                    Me.myHelpcombo.Items.Add(tmp.ToUpper)
                End While
                If Me.myHelpcombo.Items.Count <> 0 Then
                    myHelpcombo.SelectedIndex = 0
                End If
                Me.Focus()
            End If

            dr.Close()
            cmd.Dispose()
            con.Close()
            con.Dispose()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The loop runs from 0 to 80 inclusive, appending 81 copies of PaddingChar; "AB" becomes 83
    ''' characters long.
    ''' </summary>
    Private Function Pading(ByVal str As String, ByVal PaddingChar As Char) As String
        Dim cnt As Integer = 0
        For cnt = 0 To 80
            str = str & PaddingChar
        Next
        Return str
    End Function
#End Region

#Region "Properties"
    'sets decimals places for myFlag til Numerics

    Property DecimalsPlaces() As Short
        Get
            Return pDecval
        End Get
        Set(ByVal value As Short)
            pDecval = value
            If Me.DecimalsPlaces > 0 And Me.Text <> "0.00" Then
                Me.Text = Decimal.Round(CDec(Val(Me.Text)), pDecval, MidpointRounding.AwayFromZero)
            End If
        End Set
    End Property

    'sets Minimum Length of entry for Numerics and phone numbers
    'these propery are used for validation.
    '    if myFlag is Numerics then length of numbers must be between Minimum To Maximum
    Property MinValue() As Double
        Get
            Return MinValue1
        End Get
        Set(ByVal value As Double)
            MinValue1 = value
        End Set
    End Property

    'sets Maximus Length of entry for Numerics and phone numbers
    'these propery are used for validation.
    '    if myFlag is Numerics then length of numbers must be between Minimum To Maximum
    Property MaxValue() As Double
        Get
            Return MaxValue1
        End Get
        Set(ByVal value As Double)
            MaxValue1 = value
        End Set
    End Property

    'change forecolor on gotfocus
    Overloads Property ActiveForeColor() As Color
        Get
            Return pAfontcolorval
        End Get
        Set(ByVal val As Color)
            pAfontcolorval = val
            Me.ForeColor = pAfontcolorval
        End Set
    End Property

    'change forecolor on lotfocus
    Overloads Property InActiveForeColor() As Color
        Get
            Return pIAfontcolorval
        End Get
        Set(ByVal val As Color)
            pIAfontcolorval = val
            Me.ForeColor = pIAfontcolorval
        End Set
    End Property

    'Change Backcolor on GotFocus
    Overloads Property ActiveBackColor() As Color
        Get
            Return pABackcolorval
        End Get
        Set(ByVal val As Color)
            pABackcolorval = val
        End Set
    End Property

    'change backcolor on lotFocus
    Overloads Property InActiveBackColor() As Color
        Get
            Return pIABackcolorval
        End Get
        Set(ByVal val As Color)
            pIABackcolorval = val
        End Set
    End Property

    'font
    Overloads Property InActiveFont() As Font
        Get
            Return pInActiveFont
        End Get
        Set(ByVal value As Font)
            pInActiveFont = value
        End Set
    End Property

    'font
    Overloads Property ActiveFont() As Font
        Get
            Return pActiveFont
        End Get
        Set(ByVal value As Font)
            pActiveFont = value
        End Set
    End Property

    ''' <summary>
    ''' Order of property setting matters: a plain numeric box gets right alignment and "0.00" or
    ''' "0", based on DecimalsPlaces at that moment. Setting myFlag before DecimalsPlaces leaves
    ''' "0", which GotFocus later turns into "0.00". A Numbers box that is also a phone or pincode
    ''' box falls to the last branch and is cleared and left-aligned.
    ''' </summary>
    Property myFlag() As myFlag1
        Get
            Return pval
        End Get

        Set(ByVal val As myFlag1)
            pval = val
            If myFlag = myFlag1.Numbers And myPhone = myPhone1.None And PinCode = False Then
                If DecimalsPlaces > 0 Then
                    Me.TextAlign = HorizontalAlignment.Right
                    Me.Text = "0.00"
                Else
                    Me.TextAlign = HorizontalAlignment.Right
                    Me.Text = "0"
                End If
            ElseIf myFlag = myFlag1.eMail Or myFlag = myFlag1.Website Then
                Me.TextAlign = HorizontalAlignment.Left
                Me.AlphaCase = AlphabetCase.Default
                Me.CharCase = True
                Me.CharacterCasing = CharacterCasing.Normal

            Else
                Me.TextAlign = HorizontalAlignment.Left
                ' Mono raises TextChanged for an unchanged Text too; Windows does not.
                If Me.Text <> "" Then Me.Text = ""
            End If


        End Set
    End Property

    ''' <summary>
    ''' The text is cleared first. A phone kind on a box not already numeric forces myFlag to
    ''' Numbers, and because myPhone is by then non-None, that setter clears and left-aligns the box
    ''' instead of writing "0". The Mobile/LandLine digits rule in KeyPress's Alphabets path is
    ''' therefore reached only when myFlag is set to Alphabets after myPhone.
    ''' </summary>
    Property myPhone() As myPhone1
        Get
            Return pPhoneval
        End Get

        Set(ByVal val As myPhone1)
            pPhoneval = val
            If Me.Text <> "" Then Me.Text = ""
            If myFlag = myFlag1.Numbers Then
            Else
                If pPhoneval = myPhone1.LandLine Or pPhoneval = myPhone1.Mobile Or pPhoneval = myPhone1.STDCode Then
                    myFlag = myFlag1.Numbers
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Starts at 4, which is Sentence_case, so a new box capitalises sentence starts until
    ''' AlphaCase is set.
    ''' </summary>
    Dim pAlphaCase As Integer = 4
#End Region ' end of proprerties 

#Region "Methods"
    Property AlphaCase() As AlphabetCase
        Get
            Return pAlphaCase
        End Get
        Set(ByVal value As AlphabetCase)
            pAlphaCase = value
        End Set
    End Property

    ''' <summary>
    ''' A numeric box with decimal places gets "0.00" even as a phone or pincode box; without
    ''' places, only a plain numeric box gets "0" and the others become empty. Focus returns to the
    ''' box afterwards.
    ''' </summary>
    Public Sub clearText()
        If myFlag = myFlag1.Numbers Then
            If DecimalsPlaces > 0 Then
                Text = "0.00"
            Else
                If PinCode = False And myFlag = myFlag1.Numbers And myPhone = myPhone1.None Then
                    Text = "0"
                Else
                    Text = ""
                End If
            End If
        Else
            Text = ""
        End If
        Me.Focus()
    End Sub

    ' for Numerics only if negative values are allowed in to textbox
    Property AllowsNegative() As Boolean
        Get
            Return pAllowNegative
        End Get
        Set(ByVal val As Boolean)
            pAllowNegative = val
        End Set
    End Property

    ' for phone numbers spaces can/can't be entered into textbox
    Property AllowsSpaces() As Boolean
        Get
            Return pAllowSpaces
        End Get
        Set(ByVal val As Boolean)
            pAllowSpaces = val
        End Set
    End Property

    ''' <summary>
    ''' True forces myFlag to Numbers; since pPincode is already set, that setter clears and
    ''' left-aligns instead of writing "0", and MaxLength becomes 6. False leaves MaxLength and
    ''' myFlag unchanged. Either way the text is cleared.
    ''' </summary>
    Property PinCode() As Boolean
        Get
            Return pPincode
        End Get
        Set(ByVal value As Boolean)
            pPincode = value
            If value = True Then
                myFlag = myFlag1.Numbers
                Me.MaxLength = 6
            End If
            Text = ""
        End Set
    End Property
    ''' <summary>
    ''' Set once a minus has been accepted, which blocks a second one; it is reset on GotFocus when
    ''' AllowsNegative is on, and when a rejected key is typed into an empty box.
    ''' </summary>
    Dim negativeflg As Boolean = False
#End Region ' end Of TextBox(Me) related    

#Region "Events Related With Control"

    ''' <summary>
    ''' Runs on each GotFocus with help on and on each popup Load. Each run makes a fresh filter box
    ''' and list box on the current HelpForm, adds btnHelp to Me.Parent and refills the list from
    ''' the database. Me.Parent must be set, or the Parent.Controls call throws.
    ''' </summary>
    Private Sub CreateCntrl()

        HelpTextBox = New TextBox
        HelpForm.Controls.Add(HelpTextBox)
        HelpTextBox.Top = 0
        HelpTextBox.Left = 0
        If CntrlWidth > 0 Then
            HelpTextBox.Width = CntrlWidth
        Else
            HelpTextBox.Width = Me.Width
        End If
        HelpTextBox.BackColor = Color.Lavender
        HelpTextBox.ForeColor = Color.Blue
        TextBox1.Name = "TextBox1"


        ' The help button sits in this box's container, 2 pixels to the right of it and level with
        ' its top, showing "F7" and the HelpImage.
        Me.Parent.Controls.Add(btnHelp)
        btnHelp.FlatAppearance.BorderSize = 0
        btnHelp.FlatStyle = FlatStyle.Standard

        btnHelp.Style = MyButton.StylishButton.myStyle.Default

        btnHelp.TabIndex = 1
        btnHelp.UseVisualStyleBackColor = True
        btnHelp.BringToFront()
        btnHelp.Image = phelpIMAGE
        btnHelp.Left = Me.Right + 2
        btnHelp.Top = Me.Top
        btnHelp.TabStop = False
        btnHelp.Name = "btn_help"
        btnHelp.Text = "F7"
        btnHelp.BackgroundImageLayout = ImageLayout.Stretch
        ' This new ListBox replaces the previous one and starts empty, which is why the list is
        ' refilled just below.
        myHelpcombo = New ListBox
        HelpForm.Controls.Add(myHelpcombo)
        myHelpcombo.ScrollAlwaysVisible = True
        If CntrlWidth > 0 Then
            myHelpcombo.Width = CntrlWidth
        Else
            myHelpcombo.Width = Me.Width
        End If

        myHelpcombo.Height = 150
        myHelpcombo.Top = HelpTextBox.Bottom
        myHelpcombo.Left = HelpTextBox.Left
        myHelpcombo.BringToFront()

        ' Both branches end up the same way: with an empty helpcmdstr, fillCombo builds its query
        ' from TableName and HelpFieldName.
        If helpcmdstr = "" Then
            fillCombo("")
        Else
            fillCombo(helpcmdstr)
        End If

        myHelpcombo.BackColor = Color.WhiteSmoke
        myHelpcombo.ForeColor = Color.Blue
        ' Fonts are copied from this box so the popup text matches the field.
        HelpTextBox.Font = Me.Font
        myHelpcombo.Font = Me.Font
        CntrlCreated = True


    End Sub

    ''' <summary>
    ''' Commas are stripped from the displayed Text itself before parsing: "1,234.50" becomes Text
    ''' "1234.50" and returns 1234.5. Val stops at the first character it cannot read, so "12abc"
    ''' gives 12 and "" gives 0.
    ''' </summary>
    Public Function Value() As Double
        Me.Text = Me.Text.Replace(",", "")
        Return Val(Me.Text)
    End Function

    ''' <summary>
    ''' Applies the active colours, selects all text in a single-line editable box (otherwise sends
    ''' Home) and rebuilds the help controls when help is on. It then fills the numeric defaults: an
    ''' empty plain numeric box gets "0", and ".00" is appended when decimals are set and there is
    ''' no dot yet.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus


        Me.ForeColor = pAfontcolorval
        Me.BackColor = pABackcolorval

        If Me.Multiline = False And Me.ReadOnly = False Then
            Me.Select(0, Me.TextLength)
        Else
            My.Computer.Keyboard.SendKeys("{HOME}")
        End If
        btnHelp.Height = Me.Height
        If helpOn = True Then
            CreateCntrl()
            btnHelp.Visible = True
        End If
        If AllowsNegative = True Then
            negativeflg = False
        End If
        ' Phone and pincode boxes are left empty here, so they can stay blank.
        If Me.Text = "" And myFlag = myFlag1.Numbers And myPhone = myPhone1.None And PinCode = False Then
            Me.Text = "0"
        End If
        ' ".00" is appended whatever the number of places; with 3 places "5" shows "5.00" until
        ' ConvTextToDecimal formats it on leave.
        If myFlag = myFlag1.Numbers And Me.Text.IndexOf(".") = -1 And DecimalsPlaces > 0 Then ' numbers can have decimal places
            Me.Text = Me.Text + ".00"
        End If
        ' This check has no myFlag test, so it applies to every kind of box with DecimalsPlaces >
        ' 0; a numeric box already has its dot from the previous step and is skipped.
        If Me.Text.IndexOf(".") = -1 And DecimalsPlaces > 0 Then
            Me.Text = Me.Text + ".00"
        End If

    End Sub


#Region "Help button Event handlers"

    ''' <summary>
    ''' Also reached through F7 in KeyDown. A visible popup is closed. Otherwise the count check
    ''' uses the list filled on GotFocus; then a new form is shown, and its Load handler (frm_Load)
    ''' rebuilds the filter box and list before the current text is copied in for filtering and
    ''' preselection.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        btnHelp.Enabled = False ' for avoiding repeated clicks
        If helpOn = True Then
            If HelpForm.Visible = True Then
                helpflg = False

                Me.HelpForm.Close()
                Me.Focus()
            ElseIf HelpForm.Visible = False Then

                If Me.myHelpcombo.Items.Count <> 0 Then
                    helpflg = True
                    Me.myHelpcombo.SelectedIndex = 0
                    HelpForm = New Form
                    HelpForm.ShowInTaskbar = False
                    HelpForm.Show()
                    HelpTextBox.Text = Me.Text
                    myHelpcombo.SelectedItem = Pading(Me.Text, " ")
                    HelpTextBox.Focus()

                Else
                    MsgBox("No data available for Help", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Data Not Found")
                    Me.Focus()
                End If

            End If
        End If
        btnHelp.Enabled = True
    End Sub

    ''' <summary>
    ''' Focus moving between the list, the filter box and the help button keeps the popup open;
    ''' focus moving anywhere else closes it.
    ''' </summary>
    Private Sub myHelpcombo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles myHelpcombo.LostFocus
        If Not HelpTextBox.Focused And Not btnHelp.Focused Then
            helpflg = False
            HelpForm.Close()
        End If
    End Sub

    ''' <summary>
    ''' Each selection change runs a database lookup. FindHelpID queries with this box's Text, not
    ''' the selected item, so the ID follows what is in the field.
    ''' </summary>
    Private Sub myHelpCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles myHelpcombo.SelectedIndexChanged
        Call FindHelpID()
    End Sub

    ''' <summary>
    ''' Looks up HelpKeyField in TableName where HelpFieldName equals the trimmed Text. OLE DB
    ''' parameters are positional, so the single "?" placeholder takes the one added value. Any
    ''' failure, including a missing reader when Text is empty, ends in the Catch with "0".
    ''' </summary>
    Private Sub FindHelpID()
        Try
            If (Me.Text <> "") Then
                con = New OleDb.OleDbConnection(constr1)
                con.Open()
                cmd = New OleDb.OleDbCommand("SELECT " + HelpKeyField.Trim + " FROM " + TableName.Trim + " WHERE " + HelpFieldName.Trim + "=?", con)
                cmd.Parameters.AddWithValue("?", Me.Text.Trim)
                dr = cmd.ExecuteReader()
                If dr.Read() AndAlso Not IsDBNull(dr(0)) Then
                    myHelpID = dr(0).ToString
                Else
                    myHelpID = "0"
                End If
            Else
                myHelpID = "0"
            End If
            dr.Close()
            cmd.Dispose()
            con.Close()
            con.Dispose()

        Catch
            myHelpID = "0"
        End Try
    End Sub

    ''' <summary>
    ''' Key values 27 and 13 are Escape and Enter. A selected item is copied into the box with its
    ''' padding trimmed; Escape only closes the popup.
    ''' </summary>
    Private Sub myHelpCombo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles myHelpcombo.KeyDown
        If e.KeyValue = 27 Then
            helpflg = False
            HelpForm.Close()
            Me.Focus()
        End If
        If e.KeyValue = 13 And myHelpcombo.Text <> "" Then
            Me.Text = myHelpcombo.SelectedItem
            Me.Text = Me.Text.TrimEnd
            helpflg = False
            HelpForm.Close()
            Me.Focus()
        End If
    End Sub

#End Region

#Region "HelpKey  work"
    ''' <summary>
    ''' Enter copies whatever the list has selected, which is the first item set at opening when the
    ''' typed filter matched nothing. Down moves focus into the list, and Escape also clears the
    ''' filter.
    ''' </summary>
    Private Sub textBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles HelpTextBox.KeyDown
        If e.KeyValue = Windows.Forms.Keys.Enter Then
            Me.Text = myHelpcombo.SelectedItem
            Me.Text = Me.Text.TrimEnd
            helpflg = False
            HelpForm.Close()
            Me.Focus()


        ElseIf e.KeyValue = Windows.Forms.Keys.Down Then
            myHelpcombo.Focus()
        ElseIf e.KeyValue = Windows.Forms.Keys.Escape Then
            helpflg = False
            HelpForm.Close()
            HelpTextBox.Text = ""
            Me.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the list's LostFocus: focus going to the list or the help button keeps the
    ''' popup open.
    ''' </summary>
    Private Sub txtbox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpTextBox.LostFocus
        If Not myHelpcombo.Focused And Not btnHelp.Focused Then
            helpflg = False
            HelpForm.Close()
        End If
    End Sub

    ''' <summary>
    ''' Selects the first item whose first n characters equal the n typed characters, comparing both
    ''' upper-cased. Typing "ab" with items "ABC…" and "ABD…" selects "ABC…"; an empty filter
    ''' matches the first item. The selection moves only when an item is already selected.
    ''' </summary>
    Private Sub textBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HelpTextBox.TextChanged
        If myHelpcombo.Visible = True Then
            Dim f As Boolean
            Dim i
            Dim tmptext, textToFind As String
            Dim FoundStart As Integer
            f = False
            i = 0
            tmptext = ""
            textToFind = ""
            FoundStart = 0
            If f = False Then
                For i = 0 To myHelpcombo.Items.Count - 1 Step 1
                    tmptext = myHelpcombo.Items(i).ToString.ToUpper
                    textToFind = HelpTextBox.Text.ToUpper
                    FoundStart = StrComp(Strings.Left(textToFind, textToFind.Length), Strings.Left(tmptext, textToFind.Length))
                    If FoundStart = 0 Then
                        If myHelpcombo.SelectedIndex <> -1 Then
                            myHelpcombo.SelectedItem = myHelpcombo.Items.Item(i)
                        End If
                        f = True
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub
#End Region

#Region "Focus related Event handlers"
    ''' <summary>
    ''' Steps run in order, and each failed check refocuses the box and exits before the later
    ''' steps. A pincode of 1–5 digits is rejected before the colours are reset, so the box keeps
    ''' its active colours; an empty pincode passes.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus

        If con.State = ConnectionState.Open Then
            con.Close()
            con.Dispose()
        End If
        Dim tp As ToolTip = LostFocusTip
        If PinCode = True Then
            If Me.Text.Length < 6 And Me.Text.Length > 0 Then
                tp.Show("Pincode must be of 6 digits !!!", Me, 1000)
                Me.Focus()
                My.Computer.Keyboard.SendKeys("{END}")
                Exit Sub
            End If
        End If
        ' While the popup is open (helpflg), leaving this box for the popup keeps both the button
        ' and the popup.
        If helpflg <> True And Not btnHelp.Focused Then
            btnHelp.Visible = False
        End If
        If helpflg <> True Then
            HelpForm.Close()
        End If

        btnHelp.Height = Me.Height
        Me.ForeColor = pIAfontcolorval
        Me.BackColor = pIABackcolorval

        Try
            ' A lone minus is turned back into zero in the box's format, "0.00" or "0".
            If Me.Text = "-" Then
                Me.Text = If(DecimalsPlaces > 0, "0.00", "0")
            End If

            ' An empty phone box exits here, skipping decimal formatting and the e-mail and
            ' website checks.
            If myPhone = myPhone1.LandLine Or myPhone = myPhone1.Mobile Or myPhone = myPhone1.STDCode Then
                If Me.Text = "" Then
                    Exit Sub
                End If
            End If

            If myFlag = myFlag1.Numbers And IsNumeric(Me.Text) Then
                If (MinValue1 <> 0 Or MaxValue1 <> 999999999999999) And MinValue1 < MaxValue1 Then
                    If Val(Me.Text.Length) < MinValue1 And Val(Me.Text.Length) > MaxValue1 Then
                        tp.SetToolTip(Me, "lenght must be " & Me.Text.Length & " !!!")
                        Me.Focus()
                        Exit Sub
                    End If
                End If
            End If

            ' Runs for every kind, but ConvTextToDecimal acts only on numeric boxes with decimal
            ' places.
            Call Me.ConvTextToDecimal()

            If myFlag = myFlag1.eMail Then

                If Me.Text.Trim <> "" Then
                    Dim flg As Boolean = True
                    Dim a As Integer = Me.Text.IndexOf("@")
                    Dim b As Integer = Me.Text.IndexOf(".")

                    If Me.Text.IndexOf(" ") <> -1 Then
                        flg = False
                    ElseIf a <= 0 Or b <= 0 Then
                        flg = False

                    ElseIf a > 0 And b > 0 Then
                        If Me.Text.LastIndexOf(".") < a Then
                            flg = False
                        End If
                    End If
                    If flg <> False Then
                    Else
                        tp.Show("Invalid eMail Id !", Me, 300)
                        Me.Focus()
                        Exit Sub
                    End If
                End If
            ElseIf myFlag = myFlag1.Website Then
                ' A website needs no spaces and a dot after the first character: "example.org"
                ' passes, while ".org" and "site" fail.
                If Me.Text.Trim <> "" Then
                    Dim flg As Boolean = True
                    If Me.Text.IndexOf(" ") <> -1 Then
                        flg = False
                    ElseIf Me.Text.IndexOf(".") <= 0 Then
                        flg = False
                    End If
                    If flg <> False Then
                    Else
                        tp.Show("Invalid Website Name !", Me, 300)
                        Me.Focus()
                        Exit Sub
                    End If
                End If
            End If


        Catch ex As Exception
            ' Any exception in these checks is shown in a message box, and focus is allowed to
            ' leave.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Works like Mid with a 1-based start, but it replaces Text with the result and returns it.
    ''' For Text "ABCDEF", MidStr(2, 3) gives "BCD", and a length of 0 or one running past the end
    ''' takes the rest, so MidStr(4) gives "DEF". A start of 0 or beyond length + 1 makes Substring
    ''' throw.
    ''' </summary>
    Public Function MidStr(ByVal StartInd As Integer, Optional ByVal StrLen As Integer = 0)

        If (StrLen = 0) Or (StrLen > Text.Length - StartInd + 1) Then
            StrLen = Text.Length - StartInd + 1
        End If
        Text = Text.Substring(StartInd - 1, StrLen)

        MidStr = Text
    End Function

    ''' <summary>
    ''' This method and Padcentre and Padleft below pass Text through the matching ToolModule
    ''' helper, store the result back in Text and return it.
    ''' </summary>
    Public Function Padright(ByVal wid As Integer, Optional ByVal PadChar As Char = " ") As String
        Me.Text = ToolModule.Padright(Me.Text, wid, PadChar)
        Padright = Me.Text
    End Function

    Public Function Padcentre(ByVal wid As Integer) As String
        Me.Text = ToolModule.Padcentre(Me.Text, wid)
        Padcentre = Me.Text
    End Function

    Public Function Padleft(ByVal wid As Integer, Optional ByVal PadChar As Char = " ") As String
        Me.Text = ToolModule.Padleft(Me.Text, wid, PadChar)
        Padleft = Me.Text
    End Function

    'conerts value to decimal place if myFlag is Numerics
    Public Sub ConvTextToDecimal()
        If DecimalsPlaces > 0 And myFlag = myFlag1.Numbers Then
            Me.Text = ToolModule.ConvTextToDecimal(Me.Value, DecimalsPlaces, False, False)
        End If
    End Sub
#End Region

#Region "keyboard Events"

    ''' <summary>
    ''' Rejects a key by changing KeyChar to Chr(0) rather than setting e.Handled. The order is:
    ''' apostrophe block, space-opens-help, the filter for the current myFlag, then automatic
    ''' capitals for letters that got through.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' The apostrophe is blocked in every kind of box.
        If e.KeyChar = "'" Then
            e.KeyChar = Chr(0)
            Exit Sub
        End If

        ' With help on and AllowType off, space in a blank box is swallowed and opens the popup;
        ' Show raises Load, which builds the filter box and list before focus moves to the filter
        ' box.
        If Asc(e.KeyChar) = 32 And AllowType = False And AllowHelp = True And Text.Trim = "" Then
            e.Handled = True
            helpflg = True
            HelpForm = New Form
            HelpForm.ShowInTaskbar = False
            HelpForm.Show()

            If myHelpcombo.Items.Count <> 0 Then
                Me.myHelpcombo.SelectedIndex = 0
            End If
            If Me.Text <> "" Then
                HelpTextBox.Text = Me.Text
                myHelpcombo.SelectedItem = Pading(Me.Text, " ")

            End If
            HelpTextBox.Focus()
        End If
        Try
            ' In a numeric box with decimals, the first '.' returns early and is accepted once
            ' pDotflag clears. With 2 places, "12" + '.' gives "12."; a second '.' then finds a
            ' dot, pDotflag stays false and the key is rejected further down.
            If pval = myFlag1.Numbers Then
                If Me.Text.IndexOf(".") = -1 And pDecval <> 0 Then
                    pDotflag = True

                End If

                If e.KeyChar = "." And pDotflag = True And pDecval <> 0 Then

                    pDotflag = False
                    Exit Sub
                End If
                ' The minus path applies only to non-phone numeric boxes with AllowsNegative.
                If AllowsNegative = True And pPhoneval = myPhone1.None Then
                    If e.KeyChar = "-" And Val(Me.Text) = 0 And negativeflg = False Then
                        pNegativeflag = True
                        negativeflg = True
                    Else
                        pNegativeflag = False
                    End If

                    ' The minus is inserted by code and the key itself dropped: "25" becomes "-25"
                    ' with the caret after the sign, a fully selected text becomes "-", and a text
                    ' that already has a minus is unchanged.
                    If e.KeyChar = "-" Then
                        If Me.SelectionLength = Me.Text.Length Then
                            Me.Text = e.KeyChar
                            Me.SelectionStart = 1
                        End If
                        If Me.Text.IndexOf("-") = -1 Then
                            Me.Text = "-" + Me.Text
                            Me.SelectionStart = 1
                        End If
                        e.KeyChar = Chr(0)
                    Else

                        ' Keys typed at position 0 in front of an existing minus are dropped
                        ' unless the whole text is selected, so the sign stays first.
                        If Me.Text.IndexOf("-") <> -1 Then
                            If Me.SelectionStart = 0 And Me.SelectionLength <> Me.Text.Length Then
                                e.KeyChar = Chr(0)
                            End If
                        End If

                    End If
                    ' With the whole text selected, a '.' replaces it with "." and places the
                    ' caret after it; otherwise a '.' is dropped if the text already has one.
                    If e.KeyChar = "." And (pDotflag Or Me.SelectionLength = Me.Text.Length) Then

                        If Me.SelectionLength = Me.Text.Length Then
                            Me.Text = e.KeyChar
                            Me.SelectionStart = 1
                            e.KeyChar = Chr(0)
                        ElseIf Me.Text.IndexOf(".") <> -1 Then
                            e.KeyChar = Chr(0)
                        End If
                        pDotflag = False


                    End If

                    ' Accepts digits, backspace (8), Enter (13) or a just-accepted minus. Another
                    ' key in a non-empty box raises myMessage and is dropped; in an empty box it
                    ' is not dropped, and only negativeflg is reset.
                    If (e.KeyChar >= "0" And e.KeyChar <= "9") Or Asc(e.KeyChar) = "8" Or Asc(e.KeyChar) = "13" Or pNegativeflag = True Then
                    Else
                        If Me.Text = "" Then
                            negativeflg = False
                        Else
                            RaiseEvent myMessage()
                            e.KeyChar = Chr(0)
                        End If
                    End If
                ElseIf Not ((e.KeyChar >= "0" And e.KeyChar <= "9") Or (Asc(e.KeyChar) = "8" Or Asc(e.KeyChar) = "13")) Then
                    e.KeyChar = Chr(0)
                End If

            ElseIf pval = myFlag1.Alphabets Then
                If Me.myPhone = myPhone1.Mobile Or Me.myPhone = myPhone1.LandLine Then
                    Me.MaxLength = 11
                    If Not ((e.KeyChar >= "0" And e.KeyChar <= "9") Or Asc(e.KeyChar) = "8" Or Asc(e.KeyChar) = "13") Then
                        e.KeyChar = Chr(0)
                    End If
                    Exit Sub
                End If
                If Asc(e.KeyChar) = 32 And pAllowSpaces = True Then
                ElseIf Not ((e.KeyChar >= "A" And e.KeyChar <= "Z") Or (e.KeyChar >= "a" And e.KeyChar <= "z") Or Asc(e.KeyChar) = "8" Or Asc(e.KeyChar) = "13" Or e.KeyChar = "." Or e.KeyChar = "/") Then
                    e.KeyChar = Chr(0)
                End If

            ElseIf pval = myFlag1.AlphaNumerics Then
                ' Letters, digits, backspace and Enter pass; space passes only when AllowsSpaces
                ' is on.
                If Asc(e.KeyChar) = 32 And pAllowSpaces = True Then
                ElseIf Not ((e.KeyChar >= "0" And e.KeyChar <= "9") Or (e.KeyChar >= "A" And e.KeyChar <= "Z") Or (e.KeyChar >= "a" And e.KeyChar <= "z") Or Asc(e.KeyChar) = "8" Or Asc(e.KeyChar) = "13") Or (Asc(e.KeyChar) = 32 And AllowsSpaces = False) Then
                    e.KeyChar = Chr(0)
                End If
            End If

            ' Runs after the filter for any kind of box and changes only the letters A–Z, a–z.
            If UCase(e.KeyChar) >= "A" And UCase(e.KeyChar) <= "Z" Then
                If pAlphaCase = AlphabetCase.Title_Case Then
                    ' Compares against the end of the text, not the caret. Empty text also matches
                    ' because both sides are -1, so the first letter is capitalised: "" + 'n'
                    ' gives "N", and "new " + 'y' gives "Y".
                    If Me.Text.LastIndexOf(" ") = Me.Text.Length - 1 Then
                        e.KeyChar = UCase(e.KeyChar)
                    End If
                ElseIf pAlphaCase = AlphabetCase.Paragraph_case Then
                    If Me.Text.Trim = "" Then
                        e.KeyChar = UCase(e.KeyChar)
                    End If
                ElseIf pAlphaCase = AlphabetCase.Sentence_case Then
                    Try
                        If Me.Text.Trim.Length = 0 Then
                            e.KeyChar = UCase(e.KeyChar)
                        Else
                            ' With the caret at the end, the trimmed text must end in '.', so
                            ' "Done. " + 'n' gives 'N'. With the caret in the middle, the trimmed
                            ' text before the caret is tested instead, and the inner Try absorbs
                            ' Substring errors.
                            If Me.SelectionStart = Me.Text.Length Then
                                If Me.Text.Trim.LastIndexOf(".") = Me.Text.Trim.Length - 1 Then
                                    e.KeyChar = UCase(e.KeyChar)
                                End If
                            Else
                                If Me.Text.Trim.IndexOf(".") > -1 Then
                                    Dim TMptext As String = ""
                                    TMptext = Text.Substring(0, Me.SelectionStart).Trim
                                    If TMptext.LastIndexOf(".") = TMptext.Length - 1 Then
                                        e.KeyChar = UCase(e.KeyChar)
                                    End If
                                End If
                            End If
                        End If
                    Catch

                    End Try
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub


    ''' <summary>
    ''' Copies the clicked item into the box with its padding trimmed, clears the filter and closes
    ''' the popup.
    ''' </summary>
    Private Sub myHelpcombo_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles myHelpcombo.MouseDoubleClick
        Me.Text = myHelpcombo.SelectedItem
        Me.Text = Me.Text.TrimEnd
        helpflg = False
        HelpTextBox.Text = ""
        HelpForm.Close()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' A multiline box exits at once, so Enter and the arrows keep their usual editing behaviour.
    ''' Up sends Shift+Tab to move to the previous control.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If Me.Multiline = True Then
            Exit Sub
        End If
        If helpOn = True Then
            If e.KeyCode = Keys.F7 Then
                Call btnHelp_Click(sender, e)
            End If
        End If

        If e.KeyCode = Keys.Up Then
            My.Computer.Keyboard.SendKeys("+{Tab}")
        End If

        ' ListBox.Visible reads false while its popup form is hidden, so this branch runs only
        ' with the popup showing. Enter or Down then trims the text, hides the list and tabs on,
        ' and Escape closes the popup.
        If myHelpcombo.Visible = True And helpOn = True Then
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.Text = Me.Text.TrimEnd
                HelpTextBox.Text = ""
                myHelpcombo.Visible = False
                My.Computer.Keyboard.SendKeys("{TAB}")
            End If
            If e.KeyCode = Keys.Escape Then
                helpflg = False
                HelpTextBox.Text = ""
                HelpForm.Close()
                Me.Focus()
            End If
        Else
            ' Without an open popup, Enter and Down move to the next control by sending Tab.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                My.Computer.Keyboard.SendKeys("{Tab}")
            End If
        End If
    End Sub
#End Region
#End Region

#Region "FormClosing/Load..."

    ''' <summary>
    ''' Closing the popup by any route shows the help button again (frm_Load hid it) and returns
    ''' focus to this box.
    ''' </summary>
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles HelpForm.FormClosing
        btnHelp.Visible = True
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Runs each time a new HelpForm is shown. It builds the filter box and list, then sets the
    ''' position from ToolModule.tmptop and tmpleft after GetParent, which are zeroed first so an
    ''' earlier popup's values are not reused unless GetParent sets them again.
    ''' </summary>
    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpForm.Load
        HelpForm.Hide()
        HelpForm.FormBorderStyle = FormBorderStyle.None
        ToolModule.tmptop = 0
        ToolModule.tmpleft = 0
        CreateCntrl()
        ToolModule.GetParent(Me, False)

        ' The height is the filter box plus the 150-pixel list. With HasParent and a 20-pixel
        ' filter box, the popup opens at tmptop + Bottom + 2 below the box, or at tmptop + Top −
        ' 170 + 4 above it.
        HelpForm.Height = HelpTextBox.Height + myHelpcombo.Height
        If HasParent = True Then
            If Me.OpnHlpTop = False Then
                HelpForm.Top = ToolModule.tmptop + Me.Bottom + 2
            Else
                HelpForm.Top = ToolModule.tmptop + Me.Top - HelpForm.Height + 4
            End If

            HelpForm.Left = ToolModule.tmpleft + Me.Left + 3
        Else
            If Me.OpnHlpTop = False Then
                HelpForm.Top = ToolModule.tmptop + Me.Bottom
            Else
                HelpForm.Top = ToolModule.tmptop + Me.Top - HelpForm.Height
            End If

            HelpForm.Left = ToolModule.tmpleft + Me.Left
        End If

        If CntrlWidth > 0 Then
            HelpForm.Width = CntrlWidth
        Else
            HelpForm.Width = Me.Width
        End If

        HelpTextBox.Text = ""
        ' Marks the popup open and hides the help button until FormClosing shows it again.
        helpflg = True
        btnHelp.Visible = False
        HelpForm.Show()

    End Sub
    ''' <summary>
    ''' Clicking away closes the popup unless focus went to the help button, whose click handler
    ''' then decides whether to close it or open it again.
    ''' </summary>
    Private Sub frm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpForm.LostFocus
        If Not btnHelp.Focused Then
            HelpTextBox.Text = ""
            HelpForm.Close()
        End If
    End Sub


#End Region

End Class
End Namespace
