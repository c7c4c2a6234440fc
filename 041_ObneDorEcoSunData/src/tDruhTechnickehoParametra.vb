' Written from its callers (tZariadenie/tCisTechnickyParameter.DruhTechnickehoParametra, 035's
' EditDruhTechnickehoParametra and the VTZ device forms that list the kinds of one VTZ kind): a code list of
' technical-parameter kinds, each tied to a VTZ kind and, for electrical equipment, to its type.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The attributes register the class as an ordinary code list (Ciselnik) with its singular and
''' plural table captions, tagged for the ObneDor application even though it derives from XpoEcoSun.
''' </summary>
<Aplikacia(eAplikaciaTyp.ObneDor), NazovTabulky("Druh technického parametra", "Druhy technických parametrov"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhTechnickehoParametra
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared form types, marked NonPersistent so XPO maps no column for them; they stay Nothing
    ''' until some code assigns a Type.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' Backing fields; the properties write them only through SetPropertyValue, so XPO records each
    ''' change and the object is saved as modified.
    ''' </summary>
    Private _druhVtz As EnumDruhVTZ
    Private _typZariadeniaElektricke As EnumTypCiselnika
    Private _nazov As String
    Private _popis As String
    ''' <summary>
    ''' Cache for the shared Fields instance, created on first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' The record belongs to the given unit of work and is saved or discarded with it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' InGrid.Vzdy keeps this column in the grid in every layout, where Nazov and Popis use the
    ''' default visibility.
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.Vzdy), DXDisplayName(GetType(tDruhTechnickehoParametra), "EcoSunDataRes", "DruhVtz", "Druh Vtz")>
    Public Property DruhVtz As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set(value As EnumDruhVTZ)
            ' SetPropertyValue compares the old and new value, stores the new one and raises the
            ' change notification only when they differ.
            SetPropertyValue(Of EnumDruhVTZ)(NameOf(DruhVtz), _druhVtz, value)
        End Set
    End Property

    ''' <summary>
    ''' Carries no grid or display-name attributes, so it is stored but not offered as a grid column
    ''' by those attributes.
    ''' </summary>
    Public Property TypZariadeniaElektricke As EnumTypCiselnika
        Get
            Return _typZariadeniaElektricke
        End Get
        Set(value As EnumTypCiselnika)
            SetPropertyValue(Of EnumTypCiselnika)(NameOf(TypZariadeniaElektricke), _typZariadeniaElektricke, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) limits the stored name to 100 characters.
    ''' </summary>
    <Size(100), ShowInGrid(InGrid.default), DXDisplayName(GetType(tDruhTechnickehoParametra), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' With no Size attribute the column takes XPO's default string length.
    ''' </summary>
    <ShowInGrid(InGrid.default), DXDisplayName(GetType(tDruhTechnickehoParametra), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Popis), _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Log entries show the record by its name, which is Nothing for a record not yet named.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' The first read creates the FieldsClass; every later read returns that same instance.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Builds criteria operands by property name; the constructor taking propertyName makes
    ''' GetNestedName prefix each name with that path, for use through a reference property.
    ''' </summary>
    Public Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each read returns a new OperandProperty, so callers can combine it in criteria without
        ''' sharing one object.
        ''' </summary>
        Public ReadOnly Property DruhVtz As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DruhVtz"))
            End Get
        End Property
        Public ReadOnly Property TypZariadeniaElektricke As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("TypZariadeniaElektricke"))
            End Get
        End Property
        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
        Public ReadOnly Property Popis As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Popis"))
            End Get
        End Property
    End Class
End Class
