' Provides typed criteria operands for the members of the journal base class and of the journal
' document template. Each class caches one FieldsClass instance behind a Shared Fields property
' that is created on its first read. Each operand property builds a fresh OperandProperty from its
' member name through GetNestedName.
Imports DevExpress.Data.Filtering

' Written from their caller (012 EditDennikSablona binds the journal template and its lines by the names of their
' members, tDennikDokladSablona.Fields.X / tDennikSablona.Fields.X / tDennikBase.Fields.Druh): the member names, as the
' other data classes give them (Fields: OperandProperty of each member).
Partial Public MustInherit Class tDennikBase

    ''' <summary>
    ''' Shadows hides the base class's Fields, so code writing tDennikBase.Fields gets this richer
    ''' set. Code that names the base type still gets the base set.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' These operands use literal member names that the compiler does not check against
    ''' tDennikBase's members. Renaming a member therefore also means editing its string here.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' With no path, each operand is the bare member name. The other constructor passes a path
        ''' on, so the same operands can be reached through a reference property.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>The document kind's code (the display member of the document kinds' lookup).</summary>
        Public ReadOnly Property Druh As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Druh"))
            End Get
        End Property
        ''' <summary>
        ''' Like Druh, each operand below builds a new OperandProperty on every read.
        ''' </summary>
        Public ReadOnly Property MaDat As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("MaDat"))
            End Get
        End Property
        Public ReadOnly Property Dal As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Dal"))
            End Get
        End Property
        Public ReadOnly Property Organizacia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Organizacia"))
            End Get
        End Property
        Public ReadOnly Property Polozka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Polozka"))
            End Get
        End Property
        Public ReadOnly Property Ucet As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Ucet"))
            End Get
        End Property
        Public ReadOnly Property HS As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("HS"))
            End Get
        End Property
        Public ReadOnly Property Zakazka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Zakazka"))
            End Get
        End Property
        Public ReadOnly Property Poznamka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Poznamka"))
            End Get
        End Property
        Public ReadOnly Property VS As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VS"))
            End Get
        End Property
    End Class

End Class

Partial Public Class tDennikDokladSablona

    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' This Shared cache is separate from tDennikBase's, so each class keeps and returns its own
    ''' FieldsClass instance.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' This set builds on XpoEcoSunObdobie's operand set rather than on tDennikBase's. It adds only
    ''' the four template members below to what that base provides.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XpoEcoSunObdobie.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' NameOf ties each operand name to the real property, so renaming a template member breaks
        ''' the build instead of silently producing criteria with a wrong name.
        ''' </summary>
        Public ReadOnly Property DruhDokladu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tDennikDokladSablona.DruhDokladu)))
            End Get
        End Property
        Public ReadOnly Property Den As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tDennikDokladSablona.Den)))
            End Get
        End Property
        Public ReadOnly Property Rozdiel As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tDennikDokladSablona.Rozdiel)))
            End Get
        End Property
        Public ReadOnly Property PopisSablony As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tDennikDokladSablona.PopisSablony)))
            End Get
        End Property
    End Class

End Class
