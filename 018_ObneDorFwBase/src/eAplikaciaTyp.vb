Imports System.ComponentModel

Public Enum eAplikaciaTyp
    ''' <summary>
    ''' None is -1, so it stays distinct from All. All is 0 and is therefore the default of an unset
    ''' variable.
    ''' </summary>
    None = -1
    <Description("Všeobecné")> All = 0
    EcoSun = 10
    Oasis = 11
    Shop = 12
    Pu = 13
    Ju = 14
    Pam = 15
    Crm = 16
    Vtz = 17
    Esc = 18
    Du = 19
    Pro = 20
    Cmms = 21
    Utz = 22
    Melvavel = 30
    BI = 40
    Esw = 99
    WebEcoSun = 110
    Finstat = 200
    Monitor = 901
End Enum
