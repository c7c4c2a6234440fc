' Sets up an analytics form whose section, taken from the form parameter, decides three things:
' its title, which views fill cmbPrehlad, and whether the accounting source is offered. It also
' turns the filter controls into a FenrevelAnalytikaFilter. Construction stores the section and a
' per-section layout key. NastavVolby then fills the combo boxes from that section, and DajFilter
' reads them back, relying on Volba wrappers and on combo item order matching enum order. Option
' Compare Text makes the string comparisons here case-insensitive, so a section passed as "Sklad"
' selects the same branch as "sklad".
Option Compare Text

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormFenrevelAnalytika
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Builds only the designer components, so Sekcia keeps its field default "trzby" and no
    ''' application or parameter object reaches the base class.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Field initializers run after MyBase.New and before the lines below, so Sekcia is first set
    ''' to "trzby" and then overwritten here.
    ''' </summary>
    Public Sub New(pAW As Fw.Win.AplikaciaWin, pParam As Fw.Win.FormParam)
        MyBase.New(pAW, pParam)

        InitializeComponent()

        ' When pParam is Nothing or its PomParam is Nothing, the ?. operator and the two-argument
        ' If fall back to "trzby".
        Sekcia = If(pParam?.PomParam, "trzby")
        ' The layout key differs per section, so each section gets its own TypLayout value; for
        ' example, section "sklad" gives "FenrevelAnalytika-sklad".
        TypLayout = "FenrevelAnalytika-" & Sekcia
    End Sub

    ''' <summary>
    ''' Chains to the previous constructor, so section and layout key are set before the snapshot
    ''' and filter are stored; filter must not be Nothing because its Zdroj is read.
    ''' </summary>
    Public Sub New(pAW As Fw.Win.AplikaciaWin, pParam As Fw.Win.FormParam, snimka As Data.Fenrevel.FenrevelAnalytikaData, filter As Data.Fenrevel.FenrevelAnalytikaFilter)
        Me.New(pAW, pParam)
        SnimkaPriOtvoreni = snimka
        ' What is stored is whatever PreZdroj returns when called with the filter's own source,
        ' not a direct assignment of the argument.
        FilterPriOtvoreni = filter.PreZdroj(filter.Zdroj)
    End Sub

    Private ReadOnly Property ADE As Data.AplikaciaDataEcosun
        Get
            ' CType throws InvalidCastException if the form runs with application data of any
            ' other type than AplikaciaDataEcosun.
            Return CType(AplikaciaData, Data.AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Section key that picks the branch in NastavVolby and builds the layout key; the "trzby"
    ''' default is what the parameterless constructor leaves in place.
    ''' </summary>
    Dim Sekcia As String = "trzby"

    Dim Inicializujem As Boolean = True
    Dim FilterZmeneny As Boolean = False
    Dim KreslimGraf As Boolean = False
    ''' <summary>
    ''' These collections are created empty with the form rather than left as Nothing.
    ''' ParametreProduktov and Ciele use a default Dictionary comparer, so their string keys match
    ''' exactly and are not affected by Option Compare Text.
    ''' </summary>
    Dim PolozkyDetailu As New List(Of Data.Fenrevel.FenrevelAnalytikaPolozka)
    Dim ParametreProduktov As New Dictionary(Of String, Data.Fenrevel.FenrevelAnalytikaScenare.ParametreProduktu)
    Dim Ciele As New Dictionary(Of String, Data.Fenrevel.FenrevelAnalytikaMesacnyCiel)
    Dim PopisVyberu As String = String.Empty

    Private ReadOnly Property Pohlad As Data.Fenrevel.FenrevelAnalytikaPohlad
        Get
            ' Every item in cmbPrehlad must be a Volba(Of FenrevelAnalytikaPohlad), or the cast fails.
            ' With no selection, .Hodnota throws NullReferenceException.
            Return CType(cmbPrehlad.SelectedItem, Volba(Of Data.Fenrevel.FenrevelAnalytikaPohlad)).Hodnota
        End Get
    End Property

    ''' <summary>
    ''' Wraps the enum value with its label so the Pohlad property can cast SelectedItem back to
    ''' Volba and read Hodnota. The same value can carry different labels in different sections;
    ''' Vyvoj is one example.
    ''' </summary>
    Private Sub PridajPohlad(p As Data.Fenrevel.FenrevelAnalytikaPohlad, nazov As String)
        cmbPrehlad.Properties.Items.Add(New Volba(Of Data.Fenrevel.FenrevelAnalytikaPohlad) With {.Hodnota = p, .Nazov = nazov})
    End Sub

    ''' <summary>
    ''' DajFilter reads the source back with the same cast on cmbZdroj.SelectedItem, so every item
    ''' in cmbZdroj has to be a Volba of FenrevelAnalytikaZdroj.
    ''' </summary>
    Private Sub PridajZdroj(z As Data.Fenrevel.FenrevelAnalytikaZdroj, nazov As String)
        cmbZdroj.Properties.Items.Add(New Volba(Of Data.Fenrevel.FenrevelAnalytikaZdroj) With {.Hodnota = z, .Nazov = nazov})
    End Sub

    ''' <summary>
    ''' Each call appends to the combo item lists rather than replacing them, so a second call would
    ''' list every entry twice. It also depends on Sekcia having been set by the constructor before
    ''' it runs.
    ''' </summary>
    Private Sub NastavVolby()
        cmbObdobie.Properties.Items.AddRange(New Object() {"Vlastné obdobie", "Dnes", "Tento týždeň do dnes", "Od začiatku mesiaca", "Od začiatku kvartálu", "Od začiatku roka", "Posledných 12 mesiacov", "Hospodársky rok do dnes", "Mesiac – rovnaké dni ako minulý"})
        cmbObdobie.SelectedIndex = 0
        cmbPlanSkupina.Properties.Items.AddRange(New Object() {"Firma / dostupný výber", "Hospodárske stredisko", "Produkt a MJ", "Zákazka"})
        cmbPlanSkupina.SelectedIndex = 0
        ' The order of these items must match FenrevelAnalytikaPorovnanie, because DajFilter casts
        ' SelectedIndex straight to that enum.
        cmbPorovnanie.Properties.Items.AddRange(New Object() {"Dve polovice vybraného rozsahu", "Rovnaké obdobie minulého roka", "Vlastné porovnávacie obdobie", "Predchádzajúce obdobie – rovnaký počet dní"})
        cmbPorovnanie.SelectedIndex = 0
        ' The custom comparison dates start disabled because the default comparison is the first
        ' item, and DajFilter reads these dates only when the comparison is VlastneObdobie.
        datumPorovnanieOd.Enabled = False
        datumPorovnanieDo.Enabled = False

        ' Under Option Compare Text the Case labels match regardless of letter case. Any unknown
        ' section, such as "xyz", falls through to Case Else and gets the tržby views.
        Select Case Sekcia
            Case "produkty"
                Text = "Produkty, sezónnosť a ceny"

                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Produkty, "Produkty – tržby, náklady a marža")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.TrendProduktov, "Produkty – rast, pokles a zastavenie predaja")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Sezonnost, "Sezónnosť produktov podľa kalendárnych mesiacov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.SezonneSignaly, "Sezónne odchýlky cien a priemerných nákladov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.SezonneRebricky, "Sezónne rebríčky – priemer a pokrytie rokov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Ceny, "Realizované ceny produktu u partnera v čase")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.RozsahMarze, "Marža produktu – percento a rozsah")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Zlavy, "Zľavy podľa produktov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.NakupPredajVyvoj, "Nákup, externé príjmy, výroba a predaj v čase")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.HistoriaCien, "Zaznamenané zmeny cenníkových cien")

            Case "partneri"
                Text = "Odberatelia, dodávatelia a peniaze"

                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Partneri, "Partneri – obrat, marža, doklady a zľavy")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.PeniazePartneri, "Peniaze partnerov – pohľadávky, záväzky a omeškania")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.SplatnostiDoklady, "Splatnosti otvorených dokladov a pásma omeškania")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.UhradyVyvoj, "Skutočné peňažné úhrady v čase")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.PenaznyTok, "Očakávaný peňažný tok na 30 / 60 / 90 dní")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.KoncentraciaPartnerov, "Závislosť od partnerov – podiely a pohľadávky / záväzky")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.KoncentraciaVyvoj, "TOP 1 / 3 / 5 partnerov v čase")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.AlternativyDodavatelov, "Evidované alternatívy dodávateľov a jediný zdroj")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.DodavateliaDodavky, "Dodávateľské dodávky – skutočné lehoty, čiastočné príjmy a omeškanie")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.DodavateliaKvalita, "Dodávatelia – fyzické vratky a výslovne dodávateľské reklamácie")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.DodavatelskySortiment, "Dodávatelia – nákupy a ziskovosť sortimentu")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.DodavatelskeCeny, "Dodávatelia – nákupná, predajná a priemerná nákladová cena")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.ZdrazeniePravidelnychNakupov, "Zdraženie pravidelných nákupov a dopad na maržu")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.NakupPredajVyvoj, "Nákup, externé príjmy, výroba a predaj v čase")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.TrendPartnerov, "Partneri – zmena obratu a počtu dokladov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.SpravaniePartnerov, "Partneri – frekvencia a skladba nákupov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Ceny, "Ceny u partnera – vývoj a zdraženie")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Doklady, "Doklady partnerov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Vyvoj, "Vývoj obratu partnera v čase")

            Case "doklady"
                Text = "Doklady, objednávky a ponuky"

                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Vyvoj, "Počet, hodnota a marža dokladov v čase")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.ObchodnyLievik, "Úspešnosť kohort ponúk / objednávok")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.PriebehObchodu, "Ponuka → objednávka → dodanie → fakturácia – lehoty a vybavenie")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.DodaneNevyfakturovane, "Dodané položky bez preukázanej fakturácie")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.PorovnanieDokladov, "FV / OBJ / CP spolu v čase")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Doklady, "Doklady s položkovým detailom")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.NevybaveneObjednavky, "Nevybavené objednávky a termíny")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.VybavenieObjednavokKDatu, "Objednávky – vybavenie k dátumu podľa dodaní a zmien")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.TokPonuky, "Cenové ponuky a vytvorené objednávky")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.TokObjednavky, "Objednávky a nadväzujúce faktúry / dodacie listy")

            Case "sklad"
                Text = "Zásoby a skladové pohyby"

                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Zasoby, "Zásoby k dátumu – predajnosť a pokrytie")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.EfektivnostZasob, "Efektívnosť zásob – priemer, obrátka a zhodnotenie")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.AbcXyz, "Význam a pravidelnosť sortimentu – ABC / XYZ")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.StagnaciaZasob, "Dlhodobo nepohyblivé zásoby a viazané peniaze")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.DennyPlanZasob, "Denný priebeh zásoby a termínované záväzky")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.RizikoZasob, "Vyčerpanie zásoby a nedostatok počas dodacej lehoty")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.PlanDodavatelov, "Dodávatelia – termíny a plánované dodacie lehoty")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.PlanZasob, "Návrh dokúpenia – odbyt, zásoba a otvorené objednávky")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Sklady, "Predaj / pohyby podľa skladov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Vyvoj, "Vývoj hodnoty a množstva pohybov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.NeobvyklePohyby, "Neobvyklé položky a pohyby")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Produkty, "Produkty podľa hodnoty a množstva")

            Case "predikcie"
                Text = "Predikcie a scenáre"

                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Predikcia, "Mesačný odhad hodnoty, marže a počtu dokladov zdroja")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.ScenarProdukty, "Čo ak – individuálne parametre produktov, fixné náklady a dopyt")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Scenar, "Čo ak – ceny, množstvo a cieľová marža")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Vyvoj, "Historické dáta pre predikciu")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.UctovnaPredikcia, "Mesačný odhad PU výnosov, nákladov a výsledku")
                ' Only the predikcie branch makes PanelScenar visible; no other branch here
                ' changes it.
                PanelScenar.Visible = True

            Case Else
                Text = "Tržby a ziskovosť"

                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Vyvoj, "Tržby, náklady, marža a doklady v čase")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.PricinyTrzieb, "Čo vysvetľuje zmenu tržieb – cena, objem, skladba, zľavy a vratky")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.PricinyMarze, "Čo vysvetľuje zmenu obchodnej marže – náklad, cena a sortiment")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.PlanSkutocnost, "Mesačný plán verzus skutočnosť – firma, HS, produkt alebo zákazka")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.PlanZakaziek, "Celkový plán zákaziek a priamo priradené PU")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Strediska, "Ziskovosť podľa hospodárskych stredísk")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.StrediskaVyvoj, "Ziskovosť hospodárskych stredísk v čase")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Sklady, "Predaj podľa skladov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Doklady, "Tržby a marža jednotlivých dokladov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.Zlavy, "Zľavy a ich výška podľa produktov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.SezonneSignaly, "Sezónne odchýlky cien alebo účtovných nákladov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.UctovnyVyvoj, "Účtovné výnosy, náklady a výsledok v čase")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.UctovneUcty, "Účtovné výnosy a náklady podľa účtov")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.UctovneStrediska, "Účtovný výsledok podľa stredísk")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.UctovneStrediskaVyvoj, "Účtovný výsledok stredísk v čase")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.ZiskProdukty, "Orientačný zisk produktov po alokácii rozdielu FENREVEL / PU")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.ZiskPartneri, "Orientačný zisk odberateľov po alokácii rozdielu FENREVEL / PU")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.ZiskDodavatelia, "Orientačný zisk dodávateľského sortimentu po alokácii FENREVEL / PU")
                PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.ZosuladeniePU, "Kontrola základu a rozdielu FENREVEL / PU")
        End Select

        ' Added after the Select Case, so KvalitaDat is the last view in every section's list.
        PridajPohlad(Data.Fenrevel.FenrevelAnalytikaPohlad.KvalitaDat, "Rozsah a kvalita dát")

        ' These eleven sources are offered in every section, always in this order.
        PridajZdroj(Data.Fenrevel.FenrevelAnalytikaZdroj.Predaj, "FENREVEL – predaj (FA / DL)")
        PridajZdroj(Data.Fenrevel.FenrevelAnalytikaZdroj.Nakup, "FENREVEL – fakturovaný nákup")
        PridajZdroj(Data.Fenrevel.FenrevelAnalytikaZdroj.Shop, "SHOP – uhradené účtenky")
        PridajZdroj(Data.Fenrevel.FenrevelAnalytikaZdroj.ObjednavkyPrijate, "Objednávky prijaté")
        PridajZdroj(Data.Fenrevel.FenrevelAnalytikaZdroj.ObjednavkyVystavene, "Objednávky vystavené")
        PridajZdroj(Data.Fenrevel.FenrevelAnalytikaZdroj.CenovePonuky, "Cenové ponuky")
        PridajZdroj(Data.Fenrevel.FenrevelAnalytikaZdroj.CenoveDopyty, "Cenové dopyty")
        PridajZdroj(Data.Fenrevel.FenrevelAnalytikaZdroj.PrijmyExterne, "FENREVEL – fyzické externé príjmy (PE / DL)")
        PridajZdroj(Data.Fenrevel.FenrevelAnalytikaZdroj.VlastnaVyroba, "FENREVEL – vlastná výroba (PI / DL)")
        PridajZdroj(Data.Fenrevel.FenrevelAnalytikaZdroj.SkladovePohyby, "FENREVEL – fyzické skladové pohyby")
        PridajZdroj(Data.Fenrevel.FenrevelAnalytikaZdroj.Peniaze, "Peniaze – saldo a úhrady vrátane DPH")
        ' Uctovnictvo becomes a twelfth source only for trzby and predikcie. A section that
        ' reached Case Else under another name, such as "xyz", shows the tržby views, including
        ' the accounting ones, but not this source, because it matches neither string.
        If Sekcia = "trzby" OrElse Sekcia = "predikcie" Then
            PridajZdroj(Data.Fenrevel.FenrevelAnalytikaZdroj.Uctovnictvo, "PU – účtovný denník")
        End If
    End Sub

    ''' <summary>
    ''' Builds a fresh filter from the current control values on each call. It needs a selected item
    ''' in both cmbZdroj and cmbPrehlad, because both are cast and their Hodnota is read.
    ''' </summary>
    Private Function DajFilter() As Data.Fenrevel.FenrevelAnalytikaFilter
        Dim filter As New Data.Fenrevel.FenrevelAnalytikaFilter
        ' Taking .Date drops the time of day, so both bounds are whole calendar dates.
        filter.DatumOd = datumOd.DateTime.Date
        filter.DatumDo = datumDo.DateTime.Date
        ' The cast assumes the items in cmbClenenie are in the same order as the
        ' FenrevelAnalytikaClenenie values.
        filter.Clenenie = CType(cmbClenenie.SelectedIndex, Data.Fenrevel.FenrevelAnalytikaClenenie)
        ' With nothing selected the cast yields Nothing, and reading Hodnota then throws
        ' NullReferenceException.
        filter.Zdroj = CType(cmbZdroj.SelectedItem, Volba(Of Data.Fenrevel.FenrevelAnalytikaZdroj)).Hodnota
        ' The free-text fields are copied even when PresnyFilter is set, so both the typed
        ' criteria and the exact keys reach the filter.
        filter.Produkt = txtProdukt.Text
        filter.Partner = txtPartner.Text
        filter.Sklad = txtSklad.Text
        filter.Stredisko = txtStredisko.Text
        filter.Zakazka = txtZakazka.Text
        ' UnionWith adds PresnyFilter's elements into the new filter's own sets instead of
        ' assigning the set objects themselves. KatalogOid and MJ are the only scalar values taken
        ' over from it.
        If Not PresnyFilter Is Nothing Then
            filter.KatalogOid = PresnyFilter.KatalogOid
            filter.MJ = PresnyFilter.MJ
            filter.KatalogOids.UnionWith(PresnyFilter.KatalogOids)
            filter.ProduktoveKluce.UnionWith(PresnyFilter.ProduktoveKluce)
            filter.PartnerKluce.UnionWith(PresnyFilter.PartnerKluce)
            filter.SkladOids.UnionWith(PresnyFilter.SkladOids)
            filter.StrediskoOids.UnionWith(PresnyFilter.StrediskoOids)
            filter.DokladKluce.UnionWith(PresnyFilter.DokladKluce)
            filter.ZakazkaOids.UnionWith(PresnyFilter.ZakazkaOids)
        End If
        ' Comparison settings are filled only for views that JePohlad accepts. For other views,
        ' Porovnanie, PorovnanieOd and PorovnanieDo keep whatever values a new filter starts with.
        If Data.Fenrevel.FenrevelAnalytikaPorovnania.JePohlad(Pohlad) Then
            ' Math.Max turns a SelectedIndex of -1 (no selection) into 0, the first comparison
            ' item, so the enum cast never receives -1.
            filter.Porovnanie = CType(Math.Max(0, cmbPorovnanie.SelectedIndex), Data.Fenrevel.FenrevelAnalytikaPorovnanie)
            ' The custom comparison dates are read only for VlastneObdobie; with any other
            ' comparison they are ignored even if the user filled them in.
            If filter.Porovnanie = Data.Fenrevel.FenrevelAnalytikaPorovnanie.VlastneObdobie Then
                filter.PorovnanieOd = datumPorovnanieOd.DateTime.Date
                filter.PorovnanieDo = datumPorovnanieDo.DateTime.Date
            End If
        End If
        ' Over runs last, once every field including the comparison has been set, so it works on
        ' the finished filter before it is returned.
        filter.Over()
        Return filter
    End Function

End Class
End Namespace
