' Lookup record with a PopisZariadenie text and a row-order value from iPoradie, laid out like
' tTypSkolenia: an indexed decimal iPoradieRiadku, one text column, an empty LogString and the
' shared Fields entry point for criteria.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel


<Aplikacia(17), NazovTabulky("Typ zariadenia", "Typy zariadení"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tTypZariadenia
    Inherits XpoEcoSun
    Implements iPoradie

    ''' <summary>
    ''' Only an EditForm slot; no GridForm is declared on this type.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As System.Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Dim _PoradieRiadku As Decimal
    ''' <summary>
    ''' Indexed for ordering queries. The decimal type lets a row be placed between two others
    ''' without renumbering them, for example 2.5 between 2 and 3.
    ''' </summary>
    <Indexed, DXDisplayName(GetType(tTypZariadenia), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Dim _popisZariadenie As String
    ''' <summary>
    ''' Size(50) caps the text. There is no Persistent attribute, but XPO stores public read-write
    ''' properties by default.
    ''' </summary>
    <Size(50), ShowInGrid(), DXDisplayName(GetType(tTypZariadenia), "EcoSunDataRes", "PopisZariadenie", "Popis zariadenia")>
    Public Property PopisZariadenie As String
        Get
            Return _popisZariadenie
        End Get
        Set(value As String)
            SetPropertyValue("PopisZariadenie", _popisZariadenie, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Created once on first access and then shared by every caller.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property
    Shared _Fields As FieldsClass

    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const PopisZariadenieFieldName = "PopisZariadenie"
        Public Const LogStringFieldName = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property PopisZariadenie As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PopisZariadenieFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
