' Defines a persistent entry in the inspection-type code list: an XPO object holding a device kind
' (DruhVtz) and a name of up to 50 characters. Both setters go through SetPropertyValue so that
' XPO tracks the change. The shared Fields accessor exposes OperandProperty objects for building
' filter criteria against these columns.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunData), NazovTabulky("Druh prehliadky", "Druhy prehliadok"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhPrehliadky
    Inherits XpoEcoSun

    Private _druhVtz As EnumDruhVTZ
    Private _nazov As String
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Persistent, ComponentModel.DXDisplayName(GetType(tDruhPrehliadky), "EcoSunDataRes", "DruhVtz", "Druh VTZ"), ShowInGrid(InGrid.all)>
    Public Property DruhVtz As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set(value As EnumDruhVTZ)
            ' The string passed to SetPropertyValue must equal the property name, since XPO uses
            ' it to raise the change notification.
            SetPropertyValue(Of EnumDruhVTZ)("DruhVtz", _druhVtz, value)
        End Set
    End Property

    <Size(50), ComponentModel.DXDisplayName(GetType(tDruhPrehliadky), "EcoSunDataRes", "Nazov", "Názov"), ShowInGrid(InGrid.ano)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Always empty, so this record adds nothing to log output.
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' These form types are shared by all instances and are not stored.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Const NazovFieldName As String = "Nazov"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DruhVtz As DevExpress.Data.Filtering.OperandProperty
            Get
                ' Uses the literal "DruhVtz" rather than a FieldName constant. GetNestedName
                ' prefixes it with this field class's path, so the operand also works when it is
                ' reached through a reference.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DruhVtz"))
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

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access and then reused for every later call.
            If _Fields Is Nothing Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
End Class
