' Stand-in for System.Data.OleDb and the Access engine behind it, for machines without them (Mono
' has no OleDb provider). Each database is an SQLite file and Mono.Data.Sqlite does the work. A
' connection string without '=' is the database's path; a keyed one gives it as Data Source. A
' folder's database is the file BDLocal.db inside it. Only the members the project calls are here.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace OleDb

    ''' <summary>
    ''' Has no Dispose and implements no interfaces, unlike OleDbConnection, which is a DbConnection
    ''' and IDisposable.
    ''' </summary>
    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection
        Public ReadOnly Property ConnectionString As String
        Public ReadOnly Property DataSource As String

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
            DataSource = connectionString
            ' The real OleDbConnection rejects a connection string without '=' with an
            ' ArgumentException instead of taking it as a path.
            If connectionString.Contains("=") Then DataSource = New DbConnectionStringBuilder With {.ConnectionString = connectionString}("Data Source")
            If IO.Directory.Exists(DataSource) Then DataSource = IO.Path.Combine(DataSource, "BDLocal.db")
            Sqlite = New SqliteConnection("Data Source=" & DataSource)
        End Sub

        Public ReadOnly Property Database As String
            Get
                Return IO.Path.GetFileNameWithoutExtension(DataSource)
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Sqlite As SqliteCommand
        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal conexion As OleDbConnection)
            Sqlite = New SqliteCommand(sql, conexion.Sqlite)
            Parameters = New OleDbParameterCollection(Sqlite)
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Sqlite.ExecuteReader)
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Sqlite.ExecuteNonQuery
        End Function

        Public Function ExecuteScalar() As Object
            Return Sqlite.ExecuteScalar
        End Function
    End Class

    ''' <summary>Parameters are positional, as OleDb's '?' marks: the name is not used.</summary>
    Public Class OleDbParameterCollection
        Private ReadOnly orden As SqliteCommand

        Friend Sub New(ByVal orden As SqliteCommand)
            Me.orden = orden
        End Sub

        ''' <summary>
        ''' Returns nothing, unlike OleDbParameterCollection.AddWithValue, which returns the added
        ''' OleDbParameter.
        ''' </summary>
        Public Sub AddWithValue(ByVal nombre As String, ByVal valor As Object)
            orden.Parameters.Add(New SqliteParameter With {.Value = valor})
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly lector As SqliteDataReader

        Friend Sub New(ByVal lector As SqliteDataReader)
            Me.lector = lector
        End Sub

        Public Function Read() As Boolean
            Return lector.Read
        End Function

        Default Public ReadOnly Property Item(ByVal columna As String) As Object
            Get
                Return lector(columna)
            End Get
        End Property

        Public Sub Close()
            lector.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Sqlite As SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal conexion As OleDbConnection)
            Sqlite = New SqliteDataAdapter(New OleDbCommand(sql, conexion).Sqlite)
        End Sub

        Public Function Fill(ByVal tabla As DataTable) As Integer
            Return Sqlite.Fill(tabla)
        End Function

        Public Function Update(ByVal tabla As DataTable) As Integer
            Return Sqlite.Update(tabla)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly constructor As SqliteCommandBuilder

        Public Sub New(ByVal adaptador As OleDbDataAdapter)
            constructor = New SqliteCommandBuilder(adaptador.Sqlite)
        End Sub
    End Class

End Namespace
