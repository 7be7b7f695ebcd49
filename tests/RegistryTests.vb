Imports Course_Mapper
Imports Microsoft.Win32

Public Class RegistryTests

    Private Const KeyName As String = "Software\ZendeLor\Pocket Golf Pro"

    <Fact>
    Public Sub GetGpsPortReadsTheValueAndGivesNothingWhenItIsAbsent()
        Dim hklm As RegistryKey = Registry.LocalMachine
        Dim vendorExisted As Boolean = hklm.OpenSubKey("Software\ZendeLor") IsNot Nothing
        Dim oldPort As Object = Module1.getgpsport()
        Try
            ' Each key is closed (and so saved) before getgpsport reads: in one process Mono shares one
            ' handle between open keys of the same name, and getgpsport's Close drops it.
            Using key As RegistryKey = hklm.CreateSubKey(KeyName)
                key.SetValue("GPSPort", "COM4:")
            End Using
            Assert.Equal("COM4:", Module1.getgpsport())
            Using key As RegistryKey = hklm.OpenSubKey(KeyName, True)
                key.DeleteValue("GPSPort")
            End Using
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
