' Lookup record with a Popis text and a SablonaTechParam text, both persisted and shown in the
' grid. It also declares shared EditForm and GridForm type slots and the usual Fields and
' FieldsClass pair, which turns property names into criteria operands.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Aplikacia(17), NazovTabulky("Druh zariadenia", "Druhy zariadení"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhZariadenia
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As System.Type
    <NonPersistent> Public Shared GridForm As System.Type

    ''' <summary>
    ''' Takes a plain XPO Session rather than UnitOfWorkEcoSun, so a record can be created in any
    ''' session the base constructor accepts.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Dim _popis As String
    ''' <summary>
    ''' Size(250) sets the column length; the caption comes from the key Popis in EcoSunDataRes,
    ''' with Popis as the fallback.
    ''' </summary>
    <Size(250), ShowInGrid(), DXDisplayName(GetType(tDruhPrehliadky), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue("Popis", _popis, value)
        End Set
    End Property

    Dim _sablonaTechParam As String
    ''' <summary>
    ''' Up to 200 characters. Persistent is stated explicitly, although XPO would store a public
    ''' read-write property anyway.
    ''' </summary>
    <Persistent, Size(200), ShowInGrid(), DXDisplayName(GetType(tNastaveniaEcoSunUzivatel), "EcoSunDataRes", "SablonaTechParam", "SablonaTechParam")>
    Public Property SablonaTechParam As String
        Get
            Return _sablonaTechParam
        End Get
        Set(value As String)
            SetPropertyValue("SablonaTechParam", _sablonaTechParam, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property
    Shared _Fields As FieldsClass

    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const PopisFieldName = "Popis"
        Public Const LogStringFieldName = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Popis As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property
        ''' <summary>
        ''' Built from a string literal rather than a constant, so this name must be kept in step
        ''' with the property name by hand.
        ''' </summary>
        Public ReadOnly Property SablonaTechParam As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("SablonaTechParam"))
            End Get
        End Property

        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
