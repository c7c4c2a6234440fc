' Holds part of a persistent payroll-calculation record for one employee, defined on an XPO object
' derived from XpoEcoSun. Most members are stored values whose setters go through
' SetPropertyValue, so the session sees each change. The read-only members work differently. Most
' of them evaluate a PersistentAlias expression over other columns of the same record. One of them
' reads the current application settings. Each property is tied to a caption in the EcoSunDataRes
' resources and to grid behaviour through ShowInGrid. Some are also placed in the "Zdravotné a
' sociálne poistenie" group.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun

#Region "SocPoistenie"
    ''' <summary>
    ''' The setter stores the value through XPO's SetPropertyValue, which raises the change
    ''' notification XPO uses to mark the record modified. The stored setters below follow the same
    ''' pattern, so assigning a backing field directly would bypass that tracking.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VylucDobyTrva", "VylucDobyTrva")>
    <ShowInGrid()>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property VylucDobyTrva As Integer
        Get
            Return Me._vylucDobyTrva
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(VylucDobyTrva), Me._vylucDobyTrva, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as an input or result of the tax calculation; it is not recomputed from other
    ''' properties here.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZakladMesacnejDane", "Základ mesačnej dane")>
    <ShowInGrid()>
    Public Property ZakladMesacnejDane As Decimal
        Get
            Return Me._ZakladMesacnejDane
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(ZakladMesacnejDane), Me._ZakladMesacnejDane, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HrubaMzdaBezPrispevkuUP", "Hrubá mzda bez príspevku UP")>
    <ShowInGrid()>
    Public Property HrubaMzdaBezPrispevkuUP As Decimal
        Get
            Return Me._HrubaMzdaBezPrispevkuUP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(HrubaMzdaBezPrispevkuUP), Me._HrubaMzdaBezPrispevkuUP, value)
        End Set
    End Property

    ''' <summary>
    ''' The A, B and C absence values are kept as three separate stored decimals, each with the same
    ''' InGrid.Skrytý grid setting and the same setter pattern.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NepritomnostKratenieDovolenkyA", "Nepritomnost pre výp.A")>
    <ShowInGrid(InGrid.Skrytý)>
    Public Property NepritomnostKratenieDovolenkyA As Decimal
        Get
            Return Me._NepritomnostKratenieDovolenkyA
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(NepritomnostKratenieDovolenkyA), Me._NepritomnostKratenieDovolenkyA, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NepritomnostKratenieDovolenkyB", "Nepritomnost pre výp.B")>
    <ShowInGrid(InGrid.Skrytý)>
    Public Property NepritomnostKratenieDovolenkyB As Decimal
        Get
            Return Me._NepritomnostKratenieDovolenkyB
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(NepritomnostKratenieDovolenkyB), Me._NepritomnostKratenieDovolenkyB, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NepritomnostKratenieDovolenkyC", "Nepritomnost pre výp.C")>
    <ShowInGrid(InGrid.Skrytý)>
    Public Property NepritomnostKratenieDovolenkyC As Decimal
        Get
            Return Me._NepritomnostKratenieDovolenkyC
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(NepritomnostKratenieDovolenkyC), Me._NepritomnostKratenieDovolenkyC, value)
        End Set
    End Property

    ''' <summary>
    ''' The type is Decimal rather than Integer, so fractional day counts can be stored.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PocetDniNemocenskehoPoistenia", "Poč.dní nem.poistenia")>
    <ShowInGrid(InGrid.Nezobrazený)>
    Public Property PocetDniNemocenskehoPoistenia As Decimal
        Get
            Return Me._PocetDniNemocenskehoPoistenia
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PocetDniNemocenskehoPoistenia), Me._PocetDniNemocenskehoPoistenia, value)
        End Set
    End Property

    <PersistentAlias("NpOdvodZamestnanec+
                    SpOdvodZamestnanec+
                    IsNull(OspOdvodZamestnanec,0)+
                    IpOdvodZamestnanec+
                    PvnOdvodZamestnanec")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SocialnaZamestnanecSpolu", "Sociálne zamestnananec")>
    <ShowInGrid()>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property SocialnaZamestnanecSpolu As Decimal
        Get
            ' The alias adds five employee contribution columns, and only OspOdvodZamestnanec is
            ' wrapped in IsNull. A null in that column therefore counts as 0 instead of turning
            ' the whole criteria sum null. If the sum still comes back as Nothing, CDec yields 0.
            ' The string passed to EvaluateAlias must match the property name exactly, because it
            ' is not tied to it by NameOf.
            Return CDec(Me.EvaluateAlias("SocialnaZamestnanecSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' A stored flag with no logic attached in this class; whatever reads it decides its effect.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NepravidelnyPrijem", "Nepravidelný príjem")>
    <ShowInGrid(InGrid.Skrytý)>
    Public Property NepravidelnyPrijem As Boolean
        Get
            Return Me._NepravidelnyPrijem
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(NepravidelnyPrijem), Me._NepravidelnyPrijem, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored with InGrid.Nezobrazený, like the other members suffixed with 2. No shown code
    ''' derives it from the unsuffixed values.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "KalendarneDniCelkom2", "KalendarneDniCelkom2")>
    <ShowInGrid(InGrid.Nezobrazený)>
    Public Property KalendarneDniCelkom2 As Decimal
        Get
            Return Me._KalendarneDniCelkom2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KalendarneDniCelkom2), Me._KalendarneDniCelkom2, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of KalendarneDniCelkom2; no subtraction between the two happens in this
    ''' class.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VyluceneKalendarneDni2", "VyluceneKalendarneDni2")>
    <ShowInGrid(InGrid.Nezobrazený)>
    Public Property VyluceneKalendarneDni2 As Decimal
        Get
            Return Me._VyluceneKalendarneDni2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VyluceneKalendarneDni2), Me._VyluceneKalendarneDni2, value)
        End Set
    End Property

    ''' <summary>
    ''' Like the other members suffixed with 2, it holds whatever the calculation assigns; no alias
    ''' links it to other columns.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymeriavaciZaklad2", "VymeriavaciZaklad2")>
    <ShowInGrid(InGrid.Nezobrazený)>
    Public Property VymeriavaciZaklad2 As Decimal
        Get
            Return Me._VymeriavaciZaklad2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VymeriavaciZaklad2), Me._VymeriavaciZaklad2, value)
        End Set
    End Property

    ''' <summary>
    ''' AktDVZ_VZ and AktDVZ_Dni are stored as a pair of separate decimals; neither is computed from
    ''' the other here.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "AktDVZ_VZ", "AktDVZ_VZ")>
    <ShowInGrid(InGrid.Nezobrazený)>
    Public Property AktDVZ_VZ As Decimal
        Get
            Return Me._AktDVZ_VZ
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(AktDVZ_VZ), Me._AktDVZ_VZ, value)
        End Set
    End Property

    ''' <summary>
    ''' A decimal day count, so partial days are representable.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "AktDVZ_Dni", "AktDVZ_Dni")>
    <ShowInGrid(InGrid.Nezobrazený)>
    Public Property AktDVZ_Dni As Decimal
        Get
            Return Me._AktDVZ_Dni
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(AktDVZ_Dni), Me._AktDVZ_Dni, value)
        End Set
    End Property

    ''' <summary>
    ''' The dividend contributions are stored separately from the regular ones. None of the four
    ''' appears in the SocialnaZamestnanecSpolu alias, so that total excludes them.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NpOdvodZamestnanecDividendy", "Nemocenské poistenie dividendy")>
    <ShowInGrid()>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property NpOdvodZamestnanecDividendy As Decimal
        Get
            Return Me._NpOdvodZamestnanecDividendy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(NpOdvodZamestnanecDividendy), Me._NpOdvodZamestnanecDividendy, value)
        End Set
    End Property

    ''' <summary>
    ''' Same stored pattern as the dividend field above, shown in the same grid group.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SpOdvodZamestnanecDividendy", "Starobné poistenie dividendy")>
    <ShowInGrid()>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property SpOdvodZamestnanecDividendy As Decimal
        Get
            Return Me._SpOdvodZamestnanecDividendy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SpOdvodZamestnanecDividendy), Me._SpOdvodZamestnanecDividendy, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept outside SocialnaZamestnanecSpolu like the other dividend contributions.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "IpOdvodZamestnanecDividendy", "Invalidné poistenieDividendy")>
    <ShowInGrid()>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property IpOdvodZamestnanecDividendy As Decimal
        Get
            Return Me._IpOdvodZamestnanecDividendy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(IpOdvodZamestnanecDividendy), Me._IpOdvodZamestnanecDividendy, value)
        End Set
    End Property

    ''' <summary>
    ''' The last of the four dividend contributions; it also sits outside the aliased employee
    ''' total.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PvnOdvodZamestnanecDividendy", "Poist. v nezamestnan. dividendy")>
    <ShowInGrid()>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property PvnOdvodZamestnanecDividendy As Decimal
        Get
            Return Me._PvnOdvodZamestnanecDividendy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PvnOdvodZamestnanecDividendy), Me._PvnOdvodZamestnanecDividendy, value)
        End Set
    End Property

    <PersistentAlias("M130")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Odbory", "Odbory")>
    <ShowInGrid()>
    Public ReadOnly Property Odbory As Decimal
        Get
            ' A read-only view of column M130 alone. To change the value, set M130 itself, since
            ' this property has no setter.
            Return CDec(Me.EvaluateAlias("Odbory"))
        End Get
    End Property

    <PersistentAlias("M1_136")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NahradaPrijmu", "Náhrada príjmu")>
    <ShowInGrid()>
    Public ReadOnly Property NahradaPrijmu As Decimal
        Get
            ' Mirrors M1_136 directly. Because it is an alias, the same expression can also be
            ' used in XPO criteria and sorting, not only on the loaded object.
            Return CDec(Me.EvaluateAlias("NahradaPrijmu"))
        End Get
    End Property

    ''' <summary>
    ''' Marked NonPersistent, so it is never saved or loaded. As a plain auto-property it also
    ''' raises no change notification when assigned.
    ''' </summary>
    <NonPersistent>
    Public Property RokVyber As Integer

    <PersistentAlias("M2000+M2001")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SocialnyFond", "Sociálny fond spolu")>
    <ShowInGrid()>
    Public ReadOnly Property SocialnyFond As Decimal
        Get
            ' The sum of M2000 and M2001. With M2000 = 12.00 and M2001 = 3.50 the getter returns
            ' 15.50.
            Return CDec(Me.EvaluateAlias("SocialnyFond"))
        End Get
    End Property

    <PersistentAlias("M804+M805")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Zaloha", "Záloha")>
    <ShowInGrid(InGrid.Nezobrazený)>
    Public ReadOnly Property Zaloha As Decimal
        Get
            ' The sum of M804 and M805. It is hidden from the grid with InGrid.Nezobrazený even
            ' though it is computed.
            Return CDec(Me.EvaluateAlias("Zaloha"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PrepocitaneOdvody", "Prepočítané odvody")>
    <ShowInGrid(InGrid.Skrytý)>
    Public Property PrepocitaneOdvody As Boolean
        Get
            ' A stored flag; the setter only records it and triggers no recalculation.
            Return Me._PrepocitaneOdvody
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(PrepocitaneOdvody), Me._PrepocitaneOdvody, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZakladSocialnehoFondu", "Základ sociálneho fondu")>
    <ShowInGrid(InGrid.Nezobrazený)>
    Public Property ZakladSocialnehoFondu As Decimal
        Get
            ' The base is stored, but PercentoSocFondu below is not, so the two can come from
            ' different points in time.
            Return Me._ZakladSocialnehoFondu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(ZakladSocialnehoFondu), Me._ZakladSocialnehoFondu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PercentoSocFondu", "Percento sociálneho fondu")>
    <ShowInGrid(InGrid.Nezobrazený)>
    Public ReadOnly Property PercentoSocFondu As Decimal
        Get
            ' Read from the global settings on every access rather than stored. A record saved
            ' under an older rate will therefore show the current rate. The CType cast throws if
            ' oAplikaciaData is not an AplikaciaDataEcosun. Since there is no PersistentAlias, the
            ' value cannot be used in server-side criteria.
            Return CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.VyskaSocFondu
        End Get
    End Property

#End Region 'SocialnePoistenie

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "FondDni", "Fond prac. dní")>
    Public Property FondDni As Decimal
        Get
            ' Outside the SocPoistenie region but persisted the same way; it uses a differently
            ' cased backing field, _fondDni.
            Return Me._fondDni
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(FondDni), Me._fondDni, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Stravne", "Stravné")>
    <ShowInGrid()>
    Public Property Stravne As Decimal
        Get
            ' Stored amount with the standard change-tracked setter.
            Return Me._Stravne
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Stravne), Me._Stravne, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SumaNaUplatnenieOPZP", "Suma na uplatnenie odpočitateľnej položky na ZP")>
    <ShowInGrid()>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property SumaNaUplatnenieOPZP As Decimal
        Get
            ' Stored under the health and social insurance group; nothing in this class derives it
            ' from other fields.
            Return Me._SumaNaUplatnenieOPZP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(SumaNaUplatnenieOPZP), Me._SumaNaUplatnenieOPZP, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DalsiePrijmy", "Ďalšie príjmy zamestnanca")>
    <ShowInGrid()>
    Public Property DalsiePrijmy As Decimal
        Get
            ' Stored as a single total; individual income items are not kept here.
            Return Me._DalsiePrijmy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(DalsiePrijmy), Me._DalsiePrijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PocetHodNadcas25Percent", "Počet hodín nadčas 25%")>
    <ShowInGrid()>
    Public Property PocetHodNadcas25Percent As Decimal
        Get
            ' The 25 percent overtime hours are stored directly, whereas PocetHodNadcas100Percent
            ' below comes from the alias M918.
            Return Me._PocetHodNadcas25Percent
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PocetHodNadcas25Percent), Me._PocetHodNadcas25Percent, value)
        End Set
    End Property

    <PersistentAlias("M918")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PocetHodNadcas100Percent", "Počet hodín nadčas 0-100%")>
    <ShowInGrid()>
    Public ReadOnly Property PocetHodNadcas100Percent As Decimal
        Get
            ' A read-only mirror of M918, which is also one of the terms in HodinyNadcas.
            Return CDec(Me.EvaluateAlias("PocetHodNadcas100Percent"))
        End Get
    End Property

    <PersistentAlias("M917+M918+M2917")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodinyNadcas", "Hodiny nadčas")>
    <ShowInGrid()>
    Public ReadOnly Property HodinyNadcas As Decimal
        Get
            ' Adds M917, M918 and M2917. With 4, 2 and 1.5 hours it returns 7.5, and the 2 hours
            ' from M918 also appear in PocetHodNadcas100Percent.
            Return CDec(Me.EvaluateAlias("HodinyNadcas"))
        End Get
    End Property

    <PersistentAlias("M921")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Hodiny2Smena", "Hodiny 2. smena")>
    <ShowInGrid()>
    Public ReadOnly Property Hodiny2Smena As Decimal
        Get
            ' Mirrors M921 directly; the property has no setter, so change M921 instead.
            Return CDec(Me.EvaluateAlias("Hodiny2Smena"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymeriavaciZakladDane", "Vymeriavací základ dane")>
    <ShowInGrid()>
    Public Property VymeriavaciZakladDane As Decimal
        Get
            ' Stored independently; the aliased CiastkovyZakladDane below does not feed into it
            ' here.
            Return Me._VymeriavaciZakladDane
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VymeriavaciZakladDane), Me._VymeriavaciZakladDane, value)
        End Set
    End Property

    <PersistentAlias("HrubaMzda-PoistneZamestnanecSpolu")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "CiastkovyZakladDane", "Čiastkový základ dane")>
    <ShowInGrid()>
    Public ReadOnly Property CiastkovyZakladDane As Decimal
        Get
            ' Computed as HrubaMzda minus PoistneZamestnanecSpolu. With a gross of 1200.00 and
            ' contributions of 160.80 it returns 1039.20, and a negative result is returned as is.
            Return CDec(Me.EvaluateAlias("CiastkovyZakladDane"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "RocneZuctovanieDane", "Ročné zúčtovanie dane")>
    <ShowInGrid()>
    Public Property RocneZuctovanieDane As Decimal
        Get
            ' A stored annual-settlement amount, kept alongside the monthly values on the same
            ' record.
            Return Me._RocneZuctovanieDane
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(RocneZuctovanieDane), Me._RocneZuctovanieDane, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DanovyBonusRZD", "Daňový bonus z RZD")>
    <ShowInGrid()>
    Public Property DanovyBonusRZD As Decimal
        Get
            ' Stored alongside RocneZuctovanieDane; no relationship between the two is enforced
            ' here.
            Return Me._DanovyBonusRZD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(DanovyBonusRZD), Me._DanovyBonusRZD, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VymeriavaciZakladPreDB", "Vym. základ pre DB")>
    <ShowInGrid()>
    Public Property VymeriavaciZakladPreDB As Decimal
        Get
            ' The base, method, child count and the three DB amounts that follow are all stored
            ' separately, so they can be compared after the calculation.
            Return Me._vymeriavaciZakladPreDB
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VymeriavaciZakladPreDB), Me._vymeriavaciZakladPreDB, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SposobVypoctuDB", "Spôsob výpočtu DB")>
    <ShowInGrid()>
    Public Property SposobVypoctuDB As enumSposobVypoctuDB
        Get
            ' Stored as the enumSposobVypoctuDB enum, and SetPropertyValue is called with that
            ' enum as its type argument.
            Return Me._sposobVypoctuDB
        End Get
        Set(ByVal value As enumSposobVypoctuDB)
            SetPropertyValue(Of enumSposobVypoctuDB)(NameOf(SposobVypoctuDB), Me._sposobVypoctuDB, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PocetDetiPreDB", "Počet detí pre DB")>
    <ShowInGrid()>
    Public Property PocetDetiPreDB As Integer
        Get
            ' An integer count with no range check in the setter, so any Integer value is
            ' accepted.
            Return Me._pocetDetiPreDB
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(PocetDetiPreDB), Me._pocetDetiPreDB, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PovodnyVypocetDB", "DB pôvodné hodnoty")>
    <ShowInGrid()>
    Public Property PovodnyVypocetDB As Decimal
        Get
            ' Holds the previously calculated value, kept next to the two new DB variants for
            ' comparison.
            Return Me._povodnyVypocetDB
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PovodnyVypocetDB), Me._povodnyVypocetDB, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NovyDBmaxCiastky", "DB z max. čiastok")>
    <ShowInGrid()>
    Public Property NovyDBmaxCiastky As Decimal
        Get
            ' Stored result of one DB variant; this class does not choose between it and
            ' NovyDBzCZD.
            Return Me._novyDBmaxCiastky
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(NovyDBmaxCiastky), Me._novyDBmaxCiastky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NovyDBzCZD", "DB z ČZD")>
    <ShowInGrid()>
    Public Property NovyDBzCZD As Decimal
        Get
            ' Stored result of the second DB variant, paired with NovyDBmaxCiastky.
            Return Me._novyDBzCZD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(NovyDBzCZD), Me._novyDBzCZD, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZamestnaneckaPremia", "Zamestnanecká prémia")>
    <ShowInGrid(InGrid.Skrytý)>
    Public Property ZamestnaneckaPremia As Decimal
        Get
            ' Stored with InGrid.Skrytý, like several other rarely shown amounts.
            Return Me._ZamestnaneckaPremia
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(ZamestnaneckaPremia), Me._ZamestnaneckaPremia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DanovyBonusNaUroky", "Daňový bonus na úroky")>
    <ShowInGrid(InGrid.Skrytý)>
    Public Property DanovyBonusNaUroky As Decimal
        Get
            Return Me._danovyBonusNaUroky
        End Get
        Set(ByVal value As Decimal)
            ' The type argument of SetPropertyValue is inferred from the Decimal field here, with
            ' the same effect as the explicit Of Decimal calls elsewhere.
            SetPropertyValue(NameOf(DanovyBonusNaUroky), Me._danovyBonusNaUroky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PrekrMaxPreDLNO", "Prekr.max pre DLNO")>
    <ShowInGrid(InGrid.Skrytý)>
    Public Property PrekrMaxPreDLNO As Boolean
        Get
            Return Me._PrekrMaxPreDLNO
        End Get
        Set(ByVal value As Boolean)
            ' A stored flag with no logic in this class.
            SetPropertyValue(Of Boolean)(NameOf(PrekrMaxPreDLNO), Me._PrekrMaxPreDLNO, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PoslaneNaUhradu", "Poslané na úhradu")>
    <ShowInGrid(InGrid.Skrytý)>
    Public Property PoslaneNaUhradu As Boolean
        Get
            Return Me._poslaneNaUhradu
        End Get
        Set(ByVal value As Boolean)
            ' Only records the state; setting it does not send anything by itself.
            SetPropertyValue(Of Boolean)(NameOf(PoslaneNaUhradu), Me._poslaneNaUhradu, value)
        End Set
    End Property

    <PersistentAlias("PracovneVolnoSnahradouHodiny * PriemerNaNahradu")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NahradaPracovneVolno", "Náhrada za prac. voľno")>
    <ShowInGrid()>
    Public ReadOnly Property NahradaPracovneVolno As Decimal
        Get
            ' The alias multiplies hours by the average rate, and the getter rounds to two
            ' decimals with AwayFromZero. For example, 7.5 hours × 12.346 = 92.595 becomes 92.60,
            ' where the default banker's rounding would give 92.59 or 92.60 depending on the
            ' digit. The stored alias expression itself stays unrounded.
            Return Math.Round(CDec(Me.EvaluateAlias("NahradaPracovneVolno")), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    <PersistentAlias("PocetHodinDovolenka * PriemerNaNahradu")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NahradaZaDovolenku", "Náhrada za dovolenku")>
    <ShowInGrid()>
    Public ReadOnly Property NahradaZaDovolenku As Decimal
        Get
            ' Uses the same rounding as NahradaPracovneVolno. With 16 hours × 10.0031 = 160.0496
            ' the result is 160.05, but criteria that use the alias directly see the unrounded
            ' product.
            Return Math.Round(CDec(Me.EvaluateAlias("NahradaZaDovolenku")), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "TiezZaraditDoPrilVykazuSP", "TiezZaraditDoPrilVykazuSP")>
    <ShowInGrid()>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property TiezZaraditDoPrilVykazuSP As Boolean
        Get
            Return Me._TiezZaraditDoPrilVykazuSP
        End Get
        Set(ByVal value As Boolean)
            ' A stored flag grouped with the insurance fields; the setter only records it.
            SetPropertyValue(Of Boolean)(NameOf(TiezZaraditDoPrilVykazuSP), Me._TiezZaraditDoPrilVykazuSP, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "TiezZaraditDoPrilVykazuZP", "TiezZaraditDoPrilVykazuZP")>
    <ShowInGrid()>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public Property TiezZaraditDoPrilVykazuZP As Boolean
        Get
            Return Me._TiezZaraditDoPrilVykazuZP
        End Get
        Set(ByVal value As Boolean)
            ' The health-insurance counterpart of the flag above, stored independently of it.
            SetPropertyValue(Of Boolean)(NameOf(TiezZaraditDoPrilVykazuZP), Me._TiezZaraditDoPrilVykazuZP, value)
        End Set
    End Property

    ''' <summary>
    ''' This property carries none of the DXDisplayName, ShowInGrid or GroupField attributes the
    ''' other properties use, though its setter is tracked the same way.
    ''' </summary>
    Public Property DovolenkaNarokZadane As Decimal
        Get
            Return Me._DovolenkaNarokZadane
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(DovolenkaNarokZadane), Me._DovolenkaNarokZadane, value)
        End Set
    End Property

End Class
