Imports System.Data.OleDb

Partial Public Class FrmKundenverwaltung
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------'
    '                           Deklarationen                                '
    '------------------------------------------------------------------------'
    'Wird vom Windows Form-Designer benötigt.
    ''' <summary>
    ''' Created with the form instance, before InitializeComponent, so ConnStr must already be set.
    ''' </summary>
    Dim conn As New OleDbConnection(ModStart.Kundenstamm.ConnStr)
    Dim lNeuAnsprechpartner As Boolean = False
    Dim lNeuKdInfo As Boolean = False
    Dim lSucheAktiv As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is released even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
