' Drives the customer search side of the customer form: two customer grids (with and without
' tracked business cases), alphabet tabs, radio-button filters, language switching and database
' import. Most paths write a query into Kundenstamm.cKundenSql and cKundenDataMember, clear
' bindings with LoescheBinding, reopen the data through Kundenstamm.OeffneKundenDatenbank and
' rebind with BindeStammDatenFelder. UebergabeAnKundenFenster is the shared reload step, so the
' SQL must be set before it runs. The order and offer windows get their query through the
' module-level cSqlVerfolgKopf, which is assigned before Show is called. Which grid is visible
' decides which ID column HoleKundenId reads.
Imports InfoSystem.ModStart
Imports System.Data.OleDb
Partial Public Class FrmKundenverwaltung
    Inherits System.Windows.Forms.Form


    Private Sub DGVMitVorgaengen_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVMitVorgaengen.CellClick
        ' Keeps the binding source position, and so the record counter, in step with the clicked
        ' grid row. This relies on the grid listing rows in the same order as bs_KdStamm. A header
        ' click on an empty grid has no current row.
        If DGVMitVorgaengen.CurrentRow Is Nothing Then Exit Sub
        Kundenstamm.bs_KdStamm.Position = DGVMitVorgaengen.CurrentRow.Index
        ZeigeDatenSatzNr()
    End Sub

    ''' <summary>
    ''' Reloads with whatever cKundenSql already holds (from SqlFilter or an alphabet tab), not a
    ''' query narrowed to the clicked row, then switches to the master-data tab.
    ''' </summary>
    Private Sub DGVMitVorgaengen_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVMitVorgaengen.CellDoubleClick
        UebergabeAnKundenFenster()
        TabConKundenstamm.SelectedTab = TPKundenstamm
        ' Contacts and notes load only while their panel shows, so they follow the hit here.
        SteuerungAnsprechpartner()
        SteuerungKundeninfo()
    End Sub

    ''' <summary>
    ''' Unlike the grid with business cases, this path narrows the query to the double-clicked
    ''' customer through HoleKundenId before switching tabs.
    ''' </summary>
    Private Sub DGVKdOhneVorgaenge_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVKdOhneVorgaenge.CellDoubleClick
        HoleKundenId()
        TabConKundenstamm.SelectedTab = TPKundenstamm
        ' Contacts and notes load only while their panel shows, so they follow the hit here.
        SteuerungAnsprechpartner()
        SteuerungKundeninfo()
    End Sub

    ''' <summary>
    ''' Reads the current row's ID from whichever grid is visible and builds a single-customer query
    ''' that leaves out hidden customers. The with-cases grid supplies column KDID and is matched on
    ''' KDID; the other grid supplies ID and is matched on ID. For example, ID 42 gives "SELECT *
    ''' FROM KUNDENSTAMM WHERE NOT AUSBLENDEN AND ID=42".
    ''' </summary>
    Private Sub HoleKundenId()
        Dim RowCt As Integer = 0
        ' An empty list, or its blank line for a new row, holds no customer to fetch.
        If DGVKdOhneVorgaenge.Visible AndAlso (DGVKdOhneVorgaenge.CurrentRow Is Nothing OrElse DGVKdOhneVorgaenge.CurrentRow.IsNewRow) Then Exit Sub
        ' If neither grid is visible, no branch runs and the previous cKundenSql is reopened
        ' unchanged.
        LoescheBinding()
        If DGVMitVorgaengen.Visible = True Then
            RowCt = DGVMitVorgaengen.CurrentRow.Index
            Kundenstamm.KundenID = DGVMitVorgaengen.Rows(RowCt).Cells("KDID").Value
            ' KundenID is appended without quotes, so the column value is used as a number in the
            ' SQL text.
            Kundenstamm.cKundenSql = "SELECT * FROM KUNDENSTAMM WHERE NOT AUSBLENDEN AND KDID=" & Kundenstamm.KundenID
            Kundenstamm.cKundenDataMember = "KUNDENSTAMM"
        ElseIf DGVKdOhneVorgaenge.Visible = True Then
            RowCt = DGVKdOhneVorgaenge.CurrentRow.Index
            Kundenstamm.KundenID = DGVKdOhneVorgaenge.Rows(RowCt).Cells("ID").Value
            Kundenstamm.cKundenSql = "SELECT * FROM KUNDENSTAMM WHERE NOT AUSBLENDEN AND ID=" & Kundenstamm.KundenID
            Kundenstamm.cKundenDataMember = "KUNDENSTAMM"
        End If
        Kundenstamm.OeffneKundenDatenbank(Kundenstamm.cKundenSql, Kundenstamm.cKundenDataMember)
        BindeStammDatenFelder()
    End Sub

    ''' <summary>
    ''' Reopens the query currently held in cKundenSql and cKundenDataMember, rebinds the fields,
    ''' and gives DGVMitVorgaengen a new DataView over dt_KdStamm. Errors are shown in a message box
    ''' and are not passed on.
    ''' </summary>
    Private Sub UebergabeAnKundenFenster()
        Try
            LoescheBinding()
            Kundenstamm.OeffneKundenDatenbank(Kundenstamm.cKundenSql, Kundenstamm.cKundenDataMember)
            BindeStammDatenFelder()
            ' The old dv_KdStamm is replaced, so any Sort or RowFilter set on it before this call
            ' does not carry over to the grid; only the filtering done by the SQL remains.
            Kundenstamm.dv_KdStamm = New DataView(Kundenstamm.dt_KdStamm)
            DGVMitVorgaengen.DataSource = Kundenstamm.dv_KdStamm
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Verfolg.FrmAufKopfAktiv decides between opening a new order window and restoring the
    ''' existing one. In the restore branch cSqlVerfolgKopf is not rebuilt, so the window keeps the
    ''' list it already shows.
    ''' </summary>
    Private Sub CmdVerfolgKopf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdVerfolgKopf.Click

        If Not Verfolg.FrmAufKopfAktiv Then
            frmAuftrag = Nothing
            frmAuftrag = New FrmAuftrage
            frmAuftrag.MdiParent = MDIStart
            ' Val gives 0 when no customer is shown, so the list is empty. The query lists orders
            ' only (AUFNR set), descending by AUFAM.
            cSqlVerfolgKopf = "SELECT * FROM VERFOLGKOPF WHERE KDID=" & Val(TxtKDID.Text)
            cSqlVerfolgKopf = cSqlVerfolgKopf & " AND NOT ISNULL(AUFNR)"
            cSqlVerfolgKopf = cSqlVerfolgKopf & " ORDER BY AUFAM DESC"
            frmAuftrag.Show()
        Else
            frmAuftrag.WindowState = FormWindowState.Normal
        End If


    End Sub

    ''' <summary>
    ''' Always creates a new window, with no check of FrmAufKopfAktiv, and lists offers rather than
    ''' orders. For example, TxtKDID "17" gives "SELECT * FROM VERFOLGKOPF WHERE KDID=17 AND NOT
    ''' ISNULL(ANGNR) ORDER BY ANGAM DESC".
    ''' </summary>
    Private Sub CmdAngebote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAngebote.Click
        frmAuftrag = Nothing
        frmAuftrag = New FrmAuftrage
        frmAuftrag.MdiParent = MDIStart
        cSqlVerfolgKopf = "SELECT * FROM VERFOLGKOPF WHERE KDID=" & Val(TxtKDID.Text)
        cSqlVerfolgKopf = cSqlVerfolgKopf & " AND NOT ISNULL(ANGNR)"
        cSqlVerfolgKopf = cSqlVerfolgKopf & " ORDER BY ANGAM DESC"
        frmAuftrag.Show()
    End Sub

    ''' <summary>
    ''' The selected tab's caption is used as the first-letter filter on Firma. Tab "B" gives "Firma
    ''' LIKE 'B%'", which is set as the view's RowFilter and ends up in "SELECT * FROM KUNDENSTAMM
    ''' WHERE Firma LIKE 'B%'". Tab "*" matches every name.
    ''' </summary>
    Private Sub TabAlphabet_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabAlphabet.SelectedIndexChanged
        Dim cLetter As String = Nothing
        Dim cSortString As String = Nothing

        cLetter = TabAlphabet.SelectedTab.Text
        ' The Sort text also serves as the column name in the filter, so changing it changes both
        ' the sort and the filtered column.
        Kundenstamm.dv_KdStamm.Sort = "Firma"

        If cLetter = "*" Then
            cSortString = Kundenstamm.dv_KdStamm.Sort & " LIKE '%'"
            Kundenstamm.cKundenSql = "SELECT * FROM KUNDENSTAMM " & cSortString
        Else
            cSortString = Kundenstamm.dv_KdStamm.Sort & " LIKE '" & cLetter & "%'"
            Kundenstamm.cKundenSql = "SELECT * FROM KUNDENSTAMM WHERE " & cSortString
        End If
        Kundenstamm.dv_KdStamm.RowFilter = cSortString
        ' Replaces the query from either branch, so "*" also ends as "... WHERE Firma LIKE '%'".
        ' There is no AUSBLENDEN condition here, so hidden customers are included.
        Kundenstamm.cKundenSql = "SELECT * FROM KUNDENSTAMM WHERE " & cSortString
        UebergabeAnKundenFenster()

        ' Refreshes the record counter after the reload has replaced the grid's data.
        ZeigeDatenSatzNr()

    End Sub

    ''' <summary>
    ''' Verfolg.FrmProduktSucheAktiv decides whether a new product-search window is created or the
    ''' open one is restored.
    ''' </summary>
    Private Sub CmdProduktsuche_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdProduktsuche.Click
        If Not Verfolg.FrmProduktSucheAktiv Then
            FrmProduktSuche = Nothing
            FrmProduktSuche = New FrmProduktAuswertung
            FrmProduktSuche.MdiParent = MDIStart
            FrmProduktSuche.Show()
        Else
            FrmProduktSuche.WindowState = FormWindowState.Normal
            ' Under Mono a minimised MDI child set to Normal keeps its minimised bounds until it
            ' goes through Maximized; this also brings it to the front.
            FrmProduktSuche.WindowState = FormWindowState.Maximized
            FrmProduktSuche.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub DGVMitVorgaengen_RowDividerDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowDividerDoubleClickEventArgs) Handles DGVMitVorgaengen.RowDividerDoubleClick
        MsgBox("OK")
    End Sub

    ''' <summary>
    ''' Only sets cKundenSql and cKundenDataMember from the checked radio button and reruns the
    ''' language setup; the data itself is reloaded by a later call such as
    ''' UebergabeAnKundenFenster.
    ''' </summary>
    Private Sub SqlFilter()
        Dim FirstSQLString As String = "VERFOLGKOPF.KDID,"
        Dim SecondSQLString As String = "Firma,Zusatz_1,Zusatz_2,Strasse,Plz,Ort,KUNDENSTAMM.Telefon,KUNDENSTAMM.EMail,KUNDENSTAMM.Internet,Branche,Ausblenden,Vorlage_Kw,KUNDENSTAMM.Telefax,KundenNr,Land,LKUERZEL,ANREDE,Verkaufsgebiet,KUNDENSTAMM.ID,KUNDENSTAMM.KDID"
        Dim cSqlAuswahl As String = Nothing
        cSqlAuswahl = FirstSQLString & SecondSQLString
        Try
            LoescheBinding()
            InitialisiereSprachModul()
            IniVerfolgSprache()

            If RbKdMitAngUndAuf.Checked Then
                ' Both conditions apply to the same VERFOLGKOPF row, so a customer counts here
                ' only if one case carries both an order number and an offer number. DISTINCT
                ' works because every selected column belongs to the customer, and
                ' VERFOLGKOPF.KDID equals KUNDENSTAMM.ID through the join, so each customer
                ' appears once.
                Kundenstamm.cKundenSql = "SELECT DISTINCT " & cSqlAuswahl & " FROM VERFOLGKOPF,KUNDENSTAMM WHERE NOT KUNDENSTAMM.AUSBLENDEN"
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " AND KUNDENSTAMM.ID=VERFOLGKOPF.KDID"
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " AND NOT ISNULL(AUFNR)"
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " AND NOT ISNULL(ANGNR)"
                Kundenstamm.cKundenDataMember = "KUNDENSTAMM"
            ElseIf RbKdMitAuf.Checked Then
                Kundenstamm.cKundenSql = "SELECT DISTINCT " & cSqlAuswahl & " FROM VERFOLGKOPF,KUNDENSTAMM WHERE NOT KUNDENSTAMM.AUSBLENDEN"
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " AND KUNDENSTAMM.ID=VERFOLGKOPF.KDID"
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " AND NOT ISNULL(AUFNR)"
                Kundenstamm.cKundenDataMember = "KUNDENSTAMM"

            ElseIf RbKdMitAng.Checked Then
                ' Open offers only: an offer number is present and no order number has been added
                ' yet.
                Kundenstamm.cKundenSql = "SELECT DISTINCT " & cSqlAuswahl & " FROM VERFOLGKOPF,KUNDENSTAMM WHERE NOT KUNDENSTAMM.AUSBLENDEN"
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " AND KUNDENSTAMM.ID=VERFOLGKOPF.KDID"
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " AND NOT ISNULL(ANGNR)"
                Kundenstamm.cKundenSql = Kundenstamm.cKundenSql & " AND ISNULL(AUFNR)"
                Kundenstamm.cKundenDataMember = "KUNDENSTAMM"

            ElseIf RbAdrOhneVorgang.Checked Then
                ' Both this branch and the fallback list every customer that is not hidden, with
                ' or without business cases.
                Kundenstamm.cKundenSql = "SELECT * FROM KUNDENSTAMM WHERE NOT AUSBLENDEN"
                Kundenstamm.cKundenDataMember = "KUNDENSTAMM"
            Else
                Kundenstamm.cKundenSql = "SELECT * FROM KUNDENSTAMM WHERE NOT AUSBLENDEN"
                Kundenstamm.cKundenDataMember = "KUNDENSTAMM"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub


    Private Sub IniDGVKdListing()
        Dim tds As New DataSet
        Dim ds As DataSet = tds
        ds = Nothing

    End Sub

    ''' <summary>
    ''' Builds a query for the double-clicked customer in DGVKdOhneVorgaenge. Unlike HoleKundenId,
    ''' it keeps hidden customers and leaves cKundenDataMember as it was. It then reloads, clicks
    ''' CmdZurueckKundenStamm and updates the counter.
    ''' </summary>
    Private Sub DGVKdListing_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim RowFilter As String = Nothing
        RowFilter = "ID=" & DGVKdOhneVorgaenge.Rows(DGVKdOhneVorgaenge.CurrentRow.Index).Cells("ID").Value
        Kundenstamm.cKundenSql = "SELECT  * FROM KUNDENSTAMM WHERE " & RowFilter
        UebergabeAnKundenFenster()
        CmdZurueckKundenStamm.PerformClick()
        ZeigeDatenSatzNr()
    End Sub

    ''' <summary>
    ''' Reloads with whatever cKundenSql already holds, then returns through CmdZurueckKundenStamm
    ''' and refreshes the counter.
    ''' </summary>
    Private Sub DGVKdListing_CellDoubleClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim RowFilter As String = Nothing
        RowFilter = "ID=" & DGVMitVorgaengen.Rows(DGVMitVorgaengen.CurrentRow.Index).Cells("ID").Value
        UebergabeAnKundenFenster()
        CmdZurueckKundenStamm.PerformClick()
        ZeigeDatenSatzNr()
    End Sub

    ''' <summary>
    ''' One handler serves four radio buttons. Because CheckedChanged fires when a button is
    ''' unchecked as well as when it is checked, it also runs when one of these four loses its
    ''' check.
    ''' </summary>
    Private Sub RbNurNachAdressenSuchen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbNurNachAdressenSuchen.CheckedChanged, RbKdMitAuf.CheckedChanged, RbKdMitAng.CheckedChanged, RbKdMitAngUndAuf.CheckedChanged
        PnlKdOhneVorgaenge.Visible = False
        DGVKdOhneVorgaenge.Visible = False
        ' Same location and size as PnlKdOhneVorgaenge, so the two panels share one spot and only
        ' one is visible.
        PnlKdMitVorgaenge.Location = New Point(20, 118)
        PnlKdMitVorgaenge.Size = New Size(929, 433)

        DGVMitVorgaengen.Location = New Point(6, 3)
        DGVMitVorgaengen.Size = New Size(909, 427)

        DGVMitVorgaengen.Visible = True
        ' Shows the number of customers in the grid at this moment; nothing is reloaded here.
        LblAnzGefundenerDaten.Text = aDGVSucheKunden(83, nSprache) & ": " & AnzahlDatenzeilen(DGVMitVorgaengen)

        ' Navigation is offered only for this grid, because its clicks move bs_KdStamm (see the
        ' CellClick handler).
        cmdMoveFirst.Visible = True
        cmdMovePrevious.Visible = True
        LblDatensatzNr.Visible = True
        cmdMoveNext.Visible = True
        cmdMoveLast.Visible = True


        PnlKdMitVorgaenge.Visible = True
    End Sub

    Private Sub RbAdrOhneVorgang_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbAdrOhneVorgang.CheckedChanged
        PnlKdMitVorgaenge.Visible = False
        DGVMitVorgaengen.Visible = False
        PnlKdOhneVorgaenge.Location = New Point(20, 118)
        PnlKdOhneVorgaenge.Size = New Size(929, 433)

        DGVKdOhneVorgaenge.Location = New Point(6, 3)
        DGVKdOhneVorgaenge.Size = New Size(909, 427)

        DGVKdOhneVorgaenge.Visible = True
        LblAnzGefundenerDaten.Text = aDGVSucheKunden(83, nSprache) & ": " & AnzahlDatenzeilen(DGVKdOhneVorgaenge)
        ' The grid without business cases does not move bs_KdStamm when clicked, so the record
        ' navigation is hidden while it shows.
        cmdMoveFirst.Visible = False
        cmdMovePrevious.Visible = False
        LblDatensatzNr.Visible = False
        cmdMoveNext.Visible = False
        cmdMoveLast.Visible = False
        PnlKdOhneVorgaenge.Visible = True
    End Sub

    ''' <summary>
    ''' Switches to German, sets the MDI title, and rebuilds the form through Initialisiere after
    ''' clearing bindings. The English handler below does the same with nSprache = 1.
    ''' </summary>
    Private Sub DeutschToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeutschToolStripMenuItem.Click
        nSprache = 0
        MDIStart.Text = "Kundeninfosystem"
        LoescheBinding()
        Initialisiere()
    End Sub

    Private Sub EnglischToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglischToolStripMenuItem.Click
        nSprache = 1
        MDIStart.Text = "Customer info system"
        LoescheBinding()
        Initialisiere()
    End Sub

    Private Sub ImportDatenbankToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportDatenbankToolStripMenuItem.Click
        ' The import always targets Adressen.mdb in the application folder.
        Dim cKopierPfad As String = My.Application.Info.DirectoryPath & "\Adressen.mdb"
        Dim ImportAdressPfad As String = Nothing
        Try
            If OFDlg_MDB.ShowDialog = Windows.Forms.DialogResult.OK Then
                ImportAdressPfad = OFDlg_MDB.FileName

                If ImportAdressPfad <> Nothing Then
                    ' A copy happens only when Adressen.mdb already exists and the user confirms.
                    ' Otherwise nothing is imported.
                    If FileExist(cKopierPfad) Then
                        If MsgBox("Soll die bestehende Datenbank überschrieben werden", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                            Try
                                ' A failed copy is only reported; Initialisiere still runs and
                                ' reloads from the file currently in place.
                                FileCopy(ImportAdressPfad, cKopierPfad)
                            Catch ex As System.Exception
                                MsgBox(ex.Message)
                            End Try
                            Initialisiere()
                        End If
                    End If

                End If
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

    End Sub



    ''' <summary>
    ''' Dir returns the matched file name, or an empty string when nothing matches. An exception,
    ''' for example from a malformed path, is treated as "does not exist".
    ''' </summary>
    Private Function FileExist(ByVal Dateiname As String) As Boolean
        Try
            FileExist = (Dir(Dateiname) <> "")
        Catch ex As Exception
            FileExist = False
        End Try
    End Function


End Class
