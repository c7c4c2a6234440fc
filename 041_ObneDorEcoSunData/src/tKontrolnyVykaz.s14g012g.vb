' Gives the control statement a shared Fields object whose members are criteria operands naming
' eight of its members, from Popis and the storage path to the period (type, month, year, from and
' to dates) and the closed flag. Fields builds one FieldsClass on its first read and returns that
' same one afterwards. Each member creates a new OperandProperty from GetNestedName, so a
' FieldsClass made with a property name yields names nested under that property.
Imports DevExpress.Data.Filtering

' s14 g012g: the member names 012's EditKontrolnyVykaz binds the control statement by (tKontrolnyVykaz.Fields.X), in the
' form of tDennikSablonaFields.S11g012.vb (OperandProperty of each member).
Partial Public Class tKontrolnyVykaz

    ''' <summary>
    ''' Shadows hides the base class's Fields, so tKontrolnyVykaz.Fields returns this class's
    ''' FieldsClass with its extra members.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' Lazily filled cache for the instance Fields returns.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Shadows replaces the inherited FieldsClass name, and inheriting XPObjectBase.FieldsClass
    ''' keeps the base members and GetNestedName.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The given property name becomes the prefix GetNestedName adds to each member's name.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' A new operand on each read; the name matches the member it stands for, so renaming that
        ''' member needs the string changed too.
        ''' </summary>
        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Popis"))
            End Get
        End Property
        Public ReadOnly Property CestaNaUlozenieDanPrehl As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("CestaNaUlozenieDanPrehl"))
            End Get
        End Property
        Public ReadOnly Property TypObdobia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypObdobia"))
            End Get
        End Property
        Public ReadOnly Property Mesiac As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Mesiac"))
            End Get
        End Property
        Public ReadOnly Property Rok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Rok"))
            End Get
        End Property
        Public ReadOnly Property DatumOd As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DatumOd"))
            End Get
        End Property
        Public ReadOnly Property DatumDo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DatumDo"))
            End Get
        End Property
        Public ReadOnly Property Uzavrety As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Uzavrety"))
            End Get
        End Property
    End Class
End Class
