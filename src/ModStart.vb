''' <summary>
''' Holds shared program state as public module fields: the application directory path, a password
''' constant, one instance each of seven classes and two forms created on first module access, a
''' language byte starting at 0, and an SQL string starting as Nothing.
''' </summary>
Module ModStart

#Region "Sprachenkonstanten"
    Public _StartPfad = My.Application.Info.DirectoryPath 'Startpfad ermitteln
    Public Const pw As String = "YOUR_PASSWORD"
#End Region

#Region "Klassen"
    Public Kundenstamm As New CKunden
    Public Positionen As New CPositionsdaten
    Public Meldung As New CMeldung
    Public APartner As New CAnsprechpartner
    Public Verfolg As New CFaktura
    Public Datenbank As New CDatenbank
    Public KdInfo As New CKundeninfo
#End Region


#Region "Fenster"
    Public frmAuftrag As New FrmAuftrage
    Public FrmProduktSuche As New FrmProduktAuswertung
#End Region

    Public nSprache As Byte = 0
    Public cSqlVerfolgKopf As String = Nothing
End Module
