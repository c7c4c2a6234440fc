''' <summary>
''' Aggregate chosen for a pivot field, 0 to 10; aliases reuse those values, so compare values
''' rather than names.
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
    ' Names other files of the program use for these members.
    ziadny = Žiadny
    Bez_sumary = Žiadny
    Pocet = Počet
    Suma = Sum
    Sucet = Sum
    Minimova = Min
    Maximova = Max
    Vlastna = Cust
    StandardDeviation = StdDev
    Odchylka = StdDev
    StandardDeviationP = StdDevp
    Odchylka_n = StdDevp
    Variancia = Var
    Variance = Var
    VarianciaP = Varp
    Variance_n = Varp
    ''' <summary>
    ''' Ciselne_pocty_distinct has the value 11 of its own, one past Cust, and is no alias.
    ''' </summary>
    Ciselne_pocty_distinct = 11
End Enum
