' Adds read-only payroll figures to a monthly payroll calculation record, derived from its payroll
' item rows and its deduction rows. Most figures sum tPamMzdyVypocetPolozky.Ciastka for one item
' code. Some do this through Uow.Evaluate with positional parameters, and others through a
' PersistentAlias expression that EvaluateAlias resolves against this record. Other aliases add
' existing properties of this class together. The percentage properties call PercentoOdvodov only
' when contributions exist and the employment parameters allow it. The item sums are keyed on
' PracPomer and Mesiac, and the join aliases also compare Rok.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "BPD_IPzamestnavatel", "IP BPD zamestnávateľ")>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property BPD_IPzamestnavatel As Decimal

        Get

            ' Sums Ciastka over item rows whose employment Oid equals PracPomer.Oid, whose item
            ' code is M2_8062 and whose month equals Mesiac. The two ? placeholders bind by
            ' position, so the arguments must stay in the order PracPomer.Oid, then Mesiac.
            ' PracPomer must be set because its Oid is read directly. These criteria do not
            ' compare Rok, unlike the join aliases further down. If Evaluate returns Nothing,
            ' assigning it to Decimal yields 0.
            Dim value As Decimal = Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}.{3} IN ('M2_8062') And {4}=?", NameOf(tPamMzdyVypocetPolozky.PracovnyPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka), NameOf(tPamMzdovaPolozka.Kod), NameOf(tPamMzdyVypocetPolozky.Mesiac)), PracPomer.Oid, Mesiac))

            Return value

        End Get

    End Property


    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "BPD_PvNzamestnavatel", "PvN BPD zamestnávateľ")>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property BPD_PvNzamestnavatel As Decimal

        Get

            ' Same query as BPD_IPzamestnavatel with item code M2_8109. Only the literal inside IN
            ' differs, and IN accepts a list such as 'A','B' when several codes should be summed
            ' together.
            Dim value As Decimal = Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}.{3} IN ('M2_8109') And {4}=?", NameOf(tPamMzdyVypocetPolozky.PracovnyPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka), NameOf(tPamMzdovaPolozka.Kod), NameOf(tPamMzdyVypocetPolozky.Mesiac)), PracPomer.Oid, Mesiac))

            Return value

        End Get

    End Property


    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "BPD_UPzamestnavatel", "ÚP BPD zamestnávateľ")>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property BPD_UPzamestnavatel As Decimal

        Get

            ' Same query pattern, summing item code M2_81065 for this employment and month.
            Dim value As Decimal = Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}.{3} IN ('M2_81065') And {4}=?", NameOf(tPamMzdyVypocetPolozky.PracovnyPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka), NameOf(tPamMzdovaPolozka.Kod), NameOf(tPamMzdyVypocetPolozky.Mesiac)), PracPomer.Oid, Mesiac))

            Return value

        End Get

    End Property


    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "BPD_GPzamestnavatel", "GP BPD zamestnávateľ")>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property BPD_GPzamestnavatel As Decimal

        Get

            ' Same query pattern, summing item code M2_81063 for this employment and month.
            Dim value As Decimal = Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}.{3} IN ('M2_81063') And {4}=?", NameOf(tPamMzdyVypocetPolozky.PracovnyPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka), NameOf(tPamMzdovaPolozka.Kod), NameOf(tPamMzdyVypocetPolozky.Mesiac)), PracPomer.Oid, Mesiac))

            Return value

        End Get

    End Property


    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "BPD_RFSzamestnavatel", "Rfs BPD zamestnávateľ")>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property BPD_RFSzamestnavatel As Decimal

        Get

            ' Same query pattern, summing item code M2_81064 for this employment and month.
            Dim value As Decimal = Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}.{3} IN ('M2_81064') And {4}=?", NameOf(tPamMzdyVypocetPolozky.PracovnyPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka), NameOf(tPamMzdovaPolozka.Kod), NameOf(tPamMzdyVypocetPolozky.Mesiac)), PracPomer.Oid, Mesiac))

            Return value

        End Get

    End Property


    ''' <summary>
    ''' Free join: [&lt;tPamMzdyVypocetPolozky&gt;] scans all item rows, and ^ refers to this
    ''' record. A row matches when its PracovnyPomer, Mesiac and Rok equal this record's PracPomer,
    ''' Mesiac and Rok and its item code is M2_907.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_907'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "RZZPzamestnavatel", "RZZP zamestnávateľ")>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property RZZPzamestnavatel As Decimal
        Get
            ' Returns 0 without evaluating the alias when the unit of work has no
            ' AplikaciaDataEcoSun. Every join-based alias in this file has this same guard.
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
            ' EvaluateAlias receives the property name as a string, so the string must match the
            ' name of the property carrying the PersistentAlias.
            Return EvaluateAlias("RZZPzamestnavatel")
        End Get
    End Property

    ''' <summary>
    ''' The alias is simply the name of another property of this class, so this returns that
    ''' property's value read through the criteria evaluator.
    ''' </summary>
    <PersistentAlias("M2_909")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VratPoistPoKontrole", "Vrát.poist.po kontrole")>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property VratPoistPoKontrole As Decimal
        Get
            Return EvaluateAlias("VratPoistPoKontrole")
        End Get
    End Property

    ''' <summary>
    ''' Same pass-through pattern, returning the DDSVratZTel property of this record.
    ''' </summary>
    <PersistentAlias("DDSVratZTel")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VratDDSzamestnavatel", "Vrátený prísp. DDS zamestnavateľ")>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property VratDDSzamestnavatel As Decimal
        Get
            Return EvaluateAlias("VratDDSzamestnavatel")
        End Get
    End Property

    ''' <summary>
    ''' Same pass-through pattern, returning the M2_903 property of this record.
    ''' </summary>
    <PersistentAlias("M2_903")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "RZZPzamestnanec", "RZZP zamestnanec")>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property RZZPzamestnanec As Decimal
        Get
            Return EvaluateAlias("RZZPzamestnanec")
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriemerNaPasku", "Priemer na pásku")>
    <ShowInGrid(InGrid.Ano)>
    Public ReadOnly Property PriemerNaPasku As Decimal
        Get
            ' Sums Ciastka over this employment's items for Mesiac whose item definition has
            ' ZaradDoPriemerNaPasku set. The third parameter, True, binds to that flag.
            Dim _zaradDoPriemeru As Decimal = Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))),
                CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}.{4}=?", NameOf(tPamMzdyVypocetPolozky.PracovnyPomer), NameOf(tPamPracovnyPomer.Oid),
                NameOf(tPamMzdyVypocetPolozky.Mesiac), NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka), NameOf(tPamMzdovaPolozka.ZaradDoPriemerNaPasku)), PracPomer.Oid, Mesiac, True))
            ' The divisor counts worked hours and overtime hours together.
            Dim _odprac = OdpracovaneHodiny + HodinyNadcas
            ' Both checks keep the division defined and positive. A month with no worked hours or
            ' no qualifying items shows 0 instead of failing.
            If _zaradDoPriemeru > 0 AndAlso _odprac > 0 Then
                ' Example: 1250 over 160 worked plus 8 overtime hours gives 1250 / 168 =
                ' 7.440476…, which rounds to 7.440. A midpoint such as 7.4405 rounds up to 7.441.
                Return Math.Round(_zaradDoPriemeru / _odprac, 3, MidpointRounding.AwayFromZero)
            Else
                Return 0
            End If
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PercentoOdvodovZPztel", "Percento odvodov ZP zamestnavatel")>
    <ShowInGrid(InGrid.Ano Or InGrid.Volitelny Or InGrid.Skryty)>
    Public ReadOnly Property PercentoOdvodovZPztel As Decimal 'Zdravotné poistenie zamestnávateľ percento
        Get
            ' If PracPomer or Parametre is Nothing, the ?. chain yields Nothing, Not keeps it
            ' Nothing, and the If treats it as False. The percentage then stays 0.
            Dim _percOdv As Decimal = 0
            'Ak má 0 odvody, tak % odvodov nepocitame. Najskor zmenit param.PodlaZahrLegislativy
            If ZdravotnePoistenieZamestnavatel <> 0 AndAlso Not PracPomer?.Parametre?.PodlaZahrLegislativy Then
                ' The first argument is True in the employer properties and the second is True in
                ' the health-insurance ones, so (True, True) requests employer health insurance.
                _percOdv = PercentoOdvodov(True, True)
            End If
            Return _percOdv
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PercentoOdvodovZPznec", "Percento odvodov ZP zamestnanec")>
    <ShowInGrid(InGrid.Ano Or InGrid.Volitelny Or InGrid.Skryty)>
    Public ReadOnly Property PercentoOdvodovZPznec As Decimal 'Zdravotné poistenie zamestnanec percento
        Get
            ' The condition checks the same employer health-insurance amount that
            ' PercentoOdvodovZPztel checks.
            Dim _percOdv As Decimal = 0
            'Ak má 0 odvody, tak % odvodov nepocitame. Najskor zmenit param.PodlaZahrLegislativy
            If ZdravotnePoistenieZamestnavatel <> 0 AndAlso Not PracPomer?.Parametre?.PodlaZahrLegislativy Then
                ' (False, True) is the employee, health-insurance combination.
                _percOdv = PercentoOdvodov(False, True)
            End If
            Return _percOdv
        End Get
    End Property


    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PercentoOdvodovSPztel", "Percento odvodov SP zamestnavatel")>
    <ShowInGrid(InGrid.Ano Or InGrid.Volitelny Or InGrid.Skryty)>
    Public ReadOnly Property PercentoOdvodovSPztel As Decimal
        Get
            ' The condition checks SocialnePoistneSpoluZtel, the employer social-insurance total.
            Dim _percOdv As Decimal = 0
            'Ak má 0 odvody, tak % odvodov nepocitame. Najskor zmenit param.PodlaZahrLegislativy
            If SocialnePoistneSpoluZtel <> 0 AndAlso Not PracPomer?.Parametre?.PodlaZahrLegislativy Then
                ' (True, False) is the employer, social-insurance combination.
                _percOdv = PercentoOdvodov(True, False)
            End If
            Return _percOdv
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PercentoOdvodovSPznec", "Percento odvodov SP zamestnanec")>
    <ShowInGrid(InGrid.Ano Or InGrid.Volitelny Or InGrid.Skryty)>
    Public ReadOnly Property PercentoOdvodovSPznec As Decimal
        Get
            ' Also conditioned on SocialnePoistneSpoluZtel. Here Parametre is reached with plain
            ' member access instead of ?.
            Dim _percOdv As Decimal = 0
            'Ak má 0 odvody, tak % odvodov nepocitame. Najskor zmenit param.PodlaZahrLegislativy
            If SocialnePoistneSpoluZtel <> 0 AndAlso Not PracPomer.Parametre.PodlaZahrLegislativy Then
                ' (False, False) is the employee, social-insurance combination.
                _percOdv = PercentoOdvodov(False, False)
            End If
            Return _percOdv
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PercentoOdvodovZtel", "Percento odvodov zamestnavateľ")>
    <ShowInGrid(InGrid.Ano Or InGrid.Volitelny Or InGrid.Skryty)>
    Public ReadOnly Property PercentoOdvodovZtel As Decimal 'Súčet
        Get
            ' Or evaluates both totals, and the percentage is computed when either one is
            ' non-zero. In that case both PercentoOdvodov calls are made and added, whichever
            ' total was non-zero.
            Dim _percOdv As Decimal = 0
            'Ak má 0 odvody, tak % odvodov nepocitame. Najskor zmenit param.PodlaZahrLegislativy
            If (SocialnePoistneSpoluZtel <> 0 Or ZdravotnePoistenieZamestnavatel <> 0) AndAlso Not PracPomer?.Parametre?.PodlaZahrLegislativy Then
                _percOdv = PercentoOdvodov(True, True) + PercentoOdvodov(True, False)
            End If
            Return _percOdv
        End Get
    End Property

    ''' <summary>
    ''' Uvedieme prečerpanú dovolenku nad rámec vypočítaného nároku
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PrecerpanaDovolenka", "Prečerpaná dovolenka")>
    Public Property PrecerpanaDovolenka As Decimal
    ''' <summary>
    ''' Dovolenka prečerpanána zo sumy  tPamMzdyVypocet.PrecerpNarokNaUroven, ktorá je zrážaná - nie je do budúcna vysporiadaná
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PrecerpanaDovZrazene", "Prečerpaná dovolenka zrazená")>
    Public Property PrecerpanaDovZrazene As Decimal

    ''' <summary>
    ''' The concatenation builds one expression that adds 20 properties of this class. Each piece
    ''' after the first must start with +, or two names would run together into one invalid
    ''' identifier.
    ''' </summary>
    <PersistentAlias("M2_629" & "+M2_639" & "+M578_129" & "+M246_129" & "+M056_129" & "+M528_129" & "+M208_129" & "+M752_129" & "+M442_129" & "+M616_129" & "+M791_129" & "+M2_649" & "+M2_659" & "+M2_669" & "+M3_129" & "+M3_149" & "+M3_130" & "+M3_150" & "+M3_159" & "+M2_630")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "MzdaZahranicie", "Mzda za prácu v zahraničí")>
    <ShowInGrid(InGrid.Ano)>
    Public ReadOnly Property MzdaZahranicie As Decimal
        Get
            Return EvaluateAlias("MzdaZahranicie")
        End Get
    End Property

    ''' <summary>
    ''' Adds TvorbaSF to CenaPrace.
    ''' </summary>
    <ShowInGrid(InGrid.Ano Or InGrid.Volitelny)>
    <PersistentAlias("CenaPrace+TvorbaSF")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "CenaPracePlusSocFond", "Cena práce + soc. fond")>
    Public ReadOnly Property CenaPracePlusSocFond As Decimal
        Get
            Return EvaluateAlias("CenaPracePlusSocFond")
        End Get
    End Property

    ''' <summary>
    ''' The same six items (M3_308, M3_318, M4_308, M4_318, M5_308, M5_318) are added here, in
    ''' HrubaPlusStravne and in CistyPrijemPlusStravne. A change to that set must be made in all
    ''' three aliases.
    ''' </summary>
    <ShowInGrid(InGrid.Ano Or InGrid.Volitelny)>
    <PersistentAlias("CenaPrace+M3_308+M3_318+M4_308+M4_318+M5_308+M5_318")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "CenaPracePlusStravne", "Cena práce + stravné")>
    Public ReadOnly Property CenaPracePlusStravne As Decimal
        Get
            Return EvaluateAlias("CenaPracePlusStravne")
        End Get
    End Property

    ''' <summary>
    ''' Same six items as CenaPracePlusStravne, added to HrubaMzda instead.
    ''' </summary>
    <ShowInGrid(InGrid.Ano Or InGrid.Volitelny)>
    <PersistentAlias("HrubaMzda+M3_308+M3_318+M4_308+M4_318+M5_308+M5_318")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HrubaPlusStravne", "Hrubá mzda + stravné")>
    Public ReadOnly Property HrubaPlusStravne As Decimal
        Get
            Return EvaluateAlias("HrubaPlusStravne")
        End Get
    End Property

    ''' <summary>
    ''' Adds the amount paid to an account and the amount paid out, both taken from this record's
    ''' own properties.
    ''' </summary>
    <ShowInGrid(InGrid.Ano Or InGrid.Volitelny)>
    <PersistentAlias("NaUcet+NaVyplatu")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Vyplata", "Výplata mzdy")>
    Public ReadOnly Property Vyplata As Decimal
        Get
            Return EvaluateAlias("Vyplata")
        End Get
    End Property

    ''' <summary>
    ''' Same six items as CenaPracePlusStravne, added to CistyPrijem.
    ''' </summary>
    <ShowInGrid(InGrid.Ano Or InGrid.Volitelny)>
    <PersistentAlias("CistyPrijem+M3_308+M3_318+M4_308+M4_318+M5_308+M5_318")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "CistyPrijemPlusStravne", "Čistý príjem + stravné")>
    Public ReadOnly Property CistyPrijemPlusStravne As Decimal
        Get
            Return EvaluateAlias("CistyPrijemPlusStravne")
        End Get
    End Property

    ''' <summary>
    ''' Sums ZrazkaZaPracPomer over deduction rows whose PamMzdyVypocet equals this record's Oid and
    ''' whose registered deduction has TypZrazky 0. NepovinneZrazky uses 1, so rows of any other
    ''' type fall in neither total.
    ''' </summary>
    <PersistentAlias("[<tPamZrazkyVypocet>][^.Oid = PamMzdyVypocet and EvidovanaZrazka.TypZrazky = 0].Sum(ZrazkaZaPracPomer)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PovinneZrazky", "Povinné zrážky")>
    <GroupField("Zrážky zo mzdy")>
    Public ReadOnly Property PovinneZrazky As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
            Return EvaluateAlias("PovinneZrazky")
        End Get
    End Property

    ''' <summary>
    ''' Same deduction join as PovinneZrazky, restricted to TypZrazky 1.
    ''' </summary>
    <PersistentAlias("[<tPamZrazkyVypocet>][^.Oid = PamMzdyVypocet and EvidovanaZrazka.TypZrazky = 1].Sum(ZrazkaZaPracPomer)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NepovinneZrazky", "Nepovinné zrážky")>
    <GroupField("Zrážky zo mzdy")>
    Public ReadOnly Property NepovinneZrazky As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
            Return EvaluateAlias("NepovinneZrazky")
        End Get
    End Property

    ''' <summary>
    ''' Persisted through the _hSUvazku backing field.
    ''' </summary>
    Public Property HSUvazku As tHS
        Get
            Return _hSUvazku
        End Get
        Set(value As tHS)
            ' SetPropertyValue stores the value and raises the XPO change notification. Assigning
            ' the field directly would skip that notification.
            SetPropertyValue(NameOf(HSUvazku), _hSUvazku, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds other tPamMzdyVypocet records in a List.
    ''' </summary>
    <Size(100)>
    Public Property RozdelenieNaUvazkyHS As List(Of tPamMzdyVypocet)
        Get
            Return _rozdelenieNaUvazkyHS
        End Get
        Set(value As List(Of tPamMzdyVypocet))
            ' Only replacing the whole list goes through SetPropertyValue. Adding or removing
            ' items inside the list raises no notification.
            SetPropertyValue(NameOf(RozdelenieNaUvazkyHS), _rozdelenieNaUvazkyHS, value)

        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdpracHodiny2", "Odpracované hodiny")>
    Public Property OdpracHodiny2 As Decimal
        Get
            Return _odpracHodiny2
        End Get
        Set(value As Decimal)
            ' Stored through SetPropertyValue like the other writable properties here.
            SetPropertyValue(NameOf(OdpracHodiny2), _odpracHodiny2, value)

        End Set
    End Property


    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdpracDni2", "Odpracov. dni")>
    Public Property OdpracDni2 As Decimal
        Get
            Return _odpracDni2
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(OdpracDni2), _odpracDni2, value)

        End Set
    End Property

    Public Property HodNahrPrijmuPracovne As Decimal
        Get
            Return _hodNahrPrijmuPracovne
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(HodNahrPrijmuPracovne), _hodNahrPrijmuPracovne, value)

        End Set
    End Property

    ''' <summary>
    ''' Overrides the base LogString with an empty string for every record.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' Same free-join pattern as RZZPzamestnavatel, keyed on item code M129. The properties below
    ''' differ only in the code literal, and each keeps its property name, alias name and code in
    ''' step.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M129'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M129", "M129 Zákl.mzda")>
    <GroupField("Položky Základná mzda")>
    Public ReadOnly Property M129 As Decimal
        Get
            ' Same AplikaciaDataEcoSun guard: 0 is returned before the join is evaluated.
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
            Return EvaluateAlias("M129")
        End Get
    End Property


    ''' <summary>
    ''' Sums item code M829 for this employment, month and year.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M829'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M829", "M829 Príjem zdanený v zahraničí")>
    <GroupField("Položky Základná mzda")>
    Public ReadOnly Property M829 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
            Return EvaluateAlias("M829")
        End Get
    End Property

    ''' <summary>
    ''' Sums item code M329 for this employment, month and year.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M329'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M329", "M329 Jednicová mzda-úkol")>
    <GroupField("Položky Základná mzda")>
    Public ReadOnly Property M329 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
            Return EvaluateAlias("M329")
        End Get
    End Property

    ''' <summary>
    ''' Sums item code M429 for this employment, month and year.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M429'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M429", "M429 Jednicová mzda-réžia")>
    <GroupField("Položky Základná mzda")>
    Public ReadOnly Property M429 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
            Return EvaluateAlias("M429")
        End Get
    End Property

    ''' <summary>
    ''' Sums item code M171 and, unlike the items above, is also shown in the grid.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M171'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M171", "M171 Nevyčer.dovolenka")>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Položky Náhrada mzdy")>
    Public ReadOnly Property M171 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
            Return EvaluateAlias("M171")
        End Get
    End Property


    ''' <summary>
    ''' Sums item code M1_136 for this employment, month and year.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1_136'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1_136", "M1_136 Náhr. príjmu")>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Položky Náhrada príjmu")>
    Public ReadOnly Property M1_136 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
            Return EvaluateAlias("M1_136")
        End Get
    End Property

    ''' <summary>
    ''' Sums item code M1_529 for this employment, month and year, using the same guard and
    ''' alias-name rule as the others.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1_529'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1_529", "M1_529 Odmena z funkčného platu")>
    <ShowInGrid(InGrid.Ano)>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property M1_529 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
            Return EvaluateAlias("M1_529")
        End Get
    End Property

End Class
