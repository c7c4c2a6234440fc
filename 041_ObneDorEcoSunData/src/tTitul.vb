' Maps the title lookup row through XPO: a short title, a description, a two-character code, and a
' decimal row order exposed through iPoradie. LogString returns the title. The shared Fields
' object supplies OperandProperty builders for these columns, so query criteria can refer to them
' through constants instead of loose strings.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoSunCiselniky)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.TCiselnikVzdyVsade)>
<NazovTabulkyAttribute("Titul", "Tituly")>
Public Class tTitul
    Inherits XpoEcoSun
    Implements iPoradie
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub
#Region "Property"

    <Indexed>
    <DXDisplayNameAttribute(GetType(tTitul), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupFieldAttribute("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property
    Dim _PoradieRiadku As Decimal




    <ShowInGridAttribute(InGrid.Detail)>
    <DXDisplayNameAttribute(GetType(tTitul), "EcoSunDataRes", "Titul", "Titul")>
    <SizeAttribute(20)>
    Public Property Titul As String
        Get
            Return _Titul
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Me.Titul), _Titul, value)
        End Set
    End Property

    Dim _Titul As String


    <ShowInGridAttribute(InGrid.Detail)>
    <DXDisplayNameAttribute(GetType(tTitul), "EcoSunDataRes", "TitulPopis", "Titul popis")>
    Public Property TitulPopis As String
        Get
            Return _titulPopis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Me.TitulPopis), _titulPopis, value)
        End Set
    End Property

    Dim _titulPopis As String

    <DXDisplayNameAttribute(GetType(tTitul), "EcoSunDataRes", "TitulKod", "Titul kód")>
    <SizeAttribute(2)>
    Public Property TitulKod As String
        Get
            Return _titulKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Me.TitulKod), _titulKod, value)
        End Set
    End Property

    Private _titulKod As String


    <DXDisplayNameAttribute(GetType(tTitul), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Titul
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The FieldsClass instance is created on first access and then reused for every later caller.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        ''' <summary>
        ''' This builds a prefixed instance for nested paths. GetNestedName joins the prefix with
        ''' each field name, so a prefix P yields P.Titul.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' These constants must match the property names above. Each OperandProperty below is built
        ''' from them.
        ''' </summary>
        Public Const TitulFieldName As String = "Titul"
        Public Const TitulPopisFieldName As String = "TitulPopis"
        Public Const TitulKodFieldName As String = "TitulKod"
        Public Const LogStringFieldName As String = "LogString"


        ''' <summary>
        ''' Each read returns a new OperandProperty, so callers may combine or keep them freely.
        ''' </summary>
        Public ReadOnly Property Titul As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(TitulFieldName))
            End Get
        End Property

        Public ReadOnly Property TitulPopis As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(TitulPopisFieldName))
            End Get
        End Property

        Public ReadOnly Property TitulKod As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(TitulKodFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class
End Class
