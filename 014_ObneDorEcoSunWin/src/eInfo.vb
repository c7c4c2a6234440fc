''' <summary>
''' Codes of the year-end closing's progress event that FormRocna.InformujPriImporte shows as a message instead of
''' passing them on to AplikaciaWin.AktualizujProgress. Vystraha is 0, the framework's code for a warning
''' (AktualizujProgress shows a warning for 0 too); OznamBezOddelovacov, a notice, takes a negative code that
''' AktualizujProgress does not use.
''' </summary>
Public Enum eInfo
    Vystraha = 0
    OznamBezOddelovacov = -12
End Enum
