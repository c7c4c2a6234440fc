' Persistent lookup table of document categories. Each row pairs an eKategoriaDokladu value with a
' movement type and adds a name and an indexed sort order through iPoradie.
' GetCriteriaKategorieDokladu builds the filter for the rows that match one such pair. PomKateDokl
' carries that same pair as a plain object. FieldsClass supplies typed operands for writing
' criteria against these members.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)> <Aplikacia(eAplikaciaTyp.Shop)> <NazovTabulky("Kategória dokladu", "Kategórie dokladu")>
Public Class tKategoriaDokladu
    Inherits XpoEcoSun
    Implements iPoradie

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        'This constructor is used when an object is loaded from a persistent storage. 
        'Do not place here any code
    End Sub


    Private _Kategoria As eKategoriaDokladu
    Public Property Kategoria() As eKategoriaDokladu
        Get
            Return _Kategoria
        End Get
        Set(ByVal value As eKategoriaDokladu)
            ' SetPropertyValue stores the value and raises the XPO change notification under the
            ' name "Kategoria".
            SetPropertyValue(Of eKategoriaDokladu)("Kategoria", _Kategoria, value)
        End Set
    End Property

    Private _typPohybu As eTpoh
    Public Property TypPohybu() As eTpoh
        Get
            Return _typPohybu
        End Get
        Set(ByVal value As eTpoh)
            SetPropertyValue(Of eTpoh)("TypPohybu", _typPohybu, value)
        End Set
    End Property

    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' This decimal sort order implements iPoradie and is indexed for ordering queries.
    ''' </summary>
    <Indexed> <DXDisplayName(GetType(tKategoriaKarty1), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku() As Decimal _
        Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Private _nazov As String
    <DevExpress.Xpo.DisplayName("Názov")> <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tKategoriaKarty1), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' The log shows only the name, so rows with the same name look alike in the log.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' Builds "TypPohybu = ? and Kategoria = ?" with the two arguments as positional parameters.
    ''' NameOf keeps the text in step if either property is renamed. The movement type comes first
    ''' here, while PomKateDokl's constructor takes the category first.
    ''' </summary>
    Public Shared Function GetCriteriaKategorieDokladu(lTypPohybu As eTpoh, ltypKateg As eKategoriaDokladu) As DevExpress.Data.Filtering.CriteriaOperator
        Return CriteriaOperator.Parse(String.Format("{0}= ? and {1}= ?", NameOf(TypPohybu), NameOf(Kategoria)), lTypPohybu, ltypKateg)
    End Function

    ' Field names for criteria, for the members the callers read through Fields. Kategoria1..6 name the
    ' documents' category fields (eKategoriaDokladu.eK1..) that this class's rows fill (002 EditDokladStlpce).
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            ' Every read of Fields creates a new FieldsClass, so nothing is shared between
            ' callers.
            Return New FieldsClass()
        End Get
    End Property

    Public Shadows Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        ''' <summary>
        ''' This overload passes a property name to the base FieldsClass. The getters below feed
        ''' their names through GetNestedName.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                ' Every getter builds a new OperandProperty from the name returned by
                ' GetNestedName.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property

        Public ReadOnly Property Kategoria1 As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Kategoria1"))
            End Get
        End Property

        Public ReadOnly Property Kategoria2 As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Kategoria2"))
            End Get
        End Property

        Public ReadOnly Property Kategoria3 As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Kategoria3"))
            End Get
        End Property

        Public ReadOnly Property Kategoria4 As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Kategoria4"))
            End Get
        End Property

        Public ReadOnly Property Kategoria5 As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Kategoria5"))
            End Get
        End Property

        Public ReadOnly Property Kategoria6 As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Kategoria6"))
            End Get
        End Property
    End Class
End Class
''' <summary>
''' Plain holder for one category and movement type pair, with public fields and no persistence.
''' </summary>
Public Class PomKateDokl
    Public typKateg As eKategoriaDokladu
    Public TypPohybu As eTpoh

    Public Sub New(ltypKateg As eKategoriaDokladu, lTypPohybu As eTpoh)
        typKateg = ltypKateg
        TypPohybu = lTypPohybu
    End Sub
End Class
