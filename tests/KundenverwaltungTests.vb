Imports InfoSystem

Public Class KundenverwaltungTests

    ''' <summary>
    ''' Reads one grid column as text, skipping the new-input row.
    ''' </summary>
    Private Shared Function Zeilen(ByVal grid As DataGridView, ByVal spalte As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(spalte).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Picks a field in a visible criteria combo by its key. The hidden combo holds the keys in the
    ''' same order as the visible combo holds the texts in the current language, so the key's index
    ''' there is the index to select. A key that is not in the list gives -1, which clears the
    ''' selection.
    ''' </summary>
    Private Shared Sub Waehle(ByVal kv As FrmKundenverwaltung, ByVal sichtbar As ComboBox, ByVal versteckt As ComboBox, ByVal feld As String)
        sichtbar.SelectedIndex = versteckt.Items.IndexOf(feld)
    End Sub

    ''' <summary>Runs the criteria search as a user sets it up and returns the companies listed.</summary>
    Private Shared Function Suche(ByVal kv As FrmKundenverwaltung, ByVal modus As RadioButton, Optional ByVal feld As String = "", Optional ByVal op As String = "=", Optional ByVal begriff As String = "",
                                  Optional ByVal logik As String = "", Optional ByVal feld2 As String = "", Optional ByVal op2 As String = "=", Optional ByVal begriff2 As String = "") As String()
        ' Every call fills all criteria controls again, so nothing from an earlier call in the
        ' same test carries over.
        kv.TabConKundenstamm.SelectedTab = kv.TSucheKunden
        modus.Checked = True
        Waehle(kv, kv.CmbSuKunde1, kv.CmbHiddenSuKunde1, feld)
        kv.CmbOperator1.Text = op
        kv.TxtSuSuchbegriff1.Text = begriff
        kv.CmbLogisch1.Text = logik
        Waehle(kv, kv.CmbSuKunde2, kv.CmbHiddenSuKunde2, feld2)
        kv.CmbOperator2.Text = op2
        kv.TxtSuSuchbegriff2.Text = begriff2
        kv.cmdStarteSuche.PerformClick()
        ' Which grid shows depends on the mode: the offers mode fills DGVMitVorgaengen, and the
        ' mode for addresses without transactions fills DGVKdOhneVorgaenge. The hits are therefore
        ' read from whichever grid is visible.
        Return Zeilen(If(kv.DGVMitVorgaengen.Visible, kv.DGVMitVorgaengen, kv.DGVKdOhneVorgaenge), "Firma")
    End Function

    <Fact>
    Public Sub Start_ZeigtErstenNichtAusgeblendetenKunden()
        ' Start shows Alpha, the first customer that is not hidden, with a counter of five and its
        ' contacts and notes.
        Dim kv As FrmKundenverwaltung = Starte()
        Assert.Equal("Alpha Maschinenbau", kv.TxtFirma.Text)
        ' The counter reads as position, the word taken from aDGVSucheKunden for the language,
        ' then the total.
        Assert.Equal("1 " & aDGVSucheKunden(67, nSprache) & " 5", kv.LblDatensatzNr.Text)
        Assert.Equal({"Albers", "Meier"}, Zeilen(kv.DGVAnsprechpartner, "NAME"))
        Assert.Equal({"Anruf", "Besuch"}, Zeilen(kv.DGVKundeninfo, "Kategorie"))
    End Sub

    <Fact>
    Public Sub Blaettern_ZaehlerKontakteUndNotizenFolgen()
        Dim kv As FrmKundenverwaltung = Starte()
        ' Each navigation step moves contacts and notes to the new customer; Beta has no contacts
        ' and one note.
        kv.cmdMoveNext.PerformClick()
        Assert.Equal("Beta Chemie", kv.TxtFirma.Text)
        Assert.Equal("2 " & aDGVSucheKunden(67, nSprache) & " 5", kv.LblDatensatzNr.Text)
        Assert.Empty(Zeilen(kv.DGVAnsprechpartner, "NAME"))
        Assert.Equal({"Messe"}, Zeilen(kv.DGVKundeninfo, "Kategorie"))
        kv.cmdMoveLast.PerformClick()
        Assert.Equal("Epsilon Bau", kv.TxtFirma.Text)
        kv.cmdMovePrevious.PerformClick()
        Assert.Equal("Delta O'Neil", kv.TxtFirma.Text)
        kv.cmdMoveFirst.PerformClick()
        Assert.Equal("Alpha Maschinenbau", kv.TxtFirma.Text)
        Assert.Equal({"Albers", "Meier"}, Zeilen(kv.DGVAnsprechpartner, "NAME"))
    End Sub

    <Fact>
    Public Sub Alphabet_ZeigtKundenMitDiesemAnfangsbuchstaben()
        Dim kv As FrmKundenverwaltung = Starte()
        ' Choosing a letter tab limits the set to customers starting with that letter, so G gives
        ' 1 of 1.
        kv.TabAlphabet.SelectedTab = kv.TB_G
        Assert.Equal("Gamma Foods", kv.TxtFirma.Text)
        Assert.Equal("1 " & aDGVSucheKunden(67, nSprache) & " 1", kv.LblDatensatzNr.Text)
        Assert.Equal({"Brown"}, Zeilen(kv.DGVAnsprechpartner, "NAME"))
    End Sub

    <Theory>
    <InlineData("RbKdMitAngUndAuf", "Alpha Maschinenbau|Gamma Foods")>
    <InlineData("RbKdMitAng", "Alpha Maschinenbau|Beta Chemie")>
    <InlineData("RbKdMitAuf", "Alpha Maschinenbau|Gamma Foods")>
    <InlineData("RbAdrOhneVorgang", "Delta O'Neil|Epsilon Bau")>
    <InlineData("RbNurNachAdressenSuchen", "Alpha Maschinenbau|Beta Chemie|Delta O'Neil|Epsilon Bau|Gamma Foods")>
    Public Sub Kriteriensuche_JederModusListetSeineKundenOhneAusgeblendete(ByVal modus As String, ByVal erwartet As String)
        Dim kv As FrmKundenverwaltung = Starte()
        ' InlineData can pass only text, so the radio button is fetched by name. A VB control
        ' declared WithEvents is a property, here a non-public instance one.
        Dim rb As RadioButton = CType(kv.GetType().GetProperty(modus, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(kv), RadioButton)
        Dim treffer As String() = Suche(kv, rb)
        ' Without criteria only the mode filters, and every expected list is by company name and
        ' leaves out hidden customers.
        Assert.Equal(erwartet.Split("|"c), treffer)
        ' The count label must match the number of hits exactly, so an extra empty row would show
        ' as one too many.
        Assert.Equal(aDGVSucheKunden(83, nSprache) & ": " & treffer.Length, kv.LblAnzGefundenerDaten.Text)
    End Sub

    <Fact>
    Public Sub Trefferzahl_OhneLeerzeile_AuchBeimWechselDerSuchart()
        Dim kv As FrmKundenverwaltung = Starte()
        Dim anzahl As String = aDGVSucheKunden(83, nSprache) & ": "
        Suche(kv, kv.RbAdrOhneVorgang)
        ' A criterion that no customer meets gives an empty list and a count of 0.
        Assert.Empty(Suche(kv, kv.RbNurNachAdressenSuchen, "Firma", "=", "X"))
        Assert.Equal(anzahl & "0", kv.LblAnzGefundenerDaten.Text)
        ' Switching the mode alone updates the count: 2 for addresses without transactions, then 0
        ' for customers with offers.
        kv.RbAdrOhneVorgang.Checked = True
        Assert.Equal(anzahl & "2", kv.LblAnzGefundenerDaten.Text)
        kv.RbKdMitAng.Checked = True
        Assert.Equal(anzahl & "0", kv.LblAnzGefundenerDaten.Text)
    End Sub

    <Fact>
    Public Sub Kriteriensuche_OperatorenUndAnfuehrungszeichen()
        Dim kv As FrmKundenverwaltung = Starte()
        Dim rb As RadioButton = kv.RbNurNachAdressenSuchen
        ' "=" with "Al" finds only Alpha, and "mit Joker" finds "Chem" inside Beta Chemie. "<>",
        ' "<" and ">" compare the whole name with the term, and "==" matches the whole name.
        Assert.Equal({"Alpha Maschinenbau"}, Suche(kv, rb, "Firma", "=", "Al"))
        Assert.Equal({"Beta Chemie"}, Suche(kv, rb, "Firma", "mit Joker", "Chem"))
        Assert.Equal({"Beta Chemie", "Delta O'Neil", "Epsilon Bau", "Gamma Foods"}, Suche(kv, rb, "Firma", "<>", "Alpha Maschinenbau"))
        Assert.Equal({"Alpha Maschinenbau"}, Suche(kv, rb, "Firma", "<", "B"))
        Assert.Equal({"Epsilon Bau", "Gamma Foods"}, Suche(kv, rb, "Firma", ">", "E"))
        ' "==" with lower-case 'delta o'neil' still finds Delta O'Neil. The SQL kept in
        ' Kundenstamm.cKundenSql shows the apostrophe doubled inside the quoted literal, as SQL
        ' requires, and the order by FIRMA.
        Assert.Equal({"Delta O'Neil"}, Suche(kv, rb, "Firma", "==", "delta o'neil"))
        Assert.EndsWith("AND Firma = 'delta o''neil' ORDER BY FIRMA", Kundenstamm.cKundenSql)
    End Sub

    <Fact>
    Public Sub Kriteriensuche_ZweitesKriteriumMitUndOder()
        Dim kv As FrmKundenverwaltung = Starte()
        ' "oder" joins two criteria on Ort with OR, giving the Berlin and the Köln customer. "und"
        ' joins Land and BRANCHE with AND inside the offers mode, leaving Beta Chemie.
        Assert.Equal({"Alpha Maschinenbau", "Epsilon Bau"}, Suche(kv, kv.RbNurNachAdressenSuchen, "Ort", "==", "Berlin", "oder", "Ort", "==", "Köln"))
        Assert.Equal({"Beta Chemie"}, Suche(kv, kv.RbKdMitAng, "Land", "==", "Deutschland", "und", "BRANCHE", "mit Joker", "Chem"))
    End Sub

    ''' <summary>
    ''' Makes a cell current, then calls the grid's protected OnCellClick or OnCellDoubleClick
    ''' through reflection. That raises the matching event for the given row, as a mouse click
    ''' would.
    ''' </summary>
    Private Shared Sub Zelle(ByVal grid As DataGridView, ByVal zeile As Integer, ByVal ereignis As String)
        grid.CurrentCell = grid.Rows(zeile).Cells(0)
        GetType(DataGridView).GetMethod(ereignis, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, zeile)})
    End Sub

    <Fact>
    Public Sub TrefferOeffnen_DoppelklickUndZurueck()
        Dim kv As FrmKundenverwaltung = Starte()
        Suche(kv, kv.RbKdMitAng)
        ' Row 1 of the offers-mode hits is Beta Chemie. The click selects it, and the double click
        ' opens it on the customer tab together with its notes.
        Zelle(kv.DGVMitVorgaengen, 1, "OnCellClick")
        Zelle(kv.DGVMitVorgaengen, 1, "OnCellDoubleClick")
        Assert.Same(kv.TPKundenstamm, kv.TabConKundenstamm.SelectedTab)
        Assert.Equal("Beta Chemie", kv.TxtFirma.Text)
        Assert.Equal({"Messe"}, Zeilen(kv.DGVKundeninfo, "Kategorie"))

        Suche(kv, kv.RbAdrOhneVorgang)
        ' With a row made current, the back button opens that customer too: row 1 of the addresses
        ' without transactions is Epsilon Bau, which has no notes.
        kv.DGVKdOhneVorgaenge.CurrentCell = kv.DGVKdOhneVorgaenge.Rows(1).Cells(0)
        kv.CmdZurueckKundenStamm.PerformClick()
        Assert.Same(kv.TPKundenstamm, kv.TabConKundenstamm.SelectedTab)
        Assert.Equal("Epsilon Bau", kv.TxtFirma.Text)
        Assert.Empty(Zeilen(kv.DGVKundeninfo, "Kategorie"))
    End Sub

    <Fact>
    Public Sub AdressenOhneVorgaenge_LeereFelderUndKundennummerUeber32767()
        ' Eta Leer has a NULL Zusatz_1. Omega Tools has an ID above 32767 and one offer, so it
        ' must stay out of the no-transaction list while Eta joins it.
        Dim kv As FrmKundenverwaltung = Starte("INSERT INTO KUNDENSTAMM (ID,Firma,Zusatz_1,AUSBLENDEN) VALUES (8,'Eta Leer',NULL,0),(40000,'Omega Tools','',0);" &
                                               "INSERT INTO VERFOLGKOPF (VERFOLGID,KDID,ANGNR) VALUES (40,40000,'ANG-40')")
        ' Meldungen must report 0 around this search.
        Assert.Equal(0, Meldungen(Sub() Assert.Equal({"Delta O'Neil", "Epsilon Bau", "Eta Leer"}, Suche(kv, kv.RbAdrOhneVorgang))))
        ' The NULL field appears in the grid as an empty string.
        Assert.Equal("", kv.DGVKdOhneVorgaenge.Rows(2).Cells("Zusatz_1").Value)
    End Sub

    <Fact>
    Public Sub LeereTrefferliste_KopfklickDoppelklickUndZurueck()
        Dim kv As FrmKundenverwaltung = Starte()
        ' An empty hit list must hold up against the back button, a double click on a row 0 that
        ' does not exist, and a second empty search. Throughout, the customer set keeps its five
        ' records.
        Assert.Empty(Suche(kv, kv.RbAdrOhneVorgang, "Firma", "=", "X"))
        kv.CmdZurueckKundenStamm.PerformClick()
        kv.TabConKundenstamm.SelectedTab = kv.TSucheKunden
        Zelle(kv.DGVKdOhneVorgaenge, 0, "OnCellDoubleClick")
        Assert.Equal(5, Kundenstamm.bs_KdStamm.Count)
        Assert.Empty(Suche(kv, kv.RbNurNachAdressenSuchen, "Firma", "=", "X"))
        ' The CellClick that a column header click raises on .NET.
        GetType(FrmKundenverwaltung).GetMethod("DGVMitVorgaengen_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(kv, {kv.DGVMitVorgaengen, New DataGridViewCellEventArgs(0, -1)})
    End Sub

    <Fact>
    Public Sub OhneKunden_AuftraegeUndAngeboteZeigenLeereListen()
        ' kv is declared outside the lambda so that Starte's result can be carried out of the
        ' Meldungen call.
        Dim kv As FrmKundenverwaltung = Nothing
        ' Without a customer the contacts and notes show their message; it is closed here.
        Meldungen(Sub() kv = Starte("DELETE FROM KUNDENSTAMM"))
        ' With no customers left, the ID field is empty.
        Assert.Equal("", kv.TxtKDID.Text)
        Meldungen(Sub()
                      For Each knopf As Button In {kv.CmdVerfolgKopf, kv.CmdAngebote}
                          knopf.PerformClick()
                          ' Each button then queries with KDID=0 and shows an empty list. Each
                          ' window is closed before the next button is clicked.
                          Assert.Contains("WHERE KDID=0 AND", cSqlVerfolgKopf)
                          Assert.Empty(Zeilen(frmAuftrag.DGVVerfolgKopf, "VERFOLGID"))
                          frmAuftrag.CmdEnde.PerformClick()
                      Next
                  End Sub)
    End Sub

    <Fact>
    Public Sub KontakteUndNotizen_FelderZeigenDenKunden()
        Dim kv As FrmKundenverwaltung = Starte()
        ' The contacts navigator moves to the second contact, Meier, on its own, apart from the
        ' customer navigator.
        kv.BNAnsprechpartner.MoveNextItem.PerformClick()
        Assert.Equal("Meier", kv.TxtAnspName.Text)
        ' Two customer steps reach Gamma, and the contact fields show that customer's first
        ' contact.
        kv.cmdMoveNext.PerformClick()
        kv.cmdMoveNext.PerformClick()
        Assert.Equal("Gamma Foods", kv.TxtFirma.Text)
        Assert.Equal({"Brown"}, Zeilen(kv.DGVAnsprechpartner, "NAME"))
        Assert.Equal("Bob", kv.TxtAnspVorname.Text)
        Assert.Equal("+44-2", kv.TxtAnsTelefax.Text)
        Assert.Empty(Zeilen(kv.DGVKundeninfo, "Kategorie"))
        ' Back at the first customer, the contact and note fields start at the first entry again;
        ' the notes navigator then moves to the second note.
        kv.cmdMoveFirst.PerformClick()
        Assert.Equal("Albers", kv.TxtAnspName.Text)
        Assert.Equal("Rückruf vereinbart.", kv.TxtKundeninfo.Text)
        kv.BNKundeninfo.MoveNextItem.PerformClick()
        Assert.Equal("Interesse an Pumpen.", kv.TxtKundeninfo.Text)
    End Sub

    <Fact>
    Public Sub ZoomNotiz_OkSchreibtDenTextInsKundenfenster()
        Dim kv As FrmKundenverwaltung = Starte()
        ' The default instance from My.Forms is the dialog the zoom button shows, so a Shown
        ' handler on it runs while the dialog is open.
        Dim zoom As FrmZoomKundeninfo = Global.InfoSystem.My.MyProject.Forms.FrmZoomKundeninfo
        Dim gezeigt As String = Nothing
        ' From inside the open dialog, the handler records the text the dialog was given, replaces
        ' it and presses OK.
        Dim ok As EventHandler = Sub()
                                     gezeigt = zoom.TxtKundeninfo.Text
                                     zoom.TxtKundeninfo.Text = "Angebot nachfassen"
                                     zoom.CmdOK.PerformClick()
                                 End Sub
        AddHandler zoom.Shown, ok
        kv.TStrpZoomKdInfo.PerformClick()
        ' The handler is removed after the click so the shared instance does not carry it into
        ' later tests.
        RemoveHandler zoom.Shown, ok
        ' The dialog received the current note, and OK copied the edited text back into the
        ' customer window.
        Assert.Equal("Rückruf vereinbart.", gezeigt)
        Assert.Equal("Angebot nachfassen", kv.TxtKundeninfo.Text)
    End Sub

    <Fact>
    Public Sub Sprache_MenueSchaltetBeschriftungenUndTitelUm()
        Dim kv As FrmKundenverwaltung = Starte()
        Dim mdi As Form = Global.InfoSystem.My.MyProject.Forms.MDIStart
        ' The English menu item renames the MDI title, labels, tabs and criteria texts. German
        ' restores them, while the operator lists of both criteria stay equal and the current
        ' customer stays the same.
        kv.EnglischToolStripMenuItem.PerformClick()
        Assert.Equal("Customer info system", mdi.Text)
        Assert.Equal("Company", kv.LblFirma.Text)
        Assert.Equal("Filter Customer", kv.TSucheKunden.Text)
        Assert.Equal("Company", kv.CmbSuKunde1.Items(kv.CmbHiddenSuKunde1.Items.IndexOf("Firma")))
        kv.DeutschToolStripMenuItem.PerformClick()
        Assert.Equal("Kundeninfosystem", mdi.Text)
        Assert.Equal("Firma.", kv.LblFirma.Text)
        Assert.Equal("Kundenfilter", kv.TSucheKunden.Text)
        Assert.Equal("Firma.", kv.CmbSuKunde1.Items(kv.CmbHiddenSuKunde1.Items.IndexOf("Firma")))
        Assert.Equal(kv.CmbOperator1.Items.Cast(Of String), kv.CmbOperator2.Items.Cast(Of String))
        Assert.Equal("Alpha Maschinenbau", kv.TxtFirma.Text)
    End Sub

    <Fact>
    Public Sub ImportDatenbank_ZielIstDieDatenbankDesProgramms_FensterLaedtNeu()
        Dim kv As FrmKundenverwaltung = Starte()
        ' The import target is Adressen.mdb in the program's folder; the private FileExist is
        ' called through reflection to confirm the file is there.
        Dim ziel As String = Global.InfoSystem.My.MyProject.Application.Info.DirectoryPath & "\Adressen.mdb"
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Assert.True(CBool(GetType(FrmKundenverwaltung).GetMethod("FileExist", flags).Invoke(kv, {ziel})))
        ' After a name is changed straight in the database, the private Initialisiere reloads the
        ' window, so the new name shows.
        Ausfuehren("UPDATE KUNDENSTAMM SET Firma='Importiert' WHERE ID=2")
        GetType(FrmKundenverwaltung).GetMethod("Initialisiere", flags).Invoke(kv, Nothing)
        Assert.Equal("Importiert", kv.TxtFirma.Text)
    End Sub

    <Fact>
    Public Sub Website_GibtDieInternetadresseAnIexploreWeiter()
        Dim kv As FrmKundenverwaltung = Starte()
        ' A shell script named iexplore.exe, in a temporary folder, writes its first argument to
        ' adresse.txt. The folder is put first on PATH, colon-separated as on Unix, so the website
        ' button starts this script.
        Dim ordner As String = IO.Path.Combine(IO.Path.GetTempPath(), "iexplore-test")
        Dim protokoll As String = IO.Path.Combine(ordner, "adresse.txt")
        IO.Directory.CreateDirectory(ordner)
        IO.File.Delete(protokoll)
        IO.File.WriteAllText(IO.Path.Combine(ordner, "iexplore.exe"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & protokoll & """" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(ordner, "iexplore.exe")).WaitForExit()
        Dim pfad As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", ordner & ":" & pfad)
        Try
            kv.CmdInternet.PerformClick()
        Finally
            ' PATH is restored in Finally, even if the click throws.
            Environment.SetEnvironmentVariable("PATH", pfad)
        End Try
        ' The started process runs on its own, so the test waits up to 50 × 100 ms = 5 s for the
        ' file to get content.
        For i As Integer = 1 To 50
            If IO.File.Exists(protokoll) AndAlso IO.File.ReadAllText(protokoll) <> "" Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The script must receive the first customer's web address unchanged.
        Assert.Equal("www.alpha.test", IO.File.ReadAllText(protokoll).Trim())
    End Sub

    <Fact>
    Public Sub LadeKundenFilter_NurAngezeigteFelderInDerGewaehltenSprache()
        ' Starte is called for its setup only; four new combos receive the two pairs of lists.
        Starte()
        Dim h1 As New ComboBox, c1 As New ComboBox, h2 As New ComboBox, c2 As New ComboBox
        Dim sprache As Byte = nSprache
        Try
            ' nSprache is shared by all tests, so it is set here and put back in Finally.
            nSprache = 1
            ' LadeKundenFilter fills the hidden combos with field keys and the visible ones with
            ' texts in the chosen language. The second pair starts with a blank entry, KDID is
            ' left out, and both lists of a pair have the same length.
            Assert.True(CKunden.LadeKundenFilter("SELECT * FROM KUNDENFILTER", "KUNDENFILTER", h1, c1, h2, c2))
            Assert.Equal("Company", c1.Items(h1.Items.IndexOf("Firma")))
            Assert.Equal("", c2.Items(0))
            Assert.DoesNotContain("KDID", h1.Items.Cast(Of String))
            Assert.Equal(h1.Items.Count, c1.Items.Count)
            nSprache = 0
            CKunden.LadeKundenFilter("SELECT * FROM KUNDENFILTER", "KUNDENFILTER", h1, c1, h2, c2)
            ' Loading again in German gives "Firma.", and the lists of a pair still match in
            ' length.
            Assert.Equal("Firma.", c2.Items(h2.Items.IndexOf("Firma")))
            Assert.Equal(h1.Items.Count, c1.Items.Count)
        Finally
            nSprache = sprache
        End Try
    End Sub
End Class
