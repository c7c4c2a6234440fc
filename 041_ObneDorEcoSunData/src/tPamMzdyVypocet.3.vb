' Defines part of a persistent XPO business object built on XpoEcoSun that holds stored decimal
' amounts and hours and exposes read-only values derived from them. Stored properties keep their
' data in backing fields declared elsewhere in the partial class and write through
' SetPropertyValue. Most derived properties declare a PersistentAlias expression and return
' EvaluateAlias of it, so the same formula works in memory and in criteria, sorting or grids. Many
' aliases simply sum members named by item codes (such as M129) that are defined elsewhere in the
' class. One property, HodinovaMzdaZoZM, queries the session directly for item rows instead of
' relying on an alias.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun

    ''' <summary>
    ''' ShowInGrid, the DXDisplayName resource key and default caption, and GroupField only control
    ''' how the value is listed and captioned; the stored value comes from the backing field read by
    ''' the getter.
    ''' </summary>
    <ShowInGrid()>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VZSocPoistZtelPotravin", "VZ do SP potr.")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VZSocPoistZtelPotravin As Decimal
        Get
            Return _vZSocPoistZtelPotravin
        End Get
        Set(value As Decimal)
            ' SetPropertyValue assigns the field only when the value changes, raises the change
            ' notification and marks the object modified so the unit of work saves it. The name
            ' string must match the property name exactly, or notifications and dependent aliases
            ' refer to the wrong member.
            SetPropertyValue("VZSocPoistZtelPotravin", _vZSocPoistZtelPotravin, value)
        End Set
    End Property

    <ShowInGrid()>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NpOdvodZamestnavatelPot", "NP zamestnávateľ potr.")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property NpOdvodZamestnavatelPot As Decimal
        Get
            Return _NpOdvodZamestnavatelPot
        End Get
        Set(value As Decimal)
            ' Same stored pattern as the other employer amounts in this group; the six "Pot"
            ' amounts are summed in PoistneZtelIbaPotr below.
            SetPropertyValue("NpOdvodZamestnavatelPot", _NpOdvodZamestnavatelPot, value)
        End Set
    End Property

    <ShowInGrid()>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SpOdvodZamestnavatelPot", "SP zamestnávateľ potr.")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property SpOdvodZamestnavatelPot As Decimal
        Get
            Return _SpOdvodZamestnavatelPot
        End Get
        Set(value As Decimal)
            SetPropertyValue("SpOdvodZamestnavatelPot", _SpOdvodZamestnavatelPot, value)
        End Set
    End Property

    <ShowInGrid()>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "IpOdvodZamestnavatelPot", "IP zamestnávateľ potr.")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property IpOdvodZamestnavatelPot As Decimal
        Get
            Return _IpOdvodZamestnavatelPot
        End Get
        Set(value As Decimal)
            SetPropertyValue("IpOdvodZamestnavatelPot", _IpOdvodZamestnavatelPot, value)
        End Set
    End Property

    <ShowInGrid()>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PvnOdvodZamestnavatelPot", "PvN zamestnávateľ potr.")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property PvnOdvodZamestnavatelPot As Decimal
        Get
            Return _PvnOdvodZamestnavatelPot
        End Get
        Set(value As Decimal)
            SetPropertyValue("PvnOdvodZamestnavatelPot", _PvnOdvodZamestnavatelPot, value)
        End Set
    End Property

    <ShowInGrid()>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PfpOdvodZamestnavatelPot", "PFP zamestnávateľ potr.")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property PfpOdvodZamestnavatelPot As Decimal
        Get
            Return _pfpOdvodZamestnavatelPot
        End Get
        Set(value As Decimal)
            ' In the two totals further down, this member is wrapped in IsNull(…,0), so a null
            ' stored value counts as zero there instead of making the whole sum null.
            SetPropertyValue("PfpOdvodZamestnavatelPot", _pfpOdvodZamestnavatelPot, value)
        End Set
    End Property

    <ShowInGrid()>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "RfsOdvodZamestnavatelPot", "RFS zamestnávateľ potr.")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property RfsOdvodZamestnavatelPot As Decimal
        Get
            Return _RfsOdvodZamestnavatelPot
        End Get
        Set(value As Decimal)
            SetPropertyValue("RfsOdvodZamestnavatelPot", _RfsOdvodZamestnavatelPot, value)
        End Set
    End Property

    ''' <summary>
    ''' Sum of the six employer "Pot" amounts: NP, SP, IP, PvN, PFP and RFS. For example, 10 + 20 +
    ''' 5 + 0 + 1 + 2 gives 38. Being an alias, it can also be filtered or sorted on the data store
    ''' side.
    ''' </summary>
    <PersistentAlias("NpOdvodZamestnavatelPot+SpOdvodZamestnavatelPot+IpOdvodZamestnavatelPot+PvnOdvodZamestnavatelPot+PfpOdvodZamestnavatelPot+RfsOdvodZamestnavatelPot")>
    <ShowInGrid()>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PoistneZtelIbaPotr", "Poistné iba potr.")>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property PoistneZtelIbaPotr As Decimal
        Get
            ' EvaluateAlias returns an Object that is converted implicitly to Decimal; a Nothing
            ' result becomes 0.
            Return EvaluateAlias("PoistneZtelIbaPotr")
        End Get
    End Property

    <PersistentAlias("ZdravotnePoistenieZamestnavatel+
                    NpOdvodZamestnavatelPot+
                    SpOdvodZamestnavatelPot+
                    IpOdvodZamestnavatelPot+
                    PvnOdvodZamestnavatelPot+
                    GpOdvodZamestnavatel+
                    UpOdvodZamestnavatel+
                    RfsOdvodZamestnavatelPot+
                    IsNull(PfpOdvodZamestnavatelPot,0)")>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PoistneZamtelPotravin", "Poistné spolu potravinová")>
    <ShowInGrid()>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property PoistneZamtelPotravin As Decimal
        Get
            ' Adds ZdravotnePoistenieZamestnavatel to the social items. For GP and UP it uses the
            ' general GpOdvodZamestnavatel and UpOdvodZamestnavatel members, not "Pot" variants.
            ' The result is always SocPoistneZamtelPotravin plus ZdravotnePoistenieZamestnavatel.
            Return EvaluateAlias("PoistneZamtelPotravin")
        End Get
    End Property

    <PersistentAlias("NpOdvodZamestnavatelPot+
                    SpOdvodZamestnavatelPot+
                    IpOdvodZamestnavatelPot+
                    PvnOdvodZamestnavatelPot+
                    GpOdvodZamestnavatel+
                    UpOdvodZamestnavatel+
                    RfsOdvodZamestnavatelPot+
                    IsNull(PfpOdvodZamestnavatelPot,0)")>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SocPoistneZamtelPotravin", "Sociálne poistné potravinová")>
    <ShowInGrid(InGrid.Allways)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property SocPoistneZamtelPotravin As Decimal
        Get
            ' Same sum as PoistneZamtelPotravin without the health term, shown with InGrid.Allways
            ' instead of the default grid setting. Example: with health 30 and the other items
            ' totalling 70, this returns 70 and PoistneZamtelPotravin returns 100.
            Return EvaluateAlias("SocPoistneZamtelPotravin")
        End Get
    End Property

    ''' <summary>
    ''' Builds a text period key from the year followed by the month left-padded to two digits.
    ''' Month 3 becomes "03" and month 11 stays "11", so keys with years of equal length sort
    ''' chronologically as plain strings.
    ''' </summary>
    <PersistentAlias("ToStr(Rok) + PadLeft(ToStr(Mesiac),2,'0')")>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "UctovneObdobie", "Účtovné obdobie")>
    <ShowInGrid()>
    Public ReadOnly Property UctovneObdobie As String
        Get
            ' ToString is called directly on the evaluated object, so the alias must not yield
            ' Nothing, which means Rok and Mesiac must be usable by ToStr.
            Return EvaluateAlias("UctovneObdobie").ToString
        End Get
    End Property

    ''' <summary>
    ''' Free join: it selects tNastaveniaPamGlobal objects whose Mesiac and Rok equal this object's
    ''' own Mesiac and Rok (^ refers to the outer object). Single() yields one object, so exactly
    ''' one settings row per period is expected.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "GlobalPam", "Nastavenia PAM")>
    <PersistentAlias("[<tNastaveniaPamGlobal>][^.Mesiac = Mesiac And ^.Rok = Rok].Single()")>
    <ShowInGrid()>
    Public ReadOnly Property GlobalPam As tNastaveniaPamGlobal
        Get
            ' Without AplikaciaDataEcoSun on the unit of work, the getter returns Nothing without
            ' running the join.
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("GlobalPam")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OslobodeneZP13Plat", "Oslobodené ZP 13plat")>
    <ShowInGrid()>
    Public Property OslobodeneZP13Plat As Decimal
        Get
            Return _oslobodeneZP13Plat
        End Get
        Set(value As Decimal)
            ' Stored amount; it drives Odvod13Plat below, where any non-zero value switches that
            ' result on.
            SetPropertyValue("OslobodeneZP13Plat", _oslobodeneZP13Plat, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Odvod13Plat", "Odvod SP 13 plat")>
    <PersistentAlias("iif(OslobodeneZP13Plat <> 0, 47, 0)")>
    Public ReadOnly Property Odvod13Plat As Decimal
        Get
            ' The VB getter repeats the alias logic instead of calling EvaluateAlias, so the two
            ' must be kept identical. Any non-zero amount, negative included, gives 47: both 500
            ' and -10 return 47, and only exactly 0 returns 0.
            If OslobodeneZP13Plat <> 0 Then Return 47
            Return 0
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OslobodeneZP14Plat", "Oslobodené ZP 14plat")>
    <ShowInGrid()>
    Public Property OslobodeneZP14Plat As Decimal
        Get
            Return _oslobodeneZP14Plat
        End Get
        Set(value As Decimal)
            ' Stored like OslobodeneZP13Plat, but no derived amount for it appears alongside.
            SetPropertyValue("OslobodeneZP14Plat", _oslobodeneZP14Plat, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PocetHodinDovolenka", "Počet hodín dovolenky")>
    <ShowInGrid()>
    Public Property PocetHodinDovolenka As Decimal
        Get
            Return _pocetHodinDovolenka
        End Get
        Set(value As Decimal)
            ' Hours of leave; converted to days by DniDovCerpAktMesiac.
            SetPropertyValue("PocetHodinDovolenka", _pocetHodinDovolenka, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriemerPrekazky80perc", "Priemer na náhradu prekážky")>
    <ShowInGrid()>
    Public Property PriemerPrekazky80perc As Decimal
        Get
            Return _priemerPrekazky80perc
        End Get
        Set(value As Decimal)
            ' Stored average used elsewhere; this part of the class only stores and displays it.
            SetPropertyValue("PriemerPrekazky80perc", _priemerPrekazky80perc, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DniDovCerpAktMesiac", "Čerpanie dovolenky v dňoch akt. mes.")>
    <PersistentAlias("iif(PlanovanyDennyFond = 0, PocetHodinDovolenka / 8 , PocetHodinDovolenka / PlanovanyDennyFond)")>
    <ShowInGrid()>
    Public ReadOnly Property DniDovCerpAktMesiac As Decimal
        Get
            ' Divides leave hours by the planned daily fund and falls back to 8 when the fund is
            ' 0, which avoids division by zero. Examples: 24 hours with a fund of 7.5 give 3.2
            ' days, and 24 hours with a fund of 0 give 3.
            Return EvaluateAlias("DniDovCerpAktMesiac")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodinovaMzdaZoZM", "Hodinová mzda zo ZM")>
    <ShowInGrid(InGrid.Allways)>
    Public ReadOnly Property HodinovaMzdaZoZM As Decimal
        Get
            ' Only objects whose employment parameters are Jednicovo_odmeňovaný get a rate; every
            ' other type returns 0 before any query runs. PracPomer and its Parametre must
            ' therefore be set.
            If PracPomer.Parametre.DruhPracovnehoPomeru <> enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný Then Return 0
            ' Sums Ciastka over tPamMzdyVypocetPolozky rows for the same employment (matched by
            ' Oid) with item code M129. The month filter uses the application's ROT.Obdobie, not
            ' this object's Mesiac. The three ? placeholders are filled in order. An empty match
            ' yields Nothing, which CDec turns into 0.
            Dim zakladnaMzda = CDec(CType(Uow, Session).Evaluate(GetType(tPamMzdyVypocetPolozky),
                                                 CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"),
                                                 CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(XPObjectBase.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tPamMzdyPolozka.Kod)}=?", CType(PracPomer, XPObjectBase).Oid, CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, "M129")))
            ' Both worked hours and the summed amount must be positive before dividing. The
            ' divisor also adds overtime hours, and the quotient is rounded to four places away
            ' from zero. Example: 1500 / (160 + 8) = 8.928571… gives 8.9286.
            If zakladnaMzda > 0 AndAlso OdpracovaneHodiny > 0 Then
                Return Math.Round(zakladnaMzda / (OdpracovaneHodiny + HodinyNadcas), 4, MidpointRounding.AwayFromZero)
            Else
                ' Covers no matching items, a non-positive sum and zero worked hours alike.
                Return 0
            End If
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatokNadcas25", "Príplatok nadčas 25%")>
    <ShowInGrid()>
    <PersistentAlias("M148")>
    Public ReadOnly Property PriplatokNadcas25 As Decimal
        Get
            ' Exposes the member named by item code M148 under a readable name; the alias string
            ' must match that member's name exactly, or evaluation fails.
            Return EvaluateAlias("PriplatokNadcas25")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatokNadcas100", "Príplatok nadčas 0-100%")>
    <ShowInGrid()>
    <PersistentAlias("M149")>
    Public ReadOnly Property PriplatokNadcas100 As Decimal
        Get
            Return EvaluateAlias("PriplatokNadcas100")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatokNadcas", "Príplatok nadčas")>
    <ShowInGrid()>
    <PersistentAlias("M148+M149+M2148")>
    Public ReadOnly Property PriplatokNadcas As Decimal
        Get
            ' Sum of three item members. Changing which codes contribute changes every grid,
            ' filter and report built on this alias.
            Return EvaluateAlias("PriplatokNadcas")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "MzdaNadcas", "Mzda za nadčas")>
    <ShowInGrid()>
    <PersistentAlias("M2_149")>
    Public ReadOnly Property MzdaNadcas As Decimal
        Get
            ' Maps the M2_149 member, distinct from M149, which is used for PriplatokNadcas100 and
            ' inside PriplatokNadcas.
            Return EvaluateAlias("MzdaNadcas")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZakladnaMzda", "Základná mzda")>
    <ShowInGrid()>
    <PersistentAlias("M129")>
    Public ReadOnly Property ZakladnaMzda As Decimal
        Get
            ' The in-memory M129 member; HodinovaMzdaZoZM reads M129 from item rows by session
            ' query instead.
            Return EvaluateAlias("ZakladnaMzda")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatokNocna", "Príplatok nočná")>
    <ShowInGrid()>
    <PersistentAlias("M151+M3_151")>
    Public ReadOnly Property PriplatokNocna As Decimal
        Get
            ' Sum of the M151 and M3_151 members.
            Return EvaluateAlias("PriplatokNocna")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatokSmennost", "Príplatok smennosť")>
    <ShowInGrid()>
    <PersistentAlias("M152")>
    Public ReadOnly Property PriplatokSmennost As Decimal
        Get
            ' Direct mapping of M152.
            Return EvaluateAlias("PriplatokSmennost")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatokSviatok", "Príplatok sviatok")>
    <ShowInGrid()>
    <PersistentAlias("M037")>
    Public ReadOnly Property PriplatokSviatok As Decimal
        Get
            ' Direct mapping of M037.
            Return EvaluateAlias("PriplatokSviatok")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NahradaSviatok", "Náhrada sviatok")>
    <ShowInGrid()>
    <PersistentAlias("M150")>
    Public ReadOnly Property NahradaSviatok As Decimal
        Get
            ' Direct mapping of M150.
            Return EvaluateAlias("NahradaSviatok")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NahradaDovolenka", "Náhrada dovolenka")>
    <ShowInGrid()>
    <PersistentAlias("M142")>
    Public ReadOnly Property NahradaDovolenka As Decimal
        Get
            ' Direct mapping of M142.
            Return EvaluateAlias("NahradaDovolenka")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatokSobota", "Príplatok sobota")>
    <ShowInGrid()>
    <PersistentAlias("M147+M2_147")>
    Public ReadOnly Property PriplatokSobota As Decimal
        Get
            ' Amount for Saturday work, summed from two members. Its hour counterpart is
            ' PocHodSobota.
            Return EvaluateAlias("PriplatokSobota")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PocHodSobota", "Poč. hodín sobota")>
    <ShowInGrid()>
    <PersistentAlias("M916+M2_916")>
    Public ReadOnly Property PocHodSobota As Decimal
        Get
            ' Hour counterpart of PriplatokSobota, summed from the M916 and M2_916 members.
            Return EvaluateAlias("PocHodSobota")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatokNedela", "Príplatok nedeľa")>
    <ShowInGrid()>
    <PersistentAlias("M1471+M2_1471")>
    Public ReadOnly Property PriplatokNedela As Decimal
        Get
            ' Amount for Sunday work from two members. Its hour counterpart is PocHodNedela.
            Return EvaluateAlias("PriplatokNedela")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PocHodNedela", "Poč. hodín nedeľa")>
    <ShowInGrid()>
    <PersistentAlias("M9162+M2_9162")>
    Public ReadOnly Property PocHodNedela As Decimal
        Get
            ' Hour counterpart of PriplatokNedela, summed from the M9162 and M2_9162 members.
            Return EvaluateAlias("PocHodNedela")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodinyStazeneProstredie", "Hodiny sťažené prostredie")>
    <ShowInGrid()>
    <PersistentAlias("M922")>
    Public ReadOnly Property HodinyStazeneProstredie As Decimal
        Get
            ' Hours only; the related amount is PriplatokStazene.
            Return EvaluateAlias("HodinyStazeneProstredie")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatokStazene", "Príplatok sťažené prostredie")>
    <ShowInGrid()>
    <PersistentAlias("M153+M3153+M1_191")>
    Public ReadOnly Property PriplatokStazene As Decimal
        Get
            ' Sum of three members, with the names M3153 and M1_191 used exactly as they stand.
            Return EvaluateAlias("PriplatokStazene")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodinyVykonnostnyPripl", "Hodi. príplatok výkonnostný")>
    <ShowInGrid()>
    <PersistentAlias("M2_9044")>
    Public ReadOnly Property HodinyVykonnostnyPripl As Decimal
        Get
            ' Hours figure paired with the amount in PriplatokVykonnostny.
            Return EvaluateAlias("HodinyVykonnostnyPripl")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatokVykonnostny", "Príplatok výkonnostný")>
    <ShowInGrid()>
    <PersistentAlias("M2_1044")>
    Public ReadOnly Property PriplatokVykonnostny As Decimal
        Get
            ' Direct mapping of M2_1044.
            Return EvaluateAlias("PriplatokVykonnostny")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatokZvaracsky", "Príplatok zváračský")>
    <ShowInGrid()>
    <PersistentAlias("M2_1045")>
    Public ReadOnly Property PriplatokZvaracsky As Decimal
        Get
            ' Direct mapping of M2_1045.
            Return EvaluateAlias("PriplatokZvaracsky")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatokIny", "Príplatok iný")>
    <ShowInGrid()>
    <PersistentAlias("M802")>
    Public ReadOnly Property PriplatokIny As Decimal
        Get
            ' Direct mapping of M802.
            Return EvaluateAlias("PriplatokIny")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NahradaNevycerDov", "Náhrada nevyčer. dovolenka")>
    <ShowInGrid()>
    <PersistentAlias("M171")>
    Public ReadOnly Property NahradaNevycerDov As Decimal
        Get
            ' Direct mapping of M171.
            Return EvaluateAlias("NahradaNevycerDov")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodNahrPracVolnoSNahr", "Hod. ZVP platené")>
    <ShowInGrid(InGrid.Allways)>
    <PersistentAlias("M145")>
    Public ReadOnly Property HodNahrPracVolnoSNahr As Decimal
        Get
            ' Hours figure shown with InGrid.Allways; the paired amount is NahradaPracVolnoSNahr.
            Return EvaluateAlias("HodNahrPracVolnoSNahr")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NahradaPracVolnoSNahr", "Náhrada prac.voľno s náhradou")>
    <ShowInGrid()>
    <PersistentAlias("M146")>
    Public ReadOnly Property NahradaPracVolnoSNahr As Decimal
        Get
            ' Direct mapping of M146.
            Return EvaluateAlias("NahradaPracVolnoSNahr")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodNahrPracVolnoNesled", "Hod. náhrada PV nesledovane")>
    <ShowInGrid()>
    <PersistentAlias("M2_1452")>
    Public ReadOnly Property HodNahrPracVolnoNesled As Decimal
        Get
            ' Hours figure paired with NahradaPracVolnoNesled.
            Return EvaluateAlias("HodNahrPracVolnoNesled")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NahradaPracVolnoNesled", "Náhrada PV nesledovane")>
    <ShowInGrid()>
    <PersistentAlias("M2_1462")>
    Public ReadOnly Property NahradaPracVolnoNesled As Decimal
        Get
            ' Direct mapping of M2_1462.
            Return EvaluateAlias("NahradaPracVolnoNesled")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NahradaPVOdboryZamRada", "Náhrada PV, zam.rada")>
    <ShowInGrid()>
    <PersistentAlias("M2_1466")>
    Public ReadOnly Property NahradaPVOdboryZamRada As Decimal
        Get
            ' Direct mapping of M2_1466.
            Return EvaluateAlias("NahradaPVOdboryZamRada")
        End Get
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodSprevClenaRodiny", "Hod. sprev.čl.rod.")>
    <ShowInGrid(InGrid.Allways)>
    <PersistentAlias("M2_1454")>
    Public ReadOnly Property HodSprevClenaRodiny As Decimal
        Get
            ' Hours figure with InGrid.Allways, mapped to M2_1454.
            Return EvaluateAlias("HodSprevClenaRodiny")
        End Get
    End Property

End Class
