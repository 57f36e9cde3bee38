' Declares the designer-side fields of a Windows Forms report screen: window buttons, a header
' label, date controls for monthly and quarterly due dates, party text boxes, a type combo box,
' monthly and quarterly radio buttons, and labels for month names. Each control field is declared
' WithEvents, so handlers bound by Handles clauses follow whichever control instance is assigned
' to the field. A private block of slot constants gives names to the integers 0 to 27. An OLE DB
' command and data reader are held as fields, so a query and the rows it returns share form-level
' state, and the reader comes only from running the command.
Imports System.Data.OleDb
Imports mySWTOOL
Imports myGTOOL
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices

Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Cmp08ReportForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these fields. Assigning a new control to a field
    ''' moves its handlers to that control.
    ''' </summary>
    Friend WithEvents btnClose As System.Windows.Forms.Button
    ''' <summary>
    ''' Each field type is written fully qualified, so names brought in by the Imports above, such
    ''' as those of the Excel interop namespace, cannot make these declarations ambiguous.
    ''' </summary>
    Friend WithEvents btnMin As System.Windows.Forms.Button
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents pnlRegular As System.Windows.Forms.Panel
    ''' <summary>
    ''' The dt3BDue fields run from 1 to 12. Their declaration order does not affect layout or tab
    ''' order, which come from the Location, Dock and TabIndex properties set on each control.
    ''' </summary>
    Friend WithEvents dt3BDue3 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt3BDue2 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt3BDue1 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt3BDue12 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt3BDue11 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt3BDue10 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt3BDue9 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt3BDue8 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt3BDue7 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt3BDue6 As mySWTOOL.melraRel.Mydate1.MyDate
    ''' <summary>
    ''' Fourteen dt1Due fields are declared against twelve month labels, so the number in a dt1Due
    ''' name cannot be matched one-to-one with a month label.
    ''' </summary>
    Friend WithEvents dt1Due14 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due13 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due3 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due2 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due1 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due12 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due11 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due10 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due9 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due8 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due7 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due6 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt3BDue5 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt3BDue4 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due5 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dt1Due4 As mySWTOOL.melraRel.Mydate1.MyDate
    ''' <summary>
    ''' Plain numbered labels such as label3 carry no meaning in their names, and their captions
    ''' come from the Text property, so search by Text when changing one.
    ''' </summary>
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label23 As System.Windows.Forms.Label
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' The month labels are declared out of calendar order, with March first and September last;
    ''' declaration order has no effect on how they are drawn.
    ''' </summary>
    Friend WithEvents lblMarch As System.Windows.Forms.Label
    Friend WithEvents lblFebruary As System.Windows.Forms.Label
    Friend WithEvents lblJanuary As System.Windows.Forms.Label
    Friend WithEvents lblDecember As System.Windows.Forms.Label
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents lblNovember As System.Windows.Forms.Label
    Friend WithEvents lblOctober As System.Windows.Forms.Label
    Friend WithEvents lblAugust As System.Windows.Forms.Label
    Friend WithEvents lblJuly As System.Windows.Forms.Label
    Friend WithEvents lblJune As System.Windows.Forms.Label
    Friend WithEvents lblMay As System.Windows.Forms.Label
    Friend WithEvents lblApril As System.Windows.Forms.Label
    Friend WithEvents lblSeptember As System.Windows.Forms.Label
    ''' <summary>
    ''' Both buttons use the StylishButton type from mySWTOOL rather than the standard Button, so
    ''' any Handles clause on them needs that type to raise the event the handler names.
    ''' </summary>
    Friend WithEvents btnAutoFillDateComposite As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSaveComposite As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlAssType As System.Windows.Forms.Panel
    ''' <summary>
    ''' No list items are set on cmbAssType here, and while it holds no items its SelectedItem is
    ''' Nothing.
    ''' </summary>
    Friend WithEvents cmbAssType As System.Windows.Forms.ComboBox
    Friend WithEvents label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' The quarterly date fields come in sets of four, suffixed Q1 to Q4, for both the dtItc4Due
    ''' and dtCmp08Due names.
    ''' </summary>
    Friend WithEvents dtItc4DueQ4 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtItc4DueQ3 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtItc4DueQ2 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtItc4DueQ1 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents txtPartyState As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPartyName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPartyGstin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' dtCmp08Anl stands alone beside the four dtCmp08DueQ fields.
    ''' </summary>
    Friend WithEvents dtCmp08Anl As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtCmp08DueQ1 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label19 As System.Windows.Forms.Label
    Friend WithEvents dtCmp08DueQ2 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label20 As System.Windows.Forms.Label
    Friend WithEvents dtCmp08DueQ3 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label21 As System.Windows.Forms.Label
    Friend WithEvents dtCmp08DueQ4 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents label22 As System.Windows.Forms.Label
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting a panel's Visible to False hides every child control it contains, so compositePanel
    ''' and pnlRegular can each switch a whole group of controls at once.
    ''' </summary>
    Friend WithEvents compositePanel As System.Windows.Forms.Panel
    Friend WithEvents lblPeriodAtSiteQ4 As System.Windows.Forms.Label
    Friend WithEvents lblPeriodAtSiteQ3 As System.Windows.Forms.Label
    Friend WithEvents lblPeriodAtSiteQ2 As System.Windows.Forms.Label
    Friend WithEvents lblPeriodAtSiteQ1 As System.Windows.Forms.Label
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' WinForms keeps at most one radio button checked among those sharing a parent container. If
    ''' rdMonthly and rdQuarterly sit in the same panel, checking one clears the other and raises
    ''' CheckedChanged on both.
    ''' </summary>
    Friend WithEvents rdMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents rdQuarterly As System.Windows.Forms.RadioButton
    Friend WithEvents label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' The lblIif suffixes skip 3, 6, 9 and 12, so only eight of these labels exist, and code
    ''' building a name from a number cannot assume every value from 1 to 12 has a label.
    ''' </summary>
    Friend WithEvents lblIif4 As System.Windows.Forms.Label
    Friend WithEvents lblIif2 As System.Windows.Forms.Label
    Friend WithEvents lblIif1 As System.Windows.Forms.Label
    Friend WithEvents lblIif11 As System.Windows.Forms.Label
    Friend WithEvents lblIif10 As System.Windows.Forms.Label
    Friend WithEvents lblIif8 As System.Windows.Forms.Label
    Friend WithEvents lblIif7 As System.Windows.Forms.Label
    Friend WithEvents lblIif5 As System.Windows.Forms.Label

    ''' <summary>
    ''' A Const declared without an access modifier is Private, so these slot numbers run from 0 to
    ''' 27 and are visible only inside this form, which gives 28 positions.
    ''' </summary>
    Const Slot0 As Integer = 0
    ''' <summary>
    ''' Const values are substituted at compile time wherever they are used, so changing one takes
    ''' effect only after the class is rebuilt.
    ''' </summary>
    Const Slot1 As Integer = 1
    Const Slot2 As Integer = 2
    Const Slot3 As Integer = 3
    Const Slot4 As Integer = 4
    Const Slot5 As Integer = 5
    Const Slot6 As Integer = 6
    Const Slot7 As Integer = 7
    Const Slot8 As Integer = 8
    Const Slot9 As Integer = 9
    Const Slot10 As Integer = 10
    Const Slot11 As Integer = 11
    Const Slot12 As Integer = 12
    Const Slot13 As Integer = 13
    Const Slot14 As Integer = 14
    Const Slot15 As Integer = 15
    Const Slot16 As Integer = 16
    Const Slot17 As Integer = 17
    Const Slot18 As Integer = 18
    Const Slot19 As Integer = 19
    Const Slot20 As Integer = 20
    Const Slot21 As Integer = 21
    Const Slot22 As Integer = 22
    Const Slot23 As Integer = 23
    Const Slot24 As Integer = 24
    Const Slot25 As Integer = 25
    Const Slot26 As Integer = 26
    Const Slot27 As Integer = 27
    ''' <summary>
    ''' AltSlot27 has the same value as Slot27, so code keyed on either name reads or writes the
    ''' same position.
    ''' </summary>
    Const AltSlot27 As Integer = 27

    ''' <summary>
    ''' Both OleDbCommand and OleDbDataReader implement IDisposable, so replacing either field
    ''' without disposing the old object leaves its resources held until finalization.
    ''' </summary>
    Private _dbCommand As OleDbCommand
    ''' <summary>
    ''' While this reader is open, its connection cannot run another command, so close it before the
    ''' connection is reused.
    ''' </summary>
    Private _dataReader As OleDbDataReader

End Class
End Namespace
