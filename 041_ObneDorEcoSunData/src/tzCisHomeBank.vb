' Defines persistent XPO business objects for two code lists and one validation rule set.
' tCisHomeBank holds the settings for one home-banking file: its identifier, linked bank account,
' bank and currency, two type references, output folders, a naming mask, a numbering range and
' several output switches. Some of its read-only values are computed through persistent aliases
' instead of being stored. tDruhPrace is a named, described entry that also carries a decimal row
' order through iPoradie. tNarodnostValidator attaches one rule that rejects a tNarodnost whose
' code is empty or duplicated, and each class exposes a FieldsClass whose OperandProperty members
' let callers build criteria without typing property names.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

#Region "Číselník - HB súbory: iba info"
''' <summary>
''' Settings record for one home-banking file definition. Its constructor registers a dedicated
''' validator, and its aliases combine the identifier with the linked type records into display and
''' matching keys.
''' </summary>
<Aplikacia(eAplikaciaTyp.Bestage), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), ZachovatPriCisteni(eZachovat.KoncovyUzivatel), NazovTabulky("Číselník HB", "Číselník HB")>
Public Class tCisHomeBank
    Inherits XpoEcoSun

#Region "FieldsClass"
    ''' <summary>
    ''' The FieldsClass instance is created on the first read and then reused, so every caller gets
    ''' the same object.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        <DebuggerStepThrough()> Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' GetNestedName prefixes each name with the path given to the propertyName constructor. The
    ''' same members can therefore describe a property of this class directly, or the same property
    ''' reached through a reference from another class.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property NepouzivatDiakritiku As OperandProperty
            <DebuggerStepThrough()> Get
                ' A new OperandProperty is built on every read. The paired constant holds the
                ' plain name for code that needs a string, such as SetPropertyValue calls or
                ' column bindings.
                Return New OperandProperty(GetNestedName(NepouzivatDiakritikuFieldName))
            End Get
        End Property
        Public Const NepouzivatDiakritikuFieldName As String = "NepouzivatDiakritiku"

        Public ReadOnly Property NezobrazovatRodneCisla As OperandProperty
            <DebuggerStepThrough()> Get
                Return New OperandProperty(GetNestedName(NezobrazovatRodneCislaFieldName))
            End Get
        End Property
        Public Const NezobrazovatRodneCislaFieldName As String = "NezobrazovatRodneCisla"

        Public ReadOnly Property NezobrazovatNazvyUctov As OperandProperty
            <DebuggerStepThrough()> Get
                Return New OperandProperty(GetNestedName(NezobrazovatNazvyUctovFieldName))
            End Get
        End Property
        Public Const NezobrazovatNazvyUctovFieldName As String = "NezobrazovatNazvyUctov"

        Public ReadOnly Property NezobrazovatAdresy As OperandProperty
            <DebuggerStepThrough()> Get
                Return New OperandProperty(GetNestedName(NezobrazovatAdresyFieldName))
            End Get
        End Property
        Public Const NezobrazovatAdresyFieldName As String = "NezobrazovatAdresy"

        Public ReadOnly Property OdstranitNepovoleneZnaky As OperandProperty
            <DebuggerStepThrough()> Get
                Return New OperandProperty(GetNestedName(OdstranitNepovoleneZnakyFieldName))
            End Get
        End Property
        Public Const OdstranitNepovoleneZnakyFieldName As String = "OdstranitNepovoleneZnaky"

        Public ReadOnly Property LogString As OperandProperty
            <DebuggerStepThrough()> Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
        Public Const LogStringFieldName As String = "LogString"
    End Class
#End Region

    ''' <summary>
    ''' The validator is built from the session's application data and registered through
    ''' ValidatorGlobal.PridajValidator. Whatever that call returns is then given to InitValidator,
    ''' so registration has to happen first. Every new instance, including one loaded from the
    ''' database, goes through this step.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tCisHomeBankValidator(session.AplikaciaData))
        InitValidator(validator)
    End Sub

#Region "General"
    ''' <summary>
    ''' Shared fields belong to the class, not to a record, so all instances see the same form
    ''' types. NonPersistent keeps XPO from mapping them to columns.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type
#End Region

#Region "Atributy"
    Private _popis As String
    ''' <summary>
    ''' Popis has no Size attribute, so the XPO default string length applies to its column.
    ''' </summary>
    <ShowInGrid(InGrid.Ano)> <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "Popis", "Popis")> Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue stores the value in the backing field and raises change
            ' notification, so the unit of work marks the object as modified. The string passed
            ' must match the property name for bindings and aliases to react.
            SetPropertyValue("Popis", _popis, value)
        End Set
    End Property

    Private _Uzivatelsky As tUzivatel
    <ShowInGrid(InGrid.Ano)> <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "Uzivatelsky", "Pre užívateľa")> Public Property Uzivatelsky As tUzivatel
        Get
            Return _Uzivatelsky
        End Get

        Set(ByVal value As tUzivatel)
            SetPropertyValue("Uzivatelsky", _Uzivatelsky, value)
        End Set
    End Property

    Private _IdHB As String
    ''' <summary>
    ''' Size(10) caps the stored identifier at ten characters. IdHBSort, CelyTypTla and CelyTypHB
    ''' are all derived from this value.
    ''' </summary>
    <SizeAttribute(10), ShowInGrid(InGrid.Ano), DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "IdHB", "ID HB")> Public Property IdHB As String
        Get
            Return _IdHB
        End Get
        Set(ByVal value As String)
            SetPropertyValue("IdHB", _IdHB, value)
        End Set
    End Property

    ''' <summary>
    ''' IdHBSort left-pads identifiers shorter than five characters with '0' and leaves longer ones
    ''' unchanged. For example, "42" becomes "00042" and "123456" stays "123456". This makes text
    ''' sorting put short numeric IDs in numeric order. As an alias, the expression can also be used
    ''' in criteria and sorting that the database evaluates.
    ''' </summary>
    <PersistentAlias("Iif(Len(IdHB)<5, PadLeft(IdHB, 5, '0'), IdHB)"), ShowInGrid(InGrid.Nie), DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "Pro_tCisHomeBank_IdHBSort_IDHBSort_Caption", "ID HB Sort")> Public ReadOnly Property IdHBSort() As String
        Get
            ' EvaluateAlias runs the PersistentAlias expression against the object's current
            ' in-memory values, so the result reflects edits that are not yet saved.
            Return CStr(EvaluateAlias("IdHBSort"))
        End Get
    End Property

    'Id bankového účtu, ku ktorému sa viaže genr. súbor
    Private _BankovyUcet As tBankovyUcet
    <ShowInGrid(InGrid.Ano), DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "BankovyUcet", "Bankový účet")> Public Property BankovyUcet() As tBankovyUcet
        Get
            Return _BankovyUcet
        End Get
        Set(ByVal value As tBankovyUcet)
            SetPropertyValue("BankovyUcet", _BankovyUcet, value)
        End Set
    End Property

    'Banka, ku ktorej sa viaže bankový účet (dat. súbor)
    Private _BankUstav As tBankovyUstav
    <ShowInGrid(InGrid.Ano), DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "BankUstav", "Bankový ústav")> Public Property BankUstav() As tBankovyUstav
        Get
            Return _BankUstav
        End Get
        Set(ByVal value As tBankovyUstav)
            SetPropertyValue("BankUstav", _BankUstav, value)
        End Set
    End Property

    'mena zo samotnej HB
    Private _Mena As tMena
    <ShowInGrid(InGrid.Ano), DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "Mena", "Mena")> Public Property Mena() As tMena
        Get
            Return _Mena
        End Get
        Set(ByVal value As tMena)
            SetPropertyValue("Mena", _Mena, value)
        End Set
    End Property

    Private _devizovy As Boolean
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "Devizovy", "Devízový")> Public Property Devizovy As Boolean
        Get
            Return _devizovy
        End Get

        Set(ByVal value As Boolean)
            SetPropertyValue("Devizovy", _devizovy, value)
        End Set
    End Property

    'Typ HomeBank (x v nazve)
    Private _typHB As tTypHomeBank
    ''' <summary>
    ''' XTypHB and XTypFRX both point to tTypHomeBank records. The CelyTypHB alias prefers XTypHB
    ''' and uses XTypFRX only when XTypHB is empty.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "XTypHB", "X typ HB")> Public Property XTypHB() As tTypHomeBank
        Get
            Return _typHB
        End Get
        Set(ByVal value As tTypHomeBank)
            SetPropertyValue("XTypHB", _typHB, value)
        End Set
    End Property

    'Typ FRX (_x_)
    Private _typFRX As tTypHomeBank
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "XTypFRX", "X typ FRX")> Public Property XTypFRX() As tTypHomeBank
        Get
            Return _typFRX
        End Get
        Set(ByVal value As tTypHomeBank)
            SetPropertyValue("XTypFRX", _typFRX, value)
        End Set
    End Property

    Private _homeDirectory As String
    ''' <summary>
    ''' HomeDirectory and TlaDirectory are separate folders, one for generated files and one for
    ''' print files. Neither has a Size attribute, and nothing here checks that they exist.
    ''' </summary>
    <ShowInGrid(InGrid.Ano), DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "Pro_tCisHomeBank_HomeDirectory_AdresarGenrHBSuborov_Caption", "Adresár genr.HB súborov")> Public Property HomeDirectory() As String
        Get
            Return _homeDirectory
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HomeDirectory", _homeDirectory, value)
        End Set
    End Property

    Private _TlaDirectory As String
    <ShowInGrid(InGrid.Ano), DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "Pro_tCisHomeBank_TlaDirectory_AdresarTlacoHBSuborov_Caption", "Adresár tlačo. HB súborov")> Public Property TlaDirectory() As String
        Get
            Return _TlaDirectory
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TlaDirectory", _TlaDirectory, value)
        End Set
    End Property

    'Vlastnosti maskovania ICO or CisloDoKoncovy
    Private _maskaSuboru As String
    ''' <summary>
    ''' MaskaSuboru, VkladatDatum, Zahranicna and CisloDoKoncovy are stored as given. This class
    ''' applies no formatting and checks nothing about them.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "Pro_tCisHomeBank_MaskaSuboru_MaskaSub_Caption", "Maska súb.")> Public Property MaskaSuboru() As String
        Get
            Return _maskaSuboru
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MaskaSuboru", _maskaSuboru, value)
        End Set
    End Property

    Private _vkladatDatum As Boolean
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "VkladatDatum", "Vkladať dátum")> Public Property VkladatDatum() As Boolean
        Get
            Return _vkladatDatum
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VkladatDatum", _vkladatDatum, value)
        End Set
    End Property
    Private _zahranicna As Boolean
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "Zahranicna", "Zahraničná")> Public Property Zahranicna() As Boolean
        Get
            Return _zahranicna
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Zahranicna", _zahranicna, value)
        End Set
    End Property

    Private _cisloDoKoncovy As Boolean
    <ShowInGrid(InGrid.Ano), DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "Pro_tCisHomeBank_CisloDoKoncovy_VkladatCisloDoKoncovy_Caption", "Vkladať číslo do koncový")> Public Property CisloDoKoncovy() As Boolean
        Get
            Return _cisloDoKoncovy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("CisloDoKoncovy", _cisloDoKoncovy, value)
        End Set
    End Property

    'atributy pre formát súboru bez značky
    Private _NazovSuboru As String
    ''' <summary>
    ''' Size(20) limits the stored base file name to twenty characters.
    ''' </summary>
    <ShowInGrid(InGrid.Ano), SizeAttribute(20), DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "NazovSuboru", "Názov súb.")> Public Property NazovSuboru() As String
        Get
            Return _NazovSuboru
        End Get
        Set(ByVal value As String)
            SetPropertyValue("NazovSuboru", _NazovSuboru, value)
        End Set
    End Property

    Private _kocovkaSub As String
    ''' <summary>
    ''' Size(6) limits the stored extension to six characters.
    ''' </summary>
    <ShowInGrid(InGrid.Ano), SizeAttribute(6), DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "Pro_tCisHomeBank_KocovkaSub_KoncovkaSub_Caption", "Koncovka súb.")> Public Property KocovkaSub() As String
        Get
            Return _kocovkaSub
        End Get
        Set(ByVal value As String)
            SetPropertyValue("KocovkaSub", _kocovkaSub, value)
        End Set
    End Property

    'koncové číslo
    Private _zacCisSub As Integer
    ''' <summary>
    ''' ZacCisSub and KonCisSub are plain integers and both start at 0 on a new object. Nothing in
    ''' this class relates one to the other.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "ZacCisSub", "Zač.číslo")> Public Property ZacCisSub As Integer
        Get
            Return _zacCisSub
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ZacCisSub", _zacCisSub, value)
        End Set
    End Property

    Private _konCisSub As Integer
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "KonCisSub", "Koncové číslo")> Public Property KonCisSub As Integer
        Get
            Return _konCisSub
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("KonCisSub", _konCisSub, value)
        End Set
    End Property

    'Shadow property pre filtrovanie HB a FRX, ktorým sa má HB posielať na tlač
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(IdHB),'?',trim(IdHB)),' | ',iif(IsNullOrEmpty(XTypFRX),'?',trim(XTypFRX.CelyTypHB))))"), ShowInGrid(InGrid.Nie), DXDisplayNameAttribute(GetType(tTypHomeBank), "EcoSunDataRes", "Pro_tTypHomeBank_CelyTypTla_CelyTypTla_Caption", "Celý typ tla")> Public ReadOnly Property CelyTypTla() As String
        Get
            ' CelyTypTla joins the trimmed IdHB and the FRX type's CelyTypHB with " | " and puts
            ' '?' for a missing part. For example, an IdHB of " 12 " with no XTypFRX gives "12 |
            ' ?". The outer Trim only removes spaces at the two ends.
            Return CStr(EvaluateAlias("CelyTypTla"))
        End Get
    End Property

    ' Dávky a FRX - synchronizácia 
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(IdHB),'?',trim(IdHB)),' | ',iif(IsNullOrEmpty(XTypHB),iif(IsNullOrEmpty(XTypFRX),'?',trim(XTypFRX.CelyTypHB)),trim(XTypHB.CelyTypHB))))"), ShowInGrid(InGrid.Nie), DXDisplayNameAttribute(GetType(tTypHomeBank), "EcoSunDataRes", "Pro_tTypHomeBank_CelyTypHB_CelyTypHB_Caption", "Celý typ HB")> Public ReadOnly Property CelyTypHB() As String
        Get
            ' CelyTypHB uses XTypHB when it is set, otherwise XTypFRX, otherwise '?'. With no
            ' XTypHB, the right part equals the one in CelyTypTla, so both keys match for a record
            ' that has only an FRX type. For example, an empty IdHB with neither type set gives "?
            ' | ?".
            Return CStr(EvaluateAlias("CelyTypHB"))
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "LogString", "LogString")> Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is empty for every record, whatever its field values.
            Return String.Empty
        End Get
    End Property

    Private _NepouzivatDiakritiku As Boolean
    ''' <summary>
    ''' NepouzivatDiakritiku and the four switches after it are persisted booleans that default to
    ''' False. They also have typed operands in FieldsClass, so criteria can select records by them.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "NepouzivatDiakritiku", "Nepoužívať diakritiku")> Public Property NepouzivatDiakritiku As Boolean
        Get
            Return _NepouzivatDiakritiku
        End Get

        Set(ByVal value As Boolean)
            SetPropertyValue("NepouzivatDiakritiku", _NepouzivatDiakritiku, value)
        End Set
    End Property

    Private _NezobrazovatRodneCisla As Boolean
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "NezobrazovatRodneCisla", "Nezobrazovať rodné čísla")> Public Property NezobrazovatRodneCisla As Boolean
        Get
            Return _NezobrazovatRodneCisla
        End Get

        Set(ByVal value As Boolean)
            SetPropertyValue("NezobrazovatRodneCisla", _NezobrazovatRodneCisla, value)
        End Set
    End Property

    Private _NezobrazovatNazvyUctov As Boolean
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "NezobrazovatNazvyUctov", "Nezobrazovať názvy účtov")> Public Property NezobrazovatNazvyUctov As Boolean
        Get
            Return _NezobrazovatNazvyUctov
        End Get

        Set(ByVal value As Boolean)
            SetPropertyValue("NezobrazovatNazvyUctov", _NezobrazovatNazvyUctov, value)
        End Set
    End Property

    Private _NezobrazovatAdresy As Boolean
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "NezobrazovatAdresy", "Nezobrazovať adresy")> Public Property NezobrazovatAdresy As Boolean
        Get
            Return _NezobrazovatAdresy
        End Get

        Set(ByVal value As Boolean)
            SetPropertyValue("NezobrazovatAdresy", _NezobrazovatAdresy, value)
        End Set
    End Property
    Private _OdstranitNepovoleneZnaky As Boolean
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "OdstranitNepovoleneZnaky", "Odstrániť nepovolené znaky")> Public Property OdstranitNepovoleneZnaky As Boolean
        Get
            Return _OdstranitNepovoleneZnaky
        End Get

        Set(ByVal value As Boolean)
            SetPropertyValue("OdstranitNepovoleneZnaky", _OdstranitNepovoleneZnaky, value)
        End Set
    End Property

    Private _AustrianFormat As Boolean
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "AustrianFormat", "AustrianFormat")> Public Property AustrianFormat() As Boolean
        Get
            Return _AustrianFormat
        End Get
        Set(ByVal Value As Boolean)
            ' AustrianFormat, OSCvID and InkasnyIdentifikator have no typed operands in
            ' FieldsClass. Criteria must refer to them by name.
            SetPropertyValue("AustrianFormat", _AustrianFormat, Value)
        End Set
    End Property

    Private _oSCvID As Boolean
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "OSCvID", "Číslo PP v ID")>
    Public Property OSCvID() As Boolean
        Get
            Return _oSCvID
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("OSCvID", _oSCvID, value)
        End Set
    End Property

    Private _inkasnyIdentifikator As String
    <DXDisplayNameAttribute(GetType(tCisHomeBank), "EcoSunDataRes", "InkasnyIdentifikator", "Inkasný identifikátor")>
    Public Property InkasnyIdentifikator() As String
        Get
            Return _inkasnyIdentifikator
        End Get
        Set(ByVal value As String)
            ' InkasnyIdentifikator has no Size attribute, so its column uses the XPO default
            ' string length. No format check is made here.
            SetPropertyValue("InkasnyIdentifikator", _inkasnyIdentifikator, value)
        End Set
    End Property

#End Region

End Class
#End Region

''' <summary>
''' Code-list entry for a work type, with a name, a description and a row order supplied through
''' iPoradie.
''' </summary>
<Aplikacia(eAplikaciaTyp.PersonalPay), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Druh práce", "Druhy práce")> Public Class tDruhPrace
    Inherits XpoEcoSun
    Implements iPoradie

#Region "FieldsClass"
    Public Shared ReadOnly Property Fields() As FieldsClass
        <DebuggerStepThrough()> Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov As OperandProperty
            <DebuggerStepThrough()> Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public Const NazovFieldName As String = "Nazov"

        Public ReadOnly Property Popis As OperandProperty
            <DebuggerStepThrough()> Get
                Return New OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property
        Public Const PopisFieldName As String = "Popis"

        Public ReadOnly Property LogString As OperandProperty
            <DebuggerStepThrough()> Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
        Public Const LogStringFieldName As String = "LogString"
    End Class
#End Region

    ''' <summary>
    ''' Unlike tCisHomeBank, this constructor registers no validator. Any name or description,
    ''' including an empty one, is accepted at this level.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "General"
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type
#End Region

#Region "Správanie podľa iPoradie"
    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Indexed adds a database index on the row-order column, which supports sorting and lookups by
    ''' order. The value is a Decimal, so a row can be placed between two others, for example 1.5
    ''' between 1 and 2.
    ''' </summary>
    <Indexed(), GroupField("Systémové polia"), DXDisplayNameAttribute(GetType(tDruhPrace), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            ' Change notification is raised under the name "PoradieRiadku", which is the name
            ' passed to SetPropertyValue, not under the interface property name.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property
#End Region

#Region "Atributy"
    Private _Nazov As String
    ''' <summary>
    ''' Size(100) limits the stored name to one hundred characters.
    ''' </summary>
    <Size(100), ShowInGrid(InGrid.Ano), DXDisplayNameAttribute(GetType(tDruhPrace), "EcoSunDataRes", "Nazov", "Názov")> Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property

    Private _Popis As String
    <ShowInGrid(InGrid.Ano), DXDisplayNameAttribute(GetType(tDruhPrace), "EcoSunDataRes", "Popis", "Popis")> Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Popis", _Popis, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' As in tCisHomeBank, the log text is always empty.
            Return String.Empty
        End Get
    End Property
#End Region

End Class

#Region "Validator"
''' <summary>
''' Validator for tNarodnost records. It carries a single rule that checks the code field.
''' </summary>
Public Class tNarodnostValidator
    Inherits ValidatorBase
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The base Init runs before the rule is added, and the rule receives this validator as its
    ''' owner.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init
        Me.PridajPravidlo(New ValidaciaKod, Me)
    End Sub

#Region "Validacia Kódu"
    Public Class ValidaciaKod
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            ' Binding the rule to NarodnostKod through the typed FieldsClass member places any
            ' error on that property. The binding also follows a rename of the property.
            Me.PropertyName = tNarodnost.Fields.NarodnostKod.PropertyName
        End Sub
        ''' <summary>
        ''' The default state is the empty-code message at Critical severity. Validacia starts from
        ''' this state on every run.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Kód_nesmie_byť_prázdny
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The reset is needed because an earlier run may have left the duplicate message or
            ' TypChyby set to None. Without it, a failure could be reported with stale text or
            ' severity.
            NastavDefaultChybu()
            ' CType throws InvalidCastException if the object is not a tNarodnost, so this rule
            ' only works for that type.
            Dim poistovna As tNarodnost = CType(BussinessObjekt, tNarodnost)
            ' Both Nothing and "" fail here with the default empty-code message. A code of spaces
            ' only passes this check.
            If String.IsNullOrEmpty(poistovna.NarodnostKod) Then
                Return False
            End If
            ' The column check covers the NarodnostKod property only, and a False result is
            ' reported as a duplicate code. It runs only after the code is known to be non-empty,
            ' so an empty code is never reported as a duplicate.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(tNarodnost.Fields.NarodnostKod.PropertyName, Nothing, False, Nothing) Then
                Sprava = My.Resources.Duplicitný_kód
                TypChyby = ErrorType.Critical
                Return False
            End If
            ' On success the error type is cleared to None, so the property shows no error. The
            ' message from the last reset stays in Sprava but is not shown at this severity.
            Me.TypChyby = ErrorType.None
            Return True
        End Function
    End Class
#End Region


End Class

#End Region
