Imports Course_Mapper
Imports Microsoft.Win32

Public Class RegistryTests

    ' Named as Module1 names it, so this test and getgpsport share Mono's cached key.
    Private Const KeyName As String = "Software\\ZendeLor\\Pocket Golf Pro"

    <Fact>
    Public Sub GetGpsPortReadsTheValueAndGivesNothingWhenItIsAbsent()
        Dim hklm As RegistryKey = Registry.LocalMachine
        Dim vendorExisted As Boolean = hklm.OpenSubKey("Software\ZendeLor") IsNot Nothing
        Dim oldPort As Object = Module1.getgpsport()
        Try
            Dim key As RegistryKey = hklm.CreateSubKey(KeyName)
            key.SetValue("GPSPort", "COM4:")
            key.Flush()
            Assert.Equal("COM4:", Module1.getgpsport())
            key.DeleteValue("GPSPort")
            key.Flush()
            Assert.Null(Module1.getgpsport())
            hklm.DeleteSubKeyTree(KeyName)
            Assert.Null(Module1.getgpsport())
        Finally
            If oldPort IsNot Nothing Then hklm.CreateSubKey(KeyName).SetValue("GPSPort", oldPort)
            If Not vendorExisted Then hklm.DeleteSubKeyTree("Software\ZendeLor", False)
            hklm.Flush()
        End Try
    End Sub

End Class
