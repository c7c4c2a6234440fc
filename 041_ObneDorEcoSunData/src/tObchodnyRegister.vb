' Code-list entity of business-register entries, with a sort order and a name of up to 120
' characters. A nested FieldsClass builds filter-criteria operands for Nazov and LogString.
' Callers reach it through the shared Fields property, which creates one FieldsClass on first read
' and then keeps returning that instance. Each operand getter returns a new OperandProperty whose
' name comes from GetNestedName.
Imports System.ComponentModel
Imports DevExpress.Printing.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Obchodný register
''' </summary>
<NazovTabulky("Obchodný register", "Obchodný register")> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)> _
<Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tObchodnyRegister : Inherits XpoEcoSun : Implements iPoradie
    ''' <summary>
    ''' A shared Type slot that NonPersistent keeps out of the table mapping; nothing in this class
    ''' reads or writes it.
    ''' </summary>
    <NonPersistent()> _
    Public Shared EditForm As Type

    ''' <summary>
    ''' Binds the new object to the given EcoSun unit of work.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Poradie riadku
    ''' </summary>
    <Indexed(), _
    DXDisplayName(GetType(tObchodnyRegister), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), _
    GroupField("Systémové polia")> _
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku

    ''' <summary>
    ''' Názov
    ''' </summary>
    <Size(120), ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tObchodnyRegister), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov() As String

    <DXDisplayName(GetType(tObchodnyRegister), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Logs by name only, so an unset Nazov gives Nothing.
            Return Nazov
        End Get
    End Property

#Region "Pre vyhľadávanie a vypísanie v zoznamových textboxoch"
    ''' <summary>
    ''' Cached root FieldsClass, shared by every caller of Fields once it is created.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' Builds the instance on the first read; later reads return the same object.
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Extends the framework FieldsClass with typed operands for this entity's members.
    ''' </summary>
    Public Class FieldsClass : Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' These constants keep the property names in one place for the operand getters below.
        ''' </summary>
        Public Const NazovFieldName As String = "Nazov"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Hands a property path to the base class, and GetNestedName uses it when building operand
        ''' names.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov() As DevExpress.Data.Filtering.OperandProperty
            Get
                ' Each read creates a fresh operand for Nazov, named through GetNestedName so it
                ' carries whatever path the base class holds.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                ' An operand on LogString, which in this class returns Nazov.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
#End Region
End Class
