''' <summary>
''' Searches offer or order positions joined to their tracking headers and lists them in a grid,
''' limited to the current customer or all customers, and optionally to a product group and a year.
''' Pressing search builds a SQL string and stores it in Verfolg.cSqlProdSuche, with the table name
''' in Verfolg.cProdSucheDataMember. Verfolg.OeffneProduktDatenbank then runs it, and the grid binds
''' to Verfolg.dv_ProdSuche. Grid columns are formatted by position, so the formatting depends on
''' the field order in the query. Verfolg.FrmProduktSucheAktiv is set while the form is in use and
''' cleared on close, and a selected row can open its customer in FrmKundenverwaltung.
''' </summary>
Public Class FrmProduktAuswertung

    Private Sub FrmProduktAuswertung_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The shared Verfolg flag is set again each time the form gets focus; FormClosed and
        ' CmdEnde_Click clear it.
        Verfolg.FrmProduktSucheAktiv = True
    End Sub

    Private Sub FrmProduktAuswertung_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Verfolg.FrmProduktSucheAktiv = False
    End Sub

    Private Sub FrmProduktAuswertung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window is placed at the screen's top-left at 1000 by 700 before the controls are
        ' filled, so Initialisiere runs once per load.
        Me.Left = 0
        Me.Top = 0
        Me.Height = 700
        Me.Width = 1000
        Initialisiere()
    End Sub

    Private Sub Initialisiere()
        'Felder initialisieren
        Dim i As Integer
        Dim iJahr As Integer
        Dim iStartJahr As Integer


        iJahr = Today.Year
        iStartJahr = 1996
        CmbJahr.Items.Clear()
        ' The blank first entry means "no year filter", which the search tests as empty text. The
        ' years run from the current one down to 1996, so there are (current year − 1995) year
        ' entries.
        CmbJahr.Items.Add("")
        For i = iJahr To iStartJahr Step -1
            CmbJahr.Items.Add(i)
        Next i
        ' Index 0 is the blank entry, so a freshly loaded form searches all years.
        CmbJahr.SelectedIndex = 0

        ' The visible and hidden product-group combos are filled together. The hidden one's text,
        ' not the visible one's, goes into the SQL filter, so both lists must keep the same order.
        CmbHiddenWarengruppe = CFaktura.LadeWarengruppen("SELECT * FROM Warengruppe", "Warengruppe", CmbHiddenWarengruppe, CmbWarengruppe)

        SprachModul()

    End Sub

    Private Sub SprachModul()
        'Langtext aus der Modul Sprache holen

        RBKundenspezifisch.Text = ModSprache.aVerfolg(110, ModStart.nSprache)
        ' Each caption is looked up with the text number as the first index and the language in
        ' ModStart.nSprache as the second. This private method runs only from Initialisiere, so a
        ' language change shows on the next load.
        RBAlleKunden.Text = ModSprache.aVerfolg(111, ModStart.nSprache)

        RBSucheInAngeboten.Text = ModSprache.aVerfolg(112, ModStart.nSprache)
        RBSucheInAuftraegen.Text = ModSprache.aVerfolg(113, ModStart.nSprache)

        LblAuswertungsjahr.Text = ModSprache.aVerfolg(114, ModStart.nSprache)
        LblWarengruppe.Text = ModSprache.aVerfolg(115, ModStart.nSprache)

        CmdStarteSuche.Text = ModSprache.aVerfolg(116, ModStart.nSprache)
        CmdZeigeKunde.Text = ModSprache.aVerfolg(117, ModStart.nSprache)
        CmdEnde.Text = ModSprache.aVerfolg(118, ModStart.nSprache)

        LblTextAnzahl.Text = ModSprache.aVerfolg(119, ModStart.nSprache)

    End Sub

    Private Sub CmdEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnde.Click
        ' Close also raises FormClosed, which clears the same flag again.
        Verfolg.FrmProduktSucheAktiv = False
        Me.Close()
    End Sub

    Private Sub CmbWarengruppe_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbWarengruppe.SelectedIndexChanged
        ' The hidden combo is moved to the same position, so its text is the value paired with the
        ' chosen visible entry.
        CmbHiddenWarengruppe.SelectedIndex = CmbWarengruppe.SelectedIndex
    End Sub

    Private Sub CmdStarteSuche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStarteSuche.Click
        ' The query is built in three parts. The field list and FROM tables come from the source
        ' choice, the WHERE clause from the customer scope and the filters, and the ORDER BY is on
        ' the document number. Example: offers, all customers, group text G and year 2010 give
        ' SELECT … FROM VerfolgKopf,POSANGEBOT WHERE POSANGEBOT.VerfolgId=VerfolgKopf.VerfolgId
        ' AND POSANGEBOT.WARENGRUPPE='G' AND YEAR(POSANGEBOT.GeaendertAm)=2010 ORDER BY ANGNR.
        Dim cFIELDS As String = Nothing
        Dim cSelect As String = Nothing
        Dim cWhere As String = Nothing

        cFIELDS = Nothing
        cSelect = Nothing
        cWhere = Nothing

        If RBSucheInAngeboten.Checked = True Then
            ' Seven header fields are followed by ten position fields, 17 columns in all.
            ' DGVPositionsdatenFormatierung addresses them by positions 0 to 16, so adding or
            ' reordering fields here means updating it as well.
            Dim cAngebotKopf As String = "VerfolgKopf.KDID,VerfolgKopf.VerfolgId,VerfolgKopf.ANGNR,VerfolgKopf.ANGAM,VerfolgKopf.Adr_Name,VerfolgKopf.Adr_Strasse,VerfolgKopf.Adr_Ortszeile"
            cSelect = cSelect & " POSANGEBOT,VERFOLGKOPF"
            ' The table name is kept alongside the SQL because OeffneProduktDatenbank takes both.
            Verfolg.cProdSucheDataMember = "POSANGEBOT"
            Dim cPosAngebot As String = "POSANGEBOT.Bezeichnung,POSANGEBOT.Artikelnummer,POSANGEBOT.Artikelzusatztext,POSANGEBOT.Menge,POSANGEBOT.EPreis,POSANGEBOT.Rabatt,POSANGEBOT.GPreis,POSANGEBOT.VerfolgId,POSANGEBOT.KDID,POSANGEBOT.Warengruppe"
            cFIELDS = cAngebotKopf & "," & cPosAngebot
        ElseIf RBSucheInAuftraegen.Checked = True Then
            Dim cAuftragKopf As String = "VerfolgKopf.KDID,VerfolgKopf.VerfolgId,VerfolgKopf.AufNr,VerfolgKopf.AufAm,VerfolgKopf.AufAdrName,VerfolgKopf.AufAdrStrasse,VerfolgKopf.AufAdrOrt"
            cSelect = cSelect & " POSAUFTRAG,VerfolgKopf"
            Verfolg.cProdSucheDataMember = "POSAUFTRAG"
            Dim cPosAuftrag As String = "POSAUFTRAG.Bezeichnung,POSAUFTRAG.Artikelnummer,POSAUFTRAG.Artikelzusatztext,POSAUFTRAG.Menge,POSAUFTRAG.EPreis,POSAUFTRAG.Rabatt,POSAUFTRAG.GPreis,POSAUFTRAG.VerfolgId,POSAUFTRAG.KDID,POSAUFTRAG.Warengruppe"
            cFIELDS = cAuftragKopf & "," & cPosAuftrag
        End If

        ' cSelect is rebuilt from scratch here, so only the FROM tables appended next are used.
        cSelect = "SELECT " & cFIELDS & " FROM"

        If RBSucheInAngeboten.Checked = True Then
            cSelect = cSelect & " VerfolgKopf,POSANGEBOT"
        ElseIf RBSucheInAuftraegen.Checked = True Then
            cSelect = cSelect & " VerfolgKopf,POSAUFTRAG"
        End If

        If RBKundenspezifisch.Checked = True Then
            If RBSucheInAngeboten.Checked = True Then
                ' Results are restricted to the customer currently loaded in ModStart.Kundenstamm.
                ' The VerfolgId equality joins header and positions, and requiring ANGNR keeps
                ' only headers that carry an offer number.
                cWhere = " WHERE VerfolgKopf.KDID=" & Convert.ToInt32(ModStart.Kundenstamm.KundenID)
                cWhere = cWhere & " AND POSANGEBOT.VerfolgId=VerfolgKopf.VerfolgId"
                cWhere = cWhere & " AND NOT ISNULL(ANGNR)"
            ElseIf RBSucheInAuftraegen.Checked = True Then
                cWhere = " WHERE VerfolgKopf.KDID=" & Convert.ToInt32(ModStart.Kundenstamm.KundenID)
                cWhere = cWhere & " AND POSAUFTRAG.VerfolgId=VerfolgKopf.VerfolgId"
                cWhere = cWhere & " AND NOT ISNULL(AUFNR)"
            End If
        ElseIf RBAlleKunden.Checked = True Then
            If RBSucheInAngeboten.Checked = True Then
                ' For all customers only the join condition is added, so cWhere starts with WHERE
                ' whenever a scope button is checked.
                cWhere = cWhere & " WHERE POSANGEBOT.VerfolgId=VerfolgKopf.VerfolgId"
            ElseIf RBSucheInAuftraegen.Checked = True Then
                cWhere = cWhere & " WHERE POSAUFTRAG.VerfolgId=VerfolgKopf.VerfolgId"
            End If
        End If

        If CmbWarengruppe.Text <> "" Then
            ' AND or WHERE is chosen by looking for WHERE already in cWhere, so each filter can be
            ' appended whether or not an earlier condition exists.
            If InStr(cWhere, "WHERE") > 0 Then
                If RBSucheInAngeboten.Checked = True Then
                    ' The hidden combo's text is quoted with single quotes doubled; for example,
                    ' A'B becomes 'A''B'.
                    cWhere = cWhere & " AND POSANGEBOT.WARENGRUPPE='" & Replace(CmbHiddenWarengruppe.Text, "'", "''") & "'"
                ElseIf RBSucheInAuftraegen.Checked = True Then
                    cWhere = cWhere & " AND POSAUFTRAG.WARENGRUPPE='" & Replace(CmbHiddenWarengruppe.Text, "'", "''") & "'"
                End If
            Else
                If RBSucheInAngeboten.Checked = True Then
                    cWhere = cWhere & " WHERE POSANGEBOT.WARENGRUPPE='" & Replace(CmbHiddenWarengruppe.Text, "'", "''") & "'"
                ElseIf RBSucheInAuftraegen.Checked = True Then
                    cWhere = cWhere & " WHERE POSAUFTRAG.WARENGRUPPE='" & Replace(CmbHiddenWarengruppe.Text, "'", "''") & "'"
                End If
            End If
        End If

        If CmbJahr.Text <> "" Then
            If InStr(cWhere, "WHERE") > 0 Then
                If RBSucheInAngeboten.Checked = True Then
                    ' CmbJahr.Text is appended unquoted as a number, and YEAR() compares it with
                    ' the year of the position's change date.
                    cWhere = cWhere & " AND YEAR(POSANGEBOT.GeaendertAm)=" & CmbJahr.Text
                ElseIf RBSucheInAuftraegen.Checked = True Then
                    cWhere = cWhere & " AND YEAR(POSAUFTRAG.GeaendertAm)=" & CmbJahr.Text
                End If
            Else
                If RBSucheInAngeboten.Checked = True Then
                    cWhere = cWhere & " WHERE POSANGEBOT.GeaendertAm=" & CmbJahr.Text
                ElseIf RBSucheInAuftraegen.Checked = True Then
                    cWhere = cWhere & " WHERE POSAUFTRAG.GeaendertAm=" & CmbJahr.Text
                End If
            End If
        End If

        If RBSucheInAngeboten.Checked = True Then
            ' Results are sorted by the document number of the chosen source, and the full string
            ' is stored in Verfolg before being passed on.
            Verfolg.cSqlProdSuche = cSelect & cWhere & " ORDER BY ANGNR"
        ElseIf RBSucheInAuftraegen.Checked = True Then
            Verfolg.cSqlProdSuche = cSelect & cWhere & " ORDER BY AUFNR"
        End If

        Verfolg.OeffneProduktDatenbank(Verfolg.cSqlProdSuche, Verfolg.cProdSucheDataMember)
        ' The grid must be bound before it is formatted, because the column settings need the
        ' columns that the data view creates.
        DGVPositionsdaten.DataSource = Verfolg.dv_ProdSuche
        DGVPositionsdatenFormatierung()
        ' The number of grid rows is shown as the hit count.
        LblGesamtAnzahl.Text = DGVPositionsdaten.RowCount

    End Sub

    ''' <summary>
    ''' Rows get alternating colours and each column is set by index. Columns 0, 1 and 5 (customer
    ''' and tracking ids, street) and 14 to 16 (repeated ids and product group) are hidden. Captions
    ''' come from ModSprache, like the form's labels.
    ''' </summary>
    Private Sub DGVPositionsdatenFormatierung()
        Dim i As Integer = 0
        With DGVPositionsdaten
            'DataGridView Vorauswahl
            .RowsDefaultCellStyle.BackColor = Color.GhostWhite
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige

            .Columns.Item(0).Visible = False
            .Columns.Item(1).Visible = False
            .Columns.Item(2).Width = 100
            .Columns.Item(2).HeaderText = ModSprache.aVerfolg(6, ModStart.nSprache)
            .Columns.Item(2).Visible = True
            .Columns.Item(3).Width = 100
            .Columns.Item(3).HeaderText = ModSprache.aVerfolg(5, ModStart.nSprache)
            .Columns.Item(3).Visible = True
            .Columns.Item(4).Width = 200
            .Columns.Item(4).HeaderText = ModSprache.aVerfolg(32, ModStart.nSprache)
            .Columns.Item(4).Visible = True
            .Columns.Item(5).Visible = False
            .Columns.Item(6).Width = 200
            .Columns.Item(6).HeaderText = ModSprache.aVerfolg(36, ModStart.nSprache)
            .Columns.Item(6).Visible = True
            .Columns.Item(7).Visible = False
            .Columns.Item(7).Width = 200
            .Columns.Item(7).HeaderText = ModSprache.aVerfolg(120, ModStart.nSprache)
            .Columns.Item(7).Visible = True
            .Columns.Item(8).Width = 200
            .Columns.Item(8).HeaderText = ModSprache.aVerfolg(121, ModStart.nSprache)
            .Columns.Item(8).Visible = True
            .Columns.Item(9).Width = 200
            .Columns.Item(9).HeaderText = ModSprache.aVerfolg(122, ModStart.nSprache)
            .Columns.Item(9).Visible = True

            .Columns.Item(10).Width = 60
            .Columns.Item(10).HeaderText = ModSprache.aVerfolg(123, ModStart.nSprache)
            .Columns.Item(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            ' Quantity and discount show one decimal and prices two, each with thousands
            ' separators and right-aligned.
            .Columns.Item(10).DefaultCellStyle.Format = "#,#0.0"
            .Columns.Item(10).Visible = True
            .Columns.Item(11).Width = 90
            .Columns.Item(11).HeaderText = ModSprache.aVerfolg(124, ModStart.nSprache)
            .Columns.Item(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns.Item(11).DefaultCellStyle.Format = "#,##0.00"
            .Columns.Item(11).Visible = True
            .Columns.Item(12).Width = 60
            .Columns.Item(12).HeaderText = ModSprache.aVerfolg(125, ModStart.nSprache)
            .Columns.Item(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns.Item(12).DefaultCellStyle.Format = "#,#0.0"
            .Columns.Item(12).Visible = True
            .Columns.Item(13).Width = 100
            .Columns.Item(13).HeaderText = ModSprache.aVerfolg(126, ModStart.nSprache)
            .Columns.Item(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns.Item(13).DefaultCellStyle.Format = "#,##0.00"
            .Columns.Item(13).Visible = True

            .Columns.Item(14).Visible = False
            .Columns.Item(15).Visible = False
            .Columns.Item(16).Visible = False

        End With
    End Sub
    Private Sub CmdZeigeKunde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdZeigeKunde.Click
        Try
            Dim i As Integer = 0
            Dim iKundenID As Integer = 0

            ' With no current row, CurrentRow is Nothing and the exception is shown below.
            i = DGVPositionsdaten.CurrentRow.Index
            ' The customer id is read from the row's header KDID column; CInt throws on a database
            ' null, and that exception ends in the message box.
            iKundenID = CInt(DGVPositionsdaten.Rows(i).Cells("VerfolgKopf.KDID").Value)
            ' Only that customer is loaded into the shared Kundenstamm before the customer window
            ' is brought up.
            ModStart.Kundenstamm.cKundenSql = "SELECT * FROM KUNDENSTAMM WHERE ID=" & iKundenID
            ModStart.Kundenstamm.cKundenDataMember = "KUNDENSTAMM"
            ModStart.Kundenstamm.OeffneKundenDatenbank(ModStart.Kundenstamm.cKundenSql, ModStart.Kundenstamm.cKundenDataMember)
            ' This form is minimised so that the customer window comes to the front.
            Me.WindowState = FormWindowState.Minimized
            ' The customer window's Activated handler shows this customer's counter, contacts and notes.
            FrmKundenverwaltung.Activate()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
