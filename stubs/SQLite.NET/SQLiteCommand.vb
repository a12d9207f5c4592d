' Stand-in for the Finisar.SQLite ADO.NET provider (SQLite.NET.dll), written for this project.
' It hands all the work on to System.Data.SQLite.
Imports System.Collections.Generic
Imports Sds = System.Data.SQLite

Namespace Finisar.SQLite

    ''' <summary>An SQL statement (or several, separated by ';') to run on a connection.
    ''' Each Execute call runs on a fresh System.Data.SQLite command, so CommandText can be changed
    ''' and the command run again while a reader it returned earlier is still open.</summary>
    Public NotInheritable Class SQLiteCommand
        Implements IDisposable

        Private ReadOnly _parameters As New SQLiteParameterCollection()

        Public Sub New()
            Me.New("", Nothing)
        End Sub

        Public Sub New(commandText As String)
            Me.New(commandText, Nothing)
        End Sub

        Public Sub New(commandText As String, connection As SQLiteConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String

        Public Property Connection As SQLiteConnection

        ''' <summary>Values for the parameters named in CommandText (@name, :name, $name or ?).</summary>
        Public ReadOnly Property Parameters As SQLiteParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ''' <summary>Runs the statement and returns the number of rows changed.</summary>
        Public Function ExecuteNonQuery() As Integer
            Using inner = CreateInner()
                Return inner.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Runs the statement and returns the first column of the first row, or Nothing
        ''' when there is no row. Values come as System.Data.SQLite gives them (Int64, Double,
        ''' String, DBNull ...).</summary>
        Public Function ExecuteScalar() As Object
            Using inner = CreateInner()
                Return inner.ExecuteScalar()
            End Using
        End Function

        ''' <summary>Runs the statement and returns a reader over its rows.</summary>
        Public Function ExecuteReader() As SQLiteDataReader
            Dim inner = CreateInner()
            Try
                Return New SQLiteDataReader(inner, inner.ExecuteReader(), Connection)
            Catch
                inner.Dispose()
                Throw
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Function CreateInner() As Sds.SQLiteCommand
            If Connection Is Nothing Then
                Throw New InvalidOperationException("The command has no connection.")
            End If
            Dim inner As New Sds.SQLiteCommand(If(CommandText, ""), Connection.OpenInner())
            For Each p In _parameters
                inner.Parameters.AddWithValue(p.ParameterName, If(p.Value, DBNull.Value))
            Next
            Return inner
        End Function

    End Class

    ''' <summary>A named value for a parameter in the command text.</summary>
    Public NotInheritable Class SQLiteParameter

        Public Sub New(parameterName As String, value As Object)
            Me.ParameterName = parameterName
            Me.Value = value
        End Sub

        Public Property ParameterName As String
        Public Property Value As Object

    End Class

    ''' <summary>The parameters of a command, kept in the order they were added.</summary>
    Public NotInheritable Class SQLiteParameterCollection
        Inherits System.Collections.ObjectModel.Collection(Of SQLiteParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As SQLiteParameter
            Dim p As New SQLiteParameter(parameterName, value)
            Add(p)
            Return p
        End Function

        ''' <summary>The parameter with this name (case-insensitive), or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(parameterName As String) As SQLiteParameter
            Get
                For Each p In Me
                    If String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase) Then Return p
                Next
                Return Nothing
            End Get
        End Property

    End Class

End Namespace
