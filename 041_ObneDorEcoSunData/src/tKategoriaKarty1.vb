' Persists one row of a code list marked UserRocny, holding an order key, a name of up to 100
' characters, five links to tUcetAnalytika records, two links to tPohybCleneniePenaznyDennik
' records and one link to tHS. Every setter goes through XPO's SetPropertyValue, which stores the
' value in the backing field and raises change notification, so the owning session sees the edit
' at its next commit. The constructor binds the object to a UnitOfWorkEcoSun and attaches a
' tKategoriaKartyValidator, the same validator type used by tKategoriaKarty2 and tKategoriaKarty3.
' The shared Fields object and nested FieldsClass supply typed operands for criteria, including
' dotted paths into referenced objects.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


<Aplikacia(eAplikaciaTyp.FW),
 TypTabulky(TypTabulkyAttribute.Ciselnik.UserRocny),
 NazovTabulky("Kategória karty 1", "Kategórie karty 1")>
Public Class tKategoriaKarty1 : Inherits XpoEcoSunRocna : Implements iPoradie

   ''' <summary>
   ''' Shared by all instances and holds a Type, not a form instance; it is Nothing until something
   ''' assigns it.
   ''' </summary>
   Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' A new tKategoriaKartyValidator goes through ValidatorGlobal.PridajValidator first, and
        ' that call's result is what InitValidator receives, so this happens on every
        ' construction.
        InitValidator(ValidatorGlobal.PridajValidator(New tKategoriaKartyValidator))
    End Sub

    ''' <summary>
    ''' Indexed makes XPO create a database index on this column; the Decimal value is the row
    ''' position that iPoradie requires.
    ''' </summary>
    <Indexed()>
    <GroupField("Systémové polia")>
    <System.ComponentModel.DXDisplayName(GetType(tKategoriaKarty1), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property
    Dim _PoradieRiadku As Decimal

    Dim _Kod As String

    ''' <summary>
    ''' Size(100) sets the database column length to 100 characters; ShowInGrid and the display-name
    ''' attributes only affect presentation.
    ''' </summary>
    <Size(100), DisplayName("Názov"), ShowInGrid(InGrid.Wrap)>
    <System.ComponentModel.DXDisplayName(GetType(tKategoriaKarty1), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property
    Dim _nazov As String

    ''' <summary>
    ''' Reference to a tUcetAnalytika record, persisted by XPO as a key column; Nothing leaves the
    ''' link empty. The four account properties below follow the same pattern.
    ''' </summary>
    Public Property UcetVynosovy() As tUcetAnalytika
        Get
            Return _ucetVynosovy
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("UcetVynosovy", _ucetVynosovy, value)
        End Set
    End Property
    Dim _ucetVynosovy As tUcetAnalytika

    Public Property UcetNakladovy() As tUcetAnalytika
        Get
            Return _ucetNakladovy
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("UcetNakladovy", _ucetNakladovy, value)
        End Set
    End Property
    Dim _ucetNakladovy As tUcetAnalytika

    Public Property UcetObstarania() As tUcetAnalytika
        Get
            Return _ucetObstarania
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("UcetObstarania", _ucetObstarania, value)
        End Set
    End Property
    Dim _ucetObstarania As tUcetAnalytika

    Public Property UcetSkladovy() As tUcetAnalytika
        Get
            Return _ucetSkladovy
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("UcetSkladovy", _ucetSkladovy, value)
        End Set
    End Property
    Dim _ucetSkladovy As tUcetAnalytika

    Public Property UcetNeskladovy() As tUcetAnalytika
        Get
            Return _ucetNeskladovy
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("UcetNeskladovy", _ucetNeskladovy, value)
        End Set
    End Property
    Dim _ucetNeskladovy As tUcetAnalytika

    <System.ComponentModel.DXDisplayName(GetType(tKategoriaKarty1), "EcoSunDataRes", "PohybCleneniePrijem", "Pohyb PD - príjmy")>
    Public Property PohybCleneniePrijem As tPohybCleneniePenaznyDennik
        Get
            Return _pohybCleneniePrijem
        End Get
        Set(ByVal value As tPohybCleneniePenaznyDennik)
            SetPropertyValue("PohybCleneniePrijem", _pohybCleneniePrijem, value)
        End Set
    End Property
    Dim _pohybCleneniePrijem As tPohybCleneniePenaznyDennik

    <System.ComponentModel.DXDisplayName(GetType(tKategoriaKarty1), "EcoSunDataRes", "PohybClenenieVydaj", "Pohyb PD - výdavky")>
    Public Property PohybClenenieVydaj As tPohybCleneniePenaznyDennik
        Get
            Return _pohybClenenieVydaj
        End Get
        Set(ByVal value As tPohybCleneniePenaznyDennik)
            SetPropertyValue("PohybClenenieVydaj", _pohybClenenieVydaj, value)
        End Set
    End Property
    Dim _pohybClenenieVydaj As tPohybCleneniePenaznyDennik

    Public Property HS As tHS
        Get
            Return _hS
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue("HS", _hS, value)
        End Set
    End Property
    Dim _hS As tHS

    ''' <summary>
    ''' Always returns an empty string, so this record adds no descriptive text wherever LogString
    ''' is read.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary> <see cref="FieldsClass">Časti názvov položiek tejto xpo triedy pre Criteria</see> </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' Created on first access and then reused; it is a root FieldsClass with no prefix, so
            ' Fields.Nazov yields the plain path Nazov.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Each member builds a new operand on every read, named through GetNestedName so that any
    ''' prefix from an enclosing path is kept.
    ''' </summary>
    Public Class FieldsClass : Inherits XPObjectBase.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

#Region "Fields"
        Public ReadOnly Property Kod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Kod"))
            End Get
        End Property

        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property

        ''' <summary>
        ''' Returns the base FieldsClass rooted at UcetVynosovy, so only members of
        ''' XPObjectBase.FieldsClass are reachable below it; the other account members do the same.
        ''' </summary>
        Public ReadOnly Property UcetVynosovy() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("UcetVynosovy"))
            End Get
        End Property

        Public ReadOnly Property UcetNakladovy() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("UcetNakladovy"))
            End Get
        End Property

        Public ReadOnly Property UcetObstarania() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("UcetObstarania"))
            End Get
        End Property

        Public ReadOnly Property UcetSkladovy() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("UcetSkladovy"))
            End Get
        End Property

        Public ReadOnly Property UcetNeskladovy() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("UcetNeskladovy"))
            End Get
        End Property

        ''' <summary>
        ''' Returns tHS's own FieldsClass, so criteria can reach typed tHS members; a member read
        ''' through Fields.HS gets the path HS followed by a dot and that member's name.
        ''' </summary>
        Public ReadOnly Property HS() As tHS.FieldsClass
            Get
                Return New tHS.FieldsClass(GetNestedName("HS"))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

#End Region

    End Class

End Class
