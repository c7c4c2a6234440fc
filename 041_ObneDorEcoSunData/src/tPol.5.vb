' Picks the price level for a document line item and keeps the paired prices, the VAT rate and the
' self-taxation flag in step with the line's document. Two routines look up a price level, one
' from tTovarOdberatelZlava records for the partner and one from MJPV. Both first restore the
' level saved in OldCenovaHladina and save the original level again before overriding it, so
' switching between sources does not leave a stale level. The price handlers fill in the other
' price of a pair from the one just entered, and NastavKomodituVstup sets TuzSamozdanennie from
' the movement type code and reports it through the ZobrazSamozdanenie delegate.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports System.Data.Linq.Mapping
Imports DevExpress.Utils
Imports ObneDor.Fw.Win

Partial Public MustInherit Class tPol
    Inherits XpoEcoSunRocna

    ''' Delegat pre Oberanie zobrazovania su namiesto volitelnosti zaskrtavacieho polickaumoziujuce zadat samozdanenie 

    ' aktualna uprava UpravCenovuHladinuPodlaMJPV - 05.2020 - pre prechod ceny po zmene partnera a/alebo typu dokladu

    Private Function DajCenovaHladina() As eCenovaHladina?
        Dim iCenovaHladina As eCenovaHladina?

        ' With a card group, a row can match either by catalog (TypZlavy 1) or by group (TypZlavy
        ' 0). Without a card group, only catalog rows are searched.
        Dim KSk As tKartaSkupina = SkladKarta.GetKartaSkupina
        Dim KSkOid As Guid? = If(KSk Is Nothing, Nothing, KSk.Oid)
        Dim OrganizaciaOid As Guid = DokladFenrevel.Organizacia.Oid
        Dim SkupinaOid As Guid? = If(DokladFenrevel.Organizacia?.SkupinaPartnerov Is Nothing, Nothing, DokladFenrevel.Organizacia.SkupinaPartnerov.Oid)
        Dim KatalogOid As Guid = SkladKarta.Katalog.Oid

        Dim query As IQueryable(Of eCenovaHladina)
        If KSk IsNot Nothing Then
            ' Sorting TypZlavy descending puts a catalog match ahead of a group match. For
            ' example, a catalog row with level 3 and a group row with level 5 give 3.
            query = From z In Uow.Query(Of tTovarOdberatelZlava)()
                    Where z.Organizacia.Oid = OrganizaciaOid And ((z.TypZlavy = 1 And z.Katalog.Oid = KatalogOid) OrElse (z.TypZlavy = 0 And z.KartaSkupina.Oid = KSkOid))
                    Order By z.TypZlavy Descending
                    Select z.CenovaHladina
        Else
            query = From z In Uow.Query(Of tTovarOdberatelZlava)()
                    Where z.Organizacia.Oid = OrganizaciaOid And z.TypZlavy = 1 And z.Katalog.Oid = KatalogOid
                    Select z.CenovaHladina
        End If

        ' Only when the organization itself has no matching row does the search fall back to its
        ' partner group, and only if the organization belongs to one.
        If query.Count = 0 Then
            If SkupinaOid.HasValue Then

                If KSk IsNot Nothing Then
                    query = From z In Uow.Query(Of tTovarOdberatelZlava)()
                            Where z.Skupina.Oid = SkupinaOid And ((z.TypZlavy = 1 And z.Katalog.Oid = KatalogOid) OrElse (z.TypZlavy = 0 And z.KartaSkupina.Oid = KSkOid))
                            Order By z.TypZlavy Descending
                            Select z.CenovaHladina
                Else
                    query = From z In Uow.Query(Of tTovarOdberatelZlava)()
                            Where z.Skupina.Oid = SkupinaOid And z.TypZlavy = 1 And z.Katalog.Oid = KatalogOid
                            Select z.CenovaHladina
                End If

            End If
        End If

        ' When nothing matches, the result is 0 rather than Nothing, so callers that test the
        ' value as a Boolean see no level.
        iCenovaHladina = If(query.Count > 0, query.FirstOrDefault(), 0)

        Return iCenovaHladina

    End Function
 
    'nastavi cenovu hladinu z toz
    Private Sub UpravCenovuHladinuPodlaTOZ()
        If DokladFenrevel Is Nothing Then Exit Sub
        If Not DokladFenrevelShop?.TpohPredaj Then Exit Sub
        ' All three guards must pass, meaning the document exists, is a sale, and the global
        ' setting is on. Otherwise the card's current level is left untouched.
        If Not CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.TovarovoOdberatelNaPolozku Then Exit Sub   '20220225 doplnene ak TOZ nie je zapnute v Globalsoch

        '20200506
        If OldCenovaHladina Then
            ' A nonzero saved level is put back first, so a level applied earlier for another
            ' partner or document type does not remain after the change.
            DokladFenrevelShop.CenyNaKarte.CenovaHladina = OldCenovaHladina
        End If

        If DokladFenrevelShop.CenyNaKarte Is Nothing Then Exit Sub
        If SkladKarta Is Nothing Then Exit Sub
        If DokladFenrevel?.Organizacia Is Nothing Then Exit Sub
        Dim iCH As eCenovaHladina? = DajCenovaHladina()

        ' A zero result (no matching discount row) leaves the restored level in place.
        If iCH Then 'TOZ
            'schovat povodnu CH
            If OldCenovaHladina = eCenoveHladiny.Žiadna_cena Then OldCenovaHladina = DokladFenrevelShop.CenyNaKarte.CenovaHladina
            DokladFenrevelShop.CenyNaKarte.CenovaHladina = CType(iCH.Value, eCenoveHladiny)
        End If

    End Sub

    Private Sub UpravCenovuHladinuPodlaMJPV()

        '20190627 -po zmene z MJPV na zakaznikovu az ked je vymazana ostava tam voam nastavena
        If OldCenovaHladina Then
            DokladFenrevelShop.CenyNaKarte.CenovaHladina = OldCenovaHladina
        End If

        If MjpvCenovaHladina() Then
            '20200506
            'schovat povodnu CH
            If OldCenovaHladina = eCenoveHladiny.Žiadna_cena Then OldCenovaHladina = DokladFenrevelShop.CenyNaKarte.CenovaHladina
            DokladFenrevelShop.CenyNaKarte.CenovaHladina = MJPV.CenovaHladina
        End If

    End Sub

    Private Function MjpvCenovaHladina() As Boolean
        If DokladFenrevelShop?.CenyNaKarte Is Nothing Then Return False
        If MJPV Is Nothing Then Return False
        If MJPV.VypocetCeny <> eVypocetCenyMJPV.CenováHladina Then Return False
        ' Only levels 1 through 8 are accepted. For example, 0 or 9 returns False even when the
        ' calculation mode is the price level.
        If 0 < MJPV.CenovaHladina And MJPV.CenovaHladina <= 8 Then Return True
        Return False
    End Function

    ''' ak je zadany jeden udaj tak sa dopocitava druhy 
    Private Sub NastavCmCenuBezDphOnChanged(ByVal newValue As Decimal)
        ' Runs only when VAT is computed top-down. newValue is passed as the second argument, and
        ' the first argument, CmCenaBezDph, takes the result.
        If Me.DphVypocet = eDphVypocet.Zhora Or Me.DphVypocet = eDphVypocet.ZdolaAjZhora Then
            PrepoctyOasis.VypocitajCenyZhora(Me.CmCenaBezDph, newValue, Me.DphSadzba, eCharakterCeny.Maloobchodná, Me.ZaokruhlenieCMpriPrepocte(), False)
            EndEdit()
            ' When entry is in the foreign currency, the domestic CenaDph is also derived from
            ' newValue using the document's exchange rate.
            If Me.CudziaMena = True Then
                If Me.ZadavatVCudzejMene = True Then
                    Me.CenaDph = PrepoctyOasis.DajCenuZoZahranicnej(newValue, Me.DokladFenrevel.Kurz, CType(999, eZaokruhlenie))
                    EndEdit()
                End If
            End If
        End If
    End Sub

    Private Sub NastavCmCenuSDphOnChanged(ByVal newValue As Decimal)
        ' Used for bottom-up or no-VAT modes. The VAT-inclusive foreign price is computed from
        ' newValue into lCmCenaDph and then stored.
        If Me.DphVypocet = eDphVypocet.Zdola Or Me.DphVypocet = eDphVypocet.Nepočítať Or Me.DphVypocet = eDphVypocet.ZdolaAjZhora Then
            Dim lCmCenaDph As Decimal
            PrepoctyOasis.VypocitajCenyZdola(newValue, lCmCenaDph, Me.DphSadzba, eCharakterCeny.Veľkoobchodná, Me.ZaokruhlenieCMpriPrepocte(), False)
            Me.CmCenaDph = lCmCenaDph
            EndEdit()
            If Me.CudziaMena = True Then
                If Me.ZadavatVCudzejMene = True Then
                    Me.CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(newValue, Me.DokladFenrevel.Kurz, CType(999, eZaokruhlenie))
                    EndEdit()
                End If
            End If
        End If
    End Sub

    ''' ak je zadany jeden udaj tak sa dopocitava druhy
    Public Sub NastavCenuBezDphOnChanged(ByVal newValue As Decimal)
        If Me.DphVypocet = eDphVypocet.Zhora Or Me.DphVypocet = eDphVypocet.ZdolaAjZhora Then
            Dim lCenaBezDph As Decimal
            ' With self-taxation, no VAT is taken out, so the price without VAT equals the entered
            ' value.
            If TuzSamozdanennie Then
                lCenaBezDph = newValue
            Else
                ' lCenaBezDph receives the computed price. When entry is in the foreign currency,
                ' the same rounding argument as the foreign conversions is used; otherwise the
                ' line's own price rounding is used.
                PrepoctyOasis.VypocitajCenyZhora(lCenaBezDph, newValue, Me.DphSadzba, eCharakterCeny.Maloobchodná, If(Me.ZadavatVCudzejMene, CType(999, eZaokruhlenie), Me.ZaokruhlenieCien()), False)
            End If
            Me.CenaBezDph = lCenaBezDph
            EndEdit()
            If Me.CudziaMena = True Then
                ' Here the direction is reversed: entry is in the domestic currency, so the
                ' foreign VAT-inclusive price is derived from newValue.
                If Me.ZadavatVCudzejMene = False Then
                    Me.CmCenaDph = PrepoctyOasis.DajCenuZTuzemskej(newValue, Me.DokladFenrevel.Kurz, Me.ZaokruhlenieCMpriPrepocte())
                    EndEdit()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the line's rate with the rate of the same kind defined on the document type. It
    ''' returns False when the document, its type, or the matching rate is missing, or when the
    ''' given rate is neither basic nor reduced.
    ''' </summary>
    Public Function NastavDphPodlaTypu(lDphSadzbas As tDphSadzba) As Boolean   '20230814 na malych milisekunoch vstupuju Sadzby z roznych dokladov
        If DokladFenrevel Is Nothing Then Return False
        If DokladFenrevel.Typ Is Nothing Then Return False

        If lDphSadzbas.TypDph = eDphTyp.Základná Then
            If DokladFenrevel.Typ.DphSadzbaZakladna Is Nothing Then Return False
            DphSadzba = DokladFenrevel.Typ.DphSadzbaZakladna
            Return True
        End If

        If lDphSadzbas.TypDph = eDphTyp.Znížená Then
            If DokladFenrevel.Typ.DphSadzbaZnizena Is Nothing Then Return False
            DphSadzba = DokladFenrevel.Typ.DphSadzbaZnizena

            Return True
        End If

        Return False
    End Function

    Public Sub NastavKomodituVstup(lKarta As tKarta)

        ' Applies only to purchase documents.
        If DokladFenrevelShop Is Nothing OrElse DokladFenrevelShop.TpohNakup = False Then Exit Sub
        Dim MamKomoditu As Boolean = False

        ' The movement code stays 0 when the document type or its movement type is missing, and 0
        ' matches none of the ranges below.
        Dim TypPohybu As Integer = 0
        If Not CType(DokladFenrevelShop, tDoklad).Typ Is Nothing Then
            If Not CType(DokladFenrevelShop, tDoklad).Typ.TypPohybu Is Nothing Then TypPohybu = CType(DokladFenrevelShop, tDoklad).Typ.TypPohybu.Kod
        End If


        ' Codes 100 through 114 and 450 through 454 count as commodity movements.
        If (TypPohybu >= 100 And TypPohybu < 115) Or (TypPohybu >= 450 And TypPohybu < 455) Then MamKomoditu = True
        ' Codes 118 and 468 always turn self-taxation on and show the option, whatever the item
        ' and the global settings.
        If TypPohybu = 118 Or TypPohybu = 468 Then
            TuzSamozdanennie = True
            If Not ZobrazSamozdanenie Is Nothing Then
                ZobrazSamozdanenie(True)
            End If
        Else

            If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyKomodity And MamKomoditu = True Then

                If lKarta?.Katalog?.ColnySadzobnik?.Komodita Then
                    ' A commodity item is self-taxed only when the document has an ICDPH value and
                    ' the code is not 102. The option is shown in both cases, so code 105 gives
                    ' True and code 102 gives False, both visible.
                    If DataSpolFun.MaHodnotu(DokladFenrevelShop.ICDPH) AndAlso TypPohybu <> 102 Then 'PREMIESTNOVANIE
                        TuzSamozdanennie = True
                    Else
                        TuzSamozdanennie = False
                    End If
                    ' ZobrazSamozdanenie is a delegate that may be unset, so each call is guarded.
                    If Not ZobrazSamozdanenie Is Nothing Then
                        ZobrazSamozdanenie(True)
                    End If
                Else
                    TuzSamozdanennie = False
                    If Not ZobrazSamozdanenie Is Nothing Then
                        ZobrazSamozdanenie(False)
                    End If

                End If
            Else
                ' Without the global commodity module or a commodity movement code, self-taxation
                ' is cleared and the option is hidden.
                TuzSamozdanennie = False
                If Not ZobrazSamozdanenie Is Nothing Then

                    ZobrazSamozdanenie(False)
                End If

            End If
        End If

    End Sub

End Class
