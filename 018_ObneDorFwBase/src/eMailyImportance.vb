''' <summary>
''' Dôležitosť mailu v MailParam.MailImportance (0 nízka, 1 bežná, 2 vysoká).
''' </summary>
Public Enum eMailyImportance
    Low = 0
    Normal = 1
    High = 2
End Enum
