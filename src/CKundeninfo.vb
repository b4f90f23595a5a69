' Loads query results from the OLE DB (Jet) database into a DataTable that is exposed through a
' long-lived BindingSource and a fresh DataView. The constructor builds its own connection string.
' OeffneKundeninfo works entirely through the shared KdInfo instance, so it fills KdInfo's fields
' rather than those of the object it is called on.
Imports System.Data.OleDb
Public Class CKundeninfo

    Private _ConnStr
    Private conn As OleDbConnection
    Private _Kategorie As String = Nothing
    Private _Erstellt_Von As String = Nothing
    Private _Erstellt_Am As String = Nothing
    Private _Geaendert_Von As String = Nothing
    Private _Geändert_Am As String = Nothing
    Private _InfoText As String = Nothing
    Private _KdId As String = Nothing
    Private _AdGeaendert As String = Nothing
    Private _InfoId As String = Nothing
    Private _Id As String = Nothing
    Private _da_KdInfo As OleDbDataAdapter = Nothing
    Private _dt_KdInfo As DataTable = Nothing
    ''' <summary>
    ''' Kept for the object's whole life; reloads change only its DataSource and Position.
    ''' </summary>
    Private _bs_KdInfo As New BindingSource
    Private _dv_KdInfo As DataView = Nothing
    Private _cSqlKdInfo As String = Nothing
    Private _cKdInfoDataMember As String = Nothing

    Public ReadOnly Property ConnStr As String
        Get
            Return _ConnStr
        End Get
    End Property

    Public Property da_KdInfo
        Get
            Return _da_KdInfo
        End Get
        Set(ByVal value)
            _da_KdInfo = value
        End Set
    End Property
    Public Property dt_KdInfo
        Get
            Return _dt_KdInfo
        End Get
        Set(ByVal value)
            _dt_KdInfo = value
        End Set
    End Property
    Public Property bs_KdInfo
        Get
            Return _bs_KdInfo
        End Get
        Set(ByVal value)
            _bs_KdInfo = value
        End Set
    End Property
    Public Property dv_KdInfo
        Get
            Return _dv_KdInfo
        End Get
        Set(ByVal value)
            _dv_KdInfo = value
        End Set
    End Property
    Public Property cKdInfoDataMember As String
        Get
            Return _cKdInfoDataMember
        End Get
        Set(ByVal value As String)
            _cKdInfoDataMember = value
        End Set
    End Property
    Public Sub OeffneKundeninfo(ByVal cSql As String, ByVal cDataMember As String)
        Try
            ' Each call creates a new adapter with MissingSchemaAction.AddWithKey and a command
            ' builder. The key schema lets the builder generate update and delete commands later.
            KdInfo.da_KdInfo = New OleDbDataAdapter(cSql, KdInfo.conn)
            KdInfo.da_KdInfo.MissingSchemaAction = MissingSchemaAction.AddWithKey
            Dim cmdb As New OleDbCommandBuilder(KdInfo.da_KdInfo)

            KdInfo.dt_KdInfo = New DataTable(cDataMember)

            ' The connection is open only for the Fill and is closed again in both the success and
            ' the error paths.
            KdInfo.conn.Open()
            KdInfo.da_KdInfo.Fill(KdInfo.dt_KdInfo)
            KdInfo.conn.Close()

            ' Kept inside the new list, as .NET does on a reload; Mono's CurrencyManager throws instead.
            KdInfo.bs_KdInfo.Position = Math.Min(KdInfo.bs_KdInfo.Position, KdInfo.dt_KdInfo.Rows.Count - 1)
            KdInfo.bs_KdInfo.DataSource = KdInfo.dt_KdInfo
            KdInfo.dv_KdInfo = New DataView(KdInfo.dt_KdInfo)
        Catch ex As Exception
            KdInfo.conn.Close()
            ' Error number 5 ends the program after the message. Other errors return silently
            ' after the message box.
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

    Public Sub New()
        _ConnStr = Kundenstamm.AdressenOLEDBPfad
        conn = New OleDbConnection(ConnStr & "JET OLEDB:Database Password=" & "<DB_PASSWORD>")
    End Sub
End Class
