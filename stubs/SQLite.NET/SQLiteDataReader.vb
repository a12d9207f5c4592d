' Stand-in for the Finisar.SQLite ADO.NET provider (SQLite.NET.dll), written for this project.
' It hands all the work on to System.Data.SQLite.
Imports System.Collections.Generic
Imports Sds = System.Data.SQLite

Namespace Finisar.SQLite

    ''' <summary>Forward-only reader over the rows of a query. reader("Col"), reader!Col and
    ''' reader(0) give the value in the current row; column names are matched without regard to
    ''' case. Values come as System.Data.SQLite gives them (Int64, Double, String, DBNull ...).</summary>
    Public NotInheritable Class SQLiteDataReader
        Implements IDisposable

        Private ReadOnly _command As Sds.SQLiteCommand
        Private ReadOnly _inner As Sds.SQLiteDataReader
        Private ReadOnly _connection As SQLiteConnection
        Private _ordinals As Dictionary(Of String, Integer)

        Friend Sub New(command As Sds.SQLiteCommand, inner As Sds.SQLiteDataReader, connection As SQLiteConnection)
            _command = command
            _inner = inner
            _connection = connection
            _connection.ReaderOpened(Me)
        End Sub

        ''' <summary>Moves to the next row; False when there are no more.</summary>
        Public Function Read() As Boolean
            Return _inner.Read()
        End Function

        Public Sub Close()
            If _inner.IsClosed Then Return
            _inner.Close()
            _command.Dispose()
            _connection.ReaderClosed(Me)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return _inner.IsClosed
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return _inner.HasRows
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return _inner.FieldCount
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Public Function GetName(ordinal As Integer) As String
            Return _inner.GetName(ordinal)
        End Function

        ''' <summary>The position of the named column, matched without regard to case.</summary>
        Public Function GetOrdinal(name As String) As Integer
            If _ordinals Is Nothing Then
                _ordinals = New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
                For i = 0 To _inner.FieldCount - 1
                    Dim columnName = _inner.GetName(i)
                    If Not _ordinals.ContainsKey(columnName) Then _ordinals.Add(columnName, i)
                Next
            End If
            Dim ordinal As Integer
            If _ordinals.TryGetValue(name, ordinal) Then Return ordinal
            Throw New IndexOutOfRangeException("No column named " & name & ".")
        End Function

        Public Function GetValue(ordinal As Integer) As Object
            Return _inner.GetValue(ordinal)
        End Function

        Public Function IsDBNull(ordinal As Integer) As Boolean
            Return _inner.IsDBNull(ordinal)
        End Function

        ' The typed getters convert whatever the column holds, as VB's implicit conversions would.
        Public Function GetString(ordinal As Integer) As String
            Return Convert.ToString(GetValue(ordinal))
        End Function

        Public Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal))
        End Function

        Public Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function

        Public Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function

        Public Function GetBoolean(ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function

    End Class

End Namespace
