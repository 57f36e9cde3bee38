' Declares the controls and startup values of a Windows Forms window whose layout comes from a
' designer-generated partial class. Every control is held in a Friend WithEvents field, so
' handlers elsewhere in the partial class can attach to it with Handles clauses, and other code in
' the same assembly can reach it. Nine string fields are filled from Localization.StringTable when
' an instance is created. Creating the form runs the base Form constructor first, then these field
' initializers, then the constructor body that calls InitializeComponent.
Imports WebDriver
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports mySWTOOL.mySWT
Imports System.Security
Imports System.Management

Imports myGTOOL.myGRDview
Imports myGTOOL
Imports mySWTOOL.melraRel


Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents pnlLogin As Panel
    ''' <summary>
    ''' WithEvents fields start as Nothing, and Handles-clause wiring only takes effect once a
    ''' control object is assigned, so any code that touches these controls must run after
    ''' construction has finished.
    ''' </summary>
    Friend WithEvents dateSelector As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label5 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents btnLogin As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label7 As Label
    Friend WithEvents cboUsrNm As ComboBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cboCurrYear As ComboBox
    Friend WithEvents txtPwd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cboTabId As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnMin As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnExit As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can update the
    ''' controls declared here without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblVersion As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnBrw As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label8 As Label
    ''' <summary>
    ''' Declared as a Label despite its name, so it shows text but takes no typed input from the
    ''' user; code must set its Text property directly.
    ''' </summary>
    Friend WithEvents txtFPath As Label
    Friend WithEvents btnActivate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents lblS_M As Label
    Friend WithEvents lblMySrNo As Label
    Friend WithEvents lblOwner As Label
    Friend WithEvents lblWhatsNew As Label
    Friend WithEvents lblDisclaimer As Label
    Friend WithEvents btnRenewal As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlPassword As Panel
    Friend WithEvents PnlPassConf As Panel
    Friend WithEvents BtnFPass As Button
    Friend WithEvents TxtPasswd As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label37 As Label
    Friend WithEvents BtnPassOk As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnPassBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlSelPath As Panel
    Friend WithEvents BtnSelPath As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label12 As Label
    Friend WithEvents TxtSelPath As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPassTitle As Label
    Friend WithEvents PnlPassEnt As Panel
    Friend WithEvents TxtPassAns As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label39 As Label
    Friend WithEvents TxtPasswdEnt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPassEnt As Label
    Friend WithEvents chkSavePath As CheckBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents btnBankBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCross As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents lblAuBank As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents lblLanActivation As Label
    Friend WithEvents lblMultiLAN As Label
    Friend WithEvents lblChromeDriver As Label

    ''' <summary>
    ''' These initializers run before InitializeComponent, so the values are already set by the time
    ''' any control exists or raises an event.
    ''' </summary>
    Dim _hostIdA As String = Localization.StringTable.LazyString26066()
    Dim SM_Pass As String = Localization.StringTable.LazyString26067()
    Dim DataPath As String = Localization.StringTable.LazyString26068()
    Dim DataPath_Pass As String = Localization.StringTable.LazyString26069()
    Dim ServerPath As String = Localization.StringTable.LazyString26070()
    Dim ServerPath_Pass As String = Localization.StringTable.LazyString26071()
    ''' <summary>
    ''' GetText is called with no argument, so these three fields receive whatever that call returns
    ''' at construction time; they are not re-read later from here.
    ''' </summary>
    Dim MachineName As String = (Localization.StringTable.GetText())
    Dim PcName As String = (Localization.StringTable.GetText())
    Dim Price As String = (Localization.StringTable.GetText())

    ''' <summary>
    ''' Calling InitializeComponent here, after the field initializers, keeps the control fields set
    ''' before the form is first shown.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace
