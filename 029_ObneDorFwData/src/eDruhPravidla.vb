''' <summary>
''' Žiadne is 0, and rule kinds start at 1.
''' </summary>
Public Enum eDruhPravidla
    Žiadne = 0
    Validačné = 1
    Delete = 2
    Commit = 3
    ' The name part 036 uses for the rules of required values (validation).
    Povinnost = 1
    ' Names other files use for the kinds above, and kinds of their own.
    <Global.System.ComponentModel.Browsable(False)> NaServereBezeDB = 100
    PoUlozeni = Commit
    KontrolaDelete = Delete
    Chyba = Validačné
End Enum
