Public Enum eIsAdmin
    Neurčený = 0
    Užívateľ = 1
    Administrátor = 10
    AdministrátorSkupina = 100
    ''' <summary>
    ''' Declared last, but 50 lies between Administrátor (10) and AdministrátorSkupina (100) in any
    ''' numeric comparison.
    ''' </summary>
    Správca = 50
    ' Names part 036 uses: administrator (the current user has the rights), a plain user.
    Admin = 10
    Mam = 10
    Ano = 10
    No = 1
    ' The operator (manager) level.
    [operator] = 50
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> Mozete = 1000
    <Global.System.ComponentModel.Browsable(False)> SpravcaSystemu = 1001
End Enum
