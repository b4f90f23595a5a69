' Drives the customer master form. The navigation buttons move the shared customer binding source
' and then call ZeigeDatenSatzNr. That method refreshes the record counter and stores the current
' customer ID. When the contact panel is open, it also reloads the contact person and customer
' info grids for that ID. Each reload unbinds the detail controls, blanks them, queries the rows
' filtered by the customer ID, rebinds the controls and the grid, then sets column captions from
' language tables indexed by nSprache. Saving goes through the data adapters of the shared
' customer, contact and info objects.
Option Explicit On
Imports System.Data.SqlClient
Partial Public Class FrmKundenverwaltung
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes every binding from the customer master fields so they can be bound again; Windows
    ''' Forms rejects a second binding to the same property of a control.
    ''' </summary>
    Private Sub LoescheBinding()
        TxtMatchcode.DataBindings.Clear()
        TxtFirma.DataBindings.Clear()
        TxtZusatz1.DataBindings.Clear()
        TxtZusatz2.DataBindings.Clear()
        TxtStrasse.DataBindings.Clear()
        TxtPlz.DataBindings.Clear()
        TxtOrt.DataBindings.Clear()
        TxtBranche.DataBindings.Clear()
        TxtLand.DataBindings.Clear()
        TxtTelefon.DataBindings.Clear()
        TxtFax.DataBindings.Clear()
        TxtEMail.DataBindings.Clear()
        TxtInternet.DataBindings.Clear()
        TxtKundennummer.DataBindings.Clear()
        TxtKDID.DataBindings.Clear()
        TxtKontaktWoche.DataBindings.Clear()
    End Sub
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNew.Click
        ' First click adds a row and locks the search tab. A second click cancels the added row
        ' and unlocks the search tab.
        If Kundenstamm.lNeuerKunde = False Then
            CmdNew.BackColor = Color.LightGreen
            Kundenstamm.lNeuerKunde = True
            ' AddNew appends an empty row to the customer source and makes it current, so the
            ' bound fields show a blank record.
            Kundenstamm.bs_KdStamm.AddNew()
            TSucheKunden.Enabled = False
        Else
            CmdNew.BackColor = Color.Gray
            Kundenstamm.lNeuerKunde = False
            ' CancelEdit discards the pending new row only while it has not been committed, for
            ' example by EndEdit in CmdSichern_Click.
            Kundenstamm.bs_KdStamm.CancelEdit()
            TSucheKunden.Enabled = True
        End If
    End Sub
    Private Sub CmdEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnde.Click
        ' The flag in the shared customer module is cleared first, because End stops the process
        ' at once without raising the form's closing events.
        Kundenstamm.FrmKundenAktiv = False
        End
    End Sub
    Private Sub CmdInternet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdInternet.Click
        ' Passes the text of the internet field unchanged to Internet Explorer as its command-line
        ' argument.
        Process.Start("iexplore.exe", TxtInternet.Text)
    End Sub
    ''' <summary>
    ''' Worked example: with AllowUserToAddRows on, a RowCount of 5 includes the new-row line and
    ''' gives 4. With no such line, NewRowIndex is -1 and RowCount is returned unchanged.
    ''' </summary>
    Private Function AnzahlDatenzeilen(ByVal dgv As DataGridView) As Integer
        ' The empty line for a new row at the end is no customer.
        If dgv.NewRowIndex >= 0 Then Return dgv.RowCount - 1
        Return dgv.RowCount
    End Function
    ''' <summary>
    ''' Refreshes everything that depends on the current customer position; each navigation button
    ''' and a successful save call it after the position may have changed.
    ''' </summary>
    Private Sub ZeigeDatenSatzNr()
        Dim ges As Long = 0
        Try
            ges = Kundenstamm.bs_KdStamm.Count
            ' Shows the one-based position, a localized word and the total; position 0 of 12 rows
            ' shows 1, the word, then 12.
            LblDatensatzNr.Text = Kundenstamm.bs_KdStamm.Position + 1 & " " & aDGVSucheKunden(67, nSprache) & " " & ges
            ' The detail grids are reloaded before KundenID is set, and both reload methods read
            ' TxtKDID themselves.
            SteuerungAnsprechpartner()
            SteuerungKundeninfo()
            ' CLng throws on an empty ID field, as on a fresh row from AddNew. The outer Catch
            ' then ends the method without a message, and the grid selection below is skipped.
            Kundenstamm.KundenID = CLng(TxtKDID.Text)
            Try
                ' Only the visible search grid is synced, by selecting column 1 of the row whose
                ' index equals the binding source position. An index outside the grid is ignored
                ' by the inner Catch.
                If DGVMitVorgaengen.Visible = True Then
                    DGVMitVorgaengen.CurrentCell = DGVMitVorgaengen.Item(1, Kundenstamm.bs_KdStamm.Position)
                ElseIf DGVKdOhneVorgaenge.Visible = True Then
                    DGVKdOhneVorgaenge.CurrentCell = DGVKdOhneVorgaenge.Item(1, Kundenstamm.bs_KdStamm.Position)
                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmdMoveNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoveNext.Click
        ' At the last row MoveNext leaves the position unchanged, but ZeigeDatenSatzNr still runs
        ' and reloads the details; the other three buttons behave the same way at their ends.
        Kundenstamm.bs_KdStamm.MoveNext()
        ZeigeDatenSatzNr()
    End Sub
    Private Sub cmdMoveLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoveLast.Click
        Kundenstamm.bs_KdStamm.MoveLast()
        ZeigeDatenSatzNr()
    End Sub
    Private Sub cmdMovePrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMovePrevious.Click
        Kundenstamm.bs_KdStamm.MovePrevious()
        ZeigeDatenSatzNr()
    End Sub
    Private Sub cmdMoveFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoveFirst.Click
        Kundenstamm.bs_KdStamm.MoveFirst()
        ZeigeDatenSatzNr()
    End Sub
    Private Sub CmdEnde_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub
    Private Sub EndeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndeToolStripMenuItem.Click
        End
    End Sub
    ''' <summary>
    ''' Toggles the contact panel. Details are loaded only when the panel becomes visible, since
    ''' both reload methods do nothing while it is hidden.
    ''' </summary>
    Private Sub CmdAnsprechpartner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAnsprechpartner.Click
        If PnlAnsprechpartner.Visible = True Then
            PnlAnsprechpartner.Visible = False
        Else
            PnlAnsprechpartner.Visible = True
            SteuerungAnsprechpartner()
            SteuerungKundeninfo()
        End If
    End Sub
    Private Sub CmdSichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSichern.Click
        Dim RowsAffected As Integer
        Dim Protokoll As String
        Dim errMess As Exception
        Try
            ' EndEdit commits the values still in the bound controls to the current row, so the
            ' adapter sees them.
            Kundenstamm.bs_KdStamm.EndEdit()
            ' Update returns the number of rows written to the database; that count goes into the
            ' message.
            RowsAffected = Kundenstamm.da_KdStamm.Update(Kundenstamm.dt_KdStamm)
            Protokoll = RowsAffected.ToString & " Datensätze (Kundenstamm) wurden gesichert "
            Kundenstamm.da_KdStamm.Update(Kundenstamm.dt_KdStamm)
            MessageBox.Show(Protokoll, "Vorgang Speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ZeigeDatenSatzNr()
        Catch errMess
            MsgBox(errMess.Message & ", Vorgang wurde abgebrochen")
        End Try
        ' These lines run after success and after failure alike, so new-customer mode ends
        ' whatever the save outcome.
        CmdNew.BackColor = Color.Gainsboro
        Kundenstamm.lNeuerKunde = False
    End Sub
    ''' <summary>
    ''' Columns are looked up by name, so a column name missing from the grid's source makes the
    ''' lookup return Nothing and the assignment throw.
    ''' </summary>
    Private Sub FormatierungDGVOhneVorgaenge()
        Dim nX As Integer = 0
        With DGVKdOhneVorgaenge
            .Columns("Firma").Width = 250
            .Columns("Firma").HeaderText = aDGVSucheKunden(3, nSprache)
            .Columns("Firma").Visible = True

            .Columns("Zusatz_1").Width = 250
            .Columns("Zusatz_1").HeaderText = aDGVSucheKunden(4, nSprache)
            .Columns("Zusatz_1").Visible = True

            .Columns("Strasse").Width = 250
            .Columns("Strasse").HeaderText = aDGVSucheKunden(6, nSprache)
            .Columns("Strasse").Visible = True

            .Columns("Plz").Width = 100
            .Columns("Plz").HeaderText = aDGVSucheKunden(7, nSprache)
            .Columns("Plz").Visible = True

            .Columns("Ort").Width = 250
            .Columns("Ort").HeaderText = aDGVSucheKunden(8, nSprache)
            .Columns("Ort").Visible = True
        End With
    End Sub
    Private Sub FormatierungDGVMitVorgaengen()
        Dim nX As Integer = 0
        With DGVMitVorgaengen
            ' The set of columns differs with the search mode. Address-only search hides number,
            ' salutation and first name; the other modes hide the prefixed KDID column instead.
            If RbNurNachAdressenSuchen.Checked = False Then
                .Columns("VERFOLGKOPF.KDID").Visible = False
            Else
                .Columns("KundenNr").Visible = False
                .Columns("ANREDE").Visible = False
                .Columns("VORNAME").Visible = False
            End If

            .Columns("Firma").Width = 250
            .Columns("Firma").HeaderText = aDGVSucheKunden(3, nSprache)
            .Columns("Firma").Visible = True

            .Columns("Zusatz_1").Width = 250
            .Columns("Zusatz_1").HeaderText = aDGVSucheKunden(4, nSprache)
            .Columns("Zusatz_1").Visible = True

            .Columns("Zusatz_2").Visible = False

            .Columns("Strasse").Width = 250
            .Columns("Strasse").HeaderText = aDGVSucheKunden(6, nSprache)
            .Columns("Strasse").Visible = True

            .Columns("Plz").Width = 100
            .Columns("Plz").HeaderText = aDGVSucheKunden(7, nSprache)
            .Columns("Plz").Visible = True

            .Columns("Ort").Width = 250
            .Columns("Ort").HeaderText = aDGVSucheKunden(8, nSprache)
            .Columns("Ort").Visible = True

            .Columns("Telefon").Width = 250
            .Columns("Telefon").HeaderText = aDGVSucheKunden(11, nSprache)
            .Columns("Telefon").Visible = True

            .Columns("EMAIL").Width = 250
            .Columns("EMAIL").HeaderText = aDGVSucheKunden(13, nSprache)
            .Columns("EMAIL").Visible = True

            .Columns("INTERNET").Width = 250
            .Columns("INTERNET").HeaderText = aDGVSucheKunden(14, nSprache)
            .Columns("INTERNET").Visible = True

            .Columns("BRANCHE").Width = 250
            .Columns("BRANCHE").HeaderText = aDGVSucheKunden(15, nSprache)
            .Columns("BRANCHE").Visible = True
            ' Hides every column from index 11 onward, regardless of the names configured above. A
            ' named column that sits at position 11 or later therefore ends up hidden.
            For nX = 11 To .Columns.Count - 1
                .Columns(nX).Visible = False
            Next
        End With
    End Sub
    Private Sub FormatierungDGVAnsprechpartner()
        Dim nX As Integer = 0
        ' Indexes 9 and 10 of aKdInfo caption the info tab and its zoom button, while indexes 0 to
        ' 2 label the info grid columns.
        TabAnsprechpartner.Text = aVerfolg(37, nSprache)
        TabKundeninfo.Text = aKdInfo(9, nSprache)
        TStrpZoomKdInfo.Text = aKdInfo(10, nSprache)

        With DGVAnsprechpartner
            ' Column n takes its header from row n of aAnsprechpartner; column 2, for example,
            ' uses aAnsprechpartner(2, nSprache).
            For nX = 0 To 8
                .Columns(nX).Width = 150
                .Columns(nX).HeaderText = aAnsprechpartner(nX, nSprache)
                .Columns(nX).Visible = True
            Next

            For nX = 9 To .ColumnCount - 1
                .Columns(nX).Visible = False
            Next
        End With
    End Sub
    Private Sub SteuerungAnsprechpartner()

        ' Old bindings are removed before the fields are blanked, so blanking cannot reach the
        ' previous contact record. New bindings are added only after the new rows are loaded.
        If PnlAnsprechpartner.Visible = True Then
            Try
                LoescheBinding_AnsprechPartner()
                LeereFelder_Ansprechpartner()
                ' Convert.ToInt32 throws on an empty or non-numeric ID. The Catch then leaves the
                ' fields blank and unbound, while the grid keeps the previous customer's rows.
                cSqlAnsp = "SELECT * FROM ANSPRECHPARTNER WHERE KDID=" & Convert.ToInt32(TxtKDID.Text) & " ORDER BY NAME"
                APartner.cAnsprechpartnerDataMember = "ANSPRECHPARTNER"
                ' Unbound while the list is swapped: Mono's grid would otherwise add a blank row.
                DGVAnsprechpartner.DataSource = Nothing
                APartner.OeffneAnsprechpartner(cSqlAnsp, APartner.cAnsprechpartnerDataMember)
                ' Must follow OeffneAnsprechpartner, because the bindings attach to
                ' bs_Ansprechpartner as it stands at that moment.
                BindeAnsprechPartnerFelder()
                APartner.dv_Ansprechpartner = New DataView(APartner.dt_Ansprechpartner)
                ' The navigator and the grid share one BindingSource, so moving in either one also
                ' moves the bound detail fields.
                BNAnsprechpartner.BindingSource = APartner.bs_Ansprechpartner
                DGVAnsprechpartner.DataSource = BNAnsprechpartner.BindingSource
                FormatierungDGVAnsprechpartner()
            Catch errMess As Exception
                MessageBox.Show(errMess.Message)

            End Try
        End If


    End Sub
    Private Sub TxtAnspName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' While a new contact is being entered, each change to the name copies the customer number
        ' into the contact's number field.
        If lNeuAnsprechpartner = True Then
            TxtAnspKundennummer.Text = TxtKundennummer.Text
        End If


    End Sub
    Private Sub BindeAnsprechPartnerFelder()
        ' Passing True as the fourth argument enables formatting, so values such as dates in
        ' LBesuchAm are converted to display text.
        CmbAnspAnrede.DataBindings.Add(New Binding("Text", APartner.bs_Ansprechpartner, "ANREDE", True))
        TxtAnspVorname.DataBindings.Add(New Binding("Text", APartner.bs_Ansprechpartner, "VORNAME", True))
        TxtAnspName.DataBindings.Add(New Binding("Text", APartner.bs_Ansprechpartner, "NAME", True))
        TxtAnspAbteilung.DataBindings.Add(New Binding("Text", APartner.bs_Ansprechpartner, "ABTEILUNG", True))
        TxtAnspVerantwortlich.DataBindings.Add(New Binding("Text", APartner.bs_Ansprechpartner, "VERANTWORTLICH", True))
        CmbAnspBriefanrede.DataBindings.Add(New Binding("Text", APartner.bs_Ansprechpartner, "BRIEFANREDE", True))
        TxtAnspLetzterKontakt.DataBindings.Add(New Binding("Text", APartner.bs_Ansprechpartner, "LBesuchAm", True))
        TxtAnsTelefon.DataBindings.Add(New Binding("Text", APartner.bs_Ansprechpartner, "Telefon", True))
        TxtAnsEMail.DataBindings.Add(New Binding("Text", APartner.bs_Ansprechpartner, "EMail", True))
        TxtAnsTelefax.DataBindings.Add(New Binding("Text", APartner.bs_Ansprechpartner, "Fax", True))
        TxtAnsKdId.DataBindings.Add(New Binding("Text", APartner.bs_Ansprechpartner, "KDID", True))
        TxtAnsBemerkung.DataBindings.Add(New Binding("Text", APartner.bs_Ansprechpartner, "Bemerkung", True))
    End Sub
    Private Sub LoescheBinding_AnsprechPartner()
        ' Must run before BindeAnsprechPartnerFelder is called again, or adding the second Text
        ' binding fails.
        CmbAnspAnrede.DataBindings.Clear()
        TxtAnspVorname.DataBindings.Clear()
        TxtAnspName.DataBindings.Clear()
        TxtAnspAbteilung.DataBindings.Clear()
        TxtAnspVerantwortlich.DataBindings.Clear()
        CmbAnspBriefanrede.DataBindings.Clear()
        TxtAnspLetzterKontakt.DataBindings.Clear()
        TxtAnsTelefon.DataBindings.Clear()
        TxtAnsEMail.DataBindings.Clear()
        TxtAnsTelefax.DataBindings.Clear()
        TxtAnsKdId.DataBindings.Clear()
        TxtAnsBemerkung.DataBindings.Clear()
    End Sub
    Private Sub LeereFelder_Ansprechpartner()
        CmbAnspAnrede.Text = ""
        TxtAnspVorname.Text = ""
        TxtAnspName.Text = ""
        TxtAnspAbteilung.Text = ""
        TxtAnspVerantwortlich.Text = ""
        CmbAnspBriefanrede.Text = ""
        TxtAnspLetzterKontakt.Text = ""
        ' TxtAnspKundennummer has no binding and gets its value from TxtAnspName_TextChanged, so
        ' it is blanked here as well.
        TxtAnspKundennummer.Text = ""
        TxtAnsKdId.Text = ""
        TxtAnsEMail.Text = ""
        TxtAnsTelefon.Text = ""
        TxtAnsTelefax.Text = ""
        TxtAnsBemerkung.Text = ""
    End Sub
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sets the flag that makes name edits copy the customer number into the new contact.
        lNeuAnsprechpartner = True
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' ValidateChildren pushes the values of all child controls into the binding. EndEdit
            ' then commits the row, and the adapter writes the table. The flag is reset whether or
            ' not the save succeeds.
            Me.ValidateChildren()
            BNAnsprechpartner.BindingSource.EndEdit()
            APartner.da_Ansprechpartner.Update(APartner.dt_Ansprechpartner)
            MessageBox.Show("Daten wurden gesichert")
            lNeuAnsprechpartner = False
        Catch errMess As Exception
            MessageBox.Show(errMess.Message & ", Datensicherung fehlgeschlagen, bitte überprüfen Sie die Eingaben. Vorgang wird abgebrochen")
            lNeuAnsprechpartner = False
        End Try
    End Sub

    Private Sub FormatierungDGVKundeninfo()
        Dim nX As Integer = 0
        With DGVKundeninfo
            ' Shows the first three info columns with headers from aKdInfo(0..2, nSprache) and
            ' hides all columns after them.
            For nX = 0 To 2
                .Columns(nX).Width = 150
                .Columns(nX).HeaderText = aKdInfo(nX, nSprache)
                .Columns(nX).Visible = True
            Next
            For nX = 3 To .ColumnCount - 1
                .Columns(nX).Visible = False
            Next
        End With
    End Sub

    Private Sub SteuerungKundeninfo()
        ' Follows the same unbind, blank, query, rebind and format sequence as
        ' SteuerungAnsprechpartner, for the info rows of the customer sorted by category.
        If PnlAnsprechpartner.Visible = True Then

            Try
                LoescheBinding_Kundeninfo()
                LeereFelder_Kundeninfo()
                cSqlKdInfo = "SELECT * FROM KUNDENINFO WHERE KDID=" & Convert.ToInt32(TxtKDID.Text) & " ORDER BY KATEGORIE"
                KdInfo.cKdInfoDataMember = "KUNDENINFO"
                DGVKundeninfo.DataSource = Nothing
                KdInfo.OeffneKundeninfo(cSqlKdInfo, KdInfo.cKdInfoDataMember)
                BindeKundeninfoFelder()
                KdInfo.dv_KdInfo = New DataView(KdInfo.dt_KdInfo)
                BNKundeninfo.BindingSource = KdInfo.bs_KdInfo
                DGVKundeninfo.DataSource = BNKundeninfo.BindingSource
                FormatierungDGVKundeninfo()
            Catch errMess As Exception
                MessageBox.Show(errMess.Message)
            End Try
        End If
    End Sub

    Private Sub TxtKdinfo_KDID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Keeps the info row's customer ID field equal to the ID of the current customer whenever
        ' this field's text changes.
        TxtKdinfo_KDID.Text = TxtKDID.Text
    End Sub

    Private Sub BindeKundeninfoFelder()
        TxtKundeninfo.DataBindings.Add(New Binding("Text", KdInfo.bs_KdInfo, "Info_Text", True))
        TxtKdinfo_KDID.DataBindings.Add(New Binding("Text", KdInfo.bs_KdInfo, "KdId", True))
        TxtKategorie.DataBindings.Add(New Binding("Text", KdInfo.bs_KdInfo, "Kategorie", True))
    End Sub

    Private Sub LoescheBinding_Kundeninfo()
        TxtKundeninfo.DataBindings.Clear()
        TxtKdinfo_KDID.DataBindings.Clear()
        TxtKategorie.DataBindings.Clear()
    End Sub

    Private Sub LeereFelder_Kundeninfo()
        TxtKundeninfo.Text = ""
        TxtKdinfo_KDID.Text = ""
        TxtKategorie.Text = ""
    End Sub

    Private Sub TStripSichernKdInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Validate checks only the focused control, unlike ValidateChildren in the contact
            ' save; EndEdit and the adapter update follow as there.
            Me.Validate()
            BNKundeninfo.BindingSource.EndEdit()
            KdInfo.da_KdInfo.Update(KdInfo.dt_KdInfo)
            MessageBox.Show(" Datensätze wurden gesichert")
            lNeuKdInfo = False
        Catch errMess As Exception
            MessageBox.Show(errMess.Message & ", Datensicherung fehlgeschlagen, bitte überprüfen Sie die Eingaben. Vorgang wird abgebrochen")
            lNeuKdInfo = False
        End Try
    End Sub

    Private Sub TStrpZoomKdInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStrpZoomKdInfo.Click
        ' Copies the info text into the zoom form's default instance and shows it modally; nothing
        ' is read back into this form afterwards.
        With FrmZoomKundeninfo
            .TxtKundeninfo.Text = TxtKundeninfo.Text
            .ShowDialog()
        End With
    End Sub

    Private Sub Suchbegriff_Aus()
        ' Resets the logical operator to index 0, meaning no second criterion, and disables the
        ' second criterion's controls.
        CmbLogisch1.SelectedIndex = 0
        CmbSuKunde2.Enabled = False
        CmbOperator2.Enabled = False
        TxtSuSuchbegriff2.Enabled = False
    End Sub

    Private Sub Suchbegriff_An()
        CmbSuKunde2.Enabled = True
        CmbOperator2.Enabled = True
        TxtSuSuchbegriff2.Enabled = True
    End Sub

    Private Sub CmbSuKunde1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSuKunde1.SelectedIndexChanged
        ' Mirrors the chosen search field into a hidden combo by index, which relies on both lists
        ' having the same item order.
        CmbHiddenSuKunde1.SelectedIndex = CmbSuKunde1.SelectedIndex
    End Sub

    Private Sub CmbSuKunde2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSuKunde2.SelectedIndexChanged
        CmbHiddenSuKunde2.SelectedIndex = CmbSuKunde2.SelectedIndex
    End Sub

    Private Sub TxtSuSuchbegriff1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSuSuchbegriff1.KeyPress, TxtSuSuchbegriff2.KeyPress
        If e.KeyChar = ControlChars.Cr Then

        End If
    End Sub
    Private Sub CmbLogisch1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLogisch1.SelectedIndexChanged
        ' Index 0 of the logical operator means no second criterion, and any other choice enables
        ' it.
        If CmbLogisch1.SelectedIndex = 0 Then
            Suchbegriff_Aus()
        Else
            Suchbegriff_An()
        End If
    End Sub
    Private Sub CmdZurueckKundenStamm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdZurueckKundenStamm.Click

        ' HoleKundenId is called first only in the search mode for customers without activities;
        ' then the master tab is shown and both detail grids are reloaded.
        If RbAdrOhneVorgang.Checked = True Then
            HoleKundenId()
        End If
        TabConKundenstamm.SelectedTab = TPKundenstamm
        SteuerungAnsprechpartner()
        SteuerungKundeninfo()
    End Sub
    Private Sub CmdAenderungenSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAenderungenSpeichern.Click


        Dim dtAenderungen As DataTable

        ' GetChanges returns Nothing when no row is pending, so the method does nothing in that
        ' case.
        dtAenderungen = Kundenstamm.dt_KdStamm.GetChanges()
        If Not dtAenderungen Is Nothing Then
            Try
                conn.Open()
                'Änderungen sichern:
                Dim RowsAffected As Integer
                ' Updating the copy made by GetChanges does not reset the row states of the
                ' original table. AcceptChanges on dt_KdStamm follows to mark them unchanged;
                ' without it, the same rows would be sent again on the next save.
                RowsAffected = Kundenstamm.da_KdStamm.Update(dtAenderungen)
                Dim Protokoll As String = ("Anzahl der Änderungen: " & RowsAffected.ToString())
                'Ausgabe
                MessageBox.Show(Protokoll, "Speichern war erfolgreich!", MessageBoxButtons.OK, MessageBoxIcon.Information)

                'Änderungen übernehmen:
                Kundenstamm.dt_KdStamm.AcceptChanges()
                'Verbindung schliessen:
                conn.Close()

            Catch ex As Exception
                ' The connection is closed on failure too; AcceptChanges is skipped then, so the
                ' rows stay pending.
                conn.Close()
                MsgBox(ex.Message & ", Vorgang wurde abgebrochen")
            End Try
        End If
    End Sub

    Private Sub CmdLoescheDatensaetze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdLoescheDatensaetze.Click
        ' RemoveCurrent only marks the current row deleted in the bound table; the deletion
        ' reaches the database on the next adapter update.
        Kundenstamm.bs_KdStamm.RemoveCurrent()
    End Sub
End Class
