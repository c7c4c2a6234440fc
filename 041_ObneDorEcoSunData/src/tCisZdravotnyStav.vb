' Defines two persistent XPO catalog records and the validator for one of them. tCisZdravotnyStav
' stores a code, a name, a description, two enumSadzbyPoistneho selections and eight boolean
' flags. tDDS extends tOrganizacia, is stored in its parent table, and adds payer, identification,
' payment symbol and attachment path columns. Every property setter goes through SetPropertyValue,
' so XPO sees each change. Each class has a lazily built shared Fields object whose nested
' FieldsClass builds property paths for criteria. Constructing a tDDS registers a tDDSValidator,
' whose single rule requires Nazov to be non-empty and unique; tDDSValidator.ValidaciaNazov reads
' its property name from tDDS.Fields.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw

''' <summary>
''' The attributes give a singular and a plural caption, the application and the catalog table kind;
''' the class has no validator and no extra logic beyond its mapped properties.
''' </summary>
<NazovTabulky("Zdravotný stav", "Zdravotné stavy"), Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tCisZdravotnyStav : Inherits XpoEcoSun

    ''' <summary>
    ''' Shared form types are marked NonPersistent so XPO maps no column for them; nothing in this
    ''' class assigns them, so they stay Nothing until other code sets them.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Private _zdravotnyStavKod As String
    Private _zdravotnyStav As String
    Private _popis As String
    Private _zdravotneSadzby As enumSadzbyPoistneho
    Private _socialneSadzby As enumSadzbyPoistneho
    Private _zdravotne As Boolean
    Private _nemocenske As Boolean
    Private _starobne As Boolean
    Private _invalidne As Boolean
    Private _vNezamestnanosti As Boolean
    Private _urazove As Boolean
    Private _garancne As Boolean
    Private _rezervnyFond As Boolean
    ''' <summary>
    ''' Backing cache for the shared Fields property, created on first access and then reused by
    ''' every caller.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Passes the unit of work to the base class; unlike tDDS, no validator is registered here.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "ZdravotnyStavKod", "Zdravotný stav kód")>
    Public Property ZdravotnyStavKod As String
        Get
            Return _zdravotnyStavKod
        End Get
        Set(value As String)
            ' XPO's SetPropertyValue stores the value in the backing field and raises the change
            ' notification only when the value differs, so assigning the same code again does not
            ' mark the record modified.
            SetPropertyValue("ZdravotnyStavKod", _zdravotnyStavKod, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "ZdravotnyStav", "Zdravotný stav")>
    Public Property ZdravotnyStav As String
        Get
            Return _zdravotnyStav
        End Get
        Set(value As String)
            SetPropertyValue("ZdravotnyStav", _zdravotnyStav, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue("Popis", _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Both rate selections share the enumSadzbyPoistneho type and can be set independently; a new
    ''' record holds the enum's default member until a value is assigned.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "ZdravotneSadzby", "Zdravotné sadzby")>
    Public Property ZdravotneSadzby As enumSadzbyPoistneho
        Get
            Return _zdravotneSadzby
        End Get
        Set(value As enumSadzbyPoistneho)
            SetPropertyValue("ZdravotneSadzby", _zdravotneSadzby, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "SocialneSadzby", "Sociálne sadzby")>
    Public Property SocialneSadzby As enumSadzbyPoistneho
        Get
            Return _socialneSadzby
        End Get
        Set(value As enumSadzbyPoistneho)
            SetPropertyValue("SocialneSadzby", _socialneSadzby, value)
        End Set
    End Property

    ''' <summary>
    ''' The eight boolean flags start False on a new record and are stored as separate columns; none
    ''' of them depends on another in this class.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "Zdravotne", "Zdravotné")>
    Public Property Zdravotne As Boolean
        Get
            Return _zdravotne
        End Get
        Set(value As Boolean)
            SetPropertyValue("Zdravotne", _zdravotne, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "Nemocenske", "Nemocenské")>
    Public Property Nemocenske As Boolean
        Get
            Return _nemocenske
        End Get
        Set(value As Boolean)
            SetPropertyValue("Nemocenske", _nemocenske, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "Starobne", "Starobné")>
    Public Property Starobne As Boolean
        Get
            Return _starobne
        End Get
        Set(value As Boolean)
            SetPropertyValue("Starobne", _starobne, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "Invalidne", "Invalidné")>
    Public Property Invalidne As Boolean
        Get
            Return _invalidne
        End Get
        Set(value As Boolean)
            SetPropertyValue("Invalidne", _invalidne, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "VNezamestnanosti", "V nezamestnanosti")>
    Public Property VNezamestnanosti As Boolean
        Get
            Return _vNezamestnanosti
        End Get
        Set(value As Boolean)
            SetPropertyValue("VNezamestnanosti", _vNezamestnanosti, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "Urazove", "Urazové")>
    Public Property Urazove As Boolean
        Get
            Return _urazove
        End Get
        Set(value As Boolean)
            SetPropertyValue("Urazove", _urazove, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "Garancne", "Garančné")>
    Public Property Garancne As Boolean
        Get
            Return _garancne
        End Get
        Set(value As Boolean)
            SetPropertyValue("Garancne", _garancne, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tCisZdravotnyStav), "EcoSunDataRes", "RezervnyFond", "Rezervný fond")>
    Public Property RezervnyFond As Boolean
        Get
            Return _rezervnyFond
        End Get
        Set(value As Boolean)
            SetPropertyValue("RezervnyFond", _rezervnyFond, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string for every record, whereas tDDS returns its Nazov here.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Shadows hides the inherited Fields, so tCisZdravotnyStav.Fields returns this class's
    ''' FieldsClass with its own field names; the instance is created once and cached in _Fields.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' A FieldsClass built without a name gives plain paths, while one built with a prefix joins it
    ''' through GetNestedName; for example, the root instance yields "Popis", and an instance
    ''' created with "Stav" yields "Stav.Popis".
    ''' </summary>
    Public Shadows Class FieldsClass : Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' These constants must match the property names passed to SetPropertyValue above, because
        ''' both refer to the same persisted members.
        ''' </summary>
        Public Const ZdravotnyStavKodFieldName As String = "ZdravotnyStavKod"
        Public Const ZdravotnyStavFieldName As String = "ZdravotnyStav"
        Public Const PopisFieldName As String = "Popis"
        Public Const ZdravotneSadzbyFieldName As String = "ZdravotneSadzby"
        Public Const SocialneSadzbyFieldName As String = "SocialneSadzby"
        Public Const ZdravotneFieldName As String = "Zdravotne"
        Public Const NemocenskeFieldName As String = "Nemocenske"
        Public Const StarobneFieldName As String = "Starobne"
        Public Const InvalidneFieldName As String = "Invalidne"
        Public Const VNezamestnanostiFieldName As String = "VNezamestnanosti"
        Public Const UrazoveFieldName As String = "Urazove"
        Public Const GarancneFieldName As String = "Garancne"
        Public Const RezervnyFondFieldName As String = "RezervnyFond"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returns a new FieldsClass rather than an OperandProperty, so the result carries the
        ''' nested path and can be extended further; tDDS's field accessors return OperandProperty
        ''' instead.
        ''' </summary>
        Public ReadOnly Property ZdravotnyStavKod As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZdravotnyStavKodFieldName))
            End Get
        End Property

        Public ReadOnly Property ZdravotnyStav As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZdravotnyStavFieldName))
            End Get
        End Property

        Public ReadOnly Property Popis As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PopisFieldName))
            End Get
        End Property

        Public ReadOnly Property ZdravotneSadzby As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZdravotneSadzbyFieldName))
            End Get
        End Property

        Public ReadOnly Property SocialneSadzby As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(SocialneSadzbyFieldName))
            End Get
        End Property

        Public ReadOnly Property Zdravotne As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZdravotneFieldName))
            End Get
        End Property

        Public ReadOnly Property Nemocenske As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(NemocenskeFieldName))
            End Get
        End Property

        Public ReadOnly Property Starobne As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(StarobneFieldName))
            End Get
        End Property

        Public ReadOnly Property Invalidne As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(InvalidneFieldName))
            End Get
        End Property

        Public ReadOnly Property VNezamestnanosti As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(VNezamestnanostiFieldName))
            End Get
        End Property

        Public ReadOnly Property Urazove As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(UrazoveFieldName))
            End Get
        End Property

        Public ReadOnly Property Garancne As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(GarancneFieldName))
            End Get
        End Property

        Public ReadOnly Property RezervnyFond As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(RezervnyFondFieldName))
            End Get
        End Property

    End Class

End Class

''' <summary>Organizácie typu DDS-ky.</summary>
<NazovTabulky("DDS", "DDS-ky"), Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<MapInheritance(MapInheritanceType.ParentTable)>
Public Class tDDS : Inherits tOrganizacia

    ''' <summary>
    ''' Same role as in tCisZdravotnyStav: NonPersistent shared form types that this class never
    ''' assigns.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Private _ddsCisloPlatitela As String
    Private _ddsIdentifikacnaSkratka As String
    Private _variabilnySymbol As String
    Private _konstantnySymbol As String
    Private _specifickySymbol As String
    Private _UlozeniePriloh As String
    ''' <summary>
    ''' Cache for tDDS.Fields; separate from the base class cache because the field is declared
    ''' again here.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' The base constructor runs first, so inherited organization state exists before the validator
    ''' is attached.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' A new tDDSValidator is created on every construction and handed to
        ' ValidatorGlobal.PridajValidator, whose result is passed to InitValidator for this
        ' record.
        InitValidator(ValidatorGlobal.PridajValidator(New tDDSValidator))
    End Sub

    ''' <summary>Číslo plietiteľa.</summary>
    <Size(10)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDDS), "EcoSunDataRes", "DdsCisloPlatitela", "Číslo platiteľa")>
    Public Property DdsCisloPlatitela As String
        Get
            Return _ddsCisloPlatitela
        End Get
        Set(value As String)
            SetPropertyValue("DdsCisloPlatitela", _ddsCisloPlatitela, value)
        End Set
    End Property

    ''' <summary>Identifikačná skratka.</summary>
    <Size(10)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDDS), "EcoSunDataRes", "DdsIdentifikacnaSkratka", "Identifikačná skratka")>
    Public Property DdsIdentifikacnaSkratka As String
        Get
            Return _ddsIdentifikacnaSkratka
        End Get
        Set(value As String)
            SetPropertyValue("DdsIdentifikacnaSkratka", _ddsIdentifikacnaSkratka, value)
        End Set
    End Property

    ''' <summary>Variabilný symbol QR prikazu na uhradu.</summary>
    <Size(10)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDDS), "EcoSunDataRes", "VariabilnySymbol", "Variabilný symbol")>
    Public Property VariabilnySymbol As String
        Get
            Return _variabilnySymbol
        End Get
        Set(value As String)
            SetPropertyValue("VariabilnySymbol", _variabilnySymbol, value)
        End Set
    End Property

    ''' <summary>Konštantný symbol.</summary>
    <Size(4)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDDS), "EcoSunDataRes", "KonstantnySymbol", "Konš. symbol")>
    Public Property KonstantnySymbol As String
        Get
            Return _konstantnySymbol
        End Get
        Set(value As String)
            SetPropertyValue("KonstantnySymbol", _konstantnySymbol, value)
        End Set
    End Property

    ''' <summary>Špecifický symbol na uhradu.</summary>
    <Size(10)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDDS), "EcoSunDataRes", "SpecifickySymbol", "Špec. symbol")>
    Public Property SpecifickySymbol As String
        Get
            Return _specifickySymbol
        End Get
        Set(value As String)
            SetPropertyValue("SpecifickySymbol", _specifickySymbol, value)
        End Set
    End Property

    ''' <summary>Ukladanie príloh do adresároch.</summary>
    <Size(255)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDDS), "EcoSunDataRes", "UlozeniePriloh", "Uloženie príloh")>
    Public Property UlozeniePriloh As String
        Get
            Return _UlozeniePriloh
        End Get
        Set(value As String)
            SetPropertyValue("UlozeniePriloh", _UlozeniePriloh, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Nazov is inherited from tOrganizacia, so a record's log text is its organization
            ' name.
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' Shadows the base Fields so tDDS.Fields exposes both the fields added here and the inherited
    ''' ones such as Nazov.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Inheriting tOrganizacia.FieldsClass keeps the base organization paths available; the
    ''' validator relies on this to reach Nazov.
    ''' </summary>
    Public Shadows Class FieldsClass : Inherits tOrganizacia.FieldsClass

        Public Const DdsCisloPlatitelaFieldName As String = "DdsCisloPlatitela"
        Public Const DdsIdentifikacnaSkratkaFieldName As String = "DdsIdentifikacnaSkratka"
        Public Const VariabilnySymbolFieldName As String = "VariabilnySymbol"
        Public Const KonstantnySymbolFieldName As String = "KonstantnySymbol"
        Public Const UlozeniePrilohFieldName As String = "UlozeniePriloh"
        Public Const SpecifickySymbolFieldName As String = "SpecifickySymbol"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each accessor wraps the nested path in an OperandProperty, which can be used directly in
        ''' DevExpress criteria expressions; a new object is built on every read.
        ''' </summary>
        Public ReadOnly Property DdsCisloPlatitela As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DdsCisloPlatitelaFieldName))
            End Get
        End Property

        Public ReadOnly Property DdsIdentifikacnaSkratka As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DdsIdentifikacnaSkratkaFieldName))
            End Get
        End Property

        Public ReadOnly Property VariabilnySymbol As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VariabilnySymbolFieldName))
            End Get
        End Property

        Public ReadOnly Property KonstantnySymbol As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KonstantnySymbolFieldName))
            End Get
        End Property

        Public ReadOnly Property UlozeniePriloh As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(UlozeniePrilohFieldName))
            End Get
        End Property

        Public ReadOnly Property SpecifickySymbol As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(SpecifickySymbolFieldName))
            End Get
        End Property

    End Class

End Class

''' <summary>
''' Holds the validation rules for tDDS; Init calls the base Init first and then registers the rule
''' with this validator as its owner.
''' </summary>
Public Class tDDSValidator : Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        ' ValidaciaNazov is the only rule added, so Nazov is the only property this validator
        ' checks.
        PridajPravidlo(New ValidaciaNazov, Me)
    End Sub

    ''' <summary>
    ''' Validates the inherited Nazov property, reporting either an empty-name error or a
    ''' duplicate-name error.
    ''' </summary>
    Public Class ValidaciaNazov : Inherits ValidacnePravidlo

        Public Sub New()
            ' Reads the property name from the root Fields, which has no prefix, so the rule binds
            ' to the plain Nazov path.
            PropertyName = tDDS.Fields.Nazov.PropertyName
        End Sub

        ''' <summary>
        ''' Sets the empty-name message with Critical severity; Validacia calls this first, so a
        ''' duplicate message left from an earlier run never carries over.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Názov_nesmie_byť_prázdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Returns False with a message in Sprava, or True with error type None. An empty or
        ''' Nothing Nazov fails before the duplicate check runs. A filled name that
        ''' ValidaciaDuplicityStlpca rejects fails with the duplicate message. DirectCast throws
        ''' InvalidCastException if the object passed is not a tDDS.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            With DirectCast(BussinessObjekt, tDDS)
                If String.IsNullOrEmpty(.Nazov) Then
                    Return False
                End If
                ' ValidaciaDuplicityStlpca is called on the record itself with the Nazov column
                ' name; a False result is treated as a duplicate and replaces the default message.
                If Not BussinessObjekt.ValidaciaDuplicityStlpca(tDDS.Fields.Nazov.PropertyName) Then
                    Sprava = My.Resources.Duplicitný_názov
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
                ' Clearing the error type on success means no error is shown for Nazov once the
                ' name is filled and unique.
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End With
        End Function

    End Class

End Class
