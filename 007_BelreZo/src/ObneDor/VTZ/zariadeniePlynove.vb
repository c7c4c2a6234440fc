' Defines a persisted XPO equipment object with parameters stored as decimal and string columns
' and a reference to a ZariadenieElektricke record, added to the Zariadenie base. Its
' TrebaPrehliadku flag is derived on each read from the inspection rows in the Prehliadky
' association, and its four aggregated collections are owned by the object.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace BelreZo.ObneDor.VTZ
Public Class ZariadeniePlynove
    Inherits Zariadenie

    ''' <summary>
    ''' XPO generates this Guid key. Callers leave it unset.
    ''' </summary>
    <Key(True)> Public Oid As Guid

    <DisplayName("Druh plynu"), Size(30), ShowInGrid()> Public DruhPlynu As String = ""

    <DisplayName("Pretlak plynu (Mpa)"), ShowInGrid()> Public PretlakPlynu As Decimal = 0

    <DisplayName("Prietok plynu (m3/h)"), ShowInGrid()> Public PrietokPlynu As Decimal = 0

    <DisplayName("Výkon v kW"), ShowInGrid()> Public Vykon As Decimal = 0

    <DisplayName("Dĺžka plynovodu (m)"), ShowInGrid()> Public DlzkaPlynovodu As Decimal = 0

    <DisplayName("Obsah chladiva (kg)"), ShowInGrid()> Public ObsahChladiva As Decimal = 0

    <DisplayName("Popis zariadenia"), Size(30), Persistent, ShowInGrid()> Public PopisZariadenia As String = ""

    ''' <summary>
    ''' Stored as a reference to a ZariadenieElektricke record and stays Nothing until one is
    ''' assigned.
    ''' </summary>
    <Persistent, Size(15), ShowInGrid(), DisplayName("Zariadenie elektrické")> Public ZariadenieElektricke As ZariadenieElektricke
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Uses the same overdue test as the other equipment types: any inspection planned before now
    ''' without an actual date gives True, and none gives False.
    ''' </summary>
    <DisplayName("Nutná prehliadka"), ShowInGrid()> Public ReadOnly Property TrebaPrehliadku() As Boolean
        Get
            Dim vyst As Boolean = False
            For Each pr As Prehliadka In Prehliadky
                If pr.DatumPlan < Now And pr.DatumSkut = Nothing Then
                    vyst = True
                    Exit For
                End If
            Next
            Return vyst
        End Get
    End Property
    <Aggregated(), Association("ZariadeniePlynove-Obrazky", GetType(Obrazok))> Public ReadOnly Property Obrazky() As XPCollectionSun
        Get
            Return GetCollection("Obrazky")
        End Get
    End Property

    <Aggregated(), Association("ZariadeniePlynove-Prilohy", GetType(Priloha))> Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property

    ''' <summary>
    ''' The association names carry this type's prefix, so Prehliadka needs a matching end declared
    ''' for this type separately.
    ''' </summary>
    <Association("ZariadeniePlynove-Prehliadka", GetType(Prehliadka)), Aggregated()> Public ReadOnly Property Prehliadky() As XPCollectionSun
        Get
            Return GetCollection("Prehliadky")
        End Get
    End Property

    <Association("ZariadeniePlynove-Periodicita", GetType(DefiniciaPrehliadky)), Aggregated()> Public ReadOnly Property DefiniciePrehliadok() As XPCollectionSun
        Get
            Return GetCollection("DefiniciePrehliadok")
        End Get
    End Property

End Class
End Namespace
