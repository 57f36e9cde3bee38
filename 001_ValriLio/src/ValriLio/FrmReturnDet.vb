' Declares the controls and state fields of a Windows Forms dialog. The controls are labels, combo
' boxes, mySWTOOL text and date inputs, check boxes, buttons, panels, a tab control and a data
' grid. Alongside them sit integer and string fields plus two groups of integer constant codes.
' Each control is a WithEvents field, so Handles clauses can bind to its events. The public fields
' are values any caller can set on an instance before using it.
Imports System.ComponentModel
Imports myGTOOL.Util
Imports Newtonsoft.Json.Linq
Imports mySWTOOL.melraRel
Imports mySWTOOL

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmReturnDet
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is a Friend WithEvents field, so code in the same assembly can reach it
    ''' directly. Assigning a new control to one of these fields detaches any Handles-bound handlers
    ''' from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents BtnExt As Button
    Friend WithEvents lblTitle As Label
    Friend WithEvents Label3 As Label
    ''' <summary>
    ''' The text and date input controls come from mySWTOOL.melraRel, not System.Windows.Forms, so
    ''' how they hold and validate their values is defined by that library.
    ''' </summary>
    Friend WithEvents TxtAckNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CmbStatus As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CmbFlMethod As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CmbFilled As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtFlDt As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label8 As Label
    Friend WithEvents BtnRetSave As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtRetDue As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label15 As Label
    Friend WithEvents TxtPrevRefNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label16 As Label
    Friend WithEvents TxtPrevSubDt As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label19 As Label
    Friend WithEvents PnlRetDet As Panel
    Friend WithEvents CmbItrNo As ComboBox
    Friend WithEvents Label30 As Label
    Friend WithEvents CboRetThru As ComboBox
    Friend WithEvents Label29 As Label
    Friend WithEvents TxtRStatus As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label32 As Label
    Friend WithEvents PnlRevDet As Panel
    Friend WithEvents btnOtherAYHistory As Button
    Friend WithEvents pnlOLTool As Panel
    Friend WithEvents chkOptRS As CheckBox
    Friend WithEvents btnDirectDataCollection As Button
    Friend WithEvents btnRetHistory As Button
    Friend WithEvents chkOptRH As CheckBox
    Friend WithEvents btnProceed As Button
    Friend WithEvents chkOptITRV As CheckBox
    Friend WithEvents chkOptFORM As CheckBox
    Friend WithEvents btnRetStatus As Button
    Friend WithEvents lblItrVd As Label
    Friend WithEvents lblRHd As Label
    Friend WithEvents lblITRFd As Label
    Friend WithEvents pnlRetDetail As Panel
    Friend WithEvents btnCSV As Button
    Friend WithEvents btnretHBack As Button
    Friend WithEvents DgITDetail As DataGridView
    Friend WithEvents lblAssRHName As Label
    Friend WithEvents pnlReturnInformation As Panel
    Friend WithEvents lblITRForm As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents btnReturHSDet As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents btnUpdate As Button
    Friend WithEvents lblRetStatus As Label
    Friend WithEvents lblRetType As Label
    Friend WithEvents lblACKNumber As Label
    Friend WithEvents lblRFilingDate As Label
    Friend WithEvents lblAssRSName As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents pnlProfileData As Panel
    Friend WithEvents TabAssInfo As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents lblAadharLinked As Label
    Friend WithEvents lblAadhar As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtAssPAN As TextBox
    Friend WithEvents txtAssStatus As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents lblFileLocation As Label
    Friend WithEvents lblLastUpdated As Label
    Friend WithEvents btnOrderPdf As Button
    Friend WithEvents chkOptOrderIntM As CheckBox
    Friend WithEvents lblOrderPdt As Label
    Friend WithEvents chkOpt26AsText As CheckBox
    Friend WithEvents lbl26ASDatad As Label
    Friend WithEvents btn26ASData As Button
    Friend WithEvents btnTISData As Button
    Friend WithEvents lblAISDatad As Label
    Friend WithEvents chkOptTISText As CheckBox
    Friend WithEvents lblTISDatad As Label
    Friend WithEvents chkOptAISText As CheckBox
    Friend WithEvents btnAISData As Button
    Friend WithEvents btnBackStatus As Button
    Friend WithEvents btnBackProfile As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents btnProceedAY As Button
    Friend WithEvents cboAssYear As ComboBox
    Friend WithEvents txtAadhar As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label74 As Label
    Friend WithEvents txtAISTISPass As TextBox
    Friend WithEvents Label31 As Label

    ''' <summary>
    ''' Private and never assigned in its declaration, so it reads 0 until code sets it.
    ''' </summary>
    Private TabId As Integer

    ''' <summary>
    ''' Public Const members are compile-time values, reachable as FrmReturnDet.ITONLINETOOL without
    ''' an instance. They hold 1 and 2, so the two codes never compare equal.
    ''' </summary>
    Public Const ITONLINETOOL As Integer = 1
    Public Const ITRETURNSTATUS As Integer = 2
    ''' <summary>
    ''' These are public, writable fields with no validation. Any caller may change them at any
    ''' time, and each reads 0 until assigned.
    ''' </summary>
    Public SourceOption As Integer
    Public RetStFlg As Integer

    ''' <summary>
    ''' An Integer field, so it is 0 until a caller assigns it. Code reading it cannot tell an unset
    ''' value from an explicit 0.
    ''' </summary>
    Public AssId As Integer

    ''' <summary>
    ''' A public String field left unassigned, so it is Nothing, not an empty string, until set.
    ''' String operations on it throw until then.
    ''' </summary>
    Public ITDownloadPath As String
    ''' <summary>
    ''' Dim at class level makes cmdstr a private instance field. It is Nothing until code assigns
    ''' it.
    ''' </summary>
    Dim cmdstr As String

    ''' <summary>
    ''' Five private codes numbered 1 to 5 with no gaps. Any new code must take a value not already
    ''' used here, or comparisons against these constants would match two meanings at once.
    ''' </summary>
    Private Const FILLINGRET As Integer = 1
    Private Const LATERET As Integer = 2
    Private Const TOTALFILEDRET As Integer = 3
    Private Const PENDINGRET As Integer = 4
    Private Const ALLRET As Integer = 5

End Class
End Namespace
