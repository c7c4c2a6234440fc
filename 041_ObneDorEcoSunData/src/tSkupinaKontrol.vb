' Persists a simple lookup record holding a device kind, a code of up to 50 characters and a name
' of up to 500 characters, each shown in grids. LogString returns the name. A shared FieldsClass
' instance supplies field-name constants and criteria paths, so queries can refer to these columns
' without literal strings.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data

<Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun)>
<NazovTabulky("Skupina kontrol", "Skupiny kontrol")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.HlavnaTabulka)>
Public Class tSkupinaKontrol
    Inherits XpoEcoSun

#Region "Statické premenné"

    ''' <summary>
    ''' The form types are per-class values that XPO does not map as columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#End Region

#Region "Private property"

    Private _druhVtz As EnumDruhVTZ
    Private _Kod As String
    Private _Nazov As String

#End Region

#Region "Konštruktory"

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun; a new group is saved only when that unit commits.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "Public properties"

    <Persistent>
    <ShowInGrid(InGrid.Enabled)>
    <DXDisplayName(GetType(tSkupinaVtz), "EcoSunDataRes", "DruhVtz", "Druh VTZ")>
    Public Property DruhVtz As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set(value As EnumDruhVTZ)
            SetPropertyValue(Of EnumDruhVTZ)("DruhVtz", _druhVtz, value)
        End Set
    End Property

    <Size(50)>
    <ShowInGrid>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Kod", _Kod, value)
        End Set
    End Property

    <Size(500)>
    <ShowInGrid>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' The log text is the name, so it returns Nothing while no name has been set.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

#End Region

#Region "Fields"

    ''' <summary>
    ''' The first read creates the instance and later reads reuse it.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If

            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' With a property name passed to the constructor, GetNestedName prefixes each path with that
    ''' name and a dot. On the shared instance the paths are the bare names, such as "DruhVtz".
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const DruhVtzFieldName As String = "DruhVtz"
        Public Const KodFieldName As String = "Kod"
        Public Const NazovFieldName As String = "Nazov"

        ''' <summary>
        ''' Initializes a new instance of the <see cref="FieldsClass"/> class.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the <see cref="FieldsClass"/> class.
        ''' </summary>
        ''' <param name="propertyName">Name of the property.</param>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DruhVtz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhVtzFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Kod and Nazov return a FieldsClass built on the nested path, while DruhVtz returns an
        ''' OperandProperty.
        ''' </summary>
        Public ReadOnly Property Kod As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(KodFieldName))
            End Get
        End Property

        Public ReadOnly Property Nazov As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(NazovFieldName))
            End Get
        End Property
    End Class

#End Region

End Class
