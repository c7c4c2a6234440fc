''' <summary>
''' Values are zero or negative. eViditelnostGridu numbers grid states 1 to 3 instead.
''' </summary>
Public Enum InGrid
    Visible = 0
    Hidden = -1
    Never = -2
    ' Names other files of the program use for these members.
    Yes = Visible
    Nikdy = Never
    ' Names other files of the program use for these members.
    YesIfPersistent = 1
    YesIfBased = 2
    Show = Visible
    ' Names the column-settings tree uses: a new column is not shown yet (Nie) or may be shown (Any).
    Nie = Hidden
    Any = Visible
End Enum

Public Enum eFormatField
    FormatNic = 0
    FormatPredajnaCena = 1
    FormatKusy = 2
    FormatNakupnaCena = 3
    FormatPodlaTpoh = 4
End Enum

Public Enum eTypOdkazu
    Sprava = 0
    Uloha = 1
    UlohaDoko = 2
    ''' <summary>
    ''' 3 is not assigned.
    ''' </summary>
    ZmeskanyHovor = 4
    All = 99
    AllBezZvuku = 98
    ''' <summary>
    ''' Notices that only sound (the info window stores no row for them): a new message plays
    ''' Sprava.wav, ICO32x32 plays nothing.
    ''' </summary>
    ICO32x32 = 100
    Sprava16x16 = 101
End Enum

Public Enum eTypSlova
    Jednotné = 0
    Množné = 1
    ' Names other files of the program use for these members.
    Jednotne = Jednotné
    Singular = Jednotné
    viacSlov = Množné
    PodlaTriedy = 2
    Mnozne = Množné
    Zakladny = Jednotné
    ' Names other files of the program use for these members.
    tabtext = Jednotné
End Enum
