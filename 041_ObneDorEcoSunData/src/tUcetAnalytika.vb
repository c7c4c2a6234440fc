' Defines an XPO persistent analytic-account record that references a synthetic account through
' the "ana-Syn" association. Its attributes give the framework the applications that use it, the
' import key (Ucet), what to keep on cleaning and how records are marked. Every setter goes
' through SetPropertyValue, which records the change and calls OnChanged. OnChanged copies Typ
' from the assigned synthetic account unless application logic is switched off. Read-only aliases
' build account-number prefixes and an "account - name" label as XPO criteria expressions, and
' LogString identifies the record by its account number.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.Vyroba), Aplikacia(eAplikaciaTyp.PolosProtect), Aplikacia(eAplikaciaTyp.Vizitky)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Stala), NazovTabulkyAttribute("Analytický účet", "Analytické účty")>
<ZachovatPriCisteni(eZachovat.Template)>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.Bool)>
<KeyPropertyForImport("Ucet")>
Public Class tUcetAnalytika
    Inherits XpoEcoSun


#Region "Nastavenia pre jednotlivé aplikácie"

    ''' <summary>
    ''' Because this field is Shared, one value serves every instance, and NonPersistent keeps XPO
    ''' from mapping it to a column.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As System.Type

#End Region

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Each construction passes a new tUcetAnalytikaValidator through
        ' ValidatorGlobal.PridajValidator, and whatever that returns becomes this object's
        ' validator through InitValidator.
        InitValidator(ValidatorGlobal.PridajValidator(New tUcetAnalytikaValidator))
    End Sub

    Private _syntetika As tUcetSyntetika
    ''' <summary>
    ''' XPO pairs this reference with the collection on tUcetSyntetika by the association name, so
    ''' "ana-Syn" must match on both sides.
    ''' </summary>
    <Association("ana-Syn")>
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "Syntetika", "Syntetika")>
    Public Property Syntetika As tUcetSyntetika
        Get
            Return _syntetika
        End Get
        Set(value As tUcetSyntetika)
            ' Assigning here raises OnChanged with "Syntetika", which then overwrites Typ with the
            ' synthetic account's type.
            SetPropertyValue(Of tUcetSyntetika)("Syntetika", _syntetika, value)
        End Set
    End Property

    Private _ucet As String
    ''' <summary>
    ''' Ucet is indexed and is also the key named in KeyPropertyForImport and the source of the
    ''' substring aliases below, and Size(100) caps the column length.
    ''' </summary>
    <Size(100), DevExpress.Xpo.Indexed()>
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "Ucet", "Účet")>
    Public Property Ucet As String
        Get
            Return _ucet
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Ucet", _ucet, value)
        End Set
    End Property

    Private _nazov As String
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    Private _nazovJazyk1 As String
    ''' <summary>
    ''' Each of NazovJazyk1 to NazovJazyk4 is limited to 255 characters, while Nazov has no Size
    ''' attribute and keeps XPO's default string length.
    ''' </summary>
    <Size(255)>
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "NazovJazyk1", "Názov EN")>
    Public Property NazovJazyk1 As String
        Get
            Return _nazovJazyk1
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("NazovJazyk1", _nazovJazyk1, value)
        End Set
    End Property

    Private _nazovJazyk2 As String
    <Size(255)>
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "NazovJazyk2", "Názov DE")>
    Public Property NazovJazyk2 As String
        Get
            Return _nazovJazyk2
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("NazovJazyk2", _nazovJazyk2, value)
        End Set
    End Property

    Private _nazovJazyk3 As String
    <Size(255)>
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "NazovJazyk3", "Názov 3")>
    Public Property NazovJazyk3 As String
        Get
            Return _nazovJazyk3
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("NazovJazyk3", _nazovJazyk3, value)
        End Set
    End Property

    Private _nazovJazyk4 As String
    <Size(255)>
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "NazovJazyk4", "Názov 4")>
    Public Property NazovJazyk4 As String
        Get
            Return _nazovJazyk4
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("NazovJazyk4", _nazovJazyk4, value)
        End Set
    End Property


    Private _oznacX As String
    ''' <summary>
    ''' This one-character column holds the record mark that the class-level VXOznac attribute
    ''' refers to, and its caption is looked up under tDoklad's resource key rather than this
    ''' class's key.
    ''' </summary>
    <ShowInGrid()>
    <Size(1),
        DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "OznacX", "Označ X")>
    <Indexed()>
    Public Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("OznacX", _oznacX, value)
        End Set
    End Property

    Private _typ As eTypUctu
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eTypUctu
        Get
            Return _typ
        End Get
        Set(value As eTypUctu)
            SetPropertyValue(Of eTypUctu)("Typ", _typ, value)
        End Set
    End Property

    Private _SledovatHS As Boolean
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "SledovatHS", "Sledovať HS")>
    <HromadnaZmenaPovolena("")>
    Public Property SledovatHS As Boolean
        Get
            Return _SledovatHS
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SledovatHS", _SledovatHS, value)
        End Set
    End Property

    ''' <summary>
    ''' PersistentAttribute stores this reference in a column named "Hs", so the column name differs
    ''' in case from the property name HS.
    ''' </summary>
    Private _hs As tHS
    <PersistentAttribute("Hs"),
        DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "AnalytHs", "HS"),
        HromadnaZmenaPovolena("Cislo")
    >
    Public Property HS As tHS
        Get
            Return _hs
        End Get
        ' Nemenime fixne na null, lebo to neviem spravit z core
        Set(value As tHS)
            SetPropertyValue(Of tHS)("HS", _hs, value)
        End Set
    End Property

    Private _saldo As Boolean
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "Saldo", "Saldo")>
    <HromadnaZmenaPovolena("")>
    Public Property Saldo As Boolean
        Get
            Return _saldo
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Saldo", _saldo, value)
        End Set
    End Property

    Private _agendaDPH As Boolean
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "AgendaDPH", "Agenda DPH")>
    Public Property AgendaDPH As Boolean
        Get
            Return _agendaDPH
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("AgendaDPH", _agendaDPH, value)
        End Set
    End Property

    Private _cudziaMena As Boolean
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "CudziaMena", "Cudzia mena")>
    <HromadnaZmenaPovolena("")>
    Public Property CudziaMena As Boolean
        Get
            Return _cudziaMena
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("CudziaMena", _cudziaMena, value)
        End Set
    End Property

    Private _nedanoveNV As Boolean
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "NedanoveNV", "Nedaňové náklady a výnosy"),
        HromadnaZmenaPovolena("")>
    Public Property NedanoveNV As Boolean
        Get
            Return _nedanoveNV
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NedanoveNV", _nedanoveNV, value)
        End Set
    End Property

    Private _neplatny As Boolean
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "Neplatny", "Neplatný"),
        HromadnaZmenaPovolena("")>
    Public Property Neplatny As Boolean
        Get
            Return _neplatny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Neplatny", _neplatny, value)
        End Set
    End Property

    ''' <summary>
    ''' The base handler runs first so the framework's change handling always happens, and the early
    ''' exit when AplikacnaLogikaVypnuta is set skips only the Typ derivation below.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Exit Sub
        ' When Typ is set inside this block, OnChanged is raised again with "Typ", which fails
        ' this test, so there is no recursion. For example, assigning a synthetic account whose
        ' Typ is some value sets that same Typ here, and clearing Syntetika resets Typ to
        ' Nedefinovaný.
        If propertyName = "Syntetika" Then
            If newValue Is Nothing Then
                Me.Typ = eTypUctu.Nedefinovaný
            Else
                ' The cast is valid because only the Syntetika setter reports this property name,
                ' and that setter accepts only tUcetSyntetika.
                Me.Typ = CType(newValue, tUcetSyntetika).Typ
            End If
        End If
    End Sub


    Private _skupina As tUcetAnalytikaSkupina
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "Skupina", "Skupina")>
    <HromadnaZmenaPovolena("Nazov")>
    Public Property Skupina As tUcetAnalytikaSkupina
        Get
            Return _skupina
        End Get
        Set(value As tUcetAnalytikaSkupina)
            SetPropertyValue(Of tUcetAnalytikaSkupina)("Skupina", _skupina, value)
        End Set
    End Property

    Private _clenenie As String
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "Clenenie", "Členenie"),
        Size(50),
        HromadnaZmenaPovolena("")>
    Public Property Clenenie As String
        Get
            Return _clenenie
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Clenenie", _clenenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Because this is a PersistentAlias, XPO can evaluate Substring(Ucet,0,2) in criteria and
    ''' sorting as well as in memory, so an Ucet of "311001" yields "31" for grouping by the first
    ''' two digits.
    ''' </summary>
    <ShowInGrid(InGrid.Bezny)>
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "UcetPrveDvaZnaky", "Účet prvé dva znaky")>
    <PersistentAlias("Substring(Ucet,0,2)")>
    Public ReadOnly Property UcetPrveDvaZnaky As String
        Get
            Return CStr(Me.EvaluateAlias("UcetPrveDvaZnaky"))
        End Get
    End Property

    ''' <summary>
    ''' In the same way, this alias takes the first character, so "311001" yields "3" for grouping
    ''' by account class.
    ''' </summary>
    <ShowInGrid(InGrid.Bezny)>
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "UcetPrvyZnak", "Účet prvý znak")>
    <PersistentAlias("Substring(Ucet,0,1)")>
    Public ReadOnly Property UcetPrvyZnak As String
        Get
            Return CStr(Me.EvaluateAlias("UcetPrvyZnak"))
        End Get
    End Property

    ''' <summary>
    ''' The label concatenates the number, a literal " - " and the name, so Ucet "311001" and Nazov
    ''' "Odberatelia" give "311001 - Odberatelia".
    ''' </summary>
    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "UcetNazov", "Účet - názov")>
    <PersistentAlias("Ucet+' - '+Nazov")>
    Public ReadOnly Property UcetNazov As String
        Get
            ' EvaluateAlias works on the object's current values, so the label reflects unsaved
            ' edits to Ucet or Nazov.
            Return CStr(Me.EvaluateAlias("UcetNazov"))
        End Get
    End Property

    <DXDisplayName(GetType(tUcetAnalytika), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Log entries identify this record by its account number alone, without the name.
            Return Ucet
        End Get
    End Property

End Class
