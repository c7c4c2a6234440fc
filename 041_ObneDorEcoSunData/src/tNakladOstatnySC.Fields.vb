' Gives criteria and bound grids typed operands for tNakladOstatnySC's members instead of literal
' strings. Fields hands out one shared descriptor set that is created on first read. Each property
' takes the member's name with NameOf, so renaming a member fails the build. The name goes through
' GetNestedName, so a set built with a prefix reaches the same members through a reference.
Imports DevExpress.Data.Filtering

Partial Public Class tNakladOstatnySC

    ''' <summary>
    ''' Stays Nothing until Fields is first read, then holds the one shared set.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    ''' <summary>r5c: operands of the members the other-costs edit window (014 EditOstatneNaklady) binds by name.</summary>
    Public Overloads Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Overloads hides the Fields that the base declares, so tNakladOstatnySC.Fields
            ' returns this class's descriptors.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub

        ''' <summary>
        ''' propertyName is the path prefix that GetNestedName puts before each member name.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Datum As OperandProperty
            Get
                ' Every read builds a new OperandProperty, so callers never share one operand
                ' object.
                Return New OperandProperty(GetNestedName(NameOf(tNakladOstatnySC.Datum)))
            End Get
        End Property

        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tNakladOstatnySC.Nazov)))
            End Get
        End Property

        Public ReadOnly Property CenaBezDPH As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tNakladOstatnySC.CenaBezDPH)))
            End Get
        End Property

        Public ReadOnly Property CenaDPH As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tNakladOstatnySC.CenaDPH)))
            End Get
        End Property

        Public ReadOnly Property Mnozstvo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tNakladOstatnySC.Mnozstvo)))
            End Get
        End Property

        Public ReadOnly Property MiestoNakupu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tNakladOstatnySC.MiestoNakupu)))
            End Get
        End Property

        Public ReadOnly Property Poznamka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tNakladOstatnySC.Poznamka)))
            End Get
        End Property
    End Class
End Class
