''' <summary>
''' Shows a list of tracked offers or orders (the head grid) and, for the selected head, its item
''' rows in a second grid and in bound text boxes on a second tab. SteuerungVerfolgKopf loads and
''' binds the heads, then DGVAuftragsFormatierung lays out the columns and fills the total and
''' captions. Each change of head goes through HoleVerfolgID, which clears the item bindings before
''' Initialisierung queries and rebinds the items of the current head. Item navigation moves
''' Positionen.bs_Positionsdaten and calls ZeigeDatensatzNr to keep the counter label and the item
''' grid in step. The shared flag Verfolg.FrmAufKopfAktiv is set while the form is active and
''' cleared when it closes.
''' </summary>
Public Class FrmAuftrage
    ''' <summary>
    ''' Holds the data set returned for the items of the current head; it is replaced on every call
    ''' to Initialisierung.
    ''' </summary>
    Private ds As DataSet
    ''' <summary>
    ''' True shows the order layout (AUFNR columns, AUFWERT total, POSAUFTRAG items), False the
    ''' offer layout (ANGNR, ANGWERT, POSANGEBOT); it is set from the head query text in
    ''' SteuerungVerfolgKopf.
    ''' </summary>
    Dim lAuftrag As Boolean = False
    ''' <summary>
    ''' Name of the item table, used both as the table name in the query and as DataMember of the
    ''' item grid and binding source.
    ''' </summary>
    Dim cDataMember As String
    ''' <summary>
    ''' VERFOLGID of the head row that is current, read as the cell value and converted with CLng
    ''' when the item query is built.
    ''' </summary>
    Private cVerfolgId As String = Nothing
    ''' <summary>
    ''' Current position of the item binding source, as read in ZeigeDatensatzNr; it is -1 when the
    ''' source has no current item.
    ''' </summary>
    Private nPos As Integer
    Private lNeu As Boolean = False

    ''' <summary>
    ''' Needs the head grid to be bound first, because every column it touches comes from the data
    ''' source; a column name that the current query does not return raises an exception here.
    ''' </summary>
    Private Sub DGVAuftragsFormatierung()
        Dim nIndex As Integer = 0

        With Me.DGVVerfolgKopf
            .RowsDefaultCellStyle.BackColor = Color.GhostWhite
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige

            ' Both layouts first hide columns 0 to 4 or show them, then hide every column from 8
            ' on; the named columns set Visible again afterwards, so they show even where the
            ' index loops hid them.
            If lAuftrag Then
                For nIndex = 0 To 4
                    .Columns(nIndex).Visible = False
                Next
                For nIndex = 8 To .ColumnCount - 1
                    .Columns(nIndex).Visible = False
                Next
                .Columns("AUFNR").Width = 120
                .Columns("AUFNR").HeaderText = aVerfolg(6, nSprache)
                .Columns("AUFAM").Width = 80
                .Columns("AUFAM").HeaderText = aVerfolg(5, nSprache)
                .Columns("WAEHRUNGSNAME").Width = 80
                .Columns("WAEHRUNGSNAME").HeaderText = aVerfolg(10, nSprache)
                .Columns("AUFWERT").Width = 120
                .Columns("AUFWERT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
                .Columns("AUFWERT").DefaultCellStyle.Format = "#,##0.0"
                .Columns("AUFWERT").HeaderText = aVerfolg(7, nSprache)
                .Columns("LAdrName").Width = 250
                .Columns("LAdrName").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                .Columns("LAdrName").Visible = True
                .Columns("LAdrName").HeaderText = aVerfolg(32, nSprache)
                .Columns("LAdrStrasse").Width = 250
                .Columns("LAdrStrasse").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                .Columns("LAdrStrasse").Visible = True
                .Columns("LAdrStrasse").HeaderText = aVerfolg(35, nSprache)
                .Columns("LAdrOrtszeile").Width = 250
                .Columns("LAdrOrtszeile").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                .Columns("LAdrOrtszeile").Visible = True
                .Columns("LAdrOrtszeile").HeaderText = aVerfolg(36, nSprache)
                ' Column 10 lies in the range hidden by the loop above and is shown again here, in
                ' both layouts.
                .Columns(10).Visible = True
            Else
                For nIndex = 0 To 4
                    .Columns(nIndex).Visible = True
                Next
                For nIndex = 8 To .ColumnCount - 1
                    .Columns(nIndex).Visible = False
                Next
                .Columns("AnfNr").Width = 120
                .Columns("AnfNr").HeaderText = aVerfolg(1, nSprache)
                .Columns("AnfAm").Width = 80
                .Columns("AnfAm").HeaderText = aVerfolg(0, nSprache)
                .Columns("ANGNR").Width = 120
                .Columns("ANGNR").HeaderText = aVerfolg(3, nSprache)
                .Columns("ANGAM").Width = 60
                .Columns("ANGAM").HeaderText = aVerfolg(2, nSprache)
                .Columns("WAEHRUNGSNAME").Width = 80
                .Columns("WAEHRUNGSNAME").HeaderText = aVerfolg(10, nSprache)
                .Columns("AUFNR").Width = 120
                .Columns("AUFNR").HeaderText = aVerfolg(6, nSprache)
                .Columns("AUFAM").Width = 80
                .Columns("AUFAM").HeaderText = aVerfolg(5, nSprache)
                .Columns("AUFWERT").HeaderText = aVerfolg(7, nSprache)
                .Columns("ANGWERT").Width = 120
                .Columns("ANGWERT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
                .Columns("ANGWERT").DefaultCellStyle.Format = "#,##0.0"
                .Columns("ANGWERT").HeaderText = aVerfolg(4, nSprache)
                .Columns("Adr_Name").Width = 250
                .Columns("Adr_Name").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                .Columns("Adr_Name").Visible = True
                .Columns("Adr_Name").HeaderText = aVerfolg(32, nSprache)
                .Columns("Adr_Strasse").Width = 250
                .Columns("Adr_Strasse").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                .Columns("Adr_Strasse").Visible = True
                .Columns("Adr_Strasse").HeaderText = aVerfolg(35, nSprache)
                .Columns("Adr_Ortszeile").Width = 250
                .Columns("Adr_Ortszeile").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                .Columns("Adr_Ortszeile").Visible = True
                .Columns("Adr_Ortszeile").HeaderText = aVerfolg(36, nSprache)
                .Columns("Ans_Ansprechpartner").Width = 250
                .Columns("Ans_Ansprechpartner").Visible = True
                .Columns("Ans_Ansprechpartner").HeaderText = aAnsprechpartner(2, nSprache)
                .Columns("Ans_Abteilung").Width = 250
                .Columns("Ans_Abteilung").Visible = True
                .Columns("Ans_Abteilung").HeaderText = aAnsprechpartner(3, nSprache)
                .Columns(10).Visible = True
            End If
            Me.TabFaktura.Text = aVerfolg(131, nSprache)
            Me.TabPositionsdaten.Text = aVerfolg(132, nSprache)
            If lAuftrag Then
                ' The total sums the rows that the grid now holds, so it must be computed after
                ' the heads are loaded, and again after each new search.
                Me.LblGesamtWert.Text = Format(BerechneGesamtSumme("AUFWERT"), "#,##0.00")
                Me.TStripAuftragNr.Text = aVerfolg(6, nSprache)
            Else
                Me.LblGesamtWert.Text = Format(BerechneGesamtSumme("ANGWERT"), "#,##0.00")
                Me.TStripAuftragNr.Text = aVerfolg(3, nSprache)
            End If

            Me.CmdStarteSuche.Text = aVerfolg(116, nSprache)
            Me.CmdZeigePositionen.Text = aVerfolg(127, nSprache)
            Me.CmdEnde.Text = aVerfolg(118, nSprache)
            Me.CmdZurueck.Text = aVerfolg(130, nSprache)

            Me.LblPos.Text = aVerfolg(128, nSprache)
            Me.LblArtikelnummer.Text = aVerfolg(121, nSprache)
            Me.LblMenge.Text = aVerfolg(123, nSprache)
            Me.LblEinheit.Text = aVerfolg(129, nSprache)
            Me.LblEPreis.Text = aVerfolg(124, nSprache)
            Me.LblRabatt.Text = aVerfolg(125, nSprache)
            Me.LblGPreis.Text = aVerfolg(126, nSprache)
            Me.LblWG.Text = aVerfolg(115, nSprache)
        End With
    End Sub

    ''' <summary>
    ''' Adds up the given value column over all head grid rows in EURO, dividing each amount by the
    ''' factor for its currency. For example 195.583 in DM adds 100, and 120 in US$ adds 100. A
    ''' currency not named in the Select Case adds nothing.
    ''' </summary>
    Private Function BerechneGesamtSumme(ByVal cFeld As String) As Double
        Dim dblGesamtWert As Double = 0
        Dim lRow As Long

        ' Any exception ends the loop, and the sum reached up to that row is returned without a
        ' message.
        Try
            With Me.DGVVerfolgKopf
                For lRow = 0 To .RowCount - 1
                    ' Rows whose amount is null or zero or whose currency name is null add nothing. The
                    ' currency name is right-trimmed before matching so that values padded with
                    ' trailing spaces still match.
                    If Not IsDBNull(Me.DGVVerfolgKopf.Rows(lRow).Cells(cFeld).Value) AndAlso Me.DGVVerfolgKopf.Rows(lRow).Cells(cFeld).Value <> 0 AndAlso Not IsDBNull(Me.DGVVerfolgKopf.Rows(lRow).Cells("Waehrungsname").Value) Then
                        Select Case RTrim(Me.DGVVerfolgKopf.Rows(lRow).Cells("Waehrungsname").Value)
                            Case "EURO" : dblGesamtWert += Convert.ToDouble(.Rows(lRow).Cells(cFeld).Value) * 1
                            Case "DM" : dblGesamtWert += Convert.ToDouble(.Rows(lRow).Cells(cFeld).Value) / 1.95583
                            Case "US$" : dblGesamtWert += Convert.ToDouble(.Rows(lRow).Cells(cFeld).Value) / 1.2
                            Case "DKK" : dblGesamtWert += Convert.ToDouble(.Rows(lRow).Cells(cFeld).Value) / 9.418
                            Case "CAD" : dblGesamtWert += Convert.ToDouble(.Rows(lRow).Cells(cFeld).Value) / 1.2
                        End Select
                    End If
                Next lRow
            End With
        Catch ex As Exception
        End Try
        Return dblGesamtWert
    End Function

    ''' <summary>
    ''' Chooses the mode from the head query text, then loads the heads and binds the grid. AUFNR is
    ''' tested first, so a query holding both names runs in order mode; a query holding neither
    ''' keeps the previous mode.
    ''' </summary>
    Private Sub SteuerungVerfolgKopf()
        Try
            If InStr(cSqlVerfolgKopf, "AUFNR") > 0 Then
                lAuftrag = True
            ElseIf InStr(cSqlVerfolgKopf, "ANGNR") > 0 Then
                lAuftrag = False
            End If
            ' Loads the heads into Verfolg.dt_AufKopf. The grid binds to Verfolg.bs_AufKopf, not
            ' to the new DataView, so the view does not change what is shown.
            Verfolg.OeffneAuftragsDatenbank(cSqlVerfolgKopf, "VERFOLGKOPF")
            Verfolg.dv_AufKopf = New DataView(Verfolg.dt_AufKopf)
            ' Navigator und Grid an Verweisliste binden
            Me.VFKopfBindingNavigator.BindingSource = Verfolg.bs_AufKopf
            ' The grid and both navigators share one BindingSource, so moving any of them moves
            ' the current head for all of them.
            Me.DGVVerfolgKopf.DataSource = Me.VFKopfBindingNavigator.BindingSource
            Me.BNNaechsterAuftrag.BindingSource = Me.VFKopfBindingNavigator.BindingSource
            ' With no heads, Item(1, 0) throws; the inner Catch swallows it so the form still
            ' opens with an empty list.
            Try
                HoleVerfolgID()
                Me.DGVVerfolgKopf.CurrentCell = Me.DGVVerfolgKopf.Item(1, 0)
            Catch ex As Exception

            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub FrmAuftrage_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Other code can read this shared flag to tell whether the form is open.
        Verfolg.FrmAufKopfAktiv = True
    End Sub

    Private Sub FrmAuftrage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Verfolg.FrmAufKopfAktiv = False
    End Sub

    ''' <summary>
    ''' SteuerungVerfolgKopf must run before DGVAuftragsFormatierung, because the layout needs the
    ''' columns of the bound heads.
    ''' </summary>
    Private Sub FrmAuftrage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        Me.Height = 700
        Me.Width = 1000
        SteuerungVerfolgKopf()
        DGVAuftragsFormatierung()
    End Sub

    Private Sub CmdStarteSuche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStarteSuche.Click
        SteuerungVerfolgKopf()
        ' As in the Load, this also sums the total of the list now shown.
        DGVAuftragsFormatierung()
    End Sub

    ''' <summary>
    ''' Loads the items of the head row that is current and binds the item grid, the text boxes and
    ''' Positionen.bs_Positionsdaten to them. Callers must clear the old text box bindings first,
    ''' which HoleVerfolgID does.
    ''' </summary>
    Private Sub Initialisierung()
        Dim nRow As Integer = 0
        Dim cSql As String = Nothing

        Dim lPosID As Long

        lPosID = Positionen.ZeilenIndex

        Try

            ' With no current head row this throws, and the Catch leaves the item grid empty.
            nRow = Me.DGVVerfolgKopf.CurrentRow.Index
            cVerfolgId = Me.DGVVerfolgKopf.Rows(nRow).Cells("VERFOLGID").Value
            Me.PnlTxtFelder.BackColor = Me.PnlTxtFelder.DefaultBackColor
            Me.DGVPositionsdaten.MultiSelect = True
            ' Unbinding the item grid before the new data set is bound keeps it from showing the
            ' old items while they are being replaced.
            Me.DGVPositionsdaten.DataSource = Nothing
            If lAuftrag Then
                ' For example VERFOLGID 42 in order mode gives SELECT * FROM POSAUFTRAG WHERE
                ' VERFOLGID=42 ORDER BY POS; a value that CLng cannot convert throws and nothing
                ' is loaded.
                cSql = "SELECT * FROM " & "POSAUFTRAG" & " WHERE VERFOLGID=" & CLng(cVerfolgId)
                cDataMember = "POSAUFTRAG"
            Else
                cSql = "SELECT * FROM " & "POSANGEBOT" & " WHERE VERFOLGID=" & CLng(cVerfolgId)
                cDataMember = "POSANGEBOT"
            End If
            cSql = cSql & " ORDER BY POS"
            ds = Positionen.OeffnePositionsDatenbank(cSql, cDataMember)
            ' The same BindingSource object is shared through Positionen with the text boxes, so
            ' the grid and the text boxes show the same item only while they stay on one position.
            Positionen.bs_Positionsdaten = New BindingSource(ds, cDataMember)
            Positionen.bs_Positionsdaten.DataSource = ds
            Positionen.bs_Positionsdaten.DataMember = cDataMember
            Me.DGVPositionsdaten.DataSource = ds
            Me.DGVPositionsdaten.DataMember = cDataMember
            ' Runs after Positionen.bs_Positionsdaten holds the new source, because the bindings
            ' are made against that object.
            BindePositionsdaten()
            Positionen.dt_Positionsdaten = ds.Tables(cDataMember)
            DGVPositionsdatenFormatierung()
            ZeigeDatensatzNr()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Binds the Text property of each item control to a field of the current item, formatting on.
    ''' A control that already has a Text binding throws; the handler then shows the message, and
    ''' the controls after it stay unbound.
    ''' </summary>
    Private Sub BindePositionsdaten()
        On Error GoTo L0

        Me.TxtPosNr.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "Pos", True))
        Me.TxtArtikelbezeichnung.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "Bezeichnung", True))
        Me.TxtArtikelnummer.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "Artikelnummer", True))
        Me.TxtArtikelZusatztext.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "Artikelzusatztext", True))
        Me.TxtMenge.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "Menge", True))
        Me.CmbEinheit.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "Einheit", True))
        Me.TxtEinzelPreis.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "EPreis", True))
        Me.TxtRabatt.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "Rabatt", True))
        Me.TxtGesamtPreis.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "GPreis", True))
        Me.TxtKDID.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "KDID", True))
        Me.TxtVerfolgId.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "VerfolgId", True))
        Me.TxtPosId.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "PosID", True))
        Me.CmbWarengruppe.DataBindings.Add(New Binding("Text", Positionen.bs_Positionsdaten, "WARENGRUPPE", True))
        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Removes all bindings from the item controls so that BindePositionsdaten can bind them again
    ''' to a new source.
    ''' </summary>
    Private Sub LoescheBinding_Positionsdaten()
        Me.TxtPosNr.DataBindings.Clear()
        Me.TxtArtikelbezeichnung.DataBindings.Clear()
        Me.TxtArtikelnummer.DataBindings.Clear()
        Me.TxtArtikelZusatztext.DataBindings.Clear()
        Me.TxtMenge.DataBindings.Clear()
        Me.CmbEinheit.DataBindings.Clear()
        Me.TxtEinzelPreis.DataBindings.Clear()
        Me.TxtRabatt.DataBindings.Clear()
        Me.TxtGesamtPreis.DataBindings.Clear()
        Me.TxtKDID.DataBindings.Clear()
        Me.TxtVerfolgId.DataBindings.Clear()
        Me.TxtPosId.DataBindings.Clear()
        Me.CmbWarengruppe.DataBindings.Clear()
    End Sub

    ''' <summary>
    ''' Sets the item controls to the starting values of a blank item: quantity 1, prices and
    ''' discount 0, texts empty.
    ''' </summary>
    Private Sub LeereFelder_Positionsdaten()
        Me.TxtPosNr.Text = ""
        Me.TxtArtikelbezeichnung.Text = ""
        Me.TxtArtikelnummer.Text = ""
        Me.TxtArtikelZusatztext.Text = ""
        Me.TxtMenge.Text = "1"
        Me.CmbEinheit.Text = ""
        Me.TxtEinzelPreis.Text = "0"
        Me.TxtRabatt.Text = "0"
        Me.TxtGesamtPreis.Text = "0"
    End Sub

    ''' <summary>
    ''' Sets the first three item columns by index and the rest by name, so it relies on the item
    ''' tables returning Pos, Bezeichnung and Artikelnummer in that order as the first columns.
    ''' </summary>
    Private Sub DGVPositionsdatenFormatierung()
        Dim nIndex As Integer = 0

        With Me.DGVPositionsdaten
            .RowsDefaultCellStyle.BackColor = Color.GhostWhite
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige

            .Columns(0).Width = 70
            .Columns(0).HeaderText = aVerfolg(128, nSprache)
            .Columns(1).Width = 300
            .Columns(1).HeaderText = aVerfolg(120, nSprache)
            .Columns(2).Width = 300
            .Columns(2).HeaderText = aVerfolg(121, nSprache)
            .Columns("Menge").Width = 50
            .Columns("Menge").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns("Menge").DefaultCellStyle.Format = "#,##0.0"
            .Columns("Menge").HeaderText = aVerfolg(123, nSprache)
            .Columns("Einheit").Width = 50
            .Columns("Einheit").HeaderText = aVerfolg(129, nSprache)
            .Columns("EPreis").Width = 70
            .Columns("EPreis").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns("EPreis").DefaultCellStyle.Format = "#,##0.00"
            .Columns("EPreis").HeaderText = aVerfolg(124, nSprache)
            .Columns("Rabatt").Width = 50
            .Columns("Rabatt").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns("Rabatt").DefaultCellStyle.Format = "#,##0.0"
            .Columns("Rabatt").HeaderText = aVerfolg(125, nSprache)
            .Columns("GPreis").Width = 100
            .Columns("GPreis").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns("GPreis").DefaultCellStyle.Format = "#,##0.00"
            .Columns("GPreis").HeaderText = aVerfolg(126, nSprache)

            ' Every column after the eight formatted ones is hidden, and this also covers the keys.
            For nIndex = 8 To .ColumnCount - 1
                .Columns(nIndex).Visible = False
            Next

        End With

    End Sub

    ''' <summary>
    ''' Shows the current item as a one-based counter and moves the item grid to the same row. For
    ''' example position 2 of 5 items shows 3 von 5. On Error Resume Next lets it pass an empty
    ''' list, where position -1 shows 0 von 0.
    ''' </summary>
    Private Sub ZeigeDatensatzNr()
        Dim llcount As Long = 0
        On Error Resume Next
        llcount = Positionen.bs_Positionsdaten.Count()
        Me.LblDatensatz.Text = Positionen.bs_Positionsdaten.Position() + 1 & " von " & llcount
        ' Reads the position through the form's BindingContext for the same source, so it follows
        ' the source moved by the navigation buttons.
        nPos = Me.BindingContext(Positionen.bs_Positionsdaten).Position

        If nPos >= 0 Then
            If Not lNeu Then
                Me.DGVPositionsdaten.CurrentCell = Me.DGVPositionsdaten.Item(1, nPos)
            Else
                ' In the new-item case the row after the last existing item is selected, since
                ' Count is one past the last index.
                Me.DGVPositionsdaten.CurrentCell = Me.DGVPositionsdaten.Item(1, Positionen.bs_Positionsdaten.Count)
            End If
        Else
            ' A negative position means no current item; selecting row 0 then fails on an empty
            ' grid, and the error is passed over.
            Me.DGVPositionsdaten.CurrentCell = Me.DGVPositionsdaten.Item(1, 0)
        End If
    End Sub

    Private Sub BtnMoveNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMoveNext.Click
        ' The BindingSource stops at the last item, so a further click leaves the counter
        ' unchanged.
        Positionen.bs_Positionsdaten.MoveNext()
        ZeigeDatensatzNr()
    End Sub

    Private Sub BtnMovePrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMovePrevious.Click
        Positionen.bs_Positionsdaten.MovePrevious()
        ZeigeDatensatzNr()
    End Sub

    Private Sub BtnMoveLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMoveLast.Click
        Positionen.bs_Positionsdaten.MoveLast()
        ZeigeDatensatzNr()
    End Sub

    Private Sub BtnMoveFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMoveFirst.Click

        Positionen.bs_Positionsdaten.MoveFirst()
        ZeigeDatensatzNr()

    End Sub

    ''' <summary>
    ''' A click in the head grid reloads the items even when it does not change the row.
    ''' </summary>
    Private Sub DGVVerfolgKopf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGVVerfolgKopf.Click
        HoleVerfolgID()
    End Sub

    Private Sub BindingNavigatorMovePreviousItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMovePreviousItem.Click
        HoleVerfolgID()
    End Sub

    Private Sub BindingNavigatorMoveNextItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveNextItem.Click
        HoleVerfolgID()
    End Sub

    Private Sub BindingNavigatorMoveLastItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveLastItem.Click
        HoleVerfolgID()
    End Sub

    Private Sub BindingNavigatorMoveFirstItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveFirstItem.Click
        HoleVerfolgID()
    End Sub

    ''' <summary>
    ''' Clears the item bindings and then reloads, in that order, so that BindePositionsdaten does
    ''' not add a second binding to a control.
    ''' </summary>
    Private Sub HoleVerfolgID()
        Try
            Me.LoescheBinding_Positionsdaten()
            Me.Initialisierung()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CmdEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnde.Click
        ' The flag is cleared here as well as in FormClosing, so it is already False before Close
        ' runs.
        Verfolg.FrmAufKopfAktiv = False
        Me.Close()
    End Sub

    Private Sub BindingNavigatorMovePreviousItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMovePreviousItem2.Click
        HoleVerfolgID()
    End Sub

    Private Sub BindingNavigatorMoveFirstItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveFirstItem2.Click
        HoleVerfolgID()
        ' The label takes the order or offer number of the current head, so it follows the mode
        ' set by SteuerungVerfolgKopf.
        If lAuftrag Then
            Me.TStripAuftragNr.Text = Me.DGVVerfolgKopf.Rows(Me.DGVVerfolgKopf.CurrentRow.Index).Cells("AUFNR").Value
        Else
            Me.TStripAuftragNr.Text = Me.DGVVerfolgKopf.Rows(Me.DGVVerfolgKopf.CurrentRow.Index).Cells("ANGNR").Value
        End If

    End Sub

    Private Sub BindingNavigatorMoveNextItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveNextItem2.Click
        HoleVerfolgID()
    End Sub

    Private Sub BindingNavigatorMoveLastItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveLastItem2.Click
        HoleVerfolgID()
    End Sub

    Private Sub CmdZurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdZurueck.Click
        ' Switches to the head tab; the items loaded last stay bound.
        Me.TabVerfolg.SelectedIndex = 0
    End Sub

    Private Sub CmdZeigePositionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdZeigePositionen.Click
        ' Switches to the items tab, which shows the items of the head that was current when the
        ' last reload ran.
        Me.TabVerfolg.SelectedIndex = 1
    End Sub

    Private Sub DGVVerfolgKopf_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGVVerfolgKopf.SelectionChanged
        ' The navigators move the head only after their Click handlers have run, so the items of the
        ' head that is now current are loaded here.
        HoleVerfolgID()
        ' With no current head row the lookup throws, and the label keeps its text.
        Try
            If lAuftrag Then
                Me.TStripAuftragNr.Text = Me.DGVVerfolgKopf.Rows(Me.DGVVerfolgKopf.CurrentRow.Index).Cells("AUFNR").Value
            Else
                Me.TStripAuftragNr.Text = Me.DGVVerfolgKopf.Rows(Me.DGVVerfolgKopf.CurrentRow.Index).Cells("ANGNR").Value
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CmdStarteSuche_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Keeps the item binding position on the grid row the user picks, so that the text boxes and
    ''' the counter show that item.
    ''' </summary>
    Private Sub DGVPositionsdaten_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVPositionsdaten.CurrentCellChanged
        Try
            Me.BindingContext(Positionen.bs_Positionsdaten).Position() = Me.DGVPositionsdaten.CurrentRow.Index
            ZeigeDatensatzNr()
        Catch ex As Exception
        End Try
    End Sub
End Class
