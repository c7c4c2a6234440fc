''' <summary>
''' Ways of sending mail as the radio group ragSposobOdosielania on the mail settings pages numbers them
''' (parMailyUzivatel, parMailyUzivatelSystem, parGlobalneMailyWeb compare its EditValue with these numbers).
''' Written from its callers; MAXIMUM_365 is the other pages' name for Microsoft365.
''' </summary>
Public Enum ESposOdos
    SMTP = 0
    OUTLOOK_2007 = 1
    OUTLOOK_2016 = 2
    MAXIMUM_Rebex = 3
    Google = 4
    Microsoft365 = 5
    MAXIMUM_365 = 5
    NovyOutlook = 6
End Enum
