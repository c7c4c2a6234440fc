' Adds to the document class the logic that reacts to a change of document type, picks the VAT
' fulfilment record (tDphPlnenie) for each line, reconverts line prices between domestic and
' foreign currency, and applies or removes document-level discounts. Most methods walk
' PolozkyBase, change line prices or VAT fields, then call Prepocet so the document totals follow
' the lines, and several also call EndEdit. Discounts keep the pre-discount line prices in the
' ...PredZlD fields, which are filled only while MaZlavy is false, so VyratajZlavuNaDoklade1 and
' ZrusVsetkyNaDoklade work as a pair. On a type change, the old and new movement-type codes decide
' which per-line adjustments run.
Imports System.Xml.Serialization
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Reflection.Assembly
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Data.SqlClient


Partial Public MustInherit Class tDoklad
  Inherits tDokladFenrevelShop
  Implements iSchvalovanie


#Region "Atributy,Kostruktor"

#End Region


#Region "Nastavanie nazvu/popisu dokladu/polozky"

  ''' <summary>
  ''' Sets Popis from the new type's name. The only exception is when the type object is unchanged
  ''' and an old Popis value is recorded; then that old value is put back. With Typ Nothing, Popis
  ''' becomes Nothing.
  ''' </summary>
  Private Sub NastavPopis(OldTyp As tDokladTyp)
    If OldTyp Is Nothing Then
      Popis = Typ?.Nazov
    ElseIf Typ Is OldTyp Then
      If GetOldValue("Popis", Nothing) IsNot Nothing Then
        Popis = GetOldValue("Popis", Nothing).ToString
      Else
        Popis = Typ?.Nazov
      End If
    Else
      Popis = Typ?.Nazov
    End If
  End Sub

#End Region


#Region "Metody"

  ''' <summary>
  ''' Re-applies the VAT rate, prices, self-assessment flag and VAT fulfilment on each line after
  ''' the type changed from OldTyp to Typ, then recalculates. With no Typ it does nothing, not even
  ''' the description update. With no OldTyp, only the stock-card rate rule for the codes checked
  ''' further down, the zero-rate rule and the fulfilment lookup run.
  ''' </summary>
  Sub NastavPolozkyPodlaTypu(OldTyp As tDokladTyp)

    ' Zero-percent rate, looked up once and given to every line when the document holds prices
    ' without VAT.
    Dim lNulova = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0))
    Dim lMenilaSaNaPrenDanPovin As Boolean = False
    Dim lMenilaSaZPrenDanPovin As Boolean = False
    Dim lMenilaSaDphPriRezimNaPrenDanPov As Boolean = False
    ' While True, DajDphPlnenie first checks whether a line's current fulfilment still fits the
    ' new movement type and keeps it if so; False forces a fresh pick.
    Dim lUpravovatDphPlneniePolozky As Boolean = True
    Dim lMenilaSaNaTuzemskeSamozdanenie As Boolean = False
    Dim lMenilaSaZTuzemskehoSamozdanenia As Boolean = False
    If Typ Is Nothing Then
      Exit Sub
    End If
    NastavPopis(OldTyp)

    ' Every comparison with the old type needs both types, so a first assignment of a type skips
    ' the change bookkeeping below.
    If Typ.TypPohybu IsNot Nothing And OldTyp IsNot Nothing Then
      ' Leaving a movement type for which either transfer-of-tax-liability helper returns true, or
      ' code 117, makes every line take its VAT rate from the stock card again.
      If (JePrenosDanovejPovinnosti(OldTyp.TypPohybu.Kod) Or MozeBytPrenosDanovejPovinnosti(OldTyp.TypPohybu.Kod) Or OldTyp.TypPohybu.Kod = 117) Then
        lMenilaSaNaPrenDanPovin = True
      End If
      ' If code 118 or 468 is on either side, the fulfilment is always re-picked. Example: old
      ' 118, new 468 passes both tests below; the second runs last, so lines end up with
      ' TuzSamozdanennie set.
      If (OldTyp.TypPohybu.Kod = 118 Or Typ.TypPohybu.Kod = 118 Or OldTyp.TypPohybu.Kod = 468 Or Typ.TypPohybu.Kod = 468) Then
        lUpravovatDphPlneniePolozky = False
        If (OldTyp.TypPohybu.Kod = 118 And Typ.TypPohybu.Kod <> 118) Or (OldTyp.TypPohybu.Kod = 468 And Typ.TypPohybu.Kod <> 468) Then
          lMenilaSaNaTuzemskeSamozdanenie = True
          lMenilaSaZTuzemskehoSamozdanenia = False
        End If
        If (OldTyp.TypPohybu.Kod <> 118 And Typ.TypPohybu.Kod = 118) Or (OldTyp.TypPohybu.Kod <> 468 And Typ.TypPohybu.Kod = 468) Then
          lMenilaSaNaTuzemskeSamozdanenie = False
          lMenilaSaZTuzemskehoSamozdanenia = True
        End If
      End If
      ' Codes 151 and 152 form one group. Leaving it stores each line's net price in
      ' CenaBezDphPIOPOld and zeroes it; entering it from outside puts the stored price back.
      ' Moving between 151 and 152 touches neither.
      If OldTyp.TypPohybu.Kod = 151 Or OldTyp.TypPohybu.Kod = 152 Then
        If Typ.TypPohybu.Kod <> 151 And Typ.TypPohybu.Kod <> 152 Then
          lMenilaSaZPrenDanPovin = True
        End If
      Else
        If (Typ.TypPohybu.Kod = 151 Or Typ.TypPohybu.Kod = 152) Then
          lMenilaSaDphPriRezimNaPrenDanPov = True
        End If
      End If
      ' The change is logged only when any of the three number series differs. The comparison is
      ' by reference, so equal but distinct objects count as different.
      If Typ.CiselnyRad Is OldTyp.CiselnyRad And Typ.CiselnyRad2 Is OldTyp.CiselnyRad2 And Typ.CiselnyRad3 Is OldTyp.CiselnyRad3 Then
        'OK nemenim
      Else
        If VypisInfoZmenaTypu IsNot Nothing Then
          VypisInfoZmenaTypu.Invoke(True)
        End If
        StaryTyp = OldTyp.Kod
        ' Login, short date and short time joined by commas, then cut to 40 characters by Left.
        ZmenuVykonal = Left(CType(oAplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno & "," & Now.ToShortDateString & "," & Now.ToShortTimeString, 40)
        ' Keeps the numbers that belonged to the old series, chosen per subclass; other subclasses
        ' leave StareCisloDL and StareCisloFa untouched.
        If TypeOf Me Is tDokladFS Then
          StareCisloDL = CType(Me, tDokladFS).Cislo
          StareCisloFa = CType(Me, tDokladFS).CisloFa
        End If
        If TypeOf Me Is tDokladOPF Then
          StareCisloDL = CType(Me, tDokladOPF).CisloOBJ
          StareCisloFa = CType(Me, tDokladOPF).CisloPF
        End If
        If TypeOf Me Is tDokladCPCD Then
          StareCisloFa = CType(Me, tDokladCPCD).Cislo
        End If

      End If
    End If


    ' These codes force the stock-card rate even without an old type, for example on a first type
    ' assignment.
    If Typ.TypPohybu.Kod = 450 Or Typ.TypPohybu.Kod = 465 Or Typ.TypPohybu.Kod = 466 Then
      lMenilaSaNaPrenDanPovin = True
    End If

    For Each pol As tPol In PolozkyBase
      ' Lines of tDokladPDF documents are left untouched; only the totals are recalculated.
      If TypeOf Me Is tDokladPDF Then
        'NOP
      Else
        If PolozkyBezDPH Then ' Ak nema DPH tak nastavime pre info nulovu
          ' On a document without VAT, the zero rate wins over the stock-card rate and is
          ' informational only.
          pol.DphSadzba = lNulova
        Else
          If lMenilaSaNaPrenDanPovin = True Then
            ' A line without a stock card gets Nothing as its rate.
            pol.DphSadzba = pol.SkladKarta?.DajDphSadzba
          End If
        End If
        If lMenilaSaZPrenDanPovin = True Then '17.11.2010 + 30.11.2010
          ' The net price is saved before zeroing so that a later return to codes 151/152 can
          ' restore it.
          pol.CenaBezDphPIOPOld = pol.CenaBezDph
          pol.CenaBezDph = 0
        End If
        If lMenilaSaDphPriRezimNaPrenDanPov = True Then '17.11.2010 + 30.11.2010
          pol.CenaBezDph = pol.CenaBezDphPIOPOld
        End If

        If lMenilaSaNaTuzemskeSamozdanenie = True Then
          pol.TuzSamozdanennie = False
        End If
        If lMenilaSaZTuzemskehoSamozdanenia = True Then
          pol.TuzSamozdanennie = True
        End If
        ' Runs after the steps above so the fulfilment is chosen from the rate and self-assessment
        ' flag just set.
        pol.DphPlnenie = Me.DajDphPlnenie(pol, lUpravovatDphPlneniePolozky)

      End If
    Next
    Prepocet()
    Me.EndEdit()
  End Sub

  ''' <summary>
  ''' Output-side variant of DajDphPlnenie for any iPolDPH line. Deposit single-use packaging gets
  ''' N01. A line whose TuzSamozdanennie is not False gets the configured output commodity
  ''' fulfilment, or Nothing if none is configured. Any other line gets the type's fulfilment for
  ''' its rate category. A line without a rate gets Nothing.
  ''' </summary>
  Function DajDphPlnenieVystup(lPolozka As iPolDPH) As tDphPlnenie
    'kvôli N07 ... obal vratny nie (N01)
    If lPolozka.Katalog?.ZalohovanyJednorazovyObal = True Then
      Return Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod=?", "N01"))
    End If

    Dim lDphPlnenie As tDphPlnenie = Nothing
    If Not lPolozka.DphSadzba Is Nothing Then
      If Not (lPolozka.TuzSamozdanennie = False) Then

        Dim lDphPlneniePreTovar As tDphPlnenie = Nothing
        If Not CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PlnenieDphKomodityVystup Is Nothing Then
          ' Loads the configured record by its Oid through this document's Uow, so the returned
          ' object comes from the document's session.
          lDphPlneniePreTovar = Me.Uow.FindObjectByOid(Of tDphPlnenie)(CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PlnenieDphKomodityVystup.Oid, False)
        End If
        lDphPlnenie = lDphPlneniePreTovar

      Else
        ' Basic and reduced rates share DphPlnenieZakladZnizen; any other rate type leaves
        ' Nothing.
        Select Case lPolozka.DphSadzba.TypDph
          Case eDphTyp.Základná
            lDphPlnenie = Me.Typ?.DphPlnenieZakladZnizen?.PlnenieDph
          Case eDphTyp.Znížená
            lDphPlnenie = Me.Typ?.DphPlnenieZakladZnizen?.PlnenieDph '02.10.2019 zmena rozpisov DPH
          Case eDphTyp.Nulová
            lDphPlnenie = Me.Typ?.DphPlnenieNulova?.PlnenieDph
        End Select
      End If
    End If


    Return lDphPlnenie
  End Function


  ''' <summary>
  ''' Picks a line's fulfilment in this order. Packaging gets its code. Next, the current value is
  ''' kept when allowed and still valid. Then the self-assessment and JCD overrides apply. Last
  ''' comes the type's default by rate category. par25ods6 on the type overrides everything except
  ''' packaging and a kept value.
  ''' </summary>
  Function DajDphPlnenie(lPolozka As tPol, lZistitPotrebuZmeny As Boolean) As tDphPlnenie
    'kvôli N07 ... obal vratny nie (N01)
    If lPolozka.Katalog?.ZalohovanyJednorazovyObal = True Then
      ' Receipt documents (TpohPrijem) get N02; all others get N01.
      Dim lKodPlnenia As String = If(TpohPrijem = True, "N02", "N01") ' na prijme N02, naskladnenie obalu nemusi ist cez ODB a podla SD to nie je vratka
      Return Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod=?", lKodPlnenia))
    End If

    Dim lDphPlnenie As tDphPlnenie = Nothing
    ' When lZistitPotrebuZmeny is False the check is skipped and a fresh value is always computed.
    If Not lZistitPotrebuZmeny = True Then
    Else
      If TrebaMenitPlnenie(lPolozka) = False Then
        Return lPolozka.DphPlnenie
      End If

    End If
    ' The input commodity fulfilment is loaded only when the global commodities module flag is on;
    ' otherwise it stays Nothing.
    Dim lKomodityKontrola As Boolean = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyKomodity
    Dim lPlneniePredajneKomodity As tDphPlnenie = Nothing
    If lKomodityKontrola = True Then
      If Not CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PlnenieDphKomodityVstup Is Nothing Then
        lPlneniePredajneKomodity = Me.Uow.FindObjectByOid(Of tDphPlnenie)(CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PlnenieDphKomodityVstup.Oid, False)
      End If
    End If

    ' Cleared once an override has chosen a value, so the default lookup by rate does not replace
    ' it.
    Dim lHladatCitank As Boolean = True
    ' Purchase documents only. Codes 118/468 use the type's second base/reduced entry; other codes
    ' use the commodity fulfilment if the module is on. With the module off and another code, the
    ' default lookup still runs.
    If lPolozka.TuzSamozdanennie = True And Me.TpohNakup = True Then
      If Me.Typ?.TypPohybu?.Kod = 118 Or Me.Typ?.TypPohybu?.Kod = 468 Then ' ak je to Tuz samozdanenie
        lDphPlnenie = Typ?.DphPlnenieZakladZnizen2?.PlnenieDph
        lHladatCitank = False
      Else
        If lKomodityKontrola = True Then
          lDphPlnenie = lPlneniePredajneKomodity
          lHladatCitank = False
        End If

      End If

    End If

    ' For code 130, JCD catalog items get D02. If no D02 record exists, the default lookup still
    ' runs and fills the Nothing.
    If Me.Typ?.TypPohybu?.Kod = 130 Then 'next PDD samodzanenie
      If lPolozka.Katalog?.JeJCD = True Then
        lDphPlnenie = Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod=?", "D02"))
        If Not lDphPlnenie Is Nothing Then
          lHladatCitank = False
        End If
      End If
    End If

    If lHladatCitank = True Then
      If Not lPolozka.DphSadzba Is Nothing Then
        Select Case lPolozka.DphSadzba.TypDph
          Case eDphTyp.Základná
            lDphPlnenie = Typ?.DphPlnenieZakladZnizen?.PlnenieDph
          Case eDphTyp.Znížená
            lDphPlnenie = Typ?.DphPlnenieZakladZnizen?.PlnenieDph ' 02.10.2019 pri zmene zloze DPH'ok
          Case eDphTyp.Nulová
            lDphPlnenie = Typ?.DphPlnenieNulova?.PlnenieDph
        End Select
      End If
    End If

    ' Applied last, so it wins even over the self-assessment and D02 choices.
    If Typ?.par25ods6 = True Then
      lDphPlnenie = Typ?.DphPlnenieNulova?.PlnenieDph
    End If

    Return lDphPlnenie
  End Function


  ''' <summary>
  ''' Returns False only when the line has both a rate and a fulfilment, and that fulfilment's Kod
  ''' appears among the tDphPlneniePreTyp entries for the current movement type in the matching
  ''' category. A missing rate or fulfilment, a Nothing Typ, or another rate type yields True.
  ''' </summary>
  Private Function TrebaMenitPlnenie(lPolozka As tPol) As Boolean
    Dim lTreba As Boolean = True
    If Not Typ Is Nothing Then
      If Not lPolozka.DphSadzba Is Nothing And Not lPolozka.DphPlnenie Is Nothing Then
        If lPolozka.DphSadzba.TypDph = eDphTyp.Základná Or lPolozka.DphSadzba.TypDph = eDphTyp.Znížená Then
          ' Basic and reduced rates both map to the combined eDphTyp1.Základná_Znížená category of
          ' allowed entries.
          Dim lColFltZakl As New XPCollectionSun(Uow, GetType(tDphPlneniePreTyp), CriteriaOperator.Parse("PohybTyp.Oid = ? and PlnenieDph.TypDph=?", Typ.TypPohybu.Oid, eDphTyp1.Základná_Znížená))
          ' Matching is by Kod, not object identity, within the filtered collection.
          If lColFltZakl.NajdiObjekt(CriteriaOperator.Parse($"{NameOf(tDphPlneniePreTyp.PlnenieDph)}.{NameOf(tDphPlnenie.Kod)}=? ", lPolozka.DphPlnenie.Kod)) IsNot Nothing Then
            lTreba = False
          End If
        ElseIf lPolozka.DphSadzba.TypDph = eDphTyp.Nulová Then
          Dim lColFltNula As New XPCollectionSun(Uow, GetType(tDphPlneniePreTyp), CriteriaOperator.Parse("PohybTyp.Oid = ? and PlnenieDph.TypDph=?", Typ.TypPohybu.Oid, eDphTyp1.Nulová))
          If lColFltNula.NajdiObjekt(CriteriaOperator.Parse($"{NameOf(tDphPlneniePreTyp.PlnenieDph)}.{NameOf(tDphPlnenie.Kod)}=? ", lPolozka.DphPlnenie.Kod)) IsNot Nothing Then
            lTreba = False
          End If
        End If
      End If
    End If
    Return lTreba
  End Function


  ''' <summary>
  ''' Reconverts every line between currencies at the current Kurz, then recalculates the totals.
  ''' </summary>
  Sub PrepocetPoloziekKurz()
    For Each pol As tPol In PolozkyBase
      Me.PrepocetPolozkyKurz(pol)
    Next
    Prepocet()
    Me.EndEdit()
  End Sub

  ''' <summary>
  ''' The source side depends on DphVypocet: Zdola works on net prices, every other mode on gross.
  ''' The foreign price drives the domestic one only when foreign-currency entry is on, MenaPred is
  ''' unset or the same object as Mena, and Kurz is nonzero. Otherwise the domestic price is
  ''' converted into foreign. In Zdola mode a zero foreign net price also takes the domestic
  ''' direction.
  ''' </summary>
  Sub PrepocetPolozkyKurz(ByVal pol As tPol)
    If Me.DphVypocet = eDphVypocet.Zdola Then '18.9.2013
      If ZadavatVCudzejMene = True And (MenaPred Is Nothing Or MenaPred Is Mena) And (Kurz <> 0) And pol.CmCenaBezDph <> 0 Then
        ' The domestic side is rounded with SToby; the foreign side uses the line's own
        ' ZaokruhlenieCMpriPrepocte.
        pol.CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(pol.CmCenaBezDph, Kurz, Konstanty.ZaokruhleniaCien.SToby)
      Else
        pol.CmCenaBezDph = PrepoctyOasis.DajCenuZTuzemskej(pol.CenaBezDph, Kurz, pol.ZaokruhlenieCMpriPrepocte)
      End If
    Else
      If ZadavatVCudzejMene = True And (MenaPred Is Nothing Or MenaPred Is Mena) And (Kurz <> 0) Then
        pol.CenaDph = PrepoctyOasis.DajCenuZoZahranicnej(pol.CmCenaDph, Kurz, Konstanty.ZaokruhleniaCien.SToby)
      Else
        pol.CmCenaDph = PrepoctyOasis.DajCenuZTuzemskej(pol.CenaDph, Kurz, pol.ZaokruhlenieCMpriPrepocte)
      End If
    End If
  End Sub

  Sub PrepocetPoloziekCenovaHladina()
    For Each pol As tPol In PolozkyBase
      ' Re-reads sale and purchase prices from each line's stock card and catalog before the
      ' totals are recalculated.
      pol.NastavPredajneNakupneCeny(pol.SkladKarta, pol.Katalog)
    Next
    Me.Prepocet()
    Me.EndEdit()
  End Sub

#End Region

#Region "Prepocty a zlavy"
  ''' <summary>
  ''' Returns the name of the tPol price property being edited, for use with
  ''' GetMemberValue/SetMemberValue. Cm fields are used when foreign-currency entry is on for a
  ''' foreign-currency document. Net is used when VAT is computed Zdola or not at all, gross
  ''' otherwise. Example: foreign currency with gross VAT mode gives CmCenaDph.
  ''' </summary>
  Public Overrides Function AktualnaCenaPol() As String
    If CudziaMena = True And ZadavatVCudzejMene = True Then
      If Me.DphVypocet = eDphVypocet.Zdola Or Me.DphVypocet = eDphVypocet.Nepočítať Then
        Return NameOf(tPol.CmCenaBezDph)
      Else
        Return NameOf(tPol.CmCenaDph)
      End If
    Else
      If Me.DphVypocet = eDphVypocet.Zdola Or Me.DphVypocet = eDphVypocet.Nepočítať Then
        Return NameOf(tPol.CenaBezDph)
      Else
        Return NameOf(tPol.CenaDph)
      End If
    End If
  End Function

  ''' <summary>
  ''' Same choice as AktualnaCenaPol, but it returns the matching pre-discount field.
  ''' </summary>
  Function AktualnaCenaPolPredZlD() As String
    If CudziaMena = True And ZadavatVCudzejMene = True Then
      If Me.DphVypocet = eDphVypocet.Zdola Or Me.DphVypocet = eDphVypocet.Nepočítať Then
        Return NameOf(tPol.CmCenaBezDphPredZlD)
      Else
        Return NameOf(tPol.CmCenaDphPredZlD)
      End If
    Else
      If Me.DphVypocet = eDphVypocet.Zdola Or Me.DphVypocet = eDphVypocet.Nepočítať Then
        Return NameOf(tPol.CenaBezDphPredZlD)
      Else
        Return NameOf(tPol.CenaDphPredZlD)
      End If
    End If
  End Function

  ''' <summary>
  ''' Applies a percentage discount to the edited price of eligible lines. It then records the
  ''' discount amount: 1 fills ZlavaIndivid, 2 ZlavaPartner, 3 ZlavaObrat, and other values change
  ''' prices without recording an amount. A zero percentage only refreshes the summary percentage
  ''' and the callback; a blocked discount does nothing at all.
  ''' </summary>
  Sub VyratajZlavuNaDoklade1(PercZlavy As Decimal, lAkuZlavu As Integer, Optional pouzitCenyPredZlavamiDokladov As Boolean = False)
    If Me.BlokovanaZlava = True Then
      Exit Sub
    End If
    If (PercZlavy <> 0) Then
      Dim lNastolenia As AplikaciaDataEcosun = CType(Uow.AplikaciaData, AplikaciaDataEcosun)
      Dim lGlobalFenrevelNast = lNastolenia.Nastavenia.GlobalOasis
      Dim lNovaCena As Decimal = 0
      Dim lAktualnaCenaPol As String = AktualnaCenaPol()
      ' The bases default to the current totals. Whatever the names say, the Celu pair holds the
      ' gross Celkom and the Cen pair the net Zaklad.
      Dim lPuvCeluCenaBezDPHTuz As Decimal = Celkom
      Dim lPuvCeluCenaBezDPHCUZ As Decimal = CmCelkom
      Dim lPuvCenaBezDPHTuz As Decimal = Zaklad
      Dim lPuvCenaBezDPHCUZ As Decimal = CmZaklad

      ' Rebuilds the bases from pre-discount prices times (Vydaj_mj + Prijem_mj) and puts eligible
      ' lines back on those prices, so a new percentage replaces earlier document discounts
      ' instead of stacking. Ineligible lines count with their current prices.
      If pouzitCenyPredZlavamiDokladov Then
        lPuvCeluCenaBezDPHTuz = 0
        lPuvCeluCenaBezDPHCUZ = 0
        lPuvCenaBezDPHTuz = 0
        lPuvCenaBezDPHCUZ = 0
        For Each pol As tPol In PolozkyBase
          If VyratajZlavuNaDoklade1_JePolozkaOk(pol, lGlobalFenrevelNast, PercZlavy, lAkuZlavu) = False Then
            lPuvCeluCenaBezDPHTuz += pol.CenaDph * (pol.Vydaj_mj + pol.Prijem_mj)
            lPuvCeluCenaBezDPHCUZ += pol.CmCenaDph * (pol.Vydaj_mj + pol.Prijem_mj)
            lPuvCenaBezDPHTuz += pol.CenaBezDph * (pol.Vydaj_mj + pol.Prijem_mj)
            lPuvCenaBezDPHCUZ += pol.CmCenaBezDph * (pol.Vydaj_mj + pol.Prijem_mj)
          Else

            lPuvCeluCenaBezDPHTuz += pol.CenaDphPredZlD * (pol.Vydaj_mj + pol.Prijem_mj)
            lPuvCeluCenaBezDPHCUZ += pol.CmCenaDphPredZlD * (pol.Vydaj_mj + pol.Prijem_mj)
            lPuvCenaBezDPHTuz += pol.CenaBezDphPredZlD * (pol.Vydaj_mj + pol.Prijem_mj)
            lPuvCenaBezDPHCUZ += pol.CmCenaBezDphPredZlD * (pol.Vydaj_mj + pol.Prijem_mj)

            pol.CenaDph = pol.CenaDphPredZlD
            pol.CmCenaDph = pol.CmCenaDphPredZlD
            pol.CenaBezDph = pol.CenaBezDphPredZlD
            pol.CmCenaBezDph = pol.CmCenaBezDphPredZlD
          End If
        Next
      End If

      For Each pol As tPol In PolozkyBase
        If Not VyratajZlavuNaDoklade1_JePolozkaOk(pol, lGlobalFenrevelNast, PercZlavy, lAkuZlavu) Then
        Else
          ' Purchase documents always round to StotinyCent, whatever the sales-price rounding
          ' setting says.
          Dim lZaokruhleniaCien = CInt(lNastolenia.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien)
          If TpohNakup Then
            lZaokruhleniaCien = Konstanty.ZaokruhleniaCien.StotinyCent ' 999
          End If
          lNovaCena = PrepoctyOasis.VypocitajZlavuNaCene(CDec(pol.GetMemberValue(lAktualnaCenaPol)), PercZlavy, lZaokruhleniaCien)
          ' Pre-discount prices are saved only before the first discount; later discounts keep the
          ' original saved values, which ZrusVsetkyNaDoklade restores.
          If Not Me.MaZlavy Then
            pol.CmCenaDphPredZlD = pol.CmCenaDph
            pol.CmCenaBezDphPredZlD = pol.CmCenaBezDph
            pol.CenaDphPredZlD = pol.CenaDph
            pol.CenaBezDphPredZlD = pol.CenaBezDph
          End If
          pol.SetMemberValue(lAktualnaCenaPol, lNovaCena)
        End If
      Next
      Me.MaZlavy = True
      Prepocet()
      Dim lNovaHodnotaZlavyTuz As Decimal = 0
      Dim lNovaHodnotaZlavyCUZ As Decimal = 0
      ' The amount is the drop in Zaklad (Zdola) or Celkom across Prepocet. Example: net base
      ' 100.00 and Zaklad 90.00 after recalculation record 10.00.
      If Typ.DphVypocet = eDphVypocet.Zdola Then
        lNovaHodnotaZlavyTuz = Matematicke.Round2(lPuvCenaBezDPHTuz - Me.Zaklad, Konstanty.ZaokruhlenieDokladov)
        lNovaHodnotaZlavyCUZ = Matematicke.Round2(lPuvCenaBezDPHCUZ - Me.CmZaklad, Konstanty.ZaokruhlenieDokladov)
      Else
        lNovaHodnotaZlavyTuz = Matematicke.Round2(lPuvCeluCenaBezDPHTuz - Me.Celkom, Konstanty.ZaokruhlenieDokladov)
        lNovaHodnotaZlavyCUZ = Matematicke.Round2(lPuvCeluCenaBezDPHCUZ - Me.CmCelkom, Konstanty.ZaokruhlenieDokladov)
      End If
      Select Case lAkuZlavu
        Case 1
          Me.ZlavaIndivid = lNovaHodnotaZlavyTuz
          Me.CmZlavaIndivid = lNovaHodnotaZlavyCUZ
        Case 2
          Me.ZlavaPartner = lNovaHodnotaZlavyTuz
          Me.CmZlavaPartner = lNovaHodnotaZlavyCUZ
        Case 3
          Me.ZlavaObrat = lNovaHodnotaZlavyTuz
          Me.CmZlavaObrat = lNovaHodnotaZlavyCUZ
      End Select
    End If
    VyratajZlavySpoluPercento()
    If Me.VypisPoSumcene IsNot Nothing Then
      Me.VypisPoSumcene.Invoke()
    End If
  End Sub

  ''' <summary>
  ''' Decides whether a line takes a document discount. Each rule returns False as soon as it
  ''' matches, and only a line passing all of them gets True. The same test also decides which lines
  ''' are reset to pre-discount prices.
  ''' </summary>
  Private Function VyratajZlavuNaDoklade1_JePolozkaOk(polozka As tPol, nastaveniaGlobalOasis As tNastaveniaOasisGlobal, percZlavy As Decimal, lAkuZlavu As Integer) As Boolean
    ' Lines with a blocked price and a catalog behind the stock card are never discounted.
    If Not polozka.SkladKarta?.Katalog Is Nothing AndAlso polozka.BlokovanaCena Then
      Return False
    End If
    ' NieZlavy cards on sales documents block positive discounts, and with the Evvevio flag
    ' also negative ones. Receipt lines are exempt when the shop setting allows it.
    If Not polozka.SkladKarta?.Katalog Is Nothing AndAlso polozka.SkladKarta.Katalog.NieZlavy = True AndAlso
     (percZlavy > 0 OrElse (polozka.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Evvevio AndAlso percZlavy <> 0)) AndAlso
     polozka.DokladFenrevelShop.TpohPredaj Then
      ' Receipt lines (tParagonPol) escape the block when the shop computer setting is on.
      If TypeOf polozka Is tParagonPol AndAlso AplikaciaDataEcoSun.Nastavenia.PocitacShop.UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy Then
        'ok - interne nastavenie ktore flag znegovalo a v aplik .xml verzii ides zaskrtni <UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy>true</UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy>
      Else
        Return False
      End If
    End If
    ' Cards flagged NieZlavyAkMnozstevna skip the document discount once the line has any
    ' quantity-discount percentage.
    If Not polozka.SkladKarta?.Katalog Is Nothing AndAlso polozka.SkladKarta.Katalog.NieZlavyAkMnozstevna = True AndAlso
     (polozka.ZlavaMnozstevnaPercento <> 0) Then
      Return False
    End If

    ' Non-stock and packaging cards are excluded unless the matching global setting allows them.
    If nastaveniaGlobalOasis.ZlavuUplatZNeskladPoloziek = False AndAlso polozka.SkladKarta?.Katalog?.Charakter = eCharakterKarty.Neskladová Then
      Return False
    End If
    If nastaveniaGlobalOasis.ZlavuUplatnitObalK = False AndAlso polozka.SkladKarta?.Katalog?.Charakter = eCharakterKarty.Obal Then
      Return False
    End If
    ' Kind 2 is skipped for lines that already carry ZlavaTovarOdber or ZlavaIndivid when the
    ' matching setting is on.
    If lAkuZlavu = 2 Then
      If nastaveniaGlobalOasis.AkTOZNeuplatnujOdberZlavu = True AndAlso polozka.ZlavaTovarOdber <> 0 Then
        Return False
      End If
      If nastaveniaGlobalOasis.AkINDNeuplatnujOdberZlavu Then
        If polozka.ZlavaIndivid <> 0 Then
          Return False
        End If
      End If
    End If

    ' Lines priced from Ind_Cenník take document discounts only when UplatDoklZlavuNaIndCennik is
    ' on.
    If nastaveniaGlobalOasis.UplatDoklZlavuNaIndCennik = False Then
      If polozka.PovodCeny = ePovodCeny.Ind_Cenník Then
        Return False
      End If
    End If

    If lAkuZlavu = 2 Then
      If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Evmevia Then  '2021/03/03 pri evmevia uplatnujeme zlavu len raz na polozke
        ' Read by name through GetMemberValue; a line already marked gets no second discount of
        ' kind 2.
        Dim lBolaUplatnenaOdberZlava As Boolean = CBool(polozka.GetMemberValue("BolaUplatnenaOdberZlava"))
        If lBolaUplatnenaOdberZlava Then
          Return False
        End If
      End If
    End If

    ' With ZenvoLor, tPolCPCD lines whose document type uses Cena_2 accept only kind 2.
    If AplikaciaDataEcoSun.SpolocneAppData.ZenvoLor AndAlso TypeOf polozka Is tPolCPCD AndAlso CType(polozka, tPolCPCD).DokladCPCD.Typ?.AkaCena = eAkaCenaTyp.Cena_2 Then
      If Not lAkuZlavu = 2 Then
        Return False
      End If
    End If

    Return True
  End Function

#End Region

#Region "Odstranovanie a upravovanie zlav"

  ''' <summary>
  ''' Restores every line without BlokovanaCena from the saved pre-discount fields, zeroes those
  ''' fields, and clears all document discount amounts and percentages before recalculating. A saved
  ''' value of zero counts as not saved, so that price stays as it is. Blocked lines keep their
  ''' price and set textVypoctu to a message.
  ''' </summary>
  Sub ZrusVsetkyNaDoklade(Optional ByRef textVypoctu As String = "")
    If (Me.BlokovanaZlava = True) Then
      Exit Sub
    End If
    For Each pol As tPol In PolozkyBase
      If pol.BlokovanaCena Then
        textVypoctu = "Na jednu alebo viac položiek sa neuplatnila zľava, pretože má blokovanú cenu."
        Continue For
      End If
      If Not pol.CmCenaDphPredZlD = 0 Then
        pol.CmCenaDph = pol.CmCenaDphPredZlD
        pol.CmCenaDphPredZlD = 0
      End If
      If Not pol.CmCenaBezDphPredZlD = 0 Then
        pol.CmCenaBezDph = pol.CmCenaBezDphPredZlD
        pol.CmCenaBezDphPredZlD = 0
      End If
      If Not pol.CenaDphPredZlD = 0 Then
        pol.CenaDph = pol.CenaDphPredZlD
        pol.CenaDphPredZlD = 0
      End If
      If Not pol.CenaBezDphPredZlD = 0 Then
        pol.CenaBezDph = pol.CenaBezDphPredZlD
        pol.CenaBezDphPredZlD = 0
      End If
    Next
    ' With MaZlavy False, the next discount saves fresh pre-discount prices.
    Me.MaZlavy = False
    Me.ZlavaIndivid = 0
    Me.CmZlavaIndivid = 0
    Me.ZlavaObrat = 0
    Me.CmZlavaObrat = 0
    Me.ZlavaPartner = 0
    Me.CmZlavaPartner = 0
    Me.ZlavaIndividPercento = 0
    Me.ZlavaObratPercento = 0
    Me.ZlavaPartnerPercento = 0

    Prepocet()
  End Sub
#End Region

#Region "Tvorba parovaneho obalo-pohybu"

  Public Overrides Function DphVypocetTyp() As eDphVypocet
    Return Me.DphVypocet
  End Function

  ''' <summary>
  ''' Copies packaging-line links from a source document. Each source line with ObalPolozkaBase is
  ''' matched to the local line imported from it and linked to the local copy of its packaging line.
  ''' Matching goes through ImportPol, so both lines must have been imported from ZdrojDoklad; a
  ''' packaging line with no local copy is skipped.
  ''' </summary>
  Sub NaplnObalPolozky(ZdrojDoklad As tDoklad)
    For Each pol As tPol In ZdrojDoklad.PolozkyBase
      If Not pol.ObalPolozkaBase Is Nothing Then
        Dim lNasaPol As tPol
        Dim lPrevObalovaPol As tPol
        lNasaPol = NajdiPolozkuPodla(pol)
        lPrevObalovaPol = NajdiPolozkuPodla(pol.ObalPolozkaBase)
        If Not lPrevObalovaPol Is Nothing Then
          lNasaPol.SetObalPolozkaBase(lPrevObalovaPol)
        End If
      End If
    Next
  End Sub

  ''' <summary>
  ''' Same as NaplnObalPolozky, but limited to source lines whose Oid is in ZoznamPol. Unlike
  ''' NaplnObalPolozky, it calls SetObalPolozkaBase even when no local packaging line is found.
  ''' </summary>
  Sub NaplnObalVybranePolozky(ZdrojDoklad As tDoklad, ZoznamPol As ArrayList)
    For Each pol As tPol In ZdrojDoklad.PolozkyBase
      ' ZoznamPol holds Oids matched with Contains, so its elements must equal pol.Oid as boxed
      ' values.
      If ZoznamPol.Contains(pol.Oid) Then
        If Not pol.ObalPolozkaBase Is Nothing Then
          Dim lNasaPol As tPol
          Dim lPrevObalovaPol As tPol
          lNasaPol = NajdiPolozkuPodla(pol)
          lPrevObalovaPol = NajdiPolozkuPodla(pol.ObalPolozkaBase)
          lNasaPol.SetObalPolozkaBase(lPrevObalovaPol)
        End If
      End If
    Next
  End Sub

  ''' <summary>
  ''' Finds the line in this document whose ImportPol has the given line's Oid.
  ''' </summary>
  Function NajdiPolozkuPodla(ObjPol As tPol) As tPol
    Return CType(PolozkyBase.NajdiObjekt(CriteriaOperator.Parse($"{NameOf(tPol.ImportPol)}.Oid=?", ObjPol.Oid)), tPol)
  End Function
#End Region

End Class
