' Declares a type that inherits everything from bPanelData and adds no members.
Imports ObneDor.Fw.Win

Public Class TechParamZdvihacieUTZ
    Inherits bPanelData
End Class
