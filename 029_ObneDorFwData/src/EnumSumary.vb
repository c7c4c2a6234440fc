''' <summary>
''' 0 to 5 match EnumSumaryPivot, which adds 6 to 10.
''' </summary>
Public Enum EnumSumary
    <DescriptionEN("No")>
    Nie = 0
    <DescriptionEN("Count")>
    Počet = 1
    Sum = 2
    Min = 3
    Max = 4
    <DescriptionEN("Average")>
    Priemer = 5
    ' Names other files of the program use for these members.
    ziadny = Nie
    Bez_sumary = Nie
    Pocet = Počet
    Suma = Sum
    Sucet = Sum
    Minimova = Min
    Maximova = Max
End Enum
