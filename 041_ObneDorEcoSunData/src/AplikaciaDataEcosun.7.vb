' Adjusts the DevExpress XPO metadata dictionary for particular installations of this application:
' each private method receives the shared XPDictionary and edits class infos in place. Edits
' include adding extra members, changing captions and table names, making inherited members
' non-persistent, removing association attributes and listing members for MakeVypnutePreExport.
' Some member additions are guarded by FindMember so a repeated call adds nothing. Other steps use
' FindMember results directly, so they need those members to exist already. The edits affect
' mapping only if they are made before the dictionary is used to build schema or load objects.
Imports DevExpress.Xpo
Imports devexpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.Design

Partial Public Class AplikaciaDataEcosun
  Inherits AplikaciaData

  ''' <summary>
  ''' Adds the date, amount and reference columns on tPripad plus one reference on tUloha. The
  ''' method is Shared and touches only the dictionary it is given.
  ''' </summary>
  Private Shared Sub UpravCyrezaDict(dict As XPDictionary)

    Dim cli = dict.GetClassInfo(GetType(tPripad))

    ' One guard covers every addition below, the tUloha member included. If DatumPoziadavky
    ' already exists, nothing else in this block runs, so the set is added all at once or not at
    ' all.
    If cli.FindMember("DatumPoziadavky") Is Nothing Then

      ' CreateMember adds a new member to the class info at run time. Each new member gets grid
      ' visibility and a caption taken from My.Resources, so captions follow the resource culture.
      Dim DatumPoziadavky = cli.CreateMember("DatumPoziadavky", GetType(Date))
      DatumPoziadavky.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      DatumPoziadavky.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Dátum_predl_nák_pož))

      Dim DatumVkZaciatok = cli.CreateMember("DatumVkZaciatok", GetType(Date))
      DatumVkZaciatok.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      DatumVkZaciatok.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Začiatok_výber_konania))

      Dim DatumVkKoniec = cli.CreateMember("DatumVkKoniec", GetType(Date))
      DatumVkKoniec.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      DatumVkKoniec.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Koniec_výber_konania))

      Dim DatumZmlZaciatok = cli.CreateMember("DatumZmlZaciatok", GetType(Date))
      DatumZmlZaciatok.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      DatumZmlZaciatok.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Začiatok_zmluvy))

      Dim DatumZmlKoniec = cli.CreateMember("DatumZmlKoniec", GetType(Date))
      DatumZmlKoniec.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      DatumZmlKoniec.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Koniec_zmluvy))

      Dim DatumZmlParafa = cli.CreateMember("DatumZmlParafa", GetType(Date))
      DatumZmlParafa.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      DatumZmlParafa.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Parafa_zmluvy))

      ' VyskaUspory, SplatnostFa and VypovednaLehota are typed Decimal, unlike the surrounding
      ' Date members.
      Dim VyskaUspory = cli.CreateMember("VyskaUspory", GetType(Decimal))
      VyskaUspory.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      VyskaUspory.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Vyska_uspory))

      Dim CisloNP = cli.CreateMember("CisloNP", GetType(String))
      CisloNP.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      CisloNP.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Cislo_NP))

      ' Reference members such as ZiadatelNakupu and VitazVK point to other persistent classes, so
      ' XPO maps them as object references rather than plain values.
      Dim ZiadatelNakupu = cli.CreateMember("ZiadatelNakupu", GetType(tZiadatelNakupu))
      ZiadatelNakupu.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      ZiadatelNakupu.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Ziadatel_nakupu))

      Dim DatumDodania = cli.CreateMember("DatumDodania", GetType(Date))
      DatumDodania.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      DatumDodania.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Dátum_dodania))

      Dim SplatnostFa = cli.CreateMember("SplatnostFa", GetType(Decimal))
      SplatnostFa.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      SplatnostFa.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Splatnosť_faktúr))

      Dim VypovednaLehota = cli.CreateMember("VypovednaLehota", GetType(Decimal))
      VypovednaLehota.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      VypovednaLehota.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Výpovedná_lehota))

      Dim VitazVK = cli.CreateMember("VitazVK", GetType(tSuvisiacaOrganizacia))
      VitazVK.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      VitazVK.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute(My.Resources.Víťaz_výber_konania))

      ' The guard above checks only tPripad, so this tUloha member does not get its own existence
      ' check.
      Dim cliu = dict.GetClassInfo(GetType(tUloha))


      Dim Ucastnik = cliu.CreateMember("SuvisiacaOrganizacia", GetType(tSuvisiacaOrganizacia))
      Ucastnik.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
      ' Unlike the other captions in this method, this one is a literal string and not a resource
      ' lookup.
      Ucastnik.AddAttribute(New DevExpress.Xpo.DisplayNameAttribute("Účastník"))

    End If

  End Sub

  ''' <summary>
  ''' Adds five Decimal members to tPolFS. Each has its own existence check, so a partly present set
  ''' is completed and a second call adds nothing.
  ''' </summary>
  Private Shared Sub UpravBenzolDict(dict As XPDictionary)

    Dim cli = dict.GetClassInfo(GetType(tPolFS))
    If cli.FindMember("MnozstvoNafty") Is Nothing Then
      ' Only grid visibility is set here; no display-name attribute is attached to these members.
      Dim FinParam = cli.CreateMember("MnozstvoNafty", GetType(Decimal))
      FinParam.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
    End If
    If cli.FindMember("HustotaNafty") Is Nothing Then
      Dim FinParam = cli.CreateMember("HustotaNafty", GetType(Decimal))
      FinParam.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
    End If
    If cli.FindMember("TeplotaNafty") Is Nothing Then
      Dim FinParam = cli.CreateMember("TeplotaNafty", GetType(Decimal))
      FinParam.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
    End If
    If cli.FindMember("RefTeplotaNafty") Is Nothing Then
      Dim FinParam = cli.CreateMember("RefTeplotaNafty", GetType(Decimal))
      FinParam.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
    End If
    If cli.FindMember("SucinitelRoztaznosti") Is Nothing Then
      Dim FinParam = cli.CreateMember("SucinitelRoztaznosti", GetType(Decimal))
      FinParam.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
    End If

  End Sub

  ''' <summary>
  ''' Reshapes tPripad, tUloha and several lookup classes. It adds text members, renames captions of
  ''' existing members, and turns many inherited members non-persistent. It also detaches the task
  ''' collections and names members for MakeVypnutePreExport.
  ''' </summary>
  Private Sub UpravAldeRixDict(dict As XPDictionary)

    Dim cli = dict.GetClassInfo(GetType(tPripad))

    If cli.FindMember("DalsieHS") Is Nothing Then
      ' SizeAttribute(-1) is the XPO unlimited-size marker, so DalsieHS and the other text members
      ' created this way are mapped as unlimited-length text.
      Dim FinParam = cli.CreateMember("DalsieHS", GetType(String), New SizeAttribute(-1))
      FinParam.AddAttribute(New DXDisplayNameAttribute(GetType(tPripad), "EcoSunDataRes", "DalsieHS", "Ďalšie HS"))
    End If
    ' The Oid companions are plain unlimited strings with no caption; each is checked and created
    ' independently of its partner member.
    If cli.FindMember("DalsieHsOid") Is Nothing Then
      Dim FinParam = cli.CreateMember("DalsieHsOid", GetType(String), New SizeAttribute(-1))
    End If

    If cli.FindMember("IntSmernica") Is Nothing Then
      Dim FinParam = cli.CreateMember("IntSmernica", GetType(String), New SizeAttribute(-1))
      FinParam.AddAttribute(New DXDisplayNameAttribute(GetType(tPripad), "EcoSunDataRes", "IntSmernica", "Int.smernica"))
    End If
    If cli.FindMember("IntSmernicaOid") Is Nothing Then
      Dim FinParam = cli.CreateMember("IntSmernicaOid", GetType(String), New SizeAttribute(-1))
    End If
    If cli.FindMember("Charakter") Is Nothing Then
      ' Charakter references tNahradaPravo, which is given the table caption "Charakter" further
      ' down.
      Dim FinParam = cli.CreateMember("Charakter", GetType(tNahradaPravo))
    End If


    ' These members are expected to exist already. FindMember returns Nothing for an unknown name,
    ' and AddAttribute on Nothing would throw, so renaming a member in the base model breaks this
    ' step.
    Dim mem = cli.FindMember("Prislusenstvo")
    ' Existing members are reused with new captions instead of adding columns, e.g. Prislusenstvo
    ' is shown as "Nahlasovateľ".
    mem.AddAttribute(New DXDisplayNameAttribute(GetType(tPripad), "EcoSunDataRes", "Nahlasovatel", "Nahlasovateľ"))

    mem = cli.FindMember("StavPriPreberani")
    mem.AddAttribute(New DXDisplayNameAttribute(GetType(tPripad), "EcoSunDataRes", "ZodpovednyZaVznik", "Zodpovedný za vznik"))

    mem = cli.FindMember("PopisPrac")
    mem.AddAttribute(New DXDisplayNameAttribute(GetType(tPripad), "EcoSunDataRes", "ZadaniaZAktivit", "Zadania z aktivít"))

    mem = cli.FindMember("Popis")
    ' Caps the Popis column at 150 characters for this installation.
    mem.AddAttribute(New SizeAttribute(150))

    ' cli is reused for each lookup class in turn: a table caption is set, then Kod (and
    ' NavrhHodnota for tNahradaPravo) is passed to MakeNonPersistent.
    cli = dict.GetClassInfo(GetType(tNahradaPravo))
    cli.AddAttribute(New NazovTabulkyAttribute("Charakter", "Charakter"))
    MakeNonPersistent(cli, "Kod")
    MakeNonPersistent(cli, "NavrhHodnota")

    cli = dict.GetClassInfo(GetType(tNormaUroven))
    cli.AddAttribute(New NazovTabulkyAttribute("Interná smernica", "Interné smernice"))
    MakeNonPersistent(cli, "Kod")

    cli = dict.GetClassInfo(GetType(tTypPravo))
    cli.AddAttribute(New NazovTabulkyAttribute("Podkategória", "Podkategórie"))
    MakeNonPersistent(cli, "Kod")

    ' cli has been pointed at other classes since the first lookup, so tPripad is fetched again
    ' before its members are changed.
    cli = dict.GetClassInfo(GetType(tPripad))
    MakeNonPersistent(cli, "Zariadenie")
    MakeNonPersistent(cli, "DruhPrehliadkyCis")

    ' This is tPripad's SuvisiacaOrganizacia, a different member from the tUloha one of the same
    ' name added in UpravCyrezaDict.
    MakeNonPersistent(cli, "SuvisiacaOrganizacia")

    MakeNonPersistent(cli, "AktualnySchvalovatel")
    MakeNonPersistent(cli, "PoslednySchvalovatel")
    MakeNonPersistent(cli, "SchvalovanieDatum")
    MakeNonPersistent(cli, "StavSchvalovania")

    MakeNonPersistent(cli, "PrijatePotvrdenie")
    MakeNonPersistent(cli, "PrijataZaloha")
    MakeNonPersistent(cli, "ArchivneCislo")
    MakeNonPersistent(cli, "PostupeneSubj")
    MakeNonPersistent(cli, "PostupeneDatum")
    MakeNonPersistent(cli, "Skartacia")
    MakeNonPersistent(cli, "SkartovaneDatum")

    MakeNonPersistent(cli, "PrioritaZaldera")
    MakeNonPersistent(cli, "StavTacho")

    MakeNonPersistent(cli, "ZabezpekaPrijata")
    MakeNonPersistent(cli, "ZabezpekaVratena")
    MakeNonPersistent(cli, "ZabezpekaDatumPrijatia")
    MakeNonPersistent(cli, "ZabezpekaDatumVratenia")

    cli = dict.GetClassInfo(GetType(tOrganizacia))
    MakeNonPersistent(cli, "Partner")

    ' The association attribute is removed from the Ulohy collections of tOrganizacia, tPrevadzka
    ' and tZariadenie, and from PostaUlohy on tPosta. Below, the matching references on tUloha
    ' (Organizacia, Prevadzka, Zariadenie, Posta) are passed to MakeNonPersistent, so both ends of
    ' each link are changed together.
    mem = cli.FindMember("Ulohy")
    mem.RemoveAttribute(GetType(DevExpress.Xpo.AssociationAttribute))

    cli = dict.GetClassInfo(GetType(tPrevadzka))
    mem = cli.FindMember("Ulohy")
    mem.RemoveAttribute(GetType(DevExpress.Xpo.AssociationAttribute))

    cli = dict.GetClassInfo(GetType(tZariadenie))
    mem = cli.FindMember("Ulohy")
    mem.RemoveAttribute(GetType(DevExpress.Xpo.AssociationAttribute))

    cli = dict.GetClassInfo(GetType(tPosta))
    mem = cli.FindMember("PostaUlohy")
    mem.RemoveAttribute(GetType(DevExpress.Xpo.AssociationAttribute))

    ' The tUloha members listed here cover approval, maintenance and link fields. Each name must
    ' match an existing member exactly, as MakeNonPersistent receives only the string.
    cli = dict.GetClassInfo(GetType(tUloha))
    MakeNonPersistent(cli, "Organizacia")
    MakeNonPersistent(cli, "Prevadzka")
    MakeNonPersistent(cli, "Zariadenie")
    MakeNonPersistent(cli, "SpolocnaUloha")
    MakeNonPersistent(cli, "NadUloha")
    MakeNonPersistent(cli, "Posta")
    MakeNonPersistent(cli, "PostaUloha")
    MakeNonPersistent(cli, "PredpisUloha")
    MakeNonPersistent(cli, "Schvalovatel")
    MakeNonPersistent(cli, "SchvalovanieStav")
    MakeNonPersistent(cli, "SchvalovanieTerminDo")

    MakeNonPersistent(cli, "SchvalovanieText")
    MakeNonPersistent(cli, "SchvalovatelVyjadrenie")
    MakeNonPersistent(cli, "SchvalovaniePoradie")
    MakeNonPersistent(cli, "TypHlasenia")
    MakeNonPersistent(cli, "TypUdrzby")
    MakeNonPersistent(cli, "MimoPrevadzku")
    MakeNonPersistent(cli, "PlanovanyCasUdrzby")
    MakeNonPersistent(cli, "SkutocnyCasUdrzby")
    MakeNonPersistent(cli, "PlanUdrzbyOid")
    MakeNonPersistent(cli, "CmmsPeriodicka")
    MakeNonPersistent(cli, "OdoslanyMailBliziSaUdrzba")


    ' Member names per class for MakeVypnutePreExport. The short names (VE, PE, CP, ODPFV, OVPFD,
    ' Pol) appear in both the tPripad and tOrganizacia lists and must be kept in step with the
    ' members they name.
    MakeVypnutePreExport(dict, GetType(tPripad), New String() {
                         "PolozkyKalendar",
                         "SuvisiaceZariadenia",
                         "Bilancia",
                         "TypOrganizacie1",
                         "TypOrganizacie2",
                         "TypOrganizacie3",
                         "Konania",
                         "VE", "PE", "VI", "PI", "CP", "ODPFV", "OVPFD", "Pol", "StavyKariet"})

    MakeVypnutePreExport(dict, GetType(tUloha), New String() {
                         "Ucastnici",
                         "KontaktInfo",
                         "Prace"})

    ' tOrganizacia has the longest list; Ulohy appears here even though its association attribute
    ' was removed above.
    MakeVypnutePreExport(dict, GetType(tOrganizacia), New String() {
                         "Programy",
                         "VfpAktivacie",
                         "Licencie",
                         "OdbytPoMesiacoch",
                         "OdbytPoMesiacochSumarne",
                         "Pripady",
                         "Ulohy",
                         "Prace",
                         "Posta",
                         "Zariadenia",
                         "SkupinyZariadeni",
                         "Prehliadky",
                         "Umiestnenia",
                         "Poruchy",
                         "Opravnenia",
                         "ZlavyNaTovaroveSkupiny",
                         "WfsOsoby",
                         "SuvisiaceSpisy",
                         "Zakaznici",
                         "Partneri",
                         "Skolenia",
                         "Saldo",
                         "VE", "PE", "CP", "ODPFV", "OVPFD", "Pol", "KatalogCisla", "SaldoObalov"})


  End Sub

  ''' <summary>
  ''' Adds a LOT text column to tPolFS, gives six lookup classes installation-specific table
  ''' captions, relabels two settings members, and adds a department reference to tDokladFS.
  ''' </summary>
  Private Sub UpravVeldeTroDict(dict As XPDictionary)

    Dim cliPol = dict.GetClassInfo(GetType(tPolFS))
    ' Guarded like the members in UpravBenzolDict, so repeated calls add LOT only once.
    If cliPol.FindMember("LOT") Is Nothing Then
      Dim FinParam = cliPol.CreateMember("LOT", GetType(String))
      FinParam.AddAttribute(New ShowInGridAttribute(InGrid.Visible))
    End If

    ' The NazovTabulkyAttribute pairs read as singular and plural forms of each caption, e.g.
    ' "Oddelenie" and "Oddelenia".
    Dim cli = dict.GetClassInfo(GetType(tStupenPravo))
    cli.AddAttribute(New NazovTabulkyAttribute("Oddelenie", "Oddelenia"))
    cli = dict.GetClassInfo(GetType(tTypPravo))
    cli.AddAttribute(New NazovTabulkyAttribute("Výrobca materiálu", "Výrobcovia materiálu"))
    cli = dict.GetClassInfo(GetType(tNahradaPravo))
    cli.AddAttribute(New NazovTabulkyAttribute("Dôvod prestoja", "Dôvod prestojov"))
    cli = dict.GetClassInfo(GetType(tZariadenie))
    cli.AddAttribute(New NazovTabulkyAttribute("Stroj", "Stroje"))
    cli = dict.GetClassInfo(GetType(tVydavkyPravo))
    cli.AddAttribute(New NazovTabulkyAttribute("Typ chyby", "Typy chýb"))
    cli = dict.GetClassInfo(GetType(tPopisUcastnikaPravo))
    cli.AddAttribute(New NazovTabulkyAttribute("Forma", "Forma"))

    ' Reuses existing settings members under new captions instead of adding columns. The same
    ' IcoPelvinoCZ is labelled differently in UpravMiverioDict, so its meaning depends on
    ' which installation method runs.
    cli = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
    Dim mem = cli.FindMember("IcoPelvinoCZ")
    mem.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IcoPelvinoCZ", "Typ dokladu príjemky (kód)"))
    ' TestovaciMail is relabelled too, so its stored value gets a meaning unrelated to its name in
    ' this installation.
    mem = cli.FindMember("TestovaciMail")
    mem.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TestovaciMail", "Číslo skladu pre Resin"))

    ' Adds a BjOddelenie reference from tDokladFS to tStupenPravo, the class captioned "Oddelenie"
    ' above. NoForeignKeyAttribute keeps XPO from creating a database foreign-key constraint for
    ' this column.
    CreatePersistentXpo(dict, GetType(tDokladFS), GetType(tStupenPravo), "BjOddelenie", "Oddelenie", 100, New List(Of Attribute) From {
      New DevExpress.Xpo.NoForeignKeyAttribute
    })
  End Sub

  Private Sub UpravMiverioDict(dict As XPDictionary)

    ' The same member as in UpravVeldeTroDict, with a different caption for this installation.
    Dim cli = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
    Dim mem = cli.FindMember("IcoPelvinoCZ")
    ' Only the caption changes; the member keeps its type and storage.
    mem.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IcoPelvinoCZ", "Názov obratovej zľavy"))
  End Sub

  Private Sub UpravLanrebexDict(dict As XPDictionary)

    ' TallatraSklad is captioned here and in UpravVelvovikDict with unrelated meanings. The
    ' display name and the description are set to the same text.
    Dim cli = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
    ' FindMember has no null check, so TallatraSklad must exist on tNastaveniaOasisGlobal before
    ' this runs.
    Dim mem = cli.FindMember("TallatraSklad")
    mem.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TallatraSklad", "Účet spotrebnej dane"))
    mem.AddAttribute(New DescriptionAttribute("Účet spotrebnej dane"))
  End Sub

  Private Sub UpravVelvovikDict(dict As XPDictionary)

    Dim cli = dict.GetClassInfo(GetType(tNastaveniaOasisGlobal))
    Dim mem = cli.FindMember("TallatraSklad")
    ' Same member and the same pair of attributes as in UpravLanrebexDict, with a different text.
    mem.AddAttribute(New DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TallatraSklad", "Gs1 Prefix"))
    mem.AddAttribute(New DescriptionAttribute("Gs1 Prefix"))
  End Sub

  ''' <summary>
  ''' Adds eight Decimal members, Konstanta1 to Konstanta8, to both tKatalog and tKarta with
  ''' identical names and captions so the two classes stay parallel.
  ''' </summary>
  Private Sub UpravPrineRenDict(dict As XPDictionary)

    ' Each caption ties KonstantaN to price level N, e.g. Konstanta3 to Cena 3; the two trailing
    ' arguments are the same in every call.
    CreatePersistentDecimal(dict, GetType(tKatalog), "Konstanta1", "Konštanta pripočítaná k prirážke k Cene 1", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKatalog), "Konstanta2", "Konštanta pripočítaná k prirážke k Cene 2", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKatalog), "Konstanta3", "Konštanta pripočítaná k prirážke k Cene 3", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKatalog), "Konstanta4", "Konštanta pripočítaná k prirážke k Cene 4", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKatalog), "Konstanta5", "Konštanta pripočítaná k prirážke k Cene 5", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKatalog), "Konstanta6", "Konštanta pripočítaná k prirážke k Cene 6", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKatalog), "Konstanta7", "Konštanta pripočítaná k prirážke k Cene 7", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKatalog), "Konstanta8", "Konštanta pripočítaná k prirážke k Cene 8", "", Nothing)

    ' The tKarta block repeats the tKatalog block line for line; a ninth price level would need a
    ' new line in both.
    CreatePersistentDecimal(dict, GetType(tKarta), "Konstanta1", "Konštanta pripočítaná k prirážke k Cene 1", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKarta), "Konstanta2", "Konštanta pripočítaná k prirážke k Cene 2", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKarta), "Konstanta3", "Konštanta pripočítaná k prirážke k Cene 3", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKarta), "Konstanta4", "Konštanta pripočítaná k prirážke k Cene 4", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKarta), "Konstanta5", "Konštanta pripočítaná k prirážke k Cene 5", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKarta), "Konstanta6", "Konštanta pripočítaná k prirážke k Cene 6", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKarta), "Konstanta7", "Konštanta pripočítaná k prirážke k Cene 7", "", Nothing)
    CreatePersistentDecimal(dict, GetType(tKarta), "Konstanta8", "Konštanta pripočítaná k prirážke k Cene 8", "", Nothing)

  End Sub

End Class
