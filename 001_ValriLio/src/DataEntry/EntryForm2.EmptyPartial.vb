Imports myGTOOL.fx
Imports mySWTOOL
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text


Namespace DataEntry
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form


End Class
End Namespace
