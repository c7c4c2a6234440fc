' Aggregates a document's VAT items into per-rate running fields (the l-prefixed base, VAT and
' gross buckets, in domestic and foreign currency), derives header totals from them, converts
' totals between the two currencies and, when the KorekciaPriCM setting is on, adds correction VAT
' items for differences left by conversion and rounding. NapocitajPolozky fills the buckets item
' by item and NapocetCelkomPodlaSposobuVypoctu combines them, so the buckets must be filled before
' the totals are combined. PrepocitajTuzemskuMenu and PrepocitajCudziuMenu compare converted
' header values with those accumulated fields, and PridajKorekciu turns each per-rate gap into an
' item through DajDphPlneniePodlaTypu and NaplnDalsieProperty. The rest rolls item quantities and
' discounts up to the header, numbers newly added rows, classifies movement-type codes and exposes
' the amount the grid shows as the document sum.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base

Partial Public MustInherit Class tDoklad
  Inherits tDokladFenrevelShop

  ''' <summary>
  ''' Vypočíta celkové sumy podľa spôsobu výpočtu DPH
  ''' </summary>
  Private Sub NapocetCelkomPodlaSposobuVypoctu()
    ' In these modes the gross amounts per rate are summed and the base is derived by subtraction.
    ' The zero-rate base counts as gross because it carries no VAT. Example: zero-rate base 10,
    ' standard gross 120, reduced gross 55 and VAT 20+5 give lCelkom 185, lDph 25 and lZaklad 160.
    If DphVypocet = eDphVypocet.ZdolaAjZhora Or DphVypocet = eDphVypocet.Zhora Or DphVypocet = eDphVypocet.Nepočítať Then
      lCelkom = lZakladNulova + lCelkomZakladna + lCelkomZnizena
      lDph = lDphZakladna + lDphZnizena
      lZaklad = lCelkom - lDph
      '//////// iba pre obchodný oddšelok /////////////
      lCmCelkom = lCmZakladNulova + lCmCelkomZakladna + lCmCelkomZnizena
      lCmDph = lCmDphZakladna + lCmDphZnizena
      lCmZaklad = lCmCelkom - lCmDph
    ElseIf DphVypocet = eDphVypocet.Zdola Then
      lZaklad = lZakladNulova + lZakladZakladna + lZakladZnizena
      lDph = lDphZakladna + lDphZnizena
      lCelkom = lZaklad + lDph
      '//////// iba pre obchodný oddšelok /////////////
      lCmZaklad = lCmZakladNulova + lCmZakladZakladna + lCmZakladZnizena
      lCmDph = lCmDphZakladna + lCmDphZnizena
      lCmCelkom = lCmZaklad + lCmDph
    ElseIf DphVypocet = eDphVypocet.ZachovanieCien Then
      lZaklad = lZakladNulova + lZakladZakladna + lZakladZnizena
      lDph = lDphZakladna + lDphZnizena
      lCelkom = lZakladNulova + lCelkomZakladna + lCelkomZnizena
      '//////// iba pre obchodný oddšelok /////////////
      lCmZaklad = lCmZakladNulova + lCmZakladZakladna + lCmZakladZnizena
      lCmDph = lCmDphZakladna + lCmDphZnizena
      lCmCelkom = lCmZakladNulova + lCmCelkomZakladna + lCmCelkomZnizena
    Else
      lZaklad = lZakladNulova + lZakladZakladna + lZakladZnizena
      lDph = lDphZakladna + lDphZnizena
      lCelkom = lZaklad + lDph
      '//////// iba pre obchodný oddšelok /////////////
      lCmZaklad = lCmZakladNulova + lCmZakladZakladna + lCmZakladZnizena
      lCmDph = lCmDphZakladna + lCmDphZnizena
      lCmCelkom = lCmZaklad + lCmDph
    End If
  End Sub

  ''' <summary>
  ''' The fields are only ever added to here, so every bucket has to be at zero before the first
  ''' item of a recount. When lZaklad/lDph/lCelkom are later overwritten by
  ''' NapocetCelkomPodlaSposobuVypoctu, only the bucket values feed the totals. The last rate object
  ''' seen for each type is kept in lNulova, lZnizena or lZakladna, for later use on correction
  ''' items.
  ''' </summary>
  Protected Overridable Sub NapocitajPolozky(ByVal itemtDph As tDphBase, ByVal lZaokruhlit As Boolean)
    If lZaokruhlit Then itemtDph.ZaokruhliSumare(JeKorekcnaPolozka, DphVypocet)
    ' Items without a rate, and all items when the document mode is Nepočítať, bypass the per-rate
    ' buckets and go straight into the overall totals.
    If itemtDph.DphSadzba Is Nothing Or DphVypocet = eDphVypocet.Nepočítať Then
      lZaklad = lZaklad + itemtDph.Zaklad
      lCelkom = lCelkom + itemtDph.Celkom
      '//////// iba pre obchodný oddšelok /////////////
      lCmZaklad = lCmZaklad + itemtDph.CmZaklad
      lCmCelkom = lCmCelkom + itemtDph.CmCelkom
      ' This checks the document type's mode, not the document's own DphVypocet, so VAT is added
      ' whenever the type computes VAT.
      If Typ.DphVypocet <> eDphVypocet.Nepočítať Then
        lDph = lDph + itemtDph.Dph
        '//////// iba pre obchodný oddšelok /////////////
        lCmDph = lCmDph + itemtDph.CmDph
      End If
    Else
      Select Case itemtDph.DphSadzba.TypDph
        ' The zero rate keeps only a base bucket. Its VAT and gross are never accumulated.
        Case eDphTyp.Nulová
          lZakladNulova = lZakladNulova + itemtDph.Zaklad
          '//////// iba pre obchodný oddšelok /////////////
          lCmZakladNulova = lCmZakladNulova + itemtDph.CmZaklad
          lNulova = itemtDph.DphSadzba
        Case eDphTyp.Znížená
          lZakladZnizena = lZakladZnizena + itemtDph.Zaklad
          lDphZnizena = lDphZnizena + itemtDph.Dph
          lCelkomZnizena = lCelkomZnizena + itemtDph.Celkom
          '//////// iba pre obchodný oddšelok /////////////
          lCmZakladZnizena = lCmZakladZnizena + itemtDph.CmZaklad
          lCmDphZnizena = lCmDphZnizena + itemtDph.CmDph
          lCmCelkomZnizena = lCmCelkomZnizena + itemtDph.CmCelkom
          lZnizena = itemtDph.DphSadzba
        Case eDphTyp.Základná
          lZakladZakladna = lZakladZakladna + itemtDph.Zaklad
          lDphZakladna = lDphZakladna + itemtDph.Dph
          lCelkomZakladna = lCelkomZakladna + itemtDph.Celkom
          '//////// iba pre obchodný oddšelok /////////////
          lCmZakladZakladna = lCmZakladZakladna + itemtDph.CmZaklad
          lCmDphZakladna = lCmDphZakladna + itemtDph.CmDph
          lCmCelkomZakladna = lCmCelkomZakladna + itemtDph.CmCelkom
          lZakladna = itemtDph.DphSadzba
        ' Rate types other than the three named ones are merged into the standard-rate bucket, and
        ' they also replace lZakladna.
        Case Else
          '//////// iný typ sadzby vytvorený užívateľom
          lZakladZakladna = lZakladZakladna + itemtDph.Zaklad
          lDphZakladna = lDphZakladna + itemtDph.Dph
          lCelkomZakladna = lCelkomZakladna + itemtDph.Celkom
          '//////// iba pre obchodný oddšelok /////////////
          lCmZakladZakladna = lCmZakladZakladna + itemtDph.CmZaklad
          lCmDphZakladna = lCmDphZakladna + itemtDph.CmDph
          lCmCelkomZakladna = lCmCelkomZakladna + itemtDph.CmCelkom
          lZakladna = itemtDph.DphSadzba
      End Select
    End If
  End Sub

  ''' <summary>
  ''' Domestic header fields are recomputed from the foreign-currency accumulators at Kurz with
  ''' mathematical rounding. The result is then checked against the domestic accumulators, and the
  ''' gap becomes correction items.
  ''' </summary>
  Private Sub PrepocitajTuzemskuMenu()
    '///////// CM - DP  - cudzia mena v DPH položkách
    If Typ.DphVypocet = eDphVypocet.Nepočítať Then
      Celkom = PrepoctyOasis.DajCenuZoZahranicnej(lCmCelkom, Kurz, eZaokruhlenie.Matematicky)
      Zaklad = PrepoctyOasis.DajCenuZoZahranicnej(lCmZaklad, Kurz, eZaokruhlenie.Matematicky)
    Else
      CelkomZakladna = PrepoctyOasis.DajCenuZoZahranicnej(lCmCelkomZakladna, Kurz, eZaokruhlenie.Matematicky)
      CelkomZnizena = PrepoctyOasis.DajCenuZoZahranicnej(lCmCelkomZnizena, Kurz, eZaokruhlenie.Matematicky)
      Celkom = PrepoctyOasis.DajCenuZoZahranicnej(lCmCelkom, Kurz, eZaokruhlenie.Matematicky)

      Dph = PrepoctyOasis.DajCenuZoZahranicnej(lCmDph, Kurz, eZaokruhlenie.Matematicky)
      DphZakladna = PrepoctyOasis.DajCenuZoZahranicnej(lCmDphZakladna, Kurz, eZaokruhlenie.Matematicky)
      DphZnizena = PrepoctyOasis.DajCenuZoZahranicnej(lCmDphZnizena, Kurz, eZaokruhlenie.Matematicky)

      ZakladZakladna = PrepoctyOasis.DajCenuZoZahranicnej(lCmZakladZakladna, Kurz, eZaokruhlenie.Matematicky)
      ZakladZnizena = PrepoctyOasis.DajCenuZoZahranicnej(lCmZakladZnizena, Kurz, eZaokruhlenie.Matematicky)
      ZakladNulova = PrepoctyOasis.DajCenuZoZahranicnej(lCmZakladNulova, Kurz, eZaokruhlenie.Matematicky)
      Zaklad = PrepoctyOasis.DajCenuZoZahranicnej(lCmZaklad, Kurz, eZaokruhlenie.Matematicky)
    End If

    ' Rounding the total first makes the comparison below, and the correction, reflect the rounded
    ' header amount.
    ZaokruhliCelkom()
    ' NOVÉ 17.03.2022 - PRIDÁVANIE korekcie pri prepocte
      If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.KorekciaPriCM Then
          ' Zdola documents compare the base; all other modes compare the gross, the same split
          ' that Suma uses. Corrections are added only when Kurz equals KurzDph. Example: lZaklad
          ' 100.00 against a converted Zaklad of 100.02 calls PridajKorekciu(True).
          If Typ.DphVypocet = eDphVypocet.Zdola Then
              If Zaklad <> lZaklad AndAlso Kurz = KurzDph Then PridajKorekciu(True)
          Else
              If Celkom <> lCelkom AndAlso Kurz = KurzDph Then PridajKorekciu(True)
          End If
      End If
  End Sub

  ''' <summary>
  ''' This is the reverse of PrepocitajTuzemskuMenu: foreign-currency header fields are computed
  ''' from the domestic accumulators and compared with the foreign accumulators lCm*. Unlike the
  ''' domestic direction, no Kurz = KurzDph condition applies.
  ''' </summary>
  Private Sub PrepocitajCudziuMenu()
    '///////// CM - DP  - cudzia mena v DPH položkách
    If Typ.DphVypocet = eDphVypocet.Nepočítať Then
      CmCelkom = PrepoctyOasis.DajCenuZTuzemskej(lCelkom, Kurz, eZaokruhlenie.Matematicky)
      CmZaklad = PrepoctyOasis.DajCenuZTuzemskej(lZaklad, Kurz, eZaokruhlenie.Matematicky)
    Else
      CmCelkom = PrepoctyOasis.DajCenuZTuzemskej(lCelkom, Kurz, eZaokruhlenie.Matematicky)
      CmCelkomZakladna = PrepoctyOasis.DajCenuZTuzemskej(lCelkomZakladna, Kurz, eZaokruhlenie.Matematicky)
      CmCelkomZnizena = PrepoctyOasis.DajCenuZTuzemskej(lCelkomZnizena, Kurz, eZaokruhlenie.Matematicky)

      CmDph = PrepoctyOasis.DajCenuZTuzemskej(lDph, Kurz, eZaokruhlenie.Matematicky)
      CmDphZakladna = PrepoctyOasis.DajCenuZTuzemskej(lDphZakladna, Kurz, eZaokruhlenie.Matematicky)
      CmDphZnizena = PrepoctyOasis.DajCenuZTuzemskej(lDphZnizena, Kurz, eZaokruhlenie.Matematicky)

      CmZaklad = PrepoctyOasis.DajCenuZTuzemskej(lZaklad, Kurz, eZaokruhlenie.Matematicky)
      CmZakladZakladna = PrepoctyOasis.DajCenuZTuzemskej(lZakladZakladna, Kurz, eZaokruhlenie.Matematicky)
      CmZakladZnizena = PrepoctyOasis.DajCenuZTuzemskej(lZakladZnizena, Kurz, eZaokruhlenie.Matematicky)
      CmZakladNulova = PrepoctyOasis.DajCenuZTuzemskej(lZakladNulova, Kurz, eZaokruhlenie.Matematicky)
    End If
    ' NOVÉ 17.03.2022 - PRIDÁVANIE korekcie pri prepocte
    ' Prida korekcnu položku aj pri prepocte cudzej meny
    If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.KorekciaPriCM Then
      If Typ.DphVypocet = eDphVypocet.Zdola Then
        If CmZaklad <> lCmZaklad Then PridajKorekciu(False)
      Else
        If CmCelkom <> lCmCelkom Then PridajKorekciu(False)
      End If
    End If
  End Sub

  ''' <summary>
  ''' The standard and reduced rates share the type's DphPlnenieZakladZnizen. Rate types outside
  ''' these three, or a document with no Typ, give Nothing. lSadzba itself must be set, because its
  ''' TypDph is read directly.
  ''' </summary>
  Private Function DajDphPlneniePodlaTypu(ByVal lSadzba As tDphSadzba) As tDphPlnenie
    Dim vraciam As tDphPlnenie = Nothing
    Select Case lSadzba.TypDph
      Case eDphTyp.Nulová
        vraciam = Me.Typ?.DphPlnenieNulova?.PlnenieDph
      Case eDphTyp.Základná
        vraciam = Me.Typ?.DphPlnenieZakladZnizen?.PlnenieDph
      Case eDphTyp.Znížená
        vraciam = Me.Typ?.DphPlnenieZakladZnizen?.PlnenieDph
    End Select
    Return vraciam
  End Function

  ''' <summary>
  ''' Each rate bucket whose converted header value differs from its accumulated value by more than
  ''' the threshold gets the difference written into the correction item. The item then receives the
  ''' rate, its fulfilment and its reporting data, and is added to DphPolozkyBase. lTuzemska chooses
  ''' between the domestic fields and the Cm fields.
  ''' </summary>
  Private Sub PridajKorekciu(ByVal lTuzemska As Boolean)
    ' PDF documents never receive correction items.
    If TypeOf (Me) Is tDokladPDF Then Return
    Dim lNovaDPH As tDphBase
    ' The correction uses the non-tax item class when the first existing VAT item is one, so it
    ' matches the existing items.
    If DphPolozkyBase.Count > 0 AndAlso TypeOf DphPolozkyBase(0) Is tDphNedanova Then
      lNovaDPH = New tDphNedanova(Uow)
    Else
      lNovaDPH = New tDph(Uow)
    End If
    ' Example: a gap of 0.0005 is ignored, while a gap of 0.01 produces a correction.
    Dim lPrah As Decimal = 0.001D
    lNovaDPH.CharakterPolozky = eCharakterPolozkyDph.KorekciaPriCM
    '//////// iba pre obchodný oddšelok /////////////
    If lTuzemska Then
      ' Zero-rate example: ZakladNulova 50.01 against lZakladNulova 50.00 gives Zaklad 0.01, and
      ' Celkom is the same 0.01 because no VAT applies.
      If Math.Abs(ZakladNulova - lZakladNulova) > lPrah Then
        lNovaDPH.Zaklad = ZakladNulova - lZakladNulova
        lNovaDPH.Celkom = lNovaDPH.Zaklad
        lNovaDPH.DphSadzba = lNulova
        lNovaDPH.DphPlnenie = DajDphPlneniePodlaTypu(lNulova)
        NaplnDalsieProperty(lNovaDPH)
        DphPolozkyBase.Add(lNovaDPH)
      End If
      If Math.Abs(ZakladZakladna - lZakladZakladna) > lPrah Then
        lNovaDPH.Zaklad = ZakladZakladna - lZakladZakladna
        lNovaDPH.Dph = DphZakladna - lDphZakladna
        lNovaDPH.Celkom = CelkomZakladna - lCelkomZakladna
        lNovaDPH.DphSadzba = lZakladna
        lNovaDPH.DphPlnenie = DajDphPlneniePodlaTypu(lZakladna)
        NaplnDalsieProperty(lNovaDPH)
        DphPolozkyBase.Add(lNovaDPH)
      End If
      If Math.Abs(ZakladZnizena - lZakladZnizena) > lPrah Then
        lNovaDPH.Zaklad = ZakladZnizena - lZakladZnizena
        lNovaDPH.Dph = DphZnizena - lDphZnizena
        lNovaDPH.Celkom = CelkomZnizena - lCelkomZnizena
        lNovaDPH.DphSadzba = lZnizena
        lNovaDPH.DphPlnenie = DajDphPlneniePodlaTypu(lZnizena)
        NaplnDalsieProperty(lNovaDPH)
        DphPolozkyBase.Add(lNovaDPH)
      End If
    Else
      If Math.Abs(CmZakladNulova - lCmZakladNulova) > lPrah Then
        lNovaDPH.CmZaklad = CmZakladNulova - lCmZakladNulova
        lNovaDPH.CmCelkom = lNovaDPH.CmZaklad
        lNovaDPH.DphSadzba = lNulova
        lNovaDPH.DphPlnenie = DajDphPlneniePodlaTypu(lNulova)
        NaplnDalsieProperty(lNovaDPH)
        DphPolozkyBase.Add(lNovaDPH)
      End If
      If Math.Abs(CmZakladZakladna - lCmZakladZakladna) > lPrah Then
        lNovaDPH.CmZaklad = CmZakladZakladna - lCmZakladZakladna
        lNovaDPH.CmDph = CmDphZakladna - lCmDphZakladna
        lNovaDPH.CmCelkom = CmCelkomZakladna - lCmCelkomZakladna
        lNovaDPH.DphSadzba = lZakladna
        lNovaDPH.DphPlnenie = DajDphPlneniePodlaTypu(lZakladna)
        NaplnDalsieProperty(lNovaDPH)
        DphPolozkyBase.Add(lNovaDPH)
      End If
      If Math.Abs(CmZakladZnizena - lCmZakladZnizena) > lPrah Then
        lNovaDPH.CmZaklad = CmZakladZnizena - lCmZakladZnizena
        lNovaDPH.CmDph = CmDphZnizena - lCmDphZnizena
        lNovaDPH.CmCelkom = CmCelkomZnizena - lCmCelkomZnizena
        lNovaDPH.DphSadzba = lZnizena
        lNovaDPH.DphPlnenie = DajDphPlneniePodlaTypu(lZnizena)
        NaplnDalsieProperty(lNovaDPH)
        DphPolozkyBase.Add(lNovaDPH)
      End If
    End If
    ' Report values are cleared unless the document is an invoice whose type is reported for VAT.
    ' JeFA returns False at this level.
    If Not JeFA() OrElse Not Me.Typ?.DphVykazovat Then
      tDph.NulujHodnotyPreVykaz(lNovaDPH, True)
    End If
  End Sub

  ''' <summary>
  ''' Reporting dates and the KV number are taken from an existing VAT item with the same
  ''' fulfilment, or from the first item if none has it. The amounts already set are then mirrored
  ''' into the report and pre-deduction fields.
  ''' </summary>
  Private Sub NaplnDalsieProperty(ByVal lNovaDph As tDphBase)
    Dim lDphJzykal As tDphBase = Nothing
    lDphJzykal = CType(Me.DphPolozkyBase.NajdiObjekt(CriteriaOperator.Parse("DphPlnenie=?",
                       lNovaDph.DphPlnenie)), tDphBase)
    ' This indexes item 0, so the collection must hold at least one item when no match is found.
    If lDphJzykal Is Nothing Then lDphJzykal = CType(Me.DphPolozkyBase(0), tDphBase)
    If lDphJzykal IsNot Nothing Then
      lNovaDph.DatumVykaz = lDphJzykal.DatumVykaz
      lNovaDph.DatumKV = lDphJzykal.DatumKV
      lNovaDph.DatumDanPln = lDphJzykal.DatumDanPln
      lNovaDph.CisloKV = lDphJzykal.CisloKV
    End If
    lNovaDph.ZakladVykaz = lNovaDph.Zaklad
    lNovaDph.DphVykaz = lNovaDph.Dph
    lNovaDph.CelkomVykaz = lNovaDph.Celkom
    lNovaDph.ZakladPredOdpoctom = lNovaDph.Zaklad
    lNovaDph.DphPredOdpoctom = lNovaDph.Dph
    lNovaDph.CelkomPredOdpoctom = lNovaDph.Celkom
  End Sub

  ''' <summary>
  ''' Zmaže z pokladni dávke všetky vyradené položky
  ''' </summary>
  Public Sub ZmazVyradenePolozky()
    Dim lVyradene As New ArrayList
    ' Items are collected first and deleted in a second pass, so the loop over PolozkyBase does
    ' not run over a collection that deletion may change.
    For Each polozka As tPol In PolozkyBase
      If polozka.Vyradena Then
        lVyradene.Add(polozka)
      End If
    Next
    If lVyradene.Count > 0 Then
      For Each polozka As XPObjectObneDor In lVyradene
        polozka.Delete()
      Next
    End If
    ' Totals are recounted after deletion, and the excluded-item counter is then reset to match.
    Prepocet()
    VyradenePolozky = 0
    lVyradene.Clear()
    lVyradene = Nothing
  End Sub

  ''' <summary>
  ''' prenesie informácie z položky na hlavičku 
  ''' </summary>
  Private Sub AktualizujHlavickuZPoloziek()
    ' Nothing is recalculated while the document is being deleted. Excluded items are left out of
    ' every sum.
    If MazemDoklad Then Exit Sub
    Dim lHmotnost As Decimal = 0
    Dim lObjem As Decimal = 0
    Dim lPlocha As Decimal = 0
    Dim lSumaIndividualnezlavy As Decimal = 0
    Dim lCmSumaIndividualnezlavy As Decimal = 0
    Dim lSumaMnozstevnychzliav As Decimal = 0
    Dim lCmSumaMnozstevnychzliav As Decimal = 0
    Dim lSumaOdberovychzliav As Decimal = 0
    Dim lCmSumaOdberovychzliav As Decimal = 0
    Dim lCLenPOPovodna As String = String.Empty
    Dim prvaLoop As Boolean = True
    ' prepocitava hmotnost a objem
    For Each polozka As tPol In PolozkyBase
      If polozka.Vyradena Then Continue For  'Len ak polozka nieje vyradena 
      ' The header's device and employee are pushed down to every included item.
      If Not polozka.Zariadenie Is Zariadenie Then polozka.Zariadenie = Zariadenie
      If Not polozka.Zamestnanec Is Zamestnanec Then polozka.Zamestnanec = Zamestnanec
      ' For credit notes an original invoice number is kept only if all included items share it.
      ' Example: "A","A" keeps "A", while "A","B" leaves it empty.
      If Dobropis Then
        If prvaLoop Then
          lCLenPOPovodna = polozka.CisloPovodnejFA
          prvaLoop = False
        Else
          If lCLenPOPovodna <> polozka.CisloPovodnejFA Then
            lCLenPOPovodna = String.Empty
          End If
        End If
      End If
      lObjem += polozka.Objem
      lHmotnost += polozka.Hmotnost
      lPlocha += polozka.Plocha
      lSumaIndividualnezlavy += polozka.ZlavaIndivid
      lCmSumaIndividualnezlavy += polozka.CmZlavaIndivid

      lSumaMnozstevnychzliav += polozka.ZlavaMnozstevna
      lCmSumaMnozstevnychzliav += polozka.CmZlavaMnozstevna

      lSumaOdberovychzliav += polozka.ZlavaTovarOdber
      lCmSumaOdberovychzliav += polozka.CmZlavaTovarOdber

    Next
    'Nový flag pre fs, pri Zaz_hpr je vždy toto pole plnené, plniace sa v tDokladFS.PrepocitajPoloziekFS
    'Pôvodne je prepočet závislý od nastavenia ZadatVelicinyManualne, čo spraví nedoriešenosť
    Dim lJeZaz_hpr As Boolean = False
    If TypeOf (Me) Is tDokladFS Then
      If Not DirectCast(Me, tDokladFS).Zaz_hpr.IsEmpty Then
        lJeZaz_hpr = True
      End If
    End If
    ' Weight, volume and area are overwritten only when neither Zaz_hpr nor manual entry is in
    ' effect. The discount totals below are always overwritten.
    If Not lJeZaz_hpr Then
      If Not ZadatVelicinyManualne Then Hmotnost = lHmotnost
    End If
    If Not lJeZaz_hpr Then
      If Not ZadatVelicinyManualne Then Objem = lObjem
    End If
    If Not lJeZaz_hpr Then
      If Not ZadatVelicinyManualne Then Plocha = lPlocha
    End If
    ZlavaIndividCelkomP = lSumaIndividualnezlavy
    CmZlavaIndividCelkomP = lCmSumaIndividualnezlavy
    ZlavaMnozstevnaCelkomP = lSumaMnozstevnychzliav
    CmZlavaMnozstevnaCelkomP = lCmSumaMnozstevnychzliav

    ZlavaTovarOdberCelkomP = lSumaOdberovychzliav
    CmZlavaTovarOdberCelkomP = lCmSumaOdberovychzliav
    ' The common original invoice number is written back only on tDokladFS.
    If Dobropis And TypeOf (Me) Is tDokladFS Then
      DirectCast(Me, tDokladFS).CisloPovodnejFA = lCLenPOPovodna
    End If
  End Sub

  <VisibleForReport,
  NonPersistentAttribute> _
  Property SumarKomponentov As List(Of tTlacakSumarKomponentov)

  ''' <summary>
  ''' The base class returns a one-element array, and derived document types may override it with
  ''' their own field lists.
  ''' </summary>
  Public Overridable ReadOnly Property ZakazanePoliaZauctFa As String()
    Get
      Return {""}
    End Get
  End Property
  Public Overridable ReadOnly Property ZakazanePoliaZauctSkl As String()
    Get
      Return {""}
    End Get
  End Property
  Public Overridable ReadOnly Property ZakazanePoliaDPH As String()
    Get
      Return {""}
    End Get
  End Property
  ''' <summary>
  ''' Returns the first item whose catalog entry is a coupon and whose Vydaj is -1, or Nothing if
  ''' there is none.
  ''' </summary>
  Public ReadOnly Property UplatnenyKupon As tPol
    Get
      Dim lPolozka As tPol = Nothing
      For Each lPol As tPol In Me.PolozkyBase
        If Not lPol.Katalog Is Nothing Then
          If lPol.Katalog.Kupon And lPol.Vydaj = -1 Then
            lPolozka = lPol
            Exit For
          End If
        End If

      Next
      Return lPolozka
    End Get
  End Property
  Public ReadOnly Property PolozkyBezDPH As Boolean
    Get
      Dim lPolozkyBezDph As Boolean = False
      ' AndAlso binds tighter than OrElse, so code 117 counts only when UplatnitPrenosDP is False.
      ' Codes 217 and 467 count unconditionally.
      If Typ?.TypPohybu?.Kod = 217 OrElse
          Typ?.TypPohybu?.Kod = 117 AndAlso Not Typ?.UplatnitPrenosDP OrElse
          Typ?.TypPohybu?.Kod = 467 Then
        Return True
      Else
        ' Otherwise the items are VAT-free only when ICDPH has a value and the movement code is in
        ' one of the two reverse-charge lists below.
        If DataSpolFun.MaHodnotu(ICDPH) AndAlso Not Typ Is Nothing AndAlso
           Not Typ.TypPohybu Is Nothing Then
          If JePrenosDanovejPovinnosti(Typ.TypPohybu.Kod) Or
             MozeBytPrenosDanovejPovinnosti(Typ.TypPohybu.Kod) Then
            lPolozkyBezDph = True
          End If
        End If
        Return lPolozkyBezDph
      End If
    End Get
  End Property

  ''' <summary>
  ''' True for exactly the nine listed movement codes.
  ''' </summary>
  Public Shared Function JePrenosDanovejPovinnosti(lkod As Integer) As Boolean
    If lkod = 215 Or ' Ostatne - prijate
      lkod = 216 Or ' Prijem tovaru
      lkod = 217 Or ' Samozdanenie tovaru
        lkod = 415 Or 'OOS - prijate
        lkod = 416 Or 'OOS - prijem tovaru
        lkod = 417 Or
        lkod = 515 Or 'tuzemský prenos DP - Prijaté
        lkod = 516 Or 'tuzemský prenos DP - Prijaté
        lkod = 517 Then
      Return True
    End If
    Return False
  End Function

  ''' <summary>
  ''' True for exactly the three listed codes.
  ''' </summary>
  Public Shared Function MozeBytPrenosDanovejPovinnosti(lkod As Integer) As Boolean
    If lkod = 218 Or 'Predaj TS
        lkod = 418 Or
        lkod = 518 Then
      Return True
    End If
    Return False
  End Function

  ''' <summary>
  ''' True for exactly the eight listed codes.
  ''' </summary>
  Public Shared Function JeSamozdanenie(lkod As Integer) As Boolean
    If lkod = 115 Or
        lkod = 116 Or
        lkod = 117 Or
        lkod = 118 Or
        lkod = 465 Or
        lkod = 466 Or
        lkod = 467 Or
        lkod = 468 Then
      Return True
    End If
    Return False
  End Function

  ''' <summary>
  ''' True for exactly the four listed codes.
  ''' </summary>
  Public Shared Function JeOneStopShop(ByVal lkod As Integer) As Boolean
    Dim lKody() As Integer = {219, 369, 419, 519}
    If lKody.Contains(lkod) Then Return True
    Return False
  End Function

  ''' <summary>
  ''' Numbers newly added items as the highest existing iPoradieRiadku plus 1, or plus 10 for
  ''' Zalsania on tDokladODPFV. The new item is already in PolozkyBase, so its own value is part
  ''' of the maximum. Example: rows 1, 2, 5 and a new row 0 give 6, or 15 with Zalsania.
  ''' </summary>
  Private Sub ZmenaZretazenejKolekcieVP(sender As Object, e As XPCollectionChangedEventArgs) Handles Me.ZmenaZretazenejKolekcie
    If TypeOf e.ChangedObject Is tPol And e.CollectionChangedType = XPCollectionChangedType.AfterAdd Then
      Dim lMax As Decimal = 0D
      For Each itemos As tPol In DirectCast(e.ChangedObject, tPol).DokladFenrevel.PolozkyBase
        If itemos.iPoradieRiadku > lMax Then
          lMax = itemos.iPoradieRiadku
        End If
      Next
      ' Cloned items are renumbered even when they already carry a nonzero row number.
      If DirectCast(e.ChangedObject, tPol).iPoradieRiadku = 0D Or DirectCast(e.ChangedObject, tPol).Klon Then
        If Uow.AplikaciaData.SpolocneAppData.Zalsania AndAlso TypeOf Me Is tDokladODPFV Then
          DirectCast(e.ChangedObject, tPol).iPoradieRiadku = lMax + 10
        Else
          DirectCast(e.ChangedObject, tPol).iPoradieRiadku = lMax + 1D
        End If

      End If
    End If
  End Sub
  ''' <summary>
  ''' The base class answers False. Derived document types may override it, and PridajKorekciu
  ''' relies on JeFA.
  ''' </summary>
  Public Overridable Function JeFA() As Boolean
    Return False
  End Function
  Public Overridable Function JePF() As Boolean
    Return False
  End Function

  Public Overridable Function JeOBJ() As Boolean
    Return False
  End Function

  <DisplayNameDocked(GetType(tDokladVE))> _
  Property NeplatnyDoklad As Boolean

  ''' <summary>
  ''' Size(-1) makes XPO map the text to an unlimited-length column.
  ''' </summary>
  <Size(-1)> _
  Property ZdrojovySubor As String

  <DisplayNameDocked(GetType(tDokladVE))>
  Property JeZapozicka As Boolean

  <Size(18), _
  ShowInGrid(), _
    DisplayNameDocked(GetType(tDokladPEVE)), _
    GroupField("IČ DPH")> _
  Public Property VlastneICDPH As String

  ''' <summary>
  ''' Bottom-up and Nepočítať documents show the base, and all other modes show the gross. Example:
  ''' base 100 and VAT 20 give 100 for Zdola and 120 for Zhora.
  ''' </summary>
  <ShowInGrid(InGrid.Average)>
  ReadOnly Property Suma As Decimal
    Get
      Select Case DphVypocet
        Case eDphVypocet.Nepočítať, eDphVypocet.Zdola
          Return Zaklad
        Case Else
          Return Celkom
      End Select
    End Get

  End Property


  ''' <summary>
  ''' Pomáha riešiť konkrétny problém v buchu, kedy sa nám nepodarí do dabazy uložiť doklad
  ''' </summary>
  <NonPersistent>
  Property NemozemUlozitDoklad As Integer

  ''' <summary>
  ''' The same choice as Suma, applied to the foreign-currency amounts.
  ''' </summary>
  <ShowInGrid(InGrid.Average)>
  ReadOnly Property CmSuma As Decimal
    Get
      Select Case DphVypocet
        Case eDphVypocet.Nepočítať, eDphVypocet.Zdola
          Return CmZaklad
        Case Else
          Return CmCelkom
      End Select
    End Get
  End Property

End Class
