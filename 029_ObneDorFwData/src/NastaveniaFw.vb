' Provides the framework's three settings records, global, per user and per computer. Each
' property first asks NastaveniaCore for the current thread's cached object; otherwise it reads
' the record from the database or builds one with default values. Each loaded record also pushes
' some of its values into shared application state. The lists of cached objects are Shared, so all
' instances use them, separated by application data, connection and year. Ulozit, ZahoditZmeny and
' ResetNastaveni end by marking cached copies for reload in per-thread mode.
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public Class NastaveniaFw : Inherits NastaveniaCore

    ''' <summary>
    ''' Used by every thread when NoThreadSettings is set, though the constructor creates it in both
    ''' modes.
    ''' </summary>
    Public UowForAllThreads As UnitOfWorkSun

    Private Shared ReadOnly ZoznamUow As New ListUnikatnychUowNastaveni

    Private Shared ReadOnly ZoznamGlobal As New ListNastaveniPoThreadeAAppData(Of tNastaveniaGlobal)
    Private _FWglobal As tNastaveniaGlobal

    Public ReadOnly Property Uow As UnitOfWorkSun
        Get
            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then
                Return UowForAllThreads
            Else
                ' Each thread gets its own unit of work for the current connection and year,
                ' created on first use.
                Return Me.DajUowPreThread(ZoznamUow)
            End If
        End Get
    End Property

    Public ReadOnly Property [Global] As tNastaveniaGlobal
        Get
            Dim nastavenie As tNastaveniaGlobal = Me.DajNastaveniePreThread(ZoznamGlobal, _FWglobal)
            If nastavenie Is Nothing Then
                Dim xpFwNastaj As New XPCollectionSun(Of tNastaveniaGlobal)(Uow)

                If xpFwNastaj.Count = 0 Then
                    ' A new record is not saved here; it is stored only by a later SaveAndCommit,
                    ' such as the one in Ulozit.
                    nastavenie = New tNastaveniaGlobal(Uow)
                    nastavenie.LimitPreUchovaniePozicie = SqlDataHelper.K_LimitPreUchovaniePozicieDefault
                    nastavenie.NoveStlpce = True
                    nastavenie.NeukladatRozloznieOknaE = enumUladanieRozlozenia.Ukladať_s_otázkou

                Else
                    nastavenie = xpFwNastaj.Object(0)
                End If

                ' These shared values are copied only when the record is loaded, not when a cached
                ' record is returned.
                oAplikaciaData.SpolocneAppData.GridColumnVersion = nastavenie.GridColumnVer
                oAplikaciaData.SpolocneAppData.ZamykanieZaznamov = nastavenie.ZamykanieZaznamov
                oAplikaciaData.SpolocneAppData.PosunutyRok = nastavenie.PosunutyRok
            End If
            ' The field acts as the cache only in single-instance mode. In per-thread mode it
            ' stays unset, and the object is registered in the list instead.
            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then _FWglobal = nastavenie
            Me.AktualizujNastaveniePreThread(ZoznamGlobal, nastavenie, False)
            Return nastavenie
        End Get
    End Property

    ''' <summary>
    ''' A user set by NastavUzivatelaFw for the current thread only. While it is set, Uzivatel skips
    ''' the cache and loads that user's record.
    ''' </summary>
    Private ReadOnly DocasnyUzivatelPodlaThreadu As New System.Threading.ThreadLocal(Of tUzivatelBase)
    Private Property DocasnyUzivatel As tUzivatelBase
        Get
            Return DocasnyUzivatelPodlaThreadu.Value
        End Get
        Set(value As tUzivatelBase)
            DocasnyUzivatelPodlaThreadu.Value = value
        End Set
    End Property

    Public Sub NastavUzivatelaFw(lauziv As tUzivatelBase)
        _FWuzivatel = Nothing
        DocasnyUzivatel = lauziv
        ' Reading Uzivatel here loads the given user's record, and Reload then refreshes it from
        ' the database. The temporary user is cleared afterwards even if the getter returned
        ' early.
        Reload(Uzivatel, _FWuzivatel)
        DocasnyUzivatel = Nothing
    End Sub

    Public Sub VynulujDocasnehoUzivatela()
        DocasnyUzivatel = Nothing
    End Sub

    Private Shared ReadOnly ZoznamUzivatel As New ListNastaveniPoThreadeAAppData(Of tNastaveniaUzivatel)
    Private _FWuzivatel As tNastaveniaUzivatel

    Public ReadOnly Property Uzivatel As tNastaveniaUzivatel
        Get
            Dim nastavenie As tNastaveniaUzivatel = Nothing
            If DocasnyUzivatel Is Nothing Then nastavenie = Me.DajNastaveniePreThread(ZoznamUzivatel, _FWuzivatel)
            If nastavenie Is Nothing Then
                Dim laziv As tUzivatelBase
                If DocasnyUzivatel IsNot Nothing Then
                    laziv = DocasnyUzivatel
                Else
                    laziv = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Nothing)
                End If
                ' Before a log-in (the login's list of environments) there is no user: the defaults below, kept nowhere.
                If laziv Is Nothing Then Return New tNastaveniaUzivatel(Uow) With {.GridFocusedRow = True, .GridLine = True, .PruhNadpis = ePruhNadpis.ZobrazovaťJednofarebný}
                Dim xpFwNastavenia As New XPCollectionSun(Of tNastaveniaUzivatel)(Uow, CriteriaOperator.Parse("Uzivatel.Oid=?", laziv.Oid), New SortProperty() {})
                If xpFwNastavenia.Count = 0 Then
                    nastavenie = New tNastaveniaUzivatel(Uow)
                    ' The record is matched by the user's Oid, and the new record's user is
                    ' fetched through this Uow, so both belong to the same unit of work.
                    nastavenie.Uzivatel = CType(Uow.GetObjectByKey(GetType(tUzivatelBase), laziv.Oid), tUzivatelBase)
                    nastavenie.GridFocusedRow = True
                    nastavenie.GridLine = True
                    nastavenie.PruhNadpis = ePruhNadpis.ZobrazovaťJednofarebný

                Else
                    nastavenie = xpFwNastavenia.Object(0)
                End If
                ' When the record's user is a different object from laziv, the current thread's
                ' cached entry is removed before the record is registered below.
                If laziv IsNot Nothing And laziv IsNot nastavenie.Uzivatel Then Me.RemoveNastavenieZoZoznamu(ZoznamUzivatel)
                DocasnyUzivatel = Nothing
                laziv = Nothing

                ' The default focus color is applied once and flagged, so later loads keep a color
                ' the user has changed. It is not saved here.
                If Not nastavenie.SetFarbuAktivnyPrvok Then
                    nastavenie.FarbaAktivnyPrvok = AplikaciaBase.ColorDefFocus
                    nastavenie.SetFarbuAktivnyPrvok = True

                End If

                ' These static display options follow the last user record loaded, on whichever
                ' thread loaded it.
                AplikaciaBase.PouzitFarbuAktivnyPrvok = Not nastavenie.NepouzitFarbuAktivnyPrvok
                AplikaciaBase.ZobrazitKalkulacku = nastavenie.ZobrazitKalkulacku

                AplikaciaBase.FarbaFocusedControl = nastavenie.FarbaAktivnyPrvok
                AplikaciaBase.StaryAutoFilterRow = nastavenie.StaryAutoFilterRow
            End If
            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then _FWuzivatel = nastavenie
            Me.AktualizujNastaveniePreThread(ZoznamUzivatel, nastavenie, False)
            Return nastavenie
        End Get
    End Property

    Private Shared ReadOnly ZoznamPocitac As New ListNastaveniPoThreadeAAppData(Of tNastaveniaPocitac)
    Private _Pocitac As tNastaveniaPocitac

    Public ReadOnly Property Pocitac As tNastaveniaPocitac
        Get
            Dim nastavenie As tNastaveniaPocitac = Me.DajNastaveniePreThread(ZoznamPocitac, _Pocitac)
            If nastavenie Is Nothing Then
                Dim CisloPocitac As String = Systemove.VratPocitacID
                ' The computer's record is found by the identifier from Systemove.VratPocitacID. A
                ' new record is saved at once, so later queries find it.
                Dim xpoPocitNastaj As New XPCollectionSun(Of tNastaveniaPocitac)(Uow, CriteriaOperator.Parse("PocitacID = ? ", CisloPocitac), New SortProperty() {})

                If xpoPocitNastaj.Count = 0 Then
                    nastavenie = New tNastaveniaPocitac(Uow)
                    nastavenie.PocitacID = CisloPocitac
                    nastavenie.SaveAndCommit()
                Else
                    nastavenie = xpoPocitNastaj.Object(0)
                End If

                Dim veca = SqlDataHelper.GetNastaveniaDriverFieldName(oAplikaciaData)
                ' Only an existing empty string is replaced by the best driver; a Nothing value or
                ' an empty field name leaves the record unchanged.
                If Not veca.IsEmpty Then
                    Dim vecaValue = nastavenie.GetMemberValue(veca)
                    If vecaValue IsNot Nothing AndAlso vecaValue.ToString.IsEmpty Then
                        nastavenie.SetMemberValue(veca, SqlDataHelper.GetBestDriver(oAplikaciaData))
                        nastavenie.SaveAndCommit()
                    End If
                End If
            End If
            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then _Pocitac = nastavenie
            Me.AktualizujNastaveniePreThread(ZoznamPocitac, nastavenie, False)
            Return nastavenie
        End Get
    End Property

    Public Sub New(AplikaciaData As AplikaciaData)
        MyBase.New(AplikaciaData)
        UowForAllThreads = New UnitOfWorkSun(oAplikaciaData)
    End Sub

    Public Sub Ulozit()

        ' Each getter may load or create its record first, so saving also stores records that were
        ' only just built with defaults.
        Me.[Global].SaveAndCommit()
        Me.Uzivatel.SaveAndCommit()
        Me.Pocitac.SaveAndCommit()
        ' In per-thread mode the three fields are never set, so this only marks all threads'
        ' cached copies for reload. In single-instance mode it does nothing.
        Me.AktualizujNastaveniaPreThready()

    End Sub

    Public Sub ZahoditZmeny()
        ' Unsaved changes are dropped in the current unit of work before the records are marked
        ' and refreshed from the database.
        Me.Uow.DropChanges()
        Me.AktualizujNastaveniaPreThready()
        Me.Reload(Me.[Global], _FWglobal)
        Me.Reload(Me.Uzivatel, _FWuzivatel)
        Me.Reload(Me.Pocitac, _Pocitac)
    End Sub

    Public Sub ResetNastaveni()
        ' Clearing the fields makes the next read in single-instance mode query the database
        ' again.
        _FWglobal = Nothing
        _FWuzivatel = Nothing
        _Pocitac = Nothing
        Me.AktualizujNastaveniaPreThready()
    End Sub

    Private Sub AktualizujNastaveniaPreThready()
        Me.AktualizujNastaveniePreThread(ZoznamGlobal, _FWglobal, True)
        Me.AktualizujNastaveniePreThread(ZoznamUzivatel, _FWuzivatel, True)
        Me.AktualizujNastaveniePreThread(ZoznamPocitac, _Pocitac, True)
    End Sub

End Class
