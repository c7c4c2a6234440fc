''' <summary>
''' One foreign-stay segment with its country, dates and hours.
''' </summary>
Public Structure Zahranicie
    Public Property DatumOD As Date ''akt. dat && PocetHodin 
    Public Property DatumDO As Date ''akt. dat && PocetHodin
    Public Property Stat As tStat
    Public Property PocetHodin As Decimal
    Public Property spracovat As Boolean
End Structure
