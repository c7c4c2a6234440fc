' Adds to tSluzobnaCesta's nested FieldsClass the criteria operands for the trip's log-book
' members, so criteria and bindings can name them without string literals. Each getter passes the
' member's name to GetNestedName, which builds the path under this operand's own prefix, and wraps
' the result. Plain values come back as an OperandProperty. The references Ucel and VodicKnihaJazd
' come back as the referenced class's FieldsClass, so a caller can keep chaining into that class's
' members. Each read builds a new object and nothing is stored. NameOf ties every path to the real
' property, so renaming a property changes the path with it.
Imports DevExpress.Data.Filtering

Partial Public Class tSluzobnaCesta
    ''' <summary>
    ''' r5c: operands of the log-book members the trip's edit window (014 EditKnihaJazd) binds by name.
    ''' </summary>
    Partial Public Class FieldsClass

        Public ReadOnly Property Datum As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tSluzobnaCesta.Datum)))
            End Get
        End Property

        ''' <summary>
        ''' Returns tUcelSC's FieldsClass built on the nested path of Ucel instead of an
        ''' OperandProperty, so criteria can reach the purpose's own members through it;
        ''' VodicKnihaJazd below does the same with tOsoba's FieldsClass.
        ''' </summary>
        Public ReadOnly Property Ucel As tUcelSC.FieldsClass
            Get
                Return New tUcelSC.FieldsClass(GetNestedName(NameOf(tSluzobnaCesta.Ucel)))
            End Get
        End Property

        Public ReadOnly Property VodicKnihaJazd As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName(NameOf(tSluzobnaCesta.VodicKnihaJazd)))
            End Get
        End Property

        Public ReadOnly Property TachometerZaciatok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tSluzobnaCesta.TachometerZaciatok)))
            End Get
        End Property

        Public ReadOnly Property TachometerKoniec As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tSluzobnaCesta.TachometerKoniec)))
            End Get
        End Property

        Public ReadOnly Property PriemernaSpotreba As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tSluzobnaCesta.PriemernaSpotreba)))
            End Get
        End Property

        Public ReadOnly Property SkutocnaSpotreba As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tSluzobnaCesta.SkutocnaSpotreba)))
            End Get
        End Property

        Public ReadOnly Property AdresaOdchod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tSluzobnaCesta.AdresaOdchod)))
            End Get
        End Property

        Public ReadOnly Property AdresaPrichod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tSluzobnaCesta.AdresaPrichod)))
            End Get
        End Property

        Public ReadOnly Property StavNadrze As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tSluzobnaCesta.StavNadrze)))
            End Get
        End Property
    End Class
End Class
