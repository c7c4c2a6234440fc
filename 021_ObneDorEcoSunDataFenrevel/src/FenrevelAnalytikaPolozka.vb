''' <summary>
''' Holds one line of data as settable properties with no logic. Only Zakazka starts as
''' String.Empty; the other strings start as Nothing and the Guids as Guid.Empty, so readers must
''' allow for unset values. Nothing ties the Decimal amounts, such as Mnozstvo, Cena and Hodnota, to
''' each other, so the code that fills them keeps any relation between them.
''' </summary>
Public Class FenrevelAnalytikaPolozka
    Public Property ZakazkaOid As Guid
    Public Property Zakazka As String = String.Empty
    Public Property KatalogOid As Guid
    Public Property Doklad As FenrevelAnalytikaDoklad
    Public Property Oid As Guid
    Public Property PolozkaOPFOid As Guid
    Public Property ZbernaPolozkaOid As Guid
    Public Property ZbernaPolozkaDokladOid As Guid
    Public Property ZbernyDLOid As Guid
    Public Property Fakturacia As FenrevelAnalytikaFakturacia
    Public Property ProduktKluc As String
    Public Property Kod As String
    Public Property Produkt As String
    Public Property MJ As String
    Public Property Sklad As String
    Public Property SkladOid As Guid
    Public Property KartaOid As Guid
    Public Property Hodnota As Decimal
    Public Property Marza As Decimal
    Public Property Naklady As Decimal
    Public Property Mnozstvo As Decimal
    Public Property Prijem As Decimal
    Public Property Vydaj As Decimal
    Public Property Cena As Decimal
    Public Property NakupnaCena As Decimal
    Public Property CenaPredZlavouDostupna As Boolean
    Public Property Zlava As Decimal
    Public Property Nevybavene As Decimal
    Public Property NevybavenaHodnota As Decimal
End Class
