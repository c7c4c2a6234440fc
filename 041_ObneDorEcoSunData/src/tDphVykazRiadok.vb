' Persistent row of a VAT statement. It links to its tDphVykaz through the DphVykaz-Riadky
' association, owns its tDphVykazDetail lines through the aggregated Detaily collection, and
' carries a Suma and a row definition. Two collections, one typed tDph and one typed
' tDphUzavretyVykaz, gather the VAT items assigned to this row; each is created on first read and
' then kept.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
<Aplikacia(eAplikaciaTyp.Slovnik)>
<NazovTabulky("Riadok výkazu DPH", "Riadky výkazu DPH")> Public Class tDphVykazRiadok
    Inherits XpoEcoSunRocna

#Region "Declarations"
    Dim mDefinicia As tDphDefiniciaVykazRiadok
    Dim msuma As Decimal
    Dim mVykaz As tDphVykaz
    Dim _PolozkyDPH As XPCollectionSun(Of tDph)
    Dim _PolozkyDphUzavrete As XPCollectionSun(Of tDphUzavretyVykaz)

#End Region

#Region "Constructor"
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "New Properties"

    <DXDisplayName(GetType(tDphVykazRiadok), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia As tDphDefiniciaVykazRiadok
        Get
            Return mDefinicia
        End Get
        Set(ByVal value As tDphDefiniciaVykazRiadok)
            SetPropertyValue(Of tDphDefiniciaVykazRiadok)("Definicia", mDefinicia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphVykazRiadok), "EcoSunDataRes", "Suma", "Suma")>
    Public Property Suma As Decimal
        Get
            Return msuma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Suma", msuma, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphVykazRiadok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' A missing statement or definition leaves an empty part instead of throwing.
            Return Me.Vykaz?.LogString & " " & Me.Definicia?.Riadok
        End Get
    End Property

    <DXDisplayName(GetType(tDphVykazRiadok), "EcoSunDataRes", "Vykaz", "Výkaz")>
    <Association("DphVykaz-Riadky")>
    Public Property Vykaz As tDphVykaz
        Get
            Return mVykaz
        End Get
        Set(ByVal value As tDphVykaz)
            SetPropertyValue(Of tDphVykaz)("Vykaz", mVykaz, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes XPO treat the details as parts of the row, so they are deleted together
    ''' with it.
    ''' </summary>
    <Aggregated()>
    <Association("DphVykazRiadok-Detaily", GetType(tDphVykazDetail))>
    <DXDisplayName(GetType(tDphVykazRiadok), "EcoSunDataRes", "Detaily", "Detaily")>
    Public ReadOnly Property Detaily As XPCollectionSun
        Get
            ' GetCollection returns the XPO association collection, cast here to XPCollectionSun.
            Return CType(GetCollection("Detaily"), XPCollectionSun)
        End Get
    End Property


    <DXDisplayName(GetType(tDphVykazRiadok), "EcoSunDataRes", "PolozkyDPH", "Položky DPH")>
    <MemberDesignTimeVisibility()>
    Public ReadOnly Property PolozkyDPH As XPCollectionSun(Of tDph)
        Get
            If _PolozkyDPH Is Nothing Then
                ' An item belongs to this row when either its VAT detail or its base detail
                ' (VykazDetailZaklad) is on this row; the row is passed twice, once for each
                ' placeholder. The collection is built once, on first access, in Me.Session.
                _PolozkyDPH = New XPCollectionSun(Of tDph)(Me.Session, CriteriaOperator.Parse("VykazDetailDPH.Riadok=? or VykazDetailZaklad.Riadok=?", Me, Me))
            End If
            Return _PolozkyDPH

        End Get
    End Property


    <DXDisplayName(GetType(tDphVykazRiadok), "EcoSunDataRes", "PolozkyDphUzavrete", "Položky DPH uzavreté")>
    <MemberDesignTimeVisibility()>
    Public ReadOnly Property PolozkyDphUzavrete As XPCollectionSun(Of tDphUzavretyVykaz)
        Get
            If _PolozkyDphUzavrete Is Nothing Then
                ' Same criteria as PolozkyDPH, run against tDphUzavretyVykaz.
                _PolozkyDphUzavrete = New XPCollectionSun(Of tDphUzavretyVykaz)(Me.Session, CriteriaOperator.Parse("VykazDetailDPH.Riadok=? or VykazDetailZaklad.Riadok=?", Me, Me))
            End If
            Return _PolozkyDphUzavrete
        End Get
    End Property


#End Region

#Region "Overridden Methods"
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As Metadata.XPMemberInfo) As Object
        XPObjectObneDor.ClearMemberValue(theObject, member)
        ' As in tDphVykazDetail, the member is cleared and reference checking is switched off on
        ' the late-bound object before the base method runs.
        theObject.KontrolovatReferencie = False
        Return MyBase.ClearReferences(theObject, member)
    End Function
#End Region


End Class
