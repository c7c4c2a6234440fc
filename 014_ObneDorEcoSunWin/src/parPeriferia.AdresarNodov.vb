''' <summary>
''' Keys of the device pages in the settings tree (struTree.Index, set in frmParametre under Periferie, 21):
''' the page parPeriferia shows or hides through ParametreBase.SchovajNod when a device is switched on or off.
''' Written from its callers; the numbers are the indexes frmParametre gives the pages.
''' </summary>
Public Enum AdresarNodov
    KonfiguraciaPeriferiaBrinotiaHT682 = 9001
    KonfiguraciaPeriferiaMettlerToledoFreshWay = 9002
    KonfiguraciaPeriferiaBrinotiaHT630 = 9003
    KonfiguraciaPeriferiaAndroidDorraTix = 9004
    KonfiguraciaPeriferiaTScale = 9005
    KonfiguraciaPeriferiaMettlerToledoBplus = 9006
    KonfiguraciaPeriferiaZebraMP7001 = 9007
    KonfiguraciaPeriferiaDigiDSP800 = 9008
    KonfiguraciaPeriferiaMartesNT = 9009
    KonfiguraciaPeriferiaDataLogic = 9010
End Enum
