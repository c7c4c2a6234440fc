' Models a container device, a tZariadenie subtype, whose operating state is derived from its
' inspections. New instances start with VyhovujePrevadzke set to True. TrebaPrehliadku,
' PrevadzkySchopne and BliziSaPrehliadka are PersistentAlias expressions over the Prehliadky
' collection; they are read through EvaluateAlias and can also be used in XPO criteria. OnSaving
' marks the record as a UTZ container before the base save runs.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
<Aplikacia(CType(22, eAplikaciaTyp)),
 NazovTabulky("Kontajner", "Kontajnery"), TypTabulky(CType(0, TypTabulkyAttribute.Ciselnik))>
Public Class tUtzKontajner
    Inherits tZariadenie

    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    Private _vyhovujePrevadzke As Boolean
    Private _popisStavu As String
    Private _UmiestnenieObjekt As tUmiestnenie

    Public Sub New(ByVal session As UnitOfWorkSelneRix)
        MyBase.New(session)
        ' NovyZaznam limits this default to newly created records, so a container loaded from
        ' storage keeps its saved value.
        If NovyZaznam Then
            VyhovujePrevadzke = True
        End If
    End Sub

    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tUtzKontajner), "SelneRixDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke"), Persistent()>
    Public Property VyhovujePrevadzke As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VyhovujePrevadzke", _vyhovujePrevadzke, value)
        End Set
    End Property

    ''' <summary>
    ''' True when any inspection has a Termin earlier than now and an empty Datum. For example, an
    ''' inspection due yesterday with no Datum gives True, and filling in its Datum turns the result
    ''' False.
    ''' </summary>
    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tUtzKontajner), "SelneRixDataRes", "TrebaPrehliadku", "Treba prehliadku"), PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")>
    Public ReadOnly Property TrebaPrehliadku As Boolean
        Get
            Return DirectCast(EvaluateAlias("TrebaPrehliadku"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' True only when no inspection is overdue in the TrebaPrehliadku sense and VyhovujePrevadzke
    ''' is set. If either condition fails, the result is False.
    ''' </summary>
    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tUtzKontajner), "SelneRixDataRes", "PrevadzkySchopne", "Prevádzky schopné"),
  PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke,True,False)")>
    Public ReadOnly Property PrevadzkySchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias("PrevadzkySchopne"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' UpozornovatDni sets a look-ahead window. With a value of 14 and an unfinished inspection due
    ''' in 10 days, the result is True. Overdue unfinished inspections also match, so with a
    ''' non-negative UpozornovatDni this is True whenever TrebaPrehliadku is.
    ''' </summary>
    <ShowInGrid(InGrid.Optional), DXDisplayName(GetType(tUtzKontajner), "SelneRixDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka"),
 PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    Public ReadOnly Property BliziSaPrehliadka As Boolean
        Get
            Return DirectCast(EvaluateAlias("BliziSaPrehliadka"), Boolean)
        End Get
    End Property

    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tUtzKontajner), "SelneRixDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu As String
        Get
            Return _popisStavu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PopisStavu", _popisStavu, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the container own its inspections and schedule entries, so deleting the
    ''' container deletes them as well.
    ''' </summary>
    <Aggregated(), Association("Kontajner-UtzPrehliadky", GetType(tUtzPrehliadka))>
    Public ReadOnly Property Prehliadky As XPCollectionSun
        Get
            Return DirectCast(GetCollection("Prehliadky"), XPCollectionSun)
        End Get
    End Property

    <Aggregated(), Association("Kontajner-UtzPeriodicita", GetType(tUtzDefiniciaPrehliadky))>
    Public ReadOnly Property DefiniciePrehliadok As XPCollectionSun
        Get
            Return DirectCast(GetCollection("DefiniciePrehliadok"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Utz and DruhUtz are set before MyBase.OnSaving so the base save sees them. When
    ''' AplikacnaLogikaVypnuta is true, both flags keep whatever values they already had.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
        Else
            Utz = True
            DruhUtz = EnumDruhUTZ.Kontajnery
            MyBase.OnSaving()
        End If
    End Sub

#Region "partial List"
    Public Property UmiestnenieObjekt As tUmiestnenie
        Get
            Return _UmiestnenieObjekt
        End Get
        Set(ByVal value As tUmiestnenie)
            SetPropertyValue(Of tUmiestnenie)("UmiestnenieObjekt", _UmiestnenieObjekt, value)
        End Set
    End Property

#End Region
End Class

End Namespace
