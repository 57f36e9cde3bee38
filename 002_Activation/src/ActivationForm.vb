' Reads a drive's volume serial number for the activation form through the Win32
' GetVolumeInformation function. GetVolumeSerial builds the drive path, calls the native function
' with fresh buffers and returns the serial as decimal text.
Imports System.Media
Imports System.Math
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports myGTOOL.My.Resources

Partial Public Class ActivationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to whatever control is assigned to
    ''' each of these fields.
    ''' </summary>
    Friend WithEvents Label13 As Label
    Friend WithEvents ActivationOtpTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents ResendLanOtpButton As Button
    Friend WithEvents LanOtpMessageLabel As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents LanOtpBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents PleaseWaitLabel As Label
    Friend WithEvents ClientBlockPanel As Panel
    Friend WithEvents ClientVerifyMessageLabel As Label
    Friend WithEvents ModuleActivationPanel As Panel
    Friend WithEvents ModuleNameLabel As Label
    Friend WithEvents ResendModuleOtpButton As Button
    Friend WithEvents ModuleOtpMessageLabel As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents ModuleOtpBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label15 As Label
    Friend WithEvents ActivateModuleButton As Button
    Friend WithEvents ActivationKeyHintLabel As Label
    Friend WithEvents ModuleActivationKeyBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents ModuleClientIdBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents ClientIdHintLabel As Label
    Friend WithEvents FinancialYearLabel As Label
    Friend WithEvents ActivationYearLabel As Label
    Friend WithEvents MemberNumberLabel As Label
    Friend WithEvents UpdateContactPanel As Panel
    Friend WithEvents ContactMobileLabel As Label
    Friend WithEvents SendContactOtpButton As Button
    Friend WithEvents ContactOtpLabel As Label
    Friend WithEvents ContactOtpHintLabel As Label
    Friend WithEvents ContactOtpBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents ContactSubmitHintLabel As Label
    Friend WithEvents ContactSubmitButton As Button
    Friend WithEvents ContactEmailLabel As Label
    Friend WithEvents ContactClientIdBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents ContactClientHintLabel As Label

    ''' <summary>
    ''' The two StringBuilder arguments receive the volume label and file-system name, each paired
    ''' with its capacity. The three ByRef Integers receive the serial number, the maximum file-name
    ''' component length and the file-system flags.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="GetVolumeInformation")> _
    Private Shared Function GetVolumeInformation(ByVal p0 As String, ByVal p1 As StringBuilder, ByVal p2 As Integer, ByRef p3 As Integer, ByRef p4 As Integer, ByRef p5 As Integer, ByVal p6 As StringBuilder, ByVal p7 As Integer) As Long
    End Function

    ''' <summary>
    ''' Returns the serial as signed decimal text because it is held in an Integer. A serial of
    ''' &amp;H1234ABCD gives "305441741", while &amp;HFFFFFFFF gives "-1". If nothing is written to
    ''' VolumeSerial, its initial 0 yields "0".
    ''' </summary>
    Friend Function GetVolumeSerial(ByVal DriveStr As String) As String
        Dim VolumeSerial As Integer = 0
        Dim MaxComponentLength As Integer = 0
        ' Each buffer's Capacity is passed as its size limit to the native call.
        Dim VolumeLabel As New StringBuilder(256)
        Dim Flags As Integer = Nothing
        Dim FileSystem As New StringBuilder(256)
        ' The text from a.AppResources.om() is appended before the call, and the native function
        ' treats the combined string as the volume's root path.
        DriveStr = DriveStr & a.AppResources.om()
        Dim JmpTrk As Long = GetVolumeInformation(DriveStr, VolumeLabel, VolumeLabel.Capacity, VolumeSerial, MaxComponentLength, Flags, FileSystem, FileSystem.Capacity)
        Dim Ret As String = Convert.ToString(VolumeSerial)
        Return Ret
    End Function

    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub
End Class
