Imports System.Data.SqlServerCe
Imports Course_Mapper

''' <summary>
''' Drives the CourseInfo screen through its Next button, Button1, and checks the message boxes
''' shown, the screens left open and the row written to subcourses_table.
''' </summary>
Public Class CourseInfoTests

    ' The column each box, txt1 to txt16, is saved in: slope is the left box of each Slope/Rating pair.
    Private ReadOnly Columns As String() = {"name", "address1", "city", "state", "zip", "mens_slope", "mens_rating", "ladies_slope", "ladies_rating", "holes", "mens_par9", "mens_par", "ladies_par9", "ladies_par", "dress_code", "course_type"}

    <Fact>
    Public Sub StartShowsCourseInfoAndNextSavesTheCourseAndOpensHoleInfo()
        ' The current folder gets a fresh golf.sdf built from the schema, so the single row read
        ' back at the end can only have come from this run.
        Dim database As String = UseFolder(True)
        Dim shown As CourseInfo = Nothing
        Dim defaults As String = Nothing, openAfterNext As String = Nothing
        Dim failure As Exception = Nothing
        Dim boxes As TextBox() = Nothing
        ' Run below blocks in its message loop, so this timer's ticks are the only way the test
        ' can act on the startup screen.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Try
                    If shown Is Nothing Then
                        ' Early ticks may find no visible CourseInfo yet and return, leaving the
                        ' timer running until one appears.
                        shown = Application.OpenForms.OfType(Of CourseInfo)().FirstOrDefault(Function(f) f.Visible)
                        If shown Is Nothing Then Return
                        defaults = String.Join(",", shown.txt10.Text, shown.txt11.Text, shown.txt12.Text, shown.txt13.Text, shown.txt14.Text, shown.txt16.Text)
                        boxes = {shown.txt1, shown.txt2, shown.txt3, shown.txt4, shown.txt5, shown.txt6, shown.txt7, shown.txt8, shown.txt9, shown.txt10, shown.txt11, shown.txt12, shown.txt13, shown.txt14, shown.txt15, shown.txt16}
                        For i As Integer = 0 To boxes.Length - 1
                            ' Each box gets its own value, text1 to text16, so comparing every
                            ' column later proves which box feeds which column.
                            boxes(i).Text = "text" & (i + 1)
                        Next
                        ' Holes is overwritten with 18 because Next refuses any value other than 9
                        ' or 18.
                        shown.txt10.Text = "18"
                        shown.Button1.PerformClick()
                        ' Returning without stopping the timer lets a later tick see what Next
                        ' left open.
                        Return
                    End If
                    ' A tick after Next: the program still runs, on what Next left open.
                    openAfterNext = String.Join(",", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Text))
                Catch ex As Exception
                    failure = ex
                End Try
                ' Both after success and after a caught failure, stopping the timer and closing
                ' every form ends Run; ToList copies the list because closing forms changes
                ' OpenForms.
                timer.Stop()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    f.Close()
                Next
            End Sub
        timer.Start()

        ' As Main does: runs until the last screen is closed.
        Using messages As New MessageBoxes()
            ' Run raises Startup, which sets COURSEGUID, and then returns only once the last
            ' screen has closed.
            Call New Course_Mapper.My.MyApplication().Run(New String() {})
            ' No message box during the whole run means the save raised no error.
            Assert.Empty(messages.Texts)
        End Using
        timer.Dispose()

        ' Exceptions from the tick were caught there and kept, so they surface here after Run has
        ' returned.
        If failure IsNot Nothing Then Throw failure
        Assert.Equal("18,36,72,36,72,Public", defaults)
        Assert.Same(shown.MainMenu1, shown.Menu)
        Assert.Equal("Hole Info", openAfterNext)
        Assert.True(shown.IsDisposed)
        Assert.Equal("18", CHOLES)
        Dim rows As DataTable = Courses(database)
        Assert.Equal(1, rows.Rows.Count)
        ' The row's rowguid is the GUID made at startup.
        Assert.Equal(COURSEGUID.ToString(), rows.Rows(0)("rowguid"))
        For i As Integer = 0 To Columns.Length - 1
            Assert.Equal(boxes(i).Text, rows.Rows(0)(Columns(i)))
        Next
    End Sub

    <Fact>
    Public Sub HolesOtherThan9Or18AreRefusedAndNothingIsSaved()
        Dim database As String = UseFolder(True)
        Dim form As New CourseInfo()
        form.Show()
        ' 09 is refused even though it reads as the number 9.
        form.txt10.Text = "09"
        Using boxes As New MessageBoxes()
            form.Button1.PerformClick()
            Assert.Equal({"Holes must be 9 or 18 before you can continue"}, boxes.Texts)
        End Using
        Assert.True(form.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of HoleInfo)())
        ' A refused Next leaves the form visible, opens no HoleInfo and writes no row.
        Assert.Equal(0, Courses(database).Rows.Count)
        form.Close()
    End Sub

    <Fact>
    Public Sub AFailedSaveShowsTheErrorAndHoleInfoStillOpens()
        ' Only the My Documents folder exists, so opening fails: the stub's connection uses
        ' FailIfMissing, and no file is created.
        Dim database As String = UseFolder(False)
        Dim form As New CourseInfo()
        form.Show()
        Using boxes As New MessageBoxes()
            form.Button1.PerformClick()
            Assert.Equal({"Unable to open the database file"}, boxes.Texts)
        End Using
        Assert.False(IO.File.Exists(database))
        Assert.True(form.IsDisposed)
        ' Single fails unless exactly one HoleInfo is open after the failed save.
        Dim holeInfo As HoleInfo = Application.OpenForms.OfType(Of HoleInfo)().Single()
        holeInfo.Close()
    End Sub

    <Fact>
    Public Sub ShowErrorsShowsTheInnerExceptionThenEachError()
        UseFolder(True)
        Dim conn As New SqlCeConnection("Data Source=\My Documents\golf.sdf")
        conn.Open()
        Dim cmd As SqlCeCommand = conn.CreateCommand()
        ' SQLite fails at ExecuteNonQuery because the table is absent, and the stub wraps that
        ' failure in a SqlCeException carrying exactly one SqlCeError.
        cmd.CommandText = "insert into no_such_table (name) values (@name)"
        cmd.Parameters.Add(New SqlCeParameter("@name", "x"))
        Dim failure As SqlCeException = Assert.Throws(Of SqlCeException)(Sub() cmd.ExecuteNonQuery())
        conn.Close()
        Using boxes As New MessageBoxes()
            CourseInfo.ShowErrors(failure)
            ' Two boxes: one for the inner exception and one for the single error.
            Assert.Equal(2, boxes.Texts.Count)
            Assert.Equal("Inner Exception: " & failure.InnerException.ToString(), boxes.Texts(0))
            Assert.Equal(vbCr & " Error Code: 80004005" & vbCr & " Message   : SQLite error" & vbCrLf & "no such table: no_such_table" &
                         vbCr & " Minor Err.: 1" & vbCr & " Source    : Mono.Data.Sqlite", boxes.Texts(1))
        End Using
    End Sub

End Class
