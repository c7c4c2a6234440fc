''' <summary>
''' Všetko is 0, the value of an unset field.
''' </summary>
Public Enum eUowValidacia
    Všetko = 0
    Delete = 1
    ' Names other files of the program use for these members.
    CheckVymazat = Delete
    ' Names other files use: the whole validation (standard, on commit, full, silent, ...).
    Vsetko = Všetko
    AutoAktualizovatZaznamyKtorychSaToTyka = Všetko
    Standardna = Všetko
    PriCommit = Všetko
    _Standard = Všetko
    Commit = Všetko
    Standard = Všetko
    Completna = Všetko
    Validovat = Všetko
    Ulozenie = Všetko
    Vsetky = Všetko
    FullSync = Všetko
    Potichu = Všetko
    ValidaciaTypu = Všetko
End Enum
