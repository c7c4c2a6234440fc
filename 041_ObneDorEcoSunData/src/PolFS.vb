' Written from its caller (EcoSunXmlExportBase.NaplnPolozku): the plain XML record of one item of an
' exported invoice/delivery note (tPolFS), with copies of its catalogue entry, stock card and warehouse.
Public Class PolFS
    Public Property Oid As Guid
    Public Property Poradie As Decimal
    Public Property Cislo As String
    Public Property Nazov As String
    Public Property MJ As String
    Public Property Vydaj As Decimal
    Public Property Vydaj_mj As Decimal
    Public Property Prijem As Decimal
    Public Property Prijem_mj As Decimal
    Public Property CenaBezDPH As Decimal
    Public Property CenaDPH As Decimal
    Public Property Cena_mj As Decimal
    Public Property CmCenaBezDPH As Decimal
    Public Property CmCenaDPH As Decimal
    Public Property PercentoDPH As Decimal
    Public Property DphPlnenie As String
    Public Property Koeficient As Boolean
    Public Property PomernyOdpocet As Decimal
    Public Property BezKrateniaZakladu As Boolean
    Public Property Katalog As Katalog
    Public Property Karta As Karta
    Public Property Sklad As Sklad
    Public Property TuzSamozdanenie As Boolean
    Public Property Poznamka As String
End Class
