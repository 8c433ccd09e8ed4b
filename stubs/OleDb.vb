' Stand-in for the Access database engine's OLE DB provider (Microsoft.Ace.OLEDB.12.0), which can't be had
' off Windows. For this replacement a catalogue file *.accdb is a SQLite database, read through Mono.Data.Sqlite.
' Only the members that frmmain.vb calls are here.
Namespace Global.System.Data.OleDb
    Public Class OleDbConnectionStringBuilder
        Inherits Common.DbConnectionStringBuilder

        Public Property DataSource As String
            Get
                Return Me("Data Source")
            End Get
            Set(value As String)
                Me("Data Source") = value
            End Set
        End Property

        Public Property Provider As String
            Get
                Return Me("Provider")
            End Get
            Set(value As String)
                Me("Provider") = value
            End Set
        End Property
    End Class

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal ConnectionString As String)
            Dim oleBuilder As New OleDbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            ' Like the real provider, opening a missing file fails instead of making an empty catalogue.
            Sqlite = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = oleBuilder.DataSource, .FailIfMissing = True}.ConnectionString)
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ' OLE DB binds by position, so the name is not used.
        Public Sub AddWithValue(ByVal Name As String, ByVal Value As Object)
            Values.Add(Value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public ReadOnly Parameters As New OleDbParameterCollection
        Private ReadOnly Sql As String
        Private ReadOnly Connection As OleDbConnection

        Public Sub New(ByVal Sql As String, ByVal Connection As OleDbConnection)
            Me.Sql = Sql
            Me.Connection = Connection
        End Sub

        ' Table is a keyword to SQLite, so the column of that name is bracketed; the rest runs as given.
        Private Function SqliteCommand() As SqliteCommand
            Dim cmd As New SqliteCommand(Text.RegularExpressions.Regex.Replace(Sql, "\bTable\b", "[Table]"), Connection.Sqlite)
            For Each Value As Object In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = Value})
            Next
            Return cmd
        End Function

        Public Function ExecuteReader() As IDataReader
            Return SqliteCommand().ExecuteReader()
        End Function

        Public Function ExecuteScalar() As Object
            Return SqliteCommand().ExecuteScalar()
        End Function
    End Class
End Namespace
