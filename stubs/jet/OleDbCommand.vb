' Stand-in for System.Data.OleDb.OleDbCommand, OleDbParameter, OleDbParameterCollection and
' OleDbDataAdapter of the Jet 4.0 provider, which Mono does not have. Compiled into ECardModul;
' each command hands on to a Mono.Data.Sqlite command on the connection's SQLite file, its Jet SQL
' translated by JetSql. "?" parameters are bound in the order they were added, names ignored, as
' with OleDb. Only the members the program calls.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly _connection As OleDbConnection
        Public Property CommandText As String
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection, transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            Me.Transaction = transaction
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Prepare()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = Prepare()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ' The SQLite command for this command's text and parameters.
        Friend Function Prepare() As SqliteCommand
            If _connection Is Nothing Then Throw New InvalidOperationException("Connection property has not been initialized.")
            Dim conn As SqliteConnection = _connection.Opened()
            If _connection.Pending IsNot Transaction Then
                Throw New InvalidOperationException("Execute requires the command to have a transaction when the connection assigned to the command is in a pending local transaction.")
            End If
            Dim cmd As New SqliteCommand(JetSql.Translate(CommandText), conn)
            Dim n As Integer = 0
            For Each p As OleDbParameter In Parameters
                n += 1
                cmd.Parameters.Add(New SqliteParameter With {.Value = JetSql.Bind(p.Value, n)})
            Next
            Return cmd
        End Function

    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OleDbParameter)

        Public Overloads Function Add(value As OleDbParameter) As OleDbParameter
            MyBase.Add(value)
            Return value
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ' Fills the table "Table" of the DataSet, columns typed from the declared column types.
        Public Function Fill(dataSet As DataSet) As Integer
            Using cmd As SqliteCommand = SelectCommand.Prepare(), adapter As New SqliteDataAdapter(cmd)
                Return adapter.Fill(dataSet)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
