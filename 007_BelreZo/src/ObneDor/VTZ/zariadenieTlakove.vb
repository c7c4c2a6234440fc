' Defines a persisted XPO equipment object that has almost the same technical fields as
' ZariadeniePHP, but no classifier references and a link to a ZariadenieElektricke record. An
' inspection-due flag is computed on every read from the inspection rows in its Prehliadky
' association. The four aggregated collections belong to the object, and XPO deletes them along
' with it. One unlimited text value is held in a delayed-property holder and fetched from the
' database only when first read.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace BelreZo.ObneDor.VTZ
Public Class ZariadenieTlakove
    Inherits Zariadenie

    ''' <summary>
    ''' Key(True) lets XPO generate this Guid key when objects are saved.
    ''' </summary>
    <Key(True)> Public Oid As Guid

    <DisplayName("Popis zariadenia"), Size(20), ShowInGrid(InGrid.Hidden)> Public PopisZariadenia As String = ""

    <ShowInGrid(InGrid.Hidden), DisplayName("Bezpeč.súčin"), Size(20)> Public BezpecSucin As String = ""

    <DisplayName("Výhrevná plocha (m2)"), ShowInGrid(InGrid.Hidden)> Public VyhrevnaPlocha As Decimal = 0

    <DisplayName("Výkon (MW)"), ShowInGrid(InGrid.Hidden)> Public Vykon As Decimal = 0

    <DisplayName("Tepl. napl. vody"), ShowInGrid(InGrid.Hidden)> Public TeplNaplVody As Decimal = 0

    <DisplayName("Výstupná teplota"), ShowInGrid(InGrid.Hidden)> Public VystupnaTeplota As Decimal = 0

    <DisplayName("Druh paliva"), Size(30), ShowInGrid(InGrid.Hidden)> Public DruhPaliva As String = ""

    <DisplayName("Vnútorný Objem(l)"), ShowInGrid(InGrid.Hidden)> Public PlastObjem As Decimal = 0

    <DisplayName("Najv.prac.tlak (Mpa)"), ShowInGrid(InGrid.Hidden)> Public PlastNajvPracTlak As Decimal = 0

    <DisplayName("Skúš.tlak (Mpa)"), ShowInGrid(InGrid.Hidden)> Public PlastSkusobnyTlak As Decimal = 0

    <DisplayName("Najnižšia prac.teplota"), ShowInGrid(InGrid.Hidden)> Public PlastPracTeplotaNajnizsia As Decimal = 0

    <DisplayName("Najvyšia prac.teplota"), Size(30), ShowInGrid(InGrid.Hidden)> Public PlastPracTeplotaNajvyssia As Decimal = 0

    <DisplayName("Najnižšši prac.pretlak (Mpa)"), ShowInGrid(InGrid.Hidden)> Public PotSysNajnPracPretlak As Decimal = 0

    <DisplayName("Najvyššia prac.teplota (C)"), ShowInGrid(InGrid.Hidden)> Public PotSysNajvPracTeplota As Decimal = 0

    <DisplayName("Skúšobný pretlak (Mpa)"), ShowInGrid(InGrid.Hidden)> Public PotSysSkusPretlak As Decimal = 0

    <DisplayName("Výpočtový pretlak (Mpa)"), ShowInGrid(InGrid.Hidden)> Public PotSysVypocPretlak As Decimal = 0

    <DisplayName("Menovitá svetlosť DN"), ShowInGrid(InGrid.Hidden)> Public PotSysMenovitaSvetlost As Decimal = 0

    <DisplayName("Výkon čerpadla"), Size(20), ShowInGrid(InGrid.Hidden)> Public PotSysVykonCerpadla As String = ""

    <DisplayName("Pracovná látka"), ShowInGrid(InGrid.Hidden), Size(20)> Public PotSysPracovnaLatka As String = ""

    <DisplayName("Dĺžka potreubia (m)"), ShowInGrid(InGrid.Hidden)> Public PotSysDlzkaPotrubia As Decimal = 0

    <DisplayName("Stavebná skúška"), Size(20), ShowInGrid(InGrid.Hidden)> Public StavebnaSkuska As String = ""

    <DisplayName("Bezpečnostné prislušenstvo"), Size(50), ShowInGrid(InGrid.Hidden)> Public BezpecnostnePrislusenstvo As String = ""

    ''' <summary>
    ''' XPO locates this holder through the name in the Delayed attribute, so both must be renamed
    ''' together.
    ''' </summary>
    Private DataBezPrislusenstvo As New DevExpress.Xpo.XPDelayedProperty

    ''' <summary>
    ''' Size Unlimited maps the text to a large column, and Delayed keeps it out of the normal row
    ''' load until the getter first runs. When no value is set, the getter returns Nothing.
    ''' </summary>
    <Delayed("DataBezPrislusenstvo"), DisplayName("Bezp.príslušenstvo"), Size(SizeAttribute.Unlimited)> Public Property BezPrislusenstvo() As String
        Get
            Return CType(DataBezPrislusenstvo.Value, String)
        End Get
        Set(ByVal Value As String)
            DataBezPrislusenstvo.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' References a ZariadenieElektricke record, and stays Nothing until one is assigned.
    ''' </summary>
    <Persistent, Size(15), ShowInGrid(), DisplayName("Zariadenie elektrické")> Public ZariadenieElektricke As ZariadenieElektricke
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Returns True once any linked inspection has a planned date earlier than the current local
    ''' time and no actual date. For example, a plan two days ago with no actual date gives True. If
    ''' there are no inspections, it returns False.
    ''' </summary>
    <DisplayName("Nutná prehliadka"), ShowInGrid()> Public ReadOnly Property TrebaPrehliadku() As Boolean
        Get
            Dim vyst As Boolean = False
            For Each pr As Prehliadka In Prehliadky
                ' Both comparisons are evaluated for each row because And does not short-circuit.
                ' The loop exits at the first overdue row.
                If pr.DatumPlan < Now And pr.DatumSkut = Nothing Then
                    vyst = True
                    Exit For
                End If
            Next
            Return vyst
        End Get
    End Property

    ''' <summary>
    ''' The association string must appear unchanged on the Prehliadka side. Aggregated makes the
    ''' rows owned by this object.
    ''' </summary>
    <Aggregated(), Association("ZariadenieTlakove-Prehliadka", GetType(Prehliadka))> Public ReadOnly Property Prehliadky() As XPCollectionSun
        Get
            Return GetCollection("Prehliadky")
        End Get
    End Property

    <Aggregated(), Association("ZariadenieTlakove-Obrazky", GetType(Obrazok))> Public ReadOnly Property Obrazky() As XPCollectionSun
        Get
            Return GetCollection("Obrazky")
        End Get
    End Property

    <Aggregated(), Association("ZariadenieTlakove-Prilohy", GetType(Priloha))> Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property

    ''' <summary>
    ''' The Periodicita association name, not the property name, is what DefiniciaPrehliadky must
    ''' declare to link back to this type.
    ''' </summary>
    <Aggregated(), Association("ZariadenieTlakove-Periodicita", GetType(DefiniciaPrehliadky))> Public ReadOnly Property DefiniciePrehliadok() As XPCollectionSun
        Get
            Return GetCollection("DefiniciePrehliadok")
        End Get
    End Property
End Class
End Namespace
