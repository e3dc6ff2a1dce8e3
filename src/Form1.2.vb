Imports System
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports ChartFX.WinForms
Imports System.Math
Imports System.Drawing.Printing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Dim at class level makes this field Private, so unlike its Friend neighbours it cannot be
    ''' reached from other classes in the assembly. It still supports Handles clauses inside this
    ''' class.
    ''' </summary>
    Dim WithEvents mnuLast500 As System.Windows.Forms.MenuItem
#End Region


End Class
