' Stores one month's payroll calculation for an employment relationship (PracPomer), keyed by Rok
' and Mesiac, with its totals, assessment bases and contribution amounts held in fields whose
' names FieldsClass lists. Read-only alias properties sum groups of stored M-columns, and
' PercentoOdvodov looks up the contribution rate table valid on the first day of the record's
' month and returns one health rate or a sum of social rates. Two lazily cached collections load
' related records: the employment's base wage items for the application year and the computed
' payroll items for this record's month. Deleting the record also deletes that month's computed
' item rows, and deletes the tVykazSocPoistPrilNepravidelny rows and their report header when this
' employment owns every row of the month. Loading the record refreshes CiastkaDan19 from the
' monthly tax rate table.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress
Imports DevExpress.Data
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel
Imports System.Drawing

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun

#Region "FieldsClass"
    Partial Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const PracPomerFieldName As String = "PracPomer"
        Public Const RokFieldName As String = "Rok"
        Public Const MesiacFieldName As String = "Mesiac"
        Public Const CistaMzdaFieldName As String = "CistaMzda"
        Public Const HrubaMzdaFieldName As String = "HrubaMzda"
        Public Const ZdravotnePoistenieZamestnavatelFieldName As String = "ZdravotnePoistenieZamestnavatel"
        Public Const ZdravotnePoistenieZamestnanecFieldName As String = "ZdravotnePoistenieZamestnanec"
        Public Const ZdravotnePoistenieZamestnanecDividendyFieldName As String = "ZdravotnePoistenieZamestnanecDividendy"
        Public Const FondFieldName As String = "Fond"
        Public Const SviatkyFieldName As String = "Sviatky"
        Public Const OdpracovaneDniFieldName As String = "OdpracovaneDni"
        Public Const OdpracovaneHodinyFieldName As String = "OdpracovaneHodiny"
        Public Const PocetHodNahrZaSviatokFieldName As String = "PocetHodNahrZaSviatok"
        Public Const PocetHodinDovolenkaFieldName As String = "PocetHodinDovolenka"
        Public Const DniNahradaPrijmuFieldName As String = "DniNahradaPrijmu"
        Public Const PnOsetrovMaterFieldName As String = "PnOsetrovMater"
        Public Const ZrazkyFieldName As String = "Zrazky"
        Public Const UzamknuteFieldName As String = "Uzamknute"
        Public Const PriemerNaNahraduFieldName As String = "PriemerNaNahradu"
        Public Const PrvyFieldName As String = "Prvy"
        Public Const ManualneZmenenaPolozkaFieldName As String = "ManualneZmenenaPolozka"
        Public Const NpOdvodZamestnavatelFieldName As String = "NpOdvodZamestnavatel"
        Public Const NpOdvodZamestnaneclFieldName As String = "NpOdvodZamestnanec"
        Public Const SpOdvodZamestnavatelFieldName As String = "SpOdvodZamestnavatel"
        Public Const SpOdvodZamestnanecFieldName As String = "SpOdvodZamestnanec"
        Public Const IpOdvodZamestnavatellFieldName As String = "IpOdvodZamestnavatel"
        Public Const IpOdvodZamestnanecFieldName As String = "IpOdvodZamestnanec"
        Public Const PvnOdvodZamestnavatelFieldName As String = "PvnOdvodZamestnavatel"
        Public Const PvnOdvodZamestnanecFieldName As String = "PvnOdvodZamestnanec"
        Public Const UpOdvodZamestnavatelFieldName As String = "UpOdvodZamestnavatel"
        Public Const GpOdvodZamestnavatelFieldName As String = "GpOdvodZamestnavatel"
        ''' <summary>
        ''' From here the entries are instance fields rather than Const, so they are reached through
        ''' the shared Fields instance (tPamMzdyVypocet.Fields.Name) and not through the type name;
        ''' the block at KalenarneDni switches back to Const for nine entries.
        ''' </summary>
        Public RfsOdvodZamestnavatelFieldName As String = "RfsOdvodZamestnavatel"
        Public OstatneZrazkyFieldName As String = "OstatneZrazky"
        Public DDSZamestnavatelFieldName As String = "DDSZamestnavatel"
        Public DDSZamestnanecFieldName As String = "DDSZamestnanec"
        Public DDSVypocitaneFieldName As String = "DDSVypocitane"
        Public SOLLATRAVypocitaneFieldName As String = "SOLLATRAVypocitane"
        Public SpatnyPrepocetOdvodovFieldName As String = "SpatnyPrepocetOdvodov"
        Public PrispevokSOLLATRAFieldName As String = "PrispevokSOLLATRA"
        Public VymeriavaciZakladZPFieldName As String = "VymeriavaciZakladZP"
        Public VymeriavaciZakladZPDividendyFieldName As String = "VymeriavaciZakladZPDividendy"
        Public VymeriavaciZakladNPZamestnanecFieldName As String = "VymeriavaciZakladNPZamestnanec"
        Public VymerZakladNPZamestnavatelFieldName As String = "VymerZakladNPZamestnavatel"
        Public VymeriavaciZakladSPZamestnanecFieldName As String = "VymeriavaciZakladSPZamestnanec"
        Public VymerZakladSPZamestnavatelFieldName As String = "VymerZakladSPZamestnavatel"
        Public VymeriavaciZakladIPZamestnanecFieldName As String = "VymeriavaciZakladIPZamestnanec"
        Public VymerZakladIPZamestnavatelFieldName As String = "VymerZakladIPZamestnavatel"
        Public VymeriavaciZakladPvNZamestnanecFieldName As String = "VymeriavaciZakladPvNZamestnanec"
        Public VymerZakladPvNZamestnavatelFieldName As String = "VymerZakladPvNZamestnavatel"
        Public VymerZakladUPZamestnavatelFieldName As String = "VymerZakladUPZamestnavatel"
        Public VymerZakladGPZamestnavatelFieldName As String = "VymerZakladGPZamestnavatel"
        Public DovolenkaZostatokMinulyRokFieldName As String = "DovolenkaZostatokMinulyRok"
        Public VymerZakladRFSZamestnavatelFieldName As String = "VymerZakladRFSZamestnavatel"
        Public Const KalenarneDniFieldName As String = "KalenarneDni"
        Public Const VynimkaVZFieldName As String = "VynimkaVZ"
        Public Const RozsahSPFieldName As String = "RozsahSP"
        Public Const DniStrajkuFieldName As String = "DniStrajku"
        Public Const DniObdPar26FieldName As String = "DniObdPar26"
        Public Const VylucDobyObdobieOdFieldName As String = "VylucDobyObdobieOd"
        Public Const VylucDobyObdobieDoFieldName As String = "VylucDobyObdobieDo"
        Public Const VylucDobyTrvaFieldName As String = "VylucDobyTrva"
        Public Const CenaPraceFieldName As String = "CenaPrace"
        Public DanFieldName As String = "Dan"
        Public DanOdvodFieldName As String = "DanOdvod"
        Public ZakladMesacnejDaneFieldName As String = "ZakladMesacnejDane"
        Public DanovyBonusFieldName As String = "DanovyBonus"
        Public NaUcetFieldName As String = "NaUcet"
        Public DodatocnaDovolenkaFieldName As String = "DodatocnaDovolenka"
        Public HrubaMzdaBezPrispevkuUPFieldName As String = "HrubaMzdaBezPrispevkuUP"
        Public NepritomnostKratenieDovolenkyAFieldName As String = "NepritomnostKratenieDovolenkyA"
        Public DennyVymeriavaciZakladFieldName As String = "DennyVymeriavaciZaklad"
        Public PravdepodobnyDVZFieldName As String = "PravdepodobnyDVZ"
        Public NepritomnostKratenieDovolenkyBFieldName As String = "NepritomnostKratenieDovolenkyB"
        Public PocetDniNemocenskehoPoisteniaFieldName As String = "PocetDniNemocenskehoPoistenia"
        Public NepravidelnyPrijemFieldName As String = "NepravidelnyPrijem"
        Public KalendarneDniCelkom2FieldName As String = "KalendarneDniCelkom2"
        Public VyluceneKalendarneDni2FieldName As String = "VyluceneKalendarneDni2"
        Public VymeriavaciZaklad2FieldName As String = "VymeriavaciZaklad2"
        Public AktDVZ_VZFieldName As String = "AktDVZ_VZ"
        Public AktDVZ_DniFieldName As String = "AktDVZ_Dni"
        Public NpOdvodZamestnanecDividendyFieldName As String = "NpOdvodZamestnanecDividendy"
        Public SpOdvodZamestnanecDividendyFieldName As String = "SpOdvodZamestnanecDividendy"
        Public IpOdvodZamestnanecDividendyFieldName As String = "IpOdvodZamestnanecDividendy"
        Public PvnOdvodZamestnanecDividendyFieldName As String = "PvnOdvodZamestnanecDividendy"
        Public OdboryFieldName As String = "Odbory"
        Public PrepocitaneOdvodyFieldName As String = "PrepocitaneOdvody"
        Public NahradaPrijmuFieldName As String = "NahradaPrijmu"
        Public NezdanitelnaSumaNaDanovnikaFieldName As String = "NezdanitelnaSumaNaDanovnika"
        Public ZakladSocialnehoFonduFieldName As String = "ZakladSocialnehoFondu"
        Public SumaNaUplatnenieOPZPFieldName As String = "SumaNaUplatnenieOPZP"
        Public DalsiePrijmyFieldName As String = "DalsiePrijmy"
        Public PocetHodNadcas25PercentFieldName As String = "PocetHodNadcas25Percent"
        Public OPZPFieldName As String = "OPZP"
        Public RocneZuctovanieDaneFieldName As String = "RocneZuctovanieDane"
        Public VymeriavaciZakladDaneFieldName As String = "VymeriavaciZakladDane"
        Public DanovyBonusRZDFieldName As String = "DanovyBonusRZD"
        Public ZamestnaneckaPremiaFieldName As String = "ZamestnaneckaPremia"
        Public PrekrMaxPreDLNOFieldName As String = "PrekrMaxPreDLNO"
        Public PoslaneNaUhraduFieldName As String = "PoslaneNaUhradu"
        Public TiezZaraditDoPrilVykazuSPFieldName As String = "TiezZaraditDoPrilVykazuSP"
        Public DovolenkaNarokZadaneFieldName As String = "DovolenkaNarokZadane"
        Public DniNemPoistZaPPSpoluFieldName As String = "DniNemPoistZaPPSpolu"
        Public PrepRocMaxDniPlateneVolnoFieldName As String = "PrepRocMaxDniPlateneVolno"
        Public PrepRocMaxDniSCRFieldName As String = "PrepRocMaxDniSCR"
    End Class

    ''' <summary>
    ''' Creates the shared FieldsClass on first access and returns that same instance afterwards;
    ''' Shadows hides the base Fields so code typed against this class sees the added names.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property


#End Region

#Region "Vlastnosti - Aliasy"

    ''' <summary>
    ''' Each alias in this region sums stored M-columns named in the PersistentAlias expression; the
    ''' EvaluateAlias argument must equal the property name, since XPO looks the alias up by that
    ''' name.
    ''' </summary>
    <PersistentAlias("M189+M174"),
    DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "KvartalneOdmenySpolu", "Kvartálne odmeny spolu"),
    GroupField("Položky Odmeny")>
    Public ReadOnly Property KvartalneOdmenySpolu As System.Decimal
        Get
            Return EvaluateAlias("KvartalneOdmenySpolu")
        End Get
    End Property

    <PersistentAlias("M185+M3412"),
    DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdmenyFonduVeduceho", "Odmeny z fondu vedúceho"),
    GroupField("Položky Odmeny")>
    Public ReadOnly Property OdmenyFonduVeduceho As System.Decimal
        Get
            Return EvaluateAlias("OdmenyFonduVeduceho")
        End Get
    End Property

    ''' <summary>
    ''' Sums six columns; extending the group only requires adding a column to the expression
    ''' string, since the getter just evaluates the alias.
    ''' </summary>
    <PersistentAlias("M170+M4170+M4174+M4175+M5170+M4180"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "KurzarbeitSpolu", "Kurzarbeit spolu"),
   GroupField("Položky Náhrada mzdy")>
    Public ReadOnly Property KurzarbeitSpolu As System.Decimal
        Get
            Return EvaluateAlias("KurzarbeitSpolu")
        End Get
    End Property

    <PersistentAlias("M1_291+M922+M3922"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodinyStazene", "Hod. stažené prostredie"),
   GroupField("Položky Náhrada mzdy")>
    Public ReadOnly Property HodinyStazene As System.Decimal
        Get
            Return EvaluateAlias("HodinyStazene")
        End Get
    End Property

    <PersistentAlias("M183+M4183+M4184+M4185+M5183"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodinyKurzarbeit", "Hod. Kurzarbeit"),
   GroupField("Položky Náhrada mzdy")>
    Public ReadOnly Property HodinyKurzarbeit As System.Decimal
        Get
            Return EvaluateAlias("HodinyKurzarbeit")
        End Get
    End Property

#End Region


#Region "Vlastnosti - Funkcie"
    'vráti % odvod za PP podľa kritérii (zamestnávateľ, zdravotné poistenie)
    Private Function PercentoOdvodov(ByVal in_Zamestnavatel As Boolean, ByVal in_Zdravotne As Boolean) As Decimal
        ' The result accumulates as a sum of rates and stays 0 when the health insurer is missing,
        ' when RozsahSP is empty, or when every flag in RozsahSP is "0".
        Dim l_vysledok As Decimal = 0


        ' The health branch yields a single rate and ignores RozsahSP, while the social branch
        ' adds one rate for each enabled fund.
        If in_Zdravotne Then
            Dim l_odvod As tZdravPoistovnaOdvody = Nothing
            ' Without an assigned health insurer no rate table can be chosen, so the function
            ' returns 0.
            If PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist IsNot Nothing Then
                ' PlatnyZaznam picks the tZdravPoistovnaOdvody record valid on the first day of
                ' Rok/Mesiac whose OdvodPreStat matches the insurer's StatPoistovne.
                l_odvod = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), Uow, New Date(Rok, Mesiac, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", XPObjectBase.Fields.OidFieldName), PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist.StatPoistovne.Oid), Nothing)

                'ak je zamestnanec úradne poberateľ dôchodku je odvod znížený [6, 15, 16, 17, 18, '20, 21, 22, 23, 24, 27,28,29, 30, 32, 35,40,41,42,43,Opatrovatel z 3.2]
                'nemaju zdravotné poistenie - nemôžem rátať
                Select Case PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav
                    ' The listed health states select the reduced employer or employee rate; every
                    ' other state takes the standard rate.
                    Case enumZdravotnyStav.ZPS_Bez_zdravotného_poistenia, enumZdravotnyStav.ZPS_Bez_zdravotného_poistenia_študent,
                         enumZdravotnyStav.ZPS_Poberatel_dôchodku, enumZdravotnyStav.ZPS_Opatrovanie_z_3_2, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                        If in_Zamestnavatel Then l_vysledok = l_odvod.OdvodZamestnavatelZnizeny Else l_vysledok = l_odvod.OdvodZamestnanecZnizeny
                    Case Else
                        If in_Zamestnavatel Then l_vysledok = l_odvod.OdvodZamestnavatel Else l_vysledok = l_odvod.OdvodZamestnanec
                End Select
            End If

        Else
            ' Same lookup as the health branch, but against tSocPoistovnaOdvody and the
            ' StatPoistovne of the employee's SocPoistovna.
            Dim l_odvod As tSocPoistovnaOdvody = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), Uow, New Date(Rok, Mesiac, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", XPObjectBase.Fields.OidFieldName), PracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid), Nothing)

            ' RozsahSP is read as a string of flags, one character per fund at positions 0 to 6
            ' (Np, Sp, Ip, Pvn, Up, Gp, Rfs), and any character other than "0" includes that fund;
            ' the Substring calls need at least seven characters.
            If Not String.IsNullOrEmpty(RozsahSP) Then
                'ak je zamestnanec úradne poberateľ dôchodku je odvod znížený [6, 15, 16, 17, 18, '20, 21, 22, 23, 24, 27,28,29, 30, 32, 35,40,41,42,43,Opatrovatel z 3.2]
                Dim l_znizeny As Boolean
                ' l_znizeny ends up False for the listed states and True for all others, and True
                ' selects the standard rates below, so the listed states receive the Znizeny
                ' rates, matching the health branch.
                Select Case PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav
                    Case enumZdravotnyStav.ZPS_Bez_zdravotného_poistenia, enumZdravotnyStav.ZPS_Bez_zdravotného_poistenia_študent,
                            enumZdravotnyStav.ZPS_Poberatel_dôchodku, enumZdravotnyStav.ZPS_Opatrovanie_z_3_2, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod
                        l_znizeny = False
                    Case Else
                        l_znizeny = True
                End Select

                ' Each line nests single-line Ifs: the first Else belongs to If in_Zamestnavatel,
                ' the second to If l_znizeny. For example, RozsahSP "1100000" with
                ' in_Zamestnavatel True and a state outside the list adds NpOdvodZamestnavatel and
                ' SpOdvodZamestnavatel, so rates of 1.4 and 14 return 15.4.
                If Not RozsahSP.Substring(0, 1) = "0" Then If l_znizeny Then If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.NpOdvodZamestnavatel Else l_vysledok = l_vysledok + l_odvod.NpOdvodZamestnanec Else If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.NpOdvodZamestnavatelZnizeny Else l_vysledok = l_vysledok + l_odvod.NpOdvodZamestnanecZnizeny
                If Not RozsahSP.Substring(1, 1) = "0" Then If l_znizeny Then If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.SpOdvodZamestnavatel Else l_vysledok = l_vysledok + l_odvod.SpOdvodZamestnanec Else If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.SpOdvodZamestnavatelZnizeny Else l_vysledok = l_vysledok + l_odvod.SpOdvodZamestnanecZnizeny
                If Not RozsahSP.Substring(2, 1) = "0" Then If l_znizeny Then If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.IpOdvodZamestnavatel Else l_vysledok = l_vysledok + l_odvod.IpOdvodZamestnanec Else If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.IpOdvodZamestnavatelZnizeny Else l_vysledok = l_vysledok + l_odvod.IpOdvodZamestnanecZnizeny
                If Not RozsahSP.Substring(3, 1) = "0" Then If l_znizeny Then If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.PvnOdvodZamestnavatel Else l_vysledok = l_vysledok + l_odvod.PvnOdvodZamestnanec Else If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.PvnOdvodZamestnavatelZnizeny Else l_vysledok = l_vysledok + l_odvod.PvnOdvodZamestnanecZnizeny
                ' Funds at positions 4 to 6 have only employer rates, so with in_Zamestnavatel
                ' False they add nothing even when their flag is set.
                If Not RozsahSP.Substring(4, 1) = "0" Then
                    If l_znizeny Then
                        If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.UpOdvodZamestnavatel
                    Else
                        If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.UpOdvodZamestnavatelZnizeny
                    End If
                End If
                If Not RozsahSP.Substring(5, 1) = "0" Then
                    If l_znizeny Then
                        If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.GpOdvodZamestnavatel
                    Else
                        If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.GpOdvodZamestnavatelZnizeny
                    End If
                End If
                If Not RozsahSP.Substring(6, 1) = "0" Then
                    If l_znizeny Then
                        If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.RfsOdvodZamestnavatel
                    Else
                        If in_Zamestnavatel Then l_vysledok = l_vysledok + l_odvod.RfsOdvodZamestnavatelZnizeny
                    End If
                End If

            End If
        End If
        Return l_vysledok
    End Function

    'vráti všetky základné mzdové položky platné v aktuálnom roku
    Public ReadOnly Property ZakladneMzdovePolozky As XPCollectionSun(Of tPamMzdove)
        Get
            ' Built once per object and cached in _zakladneMzdovePolozky; a later change of
            ' PracPomer or of the application year does not rebuild it.
            If _zakladneMzdovePolozky Is Nothing Then
                ' The window is the application year taken from AplikaciaDataEcoSun, not this
                ' record's Rok, so records of other years see the same year's items.
                Dim l_OdDatum As New DateTime(AplikaciaDataEcoSun.ROT.AppRok.Rok, 1, 1)
                Dim l_doDatum As New DateTime(AplikaciaDataEcoSun.ROT.AppRok.Rok, 12, 31)

                ' An item qualifies when it overlaps the year: PlatnostOd on or before 31
                ' December, and PlatnostDo on or after 1 January or empty. An item valid from 1
                ' March with no end qualifies; one that ended in the previous year does not. Items
                ' come back earliest PlatnostOd first.
                _zakladneMzdovePolozky = New XPCollectionSun(Of tPamMzdove)(Session,
            CriteriaOperator.Parse(String.Format("{0}=? And {1}<=? And ({2}>=? Or Isnull({3}))", _
            "PamPracovnyPomer", "PlatnostOd", "PlatnostDo", "PlatnostDo"), PracPomer.Oid, l_doDatum, l_OdDatum),
           New SortProperty("PlatnostOd", DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If
            Return _zakladneMzdovePolozky
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VypocitanePolozkyMzdy", "Kolekcia mzdových položiek"),
    ShowInGrid()>
    Public ReadOnly Property VypocitanePolozkyMzdy As XPCollectionSun(Of tPamMzdyVypocetPolozky)
        Get
            ' Cached the same way and filtered by this record's PracPomer, Mesiac and Rok, keeping
            ' only items whose MzdovaPolozka is marked Vypočítané, ordered by that item's Poradie.
            If _vypocitanePolozkyMzdy Is Nothing Then
                _vypocitanePolozkyMzdy = New XPCollectionSun(Of tPamMzdyVypocetPolozky)(Session,
                  CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}.{5}=?", _
              "PracovnyPomer", XPObjectBase.Fields.OidFieldName, "Mesiac", "Rok", "MzdovaPolozka", "Viditelnost"), PracPomer.Oid, Mesiac, Rok,
            enumViditelnostMzdovychPoloziek.Vypočítané),
            New SortProperty(String.Format("{0}.{1}", "MzdovaPolozka", "Poradie"), SortingDirection.Ascending))
            End If

            Return _vypocitanePolozkyMzdy
        End Get
    End Property

    ''' <summary>
    ''' The association name must match the one on the collection side in tPamPracovnyPomer for XPO
    ''' to pair both ends.
    ''' </summary>
    <DevExpress.Xpo.Association("PracPomer-MzdyVypocet", GetType(tPamPracovnyPomer)),
    Persistent("PracPomer"),
    DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PracPomer", "Prac.pomer")>
    Public Property PracPomer As tPamPracovnyPomer
        Get
            Return _pracPomer
        End Get
        Set(ByVal value As tPamPracovnyPomer)
            ' SetPropertyValue stores the value and raises the change notification XPO uses to
            ' track the modification; the name passed must match the property.
            SetPropertyValue(Of tPamPracovnyPomer)("PracPomer", _pracPomer, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated means XPO deletes these deductions together with this record. The same applies to
    ''' DDS, SOLLATRA and the back-recalculation collections below.
    ''' </summary>
    <Aggregated(), DevExpress.Xpo.Association("PamMzdyVypocet-PamZrazkyVypocet", GetType(tPamZrazkyVypocet)),
    DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Zrazky", "Zrážky")>
    Public ReadOnly Property Zrazky As XPCollectionSun
        Get
            ' GetCollection resolves the association by property name, so each string in these
            ' getters must match its property exactly.
            Return GetCollection("Zrazky")
        End Get
    End Property

    <Aggregated(), DevExpress.Xpo.Association("PamMzdyVypocet-PamDDSVypocet", GetType(tPamDDSVypocet)),
    DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DDS", "DDS")>
    Public ReadOnly Property DDSVypocitane As XPCollectionSun
        Get
            Return GetCollection("DDSVypocitane")
        End Get
    End Property

    <Aggregated(), DevExpress.Xpo.Association("PamMzdyVypocet-PamSOLLATRAVypocet", GetType(tPamSOLLATRAVypocet)),
    DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SOLLATRA", "SOLLATRA")>
    Public ReadOnly Property SOLLATRAVypocitane As XPCollectionSun
        Get
            Return GetCollection("SOLLATRAVypocitane")
        End Get
    End Property

    <Aggregated(), DevExpress.Xpo.Association("PamMzdyVypocet-PamMzdySpatnyPrepocetOdvodov", GetType(tPamMzdySpatnyPrepocetOdvodov)),
    DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SpatnyPrepocetOdvodov", "Spätný prepočet odvodov")>
    Public ReadOnly Property SpatnyPrepocetOdvodov As XPCollectionSun
        Get
            Return GetCollection("SpatnyPrepocetOdvodov")
        End Get
    End Property

#End Region

#Region "Procedury a funkcie XPO objektu"

    Protected Overrides Sub OnDeleted()
        MyBase.OnDeleted()
        ' Base deletion runs first; with application logic switched off, the dependent report and
        ' item rows are left in place.
        If AplikacnaLogikaVypnuta Then Exit Sub

        'zmaž výkaz mzdy
        Dim l_mzdovy_vykaz_lista As XPCollectionSun(Of tVykazSocPoistPrilNepravidelny) = Nothing
        Dim l_mzdovy_vykaz_spolu_lista As XPCollectionSun(Of tVykazSocPoistPrilNepravidelny) = Nothing
        If PracPomer IsNot Nothing Then
            ' Attachment rows for this employment in this record's month.
            l_mzdovy_vykaz_lista = New XPCollectionSun(Of tVykazSocPoistPrilNepravidelny)(Uow, CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", _
                        "PracovnyPomer", XPObjectBase.Fields.OidFieldName, "Rok", "Mesiac"), PracPomer.Oid, Rok, Mesiac))

            ' All attachment rows of the same month, across every employment.
            l_mzdovy_vykaz_spolu_lista = New XPCollectionSun(Of tVykazSocPoistPrilNepravidelny)(Uow, CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", _
                        "Rok", "Mesiac"), Rok, Mesiac))

            If l_mzdovy_vykaz_lista.Count > 0 Then
                ' The report is removed only when this employment owns every row of the month.
                ' With 3 of 3 rows belonging to it, the rows and header are deleted; with 3 of 5
                ' rows, nothing of the report is deleted.
                If l_mzdovy_vykaz_lista.Count = l_mzdovy_vykaz_spolu_lista.Count Then
                    ' The header is taken from the first row; the rows are deleted only when that
                    ' header exists, while the header delete call runs either way.
                    Dim l_vykaz_spolu As tVykazSocialnaPoistovnaNepravidelny = l_mzdovy_vykaz_lista(0).Vykaz
                    If l_vykaz_spolu IsNot Nothing Then Uow.Delete(l_mzdovy_vykaz_lista)

                    Uow.Delete(l_vykaz_spolu)

                End If
            End If


            ' Deletes every computed item row for the employment and month regardless of
            ' visibility, unlike VypocitanePolozkyMzdy, which keeps only Vypočítané items; this
            ' collection is created fresh and not cached.
            Dim l_vypocitane_mzdy As New XPCollection(Of tPamMzdyVypocetPolozky)(Uow, CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", _
                    "PracovnyPomer", XPObjectBase.Fields.OidFieldName, "Mesiac", "Rok"), PracPomer.Oid, Mesiac, Rok))

            If l_vypocitane_mzdy.Count > 0 Then
                Uow.Delete(l_vypocitane_mzdy)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds nothing to the base save behavior; EndEdit below does the same.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()

    End Sub

    Public Overrides Sub EndEdit()
        MyBase.EndEdit()

    End Sub

    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()


        ' Runs on every load, so each loaded record issues one query for a monthly tax rate row of
        ' its Rok with nonzero CiastkaDane; if several rows match, FindObject returns one of them
        ' in no stated order.
        Dim l_SadzbaDane As tPamDanSadzba = Uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}<>?", _
                                            "Rok", "TypDane", "CiastkaDane"), Rok, EnumTypDane.Mesačná, 0D))

        ' When no such row exists, CiastkaDan19 keeps whatever value it already had.
        If l_SadzbaDane IsNot Nothing Then
            Me.CiastkaDan19 = l_SadzbaDane.CiastkaDane
        End If

    End Sub

#End Region

End Class
