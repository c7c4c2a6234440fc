' Maps the persistent XPO class tCisDefiniciePrehliadky. It is a record of enum selectors, text
' and integer settings, notification settings, references to tSkupinaVtz, tDruhPrehliadky and
' tVykonavatelPrehliadky, and an aggregated collection of tNahradeniaPrehliadok. The constructor
' attaches a validator to every instance, and each setter hands its backing field to
' SetPropertyValue so the XPO base records the change. Several fields start with non-zero defaults
' that new records keep until assigned. The shared Fields object and the nested FieldsClass turn
' property names into OperandProperty values for criteria, and prefix them with a relation path
' when reached through a reference.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

<Aplikacia(eAplikaciaTyp.EcoSunDB)>
<NazovTabulky("Definícia prehliadky", "Definície prehliadok")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nevymazatelny)>
Public Class tCisDefiniciePrehliadky
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared Type slots hold one value for the whole class, not one per record; they stay Nothing
    ''' until assigned, and NonPersistent keeps them out of the mapped columns.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As System.Type
    <NonPersistent()>
    Public Shared GridForm As System.Type

    ''' <summary>
    ''' XPO uses this session constructor both for new objects and when it materializes loaded ones,
    ''' so the validator setup below runs in both cases.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' doplnenie validil
        Dim oValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tCisDefiniciePrehliadkyValidator)
        ' The attached validator is the ValidatorBase that ValidatorGlobal.PridajValidator hands
        ' back, not the freshly created instance, so whatever that call returns decides the rules
        ' checked on this record.
        InitValidator(oValidator)
    End Sub


#Region "Stlpce tabulky"

    ''' <summary>
    ''' Backing field for DruhVtz; new records hold the enum's zero value until assigned.
    ''' </summary>
    Private _druhVtz As EnumDruhVTZ

    ''' <summary>
    ''' Druh vtz
    ''' </summary>
    <Persistent()>
    <ShowInGrid(InGrid.Forms)>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "DruhVtz", "Druh Vtz")>
    Public Property DruhVtz() As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set(ByVal value As EnumDruhVTZ)
            ' SetPropertyValue receives the field by reference: XPO compares the old and new
            ' value, stores the new one and raises the change notification used for tracking
            ' unsaved changes, so writing _druhVtz directly would skip that tracking.
            SetPropertyValue(NameOf(DruhVtz), _druhVtz, value)
        End Set
    End Property


    ''' <summary>
    ''' This property carries no Persistent attribute, but XPO maps public read/write properties by
    ''' default, so it is still stored; the same holds for KodPrehliadky, DruhPlynuText, the
    ''' notification properties and the DruhPrehliadky and VykonavatelPrehliadky references.
    ''' </summary>
    Private _typZariadeniaElektricke As EnumTypCiselnika
    ''' <summary>
    ''' Typ ciselnika (Buchler/PHR/Hodger/TESLA)
    ''' </summary>
    Public Property TypZariadeniaElektricke As EnumTypCiselnika
        Get
            Return _typZariadeniaElektricke
        End Get
        Set(ByVal value As EnumTypCiselnika)
            SetPropertyValue(NameOf(TypZariadeniaElektricke), _typZariadeniaElektricke, value)
        End Set
    End Property

    ''' <summary>
    ''' Backing field for Popis, whose Size(500) attribute fixes the column length; the setter
    ''' neither trims nor checks length, so over-long text is left to the database and the
    ''' validator.
    ''' </summary>
    Private _popis As String
    ''' <summary>
    ''' Popis definície
    ''' </summary>
    <Persistent()>
    <Size(500)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "Popis", "Popis definície")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    Private _TypPrehliadky As EnumDruhPrehliadky

    ''' <summary>
    ''' Typ prehliadky
    ''' </summary>
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "TypPrehliadky", "Typ prehliadky")>
    Public Property TypPrehliadky() As EnumDruhPrehliadky
        Get
            Return _TypPrehliadky
        End Get
        Set(ByVal value As EnumDruhPrehliadky)
            SetPropertyValue(NameOf(TypPrehliadky), _TypPrehliadky, value)
        End Set
    End Property

    Private _vykonavatel As String

    ''' <summary>
    ''' Vykonavatel
    ''' </summary>
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "Vykonavatel", "Vykonávateľ")>
    Public Property Vykonavatel() As String
        Get
            Return _vykonavatel
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Vykonavatel), _vykonavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Interval is a plain Integer with no range check in its setter, so zero or negative values
    ''' are stored as given unless the validator attached in the constructor refuses them.
    ''' </summary>
    Private _interval As Integer

    ''' <summary>
    ''' Interval
    ''' </summary>
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "Interval", "Interval")>
    Public Property Interval() As Integer
        Get
            Return _interval
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Interval), _interval, value)
        End Set
    End Property

    ''' <summary>
    ''' New records start with eMierka.Mesiace; when XPO loads an existing row it overwrites the
    ''' initializer with the stored value, so this default matters only for fresh objects.
    ''' </summary>
    Private _mierka As eMierka = eMierka.Mesiace

    ''' <summary>
    ''' Mierka
    ''' </summary>
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "Mierka", "Mierka")>
    Public Property Mierka() As eMierka
        Get
            Return _mierka
        End Get
        Set(ByVal value As eMierka)
            SetPropertyValue(NameOf(Mierka), _mierka, value)
        End Set
    End Property


    ''' <summary>
    ''' Size(SizeAttribute.Unlimited) maps Poznamka to a column without a length limit, unlike the
    ''' 500-character Popis.
    ''' </summary>
    Private _poznamka As String
    ''' <summary>
    ''' Poznámka
    ''' </summary>
    <Persistent()>
    <Size(SizeAttribute.Unlimited)>
    <ShowInGrid(InGrid.Forms)>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka() As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' KodPrehliadky is a bare integer with no key or uniqueness role in this class; it is 0 on new
    ''' records.
    ''' </summary>
    Private _kodPrehliadky As Integer
    ''' <summary>
    ''' Kód definície
    ''' </summary>
    Public Property KodPrehliadky() As Integer
        Get
            Return _kodPrehliadky
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(KodPrehliadky), _kodPrehliadky, value)
        End Set
    End Property


    ''' <summary>
    ''' Default for new records, set alongside the default text in _predpis; changing one never
    ''' updates the other, because each setter stores only its own value.
    ''' </summary>
    Private _podlaPredpisu As EnumPodlaPredpisu = EnumPodlaPredpisu.Vyhláška_MPSVR

    ''' <summary>
    ''' Podľa predpisu
    ''' </summary>
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "PodlaPredpisu", "Podľa akého predpisu")>
    Public Property PodlaPredpisu() As EnumPodlaPredpisu
        Get
            Return _podlaPredpisu
        End Get
        Set(ByVal value As EnumPodlaPredpisu)
            SetPropertyValue(NameOf(PodlaPredpisu), _podlaPredpisu, value)
        End Set
    End Property


    ''' <summary>
    ''' Initial Predpis text for new records; Size(100) on the property bounds the stored length.
    ''' </summary>
    Private _predpis As String = "508/2009 Z.z."
    ''' <summary>
    ''' Číslo predpisu
    ''' </summary>
    <Persistent()>
    <Size(100)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "Predpis", "Číslo predpisu")>
    Public Property Predpis() As String
        Get
            Return _predpis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Predpis), _predpis, value)
        End Set
    End Property

    ''' <summary>
    ''' New records start with EnumGenerujPodla.zaradenia as their GenerujPodla value.
    ''' </summary>
    Private _generujPodla As EnumGenerujPodla = EnumGenerujPodla.zaradenia

    ''' <summary>
    ''' Generuj Podla
    ''' </summary>
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "GenerujPodla", "Generuj podľa čoho")>
    Public Property GenerujPodla() As EnumGenerujPodla
        Get
            Return _generujPodla
        End Get
        Set(ByVal value As EnumGenerujPodla)
            SetPropertyValue(NameOf(GenerujPodla), _generujPodla, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored per record and False on new records until set.
    ''' </summary>
    Private _vynechatNoveZariadenie As Boolean
    ''' <summary>
    ''' Nevyhľadávať nové zariadenia
    ''' </summary>
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "VynechatNoveZariadenie", "Nezaradiť do definície")>
    Public Property VynechatNoveZariadenie() As Boolean
        Get
            Return _vynechatNoveZariadenie
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(VynechatNoveZariadenie), _vynechatNoveZariadenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Free text without a Size attribute, so XPO gives it its default string column size.
    ''' </summary>
    Private _druhPlynuText As String
    ''' <summary>
    ''' Druh plynu
    ''' </summary>
    Public Property DruhPlynuText() As String
        Get
            Return _druhPlynuText
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(DruhPlynuText), _druhPlynuText, value)
        End Set
    End Property

    ''' <summary>
    ''' Notifikacia Upozornit 
    ''' </summary>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "VtzPrehliadkyNotifikacia", "VtzPrehliadkyNotifikacia")>
    Public Property VtzPrehliadkyNotifikacia As Boolean
        Get
            Return _vtzPrehliadkyNotifikacia
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(VtzPrehliadkyNotifikacia), _vtzPrehliadkyNotifikacia, value)
        End Set
    End Property
    ''' <summary>
    ''' Backing fields of the notification properties follow their properties, which VB allows; the
    ''' flag starts False and the two integers start at 0 on new records.
    ''' </summary>
    Private _vtzPrehliadkyNotifikacia As Boolean

    ''' <summary>
    ''' Notifikacia Pocet Dni Pred
    ''' </summary>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "VtzPrehliadkyNotifPocDniPred", "VtzPrehliadkyNotifPocDniPred")>
    Public Property VtzPrehliadkyNotifPocDniPred As Integer
        Get
            Return _vtzPrehliadkyNotifPocDniPred
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(VtzPrehliadkyNotifPocDniPred), _vtzPrehliadkyNotifPocDniPred, value)
        End Set
    End Property
    Private _vtzPrehliadkyNotifPocDniPred As Integer

    ''' <summary>
    ''' Notifikacia Interval Opakovania Dni
    ''' </summary>
    Public Property VtzPrehliadkyNotifOpakovanie As Integer
        <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "VtzPrehliadkyNotifOpakovanie", "VtzPrehliadkyNotifOpakovanie")>
        Get
            Return _vtzPrehliadkyNotifOpakovanie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(VtzPrehliadkyNotifOpakovanie), _vtzPrehliadkyNotifOpakovanie, value)
        End Set
    End Property
    Private _vtzPrehliadkyNotifOpakovanie As Integer

    ''' <summary>
    ''' Notifikacia Dalsie Adresy
    ''' </summary>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "VtzPrehliadkyNotifikaciaDalsieAdresy", "VtzPrehliadkyNotifikaciaDalsieAdresy")>
    Public Property VtzPrehliadkyNotifikaciaDalsieAdresy As String
        Get
            Return _vtzPrehliadkyNotifikaciaDalsieAdresy
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VtzPrehliadkyNotifikaciaDalsieAdresy), _vtzPrehliadkyNotifikaciaDalsieAdresy, value)
        End Set
    End Property
    ''' <summary>
    ''' The extra addresses are kept as one string; this class neither splits nor checks them.
    ''' </summary>
    Private _vtzPrehliadkyNotifikaciaDalsieAdresy As String

#End Region

#Region "Special properties"
    ''' <summary>
    ''' Every instance reports an empty LogString, whatever data the record holds.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region


#Region "Relation properties"

#Region "Skupina"

    Private _skupinaVtz As tSkupinaVtz

    ''' <summary>
    ''' XPO pairs both ends of an association by this name, so the tSkupinaVtz side must use the
    ''' same name; assigning a group here also moves this definition into that group's collection
    ''' and out of the previous one.
    ''' </summary>
    <Association("SkupinaVtz-CisDefiniciePrehliadky", GetType(tSkupinaVtz))>
    Public Property SkupinaVtz() As tSkupinaVtz
        Get
            Return _skupinaVtz
        End Get
        Set(ByVal value As tSkupinaVtz)
            SetPropertyValue(NameOf(SkupinaVtz), _skupinaVtz, value)
        End Set
    End Property

#End Region

#Region "Nahradene definicie"
    ''' <summary>
    ''' Aggregated makes the tNahradeniaPrehliadok children part of this object, so XPO deletes them
    ''' together with it; the Parent-Child name ties this collection to the matching reference on
    ''' the child class.
    ''' </summary>
    <Association("Parent-Child", GetType(tNahradeniaPrehliadok)), Aggregated()>
    <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "NahradeneDefinicie", "Nahradené definície")>
    Public ReadOnly Property NahradeneDefinicie As XPCollectionSun
        Get
            ' GetCollection returns the association collection XPO creates and caches for this
            ' property name, and NameOf keeps that lookup in step with the property; the cast
            ' expects the session to produce XPCollectionSun instances.
            Return CType(GetCollection(NameOf(NahradeneDefinicie)), XPCollectionSun)
        End Get
    End Property

#End Region

#Region "Druh + Vykonavatel"

    ''' <summary>
    ''' Plain reference to tDruhPrehliadky with no Association attribute, stored as a foreign key
    ''' column; no collection on the other side follows it.
    ''' </summary>
    Private _druhPrehliadky As tDruhPrehliadky
    ''' <summary>
    ''' Druh prehliadky/skusky
    ''' </summary>
    Public Property DruhPrehliadky As tDruhPrehliadky
        Get
            Return _druhPrehliadky
        End Get
        Set(ByVal value As tDruhPrehliadky)
            SetPropertyValue(NameOf(DruhPrehliadky), _druhPrehliadky, value)
        End Set
    End Property


    Private _vykonavatelPrehliadky As tVykonavatelPrehliadky
    ''' <summary>
    ''' Vykonavatel prehliadky/skusky
    ''' </summary>
    Public Property VykonavatelPrehliadky As tVykonavatelPrehliadky
        Get
            Return _vykonavatelPrehliadky
        End Get
        Set(ByVal value As tVykonavatelPrehliadky)
            SetPropertyValue(NameOf(VykonavatelPrehliadky), _vykonavatelPrehliadky, value)
        End Set
    End Property
#End Region
#End Region


#Region "Fields"
    ''' <summary>
    ''' Created on first access and reused afterwards; this root instance has no path prefix, so its
    ''' operands name this class's properties directly.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Helper class that is used to access field names in a (compiler) safe way.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' These constants feed the matching operands below instead of NameOf, so renaming one of
        ''' those properties means editing its constant by hand, while the NameOf-based entries
        ''' follow automatically.
        ''' </summary>
        Public Const PopisFieldName As String = "Popis"
        Public Const VykonavatelFieldName As String = "Vykonavatel"
        Public Const PoznamkaFieldName As String = "Poznamka"
        Public Const LogStringFieldName As String = "LogString"
        Public Const NahradeneDefinicieFieldName As String = "NahradeneDefinicie"

        Public Sub New()
        End Sub
        ''' <summary>
        ''' Used for nested access: the given relation name becomes the prefix that GetNestedName
        ''' puts before each property name.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each access builds a new OperandProperty; from the root Fields it names DruhVtz, and
        ''' through a parent path P it names P.DruhVtz.
        ''' </summary>
        Public ReadOnly Property DruhVtz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(DruhVtz)))
            End Get
        End Property


        Public ReadOnly Property TypZariadeniaElektricke As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(TypZariadeniaElektricke)))
            End Get
        End Property

        ''' <summary>
        ''' Returns a FieldsClass whose prefix is DruhPrehliadky, so chaining continues along that
        ''' path; for example, Fields.DruhPrehliadky.Popis names DruhPrehliadky.Popis.
        ''' </summary>
        Public ReadOnly Property DruhPrehliadky As tCisDefiniciePrehliadky.FieldsClass
            Get
                Return New tCisDefiniciePrehliadky.FieldsClass(GetNestedName(NameOf(DruhPrehliadky)))
            End Get
        End Property
        Public ReadOnly Property VykonavatelPrehliadky As tCisDefiniciePrehliadky.FieldsClass
            Get
                Return New tCisDefiniciePrehliadky.FieldsClass(GetNestedName(NameOf(VykonavatelPrehliadky)))
            End Get
        End Property

        ''' <summary>
        ''' Built from PopisFieldName rather than NameOf, so it names "Popis" only as long as the
        ''' constant matches the property.
        ''' </summary>
        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property


        Public ReadOnly Property TypPrehliadky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(TypPrehliadky)))
            End Get
        End Property

        Public ReadOnly Property Vykonavatel As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VykonavatelFieldName))
            End Get
        End Property

        Public ReadOnly Property Interval As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Interval)))
            End Get
        End Property

        Public ReadOnly Property Poznamka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoznamkaFieldName))
            End Get
        End Property

        Public ReadOnly Property GenerujPodla As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(GenerujPodla)))
            End Get
        End Property

        Public ReadOnly Property VynechatNoveZariadenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(VynechatNoveZariadenie)))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property


        ''' <summary>
        ''' Operand on the collection property, for criteria that test the replaced definitions as a
        ''' set.
        ''' </summary>
        Public ReadOnly Property NahradeneDefinicie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NahradeneDefinicieFieldName))
            End Get
        End Property


    End Class
#End Region

End Class
