' Drives a customer-maintenance form that loads the customer table, binds its columns to text
' boxes and turns one or two search criteria from combo boxes into a filter. Load places and sizes
' the form and then calls Initialisiere, which sets the captions for the chosen language, opens
' the data, binds the fields and fills the operator and logic lists. A click on the search button
' sets the SQL in Kundenstamm to Nothing and calls StarteSuche. StarteSuche builds cFilter, and
' the click handler appends cFilter and the sort order to that SQL. The handler then shows the
' result in one of two grids, chosen by radio button. The two Uebergabe methods copy the form's
' fields back into the Kundenstamm and APartner objects.
Partial Public Class FrmKundenverwaltung
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the form-active flag each time the form gets focus and refreshes the record-number
    ''' display. Any error from that refresh is swallowed, so activation never fails.
    ''' </summary>
    Private Sub FrmKundenverwaltung_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Kundenstamm.FrmKundenAktiv = True
        Try

            Call ZeigeDatenSatzNr()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Pins the form to the top-left corner at 1000 by 700 pixels before Initialisiere runs, so the
    ''' panel positions set there fit inside the window.
    ''' </summary>
    Private Sub FrmKundenverwaltung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        Me.Height = 700
        Me.Width = 1000

        Call Initialisiere()

    End Sub

    ''' <summary>
    ''' Copies every customer field from its text box into Kundenstamm. CLng throws an
    ''' InvalidCastException when TxtKDID is empty or not numeric, so a record must be loaded or the
    ''' ID filled in before this runs.
    ''' </summary>
    Private Sub UebergabeKundenStammAnKlasse()
        With Kundenstamm
            .MatchCode = TxtMatchcode.Text
            .Firma = TxtFirma.Text
            .Zusatz1 = TxtZusatz1.Text
            .Zusatz2 = TxtZusatz2.Text
            .Strasse = TxtStrasse.Text
            .Plz = TxtPlz.Text
            .Ort = TxtOrt.Text
            .Land = TxtLand.Text
            .Telefax = TxtFax.Text
            .Telefon = TxtTelefon.Text
            .Internet = TxtInternet.Text
            .EMail = TxtEMail.Text
            .Branche = TxtBranche.Text
            .ExterneKDNummer = TxtKundennummer.Text
            .KundenID = CLng(TxtKDID.Text)
            .Kontaktwoche = TxtKontaktWoche.Text
        End With
    End Sub

    ''' <summary>
    ''' Copies the contact-person fields into APartner. As with the customer ID, CLng fails on an
    ''' empty or non-numeric TxtAnsId.
    ''' </summary>
    Private Sub UebergabeAnsprechpartnerAnKlasse()
        With APartner
            .Anrede = CmbAnspAnrede.Text
            .Vorname = TxtAnspVorname.Text
            .Name = TxtAnspName.Text
            .Abteilung = TxtAnspAbteilung.Text
            .Verantwortlich = TxtAnspVerantwortlich.Text
            .Briefanrede = CmbAnspBriefanrede.Text
            .Telefon = TxtAnsTelefon.Text
            .Telefax = TxtAnsTelefax.Text
            .EMail = TxtAnsEMail.Text
            .Bemerkung = TxtAnsBemerkung.Text
            .LetzterKontakt = TxtAnspLetzterKontakt.Text
            .AnsId = CLng(TxtAnsId.Text)
        End With
    End Sub
    ''' <summary>
    ''' Runs the search for the chosen radio button. When no radio button is checked, no search
    ''' runs, but the count label is still refreshed from whichever grid panel is visible.
    ''' </summary>
    Private Sub cmdStarteSuche_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStarteSuche.Click
        Kundenstamm.cKundenSql = Nothing
        If RbKdMitAng.Checked = True Or RbKdMitAuf.Checked = True Then
            '' Suche nach kunden mit Angebot oder Auftagg
            Call StarteSuche()
            ' In Visual Basic, a string compared with Nothing by "=" is also equal when it is
            ' empty, so an empty filter takes this branch and only the sort order is added.
            If cFilter = Nothing Then
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " ORDER BY FIRMA"
            Else

                ' StarteSuche must run first, because it sets cFilter. The appended AND only gives
                ' valid SQL if the statement already ends in a WHERE condition, and ORDER BY must
                ' come last. Example: filter "FIRMA LIKE 'Mül%'" gives "... AND FIRMA LIKE 'Mül%'
                ' ORDER BY FIRMA".
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " AND " & cFilter
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " ORDER BY FIRMA"
            End If
            UebergabeAnKundenFenster()
            FormatierungDGVMitVorgaengen()
        ElseIf RbKdMitAngUndAuf.Checked = True Then
            ''Suche nach Kunden mit Angebot und Kunden mit Auftragg

            Call StarteSuche()
            If cFilter = Nothing Then
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " ORDER BY FIRMA"
            Else

                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " AND " & cFilter
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " ORDER BY FIRMA"
            End If
            UebergabeAnKundenFenster()
            FormatierungDGVMitVorgaengen()

        ElseIf RbAdrOhneVorgang.Checked = True Then
            Call StarteSuche()
            If cFilter = Nothing Then
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " ORDER BY FIRMA"
            Else

                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " AND " & cFilter
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " ORDER BY FIRMA"
            End If
            ' Only this branch fills the grid for addresses without a transaction. It passes the
            ' finished SQL straight to CKunden instead of using the shared transfer and formatting
            ' calls.
            Call CKunden.SucheKundenOhneVorgang(Kundenstamm.cKundenSql, DGVKdOhneVorgaenge, False)
            FormatierungDGVOhneVorgaenge()

        ElseIf RbNurNachAdressenSuchen.Checked = True Then
            Call StarteSuche()
            If cFilter = Nothing Then
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " ORDER BY FIRMA"
            Else

                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " AND " & cFilter
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " ORDER BY FIRMA"
            End If
            UebergabeAnKundenFenster()
            FormatierungDGVMitVorgaengen()

        End If

        ' The count shows the rows of the grid on the visible panel; Initialisiere makes the
        ' with-transactions panel the visible one.
        If PnlKdMitVorgaenge.Visible = True Then
            LblAnzGefundenerDaten.Text = aDGVSucheKunden(83, nSprache) & ": " & AnzahlDatenzeilen(DGVMitVorgaengen)
        ElseIf PnlKdOhneVorgaenge.Visible = True Then
            LblAnzGefundenerDaten.Text = aDGVSucheKunden(83, nSprache) & ": " & AnzahlDatenzeilen(DGVKdOhneVorgaenge)
        End If

    End Sub


    ''' <summary>
    ''' Builds cFilter from the first criterion and, when a logic word is chosen, from a second one.
    ''' It applies cFilter to the DataView and then calls SqlFilter. Any error is shown in a message
    ''' box rather than passed on.
    ''' </summary>
    Private Sub StarteSuche()

        Dim cverknuepfung1 As String = Nothing

        cverknuepfung1 = CmbLogisch1.Items(CmbLogisch1.SelectedIndex)

        Try
            '' Prüfe welche verknüpfungen ausgewählt wurden und mit welchem operator

            Dim CLogisch2 As String = Nothing

            ' When no search field is chosen, only SqlFilter runs, and cFilter keeps whatever
            ' value it already had.
            If CmbHiddenSuKunde1.Text = ("") Then
                Call SqlFilter()
            Else
                ' The chosen search field also becomes the view's sort order. The filter then
                ' reads the field name back from Sort, so the view is sorted by the column being
                ' searched.
                Kundenstamm.dv_KdStamm.Sort = CmbHiddenSuKunde1.Text
                ' The Case labels must match the texts that Initialisiere adds to CmbOperator1.
                ' "=" is a prefix match, "mit Joker" a contains match and "==" an exact match.
                ' Single quotes are doubled so the literal stays closed. Example: field FIRMA, "="
                ' and the text O'Neil give FIRMA LIKE 'O''Neil%'.
                Select Case CmbOperator1.Text
                    Case ("=")
                        cFilter = Kundenstamm.dv_KdStamm.Sort & " LIKE '" & TxtSuSuchbegriff1.Text.Replace("'", "''") & "%'"

                    Case ("mit Joker")
                        cFilter = Kundenstamm.dv_KdStamm.Sort & " LIKE '%" & TxtSuSuchbegriff1.Text.Replace("'", "''") & "%'"

                    Case ("<>")
                        cFilter = Kundenstamm.dv_KdStamm.Sort & " <> '" & TxtSuSuchbegriff1.Text.Replace("'", "''") & "'"

                    Case ("<")
                        cFilter = Kundenstamm.dv_KdStamm.Sort & " < '" & TxtSuSuchbegriff1.Text.Replace("'", "''") & "'"

                    Case (">")
                        cFilter = Kundenstamm.dv_KdStamm.Sort & " > '" & TxtSuSuchbegriff1.Text.Replace("'", "''") & "'"

                    Case ("==")
                        cFilter = Kundenstamm.dv_KdStamm.Sort & " = '" & TxtSuSuchbegriff1.Text.Replace("'", "''") & "'"

                End Select

                If CmbLogisch1.Text <> "" Then
                    If TxtSuSuchbegriff2.Text = "" Then
                        Call MsgBox("Bitte geben Sie den Suchbegriff ein, Vorgang wird abgebrochen")
                        ' The search goes on below with cFilter, which holds only the first
                        ' criterion.

                    Else
                        ' The German words become SQL connectors. Any other text would leave
                        ' CLogisch2 as Nothing, which joins the two criteria with no operator.
                        If CmbLogisch1.Text = "und" Then
                            CLogisch2 = " AND"
                        ElseIf CmbLogisch1.Text = "oder" Then
                            CLogisch2 = " OR"
                        End If


                        ' The second criterion takes its field straight from CmbHiddenSuKunde2 and
                        ' uses the same operator meanings as the first. Example: FIRMA "=" Mül
                        ' "und" ORT "mit Joker" Ber gives (FIRMA LIKE 'Mül%' AND ORT  LIKE
                        ' '%Ber%'); the doubled space is harmless.
                        Select Case CmbOperator2.Text
                            Case ("=")
                                cFilter = cFilter & CLogisch2 & " " & CmbHiddenSuKunde2.Text & " LIKE '" & TxtSuSuchbegriff2.Text.Replace("'", "''") & "%'"

                            Case ("mit Joker")
                                cFilter = cFilter & CLogisch2 & " " & CmbHiddenSuKunde2.Text & "  LIKE '%" & TxtSuSuchbegriff2.Text.Replace("'", "''") & "%'"

                            Case ("<>")
                                cFilter = cFilter & CLogisch2 & " " & CmbHiddenSuKunde2.Text & "  <>'" & TxtSuSuchbegriff2.Text.Replace("'", "''") & "'"

                            Case ("<")
                                cFilter = cFilter & CLogisch2 & " " & CmbHiddenSuKunde2.Text & "  <'" & TxtSuSuchbegriff2.Text.Replace("'", "''") & "'"

                            Case (">")
                                cFilter = cFilter & CLogisch2 & " " & CmbHiddenSuKunde2.Text & "  >'" & TxtSuSuchbegriff2.Text.Replace("'", "''") & "'"

                            Case ("==")
                                cFilter = cFilter & CLogisch2 & " " & CmbHiddenSuKunde2.Text & "  ='" & TxtSuSuchbegriff2.Text.Replace("'", "''") & "'"

                        End Select
                        ' Bracketed, so that "oder" does not reach past the conditions the filter is joined to.
                        cFilter = "(" & cFilter & ")"

                    End If
                End If

                ' The same filter text serves as the DataView RowFilter here and, through the
                ' click handler, as part of the SQL WHERE clause. It must therefore stay valid in
                ' both syntaxes, which is why only LIKE, comparisons and quoted literals are used.
                Kundenstamm.dv_KdStamm.RowFilter = cFilter
                Call SqlFilter()
            End If
        Catch ex As Exception
            Call MsgBox(ex.Message())
        End Try

    End Sub


    ''' <summary>
    ''' Sets up the whole form once. It fills the captions, loads and binds the data, fixes the grid
    ''' layout and fills the search combo boxes, then shows the contact panel and the first record
    ''' number.
    ''' </summary>
    Private Sub Initialisiere()
        ' Every caption is read from aDGVSucheKunden, with the text index first and the language
        ' column nSprache second. Some indices are reused, such as 11 to 13 for both company and
        ' contact phone, fax and mail.
        SpracheToolStripMenuItem.Text = aDGVSucheKunden(64, nSprache)

        DeutschToolStripMenuItem.Text = aDGVSucheKunden(65, nSprache)
        EnglischToolStripMenuItem.Text = aDGVSucheKunden(66, nSprache)
        BindingNavigatorCountItem.Text = aDGVSucheKunden(67, nSprache)
        ToolStripLabel1.Text = aDGVSucheKunden(67, nSprache)

        ' Only language 0 checks the German menu item; any other value checks English.
        If nSprache = 0 Then
            DeutschToolStripMenuItem.Checked = True
            EnglischToolStripMenuItem.Checked = False
        Else
            DeutschToolStripMenuItem.Checked = False
            EnglischToolStripMenuItem.Checked = True
        End If
        DateiToolStripMenuItem.Text = aDGVSucheKunden(99, nSprache)
        EndeToolStripMenuItem.Text = aDGVSucheKunden(95, nSprache)

        TPKundenstamm.Text = aDGVSucheKunden(70, nSprache)
        TSucheKunden.Text = aDGVSucheKunden(71, nSprache)

        LblFirma.Text = aDGVSucheKunden(3, nSprache)
        LblZusatz1.Text = aDGVSucheKunden(4, nSprache)
        LblZusatz2.Text = aDGVSucheKunden(5, nSprache)
        LblStrasse.Text = aDGVSucheKunden(6, nSprache)
        LblPlz_Ort.Text = aDGVSucheKunden(7, nSprache)
        LblLand.Text = aDGVSucheKunden(9, nSprache)
        LblTelefon.Text = aDGVSucheKunden(11, nSprache)
        LblTelefax.Text = aDGVSucheKunden(12, nSprache)
        LblMail.Text = aDGVSucheKunden(13, nSprache)
        LblInternet.Text = aDGVSucheKunden(14, nSprache)
        LblBranche.Text = aDGVSucheKunden(15, nSprache)
        LblKWKontaktieren.Text = aDGVSucheKunden(48, nSprache)
        LblKontaktieren.Visible = False

        LblKundenNr.Text = aDGVSucheKunden(0, nSprache)
        LblKdId.Text = aDGVSucheKunden(57, nSprache)
        LblBemerkung.Text = aDGVSucheKunden(46, nSprache)

        'GrpAnsprechPartner
        LblAnspAnrede.Text = aDGVSucheKunden(1, nSprache)
        LblAnspVorname.Text = aDGVSucheKunden(2, nSprache)
        LblAnspName.Text = aDGVSucheKunden(3, nSprache)
        LblAnspAbteilung.Text = aDGVSucheKunden(80, nSprache)
        LblAnspVerantwortlich.Text = aDGVSucheKunden(81, nSprache)
        LblAnspBriefanrede.Text = aDGVSucheKunden(82, nSprache)
        LblAnsTelefon.Text = aDGVSucheKunden(11, nSprache)
        LblAnsTelefax.Text = aDGVSucheKunden(12, nSprache)
        LblAnsEMail.Text = aDGVSucheKunden(13, nSprache)

        'Menuleiste
        CmdSichern.Text = aDGVSucheKunden(90, nSprache)
        CmdNew.Text = aDGVSucheKunden(91, nSprache)
        CmdProduktsuche.Text = aDGVSucheKunden(92, nSprache)
        CmdAngebote.Text = aDGVSucheKunden(93, nSprache)
        CmdVerfolgKopf.Text = aDGVSucheKunden(94, nSprache)
        CmdEnde.Text = aDGVSucheKunden(95, nSprache)
        CmdLoescheDatensaetze.Text = aDGVSucheKunden(96, nSprache)
        CmdAenderungenSpeichern.Text = aDGVSucheKunden(97, nSprache)
        CmdZurueckKundenStamm.Text = aDGVSucheKunden(98, nSprache)

        LblSucheNach1.Text = aDGVSucheKunden(73, nSprache)
        LblOperator.Text = aDGVSucheKunden(74, nSprache)
        LblSuchbegriff1.Text = aDGVSucheKunden(75, nSprache)
        LblLogik.Text = aDGVSucheKunden(76, nSprache)

        RbKdMitAngUndAuf.Text = aDGVSucheKunden(58, nSprache)
        RbKdMitAng.Text = aDGVSucheKunden(59, nSprache)
        RbKdMitAuf.Text = aDGVSucheKunden(60, nSprache)
        RbAdrOhneVorgang.Text = aDGVSucheKunden(61, nSprache)
        RbNurNachAdressenSuchen.Text = aDGVSucheKunden(62, nSprache)
        cmdStarteSuche.Text = aDGVSucheKunden(63, nSprache)

        ' LoescheBinding runs before the bindings are added again, because a second Binding on the
        ' same Text property makes DataBindings.Add throw.
        Call LoescheBinding()
        Try
            ' The first load leaves out hidden customers (AUSBLENDEN true). BindeStammDatenFelder
            ' needs the binding source that is filled by opening this query.
            Kundenstamm.cKundenSql = "SELECT * FROM KUNDENSTAMM WHERE NOT AUSBLENDEN"
            Kundenstamm.cKundenDataMember = "KUNDENSTAMM"
            Kundenstamm.OeffneKundenDatenbank(Kundenstamm.cKundenSql, Kundenstamm.cKundenDataMember)
            Call BindeStammDatenFelder()

            ' Fills the visible and hidden field lists for both criteria from the KUNDENFILTER
            ' table. The hidden lists supply the column names that StarteSuche puts into the
            ' filter.
            CKunden.LadeKundenFilter("SELECT * FROM KUNDENFILTER", "KUNDENFILTER", CmbHiddenSuKunde1, _
                                    CmbSuKunde1, CmbHiddenSuKunde2, CmbSuKunde2)

        Catch ex As Exception
            ' A failed load is shown; the panel layout, operator lists and logic list below are
            ' still set up.
            MsgBox(ex.Message)
        End Try

        PnlKdOhneVorgaenge.Visible = False
        DGVKdOhneVorgaenge.Visible = False

        ' Gives the with-transactions panel and grid a fixed layout and leaves it as the only
        ' visible result panel, which the count label in the click handler depends on.
        PnlKdMitVorgaenge.Location = New System.Drawing.Point(20, 118)
        PnlKdMitVorgaenge.Size = New System.Drawing.Size(929, 433)
        DGVMitVorgaengen.Location = New System.Drawing.Point(6, 3)
        DGVMitVorgaengen.Size = New System.Drawing.Size(909, 427)
        DGVMitVorgaengen.Visible = True
        PnlKdMitVorgaenge.Visible = True
        ' The operator texts added here are the exact strings that StarteSuche matches in its
        ' Select Case. Renaming one here without changing it there would silently produce no
        ' filter for that operator.
        CmbOperator1.Items.Clear()
        CmbOperator1.Items.Add("=")
        CmbOperator1.Items.Add("mit Joker")
        CmbOperator1.Items.Add("<>")
        CmbOperator1.Items.Add("<")
        CmbOperator1.Items.Add(">")
        CmbOperator1.Items.Add("==")
        CmbOperator1.SelectedIndex = 0

        CmbOperator2.Items.Clear()
        CmbOperator2.Items.Add("=")
        CmbOperator2.Items.Add("mit Joker")
        CmbOperator2.Items.Add("<>")
        CmbOperator2.Items.Add("<")
        CmbOperator2.Items.Add(">")
        CmbOperator2.Items.Add("==")
        CmbOperator2.SelectedIndex = 0


        ' The empty first entry means no second criterion. The second criterion's controls start
        ' disabled to match.
        CmbLogisch1.Items.Clear()
        CmbLogisch1.Items.Add("")
        CmbLogisch1.Items.Add("und")
        CmbLogisch1.Items.Add("oder")
        CmbLogisch1.SelectedIndex = 0

        CmbSuKunde2.Enabled = False
        CmbOperator2.Enabled = False
        TxtSuSuchbegriff2.Enabled = False

        PnlAnsprechpartner.Visible = True

        Call SteuerungAnsprechpartner()
        Call SteuerungKundeninfo()
        Call ZeigeDatenSatzNr()

    End Sub

    ''' <summary>
    ''' Binds each text box to a column of the customer binding source, with formatting enabled.
    ''' Moving the binding source's position therefore changes all fields together. TxtKDID receives
    ''' the ID column that UebergabeKundenStammAnKlasse later reads back with CLng.
    ''' </summary>
    Private Sub BindeStammDatenFelder()
        TxtMatchcode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "ANREDE", True))
        TxtFirma.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "FIRMA", True))
        TxtZusatz1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "ZUSATZ_1", True))
        TxtZusatz2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "ZUSATZ_2", True))
        TxtStrasse.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "STRASSE", True))
        TxtPlz.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "PLZ", True))
        TxtOrt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "ORT", True))
        TxtLand.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "LKUERZEL", True))
        TxtTelefon.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "TELEFON", True))
        TxtFax.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "TELEFAX", True))
        TxtEMail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "EMAIL", True))
        TxtInternet.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "INTERNET", True))
        TxtBranche.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "BRANCHE", True))
        TxtKundennummer.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "KundenNr", True))
        TxtKDID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "ID", True))
        TxtKontaktWoche.DataBindings.Add(New System.Windows.Forms.Binding("Text", Kundenstamm.bs_KdStamm, "Vorlage_Kw", True))
    End Sub

End Class
