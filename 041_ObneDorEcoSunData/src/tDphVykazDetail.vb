' Persistent detail line of a VAT statement row. It belongs to a tDphVykazRiadok through the
' DphVykazRiadok-Detaily association and holds a Suma and a detail definition. Its item
' collections use criteria from DphZaradenie.DajCriteriaVykazDPH, built from the row's statement
' and the definition. Each collection is created on first read and then kept, so Riadok and
' Definicia must be set before that first read.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel

Imports DevExpress.Xpo
<Aplikacia(eAplikaciaTyp.Slovnik)>
<NazovTabulky("Detail výkazu DPH", "Detaily výkazu DPH")> Public Class tDphVykazDetail
    Inherits XpoEcoSunRocna

#Region "Declarations"
    Dim mRiadok As tDphVykazRiadok
    Private _DphPolozkyPreTlac As List(Of tDphBase)
    <MemberDesignTimeVisibility()>
    Dim _DphPolozky As XPCollectionSun(Of tDph)
    Dim _DphPolozkyUzavrete As XPCollectionSun(Of tDphUzavretyVykaz)
    Dim mDefinicia As tDphDefiniciaVykazDetail
    Dim msuma As Decimal

#End Region

#Region "Constructor"
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "New Properties"

    <AssociationAttribute("DphVykazRiadok-Detaily")>
    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "Riadok", "Riadok")>
    Public Property Riadok As tDphVykazRiadok
        Get
            Return mRiadok
        End Get
        Set(ByVal value As tDphVykazRiadok)
            ' SetPropertyValue stores the value through XPO, so the change is tracked and saved.
            SetPropertyValue(Of tDphVykazRiadok)("Riadok", mRiadok, value)
        End Set
    End Property

    Public ReadOnly Property DphPolozkyPreTlac As List(Of tDphBase)
        Get
            If _DphPolozkyPreTlac Is Nothing Then
                ' Copies the items into a plain list on first access; later changes to DphPolozky
                ' do not show up in it.
                _DphPolozkyPreTlac = New List(Of tDphBase)(DphPolozky)
            End If
            Return _DphPolozkyPreTlac
        End Get
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "DphPolozky", "DphPolozky")>
    Public ReadOnly Property DphPolozky As XPCollectionSun(Of tDph)
        Get
            If _DphPolozky Is Nothing Then
                ' Riadok must be set by now: with Riadok Nothing, Me.Riadok.Vykaz throws. The
                ' criteria are computed once, so changing Riadok or Definicia later does not
                ' rebuild the collection.
                Dim b As DevExpress.Data.Filtering.CriteriaOperator = DphZaradenie.DajCriteriaVykazDPH(Me.Riadok.Vykaz, Me.Definicia)
                _DphPolozky = New XPCollectionSun(Of tDph)(Uow, b)
            End If
            Return _DphPolozky
        End Get
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "DphPolozkyUzavrete", "DPH položky uzavreté")>
    Public ReadOnly Property DphPolozkyUzavrete As XPCollectionSun(Of tDphUzavretyVykaz)
        Get
            If _DphPolozkyUzavrete Is Nothing Then
                ' Uses the same criteria as DphPolozky, applied to tDphUzavretyVykaz objects.
                Dim b As DevExpress.Data.Filtering.CriteriaOperator = DphZaradenie.DajCriteriaVykazDPH(Me.Riadok.Vykaz, Me.Definicia)
                _DphPolozkyUzavrete = New XPCollectionSun(Of tDphUzavretyVykaz)(Uow, b)
            End If
            Return _DphPolozkyUzavrete
        End Get
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia As tDphDefiniciaVykazDetail
        Get
            Return mDefinicia
        End Get
        Set(ByVal value As tDphDefiniciaVykazDetail)
            SetPropertyValue(Of tDphDefiniciaVykazDetail)("Definicia", mDefinicia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "Suma", "Suma")>
    Public Property Suma As Decimal
        Get
            Return msuma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Suma", msuma, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Because of the null-conditionals, a detail with no row, definition or DphPlnenie
            ' still yields a string, with the missing parts left empty.
            Return Me.Riadok?.LogString & " " & Me.Definicia?.DphPlnenie?.Kod
        End Get
    End Property

#End Region

#Region "New Methods"

#End Region

#Region "Overridden Methods"
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As Metadata.XPMemberInfo) As Object
        XPObjectObneDor.ClearMemberValue(theObject, member)
        ' theObject is typed Object, so this property is set by late binding. The member value is
        ' cleared and reference checking switched off before the base class clears references.
        theObject.KontrolovatReferencie = False
        Return MyBase.ClearReferences(theObject, member)
    End Function
#End Region

#Region "Fields"
    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' One FieldsClass instance is created on first access and shared by all
            ' tDphVykazDetail objects.
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
#End Region

End Class
