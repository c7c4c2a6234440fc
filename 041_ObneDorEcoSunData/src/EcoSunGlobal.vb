''' <summary>
''' Written from its callers (SpolocneAppDataEcoSun.NastavPodlaPrametrov): the program-wide copy of the licence kind
''' and of the number of users from the global settings, set after log-in when the settings are read.
''' </summary>
Public Class EcoSunGlobal

    Public Shared Property Licencia As enumLicencia

    Public Shared Property PocetUzivatelov As Integer

End Class
