' Maps a code-list record of tObce with code, name, region and postal strings plus references to
' tOkres and tKraj rows. Two read-only properties are PersistentAlias expressions: EvaluateAlias
' computes them per object, and XPO can also translate them into database criteria and sorting.
' The nested FieldsClass, reached through the lazily created shared Fields instance, hands out
' OperandProperty objects for building typed criteria over six property names. Setters route
' through SetPropertyValue, so XPO tracks each change until commit.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

<Aplikacia(eAplikaciaTyp.CommonDataBase)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("Obec", "Obce")>
Public Class tObce
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Shared field: one Type value serves every instance and every session, and NonPersistent
    ''' keeps it out of the table.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _kodObce As String
    ''' <summary>
    ''' The stored column holds at most 6 characters, while KodObce_New below allows 10.
    ''' </summary>
    <Size(6)>
    <ShowInGrid(InGrid.Visible)>
    Public Property KodObce() As String
        Get
            Return _kodObce
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(KodObce), _kodObce, value)
        End Set
    End Property

    Private _nazovObce As String
    ''' <summary>
    ''' Indexed adds a database index on the name column, which speeds lookups and sorting by
    ''' NazovObce.
    ''' </summary>
    <Indexed>
    <ShowInGrid(InGrid.Visible)>
    Public Property NazovObce() As String
        Get
            Return _nazovObce
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(NazovObce), _nazovObce, value)
        End Set
    End Property

    ''' <summary>
    ''' With NazovObce 'A' and a linked district whose Okres is 'B', the result is 'A - B'. When
    ''' Okres is Nothing, or its Okres text is null or empty, the result is just NazovObce.
    ''' </summary>
    <PersistentAlias("IIf(IsNullOrEmpty(Okres.Okres), NazovObce, Concat(NazovObce, ' - ', Okres.Okres))")>
    <DXDisplayName(GetType(tFirmaVFP), "FwDataRes", NameOf(NazovObceID), "Názov obce ID")>
    Public ReadOnly Property NazovObceID() As String
        Get
            ' EvaluateAlias runs the attribute expression against this object, and the result is
            ' returned as a String.
            Return EvaluateAlias(NameOf(NazovObceID))
        End Get
    End Property

    Private _okresObce As String

    <Size(3)>
    <ShowInGrid(InGrid.Visible)>
    Public Property OkresObce() As String
        Get
            Return _okresObce
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(OkresObce), _okresObce, value)
        End Set
    End Property

    Private _krajObce As String
    <Size(1)>
    <ShowInGrid(InGrid.Visible)>
    Public Property KrajObce() As String
        Get
            Return _krajObce
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(KrajObce), _krajObce, value)
        End Set
    End Property

    Private _statObce As String
    <Size(3)>
    <ShowInGrid(InGrid.Visible)>
    Public Property StatObce() As String
        Get
            Return _statObce
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(StatObce), _statObce, value)
        End Set
    End Property

    Private _pSC As String
    ''' <summary>
    ''' PSC is limited to 16 characters and indexed for searching; PSCExistuje below tests this same
    ''' column.
    ''' </summary>
    <Size(16)>
    <ShowInGrid(InGrid.Visible)>
    <Indexed>
    Public Property PSC() As String
        Get
            Return _pSC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(PSC), _pSC, value)
        End Set
    End Property

    Private _kodObce_New As String
    <Size(10)>
    <ShowInGrid(InGrid.Hidden)>
    Public Property KodObce_New() As String
        Get
            Return _kodObce_New
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(KodObce_New), _kodObce_New, value)
        End Set
    End Property

    ''' <summary>
    ''' True only when PSC holds at least one character; both null and empty give False.
    ''' </summary>
    <PersistentAlias("not IsNullOrEmpty(PSC)")>
    <ShowInGrid(InGrid.Hidden)>
    Public ReadOnly Property PSCExistuje() As Boolean
        Get
            ' The alias expression always yields a Boolean, so DirectCast unboxes it directly.
            Return DirectCast(EvaluateAlias(NameOf(PSCExistuje)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Reference to a tOkres row whose Okres text feeds NazovObceID. OkresObce above is a separate
    ''' plain code string, and this class does not keep the two in sync.
    ''' </summary>
    Private _okres As tOkres
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tObce), "FwDataRes", NameOf(Okres), "Okres")>
    Public Property Okres() As tOkres
        Get
            Return _okres
        End Get
        Set(ByVal value As tOkres)
            SetPropertyValue(NameOf(Okres), _okres, value)
        End Set
    End Property

    Private _kraj As tKraj
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayName(GetType(tObce), "FwDataRes", NameOf(Kraj), "Kraj")>
    Public Property Kraj() As tKraj
        Get
            Return _kraj
        End Get
        Set(ByVal value As tKraj)
            SetPropertyValue(NameOf(Kraj), _kraj, value)
        End Set
    End Property

    ''' <summary>
    ''' The log text is the plain NazovObce, without the district suffix that NazovObceID adds.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return NazovObce
        End Get
    End Property

    ''' <summary>
    ''' Created on first access and then reused, so later callers get the same FieldsClass instance.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Criteria helper: each property returns a new OperandProperty built by GetNestedName from its
    ''' name constant. This lets tObce.Fields.NazovObce stand in for the literal "NazovObce" when
    ''' building a criteria expression.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Forwards propertyName to the base FieldsClass constructor; the operands below are built
        ''' through the base class's GetNestedName.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)

        End Sub

        ''' <summary>
        ''' Each constant must match a tObce property name exactly. If a property is renamed without
        ''' updating its constant, criteria built from it refer to a member that no longer exists.
        ''' </summary>
        Public Const KodObceFieldName = "KodObce"
        Public ReadOnly Property KodObce() As OperandProperty
            Get
                Return new OperandProperty(GetNestedName(KodObceFieldName))
            End Get
        End Property

        Public Const NazovObceFieldName = "NazovObce"
        Public ReadOnly Property NazovObce() As OperandProperty
            Get
                Return new OperandProperty(GetNestedName(NazovObceFieldName))
            End Get
        End Property

        Public Const OkresObceFieldName = "OkresObce"
        Public ReadOnly Property OkresObce() As OperandProperty
            Get
                Return new OperandProperty(GetNestedName(OkresObceFieldName))
            End Get
        End Property

        Public Const KrajObceFieldName = "KrajObce"
        Public ReadOnly Property KrajObce() As OperandProperty
            Get
                Return new OperandProperty(GetNestedName(KrajObceFieldName))
            End Get
        End Property

        Public Const StatObceFieldName = "StatObce"
        Public ReadOnly Property StatObce() As OperandProperty
            Get
                Return new OperandProperty(GetNestedName(StatObceFieldName))
            End Get
        End Property

        Public Const LogStringFieldName = "LogString"
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return new OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Backing store for Fields; it stays Nothing until the getter first runs.
    ''' </summary>
    Private Shared _Fields As FieldsClass
End Class
