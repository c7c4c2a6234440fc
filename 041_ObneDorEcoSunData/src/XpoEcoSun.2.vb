' Shared base for EcoSun business objects. It binds each object to its EcoSun unit of work, lazily
' caches the own organization, the current user and a link helper, and supplies EcoSun audit logs.
' Subclasses register their document-type, number and date member names through
' InitDruhDokladuCislo. OnChanged then keeps the number in step with the chosen document type and
' that type's stored counter. BeginEdit fills empty tHS-typed members from the user's settings,
' and a second small class repeats the own-organization lookup for linked data.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Helpers
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports System.Reflection
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data
Imports System.ComponentModel.DataAnnotations

<NonPersistent>
Public MustInherit Class XpoEcoSun

    Inherits XPObjectObneDor

    Public Const STR_Cisla As String = "Čísla"
    Public Const STR_Priznaky As String = "Príznaky"
    Public Const STR_Baliky As String = "Balíky"
    Public Const STR_VFP As String = "VFP"

    <NonPersistent>
    <MemberDesignTimeVisibility(False)>
    Public CislovatPodlaDruhuDokladu As Boolean = True
    ''' <summary>
    ''' Lazy caches: each keeps its first non-Nothing result for the object's lifetime.
    ''' </summary>
    Private _Odkazy As tOdkazyEcoSun
    Private _VlastnaOrganizacia As tOrganizacia
    Private _AktualnyUzivatel As tUzivatel


    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub
    <MemberDesignTimeVisibility(False)>
    Public ReadOnly Property AplikaciaDataEcoSun As AplikaciaDataEcosun

        Get
            ' Yields Nothing when there is no session, so callers must allow for it.
            If Uow IsNot Nothing Then Return Uow.AplikaciaDataEcoSun
            Return Nothing
        End Get
    End Property

    Public Overrides Sub BeginEdit()

        MyBase.BeginEdit()

        ' The base edit still runs when application logic is off; only the tHS defaults are
        ' skipped.
        If AplikacnaLogikaVypnuta Then Exit Sub

        NastavHSPodlaUzivatela()


    End Sub

    Public Overrides Function CreateAuditLog(ByVal nuow As UnitOfWorkSun) As tAuditLog
        Return New tAuditLogEcoSun(nuow)
    End Function

    Public Overrides Function TypAuditLogu() As Type
        Return GetType(tAuditLogEcoSun)
    End Function

    Public ReadOnly Property Uow As UnitOfWorkEcoSun
        Get
            ' CType throws InvalidCastException if the session is any other unit-of-work type, so
            ' objects of this hierarchy need a UnitOfWorkEcoSun even though the constructor
            ' accepts a UnitOfWorkSun.
            Return CType(Session, UnitOfWorkEcoSun)
        End Get
    End Property

    <MemberDesignTimeVisibility(True)>
    <ShowInGrid(InGrid.Povolene)>
    <GroupField("Systémové polia")>
    <DXDisplayName(GetType(XPObjectObneDor), "EcoSunDataRes", "Odkazy", "Odkazy")>
    Public ReadOnly Property Odkazy As tOdkazyEcoSun
        Get
            If _Odkazy Is Nothing Then
                _Odkazy = New tOdkazyEcoSun(Uow)
            End If
            Return _Odkazy
        End Get
    End Property

    <ShowInGrid(InGrid.Povolene)>
    <VisibleForReport>
    <DXDisplayName(GetType(XPObjectObneDor), "EcoSunDataRes", "VlastnaOrganizacia", "Vlastná organizácia")>
    Public ReadOnly Property VlastnaOrganizacia As tOrganizacia
        Get
            If _VlastnaOrganizacia Is Nothing Then
                ' Loads the configured own organization by Oid into this object's unit of work, so
                ' references assigned from it share the session; if nothing matches, Nothing is
                ' returned and the lookup repeats on the next read.
                _VlastnaOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
            End If
            Return _VlastnaOrganizacia
        End Get
    End Property

    <GroupField("Systémové polia")>
    <ShowInGrid(InGrid.Povolene)>
    <VisibleForReport>
    <DXDisplayName(GetType(XPObjectObneDor), "EcoSunDataRes", "AktualnyUzivatel", "Aktuálny používateľ")>
    Public ReadOnly Property AktualnyUzivatel As tUzivatel
        Get
            If _AktualnyUzivatel Is Nothing Then
                ' Same pattern for the current user, fetched by the Oid held in the application
                ' data.
                _AktualnyUzivatel = Uow.GetObjectByOid(Of tUzivatel)(oAplikaciaData.AktualnyUzivatel)
            End If
            Return _AktualnyUzivatel
        End Get
    End Property

    <ShowInGrid(InGrid.Notsorted)>
    <VisibleForReport>
    Public ReadOnly Property PlatcaDPH As Boolean
        Get
            Return AplikaciaDataEcoSun.PlatcaDPH
        End Get
    End Property

    Private DruhProperty As String
    Private CisloProperty As String
    Private DatumProperty As String

    ''' <summary>
    ''' A subclass registers its member names here to switch on the numbering logic in OnChanged.
    ''' </summary>
    Public Sub InitDruhDokladuCislo(ByVal lDruhProperty As String, ByVal lCisloProperty As String, ByVal lDatumProperty As String)
        DruhProperty = lDruhProperty
        CisloProperty = lCisloProperty
        DatumProperty = lDatumProperty
    End Sub

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        If AplikacnaLogikaVypnuta Then Exit Sub

        If propertyName Is Nothing Then Exit Sub


        ' The three checks are independent; a date change renumbers only records that are still
        ' new.
        If propertyName = DruhProperty Then
            If CislovatPodlaDruhuDokladu Then NastavCisloPodlaDruhuDokladu(oldValue, newValue)
        End If

        If propertyName = CisloProperty Then
            If CislovatPodlaDruhuDokladu Then NastavAktCisloDruhuDokladu(oldValue, newValue)
        End If

        If propertyName = DatumProperty Then
            If CislovatPodlaDruhuDokladu Then
                If NovyZaznam Then NastavNoveCislo(GetMemberValue(DruhProperty))
            End If
        End If
    End Sub

    Private Sub NastavAktCisloDruhuDokladu(ByVal oldCislo As Object, ByVal newCislo As Object)
        ' Worked case: stored counter 41, user enters 45, so AktCislo becomes 45; user enters 30,
        ' so the counter stays and the type object is reloaded from the database, dropping its
        ' unsaved changes.
        Dim druh As tDruhUctDokladu = GetMemberValue(DruhProperty)
        If druh Is Nothing Then Exit Sub
        ' Implicit conversion: Nothing becomes 0, so clearing the number never raises the counter.
        Dim newCis As Long = newCislo
        ' Queried rather than read from druh.AktCislo, so the comparison uses the counter as the
        ' query returns it.
        Dim invCislo As Long = DajAktCislo(druh)
        If invCislo < newCis Then
            druh.AktCislo = newCis
        Else
            druh?.ReloadFromDB()
        End If

    End Sub

    Private Sub NastavCisloPodlaDruhuDokladu(ByVal oldDruh As Object, ByVal newDruh As Object)
        Dim druh As tDruhUctDokladu = newDruh
        ' New records always get a fresh number. For an existing record, going back to the type
        ' GetOldValue reports restores that record's old number, and any other type draws a new
        ' one; e.g. type A #12 switched to B gets B's next number, and back to A gets #12 again.
        If NovyZaznam Then
            NastavNoveCislo(druh)
        Else
            If newDruh Is GetOldValue(DruhProperty) Then
                SetMemberValue(CisloProperty, GetOldValue(CisloProperty))
            Else
                NastavNoveCislo(druh)
            End If
        End If
        ' Runs on every branch, ending the edit right after renumbering.
        EndEdit()

    End Sub

    Public Sub NastavNoveCislo(ByVal NovyDruh As tDruhUctDokladu)
        If NovyDruh IsNot Nothing Then

            Dim nCislo As Long = 0
            Dim dDatum As Date = GetMemberValue(DatumProperty)

            ' -1 is passed on unchanged unless an override of NastavDatumPreMaxCislo sets it.
            Dim maxObdobie As Integer = -1

            NastavDatumPreMaxCislo(maxObdobie)
            ' The document type computes the next number from the record date and that period
            ' value.
            nCislo = NovyDruh.DajDalsieCislo(dDatum, maxObdobie)

            SetMemberValue(CisloProperty, nCislo)
        End If
    End Sub

    ''' <summary>
    ''' Hook for subclasses; the base keeps the caller's value.
    ''' </summary>
    Public Overridable Sub NastavDatumPreMaxCislo(ByRef obdobie As Integer)
        'virtual
    End Sub


    Private Function DajAktCislo(ByVal druh As tDruhUctDokladu) As Long
        If druh Is Nothing Then Return 0

        Return (From d In New XPQuery(Of tDruhUctDokladu)(Uow)
                Where d.Oid = druh.Oid
                Select d.AktCislo).SingleOrDefault()

    End Function

    ''' <summary>
    ''' nastavi hospodarske stredisko z nastavenia uzivatela na vsetky prazdne vlastnosti typu tHS
    ''' dokladu alebo pripadu
    ''' </summary>
    Public Sub NastavHSPodlaUzivatela()
        ' kaktus is False for existing or cloned records; otherwise it is the shared setting,
        ' which may be Nothing. The outer test admits Nothing and True, but the inner test rejects
        ' Nothing, so defaults are written only when the setting is True and the user has a tHS
        ' set.
        Dim kaktus = If(Me.NovyZaznam AndAlso Not Klon, AplikaciaDataEcoSun?.SpolocneAppDataEcoSun?.Kaktus, False)
        If (kaktus Is Nothing OrElse kaktus) Then

            If AplikaciaDataEcoSun.Nastavenia?.Uzivatel?.HS IsNot Nothing AndAlso kaktus IsNot Nothing Then

                ' Only tDoklad and tPripad objects receive defaults.
                If TypeOf Me Is tDoklad OrElse TypeOf Me Is tPripad Then
                    Dim info As XPClassInfo = Session.GetClassInfo(Me.GetType())

                    ' Picks every member whose declared type is exactly tHS.
                    Dim props As IEnumerable(Of XPPropertyDescriptor) = Session.GetProperties(info).Cast(Of XPPropertyDescriptor)().Where(Function(p As XPPropertyDescriptor) p.MemberInfo IsNot Nothing AndAlso p.MemberInfo.MemberType Is GetType(tHS))

                    ' Fetched into this unit of work so the assigned object shares the session.
                    Dim hs As tHS = Uow.GetObjectByOid(Of tHS)(AplikaciaDataEcoSun.Nastavenia.Uzivatel.HS)
                    For Each prop As XPPropertyDescriptor In props
                        Dim vlastneHS = GetMemberValue(prop.Name)
                        ' Members that already hold a value are kept.
                        If vlastneHS Is Nothing Then SetMemberValue(prop.Name, hs)
                    Next
                End If
            End If
        End If
    End Sub
End Class

<NonPersistent>
<VisibleForReport>
Public Class tOdkazyEcosun
    Inherits tOdkazyBase
    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _VlastnaOrganizacia As tOrganizacia
    <DXDisplayName(GetType(XPObjectObneDor), "EcoSunDataRes", "VlastnaOrganizacia", "Vlastná organizácia")>
    Public ReadOnly Property VlastnaOrganizacia As tOrganizacia
        Get
            If _VlastnaOrganizacia Is Nothing Then
                ' Same lookup as XpoEcoSun.VlastnaOrganizacia, through this helper's own session;
                ' VB names ignore case, so this is the type that Odkazy returns.
                _VlastnaOrganizacia = CType(Session, UnitOfWorkEcoSun).FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
            End If
            Return _VlastnaOrganizacia
        End Get
    End Property

End Class
