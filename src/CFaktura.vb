' Loads two independent sets of rows from the Jet database Adressen.mdb, order headers and product
' search. Each set goes into an adapter, a DataTable, a BindingSource and a DataView, all exposed
' through Object-typed properties. OeffneAuftragsDatenbank and OeffneProduktDatenbank build these
' objects on the instance held in Verfolg, not on Me, so callers read the results there. Each set
' has its own connection, and both connections are built in field initializers from the folder in
' _StartPfad. The shared LadeWarengruppen fills two parallel combo lists directly from a reader,
' and four Boolean flags only store form and edit state for callers.
Imports System.Data.OleDb

Public Class CFaktura

    Private _da_AufKopf As OleDbDataAdapter = Nothing
    Private _dt_AufKopf As DataTable = Nothing
    ''' <summary>
    ''' Created with the instance, unlike the adapter, table and view, so the open method can set
    ''' its DataSource without creating it first; replacing it through bs_AufKopf leaves any
    ''' bindings on the old object behind.
    ''' </summary>
    Private _bs_AufKopf As New BindingSource
    Private _dv_AufKopf As DataView = Nothing

    Private _cSqlAufKopf As String = Nothing
    Private _cAufKopfDataMember As String = Nothing

    Private _da_ProdSuche As OleDbDataAdapter = Nothing
    Private _dt_ProdSuche As DataTable = Nothing
    Private _bs_ProdSuche As New BindingSource
    Private _dv_ProdSuche As DataView = Nothing

    Private _cSqlProdSuche As String = Nothing
    Private _cProdSucheDataMember As String = Nothing

    ''' <summary>
    ''' These flags are only stored and returned by their properties; nothing in this class reads
    ''' them.
    ''' </summary>
    Private _FrmAufKopfAktiv As Boolean = False
    Private _FrmProduktSucheAktiv As Boolean = False

    Private _lNeuerAufKopf As Boolean = False
    Private _lAufKopfAendern As Boolean = False

    Private _AuftragPfad = _StartPfad
    ''' <summary>
    ''' Initialized after _AuftragPfad, so AuftragOLEDBPfad already sees the folder; the string has
    ''' no password segment and is captured once per instance.
    ''' </summary>
    Public _ConnStr = AuftragOLEDBPfad

    Private conn As New OleDbConnection(AuftragOLEDBPfad & "JET OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
    ''' <summary>
    ''' ConnStr returns _ConnStr, so this field must stay declared after _ConnStr, or the string
    ''' would hold only the password segment; both connections point at the same file but open and
    ''' close independently.
    ''' </summary>
    Private ProdSucheConn As New OleDbConnection(ConnStr & "JET OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")

#Region "Klasseneigenschaften"

    Public Property FrmProduktSucheAktiv() As Boolean
        Get
            Return _FrmProduktSucheAktiv
        End Get
        Set(ByVal value As Boolean)
            _FrmProduktSucheAktiv = value
        End Set
    End Property

    Public Property FrmAufKopfAktiv() As Boolean
        Get
            Return _FrmAufKopfAktiv
        End Get
        Set(ByVal value As Boolean)
            _FrmAufKopfAktiv = value
        End Set
    End Property

    Public Property lNeuerAufKopf() As Boolean
        Get
            Return _lNeuerAufKopf
        End Get
        Set(ByVal value As Boolean)
            _lNeuerAufKopf = value
        End Set
    End Property

    Public Property lAufKopfAendern() As Boolean
        Get
            Return _lAufKopfAendern
        End Get
        Set(ByVal value As Boolean)
            _lAufKopfAendern = value
        End Set
    End Property

    ''' <summary>
    ''' Object-typed, so assigning anything other than an OleDbDataAdapter compiles but fails with a
    ''' cast error when the setter stores it in the typed field.
    ''' </summary>
    Public Property da_AufKopf() As Object
        Get
            Return _da_AufKopf
        End Get
        Set(ByVal value As Object)
            _da_AufKopf = value
        End Set
    End Property

    Public Property dt_AufKopf() As Object
        Get
            Return _dt_AufKopf
        End Get
        Set(ByVal value As Object)
            _dt_AufKopf = value
        End Set
    End Property

    Public Property bs_AufKopf() As Object
        Get
            Return _bs_AufKopf
        End Get
        Set(ByVal value As Object)
            _bs_AufKopf = value
        End Set
    End Property

    Public Property dv_AufKopf() As Object
        Get
            Return _dv_AufKopf
        End Get
        Set(ByVal value As Object)
            _dv_AufKopf = value
        End Set
    End Property

    Public ReadOnly Property AuftragOLEDBPfad() As String
        Get
            ' The trailing semicolon lets the password segment be appended directly. For example,
            ' a folder of C:\App gives "...Data Source=C:\App\Adressen.mdb;".
            Return "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & _AuftragPfad & "\Adressen.mdb;"
        End Get
    End Property

    Public ReadOnly Property ConnStr() As String
        Get
            Return _ConnStr
        End Get
    End Property

    ''' <summary>
    ''' The SQL text and table name are only stored here; OeffneAuftragsDatenbank takes its own
    ''' arguments instead of reading them.
    ''' </summary>
    Public Property cSqlAufKopf() As String
        Get
            Return _cSqlAufKopf
        End Get
        Set(ByVal value As String)
            _cSqlAufKopf = value
        End Set
    End Property

    Public Property cAufKopfDataMember() As String
        Get
            Return _cAufKopfDataMember
        End Get
        Set(ByVal value As String)
            _cAufKopfDataMember = value
        End Set
    End Property

#End Region

#Region "Klassenfunktionen"

    ''' <summary>
    ''' Diese Funktion stellt die Verbindnung zwischen der Datenbank
    ''' Adressen und dem Programm her und speichert den zugehörigen
    ''' Data- Adapter, dessen Inhalt in einer Datatable und die zugehörige
    ''' Dataview ab.
    ''' </summary>
    Public Sub OeffneAuftragsDatenbank(ByVal cSql As String, ByVal cDataMember As String)


        Try

            'neuen In- Speicher der Klasse mit Inhalt aufbauen
            Verfolg.da_AufKopf = New OleDbDataAdapter(cSql, conn)

            ' AddWithKey makes Fill also load the primary key, which the command builder needs to
            ' generate UPDATE and DELETE commands when changes are written back.
            Verfolg.da_AufKopf.MissingSchemaAction = MissingSchemaAction.AddWithKey

            'CommandBuilder erzeugen, ist in der Dokumentation einfach gut beschrieben !

            Dim Builder As New OleDbCommandBuilder(Verfolg.da_AufKopf)

            Verfolg.dt_AufKopf = New DataTable(cDataMember)

            ' Zuerst den Speicher Datatable mit dem Inhalt des DataAdapters füllen
            Verfolg.conn.Open()
            ' Fill leaves the connection in the state it found it, so the explicit Open and Close
            ' keep it open only for this read.
            Verfolg.da_AufKopf.Fill(Verfolg.dt_AufKopf)
            Verfolg.conn.Close()

            'Suchen in der Datatable
            Verfolg.bs_AufKopf.DataSource = _dt_AufKopf
            ' The view wraps the same table as the binding source, so edits made through either
            ' show up in the other.
            Verfolg.dv_AufKopf = New DataView(Verfolg.dt_AufKopf)


        Catch ex As Exception

            ' Closing again is harmless if the failure came before Open or after Close.
            Verfolg.conn.Close()
            ' Error number 5 ends the whole program with End after the message plus text from
            ' Meldung(0, nSprache). Any other error shows only the message and returns, leaving
            ' da_AufKopf and dt_AufKopf on Verfolg newly created but possibly empty, for example
            ' when Fill fails on a wrong table name.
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

    ''' <summary>
    ''' Fills Cmb with group names and CmbHidden with the WG codes at the same indexes. Returns
    ''' CmbHidden, or Nothing if anything failed, after showing the error.
    ''' </summary>
    Public Shared Function LadeWarengruppen(ByVal cSql As String, ByVal cMember As String, _
                                           ByVal CmbHidden As Object, ByRef Cmb As Object) As Object

        ' Stays Nothing unless every row was read, which is how callers tell failure from success.
        Dim BackVal = Nothing

        Dim Cmd As OleDbCommand

        Dim conn As New OleDbConnection
        Cmd = New OleDbCommand()

        Try
            ' Cmb and CmbHidden are late-bound, so any object whose Items collection offers Clear
            ' and Add works; a wrong type raises an error caught below.
            Cmb.Items.Clear()
            CmbHidden.Items.clear

            ' The password segment follows the semicolon that ends ConnStr.
            conn.ConnectionString = Verfolg.ConnStr & "JET OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER"
            Cmd.Connection = conn
            Cmd.CommandText = cSql

            conn.Open()

            Dim Reader As OleDbDataReader
            Reader = Cmd.ExecuteReader

            ' The blank first entry in both lists keeps them aligned: index 0 means no group, and
            ' the first shown group sits at index 1 in both lists, with its WG code at
            ' CmbHidden.Items(1).
            Cmb.Items.Add("")
            CmbHidden.items.add("")

            Do While Reader.Read

                ' Hidden rows are skipped in both lists together, so alignment holds; a null
                ' ANZEIGEN cannot be converted and ends the load through the Catch.
                If CBool(Reader("ANZEIGEN")) Then
                    CmbHidden.Items.Add(Reader("WG"))

                    ' An nSprache of 0 selects the German text, and every other value selects the
                    ' English one.
                    If nSprache = 0 Then
                        Cmb.Items.Add(Reader("Text_de"))
                    Else
                        Cmb.Items.add(Reader("Text_en"))
                    End If

                End If

            Loop

            ' Returns the very object passed in, now filled.
            BackVal = CmbHidden

            conn.Close()


        Catch ex As Exception
            ' The lists may be left partly filled here, while the function still returns Nothing.
            conn.Close()
            MsgBox(ex.Message)
        End Try

        Return BackVal


    End Function

    ''' <summary>
    ''' The product search set mirrors the order header properties, each Object-typed and backed by
    ''' a typed field.
    ''' </summary>
    Public Property da_ProdSuche() As Object
        Get
            Return _da_ProdSuche
        End Get
        Set(ByVal value As Object)
            _da_ProdSuche = value
        End Set
    End Property

    Public Property dt_ProdSuche() As Object
        Get
            Return _dt_ProdSuche
        End Get
        Set(ByVal value As Object)
            _dt_ProdSuche = value
        End Set
    End Property

    Public Property bs_ProdSuche() As Object
        Get
            Return _bs_ProdSuche
        End Get
        Set(ByVal value As Object)
            _bs_ProdSuche = value
        End Set
    End Property

    Public Property dv_ProdSuche() As Object
        Get
            Return _dv_ProdSuche
        End Get
        Set(ByVal value As Object)
            _dv_ProdSuche = value
        End Set
    End Property

    ''' <summary>
    ''' Only stored here; OeffneProduktDatenbank takes its own arguments rather than reading this
    ''' value.
    ''' </summary>
    Public Property cSqlProdSuche() As String
        Get
            Return _cSqlProdSuche
        End Get
        Set(ByVal value As String)
            _cSqlProdSuche = value
        End Set
    End Property

    Public Property cProdSucheDataMember() As String
        Get
            Return _cProdSucheDataMember
        End Get
        Set(ByVal value As String)
            _cProdSucheDataMember = value
        End Set
    End Property

    ''' <summary>
    ''' Same steps as OeffneAuftragsDatenbank, but for the product search set, with every member,
    ''' including the binding source, taken from Verfolg.
    ''' </summary>
    Public Sub OeffneProduktDatenbank(ByVal cSql As String, ByVal cDataMember As String)

        Try

            'neuen In- Speicher der Klasse mit Inhalt aufbauen
            Verfolg.da_ProdSuche = New OleDbDataAdapter(cSql, Verfolg.ProdSucheConn)

            Verfolg.da_ProdSuche.MissingSchemaAction = MissingSchemaAction.AddWithKey

            'CommandBuilder erzeugen, ist in der Dokumentation einfach gut beschrieben !

            Dim Builder As New OleDbCommandBuilder(Verfolg.da_ProdSuche)

            Verfolg.dt_ProdSuche = New DataTable(cDataMember)

            ' Zuerst den Speicher Datatable mit dem Inhalt des DataAdapters füllen
            Verfolg.ProdSucheConn.Open()
            ' The connection is open only around Fill and is independent of the order header
            ' connection.
            Verfolg.da_ProdSuche.Fill(Verfolg.dt_ProdSuche)
            Verfolg.ProdSucheConn.Close()

            'Suchen in der Datatable
            Verfolg.bs_ProdSuche.DataSource = Verfolg.dt_ProdSuche
            Verfolg.dv_ProdSuche = New DataView(Verfolg.dt_ProdSuche)


        Catch ex As Exception

            Verfolg.ProdSucheConn.Close()
            ' Same handling as for order headers: number 5 ends the program, and other errors show
            ' the message and return with the product objects partly rebuilt.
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
#End Region


End Class
