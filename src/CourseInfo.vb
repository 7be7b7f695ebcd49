' Checks that the hole count is 9 or 18, saves the entered course details as one row of
' subcourses_table in the local golf.sdf database, then opens the HoleInfo form and closes this
' one. The row is keyed by COURSEGUID, and the hole count is copied to CHOLES for later use. A
' separate shared helper turns the errors inside a SqlCeException into message boxes.
Imports System.Data.SqlServerCe
Public Class CourseInfo
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' check that either 9 0r 18 holes are entered in txt10

        If txt10.Text <> "18" And txt10.Text <> "9" Then

            MsgBox("Holes must be 9 or 18 before you can continue")

        Else
            Dim sconn As SqlCeConnection
            Dim cmd As SqlCeCommand
            ' CHOLES is set before the insert runs, so it keeps the new hole count even if the
            ' insert fails.
            CHOLES = txt10.Text
            sconn = New SqlCeConnection("Data Source=\My Documents\golf.sdf")
            Try
                sconn.Open()
                cmd = sconn.CreateCommand
                ' Every value is passed as the raw text of its box, so any conversion to the
                ' column types happens when the command executes. The boxes do not follow field
                ' order: txt7 feeds the men's rating and txt6 the men's slope, and txt9 and txt8
                ' do the same for the ladies' values.
                cmd.CommandText = "insert into subcourses_table (rowguid,name,address1,city,state,zip,mens_rating,mens_slope,ladies_rating,ladies_slope,holes,mens_par9,mens_par,ladies_par9,ladies_par,dress_code,course_type) values (@rowguid,@name,@address1,@city,@state,@zip,@mens_rating,@mens_slope,@ladies_rating,@ladies_slope,@holes,@mens_par9,@mens_par,@ladies_par9,@ladies_par,@dress_code,@course_type)"
                cmd.Parameters.Add(New SqlCeParameter("@rowguid", COURSEGUID.ToString))
                cmd.Parameters.Add(New SqlCeParameter("@name", txt1.Text))
                cmd.Parameters.Add(New SqlCeParameter("@address1", txt2.Text))
                cmd.Parameters.Add(New SqlCeParameter("@city", txt3.Text))
                cmd.Parameters.Add(New SqlCeParameter("@state", txt4.Text))
                cmd.Parameters.Add(New SqlCeParameter("@zip", txt5.Text))
                cmd.Parameters.Add(New SqlCeParameter("@mens_rating", txt7.Text))
                cmd.Parameters.Add(New SqlCeParameter("@mens_slope", txt6.Text))
                cmd.Parameters.Add(New SqlCeParameter("@ladies_rating", txt9.Text))
                cmd.Parameters.Add(New SqlCeParameter("@ladies_slope", txt8.Text))
                cmd.Parameters.Add(New SqlCeParameter("@holes", txt10.Text))
                cmd.Parameters.Add(New SqlCeParameter("@mens_par9", txt11.Text))
                cmd.Parameters.Add(New SqlCeParameter("@mens_par", txt12.Text))
                cmd.Parameters.Add(New SqlCeParameter("@ladies_par9", txt13.Text))
                cmd.Parameters.Add(New SqlCeParameter("@ladies_par", txt14.Text))
                cmd.Parameters.Add(New SqlCeParameter("@dress_code", txt15.Text))
                cmd.Parameters.Add(New SqlCeParameter("@course_type", txt16.Text))

                cmd.ExecuteNonQuery()

                sconn.Close()
            Catch ex As System.Exception
                MsgBox(ex.Message)
                ' The connection is closed on both the success path and the error path.
                sconn.Close()

            End Try


            ' HoleInfo opens even after a failed insert, because the catch above only shows the
            ' message. Any error raised while opening it is ignored.
            Try
                Dim f As New HoleInfo()
                f.Show()
                Close()
            Catch ex As System.Exception

            End Try

        End If


    End Sub

    ''' <summary>
    ''' Shows the inner exception, if there is one, in its own box. Then it shows one box per error,
    ''' with the HResult in hex, the native error, the source, and only the nonzero numeric and
    ''' non-empty string parameters.
    ''' </summary>
    Public Shared Sub ShowErrors(ByVal e As SqlCeException)
        Dim err As SqlCeError
        Dim errs As SqlCeErrorCollection = e.Errors
        Dim sb As New System.Text.StringBuilder()
        Dim param As String
        Dim number As Integer

        Dim inEx As System.Exception = e.InnerException
        If Nothing IsNot inEx Then
            MessageBox.Show("Inner Exception: " + inEx.ToString())
        End If

        For Each err In errs
            sb.Append(vbCr + " Error Code: " + err.HResult.ToString("X"))
            sb.Append(vbCr + " Message   : " + err.Message)
            sb.Append(vbCr + " Minor Err.: " + CStr(err.NativeError))
            sb.Append(vbCr + " Source    : " + err.Source)

            For Each number In err.NumericErrorParameters
                If 0 <> number Then
                    sb.Append(vbCr + " Num. Par. : " + CStr(number))
                End If
            Next

            For Each param In err.ErrorParameters
                If String.Empty <> param Then
                    sb.Append(vbCr + " Err. Par. : " + param)
                End If
            Next

            MessageBox.Show(sb.ToString())
            ' The builder is emptied so that each box lists only its own error.
            sb.Remove(0, sb.Length)
        Next


    End Sub


    Private Sub CourseInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Menu = MainMenu1
    End Sub
End Class
