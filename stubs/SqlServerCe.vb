' Stand-in for SQL Server Compact's System.Data.SqlServerCe, which no registry serves here and whose
' engine runs only on Windows. It holds only the members CourseInfo uses and hands the work on to
' SQLite through Mono.Data.Sqlite: the database file is a SQLite file.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Friend ReadOnly Connection As SqliteConnection

        ' The Data Source's device path (\My Documents\golf.sdf) is taken relative to the folder the
        ' program runs in. A missing file is not created: opening it fails, as SQL Server Compact does.
        Public Sub New(ByVal connectionString As String)
            Dim dataSource As String = connectionString.Substring(connectionString.IndexOf("="c) + 1).Trim()
            Dim file As String = Path.Combine(Directory.GetCurrentDirectory(), dataSource.TrimStart("\"c).Replace("\"c, Path.DirectorySeparatorChar))
            Connection = New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Try
                Connection.Open()
            Catch ex As SqliteException
                Throw New SqlCeException(ex)
            End Try
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

        Public Function CreateCommand() As SqlCeCommand
            Return New SqlCeCommand(Me)
        End Function
    End Class

    Public Class SqlCeCommand
        Private ReadOnly _connection As SqlCeConnection
        Public CommandText As String
        Public ReadOnly Parameters As New List(Of SqlCeParameter)

        Friend Sub New(ByVal connection As SqlCeConnection)
            _connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = _connection.Connection.CreateCommand()
                cmd.CommandText = CommandText
                For Each p As SqlCeParameter In Parameters
                    cmd.Parameters.Add(New SqliteParameter(p.ParameterName, p.Value))
                Next
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New SqlCeException(ex)
                End Try
            End Using
        End Function
    End Class

    Public Class SqlCeParameter
        Public ReadOnly ParameterName As String
        Public ReadOnly Value As Object

        Public Sub New(ByVal parameterName As String, ByVal value As Object)
            Me.ParameterName = parameterName
            Me.Value = value
        End Sub
    End Class

    ' One SqlCeError carrying SQLite's own code and message; SQLite's exception is the InnerException.
    Public Class SqlCeException
        Inherits Exception
        Public ReadOnly Errors As New SqlCeErrorCollection

        Friend Sub New(ByVal inner As SqliteException)
            MyBase.New(inner.Message, inner)
            Errors.Add(New SqlCeError(inner))
        End Sub
    End Class

    Public Class SqlCeErrorCollection
        Inherits Collection(Of SqlCeError)
    End Class

    Public Class SqlCeError
        Public ReadOnly HResult As Integer
        Public ReadOnly Message As String
        Public ReadOnly NativeError As Integer
        Public ReadOnly Source As String
        Public ReadOnly NumericErrorParameters As Integer() = {}
        Public ReadOnly ErrorParameters As String() = {}

        Friend Sub New(ByVal ex As SqliteException)
            HResult = ex.HResult
            Message = ex.Message
            NativeError = ex.ErrorCode
            Source = ex.Source
        End Sub
    End Class

End Namespace
