' Defines the designer half of a Windows Forms window that groups its controls into panels:
' activation, re-activation, surrender, LAN activation, client verification, a blocked-client
' notice and contact update. Most of these panels pair a client ID textbox with an OTP textbox, an
' OTP message label and a resend button. The constructor builds every control through
' InitializeComponent, and Dispose tears down the designer's component container before the base
' form. The class also declares a kernel32 GetVolumeInformation import for reading drive volume
' details.
Imports System.Management
Imports System.Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ActivationForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The activation panel's controls are declared WithEvents, so any handler written with a
    ''' Handles clause binds automatically, and assigning a new control to one of these fields moves
    ''' its handlers to the new instance.
    ''' </summary>
    Friend WithEvents _activationPanel As System.Windows.Forms.Panel
    Friend WithEvents _clientIdLabel As System.Windows.Forms.Label
    Friend WithEvents _clientIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _activationKeyLabel As System.Windows.Forms.Label
    Friend WithEvents _activationKeyTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _activateProductButton As System.Windows.Forms.Button
    Friend WithEvents _productLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' The exit button sits outside every panel, and the re-activation panel fields follow it; the
    ''' re-activation panel uses its own client ID, key and surrender key textboxes rather than the
    ''' activation panel's.
    ''' </summary>
    Friend WithEvents _exitButton As System.Windows.Forms.Button
    Friend WithEvents _reActivationPanel As System.Windows.Forms.Panel
    Friend WithEvents _surrenderKeyLabel As System.Windows.Forms.Label
    Friend WithEvents _surrenderKeyTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _reActivateButton As System.Windows.Forms.Button
    Friend WithEvents _reActivationLabel As System.Windows.Forms.Label
    Friend WithEvents _reActivationKeyTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _reClientIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _reClientIdLabel As System.Windows.Forms.Label
    Friend WithEvents _membNoLabel As System.Windows.Forms.Label
    Friend WithEvents _membNameLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The surrender panel needs only a client ID textbox and a button; its OTP textbox, message
    ''' label and resend button are declared further down with the other OTP controls.
    ''' </summary>
    Friend WithEvents _surrenderPanel As System.Windows.Forms.Panel
    Friend WithEvents _surrenderButton As System.Windows.Forms.Button
    Friend WithEvents _surClientIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _surrenderLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The LAN activation panel has its own client ID and activation textboxes, separate from those
    ''' on the main activation panel.
    ''' </summary>
    Friend WithEvents _lanActivationPanel As System.Windows.Forms.Panel
    Friend WithEvents _lanSubmitButton As System.Windows.Forms.Button
    Friend WithEvents _label3 As System.Windows.Forms.Label
    Friend WithEvents _lanActivationTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _lanClientIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _label5 As System.Windows.Forms.Label
    Friend WithEvents _getPortfolioButton As System.Windows.Forms.Button
    Friend WithEvents _label6 As System.Windows.Forms.Label
    Friend WithEvents _label2 As System.Windows.Forms.Label
    Friend WithEvents _label4 As System.Windows.Forms.Label
    Friend WithEvents _label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The verify-client panel offers a verify button and a separate offer button; its result text
    ''' goes to _verifyClMsgLabel.
    ''' </summary>
    Friend WithEvents _verifyClientPanel As System.Windows.Forms.Panel
    Friend WithEvents _label8 As System.Windows.Forms.Label
    Friend WithEvents _caOfferButton As System.Windows.Forms.Button
    Friend WithEvents _label9 As System.Windows.Forms.Label
    Friend WithEvents _verifyClientButton As System.Windows.Forms.Button
    Friend WithEvents _vrfClientIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _label11 As System.Windows.Forms.Label
    Friend WithEvents _rctOtpLabel As System.Windows.Forms.Label
    Friend WithEvents _otpRctTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _otpRctMsgLabel As System.Windows.Forms.Label
    Friend WithEvents _resendOtpRctButton As System.Windows.Forms.Button
    Friend WithEvents _resendOtpSurrenderButton As System.Windows.Forms.Button
    Friend WithEvents _otpSurrMsgLabel As System.Windows.Forms.Label
    Friend WithEvents _label12 As System.Windows.Forms.Label
    Friend WithEvents _otpSurrenderTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _resendOtpActButton As System.Windows.Forms.Button
    Friend WithEvents _otpActMsgLabel As System.Windows.Forms.Label
    Friend WithEvents _label13 As System.Windows.Forms.Label
    Friend WithEvents _otpActTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _resendOtpLanButton As System.Windows.Forms.Button
    Friend WithEvents _otpLanMsgLabel As System.Windows.Forms.Label
    Friend WithEvents _label14 As System.Windows.Forms.Label
    Friend WithEvents _otpLanTextbox As myGTOOL.Tools.MyTextbox
    ''' <summary>
    ''' The please-wait label and the bottom notice label are form-level labels that are not tied to
    ''' any single panel.
    ''' </summary>
    Friend WithEvents _pleaseWaitLabel As System.Windows.Forms.Label
    Friend WithEvents _blockClientPanel As System.Windows.Forms.Panel
    Friend WithEvents _verifyClMsgLabel As System.Windows.Forms.Label
    Friend WithEvents _bottomNoticeLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The contact update panel shows mobile and e-mail labels, sends an OTP through its own
    ''' button, and submits the OTP together with a client ID.
    ''' </summary>
    Friend WithEvents _updateContactPanel As System.Windows.Forms.Panel
    Friend WithEvents _cMobileLabel As System.Windows.Forms.Label
    Friend WithEvents _sendContactOtpButton As System.Windows.Forms.Button
    Friend WithEvents _contactOtpLabel As System.Windows.Forms.Label
    Friend WithEvents _label18 As System.Windows.Forms.Label
    Friend WithEvents _contactOtpTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _label19 As System.Windows.Forms.Label
    Friend WithEvents _contactSubmitButton As System.Windows.Forms.Button
    Friend WithEvents _cEMailLabel As System.Windows.Forms.Label
    Friend WithEvents _contactClientIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _label21 As System.Windows.Forms.Label

    ''' <summary>
    ''' Per the Win32 API, p0 is the root path, p1 and p6 receive the volume name and file system
    ''' name with capacities p2 and p7, and p3, p4 and p5 receive the serial number, maximum
    ''' component length and file system flags.
    ''' </summary>
    <Runtime.InteropServices.DllImport("kernel32.dll")> _
Private Shared Function GetVolumeInformation( _
ByVal p0 As String, _
ByVal p1 As System.Text.StringBuilder, _
ByVal p2 As Integer, _
ByRef p3 As Integer, _
ByRef p4 As Integer, _
ByRef p5 As Integer, _
ByVal p6 As System.Text.StringBuilder, _
ByVal p7 As Integer) As Long
    End Function

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched, because every field above
    ''' is Nothing until it creates them.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.

        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose its window handle and child controls even
        ' when disposing the component container throws.
        Try
            ' When Dispose runs from the finalizer, disposing is False and managed components are
            ' left alone. _components can also be Nothing when the designer added no components.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
