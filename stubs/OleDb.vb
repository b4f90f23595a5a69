' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which is a Windows host that is not on
' this machine; Mono's own OleDb classes throw. These classes keep the names and the members the
' program calls and hand the work on to Mono.Data.Sqlite, on the SQLite file that "Data Source"
' of the Jet connection string names. The Provider and password keys are accepted and not checked.
' Jet SQL that SQLite lacks (ISNULL(x), YEAR(x)) is rewritten, and columns selected twice under
' one name are named "Table.Column", as Jet names them.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As New SqliteConnection()
        Private _ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String
            Get
                Return _ConnectionString
            End Get
            Set(ByVal value As String)
                _ConnectionString = value
                Dim jet As New DbConnectionStringBuilder() With {.ConnectionString = value}
                ' A missing file is an error on Open, as with Jet; no empty database is made.
                Sqlite.ConnectionString = "Data Source=" & CStr(jet("Data Source")).Replace("\"c, "/"c) & ";FailIfMissing=True"
            End Set
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Friend Shared Function JetSql(ByVal sql As String) As String
            sql = Regex.Replace(sql, "\bISNULL\s*\(([^()]*)\)", "($1 IS NULL)", RegexOptions.IgnoreCase)
            Return Regex.Replace(sql, "\bYEAR\s*\(([^()]*)\)", "CAST(strftime('%Y', $1) AS INTEGER)", RegexOptions.IgnoreCase)
        End Function
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String

        Public Function ExecuteReader() As OleDbDataReader
            Dim cmd As New SqliteCommand(OleDbConnection.JetSql(CommandText), Connection.Sqlite)
            Return New OleDbDataReader(cmd.ExecuteReader())
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly _Reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            _Reader = reader
        End Sub

        Public Function Read() As Boolean
            Return _Reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return _Reader(name)
            End Get
        End Property

        Public Sub Close()
            _Reader.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Sqlite As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Sqlite = New SqliteDataAdapter(OleDbConnection.JetSql(selectCommandText), selectConnection.Sqlite)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Me.New(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Property MissingSchemaAction As MissingSchemaAction
            Get
                Return Sqlite.MissingSchemaAction
            End Get
            Set(ByVal value As MissingSchemaAction)
                ' As with Jet, a join of several tables gets no primary key: its rows may repeat the
                ' key of one of its tables.
                If value = MissingSchemaAction.AddWithKey AndAlso Regex.IsMatch(Sqlite.SelectCommand.CommandText, "\sFROM\s+\w+\s*,", RegexOptions.IgnoreCase) Then
                    value = MissingSchemaAction.Add
                End If
                Sqlite.MissingSchemaAction = value
            End Set
        End Property

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Fill = Sqlite.Fill(dataTable)
            NameDuplicates(dataTable)
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Fill = Sqlite.Fill(dataSet, srcTable)
            NameDuplicates(dataSet.Tables(srcTable))
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Sqlite.Update(dataTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Sqlite.Update(dataSet, srcTable)
        End Function

        ''' <summary>
        ''' Gives a column that the select list names twice (as VERFOLGKOPF.KDID and KUNDENSTAMM.KDID)
        ''' the name written there, in place of the "KDID", "KDID1" that Fill makes.
        ''' </summary>
        Private Sub NameDuplicates(ByVal table As DataTable)
            Dim list As Match = Regex.Match(Sqlite.SelectCommand.CommandText, "^\s*SELECT\s+(DISTINCT\s+)?(.*?)\s+FROM\s", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim fields As String() = list.Groups(2).Value.Split(","c)
            If fields.Length <> table.Columns.Count Then Exit Sub
            For i As Integer = 0 To fields.Length - 1
                Dim field As String = fields(i).Trim()
                Dim name As String = field.Substring(field.IndexOf("."c) + 1)
                If Array.FindAll(fields, Function(f) f.Trim().EndsWith("." & name, StringComparison.OrdinalIgnoreCase)).Length > 1 Then
                    table.Columns(i).ColumnName = field
                End If
            Next
        End Sub
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly _Sqlite As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            _Sqlite = New SqliteCommandBuilder(adapter.Sqlite)
        End Sub
    End Class

End Namespace
