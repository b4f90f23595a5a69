Imports InfoSystem

''' <summary>Offers and orders window, product search.</summary>
Public Class AuftraegeTests

    ''' <summary>
    ''' Returns one grid column as text from top to bottom, leaving out the empty row a grid shows
    ''' for new input, so the arrays compare with the data rows only.
    ''' </summary>
    Private Shared Function Spalte(ByVal grid As DataGridView, ByVal name As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(name).Value)).ToArray()
    End Function

    Private Shared Function Sichtbar(ByVal grid As DataGridView, ByVal name As String) As Boolean
        Return grid.Columns(name).Visible
    End Function

    ''' <summary>
    ''' Opens the offers list from the customer window. The click is expected to leave the opened
    ''' window in the shared frmAuftrag, and that window is what the caller gets.
    ''' </summary>
    Private Shared Function Angebote(ByVal kv As FrmKundenverwaltung) As FrmAuftrage
        kv.CmdAngebote.PerformClick()
        Return frmAuftrag
    End Function

    <Fact>
    Public Sub Angebote_NeuesteZuerstMitAngebotsspaltenUndSummeInEuro()
        Dim fa As FrmAuftrage = Angebote(Starte())
        ' Offers are listed newest first: ANG-11 above ANG-10.
        Assert.Equal({"ANG-11", "ANG-10"}, Spalte(fa.DGVVerfolgKopf, "ANGNR"))
        ' The offer view shows request number, offer value and address name, but hides the
        ' delivery address name that the order view shows instead.
        Assert.True(Sichtbar(fa.DGVVerfolgKopf, "AnfNr") AndAlso Sichtbar(fa.DGVVerfolgKopf, "ANGWERT") AndAlso Sichtbar(fa.DGVVerfolgKopf, "Adr_Name"))
        Assert.False(Sichtbar(fa.DGVVerfolgKopf, "LAdrName"))
        ' Headers come from the aVerfolg text table at the current language index nSprache, so the
        ' check holds in either language.
        Assert.Equal(aVerfolg(10, nSprache), fa.DGVVerfolgKopf.Columns(10).HeaderText)
        ' 1000 EURO + 195.583 DM
        Assert.Equal(Format(1100, "#,##0.00"), fa.LblGesamtWert.Text)
    End Sub

    <Fact>
    Public Sub Auftraege_EinFensterSpaltenSummeUndStarteSucheLaedtNeu()
        Dim kv As FrmKundenverwaltung = Starte()
        ' The orders button opens the same FrmAuftrage window as the offers button, but with order
        ' columns.
        kv.CmdVerfolgKopf.PerformClick()
        Dim fa As FrmAuftrage = frmAuftrag
        Assert.Equal({"AUF-12", "AUF-11"}, Spalte(fa.DGVVerfolgKopf, "AUFNR"))
        Assert.True(Sichtbar(fa.DGVVerfolgKopf, "AUFWERT") AndAlso Sichtbar(fa.DGVVerfolgKopf, "LAdrName"))
        Assert.False(Sichtbar(fa.DGVVerfolgKopf, "AnfNr") OrElse Sichtbar(fa.DGVVerfolgKopf, "ANGWERT"))
        ' 120 US$ + 195.583 DM
        Assert.Equal(Format(200, "#,##0.00"), fa.LblGesamtWert.Text)
        ' Orders read their items from POSAUFTRAG.
        Assert.Equal({"Ventil V20", "Dichtung D5"}, Spalte(fa.DGVPositionsdaten, "Bezeichnung"))

        ' A second click must reuse the open window: frmAuftrag stays the same object, and the MDI
        ' parent still has only two children.
        kv.CmdVerfolgKopf.PerformClick()
        Assert.Same(fa, frmAuftrag)
        Assert.Equal(2, Global.InfoSystem.My.MyProject.Forms.MDIStart.MdiChildren.Length)

        ' An order dated 2026, written straight to the database, appears only after the search
        ' button reloads the list. It is listed first, and its 50 EURO raise the total from 200 to
        ' 250.
        Ausfuehren("INSERT INTO VERFOLGKOPF (VERFOLGID,KDID,AUFAM,AUFNR,AUFWERT,WAEHRUNGSNAME) VALUES (18,2,'2026-01-01','AUF-18',50,'EURO')")
        fa.CmdStarteSuche.PerformClick()
        Assert.Equal({"AUF-18", "AUF-12", "AUF-11"}, Spalte(fa.DGVVerfolgKopf, "AUFNR"))
        Assert.Equal(Format(250, "#,##0.00"), fa.LblGesamtWert.Text)
        fa.CmdEnde.PerformClick()
        ' Closing with CmdEnde clears Verfolg.FrmAufKopfAktiv, the flag that marks this window as
        ' open.
        Assert.False(Verfolg.FrmAufKopfAktiv)
    End Sub

    <Fact>
    Public Sub Gesamtsumme_JedeWaehrungInEuro_UnbekannteUndLeereZaehlenNicht()
        Dim kv As FrmKundenverwaltung = Starte()
        ' One step forward in the customer window selects Beta, so each Angebote call after it
        ' lists that customer's offers.
        kv.cmdMoveNext.PerformClick()
        ' Beta: 941.8 DKK, 500 CHF (unknown), an offer without amount (newest, so listed first).
        Assert.Equal(Format(100, "#,##0.00"), Angebote(kv).LblGesamtWert.Text)
        ' The next step selects Gamma, whose 240 CAD are expected to count as 200.
        kv.cmdMoveNext.PerformClick()
        ' Gamma: 240 CAD
        Assert.Equal(Format(200, "#,##0.00"), Angebote(kv).LblGesamtWert.Text)
    End Sub

    <Fact>
    Public Sub Positionen_ZeigenDiePositionenDesKopfes_NavigatorenBlaettern()
        Dim fa As FrmAuftrage = Angebote(Starte())
        ' Showing positions switches to the second tab and lists the items of the current header,
        ' the newest offer ANG-11.
        fa.CmdZeigePositionen.PerformClick()
        Assert.Equal(1, fa.TabVerfolg.SelectedIndex)
        Assert.Equal({"Pumpe P200"}, Spalte(fa.DGVPositionsdaten, "Bezeichnung"))
        ' Moving the header navigator to ANG-10 reloads the item grid with that offer's two items,
        ' and the record counter restarts at "1 von 2".
        fa.BindingNavigatorMoveNextItem2.PerformClick()
        Assert.Equal("ANG-10", fa.TStripAuftragNr.Text)
        Assert.Equal({"Pumpe P100", "Ventil V20"}, Spalte(fa.DGVPositionsdaten, "Bezeichnung"))
        Assert.Equal("1 von 2", fa.LblDatensatz.Text)
        ' BtnMoveNext steps through the items and fills the detail fields from the current one.
        fa.BtnMoveNext.PerformClick()
        Assert.Equal("2 von 2", fa.LblDatensatz.Text)
        Assert.Equal("Ventil V20", fa.TxtArtikelbezeichnung.Text)
        Assert.Equal("V-20", fa.TxtArtikelnummer.Text)
        ' The eight formatted columns show; the rest, the keys among them, are hidden.
        Assert.True(Sichtbar(fa.DGVPositionsdaten, "GPreis") AndAlso Sichtbar(fa.DGVPositionsdaten, "Einheit"))
        Assert.False(Sichtbar(fa.DGVPositionsdaten, "Artikelzusatztext") OrElse Sichtbar(fa.DGVPositionsdaten, "PosID"))
        fa.BtnMoveFirst.PerformClick()
        Assert.Equal("Pumpe P100", fa.TxtArtikelbezeichnung.Text)
        ' CmdZurueck returns to the header tab, and moving to the first header brings back
        ' ANG-11's single item.
        fa.CmdZurueck.PerformClick()
        Assert.Equal(0, fa.TabVerfolg.SelectedIndex)
        fa.BindingNavigatorMoveFirstItem.PerformClick()
        Assert.Equal({"Pumpe P200"}, Spalte(fa.DGVPositionsdaten, "Bezeichnung"))
        fa.CmdEnde.PerformClick()
        Assert.False(Verfolg.FrmAufKopfAktiv)
    End Sub

    Private Shared Function Produktsuche(ByVal kv As FrmKundenverwaltung) As FrmProduktAuswertung
        kv.CmdProduktsuche.PerformClick()
        Return FrmProduktSuche
    End Function

    ''' <summary>
    ''' Sets up the product search as a user would. Radio buttons choose the customer scope and
    ''' offers or orders, the year is typed in, and the goods group is picked by finding its key in
    ''' the hidden combo, whose items run parallel to the visible texts. The count label is checked
    ''' against the row count, then each row is returned as number and description from cells 2 and
    ''' 7.
    ''' </summary>
    Private Shared Function Suche(ByVal ps As FrmProduktAuswertung, ByVal kunde As RadioButton, ByVal art As RadioButton, ByVal jahr As String, ByVal gruppe As String) As String()
        kunde.Checked = True
        art.Checked = True
        ps.CmbJahr.Text = jahr
        ps.CmbWarengruppe.SelectedIndex = ps.CmbHiddenWarengruppe.Items.IndexOf(gruppe)
        ps.CmdStarteSuche.PerformClick()
        Assert.Equal(CStr(ps.DGVPositionsdaten.RowCount), ps.LblGesamtAnzahl.Text)
        Return ps.DGVPositionsdaten.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value & " " & r.Cells(7).Value)).ToArray()
    End Function

    <Fact>
    Public Sub Produktsuche_AlleKundenInAuftraegen()
        Dim ps As FrmProduktAuswertung = Produktsuche(Starte())
        ' The year list holds one entry more than the years from 1996 to now; in 2025 that is 2025
        ' - 1996 + 2 = 31.
        Assert.Equal(Today.Year - 1996 + 2, ps.CmbJahr.Items.Count)
        ' Searching with the defaults finds all four items of the test data, with column 0 hidden.
        ps.CmdStarteSuche.PerformClick()
        Assert.Equal("4", ps.LblGesamtAnzahl.Text)
        Assert.False(ps.DGVPositionsdaten.Columns(0).Visible)
        Assert.Equal(aVerfolg(120, nSprache), ps.DGVPositionsdaten.Columns(7).HeaderText)
    End Sub

    <Fact>
    Public Sub Produktsuche_KundeArtJahrUndWarengruppe()
        Dim ps As FrmProduktAuswertung = Produktsuche(Starte())
        ' Covers the four combinations of scope and kind. The expected rows show that an empty
        ' year or group applies no filter for it, and the group key O'K carries an apostrophe into
        ' the query.
        Assert.Equal({"ANG-10 Pumpe P100", "ANG-11 Pumpe P200"}, Suche(ps, ps.RBKundenspezifisch, ps.RBSucheInAngeboten, "2024", "PU"))
        Assert.Equal({"AUF-12 Ventil V20", "AUF-12 Dichtung D5"}, Suche(ps, ps.RBKundenspezifisch, ps.RBSucheInAuftraegen, "2025", ""))
        Assert.Equal({"ANG-13 Dichtung D5"}, Suche(ps, ps.RBAlleKunden, ps.RBSucheInAngeboten, "", "O'K"))
        Assert.Equal({"AUF-14 Pumpe P100"}, Suche(ps, ps.RBAlleKunden, ps.RBSucheInAuftraegen, "2025", "PU"))
    End Sub

    <Fact>
    Public Sub Produktsuche_KundennummerUeber32767()
        ' Customer ID 40000 lies above 32767, the largest 16-bit signed value, so the search must
        ' pass the ID on without narrowing it. The test expects this customer to be the last one
        ' in the customer window.
        Dim kv As FrmKundenverwaltung = Starte("INSERT INTO KUNDENSTAMM (ID,Firma,AUSBLENDEN) VALUES (40000,'Omega Tools',0);" &
            "INSERT INTO VERFOLGKOPF (VERFOLGID,KDID,ANGAM,ANGNR) VALUES (40,40000,'2025-01-01','ANG-40');" &
            "INSERT INTO POSANGEBOT (PosID,VerfolgId,KDID,Pos,Bezeichnung,GeaendertAm) VALUES (40,40,40000,'001','Zange','2025-01-01')")
        kv.cmdMoveLast.PerformClick()
        Assert.Equal("Omega Tools", kv.TxtFirma.Text)
        Dim ps As FrmProduktAuswertung = Produktsuche(kv)
        Assert.Equal({"ANG-40 Zange"}, Suche(ps, ps.RBKundenspezifisch, ps.RBSucheInAngeboten, "", ""))
    End Sub

    <Fact>
    Public Sub KundeAufrufen_LaedtDenKundenDerZeile()
        Dim kv As FrmKundenverwaltung = Starte()
        Dim ps As FrmProduktAuswertung = Produktsuche(kv)
        ps.CmdStarteSuche.PerformClick()
        ' Makes the fourth hit current, which belongs to Gamma Foods, before asking for its
        ' customer.
        ps.DGVPositionsdaten.CurrentCell = ps.DGVPositionsdaten.Rows(3).Cells(2)
        ' Showing the customer loads it into the customer window as a one-record set and minimises
        ' the search window.
        ps.CmdZeigeKunde.PerformClick()
        Assert.Equal("Gamma Foods", kv.TxtFirma.Text)
        Assert.Equal(FormWindowState.Minimized, ps.WindowState)
        ' The customer window shows the called customer's counter, contacts and notes.
        Assert.Equal("1 " & aDGVSucheKunden(67, nSprache) & " 1", kv.LblDatensatzNr.Text)
        Assert.Equal({"Brown"}, Spalte(kv.DGVAnsprechpartner, "NAME"))
        Assert.Empty(Spalte(kv.DGVKundeninfo, "Kategorie"))
        ' "Produktsuche" brings the minimised search back at its size, in front, with its rows.
        kv.CmdProduktsuche.PerformClick()
        ' The search window comes back Normal at 0, 0 with 1000 × 700, becomes the active MDI
        ' child and still holds its four rows.
        Assert.Same(ps, FrmProduktSuche)
        Assert.Equal(FormWindowState.Normal, ps.WindowState)
        Assert.Equal({0, 0, 1000, 700}, {ps.Left, ps.Top, ps.Width, ps.Height})
        Assert.Same(ps, Global.InfoSystem.My.MyProject.Forms.MDIStart.ActiveMdiChild)
        Assert.Equal(4, ps.DGVPositionsdaten.RowCount)
    End Sub
End Class
