' Stand-in for the System.Data.OleDb classes that the program calls: the Jet/Access provider cannot be had
' here. Compiled into the program, these classes hand the work to SQLite through Mono.Data.Sqlite. They open
' the file named by Data Source in the program's connection string, run its SQL as written and bind "?"
' parameters by position.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend Inner As New SqliteConnection
        Private conString As String

        Public Property ConnectionString As String
            Get
                Return conString
            End Get
            Set(value As String)
                conString = value
                Dim ole As New DbConnectionStringBuilder With {.ConnectionString = value}
                Dim lite As New DbConnectionStringBuilder
                lite("Data Source") = ole("Data Source")
                lite("Version") = 3
                Inner.ConnectionString = lite.ConnectionString
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly inner As SqliteParameterCollection

        Friend Sub New(parameters As SqliteParameterCollection)
            inner = parameters
        End Sub

        ''' <summary>The name is not passed on: SQLite binds "?" only to unnamed parameters, in order.</summary>
        Public Sub AddWithValue(parameterName As String, value As Object)
            inner.Add(New SqliteParameter With {.Value = value})
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Inner As New SqliteCommand
        Private con As OleDbConnection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            Me.CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String
            Get
                Return Inner.CommandText
            End Get
            Set(value As String)
                Inner.CommandText = value
            End Set
        End Property

        Public Property Connection As OleDbConnection
            Get
                Return con
            End Get
            Set(value As OleDbConnection)
                con = value
                Inner.Connection = value.Inner
            End Set
        End Property

        Public ReadOnly Property Parameters As New OleDbParameterCollection(Inner.Parameters)

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Inner As New SqliteDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
            Inner.SelectCommand = SelectCommand.Inner
        End Sub

        Public ReadOnly Property SelectCommand As OleDbCommand
        Friend Builder As SqliteCommandBuilder

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return Finalized(Function() Inner.Fill(dataSet, srcTable))
        End Function

        Public Function Update(dataSet As DataSet, srcTable As String) As Integer
            Return Finalized(Function() Inner.Update(dataSet, srcTable))
        End Function

        ''' <summary>
        ''' Runs the work on an open connection and finalizes its SQLite statements before the connection
        ''' closes. A statement left to the garbage collector keeps a closed connection alive, and finalizing it
        ''' on the finalizer thread while this thread uses SQLite crashes the process.
        ''' </summary>
        Private Function Finalized(work As Func(Of Integer)) As Integer
            Dim cnn = Inner.SelectCommand.Connection
            Dim opened = cnn.State = ConnectionState.Closed
            If opened Then cnn.Open()
            Try
                Return work()
            Finally
                Inner.SelectCommand.Connection = cnn ' setting the connection again finalizes the command's statements
                Builder?.RefreshSchema() ' disposes the commands that the builder made
                If opened Then cnn.Close()
            End Try
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly inner As SqliteCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            inner = New SqliteCommandBuilder(adapter.Inner)
            adapter.Builder = inner
        End Sub
    End Class

End Namespace
