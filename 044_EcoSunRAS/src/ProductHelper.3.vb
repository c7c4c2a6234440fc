' Reads stock levels and parameters for catalog products through XPO queries. Each public entry
' point opens its own unit of work and passes it to helper routines, so all reads in one call
' share one session. Single-product stock is resolved from an EAN in up to three lookup steps. The
' list methods build Product objects and then fill their stock and variant data.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel


Partial Public Class ProductHelper
    Inherits ProductHelperBase


    ''' <summary>
    ''' Looks up the stock card in the given warehouse by the catalog EAN first. Only when nothing
    ''' was found and the matching setting is on does it try an extra EAN record, and after that a
    ''' unit-of-measure EAN. Returns zero when no card is found or when AkyStav is neither of the
    ''' two handled values.
    ''' </summary>
    Friend Function GetProductStockByEAN(ProductEAN As String, WarehouseCode As String, AkyStav As eProduktAkyStav) As Decimal
        Dim kar As tKarta
        Dim dae As tEANKarty
        Dim bae As tMjPV
        Dim Vysledok As Decimal

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            kar = (From x In New XPQuery(Of tKarta)(uow)
                   Where x.Katalog.EAN = ProductEAN And x.Sklad.Cislo = WarehouseCode
                   Select x).FirstOrDefault
            If kar Is Nothing And AplikaciaData.Nastavenia.GlobalOasis.ViacEAN Then
                dae = (From x In New XPQuery(Of tEANKarty)(uow)
                       Where x.Ean = ProductEAN
                       Select x).FirstOrDefault

                If dae?.Katalog IsNot Nothing Then
                    kar = (From x In New XPQuery(Of tKarta)(uow)
                           Where x.Katalog.Oid = dae.Katalog.Oid And x.Sklad.Cislo = WarehouseCode
                           Select x).FirstOrDefault
                End If
            End If
            ' Runs after the extra-EAN step, so a unit EAN is tried only when both earlier lookups
            ' came back empty.
            If kar Is Nothing And AplikaciaData.Nastavenia.GlobalOasis.ViacMJ Then
                bae = (From x In New XPQuery(Of tMjPV)(uow)
                       Where x.Ean = ProductEAN
                       Select x).FirstOrDefault

                If bae?.Katalog IsNot Nothing Then
                    kar = (From x In New XPQuery(Of tKarta)(uow)
                           Where x.Katalog.Oid = bae.Katalog.Oid And x.Sklad.Cislo = WarehouseCode
                           Select x).FirstOrDefault
                End If
            End If
            If kar Is Nothing = False Then
                Select Case AkyStav
                    Case eProduktAkyStav.Okamzity
                        Vysledok = kar.Stav
                    Case eProduktAkyStav.Disponibilny
                        Vysledok = kar.DisponibilnyStav
                End Select
            End If
        End Using


        Return Vysledok
    End Function


    Public Function GetProductStocks(Oid As Guid, Optional ChangedAfterDate As Date = Nothing, Optional Oids As List(Of Guid) = Nothing, Optional sposob As eProductChange = eProductChange.All) As List(Of Product)
        Dim Zoznam As List(Of Product)
        Dim dRel As IEnumerable(Of Guid) = Nothing

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            ' The same unit of work is passed to every helper, so the product list and its stock
            ' cards are read in one session.
            Zoznam = DajKatalogStav(Oid, ChangedAfterDate, Oids, sposob, uow)

            For Each item As Product In Zoznam
                NaplnZoznamSklKariet(item.Stock, item.ProductId, uow)

                ' Variant ids are the distinct ProductId values in ZoznamProductStock that equal
                ' this item's id. A product therefore gets at most one variant, and its id is the
                ' product's own.
                dRel = (From x In ZoznamProductStock Where x.ProductId = item.ProductId Select x.ProductId).Distinct

                item.Variants = (From y In dRel Select New ProductVariant With {.VariantId = y}).Distinct?.ToList

                For Each Var As ProductVariant In item.Variants
                    NaplnZoznamSklKariet(Var.Stock, Var.VariantId, uow)
                Next
            Next item
        End Using

        Return Zoznam
    End Function

    Public Function GetProductParameters(Oid As Guid, Optional ChangedAfterDate As Date = Nothing, Optional Oids As List(Of Guid) = Nothing, Optional sposob As eProductChange = eProductChange.All) As List(Of Product)
        Dim Zoznam As List(Of Product)

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            ' The list is returned after the unit of work is disposed, so callers receive it
            ' without a session left open.
            Zoznam = DajKatalogParametre(Oid, ChangedAfterDate, Oids, sposob, uow)
        End Using

        Return Zoznam
    End Function
End Class
