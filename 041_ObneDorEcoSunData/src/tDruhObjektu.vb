' Defines a persistent record with a 50-character code, a 250-character name and an integer
' interval. Each value is stored through SetPropertyValue so XPO sees the change. Shared EditForm
' and GridForm hold form types for this class. The nested FieldsClass is reached through the
' lazily created shared Fields instance and turns property names into OperandProperty objects for
' building criteria, so queries can refer to these columns without hand-typed strings. Its field
' name constants must match the property names, because XPO resolves criteria by name.
Imports System.ComponentModel
Imports DevExpress.Export.Xl
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Druh objektu", "Druhy objektov")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Interny)>
Public Class tDruhObjektu
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared Type slots for the forms used with this class; NonPersistent keeps them out of the
    ''' mapped columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _kodObjektu As String
    <Size(50)>
    <ShowInGrid(InGrid.Width)>
    <DXDisplayName(GetType(tDruhObjektu), "EcoSunDataRes", "KodObjektu", "Kód druhu budovy")>
    Public Property KodObjektu As String
        Get
            Return Me._kodObjektu
        End Get
        Set(value As String)
            ' SetPropertyValue stores the value in the backing field and raises the change
            ' notification XPO uses to mark the object as modified; assigning the field directly
            ' would skip that.
            SetPropertyValue(NameOf(KodObjektu), Me._kodObjektu, value)
        End Set
    End Property


    Private _nazov As String
    <Size(250)>
    <ShowInGrid(InGrid.Width)>
    <DXDisplayName(GetType(tDruhObjektu), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return Me._nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), Me._nazov, value)
        End Set
    End Property

    Private _interval As Integer
    <ShowInGrid(InGrid.Width)>
    <DXDisplayName(GetType(tDruhObjektu), "EcoSunDataRes", "Interval", "Interval")>
    Public Property Interval As Integer
        Get
            Return Me._interval
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Interval), Me._interval, value)
        End Set
    End Property


    ''' <summary>
    ''' Every record reports an empty string here, whatever its code or name.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Built on first access and then reused; all callers share this one instance, which
            ' has no path prefix.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Const KodObjektuFieldName As String = "KodObjektu"
        Public Const IntervalFieldName As String = "Interval"
        Public Const NazovFieldName As String = "Nazov"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
        End Sub

        ''' <summary>
        ''' With a prefix, GetNestedName yields paths through a reference, e.g. New
        ''' FieldsClass("Druh").KodObjektu names "Druh.KodObjektu".
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property KodObjektu As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KodObjektuFieldName))
            End Get
        End Property

        Public ReadOnly Property Interval As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(IntervalFieldName))
            End Get
        End Property

        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
