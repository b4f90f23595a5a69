' Loads rows from an OLE DB (Jet) database into a DataTable for one screen and also carries plain
' string properties for a single record being edited. The constructor builds the connection string
' from Kundenstamm.AdressenOLEDBPfad. OeffneAnsprechpartner runs a query through APartner.conn and
' replaces the adapter, table and DataView on each call. The same BindingSource object is kept
' throughout, and only its DataSource is swapped.
Imports System.Data.OleDb
Public Class CAnsprechpartner

    Private _ConnStr
    Private conn As OleDbConnection
    Public Property Anrede As String
    Public Property Vorname As String
    Public Property Name As String
    Public Property Abteilung As String
    Public Property Verantwortlich As String
    Public Property Briefanrede As String
    Public Property LetzterKontakt As String
    Public Property Telefon As String
    Public Property Telefax As String
    Public Property EMail As String
    Public Property Bemerkung As String
    Private _AnsId As String
    Public Property AnsId As Long
        Set(ByVal value As Long)
            _AnsId = value
        End Set
        Get
            Return _AnsId
        End Get
    End Property
    Public Property lNeuerAnsp As Boolean
    Public Property lAendernAnsp As Boolean
    Private _KundenId As Long
    Public Property KundenId As Long
        Set(ByVal value As Long)
            _KundenId = value
        End Set
        Get
            Return _KundenId
        End Get
    End Property
    Private _Kontaktwoche As String
    Private _da_Ansprechpartner As OleDbDataAdapter
    Private _dt_Ansprechpartner As DataTable
    Public Property cAnsprechpartnerDataMember As String
    ''' <summary>
    ''' Created once with the object, so controls bound to this BindingSource stay bound when a
    ''' later reload swaps its DataSource.
    ''' </summary>
    Private _bs_Ansprechpartner As New BindingSource
    Private _dv_Ansprechpartner As DataView
    Private _cSqlAnsprechpartner As String
    Public Sub OeffneAnsprechpartner(ByVal cSql As String, ByVal cDataMember As String)
        Try
            da_Ansprechpartner = New OleDbDataAdapter(cSql, APartner.conn)
            ' AddWithKey makes Fill copy the primary key into the table, so rows can be found by
            ' key and the command builder can produce update and delete statements.
            da_Ansprechpartner.MissingSchemaAction = MissingSchemaAction.AddWithKey
            ' The builder attaches itself to the adapter, so a later Update on da_Ansprechpartner
            ' generates its SQL even though this local is never read again.
            Dim cmdb As New OleDbCommandBuilder(da_Ansprechpartner)

            dt_Ansprechpartner = New DataTable(cDataMember)

            APartner.conn.Open()
            da_Ansprechpartner.Fill(dt_Ansprechpartner)
            APartner.conn.Close()

            ' Kept inside the new list, as .NET does on a reload; Mono's CurrencyManager throws instead.
            bs_Ansprechpartner.Position = Math.Min(bs_Ansprechpartner.Position, dt_Ansprechpartner.Rows.Count - 1)
            ' The position is clamped before the new table is bound. For example, position 7 with
            ' 3 fetched rows becomes 2, and an empty result gives -1.
            bs_Ansprechpartner.DataSource = dt_Ansprechpartner
            ' The view is built over the newly filled table, so views obtained before this call
            ' still show the old table.
            APartner.dv_Ansprechpartner = New DataView(APartner.dt_Ansprechpartner)
        Catch ex As Exception
            APartner.conn.Close()
            ' Error 5 appends Meldung(0, nSprache) to the message and End stops the whole program.
            ' Any other error shows the text and returns, leaving whatever was assigned before the
            ' failure.
            Select Case Err.Number
                Case 5
                    MsgBox(ex.Message & Meldung(0, nSprache))
                    End
                Case Else
                    MsgBox(ex.Message)
                    Exit Sub
            End Select
        End Try
    End Sub

    Public Property da_Ansprechpartner
        Get
            Return _da_Ansprechpartner
        End Get
        Set(ByVal value)
            _da_Ansprechpartner = value
        End Set
    End Property

    Public Property dt_Ansprechpartner
        Get
            Return _dt_Ansprechpartner
        End Get
        Set(ByVal value)
            _dt_Ansprechpartner = value
        End Set
    End Property

    Public Property bs_Ansprechpartner
        Get
            Return _bs_Ansprechpartner
        End Get
        Set(ByVal value)
            _bs_Ansprechpartner = value
        End Set
    End Property

    Public Property dv_Ansprechpartner
        Get
            Return _dv_Ansprechpartner
        End Get
        Set(ByVal value)
            _dv_Ansprechpartner = value
        End Set
    End Property

    Public ReadOnly Property ConnStr As String
        Get
            Return _ConnStr
        End Get
    End Property

    Public Sub New()
        _ConnStr = Kundenstamm.AdressenOLEDBPfad
        ' The password clause is appended directly, so the path string must already end with a
        ' separator.
        conn = New OleDbConnection(ConnStr & "JET OLEDB:Database Password=" & "<DB_PASSWORD>")
    End Sub
End Class
