' Stores one computed deduction result: it links the registered deduction it came from
' (EvidovanaZrazka) to the wage calculation that owns it (PamMzdyVypocet), and carries the amount
' for the employment relationship. Setters go through SetPropertyValue, so the owning
' UnitOfWorkEcoSun tracks changes. PamMzdyVypocet is one end of a named XPO association, so
' assigning it also updates the matching collection on tPamMzdyVypocet.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Vypočítané zrážky
''' </summary>
<NazovTabulky("Vypočítaná zrážka", "Vypočítané zrážky")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<Aplikacia(eAplikaciaTyp.PAM)>
Public Class tPamZrazkyVypocet
    Inherits XpoEcoSun

    ''' <summary>
    ''' These are Shared, so there is one value per type, and NonPersistent keeps XPO from mapping
    ''' them.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _zrazkaZaPracPomer As Decimal

    ''' <summary>
    ''' Len po vytvorení kalendára
    ''' </summary>
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamZrazkyVypocet), "EcoSunDataRes", "ZrazkaZaPracPomer", "Zrazka za prac.pomer")>
    Public Property ZrazkaZaPracPomer As Decimal
        Get
            Return _zrazkaZaPracPomer
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ZrazkaZaPracPomer", _zrazkaZaPracPomer, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a plain reference with no Association attribute, so this link gives tPamZrazky no
    ''' back-collection of computed results.
    ''' </summary>
    Private _evidovanazrazka As tPamZrazky
    <ShowInGrid(InGrid.Always)>
    <DXDisplayName(GetType(tPamZrazkyVypocet), "EcoSunDataRes", "EvidovanaZrazka", "Evidovaná zrážka")>
    Public Property EvidovanaZrazka As tPamZrazky
        Get
            Return _evidovanazrazka
        End Get
        Set(ByVal value As tPamZrazky)
            SetPropertyValue("EvidovanaZrazka", _evidovanazrazka, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    Private _pamMzdyVypocet As tPamMzdyVypocet
    ''' <summary>
    ''' Persistent fixes the column name. The association name must match the one on
    ''' tPamMzdyVypocet's collection, or XPO cannot pair the two ends.
    ''' </summary>
    <Persistent("PamMzdyVypocet"), Association("PamMzdyVypocet-PamZrazkyVypocet", GetType(tPamMzdyVypocet))>
    Public Property PamMzdyVypocet() As tPamMzdyVypocet
        Get
            Return _pamMzdyVypocet
        End Get
        Set(ByVal Value As tPamMzdyVypocet)
            SetPropertyValue("PamMzdyVypocet", _pamMzdyVypocet, Value)
        End Set
    End Property

    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' The Fields object is created lazily on first access and shared by all callers after that.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const ZrazkaFieldName As String = "Zrazka"
        Public Const ZrazkaZaPracPomerFieldName As String = "ZrazkaZaPracPomer"


        Public Sub New()

        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returns a FieldsClass instead of an OperandProperty so that further path segments can be
        ''' chained. Each call builds a new instance whose prefix is the path so far.
        ''' </summary>
        Public ReadOnly Property Zrazka As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZrazkaFieldName))

            End Get
        End Property

        ''' <summary>
        ''' Like Zrazka, this builds a fresh FieldsClass on each call instead of caching one.
        ''' </summary>
        Public ReadOnly Property ZrazkaZaPracPomer As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZrazkaZaPracPomerFieldName))

            End Get
        End Property

    End Class

End Class
