Imports System.Globalization
Imports System.Threading
Imports InfoSystem

''' <summary>The public calls of CPositionsdaten, through the program's shared instance.</summary>
Public Class PositionsdatenTests

    ''' <summary>
    ''' Builds a grid that sits on no form, with a single PosNr column and one row per number.
    ''' AllowUserToAddRows is False, so there is no new-input row.
    ''' </summary>
    Private Shared Function Grid(ByVal ParamArray nummern() As String) As DataGridView
        Dim g As New DataGridView With {.AllowUserToAddRows = False}
        g.Columns.Add("PosNr", "PosNr")
        For Each n As String In nummern
            g.Rows.Add(n)
        Next
        Return g
    End Function

    <Fact>
    Public Sub NeuePosNr_LeerHauptUndUnterposition()
        ' An empty grid starts at "001". After "001" and "003" the next main number is "004",
        ' which is also kept in LetztePositionsNr. When the last row is sub-position "003.09", the
        ' next number is "003.10".
        Assert.Equal("001", Positionen.NeuePosNr(Grid()))
        Assert.Equal("004", Positionen.NeuePosNr(Grid("001", "003")))
        Assert.Equal("004", Positionen.LetztePositionsNr)
        Assert.Equal("003.10", Positionen.NeuePosNr(Grid("003", "003.09")))
    End Sub

    <Fact>
    Public Sub PositionenNeuNumerieren_BeispielDerBeschreibung()
        ' Expected mapping: 002 → 001, 002.01 → 001.01, 005.03 → 002, 005 → 003. An empty grid
        ' makes the call return False.
        Dim g As DataGridView = Grid("002", "002.01", "005.03", "005")
        Assert.True(Positionen.PositionenNeuNumerieren(g))
        Assert.Equal({"001", "001.01", "002", "003"}, g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        Assert.False(Positionen.PositionenNeuNumerieren(Grid()))
    End Sub

    <Fact>
    Public Sub MarkierteZeile_BereichUndNeueHauptpositionen()
        Dim g As DataGridView = Grid("001", "001.01", "002", "003")
        ' Full-row selection is set, and the grid is shown on a form, before any rows are
        ' selected.
        g.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using f As New Form
            f.Controls.Add(g)
            f.Show()
            g.ClearSelection()
            For i As Integer = 1 To 3
                g.Rows(i).Selected = True
            Next
            Dim neu() As Integer = Nothing
            ' With rows 1 to 3 selected, neu holds 0, 0, 0, 2, 3 when sorted, and the first and
            ' last marked rows are 1 and 3.
            Assert.True(Positionen.MarkierteZeile(g, neu))
            Assert.Equal({0, 0, 0, 2, 3}, neu.OrderBy(Function(n) n))
            Assert.Equal(1, Positionen.ErsteMarkierteZeile)
            Assert.Equal(3, Positionen.LetzteMarkierteZeile)
            ' Selected from the bottom up, row 0 comes first in SelectedRows.
            g.ClearSelection()
            For i As Integer = 2 To 0 Step -1
                g.Rows(i).Selected = True
            Next
            ' Even when the rows are selected in reverse order, the range is still 0 to 2.
            Assert.True(Positionen.MarkierteZeile(g, neu))
            Assert.Equal(0, Positionen.ErsteMarkierteZeile)
            Assert.Equal(2, Positionen.LetzteMarkierteZeile)
        End Using
    End Sub

    <Fact>
    Public Sub BerechneGesamtPreis_BeispielMitDeutschemKomma()
        Dim kultur As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' German culture makes the comma the decimal separator for parsing and display.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Try
            Dim menge As New TextBox With {.Text = "3"}, preis As New TextBox With {.Text = "12,50"}
            Dim rabatt As New TextBox With {.Text = "10"}, gesamt As New TextBox
            ' 3 × 12,50 = 37,50, less 10 %, gives 33,75, which GesamtPreis also holds. An empty
            ' discount gives 37,5. Text that is not a number, in price or in quantity, leaves the
            ' last result in the field.
            Positionen.BerechneGesamtPreis(menge, preis, rabatt, gesamt)
            Assert.Equal("33,75", gesamt.Text)
            Assert.Equal(33.75, Positionen.GesamtPreis)
            rabatt.Text = ""
            Positionen.BerechneGesamtPreis(menge, preis, rabatt, gesamt)
            Assert.Equal("37,5", gesamt.Text)
            preis.Text = "zwölf"
            Positionen.BerechneGesamtPreis(menge, preis, rabatt, gesamt)
            Assert.Equal("37,5", gesamt.Text)
            menge.Text = ","
            Positionen.BerechneGesamtPreis(menge, preis, rabatt, gesamt)
            Assert.Equal("37,5", gesamt.Text)
        Finally
            Thread.CurrentThread.CurrentCulture = kultur
        End Try
    End Sub

    <Fact>
    Public Sub PruefeZiffernEingabe_ZiffernKommaPunktAndereTaste()
        ' Digits and the comma pass through, a period becomes a comma, and any other key becomes
        ' vbNullChar.
        Assert.Equal("7", Positionen.PruefeZiffernEingabe("7"))
        Assert.Equal(",", Positionen.PruefeZiffernEingabe(","))
        Assert.Equal(",", Positionen.PruefeZiffernEingabe("."))
        Assert.Equal(vbNullChar, Positionen.PruefeZiffernEingabe("x"))
    End Sub

    <Fact>
    Public Sub ResetPositionsdaten_LeertDieFelder()
        Positionen.Artikelbezeichnung = "Pumpe"
        Positionen.Menge = 3
        Positionen.PosId = "7"
        ' Reset sets the description to Nothing, the quantity to 0 and the position ID to "-1".
        Positionen.ResetPositionsdaten()
        Assert.Null(Positionen.Artikelbezeichnung)
        Assert.Equal(0.0, Positionen.Menge)
        Assert.Equal("-1", Positionen.PosId)
    End Sub

    <Fact>
    Public Sub LadeAuswahl_TexteDerSpracheUndErsterEintragGewaehlt()
        Starte()
        Dim sprache As Byte = nSprache
        Dim cmb As New ComboBox
        Try
            nSprache = 1
            ' The query aliases its columns Text1_de and Text1_en. With nSprache 1 the English
            ' texts are loaded after a blank entry, index 1 is selected, and the same combo is
            ' returned.
            Assert.Same(cmb, Positionen.LadeAuswahl(cmb, "SELECT Text_de AS Text1_de, Text_en AS Text1_en FROM Warengruppe WHERE ANZEIGEN"))
            Assert.Equal({"", "Pumps", "Valves", "Seals", "O'Brien parts"}, cmb.Items.Cast(Of String))
            Assert.Equal(1, cmb.SelectedIndex)
            nSprache = 0
            Positionen.LadeAuswahl(cmb, "SELECT Text_de AS Text1_de, Text_en AS Text1_en FROM Warengruppe WHERE ANZEIGEN")
            Assert.Equal("Pumpen", cmb.Items(1))
        Finally
            nSprache = sprache
        End Try
    End Sub

    <Fact>
    Public Sub InternePositionen_LadenSuchenUndNeueZeileSichern()
        Starte()
        ' Loads the internal positions into the shared data set ds. SucheInternePosition takes a
        ' filter expression and reports whether any row matches it.
        Positionen.Initialisiere_InternenPositionsDaten("SELECT * FROM Position_Intern")
        Assert.Equal(2, Positionen.ds.Tables("Position_Intern").Rows.Count)
        Assert.True(Positionen.SucheInternePosition("InternerBestCode='INT-2' AND TatsMenge=4"))
        Assert.False(Positionen.SucheInternePosition("InternerBestCode='INT-9'"))

        ' Saving with True adds a new row, and reloading by PosId 3 reads it back.
        Positionen.InternePosition_In_Datenbank_Sichern(True, Positionen.ds, "INT-3", "5", "EXT", "3", "0", "0", "9", "13", "0", "3")
        Positionen.Initialisiere_InternenPositionsDaten("SELECT * FROM Position_Intern WHERE PosId=3")
        Dim zeile As DataRow = Positionen.ds.Tables("Position_Intern").Rows(0)
        Assert.Equal("INT-3", zeile("InternerBestCode"))
        Assert.Equal("0", zeile("ExternerBestCode"))
        Assert.Equal(13L, zeile("VerfolgId"))
        Assert.True(Positionen.SucheInternePosition("PosId=3"))

        ' Saving an edited position writes the edit and adds no row.
        Positionen.Initialisiere_InternenPositionsDaten("SELECT * FROM Position_Intern")
        Positionen.ds.Tables("Position_Intern").Rows(0)("TatsMenge") = 9
        ' Saving with False writes the edit made to the loaded row. The table then holds three
        ' rows: the two from the start and the one added above.
        Positionen.InternePosition_In_Datenbank_Sichern(False, Positionen.ds, "INT-1", "9", "0", "2", "0", "0", "7", "10", "0", "4")
        Positionen.Initialisiere_InternenPositionsDaten("SELECT * FROM Position_Intern")
        Assert.Equal(3, Positionen.ds.Tables("Position_Intern").Rows.Count)
        Assert.Equal(9.0, Positionen.ds.Tables("Position_Intern").Rows(0)("TatsMenge"))
    End Sub
End Class
