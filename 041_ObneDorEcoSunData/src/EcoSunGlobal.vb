''' <summary>
''' Written from its callers (SpolocneAppDataEcoSun.NastavPodlaPrametrov): the program-wide copy of the licence kind
''' and of the number of users from the global settings, set after log-in when the settings are read.
''' </summary>
Public Class EcoSunGlobal

    Public Shared Property Licencia As enumLicencia

    Public Shared Property PocetUzivatelov As Integer

    ''' <summary>
    ''' Which tasks, messages or calls a list or the main window's counters show (GridUloha, uPanelGridUloha and the
    ''' main window's notifications of unread items).
    ''' </summary>
    Public Enum EnumTypZobrazNeprecitane
        AllUlohy
        Ulohy
        UlohyPrec
        UlohyDone
        UlohyDokoncene
        UlohyWithoutVyfakturovane
        Neprecitane
        PrecitaneZadanim
        VsetkyNeprecitane
        Spravy
        SpravyNezobrazene
        ZmeskaneHovory
        ' The web part's spelling.
        Úlohy = Ulohy
    End Enum

End Class
