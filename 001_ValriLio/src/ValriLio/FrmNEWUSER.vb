' Declares a designer-generated Windows Forms form: its check boxes, labels and panel, plus
' private fields that hold the form's edit state. The check boxes are named in groups. Some use
' the Add, Mod, Rem and View prefixes for each subject, and others use a ChkR prefix. Every
' control field is declared WithEvents, so Handles clauses can bind to its events.
Imports myGTOOL.RadCtlTool
Imports Newtonsoft.Json
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNEWUSER
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In the designer pattern, this container collects non-visual components so that they are
    ''' disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because the field is WithEvents, assigning a new CheckBox to it moves any Handles-bound
    ''' handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents ChkRBank As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRDAc As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRJV As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRCash As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRGenLed As System.Windows.Forms.CheckBox
    Friend WithEvents ChkROutReg As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRSReg As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRPReg As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRVATP As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRStkTrd As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRSTReg As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRVATS As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ChkViewSetup As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ChkRTrd As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRPnl As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRTrial As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRBS As System.Windows.Forms.CheckBox
    Friend WithEvents ChkImpSlp As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ChkViewBChq As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemBchq As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModBchq As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddBchq As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ChkViewCPaid As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemCPaid As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModCPaid As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddCPaid As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemPurc As System.Windows.Forms.CheckBox
    Friend WithEvents ChkModPurc As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddPurc As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ChkViewPurc As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This panel is the only container control declared here. Controls can be grouped in it so
    ''' they are shown, hidden or enabled together.
    ''' </summary>
    Friend WithEvents pnlOption As System.Windows.Forms.Panel
    Friend WithEvents ChkdashOpt As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level makes these fields Private. Until they are assigned, they start as False,
    ''' Nothing or 0.
    ''' </summary>
    Dim ModifyFlag As Boolean
    Dim searchvalue As String
    Dim rowid As Integer
    Dim colid As Integer
    Dim Usrid As Integer
    ''' <summary>
    ''' CHGRECORD (1) and DELRECORD (2) are distinct codes, so a value compared against them can
    ''' tell the two cases apart.
    ''' </summary>
    Private Const CHGRECORD As Integer = 1
    Private Const DELRECORD As Integer = 2

    ''' <summary>
    ''' OpFlag starts at 0, which matches neither CHGRECORD nor DELRECORD until it is assigned.
    ''' </summary>
    Private OpFlag As Integer
    Dim PassCntr As Integer
    ''' <summary>
    ''' IsAdmin defaults to False, so admin-only behaviour stays off unless it is explicitly set.
    ''' </summary>
    Dim IsAdmin As Boolean
End Class
End Namespace
