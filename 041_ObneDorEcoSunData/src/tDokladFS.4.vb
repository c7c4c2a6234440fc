Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tDokladFS
  Inherits tDoklad

  ''' <summary><para>List of locked stock cards.</para>
  ''' <para>Zoznam zamknutých skladových kariet.</para></summary>

  ''' <summary><para>Execute after Save details for End of year / Closing stocks</para>
  ''' <para>Vykonať po uložení detailu pre Uzávierky / Záverečné stavy </para></summary>
  Private Sub AktualizaciaStavuPozicii(Polozka As tPolFS)
    ' Position totals are kept only when the multiple-positions module is enabled.
    If Not Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyViacnasobnePozicie Then Exit Sub

    Dim PolPozicie As New List(Of tPolFsSkladovaPozicia)

    If Not NovyZaznam Then
      ' For an existing document, position rows of this item that are marked deleted in the unit
      ' of work are collected so that their amounts are reversed as well.
      For Each Obj As XPObjectObneDor In Uow.GetObjectsToSave
        If TypeOf Obj Is tPolFsSkladovaPozicia Then

          If Uow.IsObjectMarkedDeleted(Obj) Then
            Dim Element As tPolFsSkladovaPozicia = CType(Obj, tPolFsSkladovaPozicia)
            If Element.PolFS Is Polozka Then
              PolPozicie.Add(Element)
            End If
          End If
        End If
      Next
    End If

    'ak sa objekt insertuje
    For Each KartaSkladovaPozicia As tPolFsSkladovaPozicia In Polozka.SkladovePozicie
      ' Current position rows of the item are processed first, and the deleted ones after them.
      AktualizujStavPoziciePolozka(KartaSkladovaPozicia)
    Next

    'ak sa objekt deletuje
    For Each PolPozicia As tPolFsSkladovaPozicia In PolPozicie
      AktualizujStavPoziciePolozka(PolPozicia)
    Next
  End Sub

  ''' <summary><para>Update the location status.</para>
  ''' <para>Aktualizácia Stavu pozícií</para></summary>
  ''' <param name="PolPozicia"></param>
  Private Sub AktualizujStavPoziciePolozka(PolPozicia As tPolFsSkladovaPozicia)
    If DLPred Then
      If ObdobiePred = 0 Then
        ' Reversing old amounts needs the previous period. A zero period stops the save with an
        ' exception.
        Throw New Exception(String.Format(My.Resources.Prázdne_obdobie))
      End If

      If Not PolPozicia.KartaStavPoziciaPred Is Nothing Then
        If PolPozicia.MaZmeny Or PolPozicia.IsDeleted Then
          'Reload Záznamu pre prebratie aktuálneho priepočtu zo Súčtov dynamickým modulom MaterialReqiurement.asmx
          'Napr. po prepise položky nákupu do vydaja.
          PolPozicia.KartaStavPoziciaPred.ReloadZaznamPreAktualizaciuStavu()
        End If
      End If
    End If

    If DL Then
      If ObdobieMesiac = 0 Then
        ' Adding the new amounts needs the current period, so zero is rejected here too.
        Throw New Exception(String.Format(My.Resources.Prázdne_obdobie))
      End If

      If Not PolPozicia.KartaStavPozicia Is Nothing Then
        If PolPozicia.MaZmeny Or PolPozicia.IsDeleted Then
          'Reload Záznamu pre prebratie aktuálneho priepočtu zo Súčtov dynamickým modulom MaterialReqiurement.asmx
          'Napr. po prepise položky nákupu do vydaja.
          PolPozicia.KartaStavPozicia.ReloadZaznamPreAktualizaciuStavu()
        End If
      End If
    End If

    ' Totals are recomputed only when the position row changed, is being deleted, or the DL flag
    ' differs from DLPred, because the reloads above alone do not alter any total.
    If Not (PolPozicia.MaZmeny Or PolPozicia.IsDeleted Or Not DL = DLPred) Then Exit Sub

    Select Case Tpoh
      Case eTpoh.PE, eTpoh.PI
        NapocetStavuPoziciiPEPI(PolPozicia, PolPozicia.KartaStavPoziciaPred, PolPozicia.KartaStavPozicia)
      Case eTpoh.VE, eTpoh.VI
        NapocetStavuPoziciiVEVI(PolPozicia, PolPozicia.KartaStavPoziciaPred, PolPozicia.KartaStavPozicia)
    End Select
  End Sub
  ''' <summary><para>Execute after Save or Delete detail</para>
  ''' <para>Vykonať po Uložení aleb Výmazu detailu </para></summary>
  Private Sub AktualizaciaStavuVyrobnyPrikaz(Polozka As tPolFS)
    ' Production order totals are kept only when the extended production module is enabled.
    If Not AktivnyStavVyrobnyPrikaz() Then Exit Sub
    If DLPred Then
      If ObdobiePred = 0 Then
        Throw New Exception(String.Format(My.Resources.Prázdne_obdobie))
      End If

      If Not Polozka.KartaVyrobnyPrikazStavPred Is Nothing Then
        'Reload Záznamu pre prebratie aktuálneho priepočtu zo Súčtov dynamickým modulom MaterialReqiurement.asmx
        'Napr. po prepise položky nákupu do vydaja.
        Polozka.KartaVyrobnyPrikazStavPred.ReloadZaznamPreAktualizaciuStavu()
      End If
    End If

    If DL Then
      If ObdobieMesiac = 0 Then
        Throw New Exception(String.Format(My.Resources.Prázdne_obdobie))
      End If

      If Not Polozka.KartaVyrobnyPrikazStav Is Nothing Then
        'Reload Záznamu pre prebratie aktuálneho priepočtu zo Súčtov dynamickým modulom MaterialReqiurement.asmx
        'Napr. po prepise položky nákupu do vydaja.
        Polozka.KartaVyrobnyPrikazStav.ReloadZaznamPreAktualizaciuStavu()
      End If
    End If

    ' Each movement type has its own routine here, while positions group PE with PI and VE with
    ' VI.
    Select Case Tpoh
      Case eTpoh.PE
        NapocetStavuDalsejAgendyPE(Polozka, Polozka.KartaVyrobnyPrikazStavPred, Polozka.KartaVyrobnyPrikazStav)
      Case eTpoh.PI
        NapocetStavuDalsejAgendyPI(Polozka, Polozka.KartaVyrobnyPrikazStavPred, Polozka.KartaVyrobnyPrikazStav)
      Case eTpoh.VE
        NapocetStavuDalsejAgendyVE(Polozka, Polozka.KartaVyrobnyPrikazStavPred, Polozka.KartaVyrobnyPrikazStav)
      Case eTpoh.VI
        NapocetStavuDalsejAgendyVI(Polozka, Polozka.KartaVyrobnyPrikazStavPred, Polozka.KartaVyrobnyPrikazStav)
    End Select
  End Sub

  Private Function AktivnyStavVyrobnyPrikaz() As Boolean
    If Not Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then Return False

    Return True
  End Function

#Region "Výdaj"

  ''' <summary><para>Update the stock balance history of the product for VE.</para>
  ''' <para>Aktualizácia histórie súčtov na karte produktu pre VE.</para></summary>
  Public Sub NapocetStavuKartyVE(Polozka As tPolFS)
    Dim JeZmenenaHodnota As Boolean
    'Kvoli rokujúcim uzávierkam nad 2 roky.
    If JeUzavierka AndAlso NovyZaznam Then JeZmenenaHodnota = True
    'Kvoli skorsej vrateke za starú cenu

    If JeUzavierka AndAlso Polozka.NakupyVratenaUzavierka Then JeZmenenaHodnota = True
    If DLPred Then
      If Polozka.SkladKartaPred IsNot Nothing AndAlso Polozka.SkladKartaPred IsNot Polozka.SkladKarta Then
        ' The old amounts are reversed on the previous card when the item was moved to another
        ' card, and otherwise on the current card. Example: 5 units at 2.00 previously and 7 at
        ' 2.00 now gives minus 5 and 10.00, then plus 7 and 14.00.
        APS(CType(Polozka.SkladKartaPred, XpoEcoSunStav), Tpoh, Polozka.VydajPred_mj, Polozka.VydajPred_mj * Polozka.CenaPred_mj, 0, ObdobiePred, eOperacia.Mínus, False, JeZmenenaHodnota)
      Else
        APS(CType(Polozka.SkladKarta, XpoEcoSunStav), Tpoh, Polozka.VydajPred_mj, Polozka.VydajPred_mj * Polozka.CenaPred_mj, 0, ObdobiePred, eOperacia.Mínus, False, JeZmenenaHodnota)
      End If
    End If

    ' A deleted item only has its old amounts reversed, and nothing new is added.
    If DL And Not Polozka.IsDeleted Then APS(CType(Polozka.SkladKarta, XpoEcoSunStav), Tpoh, Polozka.Vydaj_mj, Polozka.Vydaj_mj * Polozka.Cena_mj, 0, ObdobieMesiac, eOperacia.Plus, False, JeZmenenaHodnota)

    ' Sales follow the same reverse-then-add pattern as stock, driven by FAPred and FA instead
    ' of DLPred and DL.
    If FAPred Then
      If Polozka.SkladKartaPred IsNot Nothing AndAlso Polozka.SkladKartaPred IsNot Polozka.SkladKarta Then
        APT(CType(Polozka.SkladKartaPred, tKarta), Tpoh, Polozka.VydajPred_mj * Polozka.CenaPred_mj, ObdobiePred, eOperacia.Mínus)
      Else
        APT(CType(Polozka.SkladKarta, tKarta), Tpoh, Polozka.VydajPred_mj * Polozka.CenaPred_mj, ObdobiePred, eOperacia.Mínus)
      End If
    End If

    If FA And Not Polozka.IsDeleted Then APT(CType(Polozka.SkladKarta, tKarta), Tpoh, Polozka.Vydaj_mj * Polozka.Cena_mj, ObdobieMesiac, eOperacia.Plus)
  End Sub

  ''' <summary><para>Update Acquisition Prices.</para>
  ''' <para>Aktualizácia nákupných cien.</para></summary>
  Public Sub AktualizaciaNakupnejCeny(Polozka As tPolFS, ZoznamRokov As List(Of String))
    'Aktualizácia Nákupnej ceny kariet
    If Polozka.SkladKartaPred IsNot Nothing AndAlso Not (Polozka.SkladKartaPred Is Polozka.SkladKarta) Then
      ' The previous card is recalculated only when the item moved to another card and either
      ' the item or the document date changed. True marks it as the previous card.
      If Polozka.MaZmeny Or PoleBoloZmenene("Datum", Nothing) Then Polozka.SkladKartaPred.AktualizujNakupnuCenu(Polozka, ZoznamRokov, True)
    End If

    If Not Polozka.SkladKarta Is Nothing Then
      ' The current card's purchase price is also recalculated when the whole document is
      ' deleted, not only when the item changed.
      If Polozka.MaZmeny Or IsDeleted Or PoleBoloZmenene("Datum", Nothing) Then
        Polozka.SkladKarta?.AktualizujNakupnuCenu(Polozka, ZoznamRokov, False)
      End If
    End If
  End Sub
#End Region

#Region "Príjem"

  ''' <summary><para>Update the stock balance history of the product for PE.</para>
  ''' <para>Aktualizácia histórie súčtov na karte produktu pre PE.</para></summary>
  ''' <param name="Polozka">Položky dokladu</param>
  ''' <remarks>Voľba súčtov závisí od inicializovaných premenných FA a Da.</remarks>
  Public Sub NapocetStavuKartyPE(Polozka As tPolFS)
    If DLPred Then
      If Polozka.SkladKartaPred IsNot Nothing AndAlso Polozka.SkladKartaPred IsNot Polozka.SkladKarta Then
        ' Acquisition costs are the sum of ON1 and ON2. Example: 3.00 and 1.50 give 4.50.
        APS(CType(Polozka.SkladKartaPred, XpoEcoSunStav), Tpoh, Polozka.PrijemPred_mj, Polozka.PrijemPred_mj * Polozka.CenaPred_mj, Polozka.ON1Pred + Polozka.ON2Pred, ObdobiePred, eOperacia.Mínus)
      Else
        APS(CType(Polozka.SkladKarta, XpoEcoSunStav), Tpoh, Polozka.PrijemPred_mj, Polozka.PrijemPred_mj * Polozka.CenaPred_mj, Polozka.ON1Pred + Polozka.ON2Pred, ObdobiePred, eOperacia.Mínus)
      End If
    End If

    If DL And Not Polozka.IsDeleted Then APS(CType(Polozka.SkladKarta, XpoEcoSunStav), Tpoh, Polozka.Prijem_mj, Polozka.Prijem_mj * Polozka.Cena_mj, Polozka.ON1 + Polozka.ON2, ObdobieMesiac, eOperacia.Plus)
  End Sub

#End Region

#Region "Výr. Vydaj"
  ''' <summary><para>Update the history of the stock report for the product for VI.</para>
  ''' <para>Aktualizácia histórie súčtov na karte produktu pre VI.</para></summary>
  Public Sub NapocetStavuKartyVI(Polozka As tPolFS)
    If DLPred Then
      If Polozka.SkladKartaPred IsNot Nothing AndAlso Polozka.SkladKartaPred IsNot Polozka.SkladKarta Then
        ' Production issue changes quantity only. Value and acquisition costs are passed as 0.
        APS(CType(Polozka.SkladKartaPred, XpoEcoSunStav), Tpoh, Polozka.VydajPred_mj, 0, 0, ObdobiePred, eOperacia.Mínus)
      Else
        APS(CType(Polozka.SkladKarta, XpoEcoSunStav), Tpoh, Polozka.VydajPred_mj, 0, 0, ObdobiePred, eOperacia.Mínus)
      End If
    End If
    If DL And Not Polozka.IsDeleted Then APS(CType(Polozka.SkladKarta, XpoEcoSunStav), Tpoh, Polozka.Vydaj_mj, 0, 0, ObdobieMesiac, eOperacia.Plus)
  End Sub
#End Region

#Region "Výr. Príjem"
  ''' <summary><para>Update the stock balance history of the product card for PI.</para>
  ''' <para>Aktualizácia histórie súčtov na karte produktu pre PI.</para></summary>
  Public Sub NapocetStavuKartyPI(Polozka As tPolFS)
    Dim NoveKS As tKarta = Polozka.SkladKarta 'už na karte je iná s. karta

    If DLPred Then
      If Polozka.SkladKartaPred IsNot Nothing AndAlso Polozka.SkladKartaPred IsNot Polozka.SkladKarta Then
        ' The reversal uses the PIOP flag of the previous document type and the addition uses
        ' the current type's flag, so a type change is reversed under the flag it was posted
        ' with.
        APS(CType(Polozka.SkladKartaPred, XpoEcoSunStav), Tpoh, Polozka.PrijemPred_mj, Polozka.PrijemPred_mj * Polozka.CenaPred_mj, 0, ObdobiePred, eOperacia.Mínus, PIOP:=CType(Polozka.DokladFS.TypPred, tTypDokladuFS).TypPohybu.PIOP)
      Else
        APS(CType(Polozka.SkladKarta, XpoEcoSunStav), Tpoh, Polozka.PrijemPred_mj, Polozka.PrijemPred_mj * Polozka.CenaPred_mj, 0, ObdobiePred, eOperacia.Mínus, PIOP:=CType(Polozka.DokladFS.TypPred, tTypDokladuFS).TypPohybu.PIOP)
      End If
    End If

    If DL And Not Polozka.IsDeleted Then APS(CType(Polozka.SkladKarta, XpoEcoSunStav), Tpoh, Polozka.Prijem_mj, Polozka.Prijem_mj * Polozka.Cena_mj, 0, ObdobieMesiac, eOperacia.Plus, PIOP:=CType(Polozka.DokladFS.Typ, tTypDokladuFS).TypPohybu.PIOP)
  End Sub


  ''' <summary>
  ''' Applies one movement to a stock record and, for stock cards, to its catalogue entry. A
  ''' Nothing record is ignored.
  ''' </summary>
  Private Sub APS(karta As XpoEcoSunStav, tpoh As eTpoh, Pohyb As Decimal, Hodnota As Decimal, ObstNakl As Decimal, Obdobie As Integer, Operacia As eOperacia, PIOP As Boolean, AjDennyVydaj As Boolean)
    If karta Is Nothing Then Exit Sub

    Dim SanitarnyDeniky As Boolean = False
    ' Only stock cards carry the warehouse setting for independent average prices. Other stock
    ' records always pass False.
    If TypeOf karta Is tKarta Then SanitarnyDeniky = CType(karta, tKarta).Sklad.NezavislePriemerneCeny

    karta.AktualizujPoliaStavu(tpoh, Pohyb, Hodnota, ObstNakl, Obdobie, Operacia, PIOP, AjDennyVydaj, SanitarnyDeniky)

    'Test CistyPrevod
    If Not TypeOf karta Is tKarta Then Exit Sub

    ' Catalogue totals are updated only for stock cards and only when the document type is not a
    ' pure transfer. Sales in APT reach the catalogue regardless of that flag.
    If Not Typ.JeCistyPrevod Then CType(karta, tKarta).Katalog.AktualizujPoliaStavu(tpoh, Pohyb, Hodnota, ObstNakl, Obdobie, Operacia, PIOP, AjDennyVydaj, SanitarnyDeniky)
  End Sub

  ''' <summary>
  ''' Daily issue defaults to False.
  ''' </summary>
  Private Sub APS(karta As XpoEcoSunStav, tpoh As eTpoh, Pohyb As Decimal, Hodnota As Decimal, ObstNakl As Decimal, Obdobie As Integer, Operacia As eOperacia, PIOP As Boolean)
    APS(karta, tpoh, Pohyb, Hodnota, ObstNakl, Obdobie, Operacia, PIOP, False)
  End Sub

  ''' <summary>
  ''' PIOP and daily issue both default to False.
  ''' </summary>
  Private Sub APS(karta As XpoEcoSunStav, tpoh As eTpoh, Pohyb As Decimal, Hodnota As Decimal, ObstNakl As Decimal, Obdobie As Integer, Operacia As eOperacia)
    APS(karta, tpoh, Pohyb, Hodnota, ObstNakl, Obdobie, Operacia, False, False)
  End Sub

  ''' <summary>
  ''' Updates sales totals only, on the stock record and, for stock cards, on the catalogue entry.
  ''' </summary>
  Private Sub APT(karta As XpoEcoSunStav, tpoh As eTpoh, Hodnota As Decimal, Obdobie As Integer, Operacia As eOperacia)
    If karta Is Nothing Then Exit Sub
    karta.AktualizujPoliaTrzby(tpoh, Hodnota, Obdobie, Operacia, False)
    If TypeOf karta Is tKarta Then
      CType(karta, tKarta).Katalog.AktualizujPoliaTrzby(tpoh, Hodnota, Obdobie, Operacia, False)
    End If
  End Sub
#End Region

#Region "Vloženná agenda"

  ''' <summary><para>Update today's sum of the transferred model.</para>
  ''' <para>Aktualizácia súčtov na aktuálny model prenosu.</para></summary>
  Public Sub NapocetStavuDalsejAgendyVE(Polozka As tPolFS, StavPred As tKartaStavBase, Stav As tKartaStavBase)
    If DLPred Then
      ' Stock records are compared by Oid, not by reference. When Stav is Nothing the comparison
      ' is false, so the old amounts go to StavPred. If both are Nothing, APS exits without
      ' change.
      If StavPred IsNot Nothing AndAlso Not StavPred.Oid.Equals(Stav?.Oid) Then
        APS(CType(StavPred, XpoEcoSunStav), Tpoh, Polozka.VydajPred_mj, Polozka.VydajPred_mj * Polozka.CenaPred_mj, 0, ObdobiePred, eOperacia.Mínus)
      Else
        APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.VydajPred_mj, Polozka.VydajPred_mj * Polozka.CenaPred_mj, 0, ObdobiePred, eOperacia.Mínus)
      End If
    End If
    If DL And Not Polozka.IsDeleted Then APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.Vydaj_mj, Polozka.Vydaj_mj * Polozka.Cena_mj, 0, ObdobieMesiac, eOperacia.Plus)

    If FAPred Then
      If StavPred IsNot Nothing AndAlso Not StavPred.Oid.Equals(Stav?.Oid) Then
        APT(StavPred, Tpoh, Polozka.VydajPred_mj * Polozka.CenaPred_mj, ObdobiePred, eOperacia.Mínus)
      Else
        APT(Stav, Tpoh, Polozka.VydajPred_mj * Polozka.CenaPred_mj, ObdobiePred, eOperacia.Mínus)
      End If
    End If
    If FA And Not Polozka.IsDeleted Then APT(Stav, Tpoh, Polozka.Vydaj_mj * Polozka.Cena_mj, ObdobieMesiac, eOperacia.Plus)
  End Sub

  ''' <summary><para>Update today's sum of the transferred model.</para>
  ''' <para>Aktualizácia súčtov na aktuálny model prenosu.</para></summary>
  Public Sub NapocetStavuDalsejAgendyPE(Polozka As tPolFS, StavPred As tKartaStavBase, Stav As tKartaStavBase)
    If DLPred Then
      If StavPred IsNot Nothing AndAlso Not StavPred.Oid.Equals(Stav?.Oid) Then
        APS(CType(StavPred, XpoEcoSunStav), Tpoh, Polozka.PrijemPred_mj, Polozka.PrijemPred_mj * Polozka.CenaPred_mj, Polozka.ON1Pred + Polozka.ON2Pred, ObdobiePred, eOperacia.Mínus)
      Else
        APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.PrijemPred_mj, Polozka.PrijemPred_mj * Polozka.CenaPred_mj, Polozka.ON1Pred + Polozka.ON2Pred, ObdobiePred, eOperacia.Mínus)
      End If
    End If
    If DL And Not Polozka.IsDeleted Then APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.Prijem_mj, Polozka.Prijem_mj * Polozka.Cena_mj, Polozka.ON1 + Polozka.ON2, ObdobieMesiac, eOperacia.Plus)
  End Sub

  ''' <summary><para>Update today's sum of the transferred model.</para>
  ''' <para>Aktualizácia súčtov na aktuálny model prenosu.</para></summary>
  Public Sub NapocetStavuDalsejAgendyVI(Polozka As tPolFS, StavPred As tKartaStavBase, Stav As tKartaStavBase)
    If DLPred Then
      If StavPred IsNot Nothing AndAlso Not StavPred.Oid.Equals(Stav?.Oid) Then
        APS(CType(StavPred, XpoEcoSunStav), Tpoh, Polozka.VydajPred_mj, 0, 0, ObdobiePred, eOperacia.Mínus)
      Else
        APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.VydajPred_mj, 0, 0, ObdobiePred, eOperacia.Mínus)
      End If
    End If
    If DL And Not Polozka.IsDeleted Then APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.Vydaj_mj, 0, 0, ObdobieMesiac, eOperacia.Plus)
  End Sub

  ''' <summary><para>Update today's sum of the transferred model.</para>
  ''' <para>Aktualizácia súčtov na aktuálny model prenosu.</para></summary>
  Public Sub NapocetStavuDalsejAgendyPI(Polozka As tPolFS, StavPred As tKartaStavBase, Stav As tKartaStavBase)
    If DLPred Then
      If StavPred IsNot Nothing AndAlso Not StavPred.Oid.Equals(Stav?.Oid) Then
        APS(CType(StavPred, XpoEcoSunStav), Tpoh, Polozka.PrijemPred_mj, Polozka.PrijemPred_mj * Polozka.CenaPred_mj, 0, ObdobiePred, eOperacia.Mínus, PIOP:=CType(Polozka.DokladFS.TypPred, tTypDokladuFS).TypPohybu.PIOP)
      Else
        APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.PrijemPred_mj, Polozka.PrijemPred_mj * Polozka.CenaPred_mj, 0, ObdobiePred, eOperacia.Mínus, PIOP:=CType(Polozka.DokladFS.TypPred, tTypDokladuFS).TypPohybu.PIOP)
      End If
    End If
    If DL And Not Polozka.IsDeleted Then APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.Prijem_mj, Polozka.Prijem_mj * Polozka.Cena_mj, 0, ObdobieMesiac, eOperacia.Plus, PIOP:=CType(Polozka.DokladFS.Typ, tTypDokladuFS).TypPohybu.PIOP)
  End Sub

  ''' <summary><para>Records calculated in production stock card.</para>
  ''' <para>Prepočítanie zásob v doklade výroby položiek karty.</para></summary>
  Public Sub NapocetStavuSarziVEVI(Polozka As tPolFsSarza, StavPred As tKartaStavBase, Stav As tKartaStavBase)
    If DLPred Then
      If StavPred IsNot Nothing AndAlso Not StavPred.Oid.Equals(Stav?.Oid) Then
        'ostaly rozdelane su v predosltem obdobi
        APS(CType(StavPred, XpoEcoSunStav), Tpoh, Polozka.VydajPred_mj, 0, 0, ObdobiePred, eOperacia.Mínus)
      Else
        APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.VydajPred_mj, 0, 0, ObdobiePred, eOperacia.Mínus)
      End If
    End If
    If DL And Not Polozka.IsDeleted Then APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.Vydaj_mj, 0, 0, ObdobieMesiac, eOperacia.Plus)
  End Sub

  ''' <summary><para>Records recorded in the production stock card.</para>
  ''' <para>Prepočítanie zásob v doklade výroby položiek karty.</para></summary>
  Public Sub NapocetStavuSarziPEPI(Polozka As tPolFsSarza, StavPred As tKartaStavBase, Stav As tKartaStavBase)
    If DLPred Then
      If StavPred IsNot Nothing AndAlso Not StavPred.Oid.Equals(Stav?.Oid) Then
        APS(CType(StavPred, XpoEcoSunStav), Tpoh, Polozka.PrijemPred_mj, 0, 0, ObdobiePred, eOperacia.Mínus)
      Else
        APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.PrijemPred_mj, 0, 0, ObdobiePred, eOperacia.Mínus)
      End If
    End If
    If DL And Not Polozka.IsDeleted Then APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.Prijem_mj, 0, 0, ObdobieMesiac, eOperacia.Plus)
  End Sub

  ''' <summary><para>Update today's sum of the transferred model.</para>
  ''' <para>Aktualizácia súčtov na aktuálny model prenosu.</para></summary>
  Public Sub NapocetStavuPoziciiVEVI(Polozka As tPolFsSkladovaPozicia, StavPred As tKartaStavBase, Stav As tKartaStavBase)
    If DLPred Then
      If StavPred IsNot Nothing AndAlso Not StavPred.Oid.Equals(Stav?.Oid) Then
        APS(CType(StavPred, XpoEcoSunStav), Tpoh, Polozka.VydajPred_mj, 0, 0, ObdobiePred, eOperacia.Mínus)
      Else
        APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.VydajPred_mj, 0, 0, ObdobiePred, eOperacia.Mínus)
      End If
    End If
    If DL And Not Polozka.IsDeleted Then APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.Vydaj_mj, 0, 0, ObdobieMesiac, eOperacia.Plus)
  End Sub

  ''' <summary><para>Update today's sum of the transferred model.</para>
  ''' <para>Aktualizácia súčtov na aktuálny model prenosu.</para></summary>
  Public Sub NapocetStavuPoziciiPEPI(Polozka As tPolFsSkladovaPozicia, StavPred As tKartaStavBase, Stav As tKartaStavBase)
    If DLPred Then
      If StavPred IsNot Nothing AndAlso Not StavPred.Oid.Equals(Stav?.Oid) Then
        APS(CType(StavPred, XpoEcoSunStav), Tpoh, Polozka.PrijemPred_mj, 0, 0, ObdobiePred, eOperacia.Mínus)
      Else
        APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.PrijemPred_mj, 0, 0, ObdobiePred, eOperacia.Mínus)
      End If
    End If
    If DL And Not Polozka.IsDeleted Then APS(CType(Stav, XpoEcoSunStav), Tpoh, Polozka.Prijem_mj, 0, 0, ObdobieMesiac, eOperacia.Plus)
  End Sub
#End Region

  Private Sub OdomkniPolozky()
    ' Cards locked during the save are unlocked first, then the catalogue entry of each item's
    ' card.
    For Each Karta As tKarta In ZamknuteStavKarty
      ZamokData.Odomkni(Karta, Uow.AplikaciaData)
    Next

    For Each Polozka As tPolFS In Polozky
      ' Items without a card or catalogue entry are skipped.
      If Polozka.SkladKarta?.Katalog IsNot Nothing Then
        ZamokData.Odomkni(Polozka.SkladKarta?.Katalog, Uow.AplikaciaData)
      End If
    Next
  End Sub

  ''' <summary><para>Delete unused Sarze for both sources and due.</para>
  ''' <para>Vymazanie nepoužitých šarži pre obe zdroje aj dlžný.</para></summary>
  Public Sub VymazNepouziteSarze()
    Dim KartaStavSarzaZoznam As New List(Of tKartaStavSarza)
    Dim PolozkaSarzaZoznam As New List(Of tPolFsSarza)

    'Identifikácia šarží platných pre daný riadok.
    For Each Polozka As tPolFS In Polozky
      For Each Sarza As tPolFsSarza In Polozka.Sarze
        ' Batch rows without a stock record are neither deleted nor counted as used.
        If Sarza.KartaSarzaStav Is Nothing Then Continue For

        ' A batch row whose stock record belongs to a card other than the item's card is
        ' deleted.
        If Polozka.SkladKarta IsNot Sarza.KartaSarzaStav.Karta Then
          PolozkaSarzaZoznam.Add(Sarza)
        End If

        ' Every referenced stock record counts as used, even when its row is deleted above.
        ' Contains keeps the list free of duplicates.
        If Not KartaStavSarzaZoznam.Contains(Sarza.KartaSarzaStav) Then
          KartaStavSarzaZoznam.Add(Sarza.KartaSarzaStav)
        End If
      Next
    Next

    'Kaskádový vymaz nepoužitých šarži zo Stavu a polozky
    Uow.Delete(PolozkaSarzaZoznam)
    Dim KartaStavSarzaZoznamVymaz As New List(Of tKartaStavSarza)

    ' Without new batch stock records, no stock record is deleted.
    If Not NoveKartaSarzaStav Is Nothing Then
      For Each Sarza In NoveKartaSarzaStav
        ' Only new batch stock records that no item row references are deleted.
        If Not KartaStavSarzaZoznam.Contains(Sarza) Then KartaStavSarzaZoznamVymaz.Add(Sarza)
      Next
      Uow.Delete(KartaStavSarzaZoznamVymaz)
    End If
  End Sub


  Public Overrides Sub PrepocetDphPDF(SaldoPol As tSaldoPol)
    ' The PDF recalculation flag is set only on a live document, but both documents are marked
    ' modified so that both are saved.
    If Not IsDeleted Then LenPrepocetPDF = True
    SetModified()
    SaldoPol.DokladPDF.SetModified()
  End Sub

  Public Overrides Sub PrepocetDph68D(SaldoPol As tSaldoPol)
    ' When this flag is set, payment-driven VAT recalculation is skipped entirely.
    If NepustajPrepocetDphZUhrad Then Exit Sub
    SaldoPol.Saldo.SumujUhradene(False)
    AktualizujDPHaSumar()
  End Sub

  Public Overrides ReadOnly Property ZakazanePoliaZauctFa As String()
    Get
      Dim Arr As String()

      ' When Alderio is set, Zakazka is left out of the list, so the order stays editable after
      ' posting. The other fields are the same in both branches.
      If Not AplikaciaDataEcoSun.SpolocneAppData.Alderio Then
        Arr = {"Typ", "FA", "CisloFa", "Organizacia", "ICDPH", "Datum", "Kurz", "Mena", "Dobropis", "CudziaMena",
                "Ucet", "HS", "Zakazka", "DruhUctDokladu", "Suma", "Celkom", "Dph", "CmCelkom", "ON1", "ON2"}
      Else
        Arr = {"Typ", "FA", "CisloFa", "Organizacia", "ICDPH", "Datum", "Kurz", "Mena", "Dobropis", "CudziaMena",
                "Ucet", "HS", "DruhUctDokladu", "Suma", "Celkom", "Dph", "CmCelkom", "ON1", "ON2"}
      End If

      Return Arr
    End Get
  End Property

  Public Overrides ReadOnly Property ZakazanePoliaZauctSkl As String()
    Get
      Dim Arr As String()
      ' The condition is the reverse of the invoice list, but the result is the same: Zakazka is
      ' locked only when Alderio is not set.
      If AplikaciaDataEcoSun.SpolocneAppData.Alderio Then
        Arr = {"Typ", "DL", "Cislo", "Organizacia", "Datum", "Kurz", "Mena", "Dobropis", "CudziaMena",
                "HS", "Suma", "Celkom", "Dph", "CmCelkom", "ON1", "ON2"}
      Else
        Arr = {"Typ", "DL", "Cislo", "Organizacia", "Datum", "Kurz", "Mena", "Dobropis", "CudziaMena",
                "HS", "Zakazka", "Suma", "Celkom", "Dph", "CmCelkom", "ON1", "ON2"}
      End If
      Return Arr
    End Get
  End Property

  ''' <summary><para>Vygenerovaný doklad. FS DL</para>
  ''' <para>Generated document.</para></summary>
  <ShowInGrid(InGrid.Yes)>
  Public ReadOnly Property ProtiDokladFA As tDokladPEVE
    Get
      ' Outside the central installation there is no counterpart, and nothing is cached.
      If Not AplikaciaDataEcoSun.SpolocneAppData.ObrarelCentrala Then Return Nothing

      ' The counterpart is looked up by GeneratorFaOid once and then cached. A VE document gets
      ' a PE counterpart, and every other document gets a VE counterpart. A Nothing result is
      ' not cached, so the lookup repeats.
      If _ProtiDokladFA Is Nothing Then
        If TypeOf Me Is tDokladVE Then
          _ProtiDokladFA = Uow.GetObjectByKey(Of tDokladPE)(GeneratorFaOid)
        Else
          _ProtiDokladFA = Uow.GetObjectByKey(Of tDokladVE)(GeneratorFaOid)
        End If
      End If

      Return _ProtiDokladFA
    End Get
  End Property

End Class
