Imports OpenNETCF.Win32
Module Module1

    ''' <summary>
    ''' Declared without a type, these fields are Object and late bound.
    ''' </summary>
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

    ''' <summary>
    ''' Returns Nothing when the registry key or its GPSPort value is absent, so callers must handle
    ''' an unset port.
    ''' </summary>
    Public Function getgpsport()
        Dim hkeyScrollZones As RegistryKey
        Dim gpsport
        hkeyScrollZones = Registry.LocalMachine.OpenSubKey("Software\ZendeLor\Pocket Golf Pro", True)
        If Not hkeyScrollZones Is Nothing AndAlso hkeyScrollZones.GetValue("GPSPort") <> Nothing Then gpsport = hkeyScrollZones.GetValue("GPSPort")
        If Not hkeyScrollZones Is Nothing Then hkeyScrollZones.Close()
        getgpsport = gpsport
    End Function

End Module
