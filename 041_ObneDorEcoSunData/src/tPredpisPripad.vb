' Persists tPredpisPripad records with a type, a category and a subcategory, a code, a
' description, a status and a responsible tUzivatel. It also holds two strings that OnSaving
' converts into display texts, a flag, and an aggregated collection of tPredpisUloha. The
' constructor registers a tPredpisPripadValidator built from the EcoSun unit of work's
' AplikaciaData. Before the base save runs, OnSaving refills both display texts, and every Delete
' call is routed to DeleteForce.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base


<NazovTabulkyAttribute("Predpis prípadu", "Predpisy prípadov"),
Aplikacia(eAplikaciaTyp.iEcoSun)>
Public Class tPredpisPripad
    Inherits XPObjectObneDor

#Region "Edit,Grid form Type definitions"
    <NonPersistent()>
    Public Shared EditForm As System.Type

    <NonPersistent()>
    Public Shared GridForm As System.Type
#End Region

#Region "Public Members"
    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
        ' The parameter is declared as UnitOfWorkSun but must really be a UnitOfWorkEcoSun;
        ' otherwise DirectCast throws InvalidCastException after the base constructor has already
        ' run.
        InitValidator(ValidatorGlobal.PridajValidator(New tPredpisPripadValidator(DirectCast(session, UnitOfWorkEcoSun).AplikaciaData)))
    End Sub
#End Region

#Region "Properties"
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the code alone, so two records with equal Kod look the same in the
            ' log.
            Return Kod
        End Get
    End Property
#End Region

#Region "Persistent Properties"
    <IndexedAttribute(),
    System.ComponentModel.DXDisplayName(GetType(tPredpisPripad), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eTypPripadu
        Get
            ' Indexed so that filtering by Typ can use a database index; the enum value is kept in
            ' XPO's property store.
            Return GetPropertyValue(Of eTypPripadu)(NameOf(Typ))
        End Get
        Set(value As eTypPripadu)
            SetPropertyValue(Of eTypPripadu)(NameOf(Typ), value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tPredpisPripad), "EcoSunDataRes", "Kategoria", "Kategória")>
    Public Property Kategoria As tKategoriaPripadu
        Get
            Return GetPropertyValue(Of tKategoriaPripadu)(NameOf(Kategoria))
        End Get
        Set(value As tKategoriaPripadu)
            SetPropertyValue(Of tKategoriaPripadu)(NameOf(Kategoria), value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tPredpisPripad), "EcoSunDataRes", "PodKategoria", "Podkategória")>
    Public Property PodKategoria As tPodKategoriaPripadu
        Get
            Return GetPropertyValue(Of tPodKategoriaPripadu)(NameOf(PodKategoria))
        End Get
        Set(value As tPodKategoriaPripadu)
            SetPropertyValue(Of tPodKategoriaPripadu)(NameOf(PodKategoria), value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) limits the mapped column to 100 characters; Popis below has the same limit.
    ''' </summary>
    <Size(100),
    ShowInGridAttribute(InGrid.Defaultne),
    System.ComponentModel.DXDisplayName(GetType(tPredpisPripad), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return GetPropertyValue(Of String)(NameOf(Kod))
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Kod), value)
        End Set
    End Property

    <Size(100),
    ShowInGridAttribute(InGrid.Defaultne),
    System.ComponentModel.DXDisplayName(GetType(tPredpisPripad), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return GetPropertyValue(Of String)(NameOf(Popis))
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Popis), value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Stav", "Stav")>
    Public Property Stav As tStavPripadu
        Get
            Return GetPropertyValue(Of tStavPripadu)(NameOf(Stav))
        End Get
        Set(value As tStavPripadu)
            SetPropertyValue(Of tStavPripadu)(NameOf(Stav), value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")>
    Public Property Zodpovedny As tUzivatel
        Get
            Return GetPropertyValue(Of tUzivatel)(NameOf(Zodpovedny))
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(Of tUzivatel)(NameOf(Zodpovedny), value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) maps an unlimited text column; OnSaving passes this value, with the tUzivatel type,
    ''' to DataSpolFun.VytvorTextyzOid to build DalsiZodpovedniText.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Neuvedene),
    Size(-1)>
    Public Property DalsiZodpovedni As String
        Get
            Return _dalsiZodpovedni
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(DalsiZodpovedni), _dalsiZodpovedni, value)
        End Set
    End Property
    Private _dalsiZodpovedni As String

    <Size(-1),
    System.ComponentModel.DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DalsiZodpovedniText", "Ďalší zodpovední (multipole)")>
    Public Property DalsiZodpovedniText As String
        Get
            ' OnSaving overwrites this text on every save, so edits made directly to it are not
            ' kept.
            Return _dalsiZodpovedniText
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(DalsiZodpovedniText), _dalsiZodpovedniText, value)
        End Set
    End Property
    Private _dalsiZodpovedniText As String

    <ShowInGridAttribute(InGrid.Neuvedene),
    Size(-1)>
    Public Property SledujuOid As String
        Get
            ' Source value for Sleduje; OnSaving processes it the same way as DalsiZodpovedni.
            Return _SledujuOid
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(SledujuOid), _SledujuOid, value)
        End Set
    End Property
    Private _SledujuOid As String

    <Size(-1),
     System.ComponentModel.DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Sleduje", "Sleduje")>
    Public Property Sleduje As String
        Get
            ' OnSaving recomputes this on every save, so direct edits are replaced.
            Return _Sleduje
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Sleduje), _Sleduje, value)
        End Set
    End Property
    Private _Sleduje As String

    <System.ComponentModel.DXDisplayName(GetType(tPripad), "EcoSunDataRes", "GenerovatUlohyNaraz", "Generovať úlohy naraz")>
    Public Property GenerovatUlohyNaraz As Boolean
        Get
            Return _generovatUlohyNaraz
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(GenerovatUlohyNaraz), _generovatUlohyNaraz, value)
        End Set
    End Property
    Private _generovatUlohyNaraz As Boolean

    ''' <summary>
    ''' Aggregated makes the tPredpisUloha items part of this object, so XPO deletes them along with
    ''' it; the association name must match the one on the tPredpisUloha side.
    ''' </summary>
    <Aggregated, Association("PredpisPripad-Ulohy", GetType(tPredpisUloha)),
    System.ComponentModel.DXDisplayName(GetType(tPredpisPripad), "EcoSunDataRes", "Ulohy", "Úlohy")>
    Public ReadOnly Property Ulohy As XPCollection
        Get
            ' There is no setter: items are added to and removed from this XPO-managed collection,
            ' not replaced.
            Return GetCollection(NameOf(Ulohy))
        End Get
    End Property
#End Region

#Region "OnSaving,OnDeleting,OnDeleted,Delete"
    Protected Overrides Sub OnSaving()
        ' Both texts are computed before MyBase.OnSaving so they become part of the saved state;
        ' each call passes the name of the source property, the tUzivatel type and LoginMeno.
        DalsiZodpovedniText = DataSpolFun.VytvorTextyzOid(Me, NameOf(DalsiZodpovedni), GetType(tUzivatel), "LoginMeno")
        Sleduje = DataSpolFun.VytvorTextyzOid(Me, NameOf(SledujuOid), GetType(tUzivatel), "LoginMeno")
        MyBase.OnSaving()
    End Sub


    Public Overrides Sub Delete()
        ' Every Delete call is redirected here and never reaches the base Delete.
        DeleteForce()
    End Sub

#End Region

End Class
