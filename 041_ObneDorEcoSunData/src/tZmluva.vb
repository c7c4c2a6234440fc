' Declares two XPO persistent classes, tZmluva and tZmluvaNavrh, that both derive from tZmluvaBase
' and, through ParentTable mapping, are stored in the base class's table. tZmluva holds invoicing
' settings, a link to a tPripad order, an optional parent contract for merging, and header and
' footer rich text, each with a delayed plain-text companion. Its read-only collections and
' aliases query invoices, counters and amendments through the object's unit of work. When Typ
' changes, defaults are copied from the type unless application logic is switched off.
' tZmluvaNavrh adds nine free text fields and a flag that is computed in the database.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Zmluva", "Zmluvy"), VXOznac(VXOznacAttribute.TypOznacovaniaVX.Ciselnik)>
<MapInheritance(MapInheritanceType.ParentTable)>
Public Class tZmluva
    Inherits tZmluvaBase

    ''' <summary>
    ''' Shared and non-persistent, so one value serves every instance of the class and is never
    ''' written to the database.
    ''' </summary>
    <NonPersistent>
    Public Shared [EditForm] As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Stored as a Guid, not an object reference. OnChanged overwrites it from Typ whenever Typ
    ''' changes.
    ''' </summary>
    Private _TypDokladuFA As Guid
    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", "TypDokladuFA", "Oid typu dokladu FA")>
    Public Property TypDokladuFA As Guid
        Get
            Return _TypDokladuFA
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TypDokladuFA", _TypDokladuFA, value)
        End Set
    End Property

    Private _zakazka As tPripad
    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", "Zakazka", "Zákazka")>
    Public Property Zakazka As tPripad
        Get
            Return _zakazka
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue("Zakazka", _zakazka, value)
        End Set
    End Property


    ''' <summary>
    ''' A new collection is built on each read. It holds at most the single linked order, and it is
    ''' empty when Zakazka is Nothing.
    ''' </summary>
    <NonPersistent, Browsable(False)>
    Public ReadOnly Property ZakazkaPrehlad As XPCollectionSun(Of tPripad)
        Get
            If Zakazka Is Nothing Then
                Return New XPCollectionSun(Of tPripad)(Me.Session, False)
            Else
                Return New XPCollectionSun(Of tPripad)(Me.Session, New BinaryOperator("Oid", Zakazka.Oid))
            End If
        End Get
    End Property


    ''' <summary>
    ''' SetRtfText also receives the value together with the companion property name TextVrchnyText,
    ''' so the RTF and its plain-text counterpart are set together.
    ''' </summary>
    Private _textVrchny As String
    <Size(-1)>
    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", "TextVrchny", "Text vrchný")>
    <RtfObsah()>
    Public Property TextVrchny As String
        Get
            Return _textVrchny
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TextVrchny", _textVrchny, value)
            SetRtfText("TextVrchnyText", value)
        End Set
    End Property
    ''' <summary>
    ''' The Delayed attribute names the XPDelayedProperty field below, so the column is loaded only
    ''' when this property is first read. The name must match the field name exactly.
    ''' </summary>
    <Size(-1), Delayed("TextVrchnyDataText")>
    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", "Pro_tZmluva_TextVrchnyText_TextVrchnyText_Caption", "Text vrchný text")>
    Public Property TextVrchnyText As String
        Get
            Return TextVrchnyDataText.Value
        End Get
        Set
            TextVrchnyDataText.Value = Value
        End Set
    End Property
    Dim TextVrchnyDataText As New DevExpress.Xpo.XPDelayedProperty()

    ''' <summary>
    ''' This works like TextVrchny: setting the RTF also passes it to SetRtfText for TextSpodnyText,
    ''' whose delayed column is backed by TextSpodnyDataText.
    ''' </summary>
    Private _textSpodny As String
    <Size(-1)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "TextSpodny", "Text spodný")>
    <RtfObsah()>
    Public Property TextSpodny As String
        Get
            Return _textSpodny
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TextSpodny", _textSpodny, value)
            SetRtfText("TextSpodnyText", value)
        End Set
    End Property
    <Size(-1), Delayed("TextSpodnyDataText")>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Pro_tDokladTyp_TextSpodnyText_TextSpodnyText_Caption", "Text spodný text")>
    Public Property TextSpodnyText As String
        Get
            Return TextSpodnyDataText.Value
        End Get
        Set
            TextSpodnyDataText.Value = Value
        End Set
    End Property
    Dim TextSpodnyDataText As New DevExpress.Xpo.XPDelayedProperty()

    Private _zlucitSoZmluvami As Boolean
    <Nekopirovat>
    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", "ZlucitSoZmluvami", "Zlúčiť so zmluvami")>
    Public Property ZlucitSoZmluvami As Boolean
        Get
            Return _zlucitSoZmluvami
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZlucitSoZmluvami", _zlucitSoZmluvami, value)
        End Set
    End Property


    Private _akoVsPouzitCisloZmluvy As Boolean
    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", "AkoVsPouzitCisloZmluvy", "Ako VS použiť číslo zmluvy")>
    Public Property AkoVsPouzitCisloZmluvy As Boolean
        Get
            Return _akoVsPouzitCisloZmluvy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("AkoVsPouzitCisloZmluvy", _akoVsPouzitCisloZmluvy, value)
        End Set
    End Property

    ''' <summary>
    ''' Self-reference. ZluceneZmluvy lists the contracts that point to this one, and
    ''' PoslednaFakturacia uses the parent's invoices when this is set.
    ''' </summary>
    Private _nadradenaZmluva As tZmluva
    <Nekopirovat>
    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", "NadradenaZmluva", "Nadradená zmluva")>
    Public Property NadradenaZmluva As tZmluva
        Get
            Return _nadradenaZmluva
        End Get
        Set(ByVal value As tZmluva)
            SetPropertyValue("NadradenaZmluva", _nadradenaZmluva, value)
        End Set
    End Property

    Private _navysovat As Boolean
    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", "Navysovat", "Navyšovať")>
    Public Property Navysovat As Boolean
        Get
            Return _navysovat
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Navysovat", _navysovat, value)
        End Set
    End Property

    Private _PredlzitOMesiace As Integer
    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", "PredlzitOMesiace", "Predĺžiť o mesiace")>
    Public Property PredlzitOMesiace As Integer
        Get
            Return _PredlzitOMesiace
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PredlzitOMesiace", _PredlzitOMesiace, value)
        End Set
    End Property

    ''' <summary>
    ''' Not saved. When it is non-empty, Faktury reads invoices from a unit of work opened for that
    ''' year instead of the contract's own one.
    ''' </summary>
    <NonPersistent>
    Public Property RokVE As String

    <ServerCollectionTyp(GetType(tDokladVE))>
    Public ReadOnly Property Faktury As XPServerCollectionSourceSun
        Get
            ' An unsaved contract has no invoices in the database yet. The criteria "False" gives
            ' a source that matches no rows, instead of filtering by an Oid that does not exist
            ' there.
            If Oid = Guid.Empty OrElse Session.IsNewObject(Me) Then
                Return New XPServerCollectionSourceSun(Uow, GetType(tDokladVE), CriteriaOperator.Parse("False"), False)
            Else
                ' By default this is the contract's own unit of work. It is replaced only when
                ' RokVE names a year.
                Dim uowRok As UnitOfWorkEcoSun = Me.Uow
                If Not ExtensionsString.IsEmpty(RokVE) Then
                    uowRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, RokVE, eAplikaciaTyp.EcoSun, "1")
                End If
                ' Invoices belong to this contract when their GeneratorFaOid equals this
                ' contract's Oid.
                Dim xcol = New XPServerCollectionSourceSun(uowRok, GetType(tDokladVE), DevExpress.Data.Filtering.CriteriaOperator.Parse("GeneratorFaOid = ?", Oid), False)
                Return xcol
            End If
        End Get
    End Property

    ''' <summary>
    ''' Collects the device Oids from the items, skipping items that have no device, and loads the
    ''' counters of all those devices in one query. For example, items with devices A, A and none
    ''' give [A, A], and every counter of A is returned. If no item has a device, the result is
    ''' empty.
    ''' </summary>
    Public ReadOnly Property Pocitadla As XPCollectionSun(Of tZariadeniePocitadlo)
        Get
            Dim Zariadenia = (From z As tZmluvaPolozka In Polozky Where z.Zariadenie IsNot Nothing Select z.Zariadenie.Oid).ToArray()
            Dim items = (From p In Uow.Query(Of tZariadeniePocitadlo)() Where Zariadenia.Contains(p.Zariadenie.Oid)).ToList()
            Dim result As New XPCollectionSun(Of tZariadeniePocitadlo)(Uow, False)
            result.AddRange(items)
            Return result
        End Get
    End Property
    Public ReadOnly Property AktualneCenPolozky As XPCollectionSun
        Get
            ' Orders the signed amendments by Datum in ascending order, so the last one is the
            ' latest. If several share that date, the one that comes later in Dodatky wins.
            Dim LastDodatok = (From x As tZmluva In Dodatky Where x.PodpisanyDodatok Order By x.Datum).LastOrDefault()
            If LastDodatok IsNot Nothing Then
                Return LastDodatok.Polozky
            End If
            ' Falls back to the contract's own items when there is no signed amendment.
            Return Polozky
        End Get
    End Property

    Private _kontraktDodavatel As String
    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", "KontraktDodavatel", "Kontrakt dodávateľ")>
    Public Property KontraktDodavatel As String
        Get
            Return _kontraktDodavatel
        End Get
        Set(ByVal value As String)
            SetPropertyValue("KontraktDodavatel", _kontraktDodavatel, value)
        End Set
    End Property

    Public ReadOnly Property ZluceneZmluvy As XPCollectionSun(Of tZmluva)
        Get
            ' A new query runs on each read. It returns the contracts whose NadradenaZmluva is
            ' this one.
            Return New XPCollectionSun(Of tZmluva)(Session, CriteriaOperator.And(CriteriaOperator.Parse("NadradenaZmluva.Oid = ?", Oid)))
        End Get
    End Property

    ''' <summary>
    ''' Evaluated as a database aggregate. ^ refers to this contract. Without a parent, it takes the
    ''' latest Datum of this contract's invoices; with a parent, it takes the latest Datum of the
    ''' parent's invoices.
    ''' </summary>
    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", "PoslednaFakturacia", "Posledná fakturácia")>
    <PersistentAlias("iif(isnull(NadradenaZmluva),[<tDokladVE>][GeneratorFaOid=^.Oid].Max(Datum), [<tDokladVE>][GeneratorFaOid=^.NadradenaZmluva.Oid].Max(Datum))")>
    Public ReadOnly Property PoslednaFakturacia As Date
        Get
            Return EvaluateAlias("PoslednaFakturacia")
        End Get
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tZmluva), "EcoSunDataRes", "DatumZmenyCenyPocitadla", "Dátum poslednej zmeny ceny počítadla")>
    <ShowInGrid(InGrid.Defalt)>
    Public ReadOnly Property DatumZmenyCenyPocitadla As Date
        Get
            ' The null-conditional yields Nothing for items without a device, so the list can
            ' contain Nothing entries as well as duplicates.
            Dim zar = (From p As tZmluvaPolozka In Polozky Select p.Zariadenie?.Oid).ToList()
            ' Takes the latest DatumZmenyCeny across every counter of the contract's devices.
            Dim MaxDatumZmeny As Date = (From z In Uow.Query(Of tZariadeniePocitadlo)() Where zar.Contains(z.Zariadenie.Oid)).Max(Function(x) x.DatumZmenyCeny)
            Return MaxDatumZmeny
        End Get
    End Property
    ''' <summary>
    ''' When application logic is off, the notification is only forwarded to the base class.
    ''' Otherwise, a change of Typ to a non-null type first copies three defaults from the type.
    ''' Each of those assignments raises OnChanged again under its own name, which does not re-enter
    ''' the Typ branch. Setting Typ to Nothing leaves the earlier values in place. The base call
    ''' comes last, so by then the dependent fields already hold the new type's values.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
        Else
            If propertyName = "Typ" Then
                If Me.Typ IsNot Nothing Then
                    Me.DobaSplatnostiFa = Me.Typ.DobaSplatnostiFa
                    Me.FakturacneObdobie = Me.Typ.FakturacneObdobie
                    Me.TypDokladuFA = Me.Typ.TypDokladuFA
                End If
            End If
            MyBase.OnChanged(propertyName, oldValue, newValue)
        End If
    End Sub


End Class

''' <summary>
''' Shares the parent table with tZmluva, so drafts and contracts are rows in the same table.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Návrh zmluvy", "Návrhy zmlúv"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), VXOznac(VXOznacAttribute.TypOznacovaniaVX.Ciselnik)>
<MapInheritance(MapInheritanceType.ParentTable)>
Public Class tZmluvaNavrh
    Inherits tZmluvaBase
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Computed in the database: it is True whenever NavrhZmluva holds any value other than
    ''' Guid.Empty.
    ''' </summary>
    <PersistentAlias("Iif(NavrhZmluva = {00000000-0000-0000-0000-000000000000}, False, True)")>
    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", "VygenerovanaZmluva", "Má vygenerovanú zmluvu")>
    Public ReadOnly Property VygenerovanaZmluva As Boolean
        Get
            Return EvaluateAlias("VygenerovanaZmluva")
        End Get
    End Property
    ''' <summary>
    ''' Text1 through Text9 are plain strings with no display name and no Size(-1), unlike the
    ''' rich-text fields of tZmluva, so they get XPO's default string column length.
    ''' </summary>
    Private _text1 As String
    Public Property Text1 As String
        Get
            Return _text1
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Text1", _text1, Value)
        End Set
    End Property

    Private _text2 As String
    Public Property Text2 As String
        Get
            Return _text2
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Text2", _text2, Value)
        End Set
    End Property

    Private _text3 As String
    Public Property Text3 As String
        Get
            Return _text3
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Text3", _text3, Value)
        End Set
    End Property

    Private _text4 As String
    Public Property Text4 As String
        Get
            Return _text4
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Text4", _text4, Value)
        End Set
    End Property

    Private _text5 As String
    Public Property Text5 As String
        Get
            Return _text5
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Text5", _text5, Value)
        End Set
    End Property

    Private _text6 As String
    Public Property Text6 As String
        Get
            Return _text6
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Text6", _text6, Value)
        End Set
    End Property

    Private _text7 As String
    Public Property Text7 As String
        Get
            Return _text7
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Text7", _text7, Value)
        End Set
    End Property

    Private _text8 As String
    Public Property Text8 As String
        Get
            Return _text8
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Text8", _text8, Value)
        End Set
    End Property

    Private _text9 As String
    Public Property Text9 As String
        Get
            Return _text9
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Text9", _text9, Value)
        End Set
    End Property


End Class
