''' <summary>
''' Holds eighteen Decimal settings in one value type with no logic of its own. Each one is zero
''' until it is assigned, and assigning the structure copies every value, so a change made to a copy
''' leaves the source unchanged.
''' </summary>
Public Structure ObjDanoveKonstanty
  Public Property DoSumyCelaNCZD As Decimal
  Public Property VyskaNZCD As Decimal
  Public Property SumaPreKratenieNCZD As Decimal
  Public Property SumaKdeManzelkaBezNCZD As Decimal
  Public Property OdSumyNulovaNCZD As Decimal
  Public Property ZivotneMinimum As Decimal
  Public Property KonstantaPreVypocetNCZD As Decimal

  Public Property BonusNovyDo18 As Decimal
  Public Property BonusNovyNad18 As Decimal
  Public Property BonusNovyDo15 As Decimal
  Public Property BonusNovyNad15 As Decimal

  Public Property PlnyDBDoSumy As Decimal
  Public Property PercentoDB1 As Decimal
  Public Property PercentoDB2 As Decimal
  Public Property PercentoDB3 As Decimal
  Public Property PercentoDB4 As Decimal
  Public Property PercentoDB5 As Decimal
  Public Property PercentoDB6 As Decimal

End Structure
