' Works out the customer-card discount on a document according to the shop-wide
' ZlavaZakaznickeKartyTyp setting. ZakaznickaKartaPrirad attaches a card, resets the card amounts
' and fills them for the active type. ZakaznickaKartaVyhodnotit reruns that step and then calls
' the evaluation hook for the type. ZakaznickaKartaGenerovatPohyb clears existing card movements
' and, unless the document is deleted, calls the movement hook for the type. The hooks are empty
' Overridable subs here, so derived classes supply the actual behaviour; the class also starts a
' background packaging recalculation and declares two enums.
Partial Public MustInherit Class tDoklad
    Inherits tDokladFenrevelShop
    Implements iSchvalovanie

#Region "METODY ZAKAZNICKA KARTA"

    ''' <summary>
    ''' Ak sa doklad in memory hned po vytvoreni prepoji cez toto (nasleduje generovanie pohybov resp. vyhodnocovania proti vytvorenemu dokladu)
    ''' </summary>
    ''' <param name="pZakaznickaKarta"></param>
    Public Sub ZakaznickaKartaPrirad(pZakaznickaKarta As tZakaznickaKarta)
        ' The three amounts are zeroed first, so card types that compute nothing here
        ' (CenovaHladina, OkamzitaNaSkupinuLimit, KumulovanaKvantum) leave them at 0 and no stale
        ' values survive a reassignment.
        ZakaznickaKarta = pZakaznickaKarta
        ZakaznickaKartaObrat = 0
        ZakaznickaKartaNarok = 0
        ZakaznickaKartaUplatnene = 0

        ' ZlavaIndividPercento is not reset here, so for Okamzita with a zero card percentage the
        ' document keeps its previous individual discount.
        Select Case AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Okamzita
                ' The null-conditional check also covers a Nothing card, because Nothing IsNot
                ' Nothing is False.
                If ZakaznickaKarta?.Typ IsNot Nothing AndAlso ZakaznickaKarta.Typ.Percento <> 0 Then
                    ZlavaIndividPercento = ZakaznickaKarta.Typ.Percento
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.CenovaHladina
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratova
                If ZakaznickaKarta?.Typ?.ObratovaZlava IsNot Nothing Then
                    ' Turnover is taken from the card using its ObratovaZlavaPocetDni, and that
                    ' turnover then picks the percentage from the card type's ObratovaZlava.
                    ZakaznickaKartaObrat = ZakaznickaKarta.VratZakaznickaKartaObrat(ZakaznickaKarta.ObratovaZlavaPocetDni)
                    ZlavaIndividPercento = ZakaznickaKarta.VratZakaznickaKartaObratovaZlavaPercento(ZakaznickaKarta.Typ.ObratovaZlava, ZakaznickaKartaObrat)
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaObratova
                If ZakaznickaKarta?.Typ?.ObratovaZlava IsNot Nothing Then
                    ZakaznickaKartaObrat = ZakaznickaKarta.VratZakaznickaKartaObrat(ZakaznickaKarta.ObratovaZlavaPocetDni)
                    Dim vPercento = ZakaznickaKarta.VratZakaznickaKartaObratovaZlavaPercento(ZakaznickaKarta.Typ.ObratovaZlava, ZakaznickaKartaObrat)

                    If vPercento <> 0 Then
                        ' The entitlement is the turnover minus the value VypocitajZlavuNaCene
                        ' returns for that turnover and percentage, with 2 as the last argument;
                        ' for example, turnover 1000 with a returned 950 gives Narok 50. A zero
                        ' percentage leaves Narok at 0.
                        Dim vZlavaSuma = PrepoctyOasis.VypocitajZlavuNaCene(ZakaznickaKartaObrat, vPercento, 2)
                        ZakaznickaKartaNarok = ZakaznickaKartaObrat - vZlavaSuma
                    End If
                    ' The applied sum is read even when the percentage is 0, so it always reflects
                    ' the document's current lines.
                    ZakaznickaKartaUplatnene = VratSumaPolozkyKumulovanaObratova()
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratovaPlusKumulovanaObratova
                If ZakaznickaKarta?.Typ IsNot Nothing Then
                    ' Unlike the other turnover types, this one needs only Typ rather than
                    ' ObratovaZlava and passes 0 to VratZakaznickaKartaObrat; the entitlement
                    ' comes from the card for this document's Oid.
                    ZakaznickaKartaObrat = ZakaznickaKarta.VratZakaznickaKartaObrat(0)
                    ZakaznickaKartaNarok = ZakaznickaKarta.VratZakaznickaKartaNarok(Oid)
                    ZakaznickaKartaUplatnene = VratSumaPolozkyKumulovanaObratova()
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaBodyDarceky
                If ZakaznickaKarta?.Typ?.ObratovaZlava IsNot Nothing Then
                    ZakaznickaKartaObrat = ZakaznickaKarta.VratZakaznickaKartaObrat(ZakaznickaKarta.ObratovaZlavaPocetDni)
                    ZakaznickaKartaNarok = ZakaznickaKarta.VratZakaznickaKartaNarok(Oid)
                    ' This type sums the applied amount with the points-and-gifts variant instead
                    ' of the cumulative-turnover one.
                    ZakaznickaKartaUplatnene = VratSumaPolozkyKumulovanaBodyDarceky()
                End If
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaNaSkupinuLimit
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaKvantum
        End Select
    End Sub

    ''' <summary>
    ''' Pri vyhodnoteni podla integracneho rozhrania a pri importe z DBF
    ''' </summary>
    Public Sub ZakaznickaKartaVyhodnotit()
        ' Without a card or card type nothing is recomputed, and existing amounts and
        ' ZlavaIndividPercento stay as they are.
        If ZakaznickaKarta?.Typ Is Nothing Then Exit Sub

        ' Reassigning the same card refreshes turnover, entitlement and applied amounts before the
        ' type hook reads them.
        ZakaznickaKartaPrirad(ZakaznickaKarta)

        Select Case AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Okamzita
                'nerobi sa nic
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.CenovaHladina
                'nerobi sa nic
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratova
                'nerobi sa nic
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaObratova
                ZakaznickaKartaVyhodnotitKumulovanaObratova()
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratovaPlusKumulovanaObratova
                ZakaznickaKartaVyhodnotitOkamzitaObratovaPlusKumulovanaObratova()
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaBodyDarceky
                ZakaznickaKartaVyhodnotitKumulovanaBodyDarceky()
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaNaSkupinuLimit
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaKvantum
        End Select
    End Sub

    ''' <summary>
    ''' Generuje pohyby okrem toho ktory sa generuje ihned v ZakaznickaKartaPrirad, tieto sa generuju v metode beforeSave, pohyby sa generuju hned a nie v priebehu (ako okamzita zlava, ale pohyb sa zapise pri kazdej uhrade)
    ''' </summary>
    Public Sub ZakaznickaKartaGenerovatPohyb()
        ' This exit comes before the clearing step, so a document without a card keeps any
        ' movements it already has.
        If ZakaznickaKarta?.Typ Is Nothing Then Exit Sub

        ' Old movements are removed before new ones are generated, so repeated calls do not
        ' duplicate them; a deleted document still gets its movements removed before the next line
        ' exits.
        ZakaznickaKartaPohybVymazat()

        If IsDeleted = True Then Exit Sub

        Select Case AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.Okamzita
                'nerobi sa nic
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.CenovaHladina
                'nerobi sa nic
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratova
                ' OkamzitaObratova produces movements here even though ZakaznickaKartaVyhodnotit
                ' does nothing for it.
                ZakaznickaKartaGenerovatPohybOkamzitaObratova()
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaObratova
                ZakaznickaKartaGenerovatPohybKumulovanaObratova()
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaObratovaPlusKumulovanaObratova
                ZakaznickaKartaGenerovatPohybOkamzitaObratovaPlusKumulovanaObratova()
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaBodyDarceky
                ZakaznickaKartaGenerovatPohybKumulovanaBodyDarceky()
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.OkamzitaNaSkupinuLimit
            Case tNastaveniaShopGlobal.eZakaznickeKartyTyp.KumulovanaKvantum
        End Select
    End Sub

#End Region

#Region "METODY ZAKAZNICKA KARTA UPRANY"

    'Core
    Public Overridable Sub ZakaznickaKartaVyhodnotitKumulovanaObratova()
    End Sub

    'Core
    Public Overridable Sub ZakaznickaKartaVyhodnotitOkamzitaObratovaPlusKumulovanaObratova()
    End Sub

    ''' <summary>
    ''' Base hook for KumulovanaBodyDarceky evaluation; without an override
    ''' ZakaznickaKartaVyhodnotit does nothing for this type.
    ''' </summary>
    Public Overridable Sub ZakaznickaKartaVyhodnotitKumulovanaBodyDarceky()
    End Sub

    'Core
    Public Overridable Sub ZakaznickaKartaGenerovatPohybOkamzitaObratova()
    End Sub

    'Core
    Public Overridable Sub ZakaznickaKartaGenerovatPohybKumulovanaObratova()
    End Sub

    'Core
    Public Overridable Sub ZakaznickaKartaGenerovatPohybOkamzitaObratovaPlusKumulovanaObratova()
    End Sub

    ''' <summary>
    ''' Base hook for KumulovanaBodyDarceky movements; without an override no movements are created
    ''' after the old ones are cleared.
    ''' </summary>
    Public Overridable Sub ZakaznickaKartaGenerovatPohybKumulovanaBodyDarceky()
    End Sub

#End Region

#Region "PrepocetNorritecObalovAsync"

    ''' <summary>
    ''' As an Async Sub it returns to the caller at the first Await, so callers can neither wait for
    ''' the recalculation nor catch its exceptions.
    ''' </summary>
    Public Async Sub PrepocetNorritecObalovAsync()
        'Ak v aplikacii su vypnute obaly netreba ich prepocitavat. Usetrim cas pri libatim dokumente (napriklad n-tisic riadkov).
        If AplikaciaDataEcoSun?.Nastavenia?.Global?.FenrevelModulyObaly = False Then Exit Sub

        ' If AplikaciaDataEcoSun, Nastavenia or Global is Nothing, the check above yields Nothing,
        ' which If treats as False; only an explicit False skips the recalculation. The work runs
        ' on a thread-pool thread with Nothing as the second argument.
        Await Task.Run(Sub()
                           tKartaStavOrganizacia.PrepocetSaldoObalovBezProgressBaru(AplikaciaDataEcoSun, Nothing)
                       End Sub)
    End Sub

#End Region

    ''' <summary>
    ''' Values step by 10 up to 80 and each has a Description for display.
    ''' </summary>
    Public Enum eStavStiahnutyScan
        <ComponentModel.Description("Nedefinovaný")> Nedefinovany = 0
        <ComponentModel.Description("Stiahnutý DL")> StiahnutyDL = 10
        <ComponentModel.Description("Stiahnutá FA")> StiahnutaFA = 20
        <ComponentModel.Description("Stiahnutý VP")> StiahnutyVP = 30
        <ComponentModel.Description("Vyskladnený DL")> VyskladnenyDL = 40
        <ComponentModel.Description("DL pripravený na balenie")> PripravenyNaZabalenieDL = 50
        <ComponentModel.Description("Zabalený DL")> ZabalenyDL = 60
        ' First and second download of the document's scan (TerminalEanAndroidDorraTix, Pelvino: the second writes NazovScan2).
        <ComponentModel.Description("Prvé stiahnutie")> Prvy = 70
        <ComponentModel.Description("Druhé stiahnutie")> Druhe = 80
        ' s13g002f: names of the other data version the document windows (002, issue 23) use
        <System.ComponentModel.Browsable(False)> ak_NE = 90
        <System.ComponentModel.Browsable(False)> ZmenenyStav = 91
        ' s18b: states the Pelvino windows (002 uPanelGridPelvinoPE, GridPelvinoVE) set and list
        <ComponentModel.Description("Sken skontrolovaný")> StiahnutyScanSkontrolovany = 100
        <ComponentModel.Description("Uzavretý")> Uzavrety = 101
    End Enum

    ''' <summary>
    ''' Each value is an explicit Integer (10, 20, 30), so stored values stay stable if members are
    ''' reordered.
    ''' </summary>
    Public Enum eAkyCiselnyRad As Integer
        CiselnyRad = 10
        CiselnyRad2 = 20
        CiselnyRad3 = 30
    End Enum

End Class
