' Holds one persisted per-employee attachment row of a health insurance report: the period through
' iObdobie, employee and insurer references, a free-text period label, day counts, rates, income,
' base and premium amounts, and print and reduction flags. Each setter routes through
' SetPropertyValue, so XPO records the change for the current unit of work. PoistneSpolu is the
' only derived value, and it is computed as a persistent alias from three stored premiums. The
' Vykaz reference links each row to its parent report. The nested FieldsClass, reached through the
' lazily created shared Fields, builds property paths for criteria.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NazovTabulky("Výkaz ZP príloha", "Výkazy ZP prílohy")>
<TypTabulky (TypTabulkyAttribute.Ciselnik.Dovidkova)>
<Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun)>
Public Class tVykazZdravotnaPoistovnaPriloha
    Inherits XpoEcoSunRocna
    Implements iObdobie

    ''' <summary>
    ''' These form types belong to the class, not to a record, and NonPersistent keeps them out of
    ''' the table mapping.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' With an empty string, changes to an attachment row add no descriptive text to the base class
    ''' logging.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

#Region "properties"
#Region "Content properties"

    Dim _mesiac As Integer
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property iMesiac As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(value As Integer)
            ' The change is reported under "Mesiac", the same name as MesiacFieldName in
            ' FieldsClass, rather than under the property name iMesiac.
            SetPropertyValue("Mesiac", _mesiac, value)
        End Set
    End Property

    Dim _rok As Integer
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "Rok", "Rok")>
    Public Property iRok As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(value As Integer)
            ' As with the month, the notification name "Rok" matches RokFieldName instead of the
            ' property name iRok.
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property

    Private _zamestnanec As tPamKmen
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "Zamestnanec", "Zamestnanec")>
    <Persistent("PamKmenKmen")>
    Public Property Zamestnanec As tPamKmen
        Get
            Return _zamestnanec
        End Get
        Set(value As tPamKmen)
            SetPropertyValue("Zamestnanec", _zamestnanec, value)
        End Set
    End Property

    Private _zdravotnaPoistovna As tZdravPoistovna
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "ZdravPoistovna", "Zdravotná poisťovňa")>
    <Persistent("ZdravPoistovnaOrg")>
    Public Property ZdravPoistovna As tZdravPoistovna
        Get
            Return _zdravotnaPoistovna
        End Get
        Set(value As tZdravPoistovna)
            SetPropertyValue("ZdravPoistovna", _zdravotnaPoistovna, value)
        End Set
    End Property


    ''' <summary>
    ''' Stored as plain text with no format check here, so any string, including an empty one, is
    ''' accepted unchanged.
    ''' </summary>
    Private _obdobieVykazu As String
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "ObdobieVykazu", "Výkaz obdobie")>
    Public Property ObdobieVykazu As String
        Get
            Return _obdobieVykazu
        End Get
        Set(value As String)
            SetPropertyValue("ObdobieVykazu", _obdobieVykazu, value)
        End Set
    End Property

    Private _pocetDni As Integer
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "PocetDni", "Počet dní")>
    Public Property PocetDni As Integer
        Get
            Return _pocetDni
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetDni", _pocetDni, value)
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the grid (InGrid.No) but still persisted and editable; only the display differs
    ''' from the Yes columns.
    ''' </summary>
    Private _pocetDniPN As Integer
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "PocetDniPN", "Počet dní PN")>
    Public Property PocetDniPN As Integer
        Get
            Return _pocetDniPN
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetDniPN", _pocetDniPN, value)
        End Set
    End Property

    Private _pocDniOMbezDavky As Integer
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "PocDniOMbezDavky", "Počet dní otcovské bez dávky")>
    Public Property PocDniOMbezDavky As Integer
        Get
            Return _pocDniOMbezDavky
        End Get
        Set(value As Integer)
            SetPropertyValue("PocDniOMbezDavky", _pocDniOMbezDavky, value)
        End Set
    End Property

    ''' <summary>
    ''' Rates are stored as given, and nothing in this class multiplies them by VymeriavaciZaklad to
    ''' produce the premium amounts.
    ''' </summary>
    Private _sadzbaZamestnanec As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "SadzbaZamestnanec", "Sadzba zamestnanec")>
    Public Property SadzbaZamestnanec As Decimal
        Get
            Return _sadzbaZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue("SadzbaZamestnanec", _sadzbaZamestnanec, value)
        End Set
    End Property

    Private _sadzbaZamestnavatel As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "SadzbaZamestnavatel", "Sadzba zamestnavatel")>
    Public Property SadzbaZamestnavatel As Decimal
        Get
            Return _sadzbaZamestnavatel
        End Get
        Set(value As Decimal)
            SetPropertyValue("SadzbaZamestnavatel", _sadzbaZamestnavatel, value)
        End Set
    End Property


    Private _prijemCelkom As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "PrijemCelkom", "Príjem celkom")>
    Public Property PrijemCelkom As Decimal
        Get
            Return _prijemCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrijemCelkom", _prijemCelkom, value)
        End Set
    End Property

    Private _vymeriavaciZaklad As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "VymeriavaciZaklad", "Vymeriavací základ")>
    Public Property VymeriavaciZaklad As Decimal
        Get
            Return _vymeriavaciZaklad
        End Get
        Set(value As Decimal)
            SetPropertyValue("VymeriavaciZaklad", _vymeriavaciZaklad, value)
        End Set
    End Property

    Private _poistneZamestnanec As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "PoistneZamestnanec", "Poistné zamestnanec")>
    Public Property PoistneZamestnanec As Decimal
        Get
            Return _poistneZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoistneZamestnanec", _poistneZamestnanec, value)
        End Set
    End Property
    ''' <summary>
    ''' This top-up amount is the third term of PoistneSpolu, so any value set here changes the
    ''' total directly.
    ''' </summary>
    Private _dopocetDoMinPreZPZnec As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "DopocetDoMinPreZPZnec", "Dopočet do sumy min. preddavku")>
    Public Property DopocetDoMinPreZPZnec As Decimal
        Get
            Return _dopocetDoMinPreZPZnec
        End Get
        Set(value As Decimal)
            SetPropertyValue("DopocetDoMinPreZPZnec", _dopocetDoMinPreZPZnec, value)
        End Set
    End Property

    Private _poistneZamestnavatel As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "PoistneZamestnavatel", "Poistné zamestnaváteľ")>
    Public Property PoistneZamestnavatel As Decimal
        Get
            Return _poistneZamestnavatel
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoistneZamestnavatel", _poistneZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' The total is computed from three stored amounts and has no column of its own. Because it is
    ''' an alias, XPO can also evaluate it inside criteria and sorting. For example, 40 employee
    ''' premium + 100 employer premium + 5 top-up gives 145.
    ''' </summary>
    <PersistentAlias("PoistneZamestnanec + PoistneZamestnavatel + DopocetDoMinPreZPZnec")>
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "PoistneSpolu", "Poistné spolu")>
    Public ReadOnly Property PoistneSpolu As Decimal
        Get
            ' EvaluateAlias runs the expression above against this object's current values on
            ' every read, so the total reflects unsaved edits too.
            Return EvaluateAlias("PoistneSpolu")
        End Get
    End Property

    ''' <summary>
    ''' The income base for the deductible item, other income, the deductible itself and the exempt
    ''' sum are independent stored values; no alias combines them in this class.
    ''' </summary>
    Private _prijemCelkomPreOdpocitPol As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "PrijemCelkomPreOdpocitPol", "Celková výška príjmu pre uplatnenie OP")>
    Public Property PrijemCelkomPreOdpocitPol As Decimal
        Get
            Return _prijemCelkomPreOdpocitPol
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrijemCelkomPreOdpocitPol", _prijemCelkomPreOdpocitPol, value)
        End Set
    End Property

    Private _prijemDalsi As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "PrijemDalsi", "Celková výška ďalších príjmov")>
    Public Property PrijemDalsi As Decimal
        Get
            Return _prijemDalsi
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrijemDalsi", _prijemDalsi, value)
        End Set
    End Property

    Private _odpocitatelnaPolozka As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "OdpocitatelnaPolozka", "Odpočítateľná položka")>
    Public Property OdpocitatelnaPolozka As Decimal
        Get
            Return _odpocitatelnaPolozka
        End Get
        Set(value As Decimal)
            SetPropertyValue("OdpocitatelnaPolozka", _odpocitatelnaPolozka, value)
        End Set
    End Property

    Private _oslobodenaSuma As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "OslobodenaSuma", "Oslobodená suma")>
    Public Property OslobodenaSuma As Decimal
        Get
            Return _oslobodenaSuma
        End Get
        Set(value As Decimal)
            SetPropertyValue("OslobodenaSuma", _oslobodenaSuma, value)
        End Set
    End Property

    ''' <summary>
    ''' A stored flag only; this class does not act on it, so whatever produces the printed
    ''' attachment must check it.
    ''' </summary>
    Dim _netlacitDoPrilohy As Boolean
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "NetlacitDoPrilohy", "Netlačiť do prílohy")>
    Public Property NetlacitDoPrilohy As Boolean
        Get
            Return _netlacitDoPrilohy
        End Get
        Set(value As Boolean)
            SetPropertyValue("NetlacitDoPrilohy", _netlacitDoPrilohy, value)
        End Set
    End Property

    ''' <summary>
    ''' Setting this flag leaves SadzbaZamestnanec and the premium amounts unchanged; any reduction
    ''' must be applied by whoever fills them.
    ''' </summary>
    Private _znizenePoistne As Boolean
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "ZnizenePoistne", "Znížené poistné")>
    Public Property ZnizenePoistne As Boolean
        Get
            Return _znizenePoistne
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZnizenePoistne", _znizenePoistne, value)
        End Set
    End Property

    Private _vZpriPoskytnutiPFP As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPriloha), "EcoSunDataRes", "VZpriPoskytnutiPFP", "VZ pri poskytnutí PFP")>
    Public Property VZpriPoskytnutiPFP As Decimal
        Get
            Return _vZpriPoskytnutiPFP
        End Get
        Set(value As Decimal)
            SetPropertyValue("VZpriPoskytnutiPFP", _vZpriPoskytnutiPFP, value)
        End Set
    End Property

#End Region


    ''' <summary>
    ''' In XPO, setting this reference is what places the row in the parent report's collection. The
    ''' association name "ZPVykaz-ZPVykazPriloha" must match the name declared on the other end.
    ''' </summary>
    Private _vykaz As tVykazZdravotnaPoistovna
    <Association("ZPVykaz-ZPVykazPriloha", GetType(tVykazZdravotnaPoistovna))>
    Public Property Vykaz As tVykazZdravotnaPoistovna
        Get
            Return _vykaz
        End Get
        Set(value As tVykazZdravotnaPoistovna)
            SetPropertyValue("Vykaz", _vykaz, value)
        End Set
    End Property
#End Region

#Region "Type safe fields"


    ''' <summary>
    ''' Builds typed operands for criteria. Each property returns a new instance whose name is the
    ''' path from the root object, so chained calls produce dotted property paths.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' The parameterless constructor is the root, with an empty path, used by the shared Fields
        ''' property.
        ''' </summary>
        Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Takes an already nested path, for example "Vykaz", so later calls can prefix their names
        ''' with it.
        ''' </summary>
        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' The constant holds the persistence name "Mesiac", the same name the iMesiac setter
        ''' notifies under.
        ''' </summary>
        Public Const MesiacFieldName = "Mesiac"
        Public ReadOnly Property Mesiac() As FieldsClass
            Get
                ' GetNestedName joins this instance's path with the field name. At the root it
                ' yields "Mesiac", and under a Vykaz path it yields "Vykaz.Mesiac".
                Return New FieldsClass((MyBase.GetNestedName(MesiacFieldName)))
            End Get
        End Property
        Public Const RokFieldName = "Rok"
        Public ReadOnly Property Rok() As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(RokFieldName)))
            End Get
        End Property
        Public Const ZamestnanecFieldName = "Zamestnanec"
        ''' <summary>
        ''' Returns the employee class's own FieldsClass, so a chain such as Fields.Zamestnanec
        ''' continues into the employee's properties with the path prefix "Zamestnanec.".
        ''' </summary>
        Public ReadOnly Property Zamestnanec() As tPamKmen.FieldsClass
            Get
                Return New tPamKmen.FieldsClass((MyBase.GetNestedName(ZamestnanecFieldName)))
            End Get
        End Property
        Public Const ZdravPoistovnaFieldName = "ZdravPoistovna"
        ''' <summary>
        ''' The path uses the property name "ZdravPoistovna", not the column name ZdravPoistovnaOrg,
        ''' because criteria are written against properties.
        ''' </summary>
        Public ReadOnly Property ZdravPoistovna() As tZdravPoistovna.FieldsClass
            Get
                Return New tZdravPoistovna.FieldsClass((MyBase.GetNestedName(ZdravPoistovnaFieldName)))
            End Get
        End Property
        Public Const ObdobieVykazuFieldName = "ObdobieVykazu"
        Public ReadOnly Property ObdobieVykazu() As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(ObdobieVykazuFieldName)))
            End Get
        End Property
        Public Const SadzbaZamestnanecFieldName = "SadzbaZamestnanec"
        Public ReadOnly Property SadzbaZamestnanec() As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(SadzbaZamestnanecFieldName)))
            End Get
        End Property
        Public Const SadzbaZamestnavatelFieldName = "SadzbaZamestnavatel"
        Public ReadOnly Property SadzbaZamestnavatel() As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(SadzbaZamestnavatelFieldName)))
            End Get
        End Property
        Public Const PrijemCelkomFieldName = "PrijemCelkom"
        Public ReadOnly Property PrijemCelkom() As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(PrijemCelkomFieldName)))
            End Get
        End Property
        Public Const VymeriavaciZakladFieldName = "VymeriavaciZaklad"
        Public ReadOnly Property VymeriavaciZaklad() As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(VymeriavaciZakladFieldName)))
            End Get
        End Property
        Public Const PoistneZamestnanecFieldName = "PoistneZamestnanec"
        Public ReadOnly Property PoistneZamestnanec() As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(PoistneZamestnanecFieldName)))
            End Get
        End Property
        Public Const PoistneZamestnavatelFieldName = "PoistneZamestnavatel"
        Public ReadOnly Property PoistneZamestnavatel() As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(PoistneZamestnavatelFieldName)))
            End Get
        End Property
        ''' <summary>
        ''' PoistneSpolu can be used as a criteria operand even though it has no column, since XPO
        ''' expands the alias expression when it builds the query.
        ''' </summary>
        Public Const PoistneSpoluFieldName = "PoistneSpolu"
        Public ReadOnly Property PoistneSpolu() As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(PoistneSpoluFieldName)))
            End Get
        End Property
        Public Const PrijemCelkomPreOdpocitPolFieldName = "PrijemCelkomPreOdpocitPol"
        Public ReadOnly Property PrijemCelkomPreOdpocitPol() As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(PrijemCelkomPreOdpocitPolFieldName)))
            End Get
        End Property
        Public Const PrijemDalsiFieldName = "PrijemDalsi"
        Public ReadOnly Property PrijemDalsi() As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(PrijemDalsiFieldName)))
            End Get
        End Property
        Public Const OdpocitatelnaPolozkaFieldName = "OdpocitatelnaPolozka"
        Public ReadOnly Property OdpocitatelnaPolozka() As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(OdpocitatelnaPolozkaFieldName)))
            End Get
        End Property
        Public Const VykazFieldName = "Vykaz"
        ''' <summary>
        ''' Returns the parent report's FieldsClass, so a chain through Fields.Vykaz reaches the
        ''' parent's fields under the prefix "Vykaz.".
        ''' </summary>
        Public ReadOnly Property Vykaz() As tVykazZdravotnaPoistovna.FieldsClass
            Get
                Return New tVykazZdravotnaPoistovna.FieldsClass((MyBase.GetNestedName(VykazFieldName)))
            End Get
        End Property

        Public Const PocetDniFieldName = "PocetDni"
        Public ReadOnly Property PocetDni As FieldsClass
            Get
                Return New FieldsClass((MyBase.GetNestedName(PocetDniFieldName)))
            End Get
        End Property

    End Class
    ''' <summary>
    ''' One shared root instance serves all callers; each nested property still creates a fresh
    ''' object, so the root itself is never changed.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' Uses a plain reference test, so no comparison operator of the field class is
            ' invoked. The instance is created on first access and reused after that.
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
#End Region
End Class
