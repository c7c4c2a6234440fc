' Contract for an object exposing two read-only collections, of tBilancia and tPraca, and four
' settable Decimal totals.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

#Region "Ďalšie rozhranie financie"

Public Interface iBilancia

    ReadOnly Property Bilancia As XPCollectionSun(Of tBilancia)

    ReadOnly Property Prace As XPCollectionSun(Of tPraca)

    Property NakladyFENREVEL As Decimal

    Property NakladyPrace As Decimal

    Property Naklady As Decimal

    Property Vynosy As Decimal

End Interface

#End Region
