' s17g002mb: the other version's action a window is opened for, which 002's bridge (MostikWinFenrevelDll.2 InitMdiOkna,
' "Skupiny parametrov") hands to the window in its FormParam (PomParamInt). FORMULAR: opened as a plain form from the menu.
Namespace EcoSun.Win.Fenrevel
    Public Enum eFormAkcia
        FORMULAR = 0
    End Enum
End Namespace
