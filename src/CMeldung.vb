''' <summary>
''' Supplies message texts from a two-dimensional array indexed by message number and language
''' column, read through a default indexer so an instance can be used as obj(index, language). The
''' constructor fills indices 0 to 5 for columns 0 and 1, with German in column 0. Indices above 5
''' or a language above 1 throw IndexOutOfRangeException.
''' </summary>
Public Class CMeldung

    Private _aMeldung(,) As String
    Default ReadOnly Property aMeldung(ByVal nIndex As Integer, ByVal nsprache As Byte) As String
        Get
            Return _aMeldung(nIndex, nsprache)
        End Get
    End Property

    Public Sub New()
        ReDim _aMeldung(5, 1)
        ' Fehlermeldungen die über alle Units verwendet werden
        _aMeldung(0, 0) = ", Programm wird beendet"
        _aMeldung(0, 1) = ", programm end"
        _aMeldung(1, 0) = "Bitte prüfen Sie die Eingaben"
        _aMeldung(1, 1) = "Please check the input data"
        _aMeldung(2, 0) = "Sie haben mehrere Optionen ausgewählt, für jede Option wird automatisch eine Position angelegt"
        _aMeldung(2, 1) = ""
        _aMeldung(3, 0) = "Vorgang durch Benutzer abgebrochen"
        _aMeldung(3, 1) = ""
        _aMeldung(4, 0) = "ITA-Konfiguration nicht Vollständig, Position kann nicht erstellt werden. Bitte überprüfen Sie die Eingaben"
        _aMeldung(4, 1) = ""
        _aMeldung(5, 0) = "Das Gerät wurde manuell erstellt und kann nicht im Konfigurator geladen werden. Bitte ändern Sie das Gerät in der Positionsbearbeitung"
        _aMeldung(5, 1) = ""
    End Sub
End Class
