Imports System.Runtime.InteropServices
Imports System.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ActivationForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _activationPanel As Panel
    Friend WithEvents _clientIdLabel As Label
    Friend WithEvents _clientIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _activationKeyLabel As Label
    Friend WithEvents _activationKeyTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _activateProductButton As Button
    Friend WithEvents _productLabel As Label
    Friend WithEvents _exitButton As Button
    Friend WithEvents _reActivationPanel As Panel
    Friend WithEvents _surrenderKeyLabel As Label
    Friend WithEvents _surrenderKeyTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _reActivateButton As Button
    Friend WithEvents _reActivationLabel As Label
    Friend WithEvents _reActivationKeyTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _reClientIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _reClientIdLabel As Label
    Friend WithEvents _memberNameLabel As Label
    Friend WithEvents _surrenderPanel As Panel
    Friend WithEvents _surrenderButton As Button
    Friend WithEvents _surrenderClientIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _surrenderLabel As Label
    Friend WithEvents _lanActivationPanel As Panel
    Friend WithEvents _lanSubmitButton As Button
    Friend WithEvents _label3 As Label
    Friend WithEvents _lanActivationTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _lanClientIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _label5 As Label
    Friend WithEvents _getPortfolioButton As Button
    Friend WithEvents _label6 As Label
    Friend WithEvents _label2 As Label
    Friend WithEvents _label4 As Label
    Friend WithEvents _label7 As Label
    Friend WithEvents _verifyClientPanel As Panel
    Friend WithEvents _label8 As Label
    Friend WithEvents _caOfferButton As Button
    Friend WithEvents _label9 As Label
    Friend WithEvents _verifyClientButton As Button
    Friend WithEvents _verifyClientIdTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _label11 As Label
    Friend WithEvents _rctOtpLabel As Label
    Friend WithEvents _rctOtpTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _rctOtpMessageLabel As Label
    Friend WithEvents _resendRctOtpButton As Button
    Friend WithEvents _resendSurrenderOtpButton As Button
    Friend WithEvents _surrenderOtpMessageLabel As Label
    Friend WithEvents _label12 As Label
    Friend WithEvents _surrenderOtpTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _resendActivationOtpButton As Button
    Friend WithEvents _activationOtpMessageLabel As Label
    Friend WithEvents _label13 As Label
    Friend WithEvents _activationOtpTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _resendLanOtpButton As Button
    Friend WithEvents _lanOtpMessageLabel As Label
    Friend WithEvents _label14 As Label
    Friend WithEvents _lanOtpBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _pleaseWaitLabel As Label
    Friend WithEvents _clientBlockPanel As Panel
    Friend WithEvents _clientVerifyMessageLabel As Label
    Friend WithEvents _moduleActivationPanel As Panel
    Friend WithEvents _moduleNameLabel As Label
    Friend WithEvents _resendModuleOtpButton As Button
    Friend WithEvents _moduleOtpMessageLabel As Label
    Friend WithEvents _label10 As Label
    Friend WithEvents _moduleOtpBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _label15 As Label
    Friend WithEvents _activateModuleButton As Button
    Friend WithEvents _activationKeyHintLabel As Label
    Friend WithEvents _moduleActivationKeyBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _moduleClientIdBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _clientIdHintLabel As Label
    Friend WithEvents _financialYearLabel As Label
    Friend WithEvents _activationYearLabel As Label
    Friend WithEvents _memberNumberLabel As Label
    Friend WithEvents _updateContactPanel As Panel
    Friend WithEvents _contactMobileLabel As Label
    Friend WithEvents _sendContactOtpButton As Button
    Friend WithEvents _contactOtpLabel As Label
    Friend WithEvents _contactOtpHintLabel As Label
    Friend WithEvents _contactOtpBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _contactSubmitHintLabel As Label
    Friend WithEvents _contactSubmitButton As Button
    Friend WithEvents _contactEmailLabel As Label
    Friend WithEvents _contactClientIdBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents _contactClientHintLabel As Label

    <DllImport("kernel32.dll", EntryPoint:="GetVolumeInformation")>
    Private Shared Function GetVolumeInformation(ByVal rootPathName As String, ByVal volumeNameBuffer As StringBuilder, ByVal volumeNameSize As Integer, ByRef volumeSerialNumber As Integer, ByRef maximumComponentLength As Integer, ByRef fileSystemFlags As Integer, ByVal fileSystemNameBuffer As StringBuilder, ByVal fileSystemNameSize As Integer) As Long
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
