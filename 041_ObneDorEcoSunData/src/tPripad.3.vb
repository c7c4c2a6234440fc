' Defines one part of the persistent tPripad class. It covers stored money amounts, contract
' flags, category references, identifying and descriptive texts, dates and user references. Each
' is kept in a backing field and written through SetPropertyValue so the base persistence layer
' sees the change. Derived values such as profit, totals, the numeric and sortable forms of Cislo
' and day counts are declared as PersistentAlias expressions and read back through EvaluateAlias,
' so the same formula serves an in-memory read and a query over stored columns. Those aliases
' refer to stored properties by name, so renaming a stored property means editing every alias
' string that mentions it. A private helper turns a pair of dates and an item type into the fields
' of an all-day calendar entry.
Imports DevExpress.Utils
Imports DevExpress.Data.Linq
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports System.Math
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class tPripad
    Inherits XpoEcoSun
    Implements iOpravnenia, iBilancia, iSpravy

    ''' <summary>
    ''' Fills an existing calendar entry in place from a date range and an item type. Both bounds
    ''' must be boxed DateTime values: they are unboxed with DirectCast, which throws
    ''' InvalidCastException for any other type, and a Nothing start fails at the Equals call. The
    ''' entry is always marked all-day with label 0, and its type description comes from
    ''' dajPopisTypuDatumov for the same type whose numeric value is stored in Typ.
    ''' </summary>
    Private Sub NaplnPolozkuKalendaru(datum_od As Object, datum_do As Object, lEPolozkaTypDatumPoziadavky As ePolozkaTyp, ByRef PolozkaKalendar As tPripadKalendar)
        ' Equal bounds describe a single moment, so the end is widened to one second before the
        ' same time on the next day: a start and end of midnight on day D give D 00:00:00 to D
        ' 23:59:59, while a start of D 10:00 gives an end of D+1 09:59:59. Unequal bounds are
        ' copied unchanged, with no check that the end follows the start.
        If datum_od.Equals(datum_do) Then
            Dim zaciatokDna As New DateTime
            zaciatokDna = DirectCast(datum_od, DateTime)
            zaciatokDna = zaciatokDna.AddDays(1)
            datum_do = zaciatokDna.AddSeconds(-1)
        End If
        PolozkaKalendar.CelyDen = True
        PolozkaKalendar.Label = 0
        PolozkaKalendar.PopisTypu = dajPopisTypuDatumov(lEPolozkaTypDatumPoziadavky)
        PolozkaKalendar.DatumOd = DirectCast(datum_od, DateTime)
        PolozkaKalendar.Typ = CInt(lEPolozkaTypDatumPoziadavky)
        PolozkaKalendar.DatumDo = DirectCast(datum_do, DateTime)
    End Sub

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "VynosyPlan", "Plán.výnosy")>
    <ShowInGrid(InGrid.Vsade)>
    <GroupField("Výnosy a náklady")>
    Public Property VynosyPlan As Decimal
        Get
            Return _vynosyPlan
        End Get
        Set(value As Decimal)
            ' SetPropertyValue receives the backing field by reference, stores the new value and
            ' raises the change notification under the given name. NameOf keeps that name in step
            ' with the property, and every writable property below follows the same pattern.
            SetPropertyValue(NameOf(VynosyPlan), _vynosyPlan, value)
        End Set
    End Property

    ''' <summary>
    ''' NakladyPlan is the only value subtracted in ZiskPlan and is separate from every actual cost
    ''' field, so plan and actual figures never mix in either profit alias.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_NakladyPlan_PlanNaklady_Caption", "Plán.náklady")>
    <GroupField("Výnosy a náklady")>
    Public Property NakladyPlan As Decimal
        Get
            Return _nakladyPlan
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NakladyPlan), _nakladyPlan, value)
        End Set
    End Property

    ''' <summary>
    ''' Planned profit is planned revenue minus planned costs, computed on each read rather than
    ''' stored. For example, VynosyPlan 1000 and NakladyPlan 400 give 600. CDec converts the boxed
    ''' alias result to Decimal.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "ZiskPlan", "Plán.zisk")>
    <GroupField("Výnosy a náklady")>
    <ShowInGrid(InGrid.Default)>
    <PersistentAlias("VynosyPlan-NakladyPlan")>
    Public ReadOnly Property ZiskPlan As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(ZiskPlan)))
        End Get
    End Property

    ''' <summary>
    ''' Actual profit subtracts one aggregate alias from the other, so it follows every revenue and
    ''' cost field those aliases sum. Totals of 1250 in revenue and 900 in costs give 350.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Zisk", "Zisk")>
    <GroupField("Výnosy a náklady")>
    <ShowInGrid(InGrid.Default)>
    <PersistentAlias("VynosyCelkom-NakladyCelkom")>
    Public ReadOnly Property Zisk As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(Zisk)))
        End Get
    End Property

    ''' <summary>
    ''' Sums the five revenue fields. For example, Vynosy 100, Vynosy2 20, Vynosy3 0, Vynosy4 0 and
    ''' Vynosy5 5 give 125. A new revenue field affects neither this total nor Zisk until it is
    ''' added to this expression.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "VynosyCelkom", "Výnosy celkom")>
    <GroupField("Výnosy a náklady")>
    <ShowInGrid(InGrid.Default)>
    <PersistentAlias("Vynosy + Vynosy2 + Vynosy3 + Vynosy4 + Vynosy5")>
    Public ReadOnly Property VynosyCelkom As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(VynosyCelkom)))
        End Get
    End Property

    ''' <summary>
    ''' The total is the sum of the alias operands only. NakladyFENREVEL is not part of it, so it affects
    ''' neither NakladyCelkom nor Zisk.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "NakladyCelkom", "Náklady celkom")>
    <GroupField("Výnosy a náklady")>
    <ShowInGrid(InGrid.Default)>
    <PersistentAlias("Naklady + Naklady2 + Naklady3 + Naklady4 + NakladyPrace + NakladyOstatne")>
    Public ReadOnly Property NakladyCelkom As Decimal
        Get
            ' For instance, Naklady 500, Naklady2 100, Naklady3 and Naklady4 0, NakladyPrace 200
            ' and NakladyOstatne 100 total 900, which is the cost figure that Zisk subtracts.
            Return CDec(EvaluateAlias(NameOf(NakladyCelkom)))
        End Get
    End Property

    ''' <summary>
    ''' PrijataZaloha stands apart from the totals: no alias here adds it to revenue or subtracts it
    ''' from profit.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PrijataZaloha", "Prijatá záaloha")>
    Public Property PrijataZaloha As Decimal
        Get
            Return _prijataZaloha
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PrijataZaloha), _prijataZaloha, value)
        End Set
    End Property

    ''' <summary>
    ''' Vynosy is the first operand of VynosyCelkom and also answers iBilancia.Vynosy, so code
    ''' working through that interface reads and writes the same backing field. Unlike the numbered
    ''' revenue fields, it has no caption or grid attributes here.
    ''' </summary>
    Public Property Vynosy As Decimal Implements iBilancia.Vynosy
        Get
            Return _Vynosy
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Vynosy), _Vynosy, value)
        End Set
    End Property

    ''' <summary>
    ''' Vynosy2 to Vynosy5 are the remaining operands of VynosyCelkom, each holding one share of
    ''' revenue.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Vynosy2", "Výnosy 2")>
    <ShowInGrid(InGrid.Vsade)>
    <GroupField("Výnosy a náklady")>
    Public Property Vynosy2 As Decimal
        Get
            Return _Vynosy2
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Vynosy2), _Vynosy2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Vynosy3", "Výnosy 3")>
    <ShowInGrid(InGrid.Vsade)>
    <GroupField("Výnosy a náklady")>
    Public Property Vynosy3 As Decimal
        Get
            Return _Vynosy3
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Vynosy3), _Vynosy3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Vynosy4", "Výnosy 4")>
    <ShowInGrid(InGrid.Vsade)>
    <GroupField("Výnosy a náklady")>
    Public Property Vynosy4 As Decimal
        Get
            Return _Vynosy4
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Vynosy4), _Vynosy4, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Vynosy5", "Výnosy 5")>
    <ShowInGrid(InGrid.Vsade)>
    <GroupField("Výnosy a náklady")>
    Public Property Vynosy5 As Decimal
        Get
            Return _Vynosy5
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Vynosy5), _Vynosy5, value)
        End Set
    End Property

    ''' <summary>
    ''' Naklady backs iBilancia.Naklady and is the first operand of NakladyCelkom. Like Vynosy, it
    ''' carries no caption or grid attributes here.
    ''' </summary>
    Public Property Naklady As Decimal Implements iBilancia.Naklady
        Get
            Return _Naklady
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Naklady), _Naklady, value)
        End Set
    End Property

    ''' <summary>
    ''' The property is named NakladyPrace while its backing field and caption key say
    ''' NakladyMzdove. The change notification and the NakladyCelkom alias both use the property
    ''' name, so that is the name to keep when editing.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "NakladyMzdove", "Mzdové náklady")>
    <ShowInGrid(InGrid.Default)>
    <GroupField("Výnosy a náklady")>
    Public Property NakladyPrace As Decimal Implements iBilancia.NakladyPrace
        Get
            Return _nakladyMzdove
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NakladyPrace), _nakladyMzdove, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "NakladyOasis", "OASIS náklady")>
    <ShowInGrid(InGrid.Default)>
    <GroupField("Výnosy a náklady")>
    Public Property NakladyFENREVEL As Decimal Implements iBilancia.NakladyFENREVEL
        Get
            ' The backing field is _nakladyOasis and the caption key is NakladyOasis, but change
            ' notification and the iBilancia interface use the name NakladyFENREVEL.
            Return _nakladyOasis
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NakladyFENREVEL), _nakladyOasis, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "NakladyOstatne", "Ostatné náklady")>
    <ShowInGrid(InGrid.Default)>
    <GroupField("Výnosy a náklady")>
    Public Property NakladyOstatne As Decimal
        Get
            Return _nakladyOstatne
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NakladyOstatne), _nakladyOstatne, value)
        End Set
    End Property

    ''' <summary>
    ''' Naklady2 to Naklady4 join Naklady, NakladyPrace and NakladyOstatne in the NakladyCelkom sum.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Naklady2", "Náklady 2")>
    <ShowInGrid(InGrid.Vsade)>
    <GroupField("Výnosy a náklady")>
    Public Property Naklady2 As Decimal
        Get
            Return _Naklady2
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Naklady2), _Naklady2, value)
        End Set
    End Property

    ' The contract fields of the ElneNex layout (EditPripadBase.InitElneNex binds them).
    Private _DatumZmlKoniec As Date
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DatumZmlKoniec", "Koniec zmluvy")>
    Public Property DatumZmlKoniec As Date
        Get
            Return _DatumZmlKoniec
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumZmlKoniec), _DatumZmlKoniec, value)
        End Set
    End Property

    ''' <summary>
    ''' The three Boolean flags are independent: nothing here stops VratenaZabezpeka from being True
    ''' while UhradenaZabezpeka is False.
    ''' </summary>
    Private _PodpisanaZmluva As Boolean
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PodpisanaZmluva", "Podpísaná zmluva")>
    Public Property PodpisanaZmluva As Boolean
        Get
            Return _PodpisanaZmluva
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PodpisanaZmluva), _PodpisanaZmluva, value)
        End Set
    End Property

    Private _UhradenaZabezpeka As Boolean
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "UhradenaZabezpeka", "Uhradená zábezpeka")>
    Public Property UhradenaZabezpeka As Boolean
        Get
            Return _UhradenaZabezpeka
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(UhradenaZabezpeka), _UhradenaZabezpeka, value)
        End Set
    End Property

    Private _VratenaZabezpeka As Boolean
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "VratenaZabezpeka", "Vrátená zábezpeka")>
    Public Property VratenaZabezpeka As Boolean
        Get
            Return _VratenaZabezpeka
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VratenaZabezpeka), _VratenaZabezpeka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Naklady3", "Náklady 3")>
    <ShowInGrid(InGrid.Vsade)>
    <GroupField("Výnosy a náklady")>
    Public Property Naklady3 As Decimal
        Get
            Return _Naklady3
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Naklady3), _Naklady3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Naklady4", "Náklady 4")>
    <ShowInGrid(InGrid.Vsade)>
    <GroupField("Výnosy a náklady")>
    Public Property Naklady4 As Decimal
        Get
            Return _Naklady4
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Naklady4), _Naklady4, value)
        End Set
    End Property


    ''' <summary>
    ''' The CisloPZ alias reads Kategoria.Kod to decide how many leading characters of Cislo to
    ''' skip, so changing the category or its Kod changes CisloPZ for numbers already issued. The
    ''' category references below are set independently, and nothing shown ties PodKategoria to
    ''' Kategoria.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Kategoria", "Kategória")>
    <GroupField("Kategorizácia")>
    <HromadnaZmenaPovolena("Nazov")>
    Public Property Kategoria As tKategoriaPripadu
        Get
            Return _Kategoria
        End Get
        Set(value As tKategoriaPripadu)
            SetPropertyValue(NameOf(Kategoria), _Kategoria, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PodKategoria", "Podkategória")>
    <GroupField("Kategorizácia")>
    Public Property PodKategoria As tPodKategoriaPripadu
        Get
            Return _PodKategoria
        End Get
        Set(value As tPodKategoriaPripadu)
            SetPropertyValue(NameOf(PodKategoria), _PodKategoria, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PodPodKategoria", "Podpodkategória")>
    <GroupField("Kategorizácia")>
    Public Property PodPodKategoria As tPodPodKategoriaPripadu
        Get
            Return _PodPodKategoria
        End Get
        Set(value As tPodPodKategoriaPripadu)
            SetPropertyValue(NameOf(PodPodKategoria), _PodPodKategoria, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PodPodKategoria2", "Podpodkategória 2")>
    <GroupField("Kategorizácia")>
    Public Property PodPodKategoria2 As tPodPodKategoriaPripadu2
        Get
            Return _PodPodKategoria2
        End Get
        Set(value As tPodPodKategoriaPripadu2)
            SetPropertyValue(NameOf(PodPodKategoria2), _PodPodKategoria2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Kategoria2", "Kategória 2")>
    <GroupField("Kategorizácia")>
    <HromadnaZmenaPovolena("Nazov")>
    Public Property Kategoria2 As tKategoriaPripadu2
        Get
            Return _Kategoria2
        End Get
        Set(value As tKategoriaPripadu2)
            SetPropertyValue(NameOf(Kategoria2), _Kategoria2, value)
        End Set
    End Property


    ''' <summary>
    ''' Size(-1) makes XPO map the string to an unlimited-length column, as it does for PodKategorie
    ''' and the long text fields further down.
    ''' </summary>
    <Size(-1)>
    Public Property PodKategorieOid As String
        Get
            Return _podKategorieOid
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PodKategorieOid), _podKategorieOid, value)
        End Set
    End Property

    ''' <summary>
    ''' The caption is looked up through tKategoriaPripadu rather than tPripad. DXDisplayName uses
    ''' the given type only to locate the EcoSunDataRes resources and falls back to the last
    ''' argument when the key is not found.
    ''' </summary>
    <DXDisplayName(GetType(tKategoriaPripadu), "EcoSunDataRes", "Pro_tPripad_PodKategorie", "Podkategórie (multipole)")>
    <Size(-1)>
    Public Property PodKategorie As String
        Get
            Return _podKategorie
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PodKategorie), _podKategorie, value)
        End Set
    End Property

    ''' <summary>
    ''' Cislo is limited to 20 characters and indexed. The CisloPZ, CisloSort, CisloOrganizacia and
    ''' CisloPopis aliases all cut or concatenate it, so its layout determines their results.
    ''' </summary>
    <Size(20)>
    <Indexed()>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Cislo", "Číslo")>
    <ShowInGrid(InGrid.Default)>
    Public Property Cislo As String
        Get
            Return _Cislo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Cislo), _Cislo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Tag", "Tag")>
    <GroupField("Doplnkové polia")>
    Public Property Tag As String
        Get
            Return _tag
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Tag), _tag, value)
        End Set
    End Property

    ''' <summary>
    ''' First drops the last three characters of Cislo, then skips as many leading characters as
    ''' Kategoria.Kod has plus one more. With Cislo AB-0042.01 and Kod AB, the first step leaves
    ''' AB-0042 and the second leaves 0042.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "CisloPZ", "Číslo PZ")>
    <PersistentAlias("Substring(Substring(Cislo, 0, Len(Cislo) - 3), Len(Kategoria.Kod) + 1)")>
    <GroupField("Doplnkové polia")>
    <ShowInGrid(InGrid.Vsade)>
    Public ReadOnly Property CisloPZ As Integer
        Get
            Dim result As Integer
            ' TryParse leaves result at 0 when the alias text is not a whole number. So 0042
            ' becomes 42, and text without a number in that position becomes 0 instead of
            ' throwing.
            Int32.TryParse(CStr(EvaluateAlias(NameOf(CisloPZ))), result)
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Numbers longer than 10 characters are shortened to their first five and last four
    ''' characters; shorter ones are used unchanged. ABCDE1234567, with 12 characters, becomes
    ''' ABCDE4567, while a 10-character number stays as it is.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "CisloSort", "Číslo Sort")>
    <PersistentAlias("Iif(Len(Cislo)>10, Substring(Cislo, 0, 5) + Substring(Cislo, Len(Cislo) - 4, 4), Cislo)")>
    <GroupField("Doplnkové polia")>
    <ShowInGrid(InGrid.Vsade)>
    Public ReadOnly Property CisloSort As String
        Get
            Return CStr(EvaluateAlias(NameOf(CisloSort)))
        End Get
    End Property

    <Size(300)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Faktury", "Zoznam faktúr")>
    <ShowInGrid(InGrid.Default)>
    <GroupField("Schvaľovanie")>
    Public Property Faktury As String
        Get
            Return _Faktury
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Faktury), _Faktury, value)
        End Set
    End Property

    <Size(20)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_CisloFaktury_CisloFaktury_Caption", "Číslo faktúry")>
    <ShowInGrid(InGrid.Default)>
    <GroupField("Schvaľovanie")>
    Public Property CisloFaktury As String
        Get
            Return _CisloFaktury
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloFaktury), _CisloFaktury, value)
        End Set
    End Property

    <Size(250)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Popis", "Popis")>
    <ShowInGrid(InGrid.Default)>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _Popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Both organization aliases append the Nazov of the related Organizacia in parentheses to a
    ''' field of this case. A Popis of X and an organization name of Y give X (Y).
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PopisOrganizacia", "Popis + Organizácia")>
    <PersistentAlias("Popis + ' ('+Organizacia.Nazov+')'")>
    <ShowInGrid(InGrid.Vsade)>
    Public ReadOnly Property PopisOrganizacia As String
        Get
            Return CStr(EvaluateAlias(NameOf(PopisOrganizacia)))
        End Get
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "CisloOrganizacia", "Číslo + Organizácia")>
    <PersistentAlias("Cislo + ' ('+Organizacia.Nazov+')'")>
    <ShowInGrid(InGrid.Vsade)>
    Public ReadOnly Property CisloOrganizacia As String
        Get
            Return CStr(EvaluateAlias(NameOf(CisloOrganizacia)))
        End Get
    End Property

    ''' <summary>
    ''' Joins Cislo and Popis with a single space, and CisloPopisKorektny builds on this result.
    ''' </summary>
    <PersistentAlias("Cislo+' '+Popis")>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "CisloPopis", "Číslo + Popis")>
    <ShowInGrid(InGrid.Vsade)>
    Public ReadOnly Property CisloPopis As String
        Get
            Return CStr(EvaluateAlias(NameOf(CisloPopis)))
        End Get
    End Property

    <NonPersistent()>
    <ShowInGrid(InGrid.Nikde)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "CisloPopisKorektny", "Číslo + Popis ako názov súboru")>
    Public ReadOnly Property CisloPopisKorektny As String
        Get
            ' Not stored and recomputed on each read: the CisloPopis text is passed through
            ' KorektnyNazovSuboru and then trimmed of leading and trailing white space.
            Return KorektnyNazovSuboru(CisloPopis).Trim
        End Get
    End Property

    <Size(250)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Popis2", "Popis 2")>
    <ShowInGrid(InGrid.Default)>
    Public Property Popis2 As String
        Get
            Return _popis2
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis2), _popis2, value)
        End Set
    End Property

    ''' <summary>
    ''' The free-text fields from here through PrijatePotvrdenie use Size(-1), so they are not bound
    ''' by the 250-character column size set for Popis and Popis2.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PopisZavady", "Popis závady")>
    <Size(-1)>
    Public Property PopisZavady As String
        Get
            Return _popisZavady
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PopisZavady), _popisZavady, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PopisPrac", "Popis prác")>
    <Size(-1)>
    Public Property PopisPrac As String
        Get
            Return _popisPrac
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PopisPrac), _popisPrac, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "StavPriPreberani", "Stav pri preberaní")>
    <Size(-1)>
    Public Property StavPriPreberani As String
        Get
            Return _stavPriPreberani
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(StavPriPreberani), _stavPriPreberani, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Prislusenstvo", "Príslušenstvo")>
    <Size(-1)>
    Public Property Prislusenstvo As String
        Get
            Return _prislusenstvo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Prislusenstvo), _prislusenstvo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PrijatePotvrdenie", "Prijaté potvrdenie")>
    <Size(-1)>
    Public Property PrijatePotvrdenie As String
        Get
            Return _prijatePotvrdenie
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PrijatePotvrdenie), _prijatePotvrdenie, value)
        End Set
    End Property

    ''' <summary>
    ''' The date properties are value-type Date, so an unset one holds Date.MinValue in memory
    ''' rather than Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DatumPredaja", "Dátum predaja")>
    Public Property DatumPredaja As Date
        Get
            Return _datumPredaja
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumPredaja), _datumPredaja, value)
        End Set
    End Property

    <Size(100)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Miesto", "Miesto")>
    <ShowInGrid(InGrid.Default)>
    <GroupField("Kategorizácia")>
    Public Property Miesto As String
        Get
            Return _miesto
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Miesto), _miesto, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_Datum1_Datum1_Caption", "Dátum 1")>
    Public Property Datum1 As Date
        Get
            Return _datum1
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Datum1), _datum1, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Datum2", "Dátum 2")>
    Public Property Datum2 As Date
        Get
            Return _datum2
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Datum2), _datum2, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Datum3", "Dátum 3")>
    Public Property Datum3 As Date
        Get
            Return _datum3
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Datum3), _datum3, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Datum), _Datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Termin is the reference date of PocetDniOtvorene, so editing it changes that count even when
    ''' no other field changes.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Termin", "Termín")>
    <HromadnaZmenaPovolena("")>
    Public Property Termin As Date
        Get
            Return _Termin
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Termin), _Termin, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DatumOtvorenia", "Dátum otvorenia")>
    Public Property DatumOtvorenia As Date
        Get
            Return _datumOtvorenia
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumOtvorenia), _datumOtvorenia, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DatumUzavretia", "Dátum uzavretia")>
    Public Property DatumUzavretia As Date
        Get
            Return _datumUzavretia
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumUzavretia), _datumUzavretia, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DatumSplatnosti", "Dátum splatnosti")>
    <GroupField("Schvaľovanie")>
    Public Property DatumSplatnosti As Date
        Get
            Return _datumSplatnosti
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumSplatnosti), _datumSplatnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' Counts the days by which Termin lies before the current time, and gives 0 when Termin is now
    ''' or later: a Termin five days ago gives 5, and one due tomorrow gives 0. Because the alias
    ''' uses Now(), the value grows day by day without any stored change.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PocetDniOtvorene", "Počet dní otvorené")>
    <PersistentAlias("iif(Termin<Now(), DateDiffDay(Termin, Now()), 0)")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property PocetDniOtvorene As Integer
        Get
            Return CInt(EvaluateAlias(NameOf(PocetDniOtvorene)))
        End Get
    End Property

    ''' <summary>
    ''' Counts both the opening and the closing day. Opening and closing on the same day gives 1,
    ''' and opening on a Monday and closing on the Wednesday gives 3. If either date is null, the
    ''' result is 0.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PocetDniOtvorenia", "Počet dní od otvorenia do uzavretia prípadu")>
    <PersistentAlias("iif(Isnull(DatumOtvorenia) Or Isnull(DatumUzavretia), 0, DateDiffDay(DatumOtvorenia, DatumUzavretia)+1)")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property PocetDniOtvorenia As Integer
        Get
            Return CInt(EvaluateAlias(NameOf(PocetDniOtvorenia)))
        End Get
    End Property

    ''' <summary>
    ''' Vytvoril and Ziskal both reference tUzivatel and are set independently. As XPO references,
    ''' they are stored as keys of the related user objects.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Vytvoril", "Vytvoril")>
    Public Property Vytvoril As tUzivatel
        Get
            Return _Vytvoril
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(Vytvoril), _Vytvoril, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_Ziskal_ZiskalUzivatel_Caption", "Získal - užívateľ")>
    Public Property Ziskal As tUzivatel
        Get
            Return _Ziskal
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(Ziskal), _Ziskal, value)
        End Set
    End Property

End Class
