''' <summary>
''' Shares 0 to 5 with EnumSumary, while 6 to 10 exist only here.
''' </summary>
Public Enum EnumSumaryPivot
    <DescriptionEN("None")>
    Žiadny = 0
    <DescriptionEN("Count")>
    Počet = 1
    Sum = 2
    Min = 3
    Max = 4
    <DescriptionEN("Average")>
    Priemer = 5
    StdDev = 6
    StdDevp = 7
    Var = 8
    Varp = 9
    Cust = 10
End Enum
