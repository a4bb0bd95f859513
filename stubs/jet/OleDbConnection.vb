' Stand-in for System.Data.OleDb.OleDbConnection with the Jet 4.0 provider (Microsoft Access
' .mdb files), which Mono does not have ("OleDb is not implemented"). Compiled into ECardModul; it
' hands on to Mono.Data.Sqlite: the database is the SQLite file named by "data source=" in the
' connection string, "\" read as "/". Only the members the program calls.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private ReadOnly _dataSource As String = ""
        Friend Inner As SqliteConnection
        ' The open transaction of this connection; commands must carry it, as with Jet.
        Friend Pending As OleDbTransaction

        Public Sub New(connectionString As String)
            For Each part As String In connectionString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso part.Substring(0, eq).Trim().ToLowerInvariant() = "data source" Then
                    _dataSource = part.Substring(eq + 1).Trim()
                End If
            Next
        End Sub

        Public ReadOnly Property DataSource As String
            Get
                Return _dataSource
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            If Inner IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = _dataSource.Replace("\"c, "/"c)
            ' Jet opens an existing database only; SQLite would create an empty one.
            If Not IO.File.Exists(file) Then Throw New FileNotFoundException("Could not find file '" & _dataSource & "'.", file)
            Inner = New SqliteConnection("Data Source=" & file)
            Inner.Open()
        End Sub

        Public Sub Close()
            If Pending IsNot Nothing Then Pending.Dispose()
            If Inner IsNot Nothing Then
                Inner.Dispose()
                Inner = Nothing
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Public Function GetSchema() As DataTable
            Return Opened().GetSchema()
        End Function

        Public Function BeginTransaction() As OleDbTransaction
            Return BeginTransaction(IsolationLevel.ReadCommitted)
        End Function

        Public Function BeginTransaction(isolationLevel As IsolationLevel) As OleDbTransaction
            If Pending IsNot Nothing Then Throw New InvalidOperationException("OleDbConnection does not support parallel transactions.")
            Pending = New OleDbTransaction(Me, Opened().BeginTransaction(isolationLevel))
            Return Pending
        End Function

        Friend Function Opened() As SqliteConnection
            If Inner Is Nothing Then Throw New InvalidOperationException("The connection's current state is closed.")
            Return Inner
        End Function

    End Class

    Public Class OleDbTransaction
        Implements IDisposable

        Private ReadOnly _connection As OleDbConnection
        Private _inner As SqliteTransaction

        Friend Sub New(connection As OleDbConnection, inner As SqliteTransaction)
            _connection = connection
            _inner = inner
        End Sub

        Public Sub Commit()
            Done().Commit()
            Finish()
        End Sub

        Public Sub Rollback()
            Done().Rollback()
            Finish()
        End Sub

        ' Disposing a transaction that was neither committed nor rolled back rolls it back.
        Public Sub Dispose() Implements IDisposable.Dispose
            If _inner IsNot Nothing Then
                _inner.Dispose()
                Finish()
            End If
        End Sub

        Private Function Done() As SqliteTransaction
            If _inner Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            Return _inner
        End Function

        Private Sub Finish()
            _inner = Nothing
            If _connection.Pending Is Me Then _connection.Pending = Nothing
        End Sub

    End Class

End Namespace
