''' <summary>
''' Holds a Guid, a SkladCislo string and a tKomponentar collection as plain public fields, with no
''' logic of its own.
''' </summary>
Public Class clsKartaAKomponenty
    Public KatalogOid As Guid
    Public SkladCislo As String
    Public Komponenty As ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tKomponentar)

End Class
