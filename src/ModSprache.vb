''' <summary>
''' Caption tables shared by all screens. Each table is indexed (entry, language): column 0 holds
''' the German text and column 1 the English text of the same entry. Callers pick a caption by its
''' fixed row index, so a row must keep its index once a screen reads it. aDGVSucheKunden has rows 0
''' to 100, and only rows 0 to 67, 70 to 76, 80 to 83 and 90 to 99 are filled.
''' </summary>
Module ModSprache
    'Deklaration der Variablen
    Public aDGVSucheKunden(100, 1) As String
    ''' <summary>
    ''' Contact-person captions; only rows 0 to 8 are filled.
    ''' </summary>
    Public aAnsprechpartner(50, 1) As String
    ''' <summary>
    ''' Customer-note captions; only rows 0 to 10 are filled.
    ''' </summary>
    Public aKdInfo(50, 1) As String
    ''' <summary>
    ''' Tracking captions, filled only by IniVerfolgSprache. Used rows are 0 to 97, 110 to 119 and
    ''' 120 to 132. Until that method runs, every entry is Nothing.
    ''' </summary>
    Public aVerfolg(150, 1) As String
    ''' <summary>
    ''' Fills the search, contact and note tables. Every slot is set from a literal, so a second
    ''' call writes the same values again. Rows never reached keep Nothing, and callers get that
    ''' back as it is.
    ''' </summary>
    Public Sub InitialisiereSprachModul()
        'Deklaration der Variable
        Dim zahl As Integer = 0
        '1-- Variable
        aDGVSucheKunden(0, 0) = "Kundennr."
        ' Row 0 is written with a literal index. The counter zahl is still 0 here, so the first
        ' increment below moves it to 1 before any further write.
        aDGVSucheKunden(0, 1) = "Customer no."
        '2-
        zahl = zahl + 1
        ' Each row takes the next index, so inserting or removing a row above "von" shifts every
        ' later caption up to index 67. The forced jump further down keeps rows from 70 on in
        ' place. With three extra rows, "von" would reach index 70 and be overwritten by
        ' "Kundenstamm".
        aDGVSucheKunden(zahl, 0) = "Anrede."
        ' The '-numbered marker comments count entries from 1, so each marker is one higher than
        ' the row it sits above: marker '2- labels row 1. When a screen needs a caption, look up
        ' the index traced from zahl, not the marker.
        aDGVSucheKunden(zahl, 1) = "Title."
        '3-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Vorname."
        aDGVSucheKunden(zahl, 1) = "First Name."
        '4-
        zahl = zahl + 1
        ' Three increments from 0 put Firma at row 3. Vorname sits at row 2 and Anrede at row 1.
        aDGVSucheKunden(zahl, 0) = "Firma."
        aDGVSucheKunden(zahl, 1) = "Company"
        '5-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Zusatz 1."
        aDGVSucheKunden(zahl, 1) = "Company add. 1"
        '6-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Zusatz 2."
        aDGVSucheKunden(zahl, 1) = "Company add. 2"
        '7-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Strasse."
        aDGVSucheKunden(zahl, 1) = "Street"
        '8-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Plz."
        aDGVSucheKunden(zahl, 1) = "Zip-Code"
        '9-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Ort."
        aDGVSucheKunden(zahl, 1) = "Location"
        '10-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Land."
        aDGVSucheKunden(zahl, 1) = "Country"
        '11-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "L.-Kürzel"
        aDGVSucheKunden(zahl, 1) = "Country code"
        '12-
        zahl = zahl + 1
        ' Telefon lands at row 11, eleven increments after row 0. Telefax follows at 12 and E-Mail
        ' at 13.
        aDGVSucheKunden(zahl, 0) = "Telefon"
        aDGVSucheKunden(zahl, 1) = "Phone"
        '13-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Telefax"
        aDGVSucheKunden(zahl, 1) = "Fax"
        '14-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "E-Mail"
        aDGVSucheKunden(zahl, 1) = "E-Mail"
        '15-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Internet"
        aDGVSucheKunden(zahl, 1) = "Internet"
        '16-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Branche"
        aDGVSucheKunden(zahl, 1) = "Industry sector"
        '17-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "ID"
        aDGVSucheKunden(zahl, 1) = "ID"
        '18-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Verkaufsgebiet"
        aDGVSucheKunden(zahl, 1) = "Sales area"
        '19
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Prosp. Transmitter"
        aDGVSucheKunden(zahl, 1) = "Prospect of transmitter"
        '20-
        zahl = zahl + 1
        ' Row 19. The three product-customer flags fill rows 19 to 21, and the matching DK_ and
        ' Ang_ captions fill rows 22 to 24 and 25 to 27.
        aDGVSucheKunden(zahl, 0) = "Kd. ITABAR"
        aDGVSucheKunden(zahl, 1) = "Customer ITABAR"
        '21-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Kd. ITA"
        aDGVSucheKunden(zahl, 1) = "Customer ITA"
        '22
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Kd. Digiflow"
        aDGVSucheKunden(zahl, 1) = "Customer Digiflow"
        '23-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "DK_Itabar"
        aDGVSucheKunden(zahl, 1) = "P. customer ITABAR"
        '24
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "DK_ITA"
        aDGVSucheKunden(zahl, 1) = "P. customer ITA"
        '25
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "DK_DigiFlow"
        aDGVSucheKunden(zahl, 1) = "P. customer Digiflow"
        '26-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Ang_Itabar"
        aDGVSucheKunden(zahl, 1) = "Offer ITABAR"
        '27-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Ang_Ita"
        aDGVSucheKunden(zahl, 1) = "Offer ITA"
        '28-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Ang_DigiFlow"
        aDGVSucheKunden(zahl, 1) = "Offer Digiflow"
        '29-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "WinFlow"
        aDGVSucheKunden(zahl, 1) = "Receive Winflow"
        '30-
        zahl = zahl + 1
        ' Row 29. German and English captions in a row need not carry the same wording; each
        ' column is stored exactly as written.
        aDGVSucheKunden(zahl, 0) = "Handbuch"
        aDGVSucheKunden(zahl, 1) = "Receive Elvetix-Flow-Book"
        '31-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "KDNr"
        aDGVSucheKunden(zahl, 1) = "customer no."
        '32-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Ang. Transmitter"
        aDGVSucheKunden(zahl, 1) = "Offer Transmitter"
        '33-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Transmitter"
        aDGVSucheKunden(zahl, 1) = "Transmitter"
        '34-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Einladung 25 J. ELVETIX"
        aDGVSucheKunden(zahl, 1) = "Receive an invitation 25-Years Elvetix"
        '35-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Kd. überprüfen"
        aDGVSucheKunden(zahl, 1) = "Check up Customer"
        '36-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Zul. bearbeitet"
        aDGVSucheKunden(zahl, 1) = "Last edit"
        '37-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Bearbeitet von"
        aDGVSucheKunden(zahl, 1) = "Last edit from"
        '38-
        zahl = zahl + 1
        ' Row 37 holds the same text in both columns, so the language index changes nothing for
        ' this entry.
        aDGVSucheKunden(zahl, 0) = "Memory"
        aDGVSucheKunden(zahl, 1) = "Memory"
        '39-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Keine Provision"
        aDGVSucheKunden(zahl, 1) = "Not provision"
        '40-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Ad. geändert"
        aDGVSucheKunden(zahl, 1) = "Sales representative edit Customer"
        '41-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Liefersperre"
        aDGVSucheKunden(zahl, 1) = "Delivery block"
        '42-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Letzter Messebesuch"
        aDGVSucheKunden(zahl, 1) = "Last fair visitation"
        '43-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Kd. Elvetix Sonic"
        aDGVSucheKunden(zahl, 1) = "Customer Elvetix Sonic"
        '44-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Ang. Elvetix Sonic"
        aDGVSucheKunden(zahl, 1) = "Offer Elvetix Sonic"
        '45-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Prosp. Elvetix Sonic"
        aDGVSucheKunden(zahl, 1) = "Prospect Elvetix Sonic"
        '46-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Ust. Id. Nr."
        aDGVSucheKunden(zahl, 1) = "VAT REG NO"
        '47-
        zahl = zahl + 1
        ' Row 46. Bemerkung here and Infotext in aKdInfo both map to the English "Note", but they
        ' are separate literals in separate tables.
        aDGVSucheKunden(zahl, 0) = "Bemerkung"
        aDGVSucheKunden(zahl, 1) = "Note"
        '48-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "HANDY"
        aDGVSucheKunden(zahl, 1) = "Handy"
        '49-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Bitte Kunde Kontaktieren (in KW)"
        aDGVSucheKunden(zahl, 1) = "Please, contact customer in Week"
        '50-
        zahl = zahl + 1
        ' The A to D customer captions occupy rows 49 to 52 in that order.
        aDGVSucheKunden(zahl, 0) = "A_Kunde"
        aDGVSucheKunden(zahl, 1) = "A-Customer"
        '51-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "B_Kunde"
        aDGVSucheKunden(zahl, 1) = "B-Customer"
        '52-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "C_Kunde"
        aDGVSucheKunden(zahl, 1) = "C-Customer"
        '53-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "D_Kunde"
        aDGVSucheKunden(zahl, 1) = "D-Customer"
        '54-
        zahl = zahl + 1
        ' Row 53, followed by Ablage at 54, Marketing at 55, Ausblenden at 56 and KDID at 57.
        aDGVSucheKunden(zahl, 0) = "Kd. Gruppe"
        aDGVSucheKunden(zahl, 1) = "Customer group"
        '55-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Ablage"
        aDGVSucheKunden(zahl, 1) = "Store place"
        '56-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Marketing"
        aDGVSucheKunden(zahl, 1) = "Marketing"
        '57-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Ausblenden"
        aDGVSucheKunden(zahl, 1) = "Blind customer"
        '58-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "KDID"
        aDGVSucheKunden(zahl, 1) = "Cust. int. ID"
        '59-
        zahl = zahl + 1
        ' Rows 58 to 62 hold the five search-scope captions, ending with the unrestricted search
        ' at 62. Suche starten follows at 63.
        aDGVSucheKunden(zahl, 0) = "Kunde mit Angeboten und Aufträgen"
        aDGVSucheKunden(zahl, 1) = "Customer with offer and order"
        '60
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Kunde mit Angeboten"
        aDGVSucheKunden(zahl, 1) = "Customer with offer"
        '61
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Kunde mit Aufträgen"
        aDGVSucheKunden(zahl, 1) = "Customer with order"
        '62
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Adressen ohne Vorgänge"
        aDGVSucheKunden(zahl, 1) = "Adress without event"
        '63
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Adressen ohne Einschränkung suchen"
        aDGVSucheKunden(zahl, 1) = "Search adress without constriction"
        '64
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Suche starten"
        aDGVSucheKunden(zahl, 1) = "Search now"
        '65
        zahl = zahl + 1
        ' Row 64 is the language label, with its two choices at rows 65 (Deutsch) and 66
        ' (Englisch).
        aDGVSucheKunden(zahl, 0) = "Sprache"
        aDGVSucheKunden(zahl, 1) = "Language"
        '66
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Deutsch"
        aDGVSucheKunden(zahl, 1) = "German"
        '67
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Englisch"
        aDGVSucheKunden(zahl, 1) = "English"
        '68
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "von"
        aDGVSucheKunden(zahl, 1) = "of"
        '69-
        zahl = 69
        ' The hard reset just above sets zahl to 69, so this increment writes row 70. Rows 68 and
        ' 69 are never written and read back as Nothing.
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Kundenstamm"
        aDGVSucheKunden(zahl, 1) = "Customer base"
        '70-
        zahl = zahl + 1
        ' Row 71. The next row, 72, receives the identical pair of literals, so either index
        ' returns the same caption.
        aDGVSucheKunden(zahl, 0) = "Kundenfilter"
        aDGVSucheKunden(zahl, 1) = "Filter Customer"
        '71-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Kundenfilter"
        aDGVSucheKunden(zahl, 1) = "Filter Customer"
        '72-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Feld"
        aDGVSucheKunden(zahl, 1) = "Field"
        '73-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Operator"
        aDGVSucheKunden(zahl, 1) = "Operator"
        '74-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Suchbegriff"
        aDGVSucheKunden(zahl, 1) = "Search word"
        '75-
        zahl = zahl + 1
        ' Logik at row 76 ends this block. Rows 77 to 79 stay Nothing, so the block can take three
        ' more rows. A fourth would reach row 80 and be overwritten by Abteilung after the next
        ' reset.
        aDGVSucheKunden(zahl, 0) = "Logik"
        aDGVSucheKunden(zahl, 1) = "Logic"
        '76-
        zahl = 79
        ' The reset to 79 plus this increment places Abteilung at row 80. The block runs to row
        ' 83, so six more rows still fit below 90. A seventh would land on 90 and be overwritten
        ' by Sichern.
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Abteilung"
        aDGVSucheKunden(zahl, 1) = "Department"
        '77-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Verantwortlich"
        aDGVSucheKunden(zahl, 1) = "Responsible"
        '78-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Briefanrede"
        aDGVSucheKunden(zahl, 1) = "Salutation"
        '79-
        zahl = zahl + 1
        ' Row 83, the last row of this block. Rows 84 to 89 remain Nothing.
        aDGVSucheKunden(zahl, 0) = "Anzahl Datensätze"
        aDGVSucheKunden(zahl, 1) = "Record count"
        '80-
        zahl = 89
        ' The reset to 89 plus this increment puts Sichern at row 90, and the block fills rows 90
        ' to 99. Because the table's upper bound is 100, one more row fits. A second extra row
        ' would index 101 and raise an IndexOutOfRangeException at run time.
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Sichern"
        aDGVSucheKunden(zahl, 1) = "Save"
        '81-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Neu"
        aDGVSucheKunden(zahl, 1) = "New Cust."
        '82-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Produktsuche"
        aDGVSucheKunden(zahl, 1) = "Search Products"
        '83-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Anzeige Angebote"
        aDGVSucheKunden(zahl, 1) = "View Offer"
        '84-
        zahl = zahl + 1
        ' Row 94. Angebote and Aufträge sit next to each other, at 93 and 94.
        aDGVSucheKunden(zahl, 0) = "Anzeige Aufträge"
        aDGVSucheKunden(zahl, 1) = "View Order"
        '85-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Ende"
        aDGVSucheKunden(zahl, 1) = "End"
        '86-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "Löschen"
        aDGVSucheKunden(zahl, 1) = "Delete"
        '87-
        zahl = zahl + 1
        ' Row 97. The German literal is stored exactly as written, including its spelling.
        aDGVSucheKunden(zahl, 0) = "Alle Änderungen sichen"
        aDGVSucheKunden(zahl, 1) = "Save all modification"
        '88-
        zahl = zahl + 1
        aDGVSucheKunden(zahl, 0) = "<-- zurück"
        aDGVSucheKunden(zahl, 1) = "<-- Back"
        '89-
        zahl = zahl + 1
        ' Datei is written to row 99, the last row this method touches in aDGVSucheKunden. Row 100
        ' is declared but stays Nothing.
        aDGVSucheKunden(zahl, 0) = "Datei"
        aDGVSucheKunden(zahl, 1) = "File"
        '90->

        zahl = 0
        ' zahl restarts at 0 because each table has its own rows. The contact table uses rows 0 to
        ' 8 of its 51.
        aAnsprechpartner(zahl, 0) = "Anrede."
        ' Row 0 of the contact table. Its counter was reset just above, so these rows do not
        ' depend on the search table's indices.
        aAnsprechpartner(zahl, 1) = "Title."
        '1-
        zahl = zahl + 1
        aAnsprechpartner(zahl, 0) = "Vorname."
        aAnsprechpartner(zahl, 1) = "First Name."

        '2-
        zahl = zahl + 1
        aAnsprechpartner(zahl, 0) = "Name"
        aAnsprechpartner(zahl, 1) = "Name"
        '3-
        zahl = zahl + 1
        ' Row 3. Abteilung, Verantwortlich and Briefanrede also appear in aDGVSucheKunden (rows 80
        ' to 82), but as separate literals, so editing one table leaves the other unchanged.
        aAnsprechpartner(zahl, 0) = "Abteilung"
        aAnsprechpartner(zahl, 1) = "Department"
        '4-
        zahl = zahl + 1
        aAnsprechpartner(zahl, 0) = "Verantwortlich"
        aAnsprechpartner(zahl, 1) = "Responsible"
        '5-
        zahl = zahl + 1
        aAnsprechpartner(zahl, 0) = "Telefon"
        aAnsprechpartner(zahl, 1) = "Phone"
        '6-
        zahl = zahl + 1
        aAnsprechpartner(zahl, 0) = "Telefax"
        aAnsprechpartner(zahl, 1) = "Fax"
        '7-
        zahl = zahl + 1
        aAnsprechpartner(zahl, 0) = "E-Mail"
        aAnsprechpartner(zahl, 1) = "E-Mail"
        '8
        zahl = zahl + 1
        ' Row 8 is the last contact caption. The German text keeps its trailing period, while the
        ' search table's Briefanrede at row 82 has none.
        aAnsprechpartner(zahl, 0) = "Briefanrede."
        aAnsprechpartner(zahl, 1) = "Salutation"


        ' Restart for the note table, which uses rows 0 to 10 of its 51.
        zahl = 0
        ' Row 0 of the note table, written after the reset to 0 just above.
        aKdInfo(zahl, 0) = "Kategorie."
        aKdInfo(zahl, 1) = "Categorie"
        '1-
        zahl = zahl + 1
        aKdInfo(zahl, 0) = "Erstell am."
        aKdInfo(zahl, 1) = "Created"
        '2-
        zahl = zahl + 1
        aKdInfo(zahl, 0) = "Erstell von"
        aKdInfo(zahl, 1) = "Created from"
        '3-
        zahl = zahl + 1
        aKdInfo(zahl, 0) = "Geändert am"
        ' The English literal starts with a space. Nothing in this module trims it, so the stored
        ' caption keeps that space.
        aKdInfo(zahl, 1) = " Last edit"
        '4-
        zahl = zahl + 1
        aKdInfo(zahl, 0) = "Geändert von"
        aKdInfo(zahl, 1) = "Last edit from"
        '5-
        zahl = zahl + 1
        aKdInfo(zahl, 0) = "Infotext"
        aKdInfo(zahl, 1) = "Note"
        '6-
        zahl = zahl + 1
        ' Row 6. Rows 3 and 4 hold the edit date and editor captions; rows 1 and 2 hold the
        ' creation pair.
        aKdInfo(zahl, 0) = "Kd.-Id"
        aKdInfo(zahl, 1) = "Kd. Id"
        '7-
        zahl = zahl + 1
        aKdInfo(zahl, 0) = "Ad. geändert"
        aKdInfo(zahl, 1) = "Ad. edit"
        '8-
        zahl = zahl + 1
        aKdInfo(zahl, 0) = "ID"
        aKdInfo(zahl, 1) = "ID"
        '9-
        zahl = zahl + 1
        aKdInfo(zahl, 0) = "Kundeninfo"
        aKdInfo(zahl, 1) = "Information Customer"
        '10-
        zahl = zahl + 1
        aKdInfo(zahl, 0) = "Zoom Kundeninfo"
        ' Row 10, the last note caption. Its English text also starts with a space, and rows 11 to
        ' 50 remain Nothing.
        aKdInfo(zahl, 1) = " Zoom information"

        '-------------------------------------------------------

    End Sub
    ''' <summary>
    ''' Fills aVerfolg separately from InitialisiereSprachModul. A screen reading aVerfolg gets
    ''' Nothing from every row unless this has been called. Calling it again rewrites the same
    ''' literals.
    ''' </summary>
    Public Sub IniVerfolgSprache()
        ' This counter is local to this method and independent of the one in
        ' InitialisiereSprachModul. It is set to 0 again before the first write.
        Dim zahl As Integer = 0
        '1-------------------------
        zahl = 0
        ' Rows 0 to 29 hold offer and order tracking fields, starting with the inquiry date at row
        ' 0.
        aVerfolg(zahl, 0) = "Anfrage am."
        aVerfolg(zahl, 1) = "Inquiry"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Anfragenr."
        aVerfolg(zahl, 1) = "Inquiry no."

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Ang. am"
        aVerfolg(zahl, 1) = "Offer"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Angebotnr."
        aVerfolg(zahl, 1) = "Offer no."

        zahl = zahl + 1
        ' Row 4. Rows 2 to 4 cover the offer and rows 5 to 7 the order: date, number and value.
        aVerfolg(zahl, 0) = "Angebotswert"
        aVerfolg(zahl, 1) = "Offer Price"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Auftrag vom"
        aVerfolg(zahl, 1) = "Order"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Auftragnr."
        aVerfolg(zahl, 1) = "Order no."

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Auftragswert"
        aVerfolg(zahl, 1) = "Order Price"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Unser Zeichen"
        ' From row 8 on, many English entries are set to an empty string rather than left Nothing.
        ' The slot is written, but it holds no text.
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Vk.-kürzel"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Währung"
        ' Row 10. The English literal ends with a space and is stored exactly as written.
        aVerfolg(zahl, 1) = "Currency "

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Auftrag fertig"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Verfolg-Id"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Angebot fertig"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Kd.-Id"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Ansp.-Id"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Geändert am"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Geändert von"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Auftrag gestoppt"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Liefertermin"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        ' The four partial deliveries take rows 20 to 23, followed by complete delivery at 24 and
        ' packing at 25.
        aVerfolg(zahl, 0) = "Teillieferung 1"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Teillieferung 2"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Teillieferung 3"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Teillieferung 4"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Kompl. ausgeliefert"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Verpackt am"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Provision"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "L.-KW"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Sachbearbeiter"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        ' Row 29 ends the first block. The running count then continues straight into the address
        ' captions at row 30, with no reset.
        aVerfolg(zahl, 0) = "Bearbeitet am"
        aVerfolg(zahl, 1) = ""

        '3---------------

        zahl = zahl + 1
        ' Rows 30 to 39 form the first address block, and it is the only one of the three whose
        ' English column is filled.
        aVerfolg(zahl, 0) = "Anrede"
        aVerfolg(zahl, 1) = "Title"
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Vorname"
        aVerfolg(zahl, 1) = "First name"
        zahl = zahl + 1
        ' Row 32 holds Firma here. The other two address blocks put Name at the matching position,
        ' rows 44 and 53.
        aVerfolg(zahl, 0) = "Firma"
        aVerfolg(zahl, 1) = "Company"
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Zusatz 1"
        aVerfolg(zahl, 1) = "Company add. 1"
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Zusatz 2"
        aVerfolg(zahl, 1) = "Company add. 2"
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Straße"
        aVerfolg(zahl, 1) = "Street"
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Plz/Ort"
        aVerfolg(zahl, 1) = "Zip-Code/Location"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Ansprechpartner"
        aVerfolg(zahl, 1) = "Contact person"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Abteilung"
        aVerfolg(zahl, 1) = "Department"

        zahl = zahl + 1
        ' Row 39. Only the first address block has a Telefax row, so it has ten address rows while
        ' each later block has nine.
        aVerfolg(zahl, 0) = "Telefax"
        aVerfolg(zahl, 1) = "Telefax"

        zahl = zahl + 1
        ' Row 40. The later project-discount caption for orders sits at row 60.
        aVerfolg(zahl, 0) = "Projektrabatt"
        aVerfolg(zahl, 1) = ""

        '4-----------------
        zahl = zahl + 1
        ' Index 41. The address rows that follow run from 42 to 50.
        aVerfolg(zahl, 0) = "Mit MwSt."
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        ' Second address block, starting at row 42 and ending with Abteilung at row 50.
        aVerfolg(zahl, 0) = "Anrede"
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Vorname"
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Name"
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Zusatz 1"
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Zusatz 2"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Straße"
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Plz/Ort"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Ansprechpartner"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Abteilung"
        aVerfolg(zahl, 1) = ""

        '5---------------
        zahl = zahl + 1
        ' Third address block, rows 51 to 59. The remaining tracking fields follow from index 60.
        aVerfolg(zahl, 0) = "Anrede"
        ' Row 51, the first row of the third address block. It runs through Abteilung at row 59.
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Vorname"
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Name"
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Zusatz 1"
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Zusatz 2"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Straße"
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Plz/Ort"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Ansprechpartner"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Abteilung"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        ' Row 60, the first of the remaining tracking fields. These run without a gap up to row
        ' 97.
        aVerfolg(zahl, 0) = "Projektrabatt Auftrag"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Verkaufsgebiet"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Auftr. an Wettbewerb"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Wird nich realisiert"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Einzel MwSt."
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        ' Row 65. The three Unser Z. captions for offer, order and invoice follow at rows 66 to
        ' 68.
        aVerfolg(zahl, 0) = "Bestellnr."
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Unser Z. Angebot"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Unser Z. Auftrag"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Unser Z. Rechnung"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Kurzmitteilung"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Bestelldatum"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "RGG"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Akkretitiv"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        ' The PCO entries take rows 73 to 75, and the ECO entries take rows 76 and 77.
        aVerfolg(zahl, 0) = "PCO1"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "PCO2"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "PCO3"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "ECO1"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "ECO2"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Fix Termin"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "AD_Aktiv"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Anf_Schriflich"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Anf_Telef"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        ' The three AD_AUF entries occupy rows 82 to 84.
        aVerfolg(zahl, 0) = "AD_AUFAK"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "AD_AUFSCHR"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "AD_AUFTEL"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "PAENALE"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "UHRZEIT"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "KONTROLLSUMME"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        ' Row 88.
        aVerfolg(zahl, 0) = "SPRACHE"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "AD_GEANDERT"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "WTERMIN"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "KDGruppe"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "KATEGORIE"
        aVerfolg(zahl, 1) = ""


        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Waehr_AV"
        aVerfolg(zahl, 1) = ""

        zahl = zahl + 1
        ' Row 94 sits between the two currency captions, Waehr_AV at row 93 and Waehr_ANG at row
        ' 95.
        aVerfolg(zahl, 0) = "Kurs"
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Waehr_ANG"
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "BestellungErf"
        aVerfolg(zahl, 1) = ""
        zahl = zahl + 1
        ' Last row of the running count, at index 97.
        aVerfolg(zahl, 0) = "ID"
        aVerfolg(zahl, 1) = ""

        '6--------------------------
        zahl = 110
        ' The fixed start at 110 places this caption at row 110 and leaves rows 98 to 109 as
        ' Nothing. The running block above can therefore grow by twelve rows. A thirteenth would
        ' reach row 110 and be overwritten here.
        aVerfolg(zahl, 0) = "Aktuelle Kunde"
        aVerfolg(zahl, 1) = "Current customer"
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Alle Kunden"
        aVerfolg(zahl, 1) = "All customer"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Suche in Angeboten"
        aVerfolg(zahl, 1) = "Search in offer"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Suche in Aufträgen"
        aVerfolg(zahl, 1) = "Search in order"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Suche im Jahr"
        aVerfolg(zahl, 1) = "Search in year"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Warengruppe"
        aVerfolg(zahl, 1) = "Material group"

        zahl = zahl + 1
        ' Row 116. The search-scope captions fill rows 110 to 115, and the action captions fill
        ' rows 116 to 118.
        aVerfolg(zahl, 0) = "Starte Suche"
        aVerfolg(zahl, 1) = "Start search"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Kunde aufrufen"
        aVerfolg(zahl, 1) = "View customer"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Ende"
        aVerfolg(zahl, 1) = "End"

        zahl = zahl + 1
        ' Row 119 fills the last slot of this block. Any row inserted into it would push Anzahl to
        ' row 120, where Artikelbezeichnung overwrites it after the fixed start below.
        aVerfolg(zahl, 0) = "Anzahl"
        aVerfolg(zahl, 1) = "Count"

        '7
        zahl = 120
        ' The fixed start puts the article captions at rows 120 to 132, independent of any change
        ' in the blocks above.
        aVerfolg(zahl, 0) = "Artikelbezeichnung"
        aVerfolg(zahl, 1) = "Article Description"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Artikelnummer"
        aVerfolg(zahl, 1) = "Article no."

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Artikelzusatztext"
        aVerfolg(zahl, 1) = "Article add. Description"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Menge"
        aVerfolg(zahl, 1) = "Quatity"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "E.-Preis"
        aVerfolg(zahl, 1) = "Unit price"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Rabatt"
        aVerfolg(zahl, 1) = "Disc."

        zahl = zahl + 1
        ' Row 126. Rows 123 to 126 hold quantity, unit price, discount and total price.
        aVerfolg(zahl, 0) = "G.-Preis"
        aVerfolg(zahl, 1) = "total price"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Zeige Details"
        aVerfolg(zahl, 1) = "View details"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Pos."
        aVerfolg(zahl, 1) = "Pos. no."

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Einheit"
        aVerfolg(zahl, 1) = "Unit"

        zahl = zahl + 1
        ' Row 130, with the same German text as row 98 of aDGVSucheKunden. The English
        ' capitalisation differs between the two.
        aVerfolg(zahl, 0) = "<-- zurück"
        aVerfolg(zahl, 1) = "<-- back"

        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Angebot/Auftrag"
        aVerfolg(zahl, 1) = "Offer/order"


        ' Index 132, the highest row written in aVerfolg.
        zahl = zahl + 1
        aVerfolg(zahl, 0) = "Details"
        ' Rows 133 to 150 stay Nothing, so eighteen more rows fit after this one. A nineteenth
        ' would index 151, past the declared bound of 150, and raise an IndexOutOfRangeException.
        aVerfolg(zahl, 1) = "Details"

    End Sub

End Module
