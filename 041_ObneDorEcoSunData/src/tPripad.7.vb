' Extends the case entity with numbering, template application, invoice and e-mail checks, and
' report-only collections. MaxCisloES reads the highest yearly number for the case type in a
' separate unit of work. AplikujSablonu copies template values and creates tasks through
' UrobUlohuPodlaSablony, which links each task both ways. Several read-only properties compute
' once and keep the result in backing fields, while the print collections are cleared and rebuilt
' on every read. The Fields class supplies typed operands for building XPO criteria on this type.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraRichEdit
Imports ObneDor.EcoSun.Data.AldeRixData
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.IO

Partial Public Class tPripad : Inherits XpoEcoSun : Implements iOpravnenia, iBilancia, iSpravy

  ''' <summary>
  ''' Returns the next number in the form NNNN/ss/YY for the current year and this case's Typ.
  ''' Example: if the highest stored prefix for year 25 is "0041", the result is "0042/ss/25". With
  ''' no matching rows it returns "0001/ss/25".
  ''' </summary>
  Public Function MaxCisloES() As String
      Dim Rok As String = Today.ToString("yy")
      Dim Vstup As String = "0001/ss/" & Rok
      ' A separate unit of work is used so the query reads stored data only, not unsaved changes
      ' held in Uow.
      Using lUow As UnitOfWorkSun = New UnitOfWorkSun(Uow.AplikaciaData)
          Using lXPV = New XPView(lUow, GetType(tPripad))
              ' Characters 8 and 9 of the number hold the two-digit year, so the filter keeps only
              ' this year's numbers of the same type.
              lXPV.Criteria = CriteriaOperator.Parse("Substring(Cislo,8,2)=? and Typ=?", Rok, Typ)
              ' The first four characters are sorted descending and fetched, so row 0 holds the
              ' largest prefix. The string order matches numeric order only because prefixes are
              ' zero-padded to four digits.
              lXPV.Properties.Add(New ViewProperty("MaxCislo", SortDirection.Descending, "Substring(Cislo,0,4)", False, True))

              If lXPV Is Nothing Then Return Vstup
              If lXPV.Count > 0 Then
                  If IsNothing(lXPV(0)("MaxCislo")) Then
                      Return Vstup
                  Else
                      Dim MaxCisloTmp As String = lXPV(0)("MaxCislo").ToString
                      Dim MaxCisloTmp2 As Integer = 0
                      Try
                          ' A prefix that is not an integer leaves the counter at 0, so the result
                          ' becomes 0001 for the year.
                          MaxCisloTmp2 = CInt(MaxCisloTmp)
                      Catch ex As Exception

                      End Try
                      MaxCisloTmp2 += 1
                      Return MaxCisloTmp2.ToString.PadLeft(4, "0"c) & "/ss/" & Rok
                  End If

              End If
          End Using
      End Using
      Return Vstup
  End Function
  ''' <summary>
  ''' Maps a date kind to its localized label. Any kind not listed falls back to the generic date
  ''' label.
  ''' </summary>
  Private Function dajPopisTypuDatumov(lEPolozkaTypDatumPoziadavky As ePolozkaTyp) As String
      Select Case lEPolozkaTypDatumPoziadavky
          Case ePolozkaTyp.DatumDodania
              Return My.Resources.Dodanie
          Case ePolozkaTyp.DatumPoziadavky
              Return My.Resources.Požiadavka
          Case ePolozkaTyp.DatumZml
              Return My.Resources.Zmluva
          Case ePolozkaTyp.DatumVk
              Return My.Resources.Výberové_konanie
          Case Else
              Return My.Resources.Dátum
      End Select
  End Function

  ''' <summary>
  ''' Recalculates the balance for the calendar year of Datum, not of the current date.
  ''' </summary>
  Public Sub NapocitajBilanciu()
      tBilancia.NapocitajBilanciu(Datum.Year, Me)
  End Sub


  ''' <summary>
  ''' Setting this through SetPropertyValue raises XPO change notification, so the value is tracked
  ''' and saved with the object.
  ''' </summary>
  <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "GenerujFVZapozicky", "Generuj FV pri zápožičke")>
  Public Property GenerujFVZapozicky() As enumSposobFakturacieZapozicky
      Get
          Return _generujFVZapozicky
      End Get
      Set(value As enumSposobFakturacieZapozicky)
          SetPropertyValue(Of enumSposobFakturacieZapozicky)(NameOf(GenerujFVZapozicky), _generujFVZapozicky, value)
      End Set
  End Property

  ''' <summary>
  ''' Builds the period key stored on documents, with a two-digit month. Example: 5 March 2024 gives
  ''' "ZAP:03/2024".
  ''' </summary>
  Public Shared Function DajObdobieZapozickyPreGenerovanieFA(in_Datum As Date) As String
      Return String.Format("ZAP:{0}/{1}", in_Datum.Month.ToString.PadLeft(2, "0"c), in_Datum.Year.ToString)
  End Function


  <ShowInGrid(InGrid.Neuvedene)>
  <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "GenerovanaFA", "Generovaná FA")>
  Public ReadOnly Property GenerovanaFA As Boolean
      Get
          ' The result is computed on the first read only. Later reads return the cached value
          ' even if documents change. Without application data the flag is still set, and the
          ' property stays False.
          If Not _NacitanyGenerovanaFA Then
              _NacitanyGenerovanaFA = True
              If Not IsNothing(Uow.AplikaciaData) Then
                  Dim lDatum As Date
                  ' In a calendar year, the period starts on day 1 of month Obdobie. Otherwise the
                  ' fiscal-year helper supplies the start date of that period.
                  If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                      lDatum = New Date(AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger, AplikaciaDataEcoSun.ROT.Obdobie, 1)
                  Else
                      lDatum = AplikaciaDataEcoSun.ROT.AppRok.ZaciatokObdobia(AplikaciaDataEcoSun.ROT.Obdobie)
                  End If
                  Dim lObdobie As String = DajObdobieZapozickyPreGenerovanieFA(lDatum)
                  ' True when any document with the same period key is linked to this case as its
                  ' job.
                  Dim qt = Uow.Query(Of tDokladVE)().Where(Function(p) p.ObdobieZapozicky = lObdobie AndAlso p.Zakazka.Oid = Me.Oid).Any()
                  _GenerovanaFA = qt
              End If
          End If
          Return _GenerovanaFA
      End Get
  End Property

  ''' <summary>
  ''' Copies template values onto the case. Empty fields are filled only when prepisat is False, and
  ''' all of them are overwritten when it is True. Type, template link and code are always taken
  ''' from the template.
  ''' </summary>
  Public Sub AplikujSablonu(Sablona As tPredpisPripad, prepisat As Boolean)
      Sablona.DeepReload(False)
      Me.PredpisPripad = Sablona
      Me.Typ = Sablona.Typ
      Me.SablonaKod = Sablona.Kod
      ' Datum becomes the deadline if one is set, otherwise the current time. Task deadlines below
      ' are counted from this Datum.
      If Me.Termin = Nothing Then Me.Datum = Now Else Me.Datum = Me.Termin
      If String.IsNullOrEmpty(Me.Popis) Or prepisat Then Me.Popis = Sablona.Popis
      If Me.Kategoria Is Nothing Or prepisat Then Me.Kategoria = Sablona.Kategoria
      If Me.PodKategoria Is Nothing Or prepisat Then Me.PodKategoria = Sablona.PodKategoria
      If Me.Stav Is Nothing Or prepisat Then Me.Stav = Sablona.Stav
      If Me.Zodpovedny Is Nothing Or prepisat Then Me.Zodpovedny = Sablona.Zodpovedny
      If Me.DalsiZodpovedni Is Nothing Or prepisat Then Me.DalsiZodpovedni = Sablona.DalsiZodpovedni
      If Me.SledujuOid Is Nothing Or prepisat Then Me.SledujuOid = Sablona.SledujuOid

      If Sablona.GenerovatUlohyNaraz Then
          'create an uloha for every record in the template linked to this case
          For Each ulohasablona As tPredpisUloha In Sablona.Ulohy
              ' In bulk mode every template task is created at once, each due Datum plus its
              ' PocetDniPlus days. No responsible user is assigned.
              Me.UrobUlohuPodlaSablony(ulohasablona, Nothing, Me.Datum.AddDays(ulohasablona.PocetDniPlus), Nothing)
          Next
      Else
          'vyberiem len prvu ulohu

          Dim ulohasablona As tPredpisUloha = (From u As tPredpisUloha In Sablona.Ulohy Order By u.Poradie Select u).FirstOrDefault
          If Not ulohasablona Is Nothing Then
              Me.UrobUlohuPodlaSablony(ulohasablona, UlohaSablonaHelper.VratZodpovednehoDalsiaUloha(ulohasablona, Me), Me.Datum.AddDays(ulohasablona.PocetDniPlus), Nothing)
          End If
      End If
  End Sub

  ''' <summary>
  ''' Creates a task from a template entry and attaches it to this case both through Pripad and
  ''' through the Ulohy collection. When stavPripadu is given, the case state is switched to it as
  ''' well.
  ''' </summary>
  Public Function UrobUlohuPodlaSablony(predpis As tPredpisUloha, zodpovedny As tUzivatel, termin As Date, stavPripadu As tStavPripadu) As tUloha
      Dim nova = New tUloha(Uow)
      nova.Uloha = True
      nova.SablonaPoradie = predpis.Poradie
      nova.PlanAktivita = predpis.PlanAktivita
      nova.Kategoria1 = predpis.Kategoria1
      nova.Zadanie = predpis.Zadanie
      nova.PopisUlohy = predpis.PopisUlohy
      nova.Aktivita = predpis.Aktivita
      nova.PopisAktivity = predpis.PopisAktivity

      nova.Termin = termin
      'challenges doesnt has a zodpoveny at the moment
      nova.Zodpovedny = zodpovedny
      nova.JePripomienka = predpis.JePripomienka
      nova.PripomienkaTrvanie = predpis.PripomienkaTrvanie
      ' The notification date is stamped with the creation time, not with the deadline.
      nova.DatumNotifikaciePredpisUloha = Now

      nova.DalsiZodpovedni = predpis.DalsiZodpovedni
      nova.SledujuOid = predpis.SledujuOid

      nova.Pripad = Me
      nova.Kalendar = predpis.Kalendar
      If Not stavPripadu Is Nothing Then Me.Stav = stavPripadu
      Me.Ulohy.Add(nova)
      Return nova
  End Function


  ''' <summary>
  ''' Reacts to three job transitions: a new record, a job just completed, and a job just completed
  ''' and invoiced. For each one, it asks the user through FuncZobrazOtazkuZDat and picks the
  ''' matching mail template from the global settings. If that delegate is Nothing, the condition
  ''' fails and nothing is prepared.
  ''' </summary>
  Private Sub ObdalioOdosliEmail()
      Dim lOdoslanie = New With {.ChybovaSprava = String.Empty, .Adresa = String.Empty, .Sablona = CType(Nothing, tSablonaMail), .Predmet = String.Empty, .Telo = String.Empty, .NazovSuboru = String.Empty}
      Dim lZobrazOtazku As Boolean = True
      ' Mails are sent only when the Obdalio setting is on, only for jobs, and never for a case
      ' being deleted.
      If Not AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Obdalio Then Exit Sub
      If Not Typ = eTypPripadu.Zákazka Then Exit Sub
      If Me.IsDeleted OrElse Me.IsDeleting Then Exit Sub
      ' A settings value ending in "[guid]" is resolved to a mail template by its Oid. A value
      ' with no brackets or no valid Guid gives Nothing.
      Dim lGenerujSablonu = Function(value As String) As tSablonaMail
                                If Not value.IsEmpty AndAlso value.Contains("[") AndAlso value.EndsWith("]") Then
                                    Dim lZaciatok As Integer = value.LastIndexOf("[") + 1
                                    Dim lKoniec As Integer = value.LastIndexOf("]")
                                    Dim lOidText As String = ObneDor.Fw.Base.ExtensionsString.Substring(value, lZaciatok, lKoniec, True, False)
                                    Dim lOid As Guid = Guid.Empty
                                    If Guid.TryParse(lOidText, lOid) Then
                                        Return New XPQuery(Of tSablonaMail)(Uow).Where(Function(s) s.Oid = lOid).FirstOrDefault
                                    Else
                                        Return Nothing
                                    End If
                                Else
                                    Return Nothing
                                End If
                            End Function

      ' Drops empty entries and joins the remaining addresses with semicolons.
      Dim lVyberAdresu = Function(ParAdresy() As tKomunikacneCislo)
                             Return String.Join(";", ParAdresy.Where(Function(k) Not k Is Nothing).Select(Function(komunikacie) komunikacie.Cislo))
                         End Function

      ' The invoice address comes first, then the main address, then every other mail contact of
      ' the organization.
      Dim lAdresy() As tKomunikacneCislo = {Me.Organizacia?.MailFaktura, Me.Organizacia?.Mail}
      If Me.Organizacia IsNot Nothing Then
          For Each mail As tKomunikacneCislo In Me.Organizacia.Maily
              lAdresy.Add(mail)
          Next
      End If
      lOdoslanie.Adresa = lVyberAdresu(lAdresy)
      Dim lExtraktujPrilohySFiremneUdajeAOdosli = Sub(ParPrilohy As IO.FileInfo())
                                                      lOdoslanie.Predmet = ""
                                                      lOdoslanie.Telo = ""
                                                  End Sub
      If Me.NovyZaznamPred Then
          If Not lZobrazOtazku OrElse (lZobrazOtazku AndAlso Not Me.FuncZobrazOtazkuZDat Is Nothing AndAlso Me.FuncZobrazOtazkuZDat.Invoke(My.Resources.Pro_tPripad_OdoslatEmailOVytvoreniZakazky)) Then
              lOdoslanie.Sablona = lGenerujSablonu(Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GetMemberValue("SablonaZakazkaVytvorena")?.ToString)
              lOdoslanie.NazovSuboru = My.Resources.Pro_tPripad_VytvorenieZakazky
              lExtraktujPrilohySFiremneUdajeAOdosli(Nothing)
          End If
      End If
      ' Fires only on the transition from not completed to completed, compared with the state
      ' recorded before the change.
      If Not Me.DokoncenePred And Me.Dokoncene Then
          If Not lZobrazOtazku OrElse (lZobrazOtazku AndAlso Not Me.FuncZobrazOtazkuZDat Is Nothing AndAlso Me.FuncZobrazOtazkuZDat.Invoke(My.Resources.Pro_tPripad_OdoslatEmailODokonceniZakazky)) Then
              lOdoslanie.Sablona = lGenerujSablonu(Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GetMemberValue("SablonaZakazkaDokoncena")?.ToString)
              lOdoslanie.NazovSuboru = My.Resources.Pro_tPripad_DokoncenieZakazky
              lExtraktujPrilohySFiremneUdajeAOdosli(Nothing)
          End If
      End If
      Dim lJeDokoncenaAVyfakturovana As Boolean
      ' When the case was already completed and invoiced before, the flag stays False. A missing
      ' or unreadable member value also counts as False.
      If Not Me.DokonceneAVyfakturovanePred Then lJeDokoncenaAVyfakturovana = If(Me.GetMemberValue("DokonceneAVyfakturovane")?.ToString()?.ToBoolean(), False)
      If lJeDokoncenaAVyfakturovana Then
          If Not lZobrazOtazku OrElse (lZobrazOtazku AndAlso Not Me.FuncZobrazOtazkuZDat Is Nothing AndAlso Me.FuncZobrazOtazkuZDat.Invoke(My.Resources.Pro_tPripad_OdoslatEmailODokonceniAVyfakturovaniZakazky)) Then
              lOdoslanie.Sablona = lGenerujSablonu(Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GetMemberValue("SablonaZakazkaDokoncenaAVyfakturovana")?.ToString)
              lOdoslanie.NazovSuboru = My.Resources.Pro_tPripad_DokoncenieAVyfakturovanieZakazky
              Dim lPripadovePrilohy = New List(Of IO.FileInfo)
              Dim lPridajPrilohu = Sub(priloha As tPrilohaNpBase) lPripadovePrilohy.Add(priloha.UlozSuborDoTemp())
              ' Collects attachments from every invoice document of this job, plus the case's own
              ' attachments. Each attachment is first saved to a temporary file.
              Dim lDokladyZakazky = New XPQuery(Of tDokladVE)(Uow).Where(Function(fv) fv.FA AndAlso fv.Zakazka Is Me)
              For Each lDoklad In lDokladyZakazky
                  For Each lPrilohaRocna As tPrilohaRocna In lDoklad.Prilohy
                      ' Only attachments whose Doklad is this same document are included, which
                      ' skips shared entries from other documents.
                      If lPrilohaRocna.Doklad Is lDoklad Then lPridajPrilohu(lPrilohaRocna)
                  Next
              Next
              For Each lPriloha As tPriloha In Me.Prilohy
                  If lPriloha.Pripad Is Me Then lPridajPrilohu(lPriloha)
              Next
              lExtraktujPrilohySFiremneUdajeAOdosli(lPripadovePrilohy.ToArray)
          End If
      End If

      ' An error message is shown as a popup only when a popup delegate is set.
      If lOdoslanie.ChybovaSprava.IsNotEmpty Then If Not FuncZobrazVyskakovacieOknoZDat Is Nothing Then FuncZobrazVyskakovacieOknoZDat.Invoke(False, lOdoslanie.ChybovaSprava)

  End Sub

  Public ReadOnly Property oTypNosica As TypNosica
      Get
          ' Caches the helper object once Kategoria is set. Without a category the value stays
          ' Nothing and is checked again on the next read.
          If _oTypNosica Is Nothing Then
              If Not Kategoria Is Nothing Then
                  _oTypNosica = Uow.PomocnyObjekt
              End If
          End If
          Return _oTypNosica
      End Get
  End Property


#Region "pre tlac"

  <VisibleForReport>
  Public ReadOnly Property PrilohyHyperLinkyPreTlac As XPCollectionSun(Of tPrilohyHyperLinkyPreTlac)
      Get
          ' The collection is reused and emptied on each read, so every access rebuilds one entry
          ' per current attachment.
          If _PrilohyHyperLinkyPreTlac Is Nothing Then
              _PrilohyHyperLinkyPreTlac = New XPCollectionSun(Of tPrilohyHyperLinkyPreTlac)(Uow, False)
          Else
              _PrilohyHyperLinkyPreTlac.RemoveAll()
          End If
          For Each priloha As tPriloha In Me.Prilohy
              _PrilohyHyperLinkyPreTlac.Add(New tPrilohyHyperLinkyPreTlac(Uow) With {.Nazov = priloha.NazovSuboru,
                     .Url = VratHyperLinkPrilohaUrl(Me, priloha), .UrlFormat = VratHyperLinkPrilohaUrlFormat(Me, priloha)})
          Next
          Return _PrilohyHyperLinkyPreTlac

      End Get
  End Property
  ''' <summary>
  ''' Not persistent: this value is set by the timeline getter for report output and is never
  ''' stored.
  ''' </summary>
  <NonPersistent>
  <VisibleForReport>
  Public Property AldeRixUroven As Integer
      Get
          Return _aldeRixUroven
      End Get
      Set(ByVal value As Integer)
          SetPropertyValue("AldeRixUroven", _aldeRixUroven, value)
      End Set
  End Property
  <VisibleForReport>
  Public ReadOnly Property CasovaOsPreTlac As XPCollectionSun(Of tCasovaOsPreTlac)
      Get
          ' Rebuilt on every read like the attachment links. Entries come in this order: activity
          ' records, then the parent case, then each subcase.
          If _CasovaOsPreTlac Is Nothing Then
              _CasovaOsPreTlac = New XPCollectionSun(Of tCasovaOsPreTlac)(Uow, False)
          Else
              _CasovaOsPreTlac.RemoveAll()
          End If
          ' The list of related cases is computed once and reused on later reads, so later changes
          ' to the hierarchy are not picked up.
          If ZoznamSuvisiacich Is Nothing Then
              ZoznamSuvisiacich = VratUplnyZoznamNosicov(New List(Of tPripad)({Me}), True)
          End If
          ' Reading the timeline also sets AldeRixUroven on this case, its parent and its
          ' subcases.
          AldeRixUroven = VratNosicUroven(ZoznamSuvisiacich, Me)

          'CasovaOs
          For Each uloha In Me.Ulohy.OfType(Of tUloha).Where(Function(x) Not x.Uloha And Not x.Aktivita Is Nothing)
              ' Only non-task records that have an activity go on the timeline. A missing
              ' performer becomes an empty string.
              Dim lCasovaOs = New tCasovaOsPreTlac(Uow) With {.Typ = tCasovaOsPreTlac.eTyp.Aktivita, .Aktivita = uloha.Aktivita.Nazov, .Datum = uloha.Datum, .Popis = uloha.PopisAktivity, .Vykonal = If(uloha.Vykonal?.CeleMeno, String.Empty), .Uloha = uloha}
              _CasovaOsPreTlac.Add(lCasovaOs)
          Next
          If Not Me.Pripad Is Nothing Then
              Me.Pripad.AldeRixUroven = AldeRixData.VratNosicUroven(ZoznamSuvisiacich, Me.Pripad)
              Dim lCasovaOs = New tCasovaOsPreTlac(Uow) With {.Typ = tCasovaOsPreTlac.eTyp.Nadpripad, .Aktivita = My.Resources.Pro_tPripad_Nadpripad, .Datum = Me.Pripad.Datum, .Popis = AldeRixData.VratHyperLinkNosicUrlFormat(Me, Me.Pripad), .PopisUrl = AldeRixData.VratHyperLinkNosicUrl(Me, Me.Pripad), .Pripad = Me.Pripad}
              _CasovaOsPreTlac.Add(lCasovaOs)
          End If
          For Each lPodpripad As tPripad In Me.PodPripady
              lPodpripad.AldeRixUroven = VratNosicUroven(ZoznamSuvisiacich, lPodpripad)
              Dim lCasovaOs = New tCasovaOsPreTlac(Uow) With {.Typ = tCasovaOsPreTlac.eTyp.Podpripad, .Aktivita = My.Resources.Pro_tPripad_Podpripad, .Datum = lPodpripad.Datum, .Popis = AldeRixData.VratHyperLinkNosicUrlFormat(Me, lPodpripad), .PopisUrl = AldeRixData.VratHyperLinkNosicUrl(Me, lPodpripad), .Pripad = lPodpripad}
              _CasovaOsPreTlac.Add(lCasovaOs)

          Next
          Return _CasovaOsPreTlac
      End Get
  End Property
#End Region

  Public ReadOnly Property Objekt As XPObjectObneDor Implements iSpravy.Objekt
      Get
          Return Me
      End Get
  End Property

  Private ReadOnly Property iSpravy_Popis As String Implements iSpravy.Popis
      Get
          ' The message description is the first 100 characters of Popis, followed by the
          ' organization name in parentheses when one is linked.
          Return Left(Me.Popis, 100) + If(Me.Organizacia IsNot Nothing, String.Format(" ({0})", Me.Organizacia.Nazov), "")
      End Get
  End Property


#Region "definicia triedy Fields"
  ''' <summary>
  ''' A single shared instance is created on first use and reused for building criteria.
  ''' </summary>
  Public Shared Shadows ReadOnly Property Fields() As FieldsClass
      Get
          If _Fields Is Nothing Then
              _Fields = New FieldsClass()
          End If
          Return _Fields
      End Get
  End Property
  Partial Public Shadows Class FieldsClass : Inherits XPObjectBase.FieldsClass
      Public Sub New()
      End Sub


      ''' <summary>
      ''' Takes a property name as a prefix, so GetNestedName produces paths such as Owner.Typ for
      ''' criteria on related objects.
      ''' </summary>
      Public Sub New(ByVal propertyName As String)
          MyBase.New(propertyName)
      End Sub


      Public ReadOnly Property Sprava() As OperandProperty
          Get
              ' Each read returns a new operand for the nested path. Callers can combine these
              ' operands into CriteriaOperator expressions.
              Return New OperandProperty(GetNestedName("Sprava"))
          End Get
      End Property

      Public ReadOnly Property Priloha() As OperandProperty
          Get
              Return New OperandProperty(GetNestedName("Priloha"))
          End Get
      End Property

      Public ReadOnly Property Typ() As OperandProperty
          Get
              Return New OperandProperty(GetNestedName("Typ"))
          End Get
      End Property

      Public ReadOnly Property PolozkyKalendar As OperandProperty
          Get
              Return New OperandProperty(GetNestedName("PolozkyKalendar"))
          End Get
      End Property

      Public ReadOnly Property VynosyPlan() As OperandProperty
          Get
              Return New OperandProperty(GetNestedName("VynosyPlan"))
          End Get
      End Property
      Public ReadOnly Property NakladyPlan() As OperandProperty
          Get
              Return New OperandProperty(GetNestedName("NakladyPlan"))
          End Get
      End Property
  End Class
#End Region


End Class
