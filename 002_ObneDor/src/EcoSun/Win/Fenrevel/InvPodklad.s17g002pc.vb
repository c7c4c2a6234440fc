Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
' s17 g002pc: the rows of the inventory sheet (TlacakInvPodklad, Tlacak.InvPodklad.vb) that no part holds; members are
' those the print fills and reads (one row per stock card, its lot balances, the period's stock movements).

''' <summary>
''' One stock movement of the period (a DL line or its lot line) that the to-date balances and average price are
''' summed from.
''' </summary>
Public Class PolAktMesiac
    Public Property OidKarty As Guid
    Public Property Datum As Date
    Public Property Sarza As String
    Public Property Prijem_mj As Decimal
    Public Property Vydaj_mj As Decimal
    Public Property CenaPriem As Decimal
End Class

''' <summary>
''' The balance of one lot of a stock card (Oid = the card's Oid): now, in the period and to the sheet's date.
''' </summary>
Public Class InvPodkladSarze
    Public Property Oid As Guid
    Public Property Sarza As String
    Public Property Expiracia As Date
    Public Property Stav As Decimal
    Public Property StavObdo As Decimal
    Public Property StavKDatumu As Decimal
End Class

''' <summary>
''' One row of the inventory sheet: a stock card of the chosen warehouse with its balances and prices.
''' </summary>
Public Class InvPodklad
    Public Property Oid As Guid
    Public Property Nazov As String
    Public Property Cislo As String
    Public Property EAN As String
    Public Property MJ As String
    Public Property Balenie As Decimal
    Public Property CenaPriemerna As Decimal
    Public Property CenaPriemObdo As Decimal
    Public Property Stav As Decimal
    Public Property PlatnostKarty As ePlatnostKarty
    Public Property StavObdo As Decimal
    Public Property StavKDatumu As Decimal
    Public Property DisponibilnyStav As Decimal
    Public Property VydajDenny As Decimal
    Public Property CenaDphObdo As Decimal
    Public Property SkupinaOid As Guid
    Public Property OznacX As String
    Public Property OznacVx As String
    Public Property CharakterKar As eCharakterKarty
    Public Property KatalogCislo As String
    Public Property SkladCislo As String
    Public Property KartaSkupina As String
    Public Property HlavnyDodavatel As String
    Public Property SkladovaPoziciaNazov As String
    Public Property StavySarze As List(Of InvPodkladSarze)
End Class
End Namespace
