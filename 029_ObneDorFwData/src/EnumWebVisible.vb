''' <summary>
''' Plain values, not flags: ZobrazenyOdkaz (3) is its own state even though 1 Or 2 equals 3.
''' </summary>
Public Enum EnumWebVisible
    Nie = 0
    SkrytyOdkaz = 1
    Zobrazeny = 2
    ZobrazenyOdkaz = 3
    Skryty = 4
    ' Names other files of the program use for these members.
    NenajdeStlpec = 5
    ĎalšieStĺpce = 6
End Enum
