' Stand-in for the Finisar.SQLite ADO.NET provider (SQLite.NET.dll), written for this project.
' It hands all the work on to System.Data.SQLite.
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Common
Imports System.IO
Imports Sds = System.Data.SQLite

Namespace Finisar.SQLite

    ''' <summary>A connection to one SQLite database file.</summary>
    Public NotInheritable Class SQLiteConnection
        Implements IDisposable

        Private _connectionString As String = ""
        Private _inner As Sds.SQLiteConnection
        ' Readers opened on this connection and not closed yet. Close() closes them first, because
        ' the calling code often leaves a reader open and just closes the connection.
        Private ReadOnly _openReaders As New List(Of SQLiteDataReader)

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>The connection string as the caller wrote it, e.g.
        ''' "Data Source=C:\db\x.db;Version=3;New=True;".</summary>
        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                If State <> ConnectionState.Closed Then
                    Throw New InvalidOperationException("The connection is open.")
                End If
                _connectionString = If(value, "")
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                If _inner Is Nothing Then Return ConnectionState.Closed
                Return _inner.State
            End Get
        End Property

        ''' <summary>Opens the database. Opening an open connection does nothing.</summary>
        Public Sub Open()
            If State = ConnectionState.Open Then Return
            If _inner Is Nothing Then
                _inner = New Sds.SQLiteConnection(Translate(_connectionString))
            End If
            _inner.Open()
        End Sub

        ''' <summary>Closes any readers still open on this connection, then the connection.
        ''' Closing a closed connection does nothing.</summary>
        Public Sub Close()
            For Each reader In _openReaders.ToArray()
                reader.Close()
            Next
            _openReaders.Clear()
            If _inner IsNot Nothing Then
                _inner.Dispose()
                _inner = Nothing
            End If
        End Sub

        Public Function CreateCommand() As SQLiteCommand
            Return New SQLiteCommand("", Me)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ' The System.Data.SQLite connection, which must be open.
        Friend Function OpenInner() As Sds.SQLiteConnection
            If State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is not open.")
            End If
            Return _inner
        End Function

        Friend Sub ReaderOpened(reader As SQLiteDataReader)
            _openReaders.Add(reader)
        End Sub

        Friend Sub ReaderClosed(reader As SQLiteDataReader)
            _openReaders.Remove(reader)
        End Sub

        ''' <summary>Turns a Finisar connection string into a System.Data.SQLite one.
        ''' Data Source is kept, with '\' turned into '/' where that is the directory separator.
        ''' New=True creates the file if it is missing and keeps an existing one; New=False
        ''' requires the file to exist; without New the file is created if missing, as SQLite
        ''' itself does. Compress is dropped; other keys (Version=3 among them) are passed on.</summary>
        Friend Shared Function Translate(finisar As String) As String
            Dim source As New DbConnectionStringBuilder()
            source.ConnectionString = finisar
            Dim target As New Sds.SQLiteConnectionStringBuilder()
            target.FailIfMissing = False
            For Each key As String In source.Keys
                Dim value As String = Convert.ToString(source(key))
                Select Case key.Replace(" ", "").ToLowerInvariant()
                    Case "datasource"
                        If Path.DirectorySeparatorChar = "/"c Then value = value.Replace("\"c, "/"c)
                        target.DataSource = value
                    Case "new"
                        target.FailIfMissing = Not String.Equals(value.Trim(), "True", StringComparison.OrdinalIgnoreCase)
                    Case "compress"
                        ' No counterpart in System.Data.SQLite.
                    Case Else
                        target(key) = value
                End Select
            Next
            Return target.ConnectionString
        End Function

    End Class

End Namespace
