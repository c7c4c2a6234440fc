''' <summary>
''' Values are grouped: 0-7 base methods, 11-61 All variants, 101-502 Sys variants, and 901-903
''' settings scopes. Add new members inside their group.
''' </summary>
Public Enum eMailySposobOdoslania
    PodlaNastavenia = 0

    Smtp = 1

    Outlook = 2

    Redemption = 3

    Rebex = 4

    Google = 5

    Microsoft365 = 6

    NovyOutlook = 7

    '--------------------------------------------------------------

    SmtpAll = 11

    OutlookAll = 21

    RedemptionAll = 31

    RebexAll = 41

    GoogleAll = 51

    Microsoft365All = 52

    NovyOutlookAll = 61

    '--------------------------------------------------------------
    SmtpSys = 101


    RebexSys = 401

    GoogleSys = 501

    Microsoft365Sys = 502

    '--------------------------------------------------------------

    PodlaNastaveniaGlobal = 901
    PodlaNastaveniaPouzivatel = 902
    PodlaNastaveniaSystem = 903

End Enum
