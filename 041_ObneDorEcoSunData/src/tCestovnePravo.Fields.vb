' Gives tCestovnePravo a display name for its chosen vehicle and a shared Fields object whose
' properties build XPO criteria operands for the two fuel-price members, so callers can bind or
' filter on them without string literals.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Partial Public Class tCestovnePravo

    ''' <summary>r5c: name of the chosen vehicle (the travel-cost edit window, 014 EditCestovnePravo, shows the vehicle by it).</summary>
    <NonPersistent>
    Public ReadOnly Property VozidloNazov As String
        Get
            ' A trip with no vehicle yields an empty string rather than Nothing.
            Return If(Vozidlo Is Nothing, String.Empty, Vozidlo.VozidloNazov)
        End Get
    End Property

    Private Shared _Fields As FieldsClass
    ''' <summary>r5c: operands of the fuel-price members EditCestovnePravo (014) binds by name.</summary>
    Public Overloads Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on the first read, then the same instance is returned on every later read.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property PalivoCenaVyska As OperandProperty
            Get
                ' NameOf ties the operand text to the property, so renaming the property updates
                ' this operand at compile time.
                Return New OperandProperty(GetNestedName(NameOf(tCestovnePravo.PalivoCenaVyska)))
            End Get
        End Property

        Public ReadOnly Property PalivoCenaVyskaSDph As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tCestovnePravo.PalivoCenaVyskaSDph)))
            End Get
        End Property
    End Class
End Class
