''' <summary>
''' Synchronny is 0, the value of an unset field.
''' </summary>
Public Enum eRezimAuditLogu
    Synchronny = 0
    Asynchronny = 1
    Davkovy = 2
    ' Names other files use: batch mode, and not writing the log (a value of its own).
    <Global.System.ComponentModel.Browsable(False)> NeZapisat = 100
    Davkovy_Rezim = Davkovy
End Enum
