' Reads and updates catalog items (tKatalog) for an e-shop through short-lived EcoSun units of
' work. UpdateProductStatus finds one item by Oid or by code and writes the status to it and to
' its variant parent. GetProductOids returns only Guids and leaves loading the items to the
' caller. GetProducts first fills the instance fields for price lists, global settings, price
' levels and price state. It then builds Product objects from the unbound list and the DajKatalog
' result, so those fields must be set before any product is built.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Public Partial Class ProductHelper
    Inherits ProductHelperBase

    Dim zoznamNeviazanychSklKariet As List(Of tKarta)
    Dim zoznamNeviazanychKatalog As List(Of tKatalog)
    Dim zoznamKarietSady As List(Of tKarta)

    ''' <summary>
    ''' Snapshot of every tCennik holding its Oid, price kind and level, refilled on each
    ''' GetProducts call.
    ''' </summary>
    Private zoznamCennikov As List(Of CennikHlp)

    Private ZoznamProductStock As List(Of ProductStock)
    Private ZoznamParameters As List(Of ProductParameter)

    Dim ZoznamVariantov As List(Of ProductVariant)

    Dim Zaokruhlenie As eZaokruhlenie
    Dim CenyStav As clsCenyStav1


    ''' <summary>
    ''' Set from the unit of work's settings in GetProducts and reloaded there before products are
    ''' built.
    ''' </summary>
    Friend GlobalOasis As tNastaveniaOasisGlobal

    ''' <summary>
    ''' Starts empty and is replaced by DajOstatneHladiny in GetProducts.
    ''' </summary>
    Dim HladinyCien As New List(Of eCenoveHladiny)

    Sub New(id As String)
        MyBase.New(id)
        HladinyCien = New List(Of eCenoveHladiny)
    End Sub


    ''' <summary>
    ''' Ak sa skúsime šahať do databázy priamo a takým spôsobom, čo nie je robustný voči zmenám
    ''' Funkcia je zatiaľ jedna z tých, o ktoré sa budeme snažiť zbaviť, času je ale málo
    ''' </summary>
    Public Function UpdateProductStatus(productEshopStatus As ProductEshopStatus) As Boolean
        Dim OK As Boolean = False

        ' Quits only when both the id and the code are empty; one of them is enough to search.
        If (productEshopStatus?.ProductId.IsEmpty() = True AndAlso productEshopStatus?.ProductCode.IsEmpty() = True) Then
            Return False
        End If

        Using UW As New UnitOfWorkEcoSun(AplikaciaData)
            Dim Katalog As tKatalog = Nothing
            If productEshopStatus?.ProductId.IsNotEmpty() = True Then
                ' An empty Guid is skipped and not searched, so the lookup falls back to the code
                ' (Cislo) below.
                If productEshopStatus.ProductId <> Guid.Empty Then
                    Katalog = UW.FindObject(Of tKatalog)(CriteriaOperator.Parse("Oid=?", productEshopStatus.ProductId))
                End If
            End If
            If Katalog Is Nothing AndAlso productEshopStatus.ProductCode.IsNotEmpty() = True Then
                Katalog = UW.FindObject(Of tKatalog)(CriteriaOperator.Parse("Cislo=?", productEshopStatus.ProductCode))
            End If
            If Katalog IsNot Nothing Then
                Dim eshopStavProduktu As eEshopStavProduktu = productEshopStatus.Status
                Katalog.EshopStavProduktu = eshopStavProduktu
                ' The variant parent gets the same status as its child.
                If Katalog.VariantRodic IsNot Nothing Then
                    Katalog.VariantRodic.EshopStavProduktu = eshopStavProduktu
                End If
                ' The result is True and changes are committed only when a catalog item was found;
                ' otherwise nothing is saved.
                OK = True
                UW.CommitChanges()
            End If
        End Using

        Return OK
    End Function

    ''' <summary>
    ''' nevyplníme objekt katalogu a to nechám až na volajúcom
    ''' </summary>
    Public Function GetProductOids(Optional datum As Date = Nothing, Optional sposob As eProductChange = eProductChange.All, Optional LenSoSkupinami As Boolean = False) As List(Of Guid)
        Dim zoznam As New List(Of Guid)

        Using UW As New UnitOfWorkEcoSun(AplikaciaData)
            ' The unit of work is disposed right after this call, so only Guids leave the method.
            zoznam = DajKatalogOid(UW, datum, sposob, LenSoSkupinami)
        End Using

        Return zoznam
    End Function

    Public Function GetProducts(Oid As Guid, Optional ChangedAfterDate As Date = Nothing, Optional Oids As List(Of Guid) = Nothing, Optional sposob As eProductChange = eProductChange.All) As List(Of Product)
        Dim zoznam As New List(Of Product)
        Using UW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
            zoznamCennikov = (From c As tCennik In UW.Query(Of tCennik)() Select New CennikHlp() With {.Oid = c.Oid, .DruhCeny = c.DruhCeny, .Hladina = c.PlatiPreCenu}).ToList()

            GlobalOasis = CType(UW.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
            ' A failed DeepReload is ignored, and the settings already loaded stay in use.
            Try
                GlobalOasis.DeepReload(False)
            Catch ex As Exception

            End Try
            ' Base prices, other price levels and price state are prepared in this order before
            ' any DajProdukt call.
            NastavCenyNaKarte(UW, dp.ZakladnaHladina, True)
            HladinyCien = DajOstatneHladiny(UW)
            CenyStav = New clsCenyStav1(Me, UW)

            Dim Kataloz As List(Of tKatalog) = DajKatalog(Oid, ChangedAfterDate, Oids, sposob, UW)
            ' Unbound items are built with the flag True and added ahead of the DajKatalog items,
            ' which use False.
            If zoznamNeviazanychKatalog IsNot Nothing Then
                For Each item In zoznamNeviazanychKatalog
                    Dim produkt As Product = DajProdukt(item, UW, True)
                    If produkt IsNot Nothing Then
                        zoznam.Add(produkt)
                    End If
                Next
            End If

            If Kataloz IsNot Nothing Then
                For Each item In Kataloz
                    Dim produkt As Product = DajProdukt(item, UW, False)
                    ' DajProdukt may return Nothing, and such items are left out, so an empty list
                    ' can come back.
                    If produkt IsNot Nothing Then
                        zoznam.Add(produkt)
                    End If
                Next
            End If


        End Using

        Return zoznam
    End Function

End Class
