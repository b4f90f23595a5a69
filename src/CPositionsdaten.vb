' Holds the values of one document position (quantity, prices, ids, change stamps) and the
' database and grid helpers around them. The helpers load tables from the Jet .mdb file through
' OleDb adapters, fill selection lists, filter typed keys, compute the line total and number
' position rows in a DataGridView. Many methods address the shared instance ModStart.Positionen
' rather than Me, so that instance's connection, binding sources and adapters act as common state.
' For the internal position table the order is fixed: Initialisiere_InternenPositionsDaten loads
' it and binds hidden text boxes and a hidden grid, SucheInternePosition filters it, and
' InternePosition_In_Datenbank_Sichern writes changes through the adapter created during loading.
' Renumbering runs PositionenNeuNumerieren, which ends by calling NeueUnterposition_1 to pad the
' sub-numbers.
Imports System.Data.OleDb
Imports System.Windows.Forms

''' <summary>
''' Several members reach ModStart.Positionen explicitly, so their effect lands on that instance
''' even when they are called on another object of this class.
''' </summary>
Public Class CPositionsdaten

    ''' <summary>
    ''' Folder of the database file, taken from ModStart._StartPfad when the object is created;
    ''' PositionenOLEDBPfad appends \Adressen.mdb to it.
    ''' </summary>
    Private _PositionenPfad = ModStart._StartPfad
    ''' <summary>
    ''' Connection string without the password part, captured once at construction. Field
    ''' initializers run in declaration order, so _PositionenPfad is already set when this reads the
    ''' property. LadeAuswahl appends the password part to this string.
    ''' </summary>
    Public _ConnStr = PositionenOLEDBPfad

    Public ReadOnly Property PositionenOLEDBPfad() As String
        Get
            ' Rebuilt from the folder on each read. The trailing semicolon lets callers append
            ' further key=value pairs, as the connection field below does.
            PositionenOLEDBPfad = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _PositionenPfad & "\Adressen.mdb;"
        End Get
    End Property

    ''' <summary>
    ''' Returns the string captured at construction, so it does not follow a later change of
    ''' ModStart._StartPfad, unlike PositionenOLEDBPfad.
    ''' </summary>
    Public ReadOnly Property ConnStr() As String
        Get
            ConnStr = _ConnStr
        End Get
    End Property
    ''' <summary>
    ''' Connection of this instance: database path plus the password part. The loading and saving
    ''' methods open it around each Fill or Update and close it again, also on their error paths.
    ''' </summary>
    Private conn As New System.Data.OleDb.OleDbConnection(PositionenOLEDBPfad & "JET OLEDB:Database Password=<DB_PASSWORD>")

    ''' <summary>
    ''' Exposes the connection above, typed only as Object.
    ''' </summary>
    Public ReadOnly Property _Conn()
        Get
            _Conn = conn
        End Get
    End Property

    Private _da_Positionsdaten As System.Data.OleDb.OleDbDataAdapter = Nothing
    ''' <summary>
    ''' Adapter of the last table loaded by OeffnePositionsDatenbank; each call replaces it.
    ''' </summary>
    Public Property da_Positionsdaten
        Get
            Return _da_Positionsdaten
        End Get
        Set(Wert)
            _da_Positionsdaten = Wert
        End Set
    End Property

    '#############################################################################

    Private _dt_Positionsdaten As System.Data.DataTable = Nothing
    Public Property dt_Positionsdaten
        Get
            Return _dt_Positionsdaten
        End Get
        Set(Wert)
            _dt_Positionsdaten = Wert
        End Set
    End Property

    '##############################################################################
    Private _bs_Positionsdaten As New System.Windows.Forms.BindingSource()
    ''' <summary>
    ''' Binding source of the visible position list. NeuePosNr and the save routine move the one on
    ''' ModStart.Positionen to its last row.
    ''' </summary>
    Public Property bs_Positionsdaten
        Get
            Return _bs_Positionsdaten
        End Get
        Set(ByVal Wert)
            _bs_Positionsdaten = Wert
        End Set
    End Property
    '##############################################################################


    Public Function OeffnePositionsDatenbank(ByVal cSql As String, ByVal cDataMember As String) As DataSet
        'Funktion um Datenbanken zu öffnen


        Dim ds As DataSet

        ' Runs cSql into a new DataSet under the table name cDataMember and keeps the adapter in
        ' da_Positionsdaten. On any error the message is shown and Nothing is returned, so callers
        ' must check the result before using it.
        Try
            da_Positionsdaten = New OleDbDataAdapter(cSql, ModStart.Positionen.conn)
            ' AddWithKey also loads the primary key into the table, so rows can later be matched
            ' by key, for example by DataSet.Merge.
            da_Positionsdaten.MissingSchemaAction = MissingSchemaAction.AddWithKey
            conn.Open()
            ds = New DataSet
            da_Positionsdaten.Fill(ds, cDataMember)
            conn.Close()   'Datenbank wieder verlassen

            OeffnePositionsDatenbank = ds

        Catch e As Exception

            conn.Close()
            MsgBox(e.Message)
            OeffnePositionsDatenbank = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Fills a combo box, reached late-bound through Items and SelectedIndex, with one text column
    ''' of the rows cSql returns, and returns the box. On error it returns an empty string instead,
    ''' so the result type depends on the outcome.
    ''' </summary>
    Public Function LadeAuswahl(ByRef Cmb As Object, ByVal cSql As String)

        ' Local connection that shadows the field conn, built from the password-less string plus
        ' the password part; the same string is assigned again below.
        Dim conn As New OleDbConnection(_ConnStr & "JET OLEDB:Database Password=<DB_PASSWORD>")
        Dim cmd As New OleDbCommand
        Dim dr As OleDbDataReader

        ' The list always starts with a blank entry at index 0, so loaded rows begin at index 1.
        Cmb.Items.Clear()
        Cmb.Items.Add("")

        conn.ConnectionString = _ConnStr & "JET OLEDB:Database Password=<DB_PASSWORD>"
        cmd.Connection = conn
        cmd.CommandText = cSql

        Try
            conn.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                ' nSprache picks the language column: 0 reads Text1_de, any other value reads
                ' Text1_en, so the query must return the column that is read.
                If nSprache = 0 Then
                    Cmb.Items.Add(dr("Text1_de"))
                Else
                    Cmb.Items.Add(dr("Text1_en"))
                End If
            End While
            dr.Close()
            conn.Close()

            'Kombofeld voreinstellen
            LadeAuswahl = Cmb
            ' Selects the first loaded entry. With no rows the list holds only the blank entry,
            ' index 1 is out of range, and the Catch path closes the connection and returns an
            ' empty string.
            Cmb.selectedindex = 1


        Catch e As Exception
            conn.Close()
            LadeAuswahl = ""
            MsgBox(Err.Description)
        End Try


    End Function


    ''' <summary>
    ''' Maps one typed character to the character to keep. Backspace (8), comma (44) and digits (48
    ''' to 57) pass unchanged, a period (46) becomes a comma, and anything else becomes vbNullChar.
    ''' Example: "7" gives "7", "." gives ",", "a" gives vbNullChar.
    ''' </summary>
    Public Function PruefeZiffernEingabe(ByVal Key As String) As String
        'Zulassen von Ziffern 0-9 und einem Komma sowie der Backspace-Taste
        Select Case Asc(Key)
            Case 8
                PruefeZiffernEingabe = Key
            ' Enter moves on by sending a Tab keystroke; the function result stays Nothing for
            ' this key.
            Case 13
                SendKeys.Send(vbTab)
            Case 44, 48 To 57
                PruefeZiffernEingabe = Key
            Case 46 '= Punkt wird automatisch in Komma umgewandelt!
                PruefeZiffernEingabe = ","
                ' Ansonsten die Eingabe verhindern
            Case Else
                PruefeZiffernEingabe = vbNullChar
        End Select
    End Function

    ''' <summary>
    ''' Computes the line total from the quantity, unit price and optional percent discount boxes.
    ''' It writes the total, rounded to two decimals, into the total box and copies the parsed
    ''' values into Menge, EinzelPreis, Rabatt and GesamtPreis. Nothing happens while the quantity
    ''' or unit price box is empty.
    ''' </summary>
    Public Sub BerechneGesamtPreis(ByRef txtMenge, ByRef txtEinzelPreis, ByRef txtRabatt, ByRef txtGesamtPreis)

        If txtMenge.Text <> "" Then

            If txtEinzelPreis.Text <> "" Then

                Try
                    Menge = Convert.ToDouble(txtMenge.text)
                    EinzelPreis = Convert.ToDouble(txtEinzelPreis.text)
                    If txtRabatt.Text <> "" Then

                        Rabatt = Convert.ToDouble(txtRabatt.text)
                        ' The gross amount is rounded to cents before the discount is taken.
                        ' Example: quantity 3 at 12,50 gives 37,50; a 10 percent discount is 3,75,
                        ' leaving 33,75.
                        Dim dwert As Double = Math.Round(Convert.ToDouble(txtMenge.Text) * Convert.ToDouble(txtEinzelPreis.Text), 2)
                        Dim rwert As Double = (dwert / 100) * Convert.ToDouble(txtRabatt.Text)
                        ' A Double assigned to Text is turned into a string by late binding in the
                        ' current culture, and that text is parsed back into GesamtPreis.
                        txtGesamtPreis.Text = Math.Round(dwert - rwert, 2)

                        GesamtPreis = Convert.ToDouble(txtGesamtPreis.text)

                    Else
                        txtGesamtPreis.Text = Math.Round(Convert.ToDouble(txtMenge.Text) * Convert.ToDouble(txtEinzelPreis.Text), 2)
                        GesamtPreis = Convert.ToDouble(txtGesamtPreis.text)
                    End If


                Catch ex As Exception
                    ' On a parse error the total box keeps its text and GesamtPreis is parsed from
                    ' it again. If that text does not parse either, the exception leaves this
                    ' method.
                    txtGesamtPreis.Text = txtGesamtPreis.Text
                    GesamtPreis = Convert.ToDouble(txtGesamtPreis.text)
                End Try
            End If

        End If

    End Sub

    Private _PosNr As String
    ''' <summary>
    ''' Position numbers in this class look like 001 for a main position and 001.02 for a
    ''' sub-position, as NeuePosNr and the renumbering routines produce them.
    ''' </summary>
    Public Property PosNr
        Get
            Return _PosNr
        End Get
        Set(ByVal Wert)
            _PosNr = Wert
        End Set
    End Property

    Private _Artikelbezeichnung As String
    Public Property Artikelbezeichnung() As String
        Get
            Return _Artikelbezeichnung
        End Get
        Set(ByVal Wert As String)
            _Artikelbezeichnung = Wert
        End Set
    End Property

    Private _Artikelnummer As String
    Public Property Artikelnummer
        Get
            Return _Artikelnummer
        End Get
        Set(ByVal Wert)
            _Artikelnummer = Wert
        End Set
    End Property

    ''' <summary>
    ''' Menge, EinzelPreis, Rabatt and GesamtPreis are the only Double values of the position.
    ''' BerechneGesamtPreis fills them from the text boxes, and ResetPositionsdaten sets them back
    ''' to 0.
    ''' </summary>
    Private _Menge As Double
    Public Property Menge As Double
        Get
            Return _Menge
        End Get
        Set(ByVal Wert As Double)
            _Menge = Wert
        End Set
    End Property

    Private _Einheit As String
    Public Property Einheit As String
        Get
            Return _Einheit
        End Get
        Set(ByVal Wert As String)
            _Einheit = Wert
        End Set
    End Property

    Private _Einzelpreis As Double
    Public Property EinzelPreis() As Double
        Get
            Return _Einzelpreis
        End Get
        Set(ByVal Wert As Double)
            _Einzelpreis = Wert
        End Set
    End Property

    Private _Rabatt As Double
    Public Property Rabatt As Double
        Get
            Return _Rabatt
        End Get
        Set(ByVal Wert As Double)
            _Rabatt = Wert
        End Set
    End Property

    Private _Gesamtpreis As Double
    Public Property GesamtPreis As Double
        Get
            Return _Gesamtpreis
        End Get
        Set(ByVal Wert As Double)
            _Gesamtpreis = Wert
        End Set
    End Property

    Private _Warengruppe As String
    Public Property Warengruppe() As String
        Get
            Return _Warengruppe
        End Get
        Set(ByVal Wert As String)
            _Warengruppe = Wert
        End Set
    End Property

    Private _TAGNR As String
    Public Property TAGNR As String
        Get
            TAGNR = _TAGNR
        End Get
        Set(ByVal Wert As String)
            _TAGNR = Wert
        End Set
    End Property

    Private _MwSt As String
    Public Property MwSt As String
        Get
            Return _MwSt
        End Get
        Set(ByVal Wert As String)
            _MwSt = Wert
        End Set
    End Property

    Private _Gewicht As String
    Public Property Gewicht As String
        Get
            Return _Gewicht
        End Get
        Set(ByVal Wert As String)
            _Gewicht = Wert
        End Set
    End Property

    Private _GewichtEinheit As String
    Public Property GewichtsEinheit As String
        Get
            Return _GewichtEinheit
        End Get
        Set(ByVal Wert As String)
            _GewichtEinheit = Wert
        End Set
    End Property

    Private _Abmessung As String
    Public Property Abmessung As String
        Get
            Return _Abmessung
        End Get
        Set(ByVal Wert As String)
            _Abmessung = Wert
        End Set
    End Property

    Private _Aufpreis As String
    Public Property Aufpreis() As String
        Get
            Return _Aufpreis
        End Get
        Set(ByVal Wert As String)
            _Aufpreis = Wert
        End Set
    End Property

    Private _Zusatzrabatt As String
    Public Property Zusatzrabatt As String
        Get
            Return _Zusatzrabatt
        End Get
        Set(ByVal Wert As String)
            _Zusatzrabatt = Wert
        End Set
    End Property

    Private _Artikelzusatztext As String
    Public Property Artikelzusatztext() As String
        Get
            Return _Artikelzusatztext
        End Get
        Set(ByVal Wert As String)
            _Artikelzusatztext = Wert
        End Set
    End Property


    Private _LfdPos As String
    Public Property LfdPos As String
        Get
            Return _LfdPos
        End Get
        Set(ByVal Wert As String)
            _LfdPos = Wert
        End Set
    End Property

    Private _Waehrung As String
    Public Property Waehrung As String
        Get
            Return _Waehrung
        End Get
        Set(ByVal Wert As String)
            _Waehrung = Wert
        End Set
    End Property

    Private _GeaendertAm As String
    Public Property GeaendertAm As String
        Get
            Return _GeaendertAm
        End Get
        Set(ByVal Wert As String)
            _GeaendertAm = Wert
        End Set
    End Property

    Private _GeaendertVon As String
    Public Property GeaendertVon As String
        Get
            Return _GeaendertVon
        End Get
        Set(ByVal Wert As String)
            _GeaendertVon = Wert
        End Set
    End Property

    Private _GeaendertUm As String
    Public Property GeaendertUm As String
        Get
            Return _GeaendertUm
        End Get
        Set(ByVal Wert As String)
            _GeaendertUm = Wert
        End Set
    End Property

    ''' <summary>
    ''' Separate from KdId further down: ResetPositionsdaten clears KdId but leaves KundenId
    ''' unchanged.
    ''' </summary>
    Private _KundenId As String
    Public Property KundenId As String
        Get
            Return _KundenId
        End Get
        Set(ByVal Wert As String)
            _KundenId = Wert
        End Set
    End Property

    Private _AnsId As String
    Public Property AnsId As String
        Get
            Return _AnsId
        End Get
        Set(ByVal Wert As String)
            _AnsId = Wert
        End Set
    End Property

    Private _KalkulationsId As String
    Public Property KalkulationsId As String
        Get
            Return _KalkulationsId
        End Get
        Set(ByVal Wert As String)
            _KalkulationsId = Wert
        End Set
    End Property

    Private _ArtikelId As String
    Public Property ArtikelId As String
        Get
            Return _ArtikelId
        End Get
        Set(ByVal Wert As String)
            _ArtikelId = Wert
        End Set
    End Property

    Private _VerfolgId As String
    Public Property VerfolgId As String
        Get
            Return _VerfolgId
        End Get
        Set(ByVal Wert As String)
            _VerfolgId = Wert
        End Set
    End Property

    Private _Bestellcode As String
    Public Property Bestellcode As String
        Get
            Return _Bestellcode
        End Get
        Set(ByVal Wert As String)
            _Bestellcode = Wert
        End Set
    End Property

    Private _StuecklistenId As String
    Public Property StuecklistenId As String
        Get
            Return _StuecklistenId
        End Get
        Set(ByVal Wert As String)
            _StuecklistenId = Wert
        End Set
    End Property

    ''' <summary>
    ''' A String property, so the -1 assigned by ResetPositionsdaten is stored as the text "-1".
    ''' </summary>
    Private _PosId As String
    Public Property PosId As String
        Get
            Return _PosId
        End Get
        Set(ByVal Wert As String)
            _PosId = Wert
        End Set
    End Property

    Private _cModul As String
    Public Property cModul As String
        Get
            Return _cModul
        End Get
        Set(ByVal Wert As String)
            _cModul = Wert
        End Set
    End Property


    Private _TatsMenge As String
    Public Property TatsMenge As String
        Get
            Return _TatsMenge
        End Get
        Set(ByVal Wert As String)
            _TatsMenge = Wert
        End Set
    End Property


    Private _TatsPreise As String
    Public Property TatsPreise As String
        Get
            Return _TatsPreise
        End Get
        Set(ByVal Wert As String)
            _TatsPreise = Wert
        End Set
    End Property

    Private _KdId As String
    Public Property KdId As String
        Get
            Return _KdId
        End Get
        Set(ByVal Wert As String)
            _KdId = Wert
        End Set
    End Property


    Private _LetztePositionsNr As String
    ''' <summary>
    ''' Last main position number produced by NeuePosNr. It is written only on the path without a
    ''' dot, so new sub-position numbers leave it unchanged.
    ''' </summary>
    Public Property LetztePositionsNr
        Get
            LetztePositionsNr = _LetztePositionsNr
        End Get
        Set(ByVal Wert)
            _LetztePositionsNr = Wert
        End Set
    End Property

    ''' <summary>
    ''' Proposes the next position number from the first cell of the grid's last row. A main number
    ''' is incremented and padded to three digits; the part after a dot is incremented within its
    ''' main number. An empty grid or an empty cell gives 001, and any error gives 001 too.
    ''' </summary>
    Public Function NeuePosNr(ByVal DGVPositionsdaten) As String
        Dim PosNr As String
        Dim letzte_Position As Long
        Dim nPunkt As Integer

        letzte_Position = 0
        nPunkt = 0
        NeuePosNr = "001"

        Try

            ' Moves the shared list's binding source to its last row, then makes the grid's last
            ' row current and reads its first cell.
            ModStart.Positionen.bs_Positionsdaten.MoveLast()
            If DGVPositionsdaten.RowCount > 0 Then
                DGVPositionsdaten.CurrentCell = DGVPositionsdaten(0, DGVPositionsdaten.RowCount - 1)
                PosNr = DGVPositionsdaten.CurrentCell.Value
            Else
                PosNr = ""
            End If

            'abfragen ob positionen erfasst sind

            nPunkt = InStr(PosNr, ".")

            If PosNr = "" Then
                PosNr = "001"
                NeuePosNr = PosNr
                Exit Function
            Else
                If nPunkt > 0 Then
                    ' Example: 003.04 yields 4, incremented to 5, and the text up to and including
                    ' the dot is kept, giving 003.05.
                    letzte_Position = Convert.ToUInt32(Mid(PosNr, nPunkt + 1))
                    letzte_Position = letzte_Position + 1

                    ' Values up to 9 get a leading zero. Every value of 10 or more matches the
                    ' second case and is appended unpadded, so 003.09 becomes 003.10.
                    Select Case letzte_Position
                        Case Is <= 9
                            PosNr = Mid(PosNr, 1, nPunkt) & "0" & Convert.ToString(letzte_Position)
                        Case Is >= 10, Is <= 99
                            PosNr = Mid(PosNr, 1, nPunkt) & Convert.ToString(letzte_Position)
                    End Select
                    NeuePosNr = PosNr
                    Exit Function
                Else
                    ' Example: 007 parses to 7 and becomes 008, and 099 becomes 100. 999 would
                    ' become 1000, which shows a warning and caps the number at 999.
                    letzte_Position = Convert.ToInt32(PosNr)
                    letzte_Position = letzte_Position + 1
                    Select Case letzte_Position
                        Case Is <= 9
                            PosNr = "00" & Convert.ToString(letzte_Position)
                        Case 10 To 99
                            PosNr = "0" & Convert.ToString(letzte_Position)
                        Case 100 To 999
                            PosNr = Convert.ToString(letzte_Position)
                        Case 1000 To 9999
                            MsgBox("Es dürfen nur 999 Positionszeilen eingegeben werden, Vorgang wird abgebrochen")
                            PosNr = "999"
                    End Select
                End If
                ModStart.Positionen.LetztePositionsNr = PosNr
                NeuePosNr = PosNr
            End If


        Catch ex As Exception
            NeuePosNr = "001"

        End Try

    End Function

    Private _PositionsfensterAktiv As Boolean
    ''' <summary>
    ''' Flag that callers set and read; no method of this class changes it.
    ''' </summary>
    Public Property Positionsfenster_Aktiv() As Boolean
        Get
            Return _PositionsfensterAktiv
        End Get
        Set(ByVal Wert As Boolean)
            _PositionsfensterAktiv = Wert
        End Set
    End Property

    Private _ZeilenIndex As Long = 0
    Public Property ZeilenIndex() As Long
        Get
            Return _ZeilenIndex
        End Get
        Set(ByVal Wert As Long)
            _ZeilenIndex = Wert
        End Set
    End Property

    ''' <summary>
    ''' Renumbers the PosNr column of every grid row so main numbers run 001, 002, … without gaps
    ''' and sub-numbers restart within each main group, then calls NeueUnterposition_1 to pad the
    ''' sub-numbers. Returns False for an empty grid, and also after an error, whose message is
    ''' shown.
    ''' </summary>
    Public Function PositionenNeuNumerieren(ByRef DGVPositionsdaten) As Boolean
        Dim zeile As Long
        Dim cZeilenArray() As String
        Dim cPosition As String
        Dim zeile_Up As Integer
        Dim zeile_low As Integer
        Dim cPos As String
        Dim cHauptposition As String

        zeile = 0
        zeile_up = 0
        zeile_low = 0
        cPos = Nothing
        cZeilenArray = Nothing
        cPosition = Nothing
        cHauptposition = Nothing
        PositionenNeuNumerieren = False

        '#############################################################

        If DGVPositionsdaten.RowCount - 1 = -1 Then Exit Function

        Try

            For zeile = 0 To DGVPositionsdaten.RowCount - 1

                ' One part after splitting at the dots is a main position, two parts a
                ' sub-position, three parts a third level.
                cZeilenArray = DGVPositionsdaten.Rows(zeile).Cells("PosNr").Value.Split("."c)

                ' cHauptposition is the old main part of the previous row. A row with that main
                ' part and a sub part stays under the current new main number. A repeated plain
                ' main number, or a different main part, advances the counter and restarts
                ' sub-numbering.
                If cHauptposition = cZeilenArray(0) Then
                    If cZeilenArray.Length > 1 Then
                        'Hauptposition existiert schon und Unterposition hat Wert
                        zeile_up = zeile_up
                    ElseIf cZeilenArray.Length = 1 Then
                        zeile_low = 0
                        zeile_up = zeile_up + 1
                    End If

                Else
                    'Neue Hauptposition
                    zeile_low = 0
                    zeile_up = zeile_up + 1

                End If

                ' Same three-digit padding as NeuePosNr: 1 becomes 001, 42 becomes 042.
                Select Case zeile_up
                    Case Is <= 9
                        cPos = "00" & Convert.ToString(zeile_up)
                    Case 10 To 99
                        cPos = "0" & Convert.ToString(zeile_up)
                    Case 100 To 999
                        cPos = Convert.ToString(zeile_up)
                    Case 1000 To 9999
                        MsgBox("Es dürfen nur 999 Positionszeilen eingegeben werden, Vorgang wird abgebrochen")
                        cPos = "999"
                End Select

                ' Sub-numbers are counted from 1 within their group and written unpadded, for
                ' example 002.1, for NeueUnterposition_1 to pad. Third-level rows keep their old
                ' middle and last parts under the new main number.
                If cZeilenArray.Length = 2 Then
                    zeile_low = zeile_low + 1
                    cPosition = cPos & "." & zeile_low
                    DGVPositionsdaten.Rows(zeile).Cells("PosNr").Value = cPosition
                    cHauptposition = cZeilenArray(0)

                ElseIf cZeilenArray.Length = 3 Then
                    cPosition = cPos & "." & cZeilenArray(1) & "." & cZeilenArray(2)
                    DGVPositionsdaten.Rows(zeile).Cells("PosNr").Value = cPosition
                    cHauptposition = cZeilenArray(0)

                Else
                    DGVPositionsdaten.Rows(zeile).Cells("PosNr").Value = cPos
                    cHauptposition = cZeilenArray(0)
                End If

            Next zeile

            ' Example: rows 001, 001.03, 004, 004.07 become 001, 001.1, 002, 002.1 in the loop
            ' above, then 001, 001.01, 002, 002.01 after this call.
            Call NeueUnterposition_1(DGVPositionsdaten)
            PositionenNeuNumerieren = True
        Catch ex As Exception
            MsgBox(ex.Message)
            PositionenNeuNumerieren = False

        End Try
    End Function

    ''' <summary>
    ''' Pads two-part numbers to a two-digit sub-number, counted from 1 along each run of rows whose
    ''' main part matches the row above. Row 0, one-part rows and three-part rows are not rewritten,
    ''' and a one-part row restarts the counter.
    ''' </summary>
    Private Function NeueUnterposition_1(ByRef DGVPositionsdaten) As Boolean
        ' Sucht nach Unterpositionen und reagiert darauf
        Dim zeile As Long
        Dim cZeilenArray() As String
        Dim zeile_Up As Integer
        Dim cNFZeile() As String

        zeile = 0
        zeile_up = 0
        cZeilenArray = Nothing
        cNFZeile = Nothing

        Try

            For zeile = 0 To DGVPositionsdaten.RowCount - 1

                If zeile = DGVPositionsdaten.RowCount - 1 Then
                    zeile = zeile
                End If

                cZeilenArray = DGVPositionsdaten.Rows(zeile).Cells("PosNr").Value.Split("."c)
                ' Vorhandene Zeilen durchlaufen
                If zeile > 0 Then
                    If cZeilenArray.Length = 1 Then
                        zeile = zeile
                        zeile_Up = 0        '           falls wieder eine Hauptposition 

                    ElseIf cZeilenArray.Length = 2 Then
                        'Durchlaufe Datensätze ab dem Zweiten

                        cNFZeile = DGVPositionsdaten.Rows(zeile - 1).Cells("PosNr").Value.Split("."c)

                        ' A two-part row whose main part differs from the row above loses its sub
                        ' part: 003.1 directly after 002 becomes 003.
                        If cZeilenArray(0) <> cNFZeile(0) Then
                            DGVPositionsdaten.Rows(zeile).Cells("PosNr").Value = cZeilenArray(0)
                            zeile_Up = 0        'Bei jeder Hauptposition 
                            'wieder auf 00 start

                        ElseIf cZeilenArray(0) = cNFZeile(0) Then
                            zeile_Up = zeile_Up + 1

                            ' The padding is chosen by the row's existing sub value, but the
                            ' number written is the running counter. After PositionenNeuNumerieren
                            ' both agree, so 001.1 becomes 001.01.
                            Select Case Convert.ToInt16(cZeilenArray(1))
                                Case Is <= 9
                                    DGVPositionsdaten.Rows(zeile).Cells("PosNr").Value = cZeilenArray(0) & ".0" & zeile_Up
                                Case 10 To 99
                                    DGVPositionsdaten.Rows(zeile).Cells("PosNr").Value = cZeilenArray(0) & "." & zeile_Up
                                ' A sub value of 100 or more shows a warning, and the cell
                                ' receives 99.
                                Case Is >= 100
                                    MsgBox("Es dürfen nur 99 Unterpositionen benutzt werden, Vorgang wird abgebrochen")
                                    DGVPositionsdaten.Rows(zeile).Cells("PosNr").Value = "99"
                            End Select

                        End If

                    End If
                End If


            Next zeile

            NeueUnterposition_1 = True


        Catch ex As Exception
            MsgBox(ex.Message)
            NeueUnterposition_1 = False

        End Try

    End Function

    ''' <summary>
    ''' Handles the third level the same way: a three-part row whose main part matches the row above
    ''' gets its last part replaced by a running counter, and one- or two-part rows restart the
    ''' counter. Example: 002.01, 002.01.5, 002.01.9 become 002.01, 002.01.1, 002.01.2.
    ''' </summary>
    Private Function NeueUnterposition_2(ByRef DGVPositionsdaten) As Boolean
        ' Sucht nach Unterpositionen und reagiert darauf
        Dim zeile As Long
        Dim cZeilenArray() As String
        Dim cPosNrArray() As String
        Dim zeile_up As Integer

        zeile = 0
        zeile_up = 0
        cZeilenArray = Nothing
        cPosNrArray = Nothing

        Try

            For zeile = 0 To DGVPositionsdaten.RowCount - 1
                cZeilenArray = DGVPositionsdaten.Rows(zeile).Cells("PosNr").Value.Split("."c)

                ' Vorhandene Zeilen durchlaufen
                If zeile > 0 Then

                    If cZeilenArray.Length = 1 Or cZeilenArray.Length = 2 Then
                        zeile = zeile
                        zeile_up = 0        ' Bei jeder Hauptposition wieder 
                        'auf 00 start

                    ElseIf cZeilenArray.Length = 3 Then
                        cPosNrArray = DGVPositionsdaten.Rows(zeile - 1).Cells("PosNr").Value.Split("."c) ' Vergleichen mit vorangegangener Zeile  

                        ' A three-part row whose main part differs from the row above is cut to
                        ' its first two parts.
                        If cZeilenArray(0) <> cPosNrArray(0) Then
                            DGVPositionsdaten.Rows(zeile).Cells("PosNr").Value = cZeilenArray(0) & "." & cZeilenArray(1)


                        ElseIf cZeilenArray(0) = cPosNrArray(0) Then
                            zeile_up = zeile_up + 1
                            DGVPositionsdaten.Rows(zeile).Cells("PosNr").Value = cZeilenArray(0) & "." & cZeilenArray(1) & "." & zeile_up

                        End If
                    End If


                End If
            Next zeile

            NeueUnterposition_2 = True


        Catch ex As Exception
            MsgBox(ex.Message)
            NeueUnterposition_2 = False

        End Try


    End Function


    ''' <summary>
    ''' Clears the position values on ModStart.Positionen. Double and Long properties assigned
    ''' Nothing become 0, and strings become Nothing. KundenId, LetztePositionsNr, the mode flags,
    ''' the tab indexes and the marked-row range keep their values.
    ''' </summary>
    Public Sub ResetPositionsdaten()
        Try


            With ModStart.Positionen
                .PosNr = Nothing
                .Artikelbezeichnung = Nothing
                .Artikelnummer = Nothing
                .Menge = Nothing
                .Einheit = Nothing
                .EinzelPreis = Nothing
                .Rabatt = Nothing
                .GesamtPreis = Nothing
                .TAGNR = Nothing
                .Warengruppe = Nothing
                .MwSt = Nothing
                .Gewicht = Nothing
                .GewichtsEinheit = Nothing
                .Abmessung = Nothing
                .Aufpreis = Nothing
                .Zusatzrabatt = Nothing
                .Artikelzusatztext = Nothing
                .LfdPos = Nothing
                .Waehrung = Nothing
                .GeaendertAm = Nothing
                .GeaendertVon = Nothing
                .GeaendertUm = Nothing
                .cModul = Nothing
                .TatsMenge = Nothing
                .TatsPreise = Nothing
                .KdId = Nothing 'Neu
                .AnsId = Nothing
                .KalkulationsId = Nothing
                .ArtikelId = Nothing
                .VerfolgId = Nothing
                .Bestellcode = Nothing
                .StuecklistenId = Nothing
                .PosId = -1
                .ZeilenIndex = Nothing

            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hidden text boxes that only serve as binding targets for the internal position table.
    ''' BindePositionenIntern attaches their bindings and InternePositionClear removes them.
    ''' </summary>
    Private txtInternerBestCode As New System.Windows.Forms.TextBox()
    ''' <summary>
    ''' Exposes the hidden box whose Text is bound to the InternerBestCode column.
    ''' </summary>
    Public Property txtBox_InternerBestCode()
        Get
            txtBox_InternerBestCode = txtInternerBestCode
        End Get
        Set(ByVal Wert)
            txtInternerBestCode = Wert
        End Set
    End Property


    Private txtTatsMenge As New System.Windows.Forms.TextBox
    Private txtTatsPreis As New System.Windows.Forms.TextBox
    Private txtExternerBestCode As New System.Windows.Forms.TextBox()
    Private txtKdId As New System.Windows.Forms.TextBox()
    Private txtAnsId As New System.Windows.Forms.TextBox()
    Private txtKalkulationsID As New System.Windows.Forms.TextBox()
    Private txtArtikelID As New System.Windows.Forms.TextBox()
    Private txtVerfolgId As New System.Windows.Forms.TextBox()
    Private txtStuecklistenID As New System.Windows.Forms.TextBox()
    Private txtPosId As New System.Windows.Forms.TextBox()
    ''' <summary>
    ''' DataSet last loaded by Initialisiere_InternenPositionsDaten; it is Nothing when that load
    ''' failed.
    ''' </summary>
    Private _ds As System.Data.DataSet
    Public Property ds() As DataSet
        Get
            ds = _ds
        End Get
        Set(ByVal value As DataSet)
            _ds = value
        End Set
    End Property
    ''' <summary>
    ''' Never placed on a form, so it gets its own BindingContext; without one it lists no rows.
    ''' </summary>
    Private DGVTmp As New System.Windows.Forms.DataGridView() With {.BindingContext = New BindingContext()}
    'Namenskonventionen: 
    'beginnende Kleinbuchstaben message 'z.B.: m_ , _ , $ 
    'Ungarische Notation: var- u. Objektnotation Parameter des Attributs. 
    'Z.B.: nAnzahl, sName, oButton 

    Public Sub Initialisiere_InternenPositionsDaten(ByVal cSql As String)

        ' Old bindings are removed first, because adding a second binding for the Text property of
        ' the same box raises an error and a repeated initialisation would fail. Errors while
        ' clearing are ignored.
        Try
            'Leeren
            Call InternePositionClear()
        Catch ex As Exception

        End Try
        Try
            'nach der Referenzierung auf Datenbank
            'die vorm Programmstart ausgewählt wurde

            'ds laden
            'bindingsource erzeugen   
            'mit DGV verbinden

            ds = ModStart.Positionen.OeffneInternePositionsDatenbank(cSql)

            ' The new binding source replaces the one on ModStart.Positionen. It has to exist
            ' before BindePositionenIntern runs, because the bindings are created against that
            ' instance's source.
            ModStart.Positionen.bs_InternePositionsdaten = New System.Windows.Forms.BindingSource(ds, _
                                                                                            "Position_Intern")
            ModStart.Positionen.bs_InternePositionsdaten.DataSource = ds
            ModStart.Positionen.bs_InternePositionsdaten.DataMember = "Position_Intern"

            ' The hidden grid shows the same table; SucheInternePosition later swaps in a filtered
            ' view.
            DGVTmp.DataSource = ds
            DGVTmp.DataMember = "Position_Intern"
            'mit DaBinding verbinden

            BindePositionenIntern(ds, txtInternerBestCode, txtTatsMenge, txtExternerBestCode, txtKdId, txtAnsId, _
                            txtKalkulationsID, txtArtikelID, txtVerfolgId, txtStuecklistenID, txtPosId)


            'Datentabelle erzeugen
            ModStart.Positionen.dt_InternePositionsdaten = ds.Tables("Position_Intern")


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Filters this instance's internal table with cFilter, a DataView RowFilter expression, shows
    ''' the result in the hidden grid and reports whether anything matched. An invalid expression
    ''' raises an error, which is shown, and the result is False.
    ''' </summary>
    Public Function SucheInternePosition(ByVal cFilter As String) As Boolean

        Dim dv As New DataView(dt_InternePositionsdaten)
        Try
            dv.RowFilter = cFilter
            ' The view is the list itself, so the table name set by the loading is dropped first.
            DGVTmp.DataMember = ""
            DGVTmp.DataSource = dv

            ' The grid's default new-row entry is counted in RowCount, so a count above 1 means at
            ' least one filtered row.
            If DGVTmp.RowCount > 1 Then
                SucheInternePosition = True
            Else
                SucheInternePosition = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            SucheInternePosition = False
        End Try


    End Function


    ''' <summary>
    ''' Binds the Text property of each given control to the column of the same name on
    ''' ModStart.Positionen's internal binding source. The True argument enables formatting. All the
    ''' controls then follow the source's current row, so the column names must exist in the table
    ''' loaded as Position_Intern.
    ''' </summary>
    Private Sub BindePositionenIntern(ByVal ds As System.Data.DataSet, _
                                       ByVal InternerBestCode As Object, _
                                       ByVal TatsMenge As Object, _
                                       ByVal ExternerBestCode As Object, _
                                       ByVal KdId As Object, _
                                       ByVal AnsId As Object, _
                                       ByVal KalkulationsID As Object, _
                                       ByVal ArtikelID As Object, _
                                       ByVal VerfolgId As Object, _
                                       ByVal StuecklistenID As Object, _
                                       ByVal PosId As Object)

        'Binden
        InternerBestCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", ModStart.Positionen.bs_InternePositionsdaten, "InternerBestCode", True))
        TatsMenge.DataBindings.Add(New System.Windows.Forms.Binding("Text", ModStart.Positionen.bs_InternePositionsdaten, "TatsMenge", True))
        ExternerBestCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", ModStart.Positionen.bs_InternePositionsdaten, "ExternerBestCode", True))
        KdId.DataBindings.Add(New System.Windows.Forms.Binding("Text", ModStart.Positionen.bs_InternePositionsdaten, "KdId", True))
        AnsId.DataBindings.Add(New System.Windows.Forms.Binding("Text", ModStart.Positionen.bs_InternePositionsdaten, "AnsId", True))
        KalkulationsID.DataBindings.Add(New System.Windows.Forms.Binding("Text", ModStart.Positionen.bs_InternePositionsdaten, "KalkulationsID", True))
        ArtikelID.DataBindings.Add(New System.Windows.Forms.Binding("Text", ModStart.Positionen.bs_InternePositionsdaten, "ArtikelID", True))
        VerfolgId.DataBindings.Add(New System.Windows.Forms.Binding("Text", ModStart.Positionen.bs_InternePositionsdaten, "VerfolgId", True))
        StuecklistenID.DataBindings.Add(New System.Windows.Forms.Binding("Text", ModStart.Positionen.bs_InternePositionsdaten, "StuecklistenID", True))
        PosId.DataBindings.Add(New System.Windows.Forms.Binding("Text", ModStart.Positionen.bs_InternePositionsdaten, "PosId", True))

    End Sub

    ''' <summary>
    ''' Removes every binding from the hidden boxes so BindePositionenIntern can attach new ones.
    ''' </summary>
    Private Sub InternePositionClear()

        txtInternerBestCode.DataBindings.Clear()
        txtTatsMenge.DataBindings.Clear()
        txtExternerBestCode.DataBindings.Clear()
        txtKdId.DataBindings.Clear()
        txtAnsId.DataBindings.Clear()
        txtKalkulationsID.DataBindings.Clear()
        txtArtikelID.DataBindings.Clear()
        txtVerfolgId.DataBindings.Clear()
        txtStuecklistenID.DataBindings.Clear()
        txtPosId.DataBindings.Clear()

    End Sub

    ''' <summary>
    ''' Saves the internal position table. Edited values are committed first so GetChanges sees
    ''' them; for a new position (lNeu) a row built from the parameters is added; then the adapter
    ''' writes all pending changes. When nothing changed and lNeu is False, nothing is written.
    ''' </summary>
    Public Sub InternePosition_In_Datenbank_Sichern(ByVal lNeu As Boolean, _
                                            ByVal ds As System.Data.DataSet, _
                                                ByVal InternerBestCode As String, _
                                                ByVal TatsMenge As String, _
                                                ByVal ExternerBestCode As String, _
                                                ByVal KdId As String, _
                                                ByVal AnsId As String, _
                                                ByVal KalkulationsID As String, _
                                                ByVal ArtikelID As String, _
                                                ByVal VerfolgId As String, _
                                                ByVal StuecklistenID As String, _
                                                ByVal PosId As String)

        'Wenn Editiert wurde, dann Änderungen sichern
        If lNeu = False Then 'Besser wenns mal Neu ist : lNeu
            ' Only for edits: when lNeu is True, pending values in the bound controls are not
            ' pushed into the table at this point.
            ModStart.Positionen.bs_InternePositionsdaten.EndEdit()
        End If
        ' GetChanges copies only added, changed and deleted rows. It runs before the new row is
        ' added, so for a new position it holds only earlier edits.
        Dim ds_changes As DataSet = ds.GetChanges() ' Populates the new ds with what changed
        ' Programm fragt ob das Änderungen gibt, ob übergabe an ds_changes gespeichert hat im Edit oder bei NEU 
        'wenn Ja dann gibts darin ein Objekt (Veränderungen)
        ' ist Nothing wenn darin keine Änderungen gespeichert sind und als Ds etwas anereres übergeben worden ist 
        'also positionen in Datagrid nicht schon im Edit aktualisiert wurde.

        ' Hier steht die Ersetzung der Werte nach dem BIND
        '   Überprüfen ob es Änderungen gibt, wenn Ja,
        '(" Oder" soll die Abfrage ersetzen , und dazu einbeziehen ob ich NEU mache)

        ' Hier Format der Datumsfelder beachten, bei Datenbankabfrage
        If Not ds_changes Is Nothing Or lNeu = True Then

            Try

                'Sichert die als Neu eingefügte Zeile erstmals in den BindindSource
                If lNeu Then Call SichereNeuZeileImDGV(ds, InternerBestCode, TatsMenge, ExternerBestCode, KdId, AnsId, KalkulationsID, ArtikelID, VerfolgId, StuecklistenID, PosId)

                'Änderungen in Datenbank zurückschreiben
                Dim OleDbUpdate As New OleDbCommandBuilder(ModStart.Positionen.da_InternePositionsdaten)
                ' The command builder created just above derives INSERT, UPDATE and DELETE
                ' commands for the adapter from its SELECT, which needs a primary key or unique
                ' column in the selected table. The shared connection is opened just for the
                ' Update.
                ModStart.Positionen.conn.Open()
                ' Update writes every Added, Modified and Deleted row of Position_Intern in ds,
                ' not only the rows copied into ds_changes.
                ModStart.Positionen.da_InternePositionsdaten.Update(ds, "Position_Intern")
                ModStart.Positionen.conn.Close()

                If (lNeu = False) Then 'Tests ergaben Fehler wenn NEU und 
                    'merge gleichzeitig passiert 
                    ds.Merge(ds_changes)
                End If

                ' AcceptChanges marks every row unchanged, so the next GetChanges starts empty. On
                ' failure the Catch path calls RejectChanges instead, which drops all pending
                ' edits and the new row.
                ds.AcceptChanges()
                If lNeu = True Then
                    ' After an insert, the visible position list's binding source moves to its
                    ' last row.
                    ModStart.Positionen.bs_Positionsdaten.MoveLast()
                End If
            Catch ex As Exception
                'Fehler, dann Änderungen wieder verwerfen
                ds.RejectChanges()
                ' Closed here as well, so a failed Update does not leave the shared connection
                ' open.
                ModStart.Positionen.conn.Close()

                MessageBox.Show(ex.Message, "Fehler")
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Creates a Position_Intern row from the given values and adds it to the table. The row is
    ''' marked Added, so the Update that follows inserts it. ExternerBestCode is always written as
    ''' "0", whatever value is passed.
    ''' </summary>
    Private Sub SichereNeuZeileImDGV(ByVal ds As System.Data.DataSet, _
                            ByVal InternerBestCode As Object, _
                            ByVal TatsMenge As Object, _
                            ByVal ExternerBestCode As Object, _
                            ByVal KdId As Object, _
                            ByVal AnsId As Object, _
                            ByVal KalkulationsID As Object, _
                            ByVal ArtikelID As Object, _
                            ByVal VerfolgId As Object, _
                            ByVal StuecklistenID As Object, _
                            ByVal PosId As Object)


        ' **************************************************************
        ' ******************** Hier besteht Anpassungsbedarf, Warum???
        ' **************************************************************

        Dim drNew As DataRow = ds.Tables("Position_Intern").NewRow()

        With drNew

            ' Values are assigned as Object; the DataTable converts them to the column types and
            ' raises an error when a value does not convert.
            .Item("InternerBestCode") = InternerBestCode
            .Item("TatsMenge") = TatsMenge
            .Item("ExternerBestCode") = "0"
            .Item("KdId") = KdId
            .Item("AnsId") = AnsId
            .Item("KalkulationsID") = KalkulationsID
            .Item("ArtikelID") = ArtikelID
            .Item("VerfolgId") = VerfolgId
            .Item("StuecklistenID") = StuecklistenID
            .Item("PosId") = PosId


        End With
        ds.Tables("Position_Intern").Rows.Add(drNew)
    End Sub
    '**********************
    '**********************
    Private Function OeffneInternePositionsDatenbank(ByVal cSql As String) As DataSet


        Dim ds As DataSet

        Try
            ' The adapter uses the shared connection, whose string holds the password part. The
            ' table name "Position_Intern" is what the binding, the search and the save all look up.
            da_InternePositionsdaten = New OleDbDataAdapter(cSql, ModStart.Positionen.conn)

            ' The primary key loaded with AddWithKey lets Merge in the save routine match changed
            ' rows to existing ones by key.
            da_InternePositionsdaten.MissingSchemaAction = MissingSchemaAction.AddWithKey

            ' Opened explicitly and closed after Fill as well as in the Catch path. A failure
            ' shows the message and returns Nothing, leaving callers with no DataSet to bind.
            conn.Open()
            ds = New DataSet
            da_InternePositionsdaten.Fill(ds, "Position_Intern")

            conn.Close()   'Datenbank wieder verlassen

            OeffneInternePositionsDatenbank = ds


        Catch e As Exception
            conn.Close()
            MsgBox(e.Message)
            OeffneInternePositionsDatenbank = Nothing
        End Try

    End Function


    Private _da_InternePositionsdaten As System.Data.OleDb.OleDbDataAdapter = Nothing
    ''' <summary>
    ''' Adapter kept from the last load of the internal table. The save routine builds its commands
    ''' on it, so loading must come before saving.
    ''' </summary>
    Private Property da_InternePositionsdaten
        Get
            Return _da_InternePositionsdaten
        End Get
        Set(Wert)
            _da_InternePositionsdaten = Wert
        End Set
    End Property

    '#############################################################################

    Private _dt_InternePositionsdaten As System.Data.DataTable = Nothing
    ''' <summary>
    ''' Table that SucheInternePosition wraps in a DataView for filtering.
    ''' </summary>
    Private Property dt_InternePositionsdaten
        Get
            Return _dt_InternePositionsdaten
        End Get
        Set(Wert)
            _dt_InternePositionsdaten = Wert
        End Set
    End Property

    '##############################################################################
    ' ************************************
    ' Für die interne Positionstabelle
    ' ************************************
    Private _bs_InternePositionsdaten As New System.Windows.Forms.BindingSource()
    ''' <summary>
    ''' Source of the hidden boxes' bindings; each initialisation replaces it.
    ''' </summary>
    Private Property bs_InternePositionsdaten
        Get
            Return _bs_InternePositionsdaten
        End Get
        Set(ByVal Wert)
            _bs_InternePositionsdaten = Wert
        End Set
    End Property
    '##############################################################################


    Private _ElektroTabIndex As Integer
    Public Property ElektroTabIndex As Integer
        Get
            Return _ElektroTabIndex
        End Get
        Set(ByVal value As Integer)
            _ElektroTabIndex = value
        End Set
    End Property

    Private _MechanikTabIndex As Integer
    Public Property MechanikTabIndex As Integer
        Get
            Return _MechanikTabIndex
        End Get
        Set(ByVal value As Integer)
            _MechanikTabIndex = value
        End Set
    End Property

    Private _lEditModus As Boolean = False
    ''' <summary>
    ''' The backing field is named _lEditModus. This flag and the two that follow are only stored
    ''' for callers; ResetPositionsdaten does not clear them.
    ''' </summary>
    Public Property lEditPosition() As Boolean
        Get
            Return _lEditModus
        End Get
        Set(ByVal Wert As Boolean)
            _lEditModus = Wert
        End Set
    End Property

    Private _lNeuePosition As Boolean = False
    Public Property lNeuePosition() As Boolean
        Get
            Return _lNeuePosition
        End Get
        Set(ByVal Wert As Boolean)
            _lNeuePosition = Wert
        End Set
    End Property

    Private _lAddPosition As Boolean = False
    Public Property lAddPosition() As Boolean
        Get
            Return _lAddPosition
        End Get
        Set(ByVal Wert As Boolean)
            _lAddPosition = Wert
        End Set
    End Property

    ''' <summary>
    ''' Examines the selected grid rows. It records the indices of selected rows that begin a new
    ''' main number compared with the row above. It also stores the smaller and the larger of the
    ''' first and last enumerated index as ErsteMarkierteZeile and LetzteMarkierteZeile on
    ''' ModStart.Positionen. Returns False after an error.
    ''' </summary>
    Public Function MarkierteZeile(ByVal DGVPositionsdaten As Object, ByRef NeuerNummer() As Integer) As Boolean
        Dim row As DataGridViewRow
        Dim Deletezeile As Integer
        Dim n_row As Integer
        Dim l_row As Integer
        Dim cZeilenArray() As String
        Dim Neu_cZeilenArray() As String
        Dim UZeilenWert As Integer
        Try

            ' ReDim yields RowCount + 1 elements set to 0. Recorded indices are always above 0, so
            ' a 0 marks an unused slot.
            ReDim NeuerNummer(DGVPositionsdaten.RowCount)

            Deletezeile = -1
            n_row = 0
            l_row = 0
            UZeilenWert = 0
            cZeilenArray = Nothing
            Neu_cZeilenArray = Nothing


            For Each row In DGVPositionsdaten.SelectedRows
                ' The first row in enumeration order gives the first index, row 0 included.
                If row Is DGVPositionsdaten.SelectedRows(0) Then
                    l_row = row.Index
                End If

                n_row = row.Index
                ' Row 0 has no row above to compare with, so it is never recorded.
                If n_row > 0 Then
                    cZeilenArray = DGVPositionsdaten.Rows(n_row).Cells("PosNr").Value.Split("."c)
                    Neu_cZeilenArray = DGVPositionsdaten.Rows(n_row - 1).Cells("PosNr").Value.Split("."c)

                    ' Example: with 001, 001.01, 002 and rows 1 and 2 selected, only row 2 starts
                    ' a new main number, so NeuerNummer(0) becomes 2.
                    If (cZeilenArray(0) = Neu_cZeilenArray(0)) Then
                        'Hauptposition existiert schon und Unterposition hat Wert
                    Else
                        NeuerNummer(UZeilenWert) = n_row.ToString
                        UZeilenWert = UZeilenWert + 1
                    End If
                End If
            Next
            ' n_row now holds the last enumerated index and l_row the first, and the swap below
            ' puts them in order. Example: first 5 and last 2 stay 2 and 5; first 2 and last 5 are
            ' swapped to the same 2 and 5. With no selection both are 0.
            Deletezeile = n_row

            If Deletezeile > l_row Then
                n_row = l_row
                l_row = Deletezeile
                Deletezeile = n_row
            ElseIf Deletezeile < l_row Then
                Deletezeile = n_row
            End If

            ModStart.Positionen.ErsteMarkierteZeile = Deletezeile
            ModStart.Positionen.LetzteMarkierteZeile = l_row
            MarkierteZeile = True
        Catch ex As Exception
            MarkierteZeile = False
            MsgBox(ex.Message)
        End Try

    End Function

    Private _ErsteZeile As Integer = 0
    ''' <summary>
    ''' Written by MarkierteZeile, which leaves this value no larger than LetzteMarkierteZeile.
    ''' </summary>
    Public Property ErsteMarkierteZeile() As Integer
        Get
            Return _ErsteZeile
        End Get
        Set(ByVal Wert As Integer)
            _ErsteZeile = Wert
        End Set
    End Property

    Private _LetzteZeile As Integer = 0
    Public Property LetzteMarkierteZeile() As Integer
        Get
            Return _LetzteZeile
        End Get
        Set(ByVal Wert As Integer)
            _LetzteZeile = Wert
        End Set
    End Property

    Private Function OeffneDBZusatzdatenPositionen(ByVal cSql As String) As DataSet
        'öffnen der Tabelle Zusatzdaten Positionen


        Dim ds As DataSet

        Try
            ' Same loading pattern as the other Oeffne functions, but it uses this instance's own
            ' connection and the table name PZD, and keeps the adapter in da_ZusatzPositionsdaten.
            ' After showing an error it returns Nothing.
            da_ZusatzPositionsdaten = New OleDbDataAdapter(cSql, conn)

            da_ZusatzPositionsdaten.MissingSchemaAction = MissingSchemaAction.AddWithKey

            conn.Open()
            ds = New DataSet
            da_ZusatzPositionsdaten.Fill(ds, "PZD")

            conn.Close()   'Datenbank wieder verlassen

            OeffneDBZusatzdatenPositionen = ds


        Catch e As Exception
            conn.Close()
            MsgBox(e.Message)
            OeffneDBZusatzdatenPositionen = Nothing
        End Try

    End Function

    Private _da_ZusatzPositionsdaten As System.Data.OleDb.OleDbDataAdapter = Nothing
    Private Property da_ZusatzPositionsdaten
        Get
            Return _da_ZusatzPositionsdaten
        End Get
        Set(Wert)
            _da_ZusatzPositionsdaten = Wert
        End Set
    End Property

    '#############################################################################

    Private _dt_ZusatzPositionsdaten As System.Data.DataTable = Nothing
    Private Property dt_ZusatzPositionsdaten
        Get
            Return _dt_ZusatzPositionsdaten
        End Get
        Set(Wert)
            _dt_ZusatzPositionsdaten = Wert
        End Set
    End Property

    '##############################################################################
    Private _bs_ZusatzPositionsdaten As New System.Windows.Forms.BindingSource()
    Private Property bs_ZusatzPositionsdaten
        Get
            Return _bs_ZusatzPositionsdaten
        End Get
        Set(ByVal Wert)
            _bs_ZusatzPositionsdaten = Wert
        End Set
    End Property

End Class
