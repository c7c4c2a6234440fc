' Groups devices (tZariadenie) under an organization and an operating site, with a VTZ kind, a
' suitability flag for the site and collections of member devices and bulk inspections. Both
' collections are fed by XPO associations whose names must match the opposite ends on tZariadenie
' and tHromadnaPrehliadka. Because the Zariadenia collection is Aggregated, XPO deletes member
' devices together with the group. FieldsClass exposes every property name as a constant and every
' property as an operand or nested path, and the shared Fields instance gives callers one entry
' point for criteria.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Skupina zariadenia", "Skupiny zariadení"), TypTabulky(TypTabulkyAttribute.Ciselnik.Bezny)>
Public Class tSkupinaZariadeni
    Inherits XpoEcoSun
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    ''' <summary>
    ''' The label is looked up under the tZariadenie type key rather than this class.
    ''' </summary>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", NameOf(DruhVtz), "Druh Vtz"), ShowInGrid(InGrid.True), Persistent()>
    Public Property DruhVtz As EnumDruhVTZ
    ''' <summary>
    ''' Without an explicit Persistent attribute, XPO still maps this public read-write property by
    ''' default.
    ''' </summary>
    <DXDisplayName(GetType(tSkupinaZariadeni), "EcoSunDataRes", NameOf(Nazov), "Nazov"), ShowInGrid(InGrid.True)>
    Public Property Nazov As String
    <ShowInGrid(InGrid.True), Persistent, DXDisplayName(GetType(tSkupinaZariadeni), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    Public Property VyhovujePrevadzke As Boolean
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' The association name must equal the one on the tOrganizacia side, or XPO cannot pair the
    ''' collection with this reference.
    ''' </summary>
    <ShowInGrid(InGrid.True), Association("Organizacia-SkupinyZariadeni"), DXDisplayName(GetType(tSkupinaZariadeni), "EcoSunDataRes", NameOf(Organizacia), "Organizácia")>
    Public Property Organizacia As tOrganizacia
    <Association("Prevadzka-SkupinyZariadeni"), DXDisplayName(GetType(tSkupinaZariadeni), "EcoSunDataRes", NameOf(Prevadzka), "Prevádzka")>
    Public Property Prevadzka As tPrevadzka
    ''' <summary>
    ''' The string passed to GetCollection must equal the property name, since XPO resolves the
    ''' association through it.
    ''' </summary>
    <Association("SkupinaZariadeni-HromadnePrehliadky", GetType(tHromadnaPrehliadka)), DXDisplayName(GetType(tSkupinaZariadeni), "EcoSunDataRes", NameOf(HromadnePrehliadky), "Hromadné prehliadky")>
    Public ReadOnly Property HromadnePrehliadky() As XPCollectionSun
        Get
            Return GetCollection("HromadnePrehliadky")
        End Get
    End Property
    ''' <summary>
    ''' Aggregated makes the devices owned by the group, so deleting a group also deletes its
    ''' devices.
    ''' </summary>
    <Association("SkupinaZariadeni-Zariadenia", GetType(tZariadenie)), DXDisplayName(GetType(tSkupinaZariadeni), "EcoSunDataRes", NameOf(Zariadenia), "Zariadenia v skupine"), Aggregated()>
    Public ReadOnly Property Zariadenia() As XPCollectionSun
        Get
            Return GetCollection("Zariadenia")
        End Get
    End Property
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' The constants mirror the property names one for one, including the computed LogString.
        ''' </summary>
        Public Const DruhVtzFieldName = "DruhVtz", NazovFieldName = "Nazov", VyhovujePrevadzkeFieldName = "VyhovujePrevadzke", LogStringFieldName = "LogString", OrganizaciaFieldName = "Organizacia"
        Public Const PrevadzkaFieldName = "Prevadzka", ZariadeniaFieldName = "Zariadenia", HromadnePrehliadkyFieldName = "HromadnePrehliadky"
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Scalar properties get a plain OperandProperty, while Organizacia and Prevadzka below
        ''' return nested FieldsClass objects that allow dotted paths.
        ''' </summary>
        Public ReadOnly Property DruhVtz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhVtzFieldName))
            End Get
        End Property

        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property

        Public ReadOnly Property VyhovujePrevadzke As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VyhovujePrevadzkeFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

        Public ReadOnly Property Organizacia As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName(OrganizaciaFieldName))
            End Get
        End Property

        Public ReadOnly Property Prevadzka As tPrevadzka.FieldsClass
            Get
                Return New tPrevadzka.FieldsClass(GetNestedName(PrevadzkaFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Collections are exposed as plain operands, so their element properties cannot be chained
        ''' from here.
        ''' </summary>
        Public ReadOnly Property Zariadenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZariadeniaFieldName))
            End Get
        End Property

        Public ReadOnly Property HromadnePrehliadky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(HromadnePrehliadkyFieldName))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Created on first access and then reused for every later call.
    ''' </summary>
    Public Shared ReadOnly Property Fields As tSkupinaZariadeni.FieldsClass
        Get

            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here or place it only when the IsLoading property is false.
    End Sub
End Class
