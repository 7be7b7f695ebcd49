Namespace My

    Partial Friend Class MyApplication

        ' The new course's GUID, which CourseInfo's insert reads as its rowguid.
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            COURSEGUID = Guid.NewGuid()
        End Sub

    End Class

End Namespace
