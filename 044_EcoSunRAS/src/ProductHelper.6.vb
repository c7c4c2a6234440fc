' Fills a product's data from a catalog entry and its unit of work: the quantity that could be
' produced from component stock, the checked categories and the variants. Categories come from the
' catalog's semicolon-separated CheckedOid string, and nodes at or under a tree node named
' "filter" are returned as filter/category pairs. Each variant's Stock list is filled by
' NaplnZoznamSklKariet.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Partial Public Class ProductHelper
    Inherits ProductHelperBase

    Friend Class CennikHlp
        Friend Oid As Guid
        Friend DruhCeny As eDruhCeny
        Friend Hladina As tCennik.eHladina
    End Class

    Friend Enum eProduktAkyStav As Integer
        Okamzity = 0
        Disponibilny = 1
    End Enum

    ''' <summary>
    ''' Only product and set cards get a value. With dp.Liberty the main component's stock is used,
    ''' or 0 if there is none. With dp.Samtek the lowest stock of all components is used, so stocks
    ''' of 5, 2 and 8 give 2. With neither flag the value is 0.
    ''' </summary>
    Private Sub PridajMozneVyrobit(s As ProductStock, katalog As Guid, uow As UnitOfWorkEcoSun)
        If s.Typ <> eTypKarty.Výrobok AndAlso s.Typ <> eTypKarty.Sada Then Exit Sub

        Dim pocet As Decimal = 0
        If dp.Liberty Then
            Dim qKomp = From k In uow.Query(Of tKomponentar)()
                        Where k.Vyrobok.Katalog.Oid = katalog And k.HlavnyKomponent And k.Vyrobok.Oid = s.KartaOid
            pocet = qKomp.Select(Function(k) k.Komponent.Stav).FirstOrDefault
        ElseIf dp.Samtek Then
            Dim qKomp = From k In uow.Query(Of tKomponentar)()
                        Where k.Vyrobok.Katalog.Oid = katalog And k.Vyrobok.Oid = s.KartaOid
            pocet = qKomp.Select(Function(k) k.Komponent.Stav).Min
        End If

        s.PossibleToProduce = pocet
    End Sub
    Private Sub NaplnZoznamKategorii(zoznamKategorii As ICollection(Of Guid), katalog As tKatalog)
        If String.IsNullOrEmpty(katalog.CheckedOid) Then Exit Sub

        ' Guid.Parse throws on any segment that is not a GUID.
        Dim pom() As String = katalog.CheckedOid.Split(";"c)
        For Each s As String In pom
            zoznamKategorii.Add(Guid.Parse(s))
        Next
    End Sub
    Private Sub NaplnZoznamFilterKategorii(zoznamKategorii As ICollection(Of Guid), zoznamFilterKategorii As ICollection(Of ProductFilterCategory), katalog As tKatalog)
        If String.IsNullOrEmpty(katalog.CheckedOid) Then Exit Sub

        Dim oid As Guid
        Dim pom() As String = katalog.CheckedOid.Split(";"c)
        For Each s As String In pom
            ' Segments that cannot be parsed are skipped here.
            If Not Guid.TryParse(s, oid) Then Continue For
            Dim strom = katalog.Uow.GetObjectByKey(Of tKategorieStrom)(oid)
            ' A key with no tree object is not a filter, so it still goes to the plain category
            ' list.
            If Not JeFilter(strom) Then
                zoznamKategorii.Add(oid)
            Else
                ' Filter holds the parent's Oid, so checking Red under Filter > Color gives Filter
                ' = Color and Category = Red.
                If strom.Rodic IsNot Nothing Then
                    zoznamFilterKategorii.Add(New ProductFilterCategory With
                                              {
                                                .Filter = strom.Rodic.Oid,
                                                .Category = oid
                                              })
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Walks up the Rodic chain, and the name match ignores case and surrounding spaces.
    ''' </summary>
    Private Function JeFilter(pStrom As tKategorieStrom) As Boolean
        If pStrom Is Nothing Then Return False
        If pStrom.Nazov.IsNotEmpty AndAlso pStrom.Nazov.ToLower.Trim = "filter" Then Return True
        If pStrom.Rodic IsNot Nothing Then Return JeFilter(pStrom.Rodic)

        Return False
    End Function
    Private Sub NaplnZoznamVariantov(ByVal variants As List(Of ProductVariant), katalog As tKatalog)

        For Each var As tKatalog In katalog.Varianty
            Dim v As ProductVariant = New ProductVariant With
                {
                   .Code = var.Cislo,
                   .Name = var.Nazov,
                   .VariantId = var.Oid,
                   .EAN = var.EAN,
                   .CatalogCode = var.KatalogoveCislo
                }
            variants.Add(v)

            NaplnZoznamSklKariet(v.Stock, var.Oid, katalog.Uow)
        Next
    End Sub

End Class
