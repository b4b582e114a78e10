' Stand-in for System.Data.OleDb, whose every class throws NotImplementedException under Mono.
' The database parts (013, 023, 038) compile this file in through OleDb.props; a type in the
' source wins over the framework's type of the same name, so their code stays as it is. It holds
' only the members that they call and hands the SQL they give, unchanged, to SQLite through Mono's
' Mono.Data.Sqlite. The connection strings name a Jet file or a SQL Server and are kept, not
' read: the database is the SQLite file that the setting NORTHWIND_DB names, else Northwind.db
' beside the program, made from Northwind.sql when it does not exist yet.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, Sqlite.State)
            End Get
        End Property

        Public Sub Open()
            Dim file = Environment.GetEnvironmentVariable("NORTHWIND_DB")
            If String.IsNullOrEmpty(file) Then file = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Northwind.db")
            Dim made = Not IO.File.Exists(file)
            Sqlite = New SqliteConnection("Data Source=" & file)
            Sqlite.Open()
            If made Then
                Using script = Sqlite.CreateCommand()
                    script.CommandText = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Northwind.sql"))
                    script.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand With {.Connection = Me}
        End Function
    End Class

    Public Class OleDbCommand

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteReader() As OleDbDataReader
            Dim command = Connection.Sqlite.CreateCommand()
            command.CommandText = CommandText
            Return New OleDbDataReader(command.ExecuteReader())
        End Function
    End Class

    ''' <summary>
    ''' The parameters of the adapters' INSERT, UPDATE and DELETE commands, which the parts build
    ''' but never run, as they call no Update.
    ''' </summary>
    Public Class OleDbParameter
        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)
    End Class

    Public Enum OleDbType
        SmallInt = 2
        [Integer] = 3
        [Currency] = 6
        [Boolean] = 11
        WChar = 130
        VarWChar = 202
    End Enum

    Public Class OleDbDataAdapter
        Inherits DataAdapter

        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand

        ''' <summary>Fills the data set through its table mappings, opening the connection for the while if it is closed.</summary>
        Public Overrides Function Fill(ByVal dataSet As DataSet) As Integer
            Dim connection = SelectCommand.Connection
            Dim closed = connection.State = ConnectionState.Closed
            If closed Then connection.Open()
            Dim reader = SelectCommand.ExecuteReader()
            Try
                Return Fill(dataSet, "Table", reader.Sqlite, 0, 0)
            Finally
                reader.Close()
                If closed Then connection.Close()
            End Try
        End Function
    End Class

    Public Class OleDbDataReader

        Friend ReadOnly Sqlite As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Sqlite = reader
        End Sub

        Public Function Read() As Boolean
            Return Sqlite.Read()
        End Function

        Public Function GetInt32(ByVal ordinal As Integer) As Integer
            Return Sqlite.GetInt32(ordinal)
        End Function

        Public Function GetString(ByVal ordinal As Integer) As String
            Return Sqlite.GetString(ordinal)
        End Function

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

End Namespace
