' Persistent XPO user stored in its parent table, adding a group, substitution dates, a delayed
' signature image and online status to tUzivatelBase. Permission queries read two dictionaries
' that are built lazily by NacitajAktualneOpravnenia and NacitajAktualneOpravneniaAgendy, each
' merging group entries with the user's own entries inside a separate UnitOfWorkSun. These caches
' stay on the instance until a loader runs again, so changes made through NastavOpravnenie are not
' seen until the next reload. OnSaved, OnChanged and OnSaving skip their own logic when
' AplikacnaLogikaVypnuta is set; otherwise they default the group, seed permissions for new
' records and update linked mobile devices.
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.Nezadané)>
<AspEditPage("DetailUzivatel")>
<ObrazokTabulky("BO_User")>
<MapInheritance(MapInheritanceType.ParentTable)>
<NazovTabulky("Užívateľ", "Užívatelia")>
Public Class tUzivatel
    Inherits tUzivatelBase
    Implements iPoradie

    ''' <summary>
    ''' Group name shared by Zastupujuci, DatZastupuDo and DatZastupuOd, so all three carry the same
    ''' GroupField value.
    ''' </summary>
    Protected Const STR_Zastupovanie As String = "Zastupovanie"

    Public Sub New(session As Session)
        MyBase.New(session)
        ' Every new instance registers a tUzivatelValidator through
        ' ValidatorGlobal.PridajValidator and hands whatever that returns to InitValidator.
        InitValidator(ValidatorGlobal.PridajValidator(New tUzivatelValidator()))
    End Sub

#Region "Properties"
    ''' <summary>
    ''' These fields are shared and non-persistent, holding one form type for all users; nothing in
    ''' this class assigns them.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type

    <NonPersistent()>
    Public Shared GridForm As Type

    Private _PoradieRiadku As Decimal

    <Indexed()>
    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "PoradieRiadku", "Poradie riadku")>
    <GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            ' The name given to SetPropertyValue is PoradieRiadku, not iPoradieRiadku, so change
            ' notifications for this property carry that name.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Private _vazobneOid As Guid
    Public Property VazobneOid As Guid
        Get
            Return _vazobneOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("VazobneOid", _vazobneOid, value)
        End Set
    End Property

    Private _skupina As tUzivatelSkupina

    ''' <summary>
    ''' Skupina užívateľov, do ktorej užívateľ patrí.
    ''' </summary>
    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "Skupina", "Skupina")>
    <GroupField("Organizačná štruktúra")>
    Public Property Skupina As tUzivatelSkupina
        Get
            Return _skupina
        End Get
        Set(ByVal value As tUzivatelSkupina)
            SetPropertyValue("Skupina", Me._skupina, value)
        End Set
    End Property

    Private _Zastupujuci As tUzivatelBase

    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "Zastupujuci", "Zastupujúci")>
    <GroupField(STR_Zastupovanie)>
    Public Property Zastupujuci As tUzivatelBase
        Get
            Return _Zastupujuci
        End Get
        Set(ByVal value As tUzivatelBase)
            SetPropertyValue("Zastupujuci", Me._Zastupujuci, value)
        End Set
    End Property

    Private _datZastupuOd As DateTime
    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "DatZastupuOd", "Dát. zastupu od")>
    <GroupField(STR_Zastupovanie)>
    Public Property DatZastupuOd As DateTime
        Get
            Return _datZastupuOd
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("DatZastupuOd", _datZastupuOd, value)
        End Set
    End Property

    Private _datZastupuDo As DateTime
    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "DatZastupuDo", "Dát. zastupu do")>
    <GroupField(STR_Zastupovanie)>
    Public Property DatZastupuDo As DateTime
        Get
            Return _datZastupuDo
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("DatZastupuDo", _datZastupuDo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "PodpisObrazok", "Podpis (obrázok)")>
    <Delayed("_podpisObrazok")>
    Public Property PodpisObrazok As Byte()
        Get
            ' Reading Value of the XPDelayedProperty fetches the bytes on first access rather than
            ' with the rest of the user; an unset value casts to Nothing.
            Return CType(_podpisObrazok.Value, Byte())
        End Get
        Set(value As Byte())
            _podpisObrazok.Value = value

        End Set
    End Property
    ''' <summary>
    ''' The Delayed attribute on PodpisObrazok names this field as text, so renaming the field means
    ''' changing that string too.
    ''' </summary>
    Private _podpisObrazok As New XPDelayedProperty


    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "MobilneZariadenia", "Mobilné zariadenia")>
    Public ReadOnly Property MobilneZariadenia() As XPCollectionSun(Of tMobilneZariadenia)
        Get
            ' A new collection is built on every access, filtered to devices whose Uzivatel.Oid
            ' equals this Oid; nothing is cached, so each read queries again.
            Return New XPCollectionSun(Of tMobilneZariadenia)(Session, CriteriaOperator.Parse("Uzivatel.Oid = ?", Oid))
        End Get
    End Property

    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "OpravneniaSkupiny", "Oprávnenia skupiny")>
    Public ReadOnly Property OpravneniaSkupiny() As XPCollectionSun(Of tOpravnenie)
        Get
            ' Skupina must be set, because its Oid filters the group permissions;
            ' OpravneniaAgendaSkupiny below has the same requirement.
            Return New XPCollectionSun(Of tOpravnenie)(Session, CriteriaOperator.Parse("UzivatelBase.Oid = ?", Skupina.Oid))
        End Get

    End Property

    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "OpravneniaAgendaSkupiny", "Oprávnenia Agenda Skupiny")>
    Public ReadOnly Property OpravneniaAgendaSkupiny() As XPCollectionSun(Of tOpravnenieAgenda)
        Get
            Return New XPCollectionSun(Of tOpravnenieAgenda)(Session, CriteriaOperator.Parse("UzivatelBase.Oid = ?", Skupina.Oid))
        End Get

    End Property

    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "Prihlaseny", "Prihlásený")>
    <ShowInGrid(InGrid.Visible)>
    <PersistentAlias("[<tHeartBeat>][^.Oid = UzivatelOid and DateDiffSecond(DatumCas, Now()) < 90].Count()>0")>
    Public ReadOnly Property Prihlaseny As Boolean
        Get
            ' EvaluateAlias computes the alias expression on demand; the DirectCast requires that
            ' expression to yield a Boolean.
            Return DirectCast(EvaluateAlias(NameOf(Prihlaseny)), Boolean)
        End Get
    End Property

    <NonPersistent()>
    <ShowInGrid(InGrid.Never)>
    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "PrihlasenyTxt", "Prihlásený")>
    Public ReadOnly Property PrihlasenyTxt As String
        Get
            ' Returns the literal text when Prihlaseny is true and an empty string otherwise,
            ' never Nothing.
            Return If(Prihlaseny, "Áno", String.Empty)
        End Get
    End Property

    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "AktualneOpravneniaAgendy", "Aktuálne oprávnenia agendy")>
    <NonPersistent()>
    <ShowInGrid(InGrid.Never)>
    Public ReadOnly Property AktualneOpravneniaAgendy() As Dictionary(Of String, OpravnenieAgendyAktualne)
        Get
            ' The first read builds the dictionary; later reads return the same instance until a
            ' loader replaces it.
            If _AktualneOpravneniaAgendy Is Nothing Then
                NacitajAktualneOpravneniaAgendy()
            End If
            Return _AktualneOpravneniaAgendy
        End Get
    End Property

    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "AktualneOpravnenia", "Aktuálne opravnenia")>
    <NonPersistent()>
    <ShowInGrid(InGrid.Never)>
    Public ReadOnly Property AktualneOpravnenia() As Dictionary(Of String, OpravnenieAktualne)
        Get
            ' Same lazy pattern for the general permissions, filled by NacitajAktualneOpravnenia.
            If _AktualneOpravnenia Is Nothing Then
                NacitajAktualneOpravnenia()
            End If
            Return _AktualneOpravnenia
        End Get
    End Property

    ''' <summary>
    ''' Caches behind all permission queries; Nothing means not loaded yet, and the loaders set them
    ''' back to Nothing before rebuilding.
    ''' </summary>
    Private _AktualneOpravneniaAgendy As Dictionary(Of String, OpravnenieAgendyAktualne) = Nothing
    Private _AktualneOpravnenia As Dictionary(Of String, OpravnenieAktualne) = Nothing

    Private _sadzbaPrace As Decimal
    <DXDisplayName(GetType(tUzivatel), "FwDataRes", "SadzbaPrace", "Sadzba práce")>
    <ShowInGrid(InGrid.Hidden)>
    Public Property SadzbaPrace As Decimal
        Get
            Return _sadzbaPrace
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SadzbaPrace", _sadzbaPrace, value)
        End Set
    End Property

    Public Sub PrevziatOpravneniaUzivatela(OidUzivatel As Guid)

        ' Fills this object's _AktualneOpravnenia with another user's merged permissions, so
        ' Pristup on this instance then answers for that user. IgnorovatOpravnenie follows suit
        ' only if its cache is still -1.
        NacitajAktualneOpravnenia(OidUzivatel)

    End Sub

    Public Sub NacitajAktualneOpravneniaAgendy()

        ' A fresh unit of work on oAplikaciaData reloads the user by Oid, so the merge reads
        ' stored data and ignores unsaved changes in this object's session.
        Using uow As New UnitOfWorkSun(oAplikaciaData)
            Dim tUzivatelX As tUzivatel = uow.FindObjectByOid(Of tUzivatel)(Oid, False)
            Dim pr As List(Of tOpravnenieAgenda) = Nothing


            ' Cleared first so that if the build throws, the cache stays Nothing and the next read
            ' retries instead of keeping old entries.
            _AktualneOpravneniaAgendy = Nothing
            Dim tOpravnenia As New Dictionary(Of String, OpravnenieAgendyAktualne)

            Dim Opravnenie As OpravnenieAgendyAktualne = Nothing
            Dim oP As tOpravnenieAgenda = Nothing
            ' The user must exist in storage and have a Skupina, otherwise these Load calls reach
            ' Nothing.
            tUzivatelX.Skupina.OpravneniaAgenda.Load()
            tUzivatelX.OpravneniaAgenda.Load()
            ' Only the group's agenda entries drive the loop, so an agenda type the user has but
            ' the group lacks never reaches the dictionary.
            For Each Opr As tOpravnenieAgenda In tUzivatelX.Skupina.OpravneniaAgenda
                Opravnenie = New OpravnenieAgendyAktualne

                ' Narrows the user's own entries to the agenda type of the current group entry;
                ' when several match, only the first is taken.
                tUzivatelX.OpravneniaAgenda.Filter = CriteriaOperator.Parse("Typ.Id=?", Opr.Typ.Id)
                If tUzivatelX.OpravneniaAgenda.Count > 0 Then
                    oP = tUzivatelX.OpravneniaAgenda(0)
                End If
                If Not oP Is Nothing Then
                    PriradOpravnenieAgenda(Opravnenie, Opr, oP)
                Else
                    ' Merging a group entry with itself yields the group's value for every right.
                    PriradOpravnenieAgenda(Opravnenie, Opr, Opr)
                End If
                ' Pretoze prava na agendu servisne poziadavky si nastavuju zamestnanci nastavenim prav na poruchy.
                If Opravnenie.IdOpravnenie = "CmmsPoruchyPožiadavky" Then
                Else
                    ' The first entry for an Id is kept; later entries with the same Id do not
                    ' replace it.
                    If Not tOpravnenia.ContainsKey(Opravnenie.IdOpravnenie) Then
                        tOpravnenia.Add(Opravnenie.IdOpravnenie, Opravnenie)
                    Else
                        If pr Is Nothing Then pr = New List(Of tOpravnenieAgenda)
                        pr.Add(Opr)
                    End If
                End If
            Next
            ' The new dictionary is published only after the whole loop has finished.
            _AktualneOpravneniaAgendy = tOpravnenia
        End Using
    End Sub

    ''' <summary>
    ''' Each right takes the user's own value unless that value is PodľaPrávSkupiny, in which case
    ''' the group's value is used. For example, group Citanie Všetky with user Citanie
    ''' PodľaPrávSkupiny gives Všetky. ByRef lets the caller see the assignments whatever kind of
    ''' type the target is.
    ''' </summary>
    Private Shared Sub PriradOpravnenieAgenda(ByRef OpravnenieSpojene As OpravnenieAgendyAktualne, OpravnenieSkupiny As tOpravnenieAgenda, OpravnenieVlastne As tOpravnenieAgenda)


        OpravnenieSpojene.IdOpravnenie = OpravnenieSkupiny.Typ.Id
        OpravnenieSpojene.Popis = OpravnenieSkupiny.Typ.Popis

        If OpravnenieVlastne.Vymaz = eOpravnenieAgendaUzivatel.PodľaPrávSkupiny Then
            OpravnenieSpojene.Vymaz = OpravnenieSkupiny.Vymaz
        Else
            OpravnenieSpojene.Vymaz = OpravnenieVlastne.Vymaz
        End If

        If OpravnenieVlastne.Citanie = eOpravnenieAgendaUzivatel.PodľaPrávSkupiny Then
            OpravnenieSpojene.Citanie = OpravnenieSkupiny.Citanie
        Else
            OpravnenieSpojene.Citanie = OpravnenieVlastne.Citanie
        End If

        ' The source's Zmena right lands in the merged Zapis field.
        If OpravnenieVlastne.Zmena = eOpravnenieAgendaUzivatel.PodľaPrávSkupiny Then
            OpravnenieSpojene.Zapis = OpravnenieSkupiny.Zmena
        Else
            OpravnenieSpojene.Zapis = OpravnenieVlastne.Zmena
        End If

        ' Novy is compared against eOpravnenieAgendaUzivatelPZ, a different enum from the other
        ' three rights.
        If OpravnenieVlastne.Novy = eOpravnenieAgendaUzivatelPZ.PodľaPrávSkupiny Then
            OpravnenieSpojene.Novy = OpravnenieSkupiny.Novy
        Else
            OpravnenieSpojene.Novy = OpravnenieVlastne.Novy
        End If

    End Sub


    ''' <summary>
    ''' The default Nothing for a Guid is Guid.Empty, which the check below turns into this user's
    ''' own Oid.
    ''' </summary>
    Public Sub NacitajAktualneOpravnenia(Optional OidUzivatel As Guid = Nothing)
        If OidUzivatel = Guid.Empty Then
            OidUzivatel = Me.Oid
        End If

        Using uow As New UnitOfWorkSun(oAplikaciaData)
            ' As in the agenda loader, a separate unit of work reads the stored user, which must
            ' exist and have a Skupina.
            Dim tUzivatelX As tUzivatel = uow.FindObjectByOid(Of tUzivatel)(OidUzivatel, False)

            _AktualneOpravnenia = Nothing
            Dim tOpravnenia As New Dictionary(Of String, OpravnenieAktualne)

            Dim Opravnenie As OpravnenieAktualne = Nothing

            Dim oP As tOpravnenie = Nothing

            tUzivatelX.Skupina.Opravnenia.Load()
            tUzivatelX.Opravnenia.Load()

            ' Group entries drive the loop, and an entry is added only inside the Count > 0
            ' branch. Group types without a matching user entry are therefore left out, and
            ' Pristup reports Zakázané for them.
            For Each Opr As tOpravnenie In tUzivatelX.Skupina.Opravnenia
                Opravnenie = New OpravnenieAktualne

                ' Restricts the user's own entries to the current group entry's type; the first
                ' match is the one used.
                tUzivatelX.Opravnenia.Filter = CriteriaOperator.Parse("Typ.Id=?", Opr.Typ.Id)
                If tUzivatelX.Opravnenia.Count > 0 Then
                    oP = tUzivatelX.Opravnenia(0)

                    If Not oP Is Nothing Then
                        ' A user entry set to ePristup.Skupina defers to the group entry; any
                        ' other value overrides it. For example, with the group at Povolené, user
                        ' Skupina gives Povolené and user Zakázané gives Zakázané.
                        If oP.Pristup = ePristup.Skupina Then

                            PriradOpravnenie(Opravnenie, Opr)
                        Else

                            PriradOpravnenie(Opravnenie, oP)
                        End If
                    Else
                        PriradOpravnenie(Opravnenie, Opr)
                    End If

                    ' The first entry per Id wins; later duplicates are dropped without notice.
                    If Not tOpravnenia.ContainsKey(Opravnenie.IdOpravnenie) Then
                        tOpravnenia.Add(Opravnenie.IdOpravnenie, Opravnenie)
                    End If
                End If
            Next

            _AktualneOpravnenia = tOpravnenia
        End Using

    End Sub

    ''' <summary>
    ''' Copies the type's Aplikacia, Id, Popis and Skupina, plus the chosen entry's Pristup, into
    ''' the merged record; Id becomes the dictionary key.
    ''' </summary>
    Private Shared Sub PriradOpravnenie(ByRef OpravnenieSpojene As OpravnenieAktualne, Opravnenie As tOpravnenie)

        OpravnenieSpojene.Aplikacia = Opravnenie.Typ.Aplikacia
        OpravnenieSpojene.IdOpravnenie = Opravnenie.Typ.Id
        OpravnenieSpojene.Popis = Opravnenie.Typ.Popis
        OpravnenieSpojene.Skupina = Opravnenie.Typ.Skupina
        OpravnenieSpojene.Pristup = Opravnenie.Pristup

    End Sub

    ''' <summary>
    ''' Tri-state cache: -1 means not yet computed, 1 means IgnorovatOpravnenia is Povolené, 0 means
    ''' it is not. Neither loader resets it, and as a Friend field it can be reset only from inside
    ''' the assembly.
    ''' </summary>
    Friend _IgnorovatOpravnenie As Integer = -1
    <NonPersistent>
    Public ReadOnly Property IgnorovatOpravnenie As Integer
        Get
            ' Computed once through Pristup, which loads AktualneOpravnenia if it has not been
            ' loaded.
            If _IgnorovatOpravnenie = -1 Then
                If Pristup("IgnorovatOpravnenia") = ePristup.Povolené Then
                    _IgnorovatOpravnenie = 1
                Else
                    _IgnorovatOpravnenie = 0
                End If
            End If
            Return _IgnorovatOpravnenie
        End Get
    End Property
#End Region

#Region "Funkcie"
    Public Function PristupAgendyNovy(IdOpravnenia As String) As eOpravnenieAgendaUzivatelPZ


        If AktualneOpravneniaAgendy Is Nothing Then
            NacitajAktualneOpravneniaAgendy()
        End If

        ' A user with the ignore flag gets Povolené for creating in any agenda, without the
        ' dictionary being consulted.
        If Me.IgnorovatOpravnenie = 1 Then
            Return eOpravnenieAgendaUzivatelPZ.Povolené
        Else

            ' An agenda Id missing from the dictionary is allowed, which is the opposite default
            ' from Pristup.
            If Not AktualneOpravneniaAgendy.ContainsKey(IdOpravnenia) Then
                Return eOpravnenieAgendaUzivatelPZ.Povolené
            Else
                Return AktualneOpravneniaAgendy(IdOpravnenia).Novy
            End If
        End If

    End Function

    Public Function PristupAgendyCZV(IdOpravnenia As String, CoPotrebujem As eOpravnenieAgendaCo, Optional nebratDoUvahyIgnorovanieOpravneni As Boolean = False) As eOpravnenieAgendaUzivatel

        If AktualneOpravneniaAgendy Is Nothing Then
            NacitajAktualneOpravneniaAgendy()
        End If

        ' The ignore flag grants Všetky unless the caller passes nebratDoUvahyIgnorovanieOpravneni
        ' = True, which forces the stored rights to be checked.
        If Me.IgnorovatOpravnenie = 1 AndAlso nebratDoUvahyIgnorovanieOpravneni = False Then
            Return eOpravnenieAgendaUzivatel.Všetky
        Else

            If Not AktualneOpravneniaAgendy.ContainsKey(IdOpravnenia) Then
                Return eOpravnenieAgendaUzivatel.Všetky
            Else
                Select Case CoPotrebujem
                    Case eOpravnenieAgendaCo.Čítanie
                        Return AktualneOpravneniaAgendy(IdOpravnenia).Citanie
                    Case eOpravnenieAgendaCo.Zápis
                        Return AktualneOpravneniaAgendy(IdOpravnenia).Zapis
                    Case eOpravnenieAgendaCo.Výmaz
                        Return AktualneOpravneniaAgendy(IdOpravnenia).Vymaz
                End Select
                ' Reached only for a CoPotrebujem value outside the three handled cases, and then
                ' grants Všetky.
                Return eOpravnenieAgendaUzivatel.Všetky
            End If
        End If

    End Function
    Public Function PristupAgendaCZV(IdOpravnenia As String, Optional CoPotrebujem As eOpravnenieAgendaCo = eOpravnenieAgendaCo.Čítanie) As eOpravnenieAgendaUzivatel
        ' Substring(0, Length) keeps the whole string, and every "Detail" is removed, so an Id
        ' AbcDetail becomes Abc.
        Dim vrchnePravo As String = IdOpravnenia.Substring(0, IdOpravnenia.Length).Replace("Detail", String.Empty)
        Dim oprKey As String = Nothing
        If AktualneOpravneniaAgendy Is Nothing Then
            NacitajAktualneOpravneniaAgendy()
        End If

        If Me.IgnorovatOpravnenie = 1 Then
            Return eOpravnenieAgendaUzivatel.Všetky
        Else
            ' Takes the first key that contains vrchnePravo anywhere, in the dictionary's
            ' enumeration order. Abc therefore also matches a key such as AbcX, whichever comes
            ' first.
            For Each opr In AktualneOpravneniaAgendy
                If opr.Key.Contains(vrchnePravo) Then
                    oprKey = opr.Key
                    Exit For
                End If
            Next
            ' Grants Všetky when no key matched.
            If IsNothing(oprKey) Then
                Return eOpravnenieAgendaUzivatel.Všetky
            Else
                Select Case CoPotrebujem
                    Case eOpravnenieAgendaCo.Čítanie
                        Return AktualneOpravneniaAgendy(oprKey).Citanie
                    Case eOpravnenieAgendaCo.Zápis
                        Return AktualneOpravneniaAgendy(oprKey).Zapis
                    Case eOpravnenieAgendaCo.Výmaz
                        Return AktualneOpravneniaAgendy(oprKey).Vymaz
                End Select
                Return eOpravnenieAgendaUzivatel.Všetky
            End If
        End If

    End Function

    Public Function Pristup(IdOpravnenia As String) As ePristup
        If AktualneOpravnenia Is Nothing Then
            NacitajAktualneOpravnenia()
        End If

        ' An Id with no merged entry is denied.
        If Not AktualneOpravnenia.ContainsKey(IdOpravnenia) Then
            Return ePristup.Zakázané
        Else

            ' Any Id present in the dictionary is allowed outright when the IgnorovatOpravnenia
            ' entry is Povolené. For example, X stored as Zakázané gives Povolené, while an absent
            ' Y still gives Zakázané.
            If IdOpravnenia.Equals("IgnorovatOpravnenia") = False Then

                If AktualneOpravnenia.ContainsKey("IgnorovatOpravnenia") Then
                    If AktualneOpravnenia("IgnorovatOpravnenia").Pristup = ePristup.Povolené Then
                        Return ePristup.Povolené
                    End If
                End If
            End If

            Return AktualneOpravnenia(IdOpravnenia).Pristup
        End If
    End Function

    Public Sub NastavOpravnenie(IdOpravnenia As String, Pristup As ePristup)

        ' Session is narrowed to UnitOfWorkSun, so this works only for users held in such a unit
        ' of work; a new entry joins that session.
        Dim xU As UnitOfWorkSun = Session
        ' Opravnenie here is the helper type, not a local; Nothing means the user has no own entry
        ' for this Id yet.
        Dim xO As tOpravnenie = Opravnenie.NajdiOpravnenie(Me, IdOpravnenia)

        If xO Is Nothing Then
            Me.Opravnenia.Add(New tOpravnenie(xU) With {.Typ = Opravnenie.DajTypOpravnenia(xU, IdOpravnenia), .Pristup = Pristup})
        Else
            ' Only the stored entry changes; AktualneOpravnenia keeps its old value until
            ' NacitajAktualneOpravnenia runs after a save, since the loader reads through its own
            ' unit of work.
            xO.Pristup = Pristup
        End If

    End Sub

    Public Overrides Sub OnSavingIdZapis()
        MyBase.OnSavingIdZapis()

        ' Runs after the base, so it sees the Id the base leaves; an empty or null login becomes
        ' the fixed prefix followed by Id, so Id 12 gives the prefix plus 12.
        If String.IsNullOrEmpty(LoginMeno) Then LoginMeno = "Používateľ " & Id.ToString

    End Sub

    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then : MyBase.OnSaved() : Exit Sub : End If

        ' When the shared ZapisovalNoveho flag is 1, PriznakPriNovomUziv is called before the base
        ' OnSaved runs.
        If oAplikaciaData.SpolocneAppData.ZapisovalNoveho = 1 Then
            oAplikaciaData.PriznakPriNovomUziv()
        End If
        MyBase.OnSaved()
    End Sub

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        If AplikacnaLogikaVypnuta Then : MyBase.OnChanged(propertyName, oldValue, newValue) : Exit Sub : End If

        ' A change to Neplatny is passed on to each of the user's mobile devices: True sets them
        ' to Zablokovany_Uzivatel, False sets them to Pristupne.
        If propertyName = NameOf(Neplatny) Then
            ' MobilneZariadenia builds a new collection on every access, so this Count check and
            ' the loop below run separate queries.
            If MobilneZariadenia.Count > 0 Then
                For Each mZ In MobilneZariadenia
                    If Neplatny Then
                        mZ.StavZariadenia = enumStavMobilZar.Zablokovany_Uzivatel
                    Else
                        mZ.StavZariadenia = enumStavMobilZar.Pristupne
                    End If
                Next
            End If
            ' EndEdit follows the device updates, and the base OnChanged still runs afterwards.
            Me.EndEdit()
        End If

        ' A password change sets every device of the user to Zemna_Hesla, whatever its previous
        ' state, including blocked ones.
        If propertyName = NameOf(Heslo) Then
            For Each mZ In MobilneZariadenia
                mZ.StavZariadenia = enumStavMobilZar.Zemna_Hesla
            Next
            Me.EndEdit()
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    Protected Overrides Sub OnSaving()

        ' Trimming happens before the AplikacnaLogikaVypnuta check, so the login name is trimmed
        ' even when application logic is off.
        If LoginMeno IsNot Nothing Then : LoginMeno = LoginMeno.Trim : End If

        If AplikacnaLogikaVypnuta Then : MyBase.OnSaving() : Exit Sub : End If

        ' A user saved without a group gets the one VratSkupinaPodlaTypu returns for
        ' eTypUzivatel.AdminSkupina, which the permission loaders later read.
        If Skupina Is Nothing Then
            Skupina = Inicializacia.VratSkupinaPodlaTypu(Me.Session, eTypUzivatel.AdminSkupina)
        End If

        ' Permissions are seeded only for records being inserted, through
        ' InicializujOpravneniaSolo in this session.
        If NovyZaznam Then
            Opravnenie.InicializujOpravneniaSolo(Me, Session)
        End If

        MyBase.OnSaving()
    End Sub
#End Region

    ''' <summary>
    ''' Typed field paths for building criteria; Shadows hides the base FieldsClass so that Fields
    ''' exposes these members alongside the inherited ones. Each member wraps GetNestedName around
    ''' its property name.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits tUzivatelBase.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub


        ''' <summary>
        ''' Returns the group's own FieldsClass rooted at Skupina, so a path can continue into the
        ''' group's members.
        ''' </summary>
        Public ReadOnly Property Skupina As tUzivatelSkupina.FieldsClass
            Get
                Return New tUzivatelSkupina.FieldsClass(GetNestedName("Skupina"))
            End Get
        End Property
        Public ReadOnly Property OpravneniaSkupiny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("OpravneniaSkupiny"))
            End Get
        End Property
        Public ReadOnly Property OpravneniaAgendaSkupiny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("OpravneniaAgendaSkupiny"))
            End Get
        End Property
        Public ReadOnly Property Prihlaseny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Prihlaseny"))
            End Get
        End Property
        ''' <summary>
        ''' AktualneOpravneniaAgendy, AktualneOpravnenia and IgnorovatOpravnenie are non-persistent,
        ''' so these operands name properties that have no stored column.
        ''' </summary>
        Public ReadOnly Property AktualneOpravneniaAgendy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("AktualneOpravneniaAgendy"))
            End Get
        End Property
        Public ReadOnly Property AktualneOpravnenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("AktualneOpravnenia"))
            End Get
        End Property
        Public ReadOnly Property IgnorovatOpravnenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("IgnorovatOpravnenie"))
            End Get
        End Property
    End Class
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access and then reused by every caller.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

End Class
