' Declares the controls of a Windows Forms data-entry window as a designer-style partial class: a
' title label, several numbered series of custom text boxes, caption labels and two custom
' buttons. Every control sits in a WithEvents field, so any handler in the class can attach
' through a Handles clause. Construction runs a single setup call, and disposal releases the
' component container before the base form frees its own resources. The Imports allows the
' namespace's types to be named without the prefix, though the declarations below still spell out
' full names.
Imports mySWTOOL.melraRel

Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEntryForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor's only step is ConfigureButton01. WithEvents fields start as Nothing, so
    ''' none of the controls below exist until something assigns them.
    ''' </summary>
    Public Sub New()
        ConfigureButton01()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal, when disposing is True.
        ' During finalization the other managed objects may already be collected, so they are left
        ' alone. The Nothing check covers a form whose container was never created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This call sits outside the If so the base form frees its window handle and child
        ' controls on both the explicit and the finalizer path.
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' The b, u and dw series each run from 1 to 8 and are declared interleaved by number. Set 8
    ''' comes first, then c runs from 8 down to 1 before sets 7 through 1 follow.
    ''' </summary>
    Friend WithEvents txtb8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtu8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtdw8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtc8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtc7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtc6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtc5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtc4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtc3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtc2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtc1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtb7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtu7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtdw7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtb6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtu6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtdw6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtb5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtu5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtdw5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtb4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtu4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtdw4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtb3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtu3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtdw3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtb2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtu2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtdw2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtb1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtu1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtdw1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' Both buttons use the StylishButton type rather than the standard Windows Forms Button.
    ''' </summary>
    Friend WithEvents btnback As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnOk As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Init series runs from 8 down to 1 here. txtInit9 is declared further down, after Label1,
    ''' which gives this series nine boxes where the others have eight.
    ''' </summary>
    Friend WithEvents txtInit8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtInit7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtInit6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtInit5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtInit4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtInit3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtInit2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtInit1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtInit9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label2 As Label
    ''' <summary>
    ''' The Pglen series has only four boxes, numbered 1 to 4.
    ''' </summary>
    Friend WithEvents txtPglen1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPglen2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPglen3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPglen4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' The Mc series runs from 8 down to 1, matching the eight-box series above.
    ''' </summary>
    Friend WithEvents txtMc8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtMc7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtMc6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtMc5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtMc4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtMc3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtMc2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtMc1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
End Namespace
