' Declares part of the form's state: the designer's component container, an import menu item and a
' file dialog that can raise events, and per-form query string fields.
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmKundenverwaltung
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in the class attach to this item's events through Handles clauses.
    ''' </summary>
    Friend WithEvents ImportDatenbankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFDlg_MDB As System.Windows.Forms.OpenFileDialog

    'Zeichenfolgen für die Abfragen
    Dim cSqlAnsp As String
    ''' <summary>
    ''' Dim at class level makes these fields Private, and each is Nothing until assigned.
    ''' </summary>
    Dim cSqlKdInfo As String
    Dim cFilter As String

End Class
