' Exposes payroll-calculation results as read-only Decimal properties whose values come from
' DevExpress XPO persistent aliases rather than from stored columns. Most aliases use a free join
' to the tPamMzdyVypocetPolozky rows whose PracovnyPomer, Mesiac and Rok equal this record's
' PracPomer, Mesiac and Rok. They keep only the rows whose MzdovaPolozka.Kod equals one literal
' code and sum their Ciastka. A few aliases instead add two other aliases of this class together.
' Each getter passes its own property name to EvaluateAlias, and most first check
' Uow.AplikaciaDataEcoSun and return zero when it is Nothing, while the attributes supply a
' resource-backed caption, grid visibility and a field group.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun

    ''' <summary>
    ''' This alias adds the M3_990 and M4_990 members of this same object, so 30.00 and 12.50 give
    ''' 42.50. It is the only property in this class marked with nsAKAll instead of nsAKNone.
    ''' </summary>
    <PersistentAlias("M3_990 + M4_990")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VyrovPrispNaStravovanie", "Vyrovnanie príspevku na stravu")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKAll)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property VyrovPrispNaStravovanie As Decimal
        Get
            ' EvaluateAlias looks up the PersistentAlias by the name it is given, so this string
            ' must stay identical to the property name. This getter evaluates the alias directly,
            ' without testing Uow.AplikaciaDataEcoSun first.
            Return EvaluateAlias("VyrovPrispNaStravovanie")
        End Get
    End Property


    ''' <summary>
    ''' In the free join, names prefixed with ^ refer to this tPamMzdyVypocet and unprefixed names
    ''' refer to the joined item row. Only items of the same employment, month and year therefore
    ''' count. Every matching row coded M2_981 adds its Ciastka, so rows of 10.00 and 5.00 give
    ''' 15.00, and a row from another month or year is excluded even if its code matches.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_981'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_981", "M2_981 Fin. príspevok na stravu")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_981 As Decimal
        Get
            ' Returning Nothing from a Decimal property yields 0D. Without application data the
            ' property reports zero and the join expression is not evaluated at all.
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            ' EvaluateAlias returns Object, and the implicit conversion to Decimal turns a null
            ' result into zero instead of raising an error.
            Return EvaluateAlias("M2_981")
        End Get
    End Property

    ''' <summary>
    ''' This is the same join as M2_981 but on code M3_981. Its value is also the first operand of
    ''' ZalohaStravaSpolu, so changing the code here changes that total as well.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_981'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_981", "M3_981 Fin. prísp.na stravu-zaloha")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M3_981 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M3_981")
        End Get
    End Property


    ''' <summary>
    ''' Code M4_981 supplies the second operand of ZalohaStravaSpolu, so both advance properties
    ''' must keep these exact names for that alias to resolve.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4_981'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4_981", "M4_981 E-stravenka - záloha")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M4_981 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M4_981")
        End Get
    End Property

    ''' <summary>
    ''' The alias adds the two advance items, so M3_981 = 40.00 and M4_981 = 25.50 give 65.50.
    ''' Renaming either member breaks this expression, because the alias refers to them by name.
    ''' </summary>
    <PersistentAlias("M3_981+M4_981")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZalohaStravaSpolu", "Záloha na stravavanie")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property ZalohaStravaSpolu As Decimal
        Get
            ' When application data is absent, the total is zero without evaluating either
            ' operand's item sum.
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("ZalohaStravaSpolu")
        End Get
    End Property

    ''' <summary>
    ''' The Kod comparison is a string literal inside the criteria. A row counts only when its
    ''' MzdovaPolozka code matches M2_205 as written, and all such rows in the period are summed
    ''' rather than one being picked.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_205'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_205", "M2_205 Sociálna výpomoc zo SF")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_205 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_205")
        End Get
    End Property
    ''' <summary>
    ''' Three strings must stay consistent for each of these item properties. The alias code, the
    ''' property name and the EvaluateAlias argument are kept apart, and only the last two have to
    ''' match each other.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_8012'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_8012", "M2_8012 Vrát.poist.z predch.rokov zamestnávateľ")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_8012 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_8012")
        End Get
    End Property
    ''' <summary>
    ''' This block has the same join shape as its neighbours, filtered on code M2_807.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_807'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_807", "M2_807 ZP BPD zamestnávateľa")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_807 As Decimal
        Get
            ' Unlike most getters here, this one evaluates the alias without first testing
            ' Uow.AplikaciaDataEcoSun, so the join expression runs even when that value is
            ' Nothing.
            Return EvaluateAlias("M2_807")
        End Get
    End Property

    ''' <summary>
    ''' The employer items from M2_808 through M2_81064 differ only in the code literal, the caption
    ''' and the property name. A new item of this kind needs all three set together, with the
    ''' EvaluateAlias string equal to the new property name.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_808'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_808", "M2_808 NP BPD zamestnávateľa")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_808 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_808")
        End Get
    End Property

    ''' <summary>
    ''' Code M2_8109 is matched as a whole literal, so items whose codes merely start with the same
    ''' digits, such as M2_81063 or M2_81064, are not counted here.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_8109'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_8109", "M2_8109 PvN BPD zamestnávateľ")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_8109 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_8109")
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_816'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_816", "M2_816 SP BPD zamestnávateľ")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_816 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_816")
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_8062'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_8062", "M2_8062 IP BPD zamestnávateľ")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_8062 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_8062")
        End Get
    End Property

    ''' <summary>
    ''' M2_81065, M2_81063 and M2_81064 are separate codes, and each property sums only its own
    ''' rows. No alias in this class adds them together.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_81065'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_81065", "M2_81065 ÚP BPD zamestnávateľ")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_81065 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_81065")
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_81063'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_81063", "M2_81063 GP BPD zamestnávateľ")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_81063 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_81063")
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_81064'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_81064", "M2_81064 RfS BPD zamestnávateľ")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_81064 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_81064")
        End Get
    End Property

    ''' <summary>
    ''' Items from the same period with different codes never mix, so M2_907 and M2_909 can both be
    ''' nonzero for one record and are reported independently.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_907'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_907", "M2_907 Ročné zúčt. ZP zamestnávateľ")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_907 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_907")
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_909'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_909", "M2_909 Vrátene poistné po kontrole")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M2_909 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_909")
        End Get
    End Property

    ''' <summary>
    ''' Codes need not follow the M2_ or M3_ numbering. Whatever literal follows Kod = is matched,
    ''' here MZPztel.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'MZPztel'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "MZPztel", "MZPztel Príspevok na ŽP zamtel")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property MZPztel As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("MZPztel")
        End Get
    End Property

    ''' <summary>
    ''' DDSVratZTel follows the same pattern: it sums the Ciastka of every item in the period whose
    ''' code is DDSVratZTel.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'DDSVratZTel'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DDSVratZTel", "DDSVratZTel Vrátenie príspevku DDS zamestnávateľ")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property DDSVratZTel As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("DDSVratZTel")
        End Get
    End Property

    ''' <summary>
    ''' M3_328 and M4_328 are summed separately. Unlike the advance items M3_981 and M4_981, no
    ''' alias here combines them.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_328'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_328", "M3_328 FP na stravu zdaniteľný")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M3_328 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M3_328")
        End Get
    End Property

    ''' <summary>
    ''' This is the last property in the Položky Iné group. The properties that follow use the same
    ''' join but are grouped under Položky Hodiny / dni.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4_328'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4_328", "M4_328 Stravný lístok zdaniteľný")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Iné")>
    Public ReadOnly Property M4_328 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M4_328")
        End Get
    End Property

    ''' <summary>
    ''' These properties are grouped as hours and days but still sum the Ciastka field. The figure
    ''' shown is whatever those item rows store there, so rows of 8 and 7.5 give 15.5.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_627'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_627", "M2_627 Odpr. hodiny Nemecko")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Hodiny / dni")>
    Public ReadOnly Property M2_627 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_627")
        End Get
    End Property

    ''' <summary>
    ''' The worked-hours items are one code per country caption, and each is evaluated by its own
    ''' join over the same period.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_631'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_631", "M2_631 Odpr. hodiny Česko")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Hodiny / dni")>
    Public ReadOnly Property M2_631 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_631")
        End Get
    End Property

    ''' <summary>
    ''' Code M2_667 is summed with the same PracPomer, Mesiac and Rok filter, so rows of another
    ''' employment of the same person are not included.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_667'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_667", "M2_667 Odpr. hodiny Írsko")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Hodiny / dni")>
    Public ReadOnly Property M2_667 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_667")
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_637'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_637", "M2_637 Odpr. hodiny Francúzko")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Hodiny / dni")>
    Public ReadOnly Property M2_637 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_637")
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_647'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_647", "M2_647 Odpr. hodiny Taliansko")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Hodiny / dni")>
    Public ReadOnly Property M2_647 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_647")
        End Get
    End Property

    ''' <summary>
    ''' M2_657 closes the run of M2_6xx hour codes. The next properties draw on M3_ codes instead.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_657'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_657", "M2_657 Odpr. hodiny Rakúsko")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Hodiny / dni")>
    Public ReadOnly Property M2_657 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M2_657")
        End Get
    End Property

    ''' <summary>
    ''' M3_127 reads a different code from M2_627 even though both captions name Germany. The two
    ''' are summed independently and are never added together in this class.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_127'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_127", "M3_127 Odpr. hod. Nemecko")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Hodiny / dni")>
    Public ReadOnly Property M3_127 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M3_127")
        End Get
    End Property

    ''' <summary>
    ''' M3_126 likewise stays separate from M2_631, so a record can show different Czech hour totals
    ''' in the two properties.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_126'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_126", "M3_126 Odpr. hod. Česko")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Hodiny / dni")>
    Public ReadOnly Property M3_126 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M3_126")
        End Get
    End Property

    ''' <summary>
    ''' The overtime codes M3_919 and M3_918 are also kept apart from the worked-hour codes. No
    ''' property here adds overtime into M3_126 or M3_127.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_919'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_919", "M3_919 Hodiny nadčas Česko")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Hodiny / dni")>
    Public ReadOnly Property M3_919 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M3_919")
        End Get
    End Property
    ''' <summary>
    ''' The return conversion means a null result for M3_918 reads as zero, the same as a record
    ''' whose application data is missing.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_918'].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_918", "M3_918 Hodiny nadčas Nemecko")>
    <ShowInGrid(nActions:=ObneDor.Fw.Data.InGrid.nsAKNone)>
    <GroupField("Položky Hodiny / dni")>
    Public ReadOnly Property M3_918 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return EvaluateAlias("M3_918")
        End Get
    End Property

End Class
