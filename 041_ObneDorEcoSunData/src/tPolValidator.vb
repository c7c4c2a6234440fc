' Validation rules for document lines (tPol and its subtypes) are defined and registered here.
' Init registers one instance of each nested rule with this validator through PridajPravidlo. Each
' rule pairs a PropertyName with a message in Sprava and a severity in TypChyby, and its Validacia
' returns False when the check fails. Most rules cast the object to tPol or a subtype and first
' read application flags and GlobalOasis settings from AplikaciaDataEcoSun, returning True early
' when the check does not apply. Because Sprava and TypChyby live on the registered instance,
' rules that rewrite them for particular cases reset them at the start of Validacia.
Imports System.Linq.Expressions
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tPolValidator
  Inherits ValidatorBase

  ''' <summary>
  ''' Registers every line rule once on this validator; each instance keeps its own Sprava and
  ''' TypChyby between runs.
  ''' </summary>
  Public Overrides Sub Init()
    MyBase.Init()

    PridajPravidlo(New ValidaciaVydaj_MJ, Me)
    PridajPravidlo(New ValidaciaVydaj, Me)

    PridajPravidlo(New ValidaciaPrijem, Me)
    PridajPravidlo(New ValidaciaCenaBezDph, Me)
    PridajPravidlo(New ValidaciaCenaMJ, Me)
    PridajPravidlo(New ValidaciaCenaDph, Me)
    PridajPravidlo(New ValidaciaSkladKarta, Me)
    PridajPravidlo(New ValidaciaKatalog, Me)
    PridajPravidlo(New ValidaciaNazov, Me)
    PridajPravidlo(New ValidaciaDphSadzba, Me)
    PridajPravidlo(New ValidaciaDphPlnenie, Me)
    PridajPravidlo(New ValidaciaCisloPovodnejFA, Me)
    PridajPravidlo(New ValidaciaTuzZamozdanenie, Me)
    PridajPravidlo(New ValidaciaCommitPol, Me)
    PridajPravidlo(New ValidaciaLorreRexObjednavka, Me)
    PridajPravidlo(New ValidaciaEFakturaPolozka, Me)
    PridajPravidlo(New ValidaciaEFakturaDeletePolozka, Me)

    PridajPravidlo(New ValidaciaDeletePol, Me)
    PridajPravidlo(New ValidaciaVyberZlava, Me)

    PridajPravidlo(New ValidaciaExpedicia, Me)
    PridajPravidlo(New ValidaciaHS, Me)
    PridajPravidlo(New ValidaciaVyska, Me)
    PridajPravidlo(New ValidaciaRenviniaVC, Me)
    PridajPravidlo(New ValidaciaSklad, Me)
    PridajPravidlo(New ValidaciaPohybClenenie, Me)
  End Sub
  ''' <summary>
  ''' A line counts as a correction when its CharakterPolozky is KorekciaShop or KorekciaOasis; the
  ''' stock and price rules use this to skip correction lines entirely.
  ''' </summary>
  Public Shared Function JeKorekcna(ByVal Polozka As tPol) As Boolean
    Return Polozka.CharakterPolozky = eCharakterPolozky.KorekciaShop Or Polozka.CharakterPolozky = eCharakterPolozky.KorekciaOasis
  End Function

  ''' <summary>
  ''' Checks an edited line against the e-invoice change rules by delegating to
  ''' EFakturaKontrolaZmien with the delete flag False.
  ''' </summary>
  Public Class ValidaciaEFakturaPolozka
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "eFakturaZmenyPolozky"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      ' The helper returns the failure text; an empty or Nothing result means the line passes, and
      ' the same string becomes the rule's message.
      Sprava = EFakturaKontrolaZmien.SkontrolujPolozku(TryCast(BussinessObjekt, tPol), False)
      Return String.IsNullOrEmpty(Sprava)
    End Function
  End Class

  ''' <summary>
  ''' Runs the same e-invoice check as the line rule but as a delete rule, passing True so the
  ''' helper judges removal of the line rather than an edit.
  ''' </summary>
  Public Class ValidaciaEFakturaDeletePolozka
    Inherits ValidaciaDelete
    Public Sub New()
      PropertyName = "eFakturaDeletePolozky"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      Sprava = EFakturaKontrolaZmien.SkontrolujPolozku(TryCast(BussinessObjekt, tPol), True)
      Return String.IsNullOrEmpty(Sprava)
    End Function
  End Class

  ''' <summary>
  ''' Rejects fractional issue quantities for units marked Nedelitelna, only when the Tallafen flag
  ''' is set and only for lines that have changes.
  ''' </summary>
  Public Class ValidaciaVydaj
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "Vydaj"
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      Dim Polozka = CType(BussinessObjekt, tPol)

      If Not Polozka.AplikaciaDataEcoSun.SpolocneAppData.Tallafen Then Return True

      If Not Polozka.MaZmeny Then Return True

      ' With no unit, MJ?.Nedelitelna yields Nothing, which If treats as False, so the line
      ' passes.
      If Polozka.MJ?.Nedelitelna Then
        ' Mod 1 leaves the fractional part: 2.5 Mod 1 = 0.5 fails, 3 Mod 1 = 0 passes.
        If Polozka.Vydaj Mod 1 <> 0 Then
          Sprava = "Množstvo musí byť celé číslo (MJ je nedeliteľná)"
          Return False
        Else
          Return True
        End If
      End If

      Return True
    End Function
  End Class
  ''' <summary>
  ''' Applies the same whole-number rule as ValidaciaVydaj, but to the receipt quantity Prijem.
  ''' </summary>
  Public Class ValidaciaPrijem
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "Prijem"
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      Dim Polozka = CType(BussinessObjekt, tPol)

      If Not Polozka.AplikaciaDataEcoSun.SpolocneAppData.Tallafen Then Return True

      If Not Polozka.MaZmeny Then Return True

      If Polozka.MJ?.Nedelitelna Then
        ' Example: Prijem 1.25 gives 0.25, so the line is rejected; Prijem 4 passes.
        If Polozka.Prijem Mod 1 <> 0 Then
          Sprava = "Množstvo musí byť celé číslo (MJ je nedeliteľná)"
          Return False
        Else
          Return True
        End If
      End If
      Return True
    End Function

  End Class
  ''' <summary>
  ''' Guards stock levels for changed, non-correction stock lines: negative instant and available
  ''' stock on delivery notes, negative and over-stock quantities on orders, and delivery of
  ''' finished goods beyond what production orders made. Each failure builds its own message, so the
  ''' default is restored on every run.
  ''' </summary>
  Public Class ValidaciaVydaj_MJ
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "Vydaj_mj"
      SetTypChyby()
    End Sub


    Private Sub SetTypChyby()
      Sprava = "Výdaj do mínusu"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      ' Restores the default message and severity, because the branches below overwrite Sprava
      ' with card-specific text that must not leak into the next validation.
      SetTypChyby()
      Dim usb = CType(BussinessObjekt, tPol)

      If Not usb.MaZmeny Then Return True
      If JeKorekcna(usb) Then Return True


      ' Lines without a stock card or with a non-stock (Neskladová) catalogue item never affect
      ' stock, so they pass.
      If usb?.SkladKarta Is Nothing Then Return True
      If usb.SkladKarta.Katalog.Charakter = eCharakterKarty.Neskladová Then Return True

      Dim lStav As Decimal = 0

      ' The inner condition reduces to (TpohSkladVydaj And Not Dobropis) Or (TpohSkladPrijem And
      ' Dobropis): an issue document that is not a credit note, or a receipt document that is a
      ' credit note, on a tPolFS line whose document is a delivery note (DL).
      If TypeOf usb Is tPolFS AndAlso DirectCast(usb, tPolFS).DokladFS.DL AndAlso
          (
           Not (Not usb.DokladFenrevel.TpohSkladVydaj OrElse usb.DokladFenrevel.Dobropis) OrElse
           (usb.DokladFenrevel.TpohSkladPrijem AndAlso usb.DokladFenrevel.Dobropis)
          ) Then

        'zaporny stav
        If Not usb.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.MozemPovolitZaporNaSklade(usb?.SkladKarta) AndAlso Not usb.SkladKarta.IgnorujExceptionKartaZapornyStavDL Then
          ' True asks DajStav for the instant stock (Stav) after this line's change is applied.
          lStav = DajStav(usb, True)
          If lStav < 0 Then
            ' The error is raised only when this edit lowers stock. Example: stock already at -2,
            ' Vydaj_mj cut from 5 to 3 gives 5 - 3 + 0 - 0 = 2, so it passes; raising it from 3 to
            ' 5 gives -2 and fails.
            If (usb.VydajPred_mj - usb.Vydaj_mj + usb.Prijem_mj - usb.PrijemPred_mj) < 0 Then
              Sprava = $"V sklade '{usb.SkladKarta.Sklad.Cislo}' na skladovej karte '{usb.SkladKarta.Katalog.Cislo} - {usb.SkladKarta.Katalog.Nazov}' vznikne záporný stav {lStav}"
              Return False
            End If
          End If
        End If

        'zaporny disp stav
        If Not usb.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitVydatNadDispStav2(usb?.SkladKarta) AndAlso Not usb.SkladKarta.IgnorujExceptionKartaZapornyDispStavDL Then
          ' Under the Pelvino flag, tDokladVI documents skip the available-stock check; under
          ' Jaldebex, tDokladVE documents skip it.
          If usb.AplikaciaDataEcoSun.SpolocneAppData.Pelvino Then
            If TypeOf usb.DokladFenrevel Is tDokladVI Then Return True
          End If
          If usb.AplikaciaDataEcoSun.SpolocneAppData.Jaldebex Then
            If TypeOf usb.DokladFenrevel Is tDokladVE Then Return True
          End If

          ' Only lines not linked to an order line (PolozkaOPF empty) are checked against
          ' available stock; the cast is valid because this block is reached only for tPolFS.
          If DirectCast(usb, tPolFS).PolozkaOPF = Guid.Empty Then
            lStav = DajStav(usb, False)
            If lStav < 0 Then
              If (usb.VydajPred_mj - usb.Vydaj_mj + usb.Prijem_mj - usb.PrijemPred_mj) < 0 Then
                Sprava = $"V sklade '{usb.SkladKarta.Sklad.Cislo}' na skladovej karte '{usb.SkladKarta.Katalog.Cislo} - {usb.SkladKarta.Katalog.Nazov}' vznikne záporný disp.stav {lStav}"
                Return False
              End If
            End If
          End If

        End If

      End If


      ' For order lines on a tDokladODPFV document: negative quantities are barred when the
      ' setting demands it, then the stock level is checked either against instant stock or
      ' against available stock.
      If TypeOf usb Is tPolOPF Then
        If DirectCast(usb, tPolOPF).DokladODPFV IsNot Nothing Then
          If usb.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZakazatZaporneMnozstvoNaOBJD Then
            ' Credit-note orders may carry negative quantities even when
            ' ZakazatZaporneMnozstvoNaOBJD is on.
            If usb.Vydaj_mj < 0 And Not DirectCast(usb, tPolOPF).DokladODPFV.Dobropis Then
              Sprava = "Záporné množstvo na objednávkach je zakázané"
              Return False
            End If
          End If

          ' When ordering beyond available stock is allowed, only instant stock is checked, and
          ' only when ordering beyond instant stock is not allowed too; either way the
          ' available-stock check below is skipped by returning True.
          If usb.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitObjednatNadDispStav Then
            If Not usb.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitObjednatNadOkamStav Then
              lStav = DajStav(usb, True)
              If lStav < 0 Then
                Sprava = $"V sklade '{usb.SkladKarta.Sklad.Cislo}' na skladovej karte '{usb.SkladKarta.Katalog.Cislo} - {usb.SkladKarta.Katalog.Nazov}' je objednané viac ako je okamžitý stav {lStav}"
                Return False
              End If
            End If
            Return True
          End If

          ' False asks DajStav for available stock (DisponibilnyStav); a card flagged
          ' IgnorujExceptionKartaZapornyDispStav tolerates a negative result.
          lStav = DajStav(usb, False)
          If lStav < 0 Then
            If usb.SkladKarta.IgnorujExceptionKartaZapornyDispStav Then
            Else
              Sprava = $"OBJD: V sklade '{usb.SkladKarta.Sklad.Cislo}' na skladovej karte '{usb.SkladKarta.Katalog.Cislo} - {usb.SkladKarta.Katalog.Nazov}' je záporný disponibilný stav {lStav}"
              Return False
            End If
          End If

        End If
      End If

      ' For VE documents linked to an order line, finished-goods delivery may not exceed what
      ' production orders made and have not yet delivered.
      If TypeOf usb.DokladFenrevel Is tDokladVE AndAlso DirectCast(usb, tPolFS).PolozkaOPF <> Guid.Empty Then
        If usb.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.OdbytHotovychVyrobkovPodlaObjednavok Then
          If usb.SkladKarta.Sklad.SkladHotovychVyrobkov Then
            Dim vpPOL = New XPQuery(Of tVyrobnyPrikazPol)(usb.Uow).Where(Function(p) p.ObjednavkaPol.Oid = DirectCast(usb, tPolFS).PolozkaOPF)

            ' Finds the linked order line among the order document's lines by Oid; First expects
            ' it to be present.
            Dim rBody = (From pol As tPolOPF In DirectCast(usb, tPolFS).DokladOPF.Polozky Where pol.Oid = DirectCast(usb, tPolFS).PolozkaOPF).First

            ' For an existing line, its previous quantity VydajPred is added back to the
            ' deliverable amount. Example: MozneDodatVP 5 and VydajPred 3 allow Vydaj_mj up to 8;
            ' a new line is limited to 5.
            Dim rPovolit As Decimal = rBody.MozneDodatVP
            If Not usb.NovyZaznam Then rPovolit += usb.VydajPred
            If usb.Vydaj_mj > rPovolit Then
              Sprava = $"Na výrobných príkazoch pre túto objednávku bolo vyrobených a nedodaných len {rPovolit} výrobkov {usb.SkladKarta.KatalogCisloNazov}"
              Return False
            End If
          End If
        End If
      End If

      Return True
    End Function

    ''' <summary>
    ''' Computes the stock level that results from this line's current quantities, using instant
    ''' stock when lOkstav is True and available stock when it is False.
    ''' </summary>
    Private Function DajStav(polozka As tPol, lOkstav As Boolean) As Decimal
      Dim lStav As Decimal = 0
      If lOkstav Then
        ' The previous quantities (the Pred values) are reversed and the current ones applied.
        ' Example: Stav 10, VydajPred_mj 3, Vydaj_mj 8, no receipts gives 10 + 3 - 8 = 5.
        lStav = (polozka.SkladKarta.Stav + polozka.VydajPred_mj - polozka.Vydaj_mj - polozka.PrijemPred_mj + polozka.Prijem_mj)
        If Not polozka.SkladKartaPred Is Nothing Then
          ' When the line has moved to another card, its previous quantities belonged to the old
          ' card, so only the current quantities are applied. Example: Stav 10, Vydaj_mj 8 gives
          ' 2.
          If DirectCast(polozka.SkladKartaPred, XPObjectBase).Oid <> DirectCast(polozka.SkladKarta, XPObjectBase).Oid Then
            lStav = (polozka.SkladKarta.Stav - polozka.Vydaj_mj + polozka.Prijem_mj)
          End If
        End If
      Else
        ' Same formula as the instant branch, but based on DisponibilnyStav.
        lStav = (polozka.SkladKarta.DisponibilnyStav + polozka.VydajPred_mj - polozka.Vydaj_mj - polozka.PrijemPred_mj + polozka.Prijem_mj)
        If Not polozka.SkladKartaPred Is Nothing Then
          If DirectCast(polozka.SkladKartaPred, XPObjectBase).Oid <> DirectCast(polozka.SkladKarta, XPObjectBase).Oid Then
            lStav = (polozka.SkladKarta.DisponibilnyStav - polozka.Vydaj_mj + polozka.Prijem_mj)
          End If
        End If
      End If

      Return lStav
    End Function

  End Class
  ''' <summary>
  ''' Requires the original invoice number on credit notes of VE and PE documents, and on PDFD and
  ''' PDFV documents whose source payment is negative.
  ''' </summary>
  Public Class ValidaciaCisloPovodnejFA
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "CisloPovodnejFA"
      Sprava = "Číslo pôvodnej FA nesmie byť prázdne"
      TypChyby = ErrorType.Critical

      SetTypChyby()
    End Sub

    Private Sub SetTypChyby()
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      SetTypChyby()
      Dim pol = CType(BussinessObjekt, tPol)
      ' Lines with no document are not checked.
      If pol.DokladFenrevel Is Nothing Then Return True
      ' Under ObrarelCentrala, lines without a catalogue that carry a note do not need the
      ' original invoice number.
      If pol.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.ObrarelCentrala AndAlso pol.Katalog Is Nothing AndAlso (Not pol.Poznamka Is Nothing OrElse Not pol.PoznamkaText Is Nothing) Then Return True


      Dim doklad = pol.DokladFenrevel

      ' Only credit notes (Dobropis) of VE or PE documents need the number; any other VE or PE
      ' document passes this block.
      If TypeOf doklad Is tDokladVE Or TypeOf doklad Is tDokladPE Then
        'ak je dobropis a CisloPovodnejFA je prázdne

        If doklad.Dobropis Then

          ' An empty number fails with the constructor's message and Critical severity.
          If String.IsNullOrEmpty(pol.CisloPovodnejFA) Then Return False

          ' 29 characters pass; 30 or more set a warning and fail, and the changed Sprava and
          ' TypChyby stay on this instance.
          If pol.CisloPovodnejFA.Length < 30 Then
            'OK
          Else
            Sprava = "Číslo pôvodnej FA povoľuje Finančná správa na 30 znakov. XML pre KvDPH bude odseknuté "
            Me.TypChyby = ErrorType.Warning
            Return False
          End If

        End If

      End If


      ' For these document kinds the number is needed only when the source payment ZdrojovaUhrada
      ' has a negative Uhrada; otherwise the line passes.
      If TypeOf doklad Is tDokladPDFD Or TypeOf doklad Is tDokladPDFV Then

        Dim ZdrojovaUhrada As tSaldoPol

        If TypeOf doklad Is tDokladPDFD Then
          ZdrojovaUhrada = DirectCast(doklad, tDokladPDFD).ZdrojovaUhrada
        Else
          ZdrojovaUhrada = DirectCast(doklad, tDokladPDFV).ZdrojovaUhrada
        End If

        If ZdrojovaUhrada.Uhrada < 0 Then
          If String.IsNullOrEmpty(pol.CisloPovodnejFA) Then Return False
        End If

        Return True
      End If

      Return True
    End Function

    Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
      If BussinessObjekt.IsLoading Then Exit Sub
      If BussinessObjekt Is Nothing Then Exit Sub

      Dim pol = CType(BussinessObjekt, tPol)
      ' FindObject with no criteria sets DphPlnenie to whichever tDphPlnenie record the session
      ' returns first.
      pol.DphPlnenie = pol.Session.FindObject(Of tDphPlnenie)(Nothing)

    End Sub

  End Class
  ''' <summary>
  ''' Requires an IČ DPH on the shop document when a line is marked TuzSamozdanennie and the
  ''' document's TpohDPH is set.
  ''' </summary>
  Public Class ValidaciaTuzZamozdanenie
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "TuzSamozdanenie"
      Sprava = "IČDPH musí byť zadané"
      TypChyby = ErrorType.Warning
    End Sub

    ''' <summary>
    ''' The severity is set to Critical on every run, whatever the line type.
    ''' </summary>
    Private Sub SetTypChyby(ByVal BussinessObjekt As XPObjectObneDor)
      If BussinessObjekt.GetType() Is GetType(tPolInv) Then
        TypChyby = ErrorType.Critical
      Else
        TypChyby = ErrorType.Critical
      End If
    End Sub
    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      SetTypChyby(BussinessObjekt)

      Dim Polozka = CType(BussinessObjekt, tPol)
      If Polozka.TuzSamozdanennie Then
        If Polozka.DokladFenrevelShop IsNot Nothing Then
          If Polozka.DokladFenrevelShop.TpohDPH Then
            ' A missing value on DokladFenrevelShop.ICDPH fails with the warning text set in the
            ' constructor.
            If Not DataSpolFun.MaHodnotu(Polozka.DokladFenrevelShop.ICDPH) Then Return False
          End If
        End If
      End If

      Return True
    End Function
  End Class
  ''' <summary>
  ''' Holds the DPH plnenie message and default value; Validacia accepts every line, and the
  ''' requirement is enforced inside ValidaciaDphSadzba.
  ''' </summary>
  Public Class ValidaciaDphPlnenie
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "DphPlnenie!"
      Sprava = "DPH plnenie musí byť zadané."
      TypChyby = ErrorType.Critical
      SetTypChyby()
    End Sub

    Private Sub SetTypChyby()

    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      SetTypChyby()

      Dim pol = CType(BussinessObjekt, tPol)

      Return True
    End Function

    Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
      If BussinessObjekt.IsLoading Then Exit Sub
      If BussinessObjekt Is Nothing Then Exit Sub

      Dim pol = CType(BussinessObjekt, tPol)
      ' Same default as in ValidaciaCisloPovodnejFA: the first tDphPlnenie record the session
      ' finds.
      pol.DphPlnenie = pol.Session.FindObject(Of tDphPlnenie)(Nothing)

    End Sub

  End Class

  ''' <summary>
  ''' Checks the line's VAT rate against the document: that the rate is valid on the document date,
  ''' that it is zero under reverse charge, that zero rates appear only on allowed document types,
  ''' and that rate and DPH plnenie match the linked proforma line.
  ''' </summary>
  Public Class ValidaciaDphSadzba
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "DphSadzba!"
      Sprava = "Sadzba DPH musí byť zadaná"
      TypChyby = ErrorType.Critical
      SetTypChyby()
    End Sub

    Private Sub SetTypChyby()
    End Sub
    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      SetTypChyby()

      Dim pol = CType(BussinessObjekt, tPol)

      'AKtualne: Ak je doklad typu FA do DPH, kontrola ci zvolena sadzba je platna
      If If(pol.DokladFenrevelShop?.TpohDPH, False) Then
        ' A missing rate is accepted only on lines without a stock card.
        If pol.DphSadzba Is Nothing Then
          If pol.SkladKarta Is Nothing Then
            'OK
          Else
            Return False
          End If

        Else
          Dim lReklamovaneObdobi = 0
          ' On credit notes, the lower bound of the validity window reaches back by the Reklamacia
          ' period in months.
          If pol.DokladFenrevel?.Dobropis Then lReklamovaneObdobi = pol.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Reklamacia

          ' Example: document date 2024-03-15 and Reklamacia 12 accept a rate whose PlatnostOd is
          ' on or before 2024-03-15 and whose PlatnostDo is on or after 2023-03-15.
          If pol.DphSadzba.PlatnostOd.Date > pol.DokladFenrevelShop.Datum.Date OrElse pol.DphSadzba.PlatnostDo.Date < pol.DokladFenrevelShop.Datum.AddMonths(-1 * lReklamovaneObdobi).Date Then
            Me.TypChyby = ErrorType.Critical
            Sprava = $"{pol.DphSadzba.Percento}% sadzba DPH je mimo platný rozsah"
            Return False
          End If
        End If
      End If

      'Stare: Ak je v dokladovom type povinna preneseny danovej povinnosti a nie je nulova sadzba
      If pol.DokladFenrevel?.Typ?.TypPohybu IsNot Nothing Then
        ' Under reverse charge every rated line must be 0%; with no rate, Percento <> 0 is
        ' Nothing, which If treats as False, so the line passes.
        If tDoklad.JePrenosDanovejPovinnosti(pol.DokladFenrevel.Typ.TypPohybu.Kod) Then
          If pol.DphSadzba?.Percento <> 0 Then
            Me.TypChyby = ErrorType.Critical
            Sprava = $"Doklad má prenesenú daňovú povinnosť. Položka musí byť v nulovej sadzbe."
            Return False
          End If
        End If
      End If

      ' Under the Obvofen flag, zero rates are limited to the document types listed in
      ' AcTypyPreNulovuSadzbu, unless the catalogue member PovoliDokladSNulovouDph permits them.
      If pol.AplikaciaDataEcoSun.SpolocneAppData.Obvofen Then

        Dim POvolitNulovuSadzbu = (pol.SkladKarta?.Katalog?.GetMemberValue("PovoliDokladSNulovouDph")?.ToString()).ToBoolean()

        ' A line without a stock card is always subject to the zero-rate check, since no catalogue
        ' can permit it.
        If If(pol.SkladKarta Is Nothing, True, Not POvolitNulovuSadzbu) Then
          Dim vystrazmessage = $"Položka dokladu s typom {pol.DokladFenrevel?.Typ?.Kod} nemôže mať nulovú sadzbu dph."

          Dim povolene = DajZoznamPovolenychTypov(pol.Uow.AplikaciaData)
          If Not povolene.Contains(pol.DokladFenrevel?.Typ?.Kod) Then
            ' Movement 200 bars a zero rate unless the catalogue's customs entry has Komodita set;
            ' a missing chain counts as not set. Movement 202 bars every zero rate; other
            ' movements are not checked.
            If pol.DokladFenrevel?.Typ?.TypPohybu?.Kod = 200 Then
              If pol.DphSadzba?.Percento = 0 AndAlso If(Not pol.SkladKarta?.Katalog?.ColnySadzobnik?.Komodita, True) Then
                Me.TypChyby = ErrorType.Critical
                Sprava = vystrazmessage
                Return False
              End If
            ElseIf pol.DokladFenrevel?.Typ?.TypPohybu?.Kod = 202 Then
              If pol.DphSadzba?.Percento = 0 Then
                Me.TypChyby = ErrorType.Critical
                Sprava = vystrazmessage
                Return False
              End If
            End If
          End If
        End If
      End If

      ' For VAT invoices (FA) whose type is reported for VAT, a DPH plnenie is required, and a
      ' line linked to a proforma must match the proforma line's rate and plnenie.
      If pol.DokladFenrevel?.TpohDPH Then
        If CType(pol.DokladFenrevel, tDokladFS).FA Then
          If pol.DokladFenrevel.Typ IsNot Nothing Then
            If pol.DokladFenrevel.Typ.DphVykazovat Then

              ' A missing plnenie fails only lines with a stock card; other lines continue with
              ' the message already set.
              If pol.DphPlnenie Is Nothing Then
                Sprava = "DPH plnenie - musí byť zadané"
                If Not pol.SkladKarta Is Nothing Then
                  Return False
                End If
              End If

              If DataSpolFun.MaHodnotu(pol.PolozkaPFOid) Then

                ' Loads the linked order line by PolozkaPFOid; the comparison applies only when
                ' that line's document is a proforma (PF) and has a rate.
                Dim vazba = pol.Uow.FindObjectByOid(Of tPolOPF)(pol.PolozkaPFOid, True)
                If vazba IsNot Nothing AndAlso vazba.DphSadzba IsNot Nothing Then
                  If vazba.DokladOPF IsNot Nothing Then
                    If vazba.DokladOPF.PF Then
                      If vazba.DphSadzba.Percento <> pol.DphSadzba.Percento Then
                        Sprava = "Percento sadzby '" & pol.DphSadzba.Percento.ToString & "' sa musí zhodovať so sadzbou na predfaktúre '" & vazba.DphSadzba.Percento.ToString & "'"
                        ' A rate mismatch fails only before 2025, judged by the application year
                        ' when the accounting year is calendar, otherwise by the document date's
                        ' year; from 2025 the check goes on to the plnenie comparison.
                        If pol.Uow.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                          If pol.Uow.AplikaciaDataEcoSun.RokAkoInt < 2025 Then
                            Return False
                          End If
                        Else
                          If pol.DokladFenrevel.Datum.Year < 2025 Then
                            Return False
                          End If
                        End If
                      End If

                      ' The plnenie must match whenever the proforma line has one, with no year
                      ' limit.
                      If vazba.DphPlnenie IsNot Nothing Then
                        If vazba.DphPlnenie?.Kod <> pol.DphPlnenie.Kod Then
                          Sprava = "DPH plnenie '" & pol.DphPlnenie.Kod & "' sa musí zhodovať s plnením na predfaktúre '" & vazba.DphPlnenie.Kod & "'"
                          Return False
                        End If
                      End If

                    End If
                  End If
                End If
              End If
            End If
          End If
        End If
      End If

      Return True
    End Function

    ''' <summary>
    ''' Splits AcTypyPreNulovuSadzbu on ';' and trims each part. Example: "VF1; VF2" gives ["VF1",
    ''' "VF2"]; a missing setting gives a list with one empty string.
    ''' </summary>
    Private Function DajZoznamPovolenychTypov(ByVal aplikacneData As AplikaciaDataEcosun) As List(Of String)
      Dim prveMozne = aplikacneData.Nastavenia.GlobalOasis.AcTypyPreNulovuSadzbu
      If prveMozne Is Nothing Then
        prveMozne = String.Empty
      End If
      Dim vysledok As New List(Of String)
      Dim zoznamValues() As String = prveMozne.Split(";"c)
      For Each valueZoz In zoznamValues
        vysledok.Add(valueZoz.Trim())
      Next

      Return vysledok
    End Function

    Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
    End Sub

  End Class

  ''' <summary>
  ''' Requires a stock card on most lines. Lines of tPolCPCD need a name instead, and tPolPDF lines
  ''' are exempt.
  ''' </summary>
  Public Class ValidaciaSkladKarta
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "SkladKarta!"
      Sprava = "Skladová karta nesmie byť prázdna"
      TypChyby = ErrorType.Warning
    End Sub

    Private Sub SetTypChyby(ByVal BussinessObjekt As XPObjectObneDor)
      If BussinessObjekt.GetType() Is GetType(tPolInv) Then
        TypChyby = ErrorType.Critical
      Else
        TypChyby = ErrorType.Critical
      End If
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      SetTypChyby(BussinessObjekt)
      Dim pol = CType(BussinessObjekt, tPol)

      ' A note-only line, with text in PoznamkaText and all four prices zero, passes without a
      ' card or a name.
      If DataSpolFun.MaHodnotu(pol.PoznamkaText) And pol.CenaBezDph = 0 And pol.CenaDph = 0 And pol.CmCenaBezDph = 0 And pol.CmCenaDph = 0 Then Return True

      If TypeOf pol Is tPolCPCD Then
        If Not DataSpolFun.MaHodnotu(pol.Nazov) Then
          Sprava = "Karta, katalóg, alebo názov musí byť zadaný"
          Return False
        Else
          Return True
        End If
      Else
        ' And evaluates both sides, but both are plain checks; the line fails only when it is not
        ' a tPolPDF and has no card.
        If TryCast(pol, tPolPDF) Is Nothing And pol.SkladKarta Is Nothing Then
          Sprava = "Skladová karta nesmie byť prázdna"
          Return False
        Else
          Return True
        End If
      End If
    End Function


    Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
      If BussinessObjekt.IsLoading Then Exit Sub
      If BussinessObjekt Is Nothing Then Exit Sub

      Dim pol = CType(BussinessObjekt, tPol)
    End Sub


  End Class

  ''' <summary>
  ''' Requires a name on tPolCPCD lines that carry no note text; every other line type passes.
  ''' </summary>
  Public Class ValidaciaNazov
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "Nazov"
      Sprava = "Karta, katalóg, alebo názov musí byť zadaný"
      TypChyby = ErrorType.Warning

    End Sub

    Private Sub SetTypChyby(ByVal BussinessObjekt As XPObjectObneDor)
      If BussinessObjekt.GetType() Is GetType(tPolInv) Then
        TypChyby = ErrorType.Critical
      Else
        TypChyby = ErrorType.Critical
      End If
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      SetTypChyby(BussinessObjekt)
      Dim pol = CType(BussinessObjekt, tPol)

      If DataSpolFun.MaHodnotu(pol.PoznamkaText) Then
        Return True
      End If

      If TypeOf pol Is tPolCPCD Then
        If Not DataSpolFun.MaHodnotu(pol.Nazov) Then
          Return False
        Else
          Return True
        End If
      Else
        Return True
      End If
    End Function

  End Class

  ''' <summary>
  ''' Same test as ValidaciaNazov, registered under the property "katalog!" so the failure is
  ''' reported on the catalogue field.
  ''' </summary>
  Public Class ValidaciaKatalog
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "katalog!"
      Sprava = "Karta, katalóg, alebo názov musí byť zadaný"
      TypChyby = ErrorType.Warning
    End Sub

    Private Sub SetTypChyby(ByVal BussinessObjekt As XPObjectObneDor)
      If BussinessObjekt.GetType() Is GetType(tPolInv) Then
        TypChyby = ErrorType.Critical
      Else
        TypChyby = ErrorType.Critical
      End If
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      SetTypChyby(BussinessObjekt)

      Dim pol = CType(BussinessObjekt, tPol)

      If DataSpolFun.MaHodnotu(pol.PoznamkaText) Then
        Return True
      End If

      If TypeOf pol Is tPolCPCD Then
        If Not DataSpolFun.MaHodnotu(pol.Nazov) Then
          Return False
        Else
          Return True
        End If
      Else
        Return True
      End If
    End Function
  End Class

  ''' <summary>
  ''' Rejects negative unit prices, warns about zero net prices on VE, PE and OD_PFV documents, and
  ''' under Pelvino warns about selling below the card group's minimum markup.
  ''' </summary>
  Public Class ValidaciaCenaBezDph
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "CenaBezDph"
      SetTypChyby()
    End Sub

    Private Sub SetTypChyby()
      Sprava = "Cena bez DPH nesmie byť záporná"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      SetTypChyby()
      Dim pol = CType(BussinessObjekt, tPol)

      If JeKorekcna(pol) Then Return True

      ' The negative test uses Cena_mj, not CenaBezDph, and fails with the Critical message set at
      ' the start of the run.
      If pol.Cena_mj < 0 Then Return False

      ' Or on the Nothing-propagating Tpoh comparisons yields Nothing when there is no document,
      ' which If treats as False, so such lines skip the zero-price warning.
      If (pol.DokladFenrevel?.Tpoh = eTpoh.VE Or pol.DokladFenrevel?.Tpoh = eTpoh.PE) Or pol.DokladFenrevel?.Tpoh = eTpoh.OD_PFV Then
        'ak je doklad VE, alebo PE, alebo PF

        If pol.CenaBezDph = 0 Then
          Me.TypChyby = ErrorType.Warning
          Sprava = "Cena bez DPH by nemala byť nulová"
          ' The zero-price warning fails only lines with a stock card.
          If pol.SkladKarta IsNot Nothing Then Return False
        End If

      End If

      If pol.AplikaciaDataEcoSun.SpolocneAppData.Pelvino Then
        ' Prices taken from the individual price list bypass the minimum markup. The check applies
        ' only to users with Rw on FENREVEL_ZakazPredajaPodMinimalnuPrirazku.
        If pol.SkladKarta IsNot Nothing AndAlso pol.SkladKarta.Katalog.KartaSkupina IsNot Nothing AndAlso pol.PovodCeny <> ePovodCeny.Ind_Cenník Then
          If pol.Uow.AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_ZakazPredajaPodMinimalnuPrirazku") = ePristup.Rw Then
            Dim zakazat As Boolean = False
            ' The markup sits on a different line subtype per movement: 200 uses tPolFS, 400 uses
            ' tPolOPF, 500 uses tPolCPCD; other movements never block.
            Select Case pol.DokladFenrevel?.Tpoh
              Case 200 'VF
                If DirectCast(pol, tPolFS).PrirazkaPercento < pol.SkladKarta.Katalog.KartaSkupina.MinimalnaPrirazka Then zakazat = True
              Case 400 'OP
                If DirectCast(pol, tPolOPF).PrirazkaPercento < pol.SkladKarta.Katalog.KartaSkupina.MinimalnaPrirazka Then zakazat = True
              Case 500 'Denna zostava
                If DirectCast(pol, tPolCPCD).PrirazkaPercento < pol.SkladKarta.Katalog.KartaSkupina.MinimalnaPrirazka Then zakazat = True
            End Select
            If zakazat Then
              Me.TypChyby = ErrorType.Warning
              Sprava = "Predaj pod minimálnu prirážku"
              Return False
            End If
          End If
        End If
      End If

      Return True
    End Function


  End Class

  ''' <summary>
  ''' Rejects negative unit prices and warns about zero unit prices on lines with a stock card; the
  ''' wording is firmer when the net price is non-zero.
  ''' </summary>
  Public Class ValidaciaCenaMJ
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Cena_mj"
      SetTypChyby()
    End Sub

    Private Sub SetTypChyby()
      Sprava = "Cena za MJ nesmie byť záporná"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      SetTypChyby()
      Dim pol = CType(BussinessObjekt, tPol)

      If JeKorekcna(pol) Then Return True

      If pol.Cena_mj < 0 Then Return False

      ' Both branches behave the same and differ only in the message text.
      If pol.CenaBezDph <> 0 Then
        If pol.Cena_mj = 0 Then
          Me.TypChyby = ErrorType.Warning
          Sprava = "Cena za MJ nesmie byť nulová"
          If pol.SkladKarta IsNot Nothing Then Return False
        End If
      Else
        If pol.Cena_mj = 0 Then
          Me.TypChyby = ErrorType.Warning
          Sprava = "Cena za MJ by nemala byť nulová"
          If pol.SkladKarta IsNot Nothing Then Return False
        End If
      End If


      Return True
    End Function
  End Class

  ''' <summary>
  ''' Warns when a positive VAT rate is used on movements 100, 115 or 118 while the document has no
  ''' IČ DPH, rejects negative gross prices, and warns about zero gross prices on VE, PE and OD_PFV
  ''' documents.
  ''' </summary>
  Public Class ValidaciaCenaDph
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "CenaDph"
      SetTypChyby()
    End Sub

    Private Sub SetTypChyby()
      Sprava = "Cena s DPH nesmie byť záporná"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      SetTypChyby()
      Dim pol = CType(BussinessObjekt, tPol)

      If JeKorekcna(pol) Then Return True

      ' tPolPDF lines are exempt from every gross-price check.
      If TypeOf pol Is tPolPDF Then Return True

      ' With no rate, Percento > 0 is Nothing and treated as False, so the IČ DPH warning is
      ' skipped.
      If pol.DphSadzba?.Percento > 0 Then

        Dim Pohyb = pol.DokladFenrevel?.Typ?.TypPohybu?.Kod

        If Pohyb = 100 OrElse Pohyb = 115 OrElse Pohyb = 118 Then

          If pol.DokladFenrevel IsNot Nothing AndAlso String.IsNullOrEmpty(pol.DokladFenrevel.ICDPH) Then
            Me.TypChyby = ErrorType.Warning
            Sprava = "Na doklade nemá organizácia zadané IČ DPH, preto by sa mali položky nahrávať v nulovej sadzbe DPH"
            Return False
          End If
        End If
      End If

      If pol.CenaDph < 0 Then Return False

      ' A zero gross price is tolerated when the net price is non-zero; only when both are zero on
      ' the listed document types does the warning apply, and then only to lines with a stock
      ' card.
      If pol.CenaBezDph <> 0 Then
      Else
        If (pol.DokladFenrevel?.Tpoh = eTpoh.VE Or pol.DokladFenrevel?.Tpoh = eTpoh.PE) Or pol.DokladFenrevel?.Tpoh = eTpoh.OD_PFV Then
          'ak je doklad VE, alebo PE, alebo PF
          If pol.CenaDph = 0 Then
            Me.TypChyby = ErrorType.Warning
            Sprava = "Cena s DPH by nemala byť nulová"
            If pol.SkladKarta IsNot Nothing Then Return False
          End If

        End If

      End If

      Return True
    End Function
  End Class

  ''' <summary>
  ''' Under the Kaktus flag, credit-note lines on tDokladPEVE documents must come from a warehouse
  ''' in the user's PovoleneSklady setting.
  ''' </summary>
  Public Class ValidaciaSklad
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Sklad"
      SetTypChyby()
    End Sub

    Private Sub SetTypChyby()
      Sprava = $"Položka  nie je z povoleného skladu!"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      Dim polFS As tPolFS = Nothing
      Dim doklFS As tDoklad = Nothing

      ' Only tPolFS lines are checked; every other type passes.
      If TypeOf BussinessObjekt Is tPolFS Then
        polFS = DirectCast(BussinessObjekt, tPolFS)
      Else
        Return True
      End If

      doklFS = polFS.DokladFS

      If TypeOf doklFS Is tDokladPEVE = False Then Return True

      If BussinessObjekt.oAplikaciaData.SpolocneAppData.Kaktus Then
        If polFS.DokladFS.Dobropis Then
          'Ak sa jedna o dobropis
          Dim povoleneSklady As String = String.Empty
          If polFS.DokladFS.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovoleneSklady.IsNotEmpty Then povoleneSklady = polFS.DokladFS.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovoleneSklady.Trim()

          ' An empty setting allows every warehouse; otherwise the warehouse Oid text must occur
          ' in the setting string, which is tested by substring containment.
          If povoleneSklady.IsNotEmpty Then
            If Not povoleneSklady.Contains(polFS.SkladKarta.Sklad.Oid.ToString()) Then
              Sprava = $"Položka {If(polFS.Katalog Is Nothing, "", polFS.Katalog.Cislo)} nie je z povoleného skladu!"
              Return False
            End If
          End If
        End If
      End If

      Return True
    End Function
  End Class


  ''' <summary>
  ''' Under the LorreRex flag, blocks receipts onto a summary stock card and checks that a line
  ''' linked to an order on a summary card matches that order's card and header.
  ''' </summary>
  Public Class ValidaciaLorreRexObjednavka
    Inherits ValidaciaCommit

    Public Sub New()
      MyBase.New()

      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      Dim polozkaFa As tPolFS = TryCast(BussinessObjekt, tPolFS)
      ' Deleted lines and lines that are not tPolFS pass.
      If polozkaFa IsNot Nothing AndAlso polozkaFa.IsDeleted = False Then
        If polozkaFa.AplikaciaDataEcoSun.SpolocneAppData.LorreRex Then
          If ObjednavkySumarnychKarietLorreRex.JePrijem(polozkaFa.DokladFS) AndAlso ObjednavkySumarnychKarietLorreRex.JeSumarna(polozkaFa.SkladKarta) Then
            Sprava = "Príjem materiálu zadajte na konkrétny zvitok, nie na sumárnu kartu."
            Return False
          Else
            If polozkaFa.PolozkaOPF <> Guid.Empty Then
              Dim polOpf = polozkaFa.Uow.GetObjectByKey(Of tPolOPF)(polozkaFa.PolozkaOPF)
              If polOpf IsNot Nothing AndAlso ObjednavkySumarnychKarietLorreRex.JeObjednavka(polOpf.DokladOPF) AndAlso ObjednavkySumarnychKarietLorreRex.JeSumarna(polOpf.SkladKarta) Then
                ' When the cards differ, ChybaVazby supplies the error; if it returns nothing, the
                ' line still fails when its own order document differs from the order line's
                ' document.
                If polozkaFa.SkladKarta IsNot polOpf.SkladKarta Then
                  Sprava = ObjednavkySumarnychKarietLorreRex.ChybaVazby(polozkaFa, polOpf)
                  If String.IsNullOrEmpty(Sprava) AndAlso polozkaFa.DokladOPF IsNot polOpf.DokladOPF Then
                    Sprava = "Hlavička a položka napojenej objednávky sa nezhodujú."
                  End If
                  Return String.IsNullOrEmpty(Sprava)
                End If
              End If
            End If
          End If
        End If
      End If
      Return True
    End Function
  End Class

  ''' <summary>
  ''' Commit rule for lines, raised to Critical severity; its default-value step does nothing.
  ''' </summary>
  Public Class ValidaciaCommitPol
    Inherits ValidaciaCommit
    Public Sub New()
      MyBase.New()
      Me.TypChyby = ErrorType.Critical
    End Sub


    Public Overrides Sub NastavDefaultHodnotu(ByVal Objekt As XPObjectObneDor)
    End Sub
  End Class


  ''' <summary>
  ''' Decides whether a line may be deleted. The checks run in a fixed order, and the first failure
  ''' sets the message.
  ''' </summary>
  Public Class ValidaciaDeletePol
    Inherits ValidaciaDelete

    Public Sub New()
      PropertyName = "Deleted_Pol"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      Dim usb = CType(BussinessObjekt, tPol)

      ' Lines with no document can always be deleted.
      If usb.DokladFenrevel Is Nothing Then Return True

      If usb.DokladFenrevel.BolUctovany Then
        Sprava = "Doklad bol zaúčtovaný, nie je možné meniť položky"
        Return False
      End If

      If usb.DokladFenrevel.UzavretaDPHpreZmenuPoli Then
        Sprava = "Doklad bol zaradený do DPH, nie je možné meniť položky"
        Return False
      End If

      If usb.DokladFenrevel.ManualneUpravenaDPH Then
        Sprava = "Doklad má manuálne upravené dátumy DPH, nie je možné meniť položky"
        Return False
      End If

      If usb.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex Then
        If TypeOf BussinessObjekt Is tPolOPF Then
          ' Under Jaldebex, an order line whose OznacF member reads "F" is refused.
          If usb.GetMemberValue("OznacF")?.ToString = "F" Then
            Sprava = "Nie je možné vymazať položku, ktorá bola uhradená."
            Return False
          End If
        End If
      End If

      ' When finished goods are sold by order, a VE line in a finished-goods warehouse cannot be
      ' removed while any order-linked line of the document uses the same stock card. Deleting the
      ' whole document is exempt.
      If usb.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.OdbytHotovychVyrobkovPodlaObjednavok Then
        If TypeOf usb.DokladFenrevel Is tDokladVE AndAlso usb.DokladFenrevel.IsDeleting = False Then
          ' Collects the stock-card Oids of all document lines that are linked to an order line.
          Dim objVPIds = (From p In usb.DokladFenrevel.PolozkyBase Where CType(p, tPolFS).PolozkaOPF <> Guid.Empty Select CType(p, tPolFS).SkladKarta.Oid)
          If usb.SkladKarta.Sklad.SkladHotovychVyrobkov AndAlso objVPIds.Count > 0 Then
            ' The condition reduces to: the card is in that set, and the document or the line is
            ' already saved. Only a new line on a new document can be removed.
            If (usb.DokladFenrevel.NovyZaznam AndAlso usb.NovyZaznam = False AndAlso objVPIds.Contains(CType(usb, tPolFS).SkladKarta.Oid)) OrElse ((usb.DokladFenrevel.NovyZaznam = False OrElse usb.NovyZaznam = False) AndAlso objVPIds.Contains(CType(usb, tPolFS).SkladKarta.Oid)) Then
              Sprava = "Nie je možné odstrániť existujúcu položku s väzbou na objednávku zo skladu hotových výrobkov"
              Return False
            End If
          End If
        End If
      End If

      ' Lines in an asset warehouse are refused when any tOdpisovanyMajetok record has OidPolFS
      ' equal to this line's Oid.
      If usb?.SkladKarta?.Sklad?.MajetkovySklad = True AndAlso Not usb.Uow.Query(Of tOdpisovanyMajetok).Where(Function(v) v.OidPolFS = usb.Oid).Any() = False Then
        Sprava = "Nie je možné vymazať položku, bola z nej vytvorená karta v evidencii majetku"
        Return False
      End If


      ' OpravnenieDelete returns a pair: Item1 False refuses the delete, and Item2 carries the
      ' reason shown to the user.
      Dim opravnenie = usb.OpravnenieDelete

      If opravnenie.Item1 = False Then
        Sprava = opravnenie.Item2
        Return False
      End If

      ' Holding Rw on OPR_FENREVEL_ZmenaPolozkynaDLzOBJ blocks deleting lines from saved VE documents
      ' generated from orders.
      If usb.AplikaciaDataEcoSun.SpolocneAppData.Jaldebex AndAlso usb.AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("OPR_FENREVEL_ZmenaPolozkynaDLzOBJ") = ePristup.Rw Then
        ' Applies only to saved VE documents that list at least one order under Objednavky.
        If TypeOf usb?.DokladFenrevel Is tDokladVE AndAlso CType(usb?.DokladFenrevel, tDokladVE).Objednavky.Count > 0 Then
          If usb.DokladFenrevel.NovyZaznam = False Then
            Sprava = "Nie je možné vymazať položku, DL/FA bola generovaná z objednávky"
            Return False
          End If
        End If
      End If

      Return True
    End Function
  End Class

  ''' <summary>
  ''' Limits the individual discount on lines of non-purchase documents.
  ''' </summary>
  Public Class ValidaciaVyberZlava
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "TempIndividZlava"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      Dim pol = CType(BussinessObjekt, tPol)
      ' When there is no document, the comparison yields Nothing and the check is skipped.
      If pol.DokladFenrevel?.TpohNakup <> True Then
        Dim maxZlava As Decimal = pol.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IndividZlavaNaPolozkuMax
        ' A non-zero warehouse limit overrides the global one. Example: global 10 and warehouse 15
        ' allow up to 15; warehouse 0 leaves 10.
        If pol.SkladKarta?.Sklad?.IndividZlavaPolMaxHodnota <> 0 Then maxZlava = pol.SkladKarta.Sklad.IndividZlavaPolMaxHodnota
        If pol.TempIndividZlava > maxZlava Then
          Sprava = "Individuálna zľava je vyššia ako povoľuje rozsah"
          Return False
        End If
      End If

      Return True
    End Function
  End Class

  ''' <summary>
  ''' When the DatumExpediciePolozkaODPFV setting is on, order lines on issue documents need an
  ''' expedition date.
  ''' </summary>
  Public Class ValidaciaExpedicia
    Inherits ValidacnePravidlo
    Public Sub New()
      PropertyName = "DatumExpedicie"
      Sprava = "Dátum expedície musí byť zadaný"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      Dim pol = CType(BussinessObjekt, tPol)

      If pol.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DatumExpediciePolozkaODPFV Then

        If TypeOf pol Is tPolOPF Then
          If CType(pol, tPolOPF).DokladFenrevel.TpohVydaj Then
            ' Comparing with Nothing tests for the default (unset) date value.
            If CType(pol, tPolOPF).DatumExpedicie = Nothing Then Return False
          End If
        End If

      End If

      Return True
    End Function
  End Class

  ''' <summary>
  ''' When HsNaPolozkachPE is on, PE invoice lines need an HS value if the document type requires
  ''' one and the line's account tracks HS.
  ''' </summary>
  Public Class ValidaciaHS
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "HsFaPol"
      Sprava = "HS musí byť zadané"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

      'len vo FA policke
      Dim Polozka = CType(BussinessObjekt, tPol)
      If TypeOf Polozka IsNot tPolFS Then Return True

      ' tPolFS lines whose document has no type or no account pass before any setting is read.
      If TypeOf Polozka Is tPolFS AndAlso (If(CType(Polozka, tPolFS)?.DokladFenrevel?.Typ, Nothing) Is Nothing OrElse If(CType(Polozka, tPolFS)?.DokladFenrevel?.Ucet, Nothing) Is Nothing) Then Return True

      If Polozka.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.HsNaPolozkachPE Then
        If CType(Polozka, tPolFS).DokladFenrevel.Typ.PovinneHS Then
          If TypeOf Polozka Is tPolFS AndAlso TypeOf Polozka.DokladFenrevel Is tDokladPE AndAlso DirectCast(Polozka, tPolFS).UcetFaPol IsNot Nothing AndAlso DirectCast(Polozka, tPolFS).UcetFaPol.SledovatHS Then
            If DirectCast(Polozka, tPolFS).HsFaPol Is Nothing Then Return False
          End If
        End If
      End If

      Return True
    End Function
  End Class

  ''' <summary>
  ''' Under the Quatavia flag, VE and ODPFV lines flagged Komin whose catalogue has a SkupinovaOid
  ''' must have Vyska of at least 4.
  ''' </summary>
  Public Class ValidaciaVyska
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "Vyska"
      Sprava = "Výška musí byť väčšia ako 4"
      TypChyby = ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      Dim Polozka = CType(BussinessObjekt, tPol)

      If Not Polozka.AplikaciaDataEcoSun.SpolocneAppData.Quatavia Then Return True

      If TypeOf Polozka.DokladFenrevel Is tDokladVE OrElse TypeOf Polozka.DokladFenrevel Is tDokladODPFV Then

        If CBool(Polozka.GetMemberValue("Komin")) AndAlso Polozka.Katalog?.SkupinovaOid <> Guid.Empty Then
          Dim vyska As Integer = CInt(Polozka.GetMemberValue("Vyska"))
          ' An unset height of 0 is written as 4, so validation itself changes the line. Values 1
          ' to 3, or negative values, fail; 4 or more pass.
          If vyska = 0 Then
            Polozka.SetMemberValue("Vyska", 4)
          Else
            If vyska < 4 Then Return False
          End If
        End If
      End If

      Return True
    End Function
  End Class

  ''' <summary>
  ''' Under the Renvinia flag, rejects order lines whose RenviniaVC value repeats an existing one,
  ''' as a warning.
  ''' </summary>
  Public Class ValidaciaRenviniaVC
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "RenviniaVC"
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      Dim usb = CType(BussinessObjekt, tPol)

      If Not usb.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Renvinia Then Return True

      If TypeOf usb Is tPolOPF Then
        ' The member read is the one named by PropertyName, so renaming the property changes which
        ' field is tested.
        Dim hodnota = usb.GetMemberValue(PropertyName)
        If hodnota IsNot Nothing AndAlso hodnota.ToString() <> String.Empty Then
          If Not ValidaciaDuplicity(BussinessObjekt, "Duplicitné výrobné číslo") Then
            ' Severity is set to Warning only on failure and is not reset on later runs.
            TypChyby = ErrorType.Warning
            Return False
          End If
        End If
      End If

      Return True
    End Function
  End Class
  ''' <summary>
  ''' When the AppJU licence is present, every line needs a PohybClenenie; without it all lines
  ''' pass.
  ''' </summary>
  Public Class ValidaciaPohybClenenie
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = "PohybClenenie!"
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      Dim pol = CType(BussinessObjekt, tPol)

      If Not pol.AplikaciaDataEcoSun.Licencie.AppJU Then
        Return True
      Else


        If pol.PohybClenenie Is Nothing Then
          ' The message names the line by its row order and number, so the user can find it among
          ' many lines.
          Sprava = $"Položka s poradovým číslom: ""{pol.iPoradieRiadku}"" a číslom: ""{pol.Cislo}"" nemá vyplnený Pohyb PD!"
          ' A missing value is Critical on movement 202 and a warning on every other movement,
          ' including documents without a type.
          If pol.DokladFenrevel?.Typ IsNot Nothing AndAlso pol.DokladFenrevel.Typ.TypPohybu.Kod = 202 Then
            Me.TypChyby = ErrorType.Critical
          Else
            Me.TypChyby = ErrorType.Warning
          End If
          Return False
        Else
          Return True
        End If

      End If
    End Function
  End Class

End Class
