''' <summary>
''' Holds one customer's address fields and the ADO.NET objects that load the customer master table
''' from the Jet file Adressen.mdb, plus shared helpers that fill UI controls from SQL queries.
''' OeffneKundenDatenbank fills a DataTable through an adapter with generated update commands,
''' stores the objects through Kundenstamm, rebinds the BindingSource and builds a DataView over the
''' new table. LadeKundenFilter fills four combo boxes so that field names and display texts stay
''' index-aligned. SucheKundenOhneVorgang lists customers in a grid, asking KeinKundenVorgang once
''' per row, and that helper queries a second database reached through Verfolg.ConnStr. Every
''' connection string is ConnStr with a Jet database password option appended.
''' </summary>
Public Class CKunden
    Private _MatchCode As String = Nothing
    Private _Firma As String = Nothing
    Private _Zusatz1 As String = Nothing
    Private _Zusatz2 As String = Nothing
    Private _Strasse As String = Nothing
    Private _Plz As String = Nothing
    Private _Ort As String = Nothing
    Private _Land As String = Nothing
    Private _Telefon As String = Nothing
    Private _Telefax As String = Nothing
    Private _EMail As String = Nothing
    Private _Internet As String = Nothing
    Private _Branche As String = Nothing
    Private _ExtKdNummer As String = Nothing
    Private _KundenId As Long = 0
    Private _Sachbearbeiter As String = Nothing
    Private _Kontaktwoche As String = Nothing
    Private _da_KdStamm As Data.OleDb.OleDbDataAdapter = Nothing
    Private _dt_KdStamm As DataTable = Nothing
    Private _bs_KdStamm As New BindingSource
    Private _dv_KdStamm As DataView = Nothing
    Private _cSqlKunden As String = Nothing
    Private _cKundenDataMember As String = Nothing
    Private _FrmKundenAktiv As Boolean = False
    Private _lNeuerKunde As Boolean = False
    Private _lKundeAendern As Boolean = False
    ''' <summary>
    ''' Field initializers run in declaration order, so this must stay above conn: conn's
    ''' initializer reads ConnStr, which returns this field. It is declared without a type, so it
    ''' holds the string as Object.
    ''' </summary>
    Private _ConnStr = AdressenOLEDBPfad
    ''' <summary>
    ''' Opened and closed only by OeffneKundenDatenbank; the shared helpers each build their own
    ''' connection.
    ''' </summary>
    Private conn As New Data.OleDb.OleDbConnection(ConnStr & "JET OLEDB:Database Password=DB_PASSWORD")

    Property MatchCode() As String
        Get
            Return Me._MatchCode
        End Get
        Set(ByVal value As String)
            Me._MatchCode = value
        End Set
    End Property
    Property Firma() As String
        Get
            Return Me._Firma
        End Get
        Set(ByVal value As String)
            Me._Firma = value
        End Set
    End Property
    Property Zusatz1() As String
        Get
            Return Me._Zusatz1
        End Get
        Set(ByVal value As String)
            Me._Zusatz1 = value
        End Set
    End Property
    Property Zusatz2() As String
        Get
            Return Me._Zusatz2
        End Get
        Set(ByVal value As String)
            Me._Zusatz2 = value
        End Set
    End Property
    Property Strasse() As String
        Get
            Return Me._Strasse
        End Get
        Set(ByVal value As String)
            Me._Strasse = value
        End Set
    End Property
    Property Plz() As String
        Get
            Return Me._Plz
        End Get
        Set(ByVal value As String)
            Me._Plz = value
        End Set
    End Property
    Property Ort() As String
        Get
            Return Me._Ort
        End Get
        Set(ByVal value As String)
            Me._Ort = value
        End Set
    End Property
    Property Land() As String
        Get
            Return Me._Land
        End Get
        Set(ByVal value As String)
            Me._Land = value
        End Set
    End Property
    Property Telefon() As String
        Get
            Return Me._Telefon
        End Get
        Set(ByVal value As String)
            Me._Telefon = value
        End Set
    End Property
    Property Telefax() As String
        Get
            Return Me._Telefax
        End Get
        Set(ByVal value As String)
            Me._Telefax = value
        End Set
    End Property
    Property EMail() As String
        Get
            Return Me._EMail
        End Get
        Set(ByVal value As String)
            Me._EMail = value
        End Set
    End Property
    Property Internet() As String
        Get
            Return Me._Internet
        End Get
        Set(ByVal value As String)
            Me._Internet = value
        End Set
    End Property
    Property Branche() As String
        Get
            Return Me._Branche
        End Get
        Set(ByVal value As String)
            Me._Branche = value
        End Set
    End Property
    Property ExterneKDNummer() As String
        Get
            Return Me._ExtKdNummer
        End Get
        Set(ByVal value As String)
            Me._ExtKdNummer = value
        End Set
    End Property
    Property Kontaktwoche() As String
        Get
            Return Me._Kontaktwoche
        End Get
        Set(ByVal value As String)
            Me._Kontaktwoche = value
        End Set
    End Property
    Property KundenID() As Long
        Get
            Return Me._KundenId
        End Get
        Set(ByVal value As Long)
            Me._KundenId = value
        End Set
    End Property
    Property cKundenSql() As String
        Get
            Return Me._cSqlKunden
        End Get
        Set(ByVal value As String)
            Me._cSqlKunden = value
        End Set
    End Property
    Property cKundenDataMember() As String
        Get
            Return Me._cKundenDataMember
        End Get
        Set(ByVal value As String)
            Me._cKundenDataMember = value
        End Set
    End Property
    Property FrmKundenAktiv() As Boolean
        Get
            Return Me._FrmKundenAktiv
        End Get
        Set(ByVal value As Boolean)
            Me._FrmKundenAktiv = value
        End Set
    End Property
    Property lNeuerKunde() As Boolean
        Get
            Return Me._lNeuerKunde
        End Get
        Set(ByVal value As Boolean)
            Me._lNeuerKunde = value
        End Set
    End Property
    Property lKundeAendern() As Boolean
        Get
            Return Me._lKundeAendern
        End Get
        Set(ByVal value As Boolean)
            Me._lKundeAendern = value
        End Set
    End Property
    Property da_KdStamm()
        Get
            Return Me._da_KdStamm
        End Get
        Set(ByVal value)
            Me._da_KdStamm = value
        End Set
    End Property
    Property dt_KdStamm()
        Get
            Return Me._dt_KdStamm
        End Get
        Set(ByVal value)
            Me._dt_KdStamm = value
        End Set
    End Property
    Property bs_KdStamm()
        Get
            Return Me._bs_KdStamm
        End Get
        Set(ByVal value)
            Me._bs_KdStamm = value
        End Set
    End Property
    Property dv_KdStamm()
        Get
            Return Me._dv_KdStamm
        End Get
        Set(ByVal value)
            Me._dv_KdStamm = value
        End Set
    End Property

    ReadOnly Property AdressenOLEDBPfad() As String
        Get
            ' The trailing semicolon lets callers append the password option directly. With
            ' _StartPfad "C:\App" the result is "Provider=Microsoft.Jet.OLEDB.4.0;Data
            ' Source=C:\App\Adressen.mdb;".
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _StartPfad & "\Adressen.mdb;"
        End Get
    End Property
    ReadOnly Property ConnStr() As String
        Get
            Return _ConnStr
        End Get
    End Property
    Sub OeffneKundenDatenbank(ByVal cSql As String, ByVal cDataMember As String)
        Try
            ' A new adapter and table replace the previous ones on each call, so the SQL may
            ' select a different set of customers each time.
            Kundenstamm.da_KdStamm = New OleDb.OleDbDataAdapter(cSql, Me.conn)
            ' AddWithKey makes Fill copy the primary key into the table, which the command builder
            ' needs to generate UPDATE and DELETE statements.
            Kundenstamm.da_KdStamm.MissingSchemaAction = MissingSchemaAction.AddWithKey
            ' The builder is not used again locally; creating it on the adapter is enough for the
            ' adapter's Update to get INSERT, UPDATE and DELETE commands derived from the SELECT.
            Dim kundenCMD As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(da_KdStamm)
            Kundenstamm.dt_KdStamm = New DataTable(cDataMember)
            Kundenstamm.conn.Open()
            da_KdStamm.Fill(dt_KdStamm)
            Kundenstamm.conn.Close()
            ' Kept inside the new list, as .NET does on a reload; Mono's CurrencyManager throws instead.
            bs_KdStamm.Position = Math.Min(bs_KdStamm.Position, dt_KdStamm.Rows.Count - 1)
            ' Rebinding after the clamp keeps the current record in range. For example, position 5
            ' with a new 3-row table becomes Min(5, 2) = 2, and an empty table gives -1.
            bs_KdStamm.DataSource = dt_KdStamm
            ' A fresh view is made for each load, so a view obtained earlier still points at the
            ' old table.
            Kundenstamm.dv_KdStamm = New DataView(Kundenstamm.dt_KdStamm)
        Catch ex As Exception
            ' Closing here covers a failure after Open, so the shared connection is not left open
            ' for the next call.
            Kundenstamm.conn.Close()
            '                   Öffnen eines Providers fehlgeschlagen
            If Err.Number = 5 Then
                MsgBox(ex.Message & Meldung(1, nSprache))
                End
                '                   Andere Meldung
            Else
                MsgBox(ex.Message)
                Exit Sub
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The combos are late-bound Objects, so any control with an Items collection works. On
    ''' success, index i in Cmb1 or Cmb2 is the display text of the field named at index i in
    ''' CmbHidden1 or CmbHidden2. Returns False, after showing the message, if any step fails.
    ''' </summary>
    Public Shared Function LadeKundenFilter(ByVal cSql As String, ByVal cMember As String, ByRef CmbHidden1 As Object, ByRef Cmb1 As Object, ByRef CmbHidden2 As Object, ByRef Cmb2 As Object) As Boolean
        Dim bReturn As Boolean = False
        Dim kundenFilterConn As New OleDb.OleDbConnection
        Dim kundenFilterCmd As New OleDb.OleDbCommand

        Try
            ' Cleared before connecting, so after a failure the boxes stay empty or partly filled.
            Cmb1.Items.Clear()
            Cmb2.Items.Clear()
            CmbHidden1.Items.Clear()
            CmbHidden2.Items.Clear()

            kundenFilterConn.ConnectionString = Kundenstamm.ConnStr & "JET OLEDB:Database Password=DB_PASSWORD"
            kundenFilterCmd.Connection = kundenFilterConn
            kundenFilterCmd.CommandText = cSql
            kundenFilterConn.Open()

            Dim kundenFilterReader As OleDb.OleDbDataReader = kundenFilterCmd.ExecuteReader()
            ' A blank entry at index 0 in all four boxes keeps the visible and hidden lists
            ' aligned and gives a no-field choice.
            Cmb1.Items.Add("")
            Cmb2.Items.Add("")
            CmbHidden1.items.add("")
            CmbHidden2.items.add("")

            While kundenFilterReader.Read
                ' Only rows whose ANZEIGEN field is true are added, and each is added to all four
                ' boxes, which preserves the index alignment.
                If kundenFilterReader.Item("ANZEIGEN") Then
                    CmbHidden1.Items.Add(kundenFilterReader.Item("Feldname"))
                    CmbHidden2.Items.Add(kundenFilterReader.Item("Feldname"))
                    ' nSprache 0 selects the German text column; any other value selects the
                    ' English one.
                    If nSprache = 0 Then
                        Cmb1.Items.Add(kundenFilterReader.Item("Text_de"))
                        Cmb2.Items.Add(kundenFilterReader.Item("Text_de"))
                    Else
                        Cmb1.Items.Add(kundenFilterReader.Item("Text_en"))
                        Cmb2.Items.Add(kundenFilterReader.Item("Text_en"))
                    End If
                End If
            End While

            ' Set only after the loop finishes, so a read error midway still returns False.
            bReturn = True
            kundenFilterReader.Close()
            kundenFilterConn.Close()

        Catch ex As Exception
            kundenFilterConn.Close()
            MsgBox(ex.Message)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Fills a DataGridView-like control with customers that have no tracking record. lAuftrag is
    ''' passed through to KeinKundenVorgang. Returns True only if the whole result set was
    ''' processed.
    ''' </summary>
    Public Shared Function SucheKundenOhneVorgang(ByVal cSql As String, ByRef LstBox As Object, ByVal lAuftrag As Boolean) As Boolean
        Dim bReturn As Boolean = False
        Dim KundenFilterConn As New OleDb.OleDbConnection
        Dim KundenFilterCmd As New OleDb.OleDbCommand
        Dim nItem As Long = 0
        Dim nRow As Long = 0

        Try
            KundenFilterConn.ConnectionString = Kundenstamm.ConnStr & "JET OLEDB:Database Password=DB_PASSWORD"
            KundenFilterCmd.Connection = KundenFilterConn
            KundenFilterCmd.CommandText = cSql
            KundenFilterConn.Open()

            Dim KundenFilterReader As OleDb.OleDbDataReader = KundenFilterCmd.ExecuteReader()

            With LstBox
                ' Hidden while the columns and rows are rebuilt. On an exception it stays hidden
                ' and the method returns False.
                .visible = False
                ' Emptied first, so that a new search does not write over the rows of the last one.
                .Rows.Clear()
                ' Column names are set here because the cells below are addressed by name, not by
                ' index.
                .ColumnCount = 7
                .Columns(0).HeaderText = "Firma"
                .Columns(0).Name = "Firma"
                .Columns(1).HeaderText = "Zusatz 1"
                .Columns(1).Name = "Zusatz_1"
                .Columns(2).HeaderText = "Strasse"
                .Columns(2).Name = "Strasse"
                .Columns(3).HeaderText = "PLZ"
                .Columns(3).Name = "Plz"
                .Columns(4).HeaderText = "Ort"
                .Columns(4).Name = "Ort"
                .Columns(5).HeaderText = "Land"
                .Columns(5).Name = "Land"
                .Columns(6).HeaderText = "ID"
                .Columns(6).Name = "ID"

            End With

            'Ohne Vorgang
            While KundenFilterReader.Read
                ' Rows flagged AUSBLENDEN are skipped before the per-customer lookup, so they cost
                ' no extra query.
                If Not KundenFilterReader.Item("AUSBLENDEN") Then
                    ' Runs one query on a separate connection for each remaining customer while
                    ' this reader stays open. An error in it reaches the Catch below and ends the
                    ' whole listing.
                    If KeinKundenVorgang(KundenFilterReader.Item("ID").ToString, lAuftrag) Then
                        LstBox.Rows.Add()
                        ' nRow counts the rows added in this call; the grid was emptied above.
                        ' ToString gives "" for a null field.
                        LstBox.Rows(nRow).Cells("Firma").Value = RTrim(KundenFilterReader.Item("FIRMA").ToString)
                        LstBox.Rows(nRow).Cells("Zusatz_1").Value = RTrim(KundenFilterReader.Item("Zusatz_1").ToString)
                        LstBox.Rows(nRow).Cells("Strasse").Value = RTrim(KundenFilterReader.Item("Strasse").ToString)
                        LstBox.Rows(nRow).Cells("Plz").Value = RTrim(KundenFilterReader.Item("PLZ").ToString)
                        LstBox.Rows(nRow).Cells("ORT").Value = RTrim(KundenFilterReader.Item("ORT").ToString)
                        LstBox.Rows(nRow).Cells("LAND").Value = RTrim(KundenFilterReader.Item("LAND").ToString)
                        LstBox.Rows(nRow).Cells("ID").Value = RTrim(KundenFilterReader.Item("ID"))
                        nRow = nRow + 1
                        LstBox.update()
                    End If
                End If
            End While
            ' Reached only after every row has been read, so the grid is shown complete.
            LstBox.visible = True
            bReturn = True
            KundenFilterConn.Close()
        Catch ex As Exception
            KundenFilterConn.Close()
            MsgBox(ex.Message)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Returns True when no VERFOLGKOPF row has KDID equal to the given id. Any matching row,
    ''' whatever its AUFNR or ANGNR, makes the result False.
    ''' </summary>
    Private Shared Function KeinKundenVorgang(ByVal cKundenId As String, ByVal lAuftrag As Boolean) As Boolean
        Dim bReturn As Boolean
        Dim SucheVorgangConn As New OleDb.OleDbConnection
        Dim SucheVorgangCmd As New OleDb.OleDbCommand

        Try
            ' Preset to True so that an empty result set means no tracking record.
            bReturn = True
            SucheVorgangConn.ConnectionString = Verfolg.ConnStr & "JET OLEDB:Database Password=DB_PASSWORD"
            SucheVorgangCmd.Connection = SucheVorgangConn
            ' Convert.ToInt32 puts a plain integer into the SQL. For "17" the query ends "WHERE
            ' KDID=17". An empty or non-numeric string, or a value beyond Int32, throws instead.
            SucheVorgangCmd.CommandText = "SELECT KDID,AUFNR,ANGNR FROM VERFOLGKOPF WHERE KDID=" & Convert.ToInt32(cKundenId)
            SucheVorgangConn.Open()

            Dim SucheVorgangReader As OleDb.OleDbDataReader = SucheVorgangCmd.ExecuteReader()

            ' Reading any row is enough; the loop just sets False once per row.
            While SucheVorgangReader.Read
                bReturn = False
            End While
            SucheVorgangConn.Close()
        Catch ex As Exception
            ' A failure does not count as no tracked order: it goes to the caller, which shows it.
            SucheVorgangConn.Close()
            Throw
        End Try
        Return bReturn
    End Function

End Class
