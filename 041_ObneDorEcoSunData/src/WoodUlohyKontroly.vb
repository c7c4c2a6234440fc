' Creates or refreshes follow-up tasks (tUloha) for a purchase order when the Wood setting is on
' and the document is an order. DokonciKontrolu compares scanned quantities with needed
' quantities. It plans one shortage task per responsible department user, plus one stock-review
' task that goes to the configured invoicing users. PripravRucneUlohy plans one manual
' availability task per responsible user and creates only the tasks that do not exist yet. Each
' plan gets a deterministic Oid from Identita, so a repeated run finds the same task instead of
' duplicating it. Plans are matched against the document's tasks from DajUlohyDokladu, and
' DajExistujucuUlohu checks that each match belongs to this document.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public NotInheritable Class WoodUlohyKontroly

  ''' <summary>
  ''' These values go into Tag2 and into the Identita seed. Changing one changes every computed Oid,
  ''' so tasks saved under the old value would no longer match a plan.
  ''' </summary>
  Private Const ChybaTag As String = "WOOD-SCAN-MISSING"
  Private Const SkladTag As String = "WOOD-SCAN-STOCK"
  Private Const RucneTag As String = "WOOD-MANUAL-STOCK"

  ''' <summary>
  ''' Returns the tasks that were created or updated. Problems that skip a task are appended to
  ''' upozornenia when it is given, instead of being thrown.
  ''' </summary>
  Public Shared Function DokonciKontrolu(doklad As tDokladODPFV,
                                         Optional upozornenia As List(Of String) = Nothing) As List(Of tUloha)

    If doklad Is Nothing Then Throw New ArgumentNullException(NameOf(doklad))
    Dim vysledok As New List(Of tUloha)
    If Not (doklad.AplikaciaDataEcoSun.SpolocneAppData.Wood AndAlso doklad.OBJ) OrElse doklad.IsDeleted Then
      Return vysledok
    End If

    ' The document Oid is part of the identity seed and of the source link checked in
    ' DajExistujucuUlohu.
    If doklad.Oid = Guid.Empty Then
      Throw New Fw.Data.ExceptionValidaciaCommit("Pred dokončením kontroly musí mať objednávka pridelenú identitu.")
    End If

    ' Items without a stock card or catalog are ignored, because the responsible-user lookup and
    ' the descriptions read the catalog.
    Dim polozky = doklad.Polozky.Cast(Of tPolOPF).Where(Function(p) Not p.IsDeleted AndAlso p.SkladKarta?.Katalog IsNot Nothing).ToList
    Dim chybajuce As New Dictionary(Of Guid, List(Of tPolOPF))
    Dim zodpovedni As New Dictionary(Of Guid, Fw.Data.tUzivatel)
    Dim kompletneNaskladnene As New List(Of tPolOPF)
    Dim neznamyZodpovedny As New HashSet(Of Guid)

    For Each pol In polozky
      If pol.MnozstvoScan < 0 Then
        Throw New Fw.Data.ExceptionValidaciaCommit($"Karta {pol.Cislo}: množstvo zo skenera nesmie byť záporné.")
      End If

      ' Example: needed 10, scanned 7 gives 3, so the item goes to a shortage task. Scanned 10
      ' gives 0, so it goes to the stock review. Scanned 12 gives -2, so it goes to neither.
      Dim missing = pol.PotrebneDodat - pol.MnozstvoScan
      If missing > 0 Then
        Dim zodpovedny = DajPlatnehoZodpovedneho(pol)
        If zodpovedny Is Nothing Then
          ' HashSet.Add returns False for a card already seen, so each card is warned about once.
          ' The item itself is still skipped.
          If neznamyZodpovedny.Add(pol.SkladKarta.Oid) Then
            Dim katalog = pol.SkladKarta.Katalog
            Dim cisloKatalogu = If(String.IsNullOrWhiteSpace(katalog.Cislo), katalog.Oid.ToString, katalog.Cislo)
            upozornenia?.Add($"Pre kartu {cisloKatalogu} – {katalog.Nazov} sa úloha nevytvorila. Oddelenie nemá platného zodpovedného.")
          End If
          Continue For
        End If

        ' Both dictionaries are keyed by the user Oid: one collects that user's items, the other
        ' keeps the user object for the plan.
        If Not chybajuce.ContainsKey(zodpovedny.Oid) Then
          chybajuce.Add(zodpovedny.Oid, New List(Of tPolOPF))
          zodpovedni.Add(zodpovedny.Oid, zodpovedny)
        End If
        chybajuce(zodpovedny.Oid).Add(pol)
      ElseIf missing = 0 Then
        kompletneNaskladnene.Add(pol)
      End If
    Next

    Dim plan As New List(Of PlanUlohy)
    ' Ordering by user Oid keeps the plan order the same across runs.
    For Each dvojica In chybajuce.OrderBy(Function(x) x.Key)
      plan.Add(New PlanUlohy With {
               .Oid = Identita(doklad, ChybaTag, dvojica.Key),
               .Tag = ChybaTag,
               .Zadanie = $"Chýbajúci tovar na skompletizovanie OBJD č. {doklad.CisloOBJ}",
               .Popis = PopisKariet(dvojica.Value, True),
               .Zodpovedny = zodpovedni(dvojica.Key)
      })
    Next

    Dim sklad As Boolean = False
    Dim hlavnyFakturantBolNahradeny As Boolean = False
    ' A stock-review task is planned only when at least one item was scanned exactly to the needed
    ' quantity.
    If kompletneNaskladnene.Count > 0 Then
      Dim neplatniFakturanti As New List(Of String)
      Dim fakturanti = DajFakturantov(doklad.Uow,
                                      doklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TallatraSklad,
                                      neplatniFakturanti,
                                      hlavnyFakturantBolNahradeny)
      ' When sklad is True, the loop at the end also leaves an existing stock-review task
      ' untouched.
      sklad = fakturanti.Count = 0
      If neplatniFakturanti.Count > 0 Then
        upozornenia?.Add($"Wood – v nastavení Fakturanti pre úlohy z objednávok sa preskočili neplatní používatelia: {String.Join(", ", neplatniFakturanti)}.")
      End If
      If sklad Then
        upozornenia?.Add("Úloha na preverenie doplnenia skladu sa nevytvorila. V nastavení Fakturanti pre úlohy z objednávok chýba platný používateľ.")
      Else
        ' The user part of the identity is Guid.Empty, so this task keeps the same Oid whoever the
        ' first invoicer is. Example: with the setting "a;b;c" and user a invalid, b is
        ' responsible, Dalsi holds c's Oid and the replacement flag is set.
        plan.Add(New PlanUlohy With {
                 .Oid = Identita(doklad, SkladTag, Guid.Empty),
                 .Tag = SkladTag,
                 .Zadanie = $"Preveriť doplnenie skladu po OBJD č. {doklad.CisloOBJ}",
                 .Popis = "Posúďte potrebu objednania tovaru na sklad a určite množstvo." & vbCrLf & vbCrLf &
                          PopisKariet(kompletneNaskladnene, False),
                 .Zodpovedny = fakturanti(0),
                 .Dalsi = String.Join(";",
                                      (From u In fakturanti.Skip(1)
                                       Select Oid = u.Oid.ToString))
        })
      End If
    End If

    ' Existing tasks are resolved for every plan before anything is written, so each plan knows
    ' whether to update or create.
    Dim existujuce = DajUlohyDokladu(doklad)
    For Each navrh In plan
      navrh.Existujuca = DajExistujucuUlohu(doklad, existujuce, navrh.Oid)
    Next

    Dim teraz As Date = Date.Now
    ' New candidates are built in a separate unit of work that is disposed at the end of this
    ' block, so a failed validation leaves nothing in the document's unit of work.
    Using uow As New UnitOfWorkEcoSun(doklad.AplikaciaDataEcoSun)
      For Each navrh In plan
        Dim existujuca = navrh.Existujuca
        ' Deleted or completed tasks are not revived, and none is re-created, since a new task
        ' would carry the same Oid.
        If existujuca IsNot Nothing AndAlso (existujuca.IsDeleted OrElse existujuca.Dokoncene) Then Continue For

        ' An existing task is validated as it stands, before NastavZadanie writes the new text
        ' into it.
        Dim kandidat = If(existujuca, VytvorKandidata(doklad, navrh, teraz, uow))
        If Not kandidat.Validacia Then
          upozornenia?.Add($"Úloha '{navrh.Zadanie}' pre {navrh.Zodpovedny.LoginMeno} sa neuložila. {kandidat.VratPorusenePravidlaKritickeTexty.Trim}")
          Continue For
        End If

        Dim uloha = existujuca
        If uloha Is Nothing Then
          uloha = VytvorUlohu(doklad, navrh, teraz)
        Else
          NastavZadanie(uloha, navrh)
        End If
        ' Tells the user that the first configured invoicer was invalid and a later one took over.
        If navrh.Tag = SkladTag AndAlso hlavnyFakturantBolNahradeny Then
          upozornenia?.Add($"Zodpovedný za úlohu na preverenie doplnenia skladu je prvý platný fakturant '{navrh.Zodpovedny.LoginMeno}'.")
        End If
        vysledok.Add(uloha)
      Next
    End Using

    ' Open scanner tasks of this document and year that no plan matched get a note suggesting
    ' closure. Shortage tasks are skipped when some card had no valid responsible, because that
    ' plan is incomplete. The stock task is skipped when no invoicer was valid.
    For Each ulohaDokladu In existujuce.Where(Function(u) Not u.IsDeleted AndAlso Not u.Dokoncene AndAlso
                                                  (u.Tag2 = ChybaTag OrElse u.Tag2 = SkladTag) AndAlso
                                                  u.RokZdroja = doklad.AplikaciaDataEcoSun.ROT.AppRok.Rok)
      If ulohaDokladu.Tag2 = ChybaTag AndAlso neznamyZodpovedny.Count > 0 Then Continue For
      If ulohaDokladu.Tag2 = SkladTag AndAlso sklad Then Continue For
      If Not plan.Any(Function(p) p.Oid = ulohaDokladu.Oid) Then
        ulohaDokladu.PopisUlohy = "Po opakovanej kontrole už do tejto úlohy nepatria žiadne položky. Posúďte jej uzavretie."
      End If
    Next

    Return vysledok
  End Function

  ''' <summary>
  ''' Reports whether the document has any shortage or stock-review task for the current year.
  ''' </summary>
  Public Shared Function MaUlohyZoSkenera(doklad As tDokladODPFV) As Boolean
    Dim kriterium As CriteriaOperator = CriteriaOperator.And(tUloha.CriteriaDokladUlohy(doklad),
                                                             CriteriaOperator.Parse("RokZdroja = ? And Tag2 In (?, ?)",
                                                                                    doklad.AplikaciaDataEcoSun.ROT.AppRok.Rok, ChybaTag, SkladTag))
    Return doklad.Uow.FindObject(Of tUloha)(kriterium) IsNot Nothing
  End Function

  ''' <summary>
  ''' Unlike DokonciKontrolu, this method throws on a missing responsible, a missing permission or
  ''' an invalid task. Tasks that already exist are left unchanged, whatever their state.
  ''' </summary>
  Public Shared Function PripravRucneUlohy(doklad As tDokladODPFV) As List(Of tUloha)
    If doklad Is Nothing Then Throw New ArgumentNullException(NameOf(doklad))
    Dim vytvorene As New List(Of tUloha)
    If Not (doklad.AplikaciaDataEcoSun.SpolocneAppData.Wood AndAlso doklad.OBJ) OrElse doklad.IsDeleted Then
      Return vytvorene
    End If

    ' An unsaved document is refused, because its Oid feeds the task identity.
    If doklad.Uow.IsNewObject(doklad) Then
      Throw New Fw.Data.ExceptionValidaciaCommit("Najprv uložte objednávku.")
    End If

    Dim plan As New List(Of PlanUlohy)
    ' OverZodpovedneho throws on the first stock item without a valid responsible, so in that case
    ' no task is planned at all.
    For Each skupina In SkladovePolozky(doklad).GroupBy(AddressOf OverZodpovedneho)
      Dim zodpovedny = skupina.Key
      plan.Add(New PlanUlohy With {
               .Oid = Identita(doklad, RucneTag, zodpovedny.Oid),
               .Tag = RucneTag,
               .Zadanie = $"Preveriť dostupnosť tovaru pre OBJD č. {doklad.CisloOBJ}",
               .Popis = PopisKariet(skupina.ToList, False),
               .Zodpovedny = zodpovedny
      })
    Next

    If plan.Count = 0 Then Return vytvorene

    Dim existujuce = DajUlohyDokladu(doklad)
    For Each navrh In plan
      navrh.Existujuca = DajExistujucuUlohu(doklad, existujuce, navrh.Oid)
    Next

    Dim navrhy = plan.Where(Function(p) p.Existujuca Is Nothing).ToList
    If navrhy.Count = 0 Then Return vytvorene

    ' The permission is checked only when at least one task is actually going to be created.
    If doklad.Uow.DajOpravnenieAgendaN(Nothing, GetType(tUloha)) = Fw.Data.eOpravnenieAgendaUzivatelPZ.OsobaNemáOprávnenie Then
      Throw New Fw.Data.ExceptionValidaciaCommit("Nemáte oprávnenie vytvárať úlohy.")
    End If

    Dim teraz As Date = Date.Now
    For Each navrh In navrhy
      Dim uloha = VytvorUlohu(doklad, navrh, teraz)
      If Not uloha.Validacia Then
        Throw New Fw.Data.ExceptionValidaciaCommit(uloha.VratPorusenePravidlaKritickeTexty)
      End If
      vytvorene.Add(uloha)
    Next

    Return vytvorene
  End Function

  Public Shared Function MaSkladovePolozky(doklad As tDokladODPFV) As Boolean
    Return SkladovePolozky(doklad).Any
  End Function

  ''' <summary>
  ''' Same item filter as DokonciKontrolu, but cards marked Neskladova are also excluded.
  ''' </summary>
  Private Shared Function SkladovePolozky(doklad As tDokladODPFV) As IEnumerable(Of tPolOPF)
    Return doklad.Polozky.Cast(Of tPolOPF).
      Where(Function(p) Not p.IsDeleted AndAlso p.SkladKarta?.Katalog IsNot Nothing AndAlso Not p.SkladKarta.Neskladova)
  End Function

  Private Shared Function OverZodpovedneho(pol As tPolOPF) As Fw.Data.tUzivatel
    Dim zodpovedny = DajPlatnehoZodpovedneho(pol)
    If zodpovedny Is Nothing Then
      Throw New Fw.Data.ExceptionValidaciaCommit($"Karta {pol.Cislo}: chýba platný zodpovedný za oddelenie.")
    End If
    Return zodpovedny
  End Function

  ''' <summary>
  ''' Returns Nothing when the catalog has no department, the department has no responsible, or the
  ''' user is deleted, marked Neplatny or has an empty Oid.
  ''' </summary>
  Private Shared Function DajPlatnehoZodpovedneho(pol As tPolOPF) As Fw.Data.tUzivatel
    Dim zodpovedny = pol.SkladKarta.Katalog.Oddelenie?.Zodpovedny
    If zodpovedny Is Nothing OrElse zodpovedny.IsDeleted OrElse zodpovedny.Neplatny OrElse zodpovedny.Oid = Guid.Empty Then
      Return Nothing
    End If
    Return zodpovedny
  End Function

  ''' <summary>
  ''' Moves references into the candidate's unit of work. An organization that has not been saved
  ''' yet cannot be loaded by Oid, so an empty new tOrganizacia takes its place there.
  ''' </summary>
  Private Shared Function VytvorKandidata(doklad As tDokladODPFV, plan As PlanUlohy, teraz As Date, uow As UnitOfWorkEcoSun) As tUloha
    Dim organizacia As tOrganizacia = Nothing
    If doklad.Organizacia IsNot Nothing Then
      organizacia = If(doklad.Uow.IsNewObject(doklad.Organizacia), New tOrganizacia(uow), uow.GetObjectByOid(Of tOrganizacia)(doklad.Organizacia))
    End If
    Return VytvorUlohu(doklad, plan, teraz, uow, organizacia, uow.GetObjectByOid(Of Fw.Data.tUzivatel)(plan.Zodpovedny))
  End Function

  Private Shared Function VytvorUlohu(doklad As tDokladODPFV, plan As PlanUlohy, teraz As Date) As tUloha
    Return VytvorUlohu(doklad, plan, teraz, doklad.Uow, doklad.Organizacia, plan.Zodpovedny)
  End Function

  Private Shared Function VytvorUlohu(doklad As tDokladODPFV,
                                      plan As PlanUlohy,
                                      teraz As Date,
                                      uow As UnitOfWorkEcoSun,
                                      organizacia As tOrganizacia,
                                      zodpovedny As Fw.Data.tUzivatel) As tUloha
    ' The Oid comes from the plan, so it stays stable between runs. The deadline is one day after
    ' creation.
    Dim uloha As New tUloha(uow) With {
      .Oid = plan.Oid,
      .Uloha = True,
      .DatumVytvorenia = teraz,
      .Termin = teraz.AddDays(1)
    }
    uloha.NastavUlohuPreDoklad(doklad)
    uloha.Tag2 = plan.Tag
    uloha.Organizacia = organizacia
    NastavZadanie(uloha, plan, zodpovedny)
    Return uloha
  End Function

  ''' <summary>
  ''' Used to refresh an existing task, with the plan's responsible in the document's own unit of
  ''' work.
  ''' </summary>
  Private Shared Sub NastavZadanie(uloha As tUloha, plan As PlanUlohy)
    NastavZadanie(uloha, plan, plan.Zodpovedny)
  End Sub

  Private Shared Sub NastavZadanie(uloha As tUloha, plan As PlanUlohy, zodpovedny As Fw.Data.tUzivatel)
    uloha.Zadanie = plan.Zadanie
    uloha.PopisUlohy = plan.Popis
    uloha.Zodpovedny = zodpovedny
    uloha.DalsiZodpovedni = plan.Dalsi
  End Sub

  ''' <summary>
  ''' Combines stored tasks, including deleted ones so that they are recognized and not re-created,
  ''' with unsaved tasks of this document in its unit of work. Distinct drops an object that appears
  ''' in both lists.
  ''' </summary>
  Private Shared Function DajUlohyDokladu(doklad As tDokladODPFV) As List(Of tUloha)
    Dim vysledok As New List(Of tUloha)
    Using uloha As New XPCollection(Of tUloha)(doklad.Uow, tUloha.CriteriaDokladUlohy(doklad)) With {.SelectDeleted = True}
      vysledok.AddRange(uloha)
    End Using

    vysledok.AddRange(doklad.Uow.GetObjectsToSave.OfType(Of tUloha).
                      Where(Function(u) u.OidZdroj = doklad.Oid AndAlso u.Tabulka = doklad.GetType.ToString))
    Return vysledok.Distinct.ToList
  End Function

  Private Shared Function DajExistujucuUlohu(doklad As tDokladODPFV, existujuce As List(Of tUloha), oid As Guid) As tUloha
    ' Looks in the loaded list first, then by key in the unit of work.
    Dim uloha = If(existujuce.FirstOrDefault(Function(u) u.Oid = oid), doklad.Uow.GetObjectByKey(Of tUloha)(oid))
    ' A task found under this Oid must point to this document, its table and the current year;
    ' otherwise the save is refused.
    If uloha IsNot Nothing AndAlso (uloha.OidZdroj <> doklad.Oid OrElse uloha.Tabulka <> doklad.GetType.ToString OrElse
      uloha.RokZdroja <> doklad.AplikaciaDataEcoSun.ROT.AppRok.Rok) Then
      Throw New Fw.Data.ExceptionValidaciaCommit("Identita automatickej úlohy patrí inému dokladu.")
    End If
    Return uloha
  End Function

  ''' <summary>
  ''' Builds a Guid from the first 16 bytes of a SHA-256 hash over the prefix, year, document Oid,
  ''' task kind and user Oid. The same inputs always give the same Guid, which is how a rerun finds
  ''' earlier tasks.
  ''' </summary>
  Private Shared Function Identita(doklad As tDokladODPFV, druh As String, zodpovedny As Guid) As Guid
    Dim seed As String = String.Join("|",
                                     "EcoSun.Wood.Scanner.v1",
                                     doklad.AplikaciaDataEcoSun.ROT.AppRok.Rok,
                                     doklad.Oid.ToString("D"),
                                     druh,
                                     zodpovedny.ToString("D"))
    Using sha As Security.Cryptography.SHA256 = Security.Cryptography.SHA256.Create
      Dim hash = sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(seed))
      Return New Guid(hash.Take(16).ToArray)
    End Using
  End Function

  ''' <summary>
  ''' Writes one line per stock card, sorted by catalog number. With mnozstvo set, it sums the
  ''' shortage over all items on that card and formats the result in sk-SK without trailing zeros,
  ''' for example 2.5 + 1 as "3,5".
  ''' </summary>
  Private Shared Function PopisKariet(polozky As List(Of tPolOPF), mnozstvo As Boolean) As String
    Dim riadky As New List(Of String)
    For Each skupina In polozky.GroupBy(Function(p) p.SkladKarta.Oid).OrderBy(Function(g) g.First.SkladKarta.Katalog.Cislo)
      Dim katalog = skupina.First.SkladKarta.Katalog
      Dim riadok = $"{katalog.Cislo} – {katalog.Nazov}"
      If mnozstvo Then
        Dim pocet = skupina.Sum(Function(p) p.PotrebneDodat - p.MnozstvoScan)
        riadok &= $" – na objednanie: {pocet.ToString("0.############################", Globalization.CultureInfo.GetCultureInfo("sk-SK"))} {katalog.MJ?.Kod}"
      End If
      ' TrimEnd drops the trailing space left when the catalog has no unit.
      riadky.Add(riadok.TrimEnd)
    Next
    Return String.Join(vbCrLf, riadky)
  End Function

  ''' <summary>
  ''' A token that parses as a Guid is looked up by key; any other token is treated as a login name.
  ''' A null setting yields no users, and empty tokens are ignored. The replacement flag is set only
  ''' when an invalid token comes before the first valid user. Duplicate users are kept once.
  ''' </summary>
  Private Shared Function DajFakturantov(uow As UnitOfWorkEcoSun, nastavenie As String, neplatni As List(Of String), ByRef nahradenyHlavnyFakturant As Boolean) As List(Of Fw.Data.tUzivatel)
    Dim vysledok As New List(Of Fw.Data.tUzivatel)
    For Each token In (If(nastavenie, String.Empty)).Split(";"c).
        Select(Function(s) s.Trim).
        Where(Function(s) s.Length > 0)
      Dim id As Guid
      Dim fakturant = If(Guid.TryParse(token, id),
                         uow.GetObjectByKey(Of Fw.Data.tUzivatel)(id),
                         uow.FindObject(Of Fw.Data.tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", token)))

      If fakturant Is Nothing OrElse fakturant.IsDeleted OrElse fakturant.Neplatny OrElse fakturant.Oid = Guid.Empty Then
        neplatni.Add(token)
        If vysledok.Count = 0 Then nahradenyHlavnyFakturant = True
      ElseIf Not vysledok.Any(Function(u) u.Oid = fakturant.Oid) Then
        vysledok.Add(fakturant)
      End If
    Next
    Return vysledok
  End Function

  ''' <summary>
  ''' Holds one planned task. Dalsi defaults to empty, so NastavZadanie clears extra responsible
  ''' users on tasks that have none. Existujuca is filled in before saving.
  ''' </summary>
  Private Class PlanUlohy
    Public Oid As Guid
    Public Tag As String
    Public Zadanie As String
    Public Popis As String
    Public Zodpovedny As Fw.Data.tUzivatel
    Public Dalsi As String = String.Empty
    Public Existujuca As tUloha
  End Class

End Class
