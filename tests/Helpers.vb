Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

' The tests change the current folder and share the display: one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers

    ' Makes a new temporary folder the current one, as the folder the program runs in, and gives the
    ' path of its My Documents/golf.sdf, made from the schema when withDatabase is set.
    Function UseFolder(ByVal withDatabase As Boolean) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(folder, "My Documents"))
        Directory.SetCurrentDirectory(folder)
        Dim database As String = Path.Combine(folder, "My Documents", "golf.sdf")
        If withDatabase Then
            Using conn As New SqliteConnection("Data Source=" & database), cmd As SqliteCommand = conn.CreateCommand()
                conn.Open()
                cmd.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "golf.sql"))
                cmd.ExecuteNonQuery()
            End Using
        End If
        Return database
    End Function

    Function Courses(ByVal database As String) As DataTable
        Dim table As New DataTable
        Using adapter As New SqliteDataAdapter("select * from subcourses_table", "Data Source=" & database)
            adapter.Fill(table)
        End Using
        Return table
    End Function

End Module

' While it lives, reads the text of each message box that opens on this thread, then closes the box.
Class MessageBoxes
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly _timer As New Timer With {.Interval = 100}

    Sub New()
        AddHandler _timer.Tick, AddressOf CloseBoxes
        _timer.Start()
    End Sub

    Private Sub CloseBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            box.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub

End Class
