' Declares two persistent subclasses of tDruhZariadenia that use ParentTable inheritance, so their
' rows and any added columns live in the base class's table rather than in tables of their own.
' tDruhZariadeniaUzavery adds no data beyond the base, while tDruhZariadeniaHydrant adds three
' decimal values. Each class keeps its own shared EditForm, GridForm and lazily built Fields
' instance. Each FieldsClass derives from the base FieldsClass, so the inherited operands stay
' available next to the new ones.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Druh požiarneho uzáveru", "Druhy požiarnych uzáverov")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Interny)>
<DevExpress.Xpo.MapInheritanceAttribute(MapInheritanceType.ParentTable)>
Public Class tDruhZariadeniaUzavery
    Inherits tDruhZariadenia

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Shared fields belong to the declaring class in Visual Basic, so this cache is
            ' separate from the one on the base class and from the one on the hydrant class.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits tDruhZariadenia.FieldsClass
        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

    End Class
End Class

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Druh hydrantu", "Druhy hydrantov")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Interny)>
<DevExpress.Xpo.MapInheritanceAttribute(MapInheritanceType.ParentTable)>
Public Class tDruhZariadeniaHydrant
    Inherits tDruhZariadenia

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _skusobnyTlak As Decimal
    ''' <summary>
    ''' The Persistent attribute marks the public property for storage; the value goes through
    ''' SetPropertyValue so XPO change tracking sees it.
    ''' </summary>
    <Persistent>
    <ShowInGrid(InGrid.Width)>
    <DXDisplayName(GetType(tDruhZariadeniaHydrant), "EcoSunDataRes", "SkusobnyTlak", "Skúšobný tlak")>
    Public Property SkusobnyTlak As Decimal
        Get
            Return Me._skusobnyTlak
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(SkusobnyTlak), Me._skusobnyTlak, value)
        End Set
    End Property

    Private _rozmerHadice As Decimal
    <Persistent>
    <ShowInGrid(InGrid.Width)>
    <DXDisplayName(GetType(tDruhZariadeniaHydrant), "EcoSunDataRes", "RozmerHadice", "Rozmer hadice")>
    Public Property RozmerHadice As Decimal
        Get
            Return Me._rozmerHadice
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(RozmerHadice), Me._rozmerHadice, value)
        End Set
    End Property

    Private _prietok As Decimal
    <Persistent>
    <ShowInGrid(InGrid.Width)>
    <DXDisplayName(GetType(tDruhZariadeniaHydrant), "EcoSunDataRes", "Prietok", "Prietok")>
    Public Property Prietok As Decimal
        Get
            Return Me._prietok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Prietok), Me._prietok, value)
        End Set
    End Property

    Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Inheriting the base FieldsClass means Fields.SkusobnyTlak and the base operands can be
    ''' combined in one criteria expression.
    ''' </summary>
    Public Class FieldsClass
        Inherits tDruhZariadenia.FieldsClass
        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property SkusobnyTlak As DevExpress.Data.Filtering.OperandProperty
            Get
                ' The literal is not tied to NameOf, so it must match the property name exactly;
                ' renaming the property without updating this string leaves criteria naming a
                ' member that does not exist.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("SkusobnyTlak"))
            End Get
        End Property

        Public ReadOnly Property RozmerHadice As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("RozmerHadice"))
            End Get
        End Property

        Public ReadOnly Property Prietok As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Prietok"))
            End Get
        End Property
    End Class
End Class
