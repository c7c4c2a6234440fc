' Defines three classes built on tDphBase, plus a validator. tDphUzavretyVykaz is a persisted item
' of a closed statement: it links to a tDphVykaz, to detail rows for the base and the tax, and to
' a tKontrolnyVykazDetail, and it derives a group, a row label and a signed amount through XPO
' alias expressions. Assigning its DokladFS also fills one typed private document field, chosen by
' the runtime type, and a read-only alias property exposes each of those fields. tDphPreTlac is a
' non-persistent holder for printing: it keeps the document passed to its constructor, and callers
' fill in the print totals. tDphBaseValidator registers one rule: DphPlnenie is required as soon
' as any statement value is filled in.
Option Explicit On

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata.Helpers

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Položka DPH uzavretého výkazu", "Položky DPH uzavretého výkazu")>
Public Class tDphUzavretyVykaz
    Inherits tDphBase
    ''' <summary>
    ''' Shared fields hold one value for all instances, and NonPersistent keeps XPO from mapping
    ''' them to a column.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type
    ''' <summary>
    ''' Backing fields for the persisted properties below; the setters write them only through
    ''' SetPropertyValue, so XPO records the change and OnChanged runs.
    ''' </summary>
    Private _toDelete As Boolean
    Private _dphPolozkaOid As Guid
    Private _Vykaz As tDphVykaz
    Private _VykazDetailZaklad As tDphVykazDetail
    Private _VykazDetailDPH As tDphVykazDetail
    Private _KontrolnyVykazDetail As tKontrolnyVykazDetail
    Private _kodSV As eSuhrnnyVykazKod
#Region "Pocitane kolekcie"

#End Region

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Indexed makes XPO create a database index on this column, so filtering rows by this flag
    ''' does not scan the whole table.
    ''' </summary>
    <Indexed>
    Public Property ToDelete As Boolean
        Get
            Return _toDelete
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ToDelete", _toDelete, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored as a plain Guid value rather than an object reference, so XPO creates no association
    ''' for it; the index supports lookups by this value.
    ''' </summary>
    <Indexed>
    Public Property DphPolozkaOid As Guid
        Get
            Return _dphPolozkaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("DphPolozkaOid", _dphPolozkaOid, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(Vykaz), "Výkaz DPH")>
    <GroupField("Výkaz DPH")>
    <ClearReference>
    <NeklonovatRocna>
    Public Property Vykaz As tDphVykaz
        Get
            Return _Vykaz
        End Get
        Set(ByVal value As tDphVykaz)
            ' SetPropertyValue stores the new reference and raises the change notification only
            ' when it differs from the current one.
            SetPropertyValue(Of tDphVykaz)("Vykaz", _Vykaz, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(VykazDetailZaklad), "Výkaz detail základ")>
    <GroupField("Výkaz DPH")>
    <ClearReference>
    <NeklonovatRocna>
    Public Property VykazDetailZaklad As tDphVykazDetail
        Get
            Return _VykazDetailZaklad
        End Get
        Set(ByVal value As tDphVykazDetail)
            SetPropertyValue(Of tDphVykazDetail)("VykazDetailZaklad", _VykazDetailZaklad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(VykazDetailDPH), "Výkaz detail DPH")>
    <GroupField("Výkaz DPH")>
    <ClearReference>
    <NeklonovatRocna>
    Public Property VykazDetailDPH As tDphVykazDetail
        Get
            Return _VykazDetailDPH
        End Get
        Set(ByVal value As tDphVykazDetail)
            SetPropertyValue(Of tDphVykazDetail)("VykazDetailDPH", _VykazDetailDPH, value)
        End Set
    End Property
    ''' <summary>
    ''' The group comes from the base detail when one is linked, otherwise from the tax detail,
    ''' otherwise 0. For example, with VykazDetailZaklad set, the tax detail is ignored even if
    ''' present; with both set to null, the alias yields 0.
    ''' </summary>
    <PersistentAlias("iif(isnull(VykazDetailZaklad),iif(isnull(VykazDetailDPH),0,VykazDetailDPH.Definicia.DphVykazDefiniciaRiadok.Skupina),VykazDetailZaklad.Definicia.DphVykazDefiniciaRiadok.Skupina)")>
    Public ReadOnly Property Skupina As eSkupinaVykazuDPH
        Get
            ' The alias result is converted to Integer before the enum cast; if the expression
            ' yields null, CInt of Nothing gives 0, the same value as the no-detail case.
            Return CType(CInt(EvaluateAlias(NameOf(Skupina))), eSkupinaVykazuDPH)
        End Get
    End Property
    ''' <summary>
    ''' Each link in the chain is checked for null, and the first missing step yields an empty
    ''' string. For example, a linked detail whose Riadok is null gives '' rather than an evaluation
    ''' error.
    ''' </summary>
    <PersistentAlias("iif(isnull(KontrolnyVykazDetail),'',iif(isnull(KontrolnyVykazDetail.Riadok),'',iif(isnull(KontrolnyVykazDetail.Riadok.Definicia),'',KontrolnyVykazDetail.Riadok.Definicia.Riadok)))")>
    Public ReadOnly Property RiadokKV As String
        Get
            Return CStr(EvaluateAlias(NameOf(RiadokKV)))
        End Get

    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(KontrolnyVykazDetail), "Kontrolný výkaz detail")>
    <GroupField("Kontrolný výkaz")>
    <ClearReference>
    <NeklonovatRocna>
    Public Property KontrolnyVykazDetail As tKontrolnyVykazDetail
        Get
            Return _KontrolnyVykazDetail
        End Get
        Set(ByVal value As tKontrolnyVykazDetail)
            SetPropertyValue(Of tKontrolnyVykazDetail)("KontrolnyVykazDetail", _KontrolnyVykazDetail, value)
        End Set
    End Property
    Public Property KodSV As eSuhrnnyVykazKod
        Get
            Return _kodSV
        End Get
        Set(ByVal value As eSuhrnnyVykazKod)
            SetPropertyValue(Of eSuhrnnyVykazKod)("KodSV", _kodSV, value)
        End Set
    End Property
    ''' <summary>
    ''' Only DokladFS backs DokladBase here, so a record tied only to a cash or journal document
    ''' reports Nothing, unlike DruhDokladuAkt below.
    ''' </summary>
    <NonPersistent()>
    <MemberDesignTimeVisibility>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(DokladBase), "DokladBase")>
    Public Overrides ReadOnly Property DokladBase As tDoklad
        Get
            Return DokladFS
        End Get
    End Property
    ''' <summary>
    ''' Picks the document type from the first source that is set, in a fixed priority: DokladFS,
    ''' then PokladnaDoklad, then DennikDoklad; with none set it returns Nothing.
    ''' </summary>
    <MemberDesignTimeVisibility>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(DruhDokladuAkt), "Druh dokladu akt.")>
    Public ReadOnly Property DruhDokladuAkt As tDruhUctDokladu
        Get
            Dim druhDokladu As tDruhUctDokladu = Nothing
            If Me.DokladFS IsNot Nothing Then
                ' The DokladFS source exposes its type through DruhUctDokladu, while the other two
                ' use DruhDokladu.
                druhDokladu = Me.DokladFS.DruhUctDokladu
            ElseIf Me.PokladnaDoklad IsNot Nothing Then
                druhDokladu = Me.PokladnaDoklad.DruhDokladu
            ElseIf Me.DennikDoklad IsNot Nothing Then
                druhDokladu = Me.DennikDoklad.DruhDokladu
            End If
            Return druhDokladu
        End Get
    End Property
    ''' <summary>
    ''' The sign depends on DphPlnenie.PV. With DphVykaz 50, a PV of 200 gives 50 and any other PV
    ''' gives -50.
    ''' </summary>
    <PersistentAlias("iif(DphPlnenie.PV=200,DphVykaz, DphVykaz*-1)")>
    <GroupField("Sumár|Výkaz DPH|Celkom")>
    Public ReadOnly Property OdvodDPH As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(OdvodDPH)))
        End Get
    End Property
    ''' <summary>
    ''' Private persisted field mapped to its own column; it has no public setter and is written
    ''' only by the DokladFS setter. The same pattern repeats for the five typed document fields
    ''' below.
    ''' </summary>
    <Persistent("DokladPDFD")>
    <NeklonovatRocna>
    Private _DokladPDFD As tDokladPDFD
    ''' <summary>
    ''' The alias points at the private field, so the read-only property can be used in criteria and
    ''' sorting; the getter evaluates the alias by the property name.
    ''' </summary>
    <PersistentAlias("_DokladPDFD")>
    <GroupField("Doklad")>
    Public ReadOnly Property DokladPDFD As tDokladPDFD
        Get
            Return CType(EvaluateAlias("DokladPDFD"), tDokladPDFD)
        End Get
    End Property

    <Persistent("DokladPDFV")>
    <NeklonovatRocna>
    Private _DokladPDFV As tDokladPDFV
    <PersistentAlias("_DokladPDFV")>
    <GroupField("Doklad")>
    Public ReadOnly Property DokladPDFV As tDokladPDFV
        Get
            Return CType(EvaluateAlias("DokladPDFV"), tDokladPDFV)
        End Get
    End Property

    <Persistent("DokladVE")>
    <NeklonovatRocna>
    Private _DokladVE As tDokladVE
    <PersistentAlias("_DokladVE")>
    <GroupField("Doklad")>
    Public ReadOnly Property DokladVE As tDokladVE
        Get
            Return CType(EvaluateAlias("DokladVE"), tDokladVE)
        End Get
    End Property
    <Persistent("DokladPE")>
    <NeklonovatRocna>
    Private _DokladPE As tDokladPE
    <PersistentAlias("_DokladPE")>
    <GroupField("Doklad")>
    Public ReadOnly Property DokladPE As tDokladPE
        Get
            Return CType(EvaluateAlias("DokladPE"), tDokladPE)
        End Get
    End Property
    <Persistent("DokladPI")>
    <NeklonovatRocna>
    Private _DokladPI As tDokladPI
    <PersistentAlias("_DokladPI")>
    <GroupField("Doklad")>
    Public ReadOnly Property DokladPI As tDokladPI
        Get
            Return CType(EvaluateAlias("DokladPI"), tDokladPI)
        End Get
    End Property
    <Persistent("DokladVI")>
    <NeklonovatRocna>
    Private _DokladVI As tDokladVI
    <PersistentAlias("_DokladVI")>
    <GroupField("Doklad")>
    Public ReadOnly Property DokladVI As tDokladVI
        Get
            Return CType(EvaluateAlias("DokladVI"), tDokladVI)
        End Get
    End Property
#Region "Prenos DPH hlaseny pre dany rok"
    ''' <summary>
    ''' Persisted through SetPropertyValue like the other properties; NameOf keeps the
    ''' change-notification name in step with the property name.
    ''' </summary>
    Private _PrenosDphRok As eDphRok
    <NeklonovatRocna>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(PrenosDphRok), "Prenos DPH medzi rokmi")>
    Public Property PrenosDphRok As eDphRok
        Get
            Return _PrenosDphRok
        End Get
        Set(ByVal value As eDphRok)
            SetPropertyValue(Of eDphRok)(NameOf(PrenosDphRok), _PrenosDphRok, value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Returns an empty string for every instance of this class.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
#Region "Zdroj udajov"
    Private _dokladFS As tDokladFS
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(DokladFS), "DokladFS")>
    <GroupField("Doklad")>
    <NeklonovatRocna>
    Public Property DokladFS As tDokladFS
        Get
            Return _dokladFS
        End Get
        Set(ByVal value As tDokladFS)
            ' The generic reference is stored first; the typed fields below are then set to the
            ' same object.
            SetPropertyValue(Of tDokladFS)("DokladFS", _dokladFS, value)
            ' While XPO loads the object, the setter skips the type tests, because the typed
            ' fields are read from their own columns. Assigning Nothing leaves any typed field
            ' that was filled earlier as it was.
            If Not IsLoading And value IsNot Nothing Then
                ' Each type test is a separate If, so the object lands in every typed field whose
                ' type it matches. These assignments write the fields directly, without
                ' SetPropertyValue.
                If TypeOf value Is tDokladVE Then _DokladVE = DirectCast(CObj(value), tDokladVE)
                If TypeOf value Is tDokladPE Then _DokladPE = DirectCast(CObj(value), tDokladPE)
                If TypeOf value Is tDokladVI Then _DokladVI = DirectCast(CObj(value), tDokladVI)
                If TypeOf value Is tDokladPI Then _DokladPI = DirectCast(CObj(value), tDokladPI)
                If TypeOf value Is tDokladPDFV Then _DokladPDFV = DirectCast(CObj(value), tDokladPDFV)
                If TypeOf value Is tDokladPDFD Then _DokladPDFD = DirectCast(CObj(value), tDokladPDFD)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The cash document is the second source consulted by DruhDokladuAkt.
    ''' </summary>
    Private _PokladnaDoklad As tPokladnicnyDoklad
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(PokladnaDoklad), "Pokladničný doklad")>
    <GroupField("Doklad")>
    <NeklonovatRocna>
    Public Property PokladnaDoklad As tPokladnicnyDoklad
        Get
            Return _PokladnaDoklad
        End Get
        Set(ByVal value As tPokladnicnyDoklad)
            SetPropertyValue(Of tPokladnicnyDoklad)("PokladnaDoklad", _PokladnaDoklad, value)
        End Set
    End Property
    ''' <summary>
    ''' The journal document is the last source consulted by DruhDokladuAkt.
    ''' </summary>
    Private _dennikDoklad As tDennikDoklad
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(DennikDoklad), "Denník")>
    <GroupField("Doklad")>
    <NeklonovatRocna>
    Public Property DennikDoklad As tDennikDoklad
        Get
            Return _dennikDoklad
        End Get
        Set(ByVal value As tDennikDoklad)
            SetPropertyValue(Of tDennikDoklad)("DennikDoklad", _dennikDoklad, value)
        End Set
    End Property
#End Region
#Region "Povinne standard metody"


    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


    Public Overrides Sub [Delete]()

        ' The base deletion runs first, so IsDeleted reflects its outcome.
        MyBase.Delete()

        If Me.IsDeleted Then

        End If

    End Sub

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' The base handler runs before the AplikacnaLogikaVypnuta check, so base change handling
        ' happens even when that flag is set.
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Exit Sub

    End Sub

    Protected Overrides Sub OnSaving()

        ' Base saving logic runs before the AplikacnaLogikaVypnuta check, whatever the flag's
        ' value.
        MyBase.OnSaving()
        If AplikacnaLogikaVypnuta Then Exit Sub

    End Sub

#End Region
End Class
''' <summary>
''' NonPersistent on the class means XPO maps no table for it; instances exist only in memory, and
''' it is marked for both EcoSun and FiskalPRO.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<Aplikacia(eAplikaciaTyp.FiskalPRO)>
<NonPersistent>
Public Class tDphPreTlac
    Inherits tDphBase

#Region "Zdrojove bussiness objekty"
    ''' <summary>
    ''' Set only by the two-argument constructor; there is no setter, so the document cannot be
    ''' replaced after construction.
    ''' </summary>
    Private _DokladBase As tDoklad = Nothing
    Public Overrides ReadOnly Property DokladBase As tDoklad
        Get
            Return _DokladBase
        End Get
    End Property
    Private _DokladFS As tDokladFS
    Public Property DokladFS As tDokladFS
        Get
            ' The getter casts the constructor's document, not the _DokladFS field that the setter
            ' writes. It returns Nothing when no document was given and throws
            ' InvalidCastException when that document is not a tDokladFS.
            Return CType(CObj(_DokladBase), tDokladFS)
        End Get
        Set(value As tDokladFS)
            SetPropertyValue(Of tDokladFS)("DokladFS", _DokladFS, value)
        End Set
    End Property
#End Region


#Region "Dph - ine vlastnosti"
    <DXDisplayName(GetType(tDphPreTlac), "EcoSunDataRes", NameOf(PercentoDph), "Percento DPH")>
    Public ReadOnly Property PercentoDph As Decimal
        Get
            ' A missing rate is reported as -1 rather than 0, which keeps it apart from a real
            ' zero rate.
            If Me.DphSadzba Is Nothing Then Return -1
            Return Me.DphSadzba.Percento
        End Get
    End Property
    <DXDisplayName(GetType(tDphPreTlac), "EcoSunDataRes", NameOf(PercentoDph), "Percento DPH + plnenie pri 0%")>
    Public ReadOnly Property PercentoDphPlusPlneniePre0PercentPreTlac As String
        Get
            If Me.DphSadzba Is Nothing Then Return "-1"
            ' The PDP suffix is added only when the rate is exactly 0 and the DphPlnenie code is
            ' "N03". The format "0.##" drops trailing zeros and keeps at most two decimals: 20
            ' gives "20%", 10.5 gives "10.5%" (decimal separator per current culture), and 0 with
            ' N03 gives "0% (PDP)".
            If Me.DphSadzba.Percento = 0 AndAlso Me.DphPlnenie.Kod = "N03" Then
                Return $"{Me.DphSadzba.Percento:0.##}% (PDP)"
            Else
                Return $"{Me.DphSadzba.Percento:0.##}%"
            End If

        End Get
    End Property
#End Region
#Region "Docasne pre tlac"
    ''' <summary>
    ''' The print totals that follow are plain stored values; no member of this class derives them,
    ''' so they hold whatever the caller assigns.
    ''' </summary>
    Private _zakladTlac As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Zaklad", "Základ")>
    <GroupField("Sumár|Doklad|Tuzemská mena")>
    Public Property ZakladTlac As Decimal
        Get
            Return _zakladTlac
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZakladTlac", _zakladTlac, value)
        End Set
    End Property
    Private _dphTlac As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DPH", "Dph")>
    <GroupField("Sumár|Doklad|Tuzemská mena")>
    Public Property DphTlac As Decimal
        Get
            Return _dphTlac
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DphTlac", _dphTlac, value)
        End Set
    End Property
    Private _celkomTlac As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Celkom", "Celkom")>
    <GroupField("Sumár|Doklad|Tuzemská mena")>
    Public Property CelkomTlac As Decimal
        Get
            Return _celkomTlac
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CelkomTlac", _celkomTlac, value)
        End Set
    End Property

    ''' <summary>
    ''' Dph has the value 0, the default for the backing field, so a new instance reports the Dph
    ''' section until Sekcia is assigned.
    ''' </summary>
    Public Enum eSekcia As Integer
        Dph = 0
        PDFa = 1
    End Enum
    Private _sekcia As eSekcia
    Public Property Sekcia As eSekcia
        Get
            Return _sekcia
        End Get
        Set(ByVal value As eSekcia)
            SetPropertyValue(Of eSekcia)("Sekcia", _sekcia, value)
        End Set
    End Property
    ''' <summary>
    ''' The CM variants mirror ZakladTlac, DphTlac and CelkomTlac as separate values; nothing here
    ''' keeps them consistent with those fields.
    ''' </summary>
    Private _zakladTlacCM As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ZakladCM", "Základ CM")>
    <GroupField("Sumár|Doklad|Tuzemská mena")>
    Public Property ZakladTlacCM As Decimal
        Get
            Return _zakladTlacCM
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZakladTlacCM", _zakladTlacCM, value)
        End Set
    End Property
    Private _dphTlacCM As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DPHCM", "Dph CM")>
    <GroupField("Sumár|Doklad|Tuzemská mena")>
    Public Property DphTlacCM As Decimal
        Get
            Return _dphTlacCM
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DphTlacCM", _dphTlacCM, value)
        End Set
    End Property
    Private _celkomTlacCM As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "CelkomCM", "Celkom CM")>
    <GroupField("Sumár|Doklad|Tuzemská mena")>
    Public Property CelkomTlacCM As Decimal
        Get
            Return _celkomTlacCM
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CelkomTlacCM", _celkomTlacCM, value)
        End Set
    End Property
    ''' <summary>
    ''' Per-rate totals, one group for each of Zakladna, Znizena and Nulova; the Nulova group has
    ''' only a base and a total, with no tax amount member.
    ''' </summary>
    Private _zakladnaZaklad As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(ZakladnaZaklad), "Základná základ")>
    Public Property ZakladnaZaklad As Decimal
        Get
            Return _zakladnaZaklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZakladnaZaklad", _zakladnaZaklad, value)
        End Set
    End Property
    Private _zakladnaDph As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(ZakladnaDph), "Základná DPH")>
    Public Property ZakladnaDph As Decimal
        Get
            Return _zakladnaDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZakladnaDph", _zakladnaDph, value)
        End Set
    End Property
    Private _zakladnaCelkom As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(ZakladnaCelkom), "Základná celkom")>
    Public Property ZakladnaCelkom As Decimal
        Get
            Return _zakladnaCelkom
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZakladnaCelkom", _zakladnaCelkom, value)
        End Set
    End Property
    Private _znizenaZaklad As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(ZnizenaZaklad), "Znížená základ")>
    Public Property ZnizenaZaklad As Decimal
        Get
            Return _znizenaZaklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZnizenaZaklad", _znizenaZaklad, value)
        End Set
    End Property
    Private _znizenaDph As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(ZnizenaDph), "Znížená DPH")>
    Public Property ZnizenaDph As Decimal
        Get
            Return _znizenaDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZnizenaDph", _znizenaDph, value)
        End Set
    End Property
    Private _znizenaCelkom As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(ZnizenaCelkom), "Znížená celkom")>
    Public Property ZnizenaCelkom As Decimal
        Get
            Return _znizenaCelkom
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZnizenaCelkom", _znizenaCelkom, value)
        End Set
    End Property
    Private _nulovaZaklad As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(NulovaZaklad), "Nulová základ")>
    Public Property NulovaZaklad As Decimal
        Get
            Return _nulovaZaklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("NulovaZaklad", _nulovaZaklad, value)
        End Set
    End Property
    Private _nulovaCelkom As Decimal
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", NameOf(NulovaCelkom), "Nulová celkom")>
    Public Property NulovaCelkom As Decimal
        Get
            Return _nulovaCelkom
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("NulovaCelkom", _nulovaCelkom, value)
        End Set
    End Property


#End Region
    ''' <summary>
    ''' With this constructor DokladBase stays Nothing, so DokladFS returns Nothing.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Sub New(ByVal session As UnitOfWorkEcoSun, ByVal pDoklad As tDoklad)
        MyBase.New(session)
        ' Stores the document directly in the field; it is not set through SetPropertyValue, so no
        ' change notification is raised.
        _DokladBase = pDoklad
    End Sub


    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property


End Class
''' <summary>
''' Validator for tDphBase objects; its single rule is registered in Init.
''' </summary>
Public Class tDphBaseValidator
    Inherits ValidatorBase
    Public Class ValidaciaDphPlnenie
        Inherits ValidacnePravidlo

        Public Sub New()
            ' NameOf ties the rule to the DphPlnenie member, so a rename updates it; the "!"
            ' suffix is appended as-is.
            Me.PropertyName = NameOf(tDphBase.DphPlnenie) & "!"
        End Sub

        ''' <summary>
        ''' The message and the Critical error type are reset on each validation, because Validacia
        ''' calls this method first.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "DPH plnenie musí byť zadané"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            ' The object is cast to tDphBase; CType throws InvalidCastException for any other
            ' type.
            Dim item As tDphBase = CType(CObj(BussinessObjekt), tDphBase)
            ' Or evaluates all three tests. Any non-zero ZakladVykaz or DphVykaz, or a DatumVykaz
            ' that differs from its default, makes DphPlnenie mandatory. For example, ZakladVykaz
            ' 100 with no DphPlnenie fails, while all-zero values with no date pass even without
            ' DphPlnenie.
            If item.ZakladVykaz <> 0 Or item.DphVykaz <> 0 Or item.DatumVykaz <> Nothing Then
                If item.DphPlnenie Is Nothing Then Return False
            End If
            Return True
        End Function
    End Class
    Public Overrides Sub Init()
        MyBase.Init()
        ' Runs after the base initialisation and registers the DphPlnenie rule with this validator
        ' instance as owner.
        Me.PridajPravidlo(New ValidaciaDphPlnenie, Me)
    End Sub
End Class
