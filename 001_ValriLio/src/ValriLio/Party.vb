' Holds the state of a Windows Forms form, declared as one part of a partial class, with public
' fields that callers can set and private fields that only the form itself can reach.
Option Strict On
Imports System.Runtime.InteropServices
Imports myStruct
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports mySWTOOL.melraRel
Imports System.Drawing.Printing
Imports MyCardEncrDecrp


Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Party
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public CloseMe As Boolean
    Public InvFlag As Boolean
    ''' <summary>
    ''' Public Integer fields start at 0 until something assigns them.
    ''' </summary>
    Public PartyID As Integer
    Public PartyTypeID As Integer
    Public GgroupId As Integer
    Dim cmdstr As String
    Dim rowid As Integer
    Dim colid As Integer
    Private ModifyFlag As Boolean
    Dim StructParty As Tool.MyDatabase
    ''' <summary>
    ''' Defaults to 0, which matches none of the mode values 1, 2 and 3 declared below.
    ''' </summary>
    Public OptionFlag As Integer
    ''' <summary>
    ''' The three modes of the form: the common master accounts, the company's accounts, and the
    ''' opening-balance entry.
    ''' </summary>
    Public ReadOnly COMMONMASTER As Object = 1
    ''' <summary>
    ''' Typed as Object, these hold boxed Integers, so under Option Strict comparing them with an
    ''' Integer needs an explicit conversion.
    ''' </summary>
    Public ReadOnly TRANSACTION As Object = 2
    Public ReadOnly OBALANCEENTRY As Object = 3
    Private StructCopyP As Tool.MyDatabase
    Dim xSchCondStr As String
    Dim OldAccNAME As String
    Dim OldPType As String
    Dim OldGSTNo As String
    Dim xGridRowCnt As Integer
    Dim BankAddFlag As Boolean
    Dim EQStr As String
    Dim GQStr As String
    Dim AQStr As String
    Dim QryStr As String
End Class
End Namespace
