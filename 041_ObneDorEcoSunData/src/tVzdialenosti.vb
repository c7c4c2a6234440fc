' Defines the persistent distance code-list entity, linking a source city and a destination city
' with numeric codes and a distance in kilometres. Each property writes through XPO's
' SetPropertyValue, so the owning unit of work tracks changes. The two city properties are
' references to tMesto rows. A lazily created shared FieldsClass exposes typed criteria operands,
' including nested tMesto operands for both city references, and LogString uses the distance value
' as log text.
Imports System
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports ObneDor.Fw.Win


<Aplikacia(eAplikaciaTyp.eEcoNet), _
    TypTabulky(TypTabulkyAttribute.Ciselnik.AppCiselniky), _
    NazovTabulky("Vzdialenosť", "Vzdialenosti")> _
Public Class tVzdialenosti
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared form types that are not persisted; this class never assigns them.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    ''' <summary>
    ''' The Od and Do codes are stored as Decimal values separately from the city references, and no
    ''' code here keeps them in step with the selected cities.
    ''' </summary>
    Private _vzdialenostKodOd As Decimal
    Private _vzdialenostMestoOd As tMesto
    Private _vzdialenostKodDo As Decimal
    Private _vzdialenostMestoDo As tMesto
    Private _vzdialenostKm As Decimal
    Private Shared _Fields As FieldsClass

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tVzdialenosti), "EcoSunDataRes", "VzdialenostKodOd", "VzdialenostKodOd"),
    ShowInGrid()>
    Public Property VzdialenostKodOd As Decimal
        Get
            Return _vzdialenostKodOd
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VzdialenostKodOd", _vzdialenostKodOd, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVzdialenosti), "EcoSunDataRes", "VzdialenostMestoOd", "Z mesta"),
     ShowInGrid(InGrid.Defalut)>
    Public Property VzdialenostMestoOd As tMesto
        Get
            Return _vzdialenostMestoOd
        End Get
        Set(value As tMesto)
            ' Assigning a tMesto stores a reference to that city object, which XPO persists as a
            ' link to the city row rather than copying the city's data.
            SetPropertyValue(Of tMesto)("VzdialenostMestoOd", _vzdialenostMestoOd, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVzdialenosti), "EcoSunDataRes", "VzdialenostKodDo", "VzdialenostKodDo"),
    ShowInGrid()>
    Public Property VzdialenostKodDo As Decimal
        Get
            Return _vzdialenostKodDo
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VzdialenostKodDo", _vzdialenostKodDo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVzdialenosti), "EcoSunDataRes", "VzdialenostMestoDo", "Do mesta"),
     ShowInGrid(InGrid.Defalut)>
    Public Property VzdialenostMestoDo As tMesto
        Get
            Return _vzdialenostMestoDo
        End Get
        Set(value As tMesto)
            SetPropertyValue(Of tMesto)("VzdialenostMestoDo", _vzdialenostMestoDo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVzdialenosti), "EcoSunDataRes", "VzdialenostKm", "Vzdialenosť"),
 ShowInGrid(InGrid.Defalut)>
    Public Property VzdialenostKm As Decimal
        Get
            Return _vzdialenostKm
        End Get
        Set(value As Decimal)
            ' The kilometre distance is stored as given; nothing here rejects zero or negative
            ' values.
            SetPropertyValue(Of Decimal)("VzdialenostKm", _vzdialenostKm, value)
        End Set
    End Property


    <DXDisplayName(GetType(tVzdialenosti), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Formatted with the current culture, so 12.5 km appears as "12,5" under a Slovak
            ' culture and as "12.5" under the invariant culture.
            Return VzdialenostKm.ToString
        End Get
    End Property

    ''' <summary>
    ''' Built on first access and then reused. Operands from this root instance carry no path
    ''' prefix.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const VzdialenostKodOdFieldName As String = "VzdialenostKodOd"
        Public Const VzdialenostKodDoFieldName As String = "VzdialenostKodDo"
        Public Const VzdialenostKmFieldName As String = "VzdialenostKm"
        Public Const LogStringFieldName As String = "LogString"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property VzdialenostKodOd() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VzdialenostKodOdFieldName))
            End Get
        End Property
        ''' <summary>
        ''' Returns a tMesto field set prefixed with "VzdialenostMestoOd". A city field reached
        ''' through it is addressed as VzdialenostMestoOd, a dot and that field's name, so distances
        ''' can be filtered by attributes of the source city.
        ''' </summary>
        Public ReadOnly Property VzdialenostMestoOd() As tMesto.FieldsClass
            Get
                Return New tMesto.FieldsClass(GetNestedName("VzdialenostMestoOd"))
            End Get
        End Property
        Public ReadOnly Property VzdialenostKodDo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VzdialenostKodDoFieldName))
            End Get
        End Property
        ''' <summary>
        ''' Uses the same nesting for the destination city, with the prefix "VzdialenostMestoDo".
        ''' </summary>
        Public ReadOnly Property VzdialenostMestoDo() As tMesto.FieldsClass
            Get
                Return New tMesto.FieldsClass(GetNestedName("VzdialenostMestoDo"))
            End Get
        End Property
        Public ReadOnly Property VzdialenostKm() As OperandProperty
            Get
                ' Example: the criteria Fields.VzdialenostKm > 50 selects distances longer than 50
                ' km.
                Return New OperandProperty(GetNestedName(VzdialenostKmFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
