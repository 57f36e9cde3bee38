' Declares part of a designer-generated Windows Form, holding its designer component container
' plus flag and value fields that other parts of the same partial class share.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports ValriLio.clsMain
Imports ValriLio.GRPT
Imports mySWTOOL.melraRel.MyButton
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GSTKREG
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public OrderRepFlag As Boolean
    ''' <summary>
    ''' Dim at class level makes this field private to the form, unlike the public flag above.
    ''' </summary>
    Dim HlpOpenFlag As Boolean
    Private ReadOnly PURCHAMOUNT As Object
    Private ReadOnly SALEAMOUNT As Object
    Private ReadOnly BALEAMOUNT As Object
End Class
End Namespace
