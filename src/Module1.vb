' Keeps untyped module-wide globals for the latest GPS reading and the course's tee and green
' coordinates, and reads the configured GPS port from the machine registry.
Imports OpenNETCF.Win32
Module Module1

    Public COURSEGUID
    Public CHOLES
    Public CURRENTLAT
    Public CURRENTLONG
    Public GPSmsgType
    Public CURRENTSPEED
    Public CURRENTTIME
    Public CURRENTALT
    Public CURRENTSATS
    Public CURRENTBEARING

    Public MENSLAT
    Public MENSLONG
    Public LADYSLAT
    Public LADYSLONG
    Public GREENFLAT
    Public GREENFLONG
    Public GREENLAT
    Public GREENLONG

    Public Function getgpsport()
        Dim hkeySettings As RegistryKey
        Dim gpsport
        hkeySettings = Registry.LocalMachine.OpenSubKey("Software\ZendeLor\Pocket Golf Pro", True)
        ' The result stays Nothing when the settings key or its GPSPort value is missing, so
        ' callers must handle Nothing.
        If Not hkeySettings Is Nothing AndAlso hkeySettings.GetValue("GPSPort") <> Nothing Then gpsport = hkeySettings.GetValue("GPSPort")
        ' The key is closed only when it was actually opened.
        If Not hkeySettings Is Nothing Then hkeySettings.Close()
        getgpsport = gpsport
    End Function

End Module
