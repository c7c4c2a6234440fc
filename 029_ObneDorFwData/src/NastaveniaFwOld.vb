' Loads and caches the global and per-user framework settings records from one unit of work,
' creating default records when none exist. Loading also pushes selected values into shared
' application state (SpolocneAppData and static AplikaciaBase members). The per-computer record is
' looked up again on every access. Ulozit and ZahoditZmeny go through all three properties, so
' calling either may create records that were still missing.
Imports DevExpress.Data
Imports ObneDor.Fw.Base

Public Class NastaveniaFwOld

    Dim oAplikaciaData As AplikaciaData
    Public Uow As UnitOfWorkSun

    Private _FWglobal As tNastaveniaGlobal
    Private DocasnyUzivatel As tUzivatelBase
    Private _FWuzivatel As tNastaveniaUzivatel
    Private _Pocitac As tNastaveniaPocitac

    Public ReadOnly Property [Global] As tNastaveniaGlobal
        Get
            ' Loaded once. A new record with defaults is not saved until Ulozit commits it.
            If _FWglobal Is Nothing Then
                Dim nastav As New XPCollectionSun(Of tNastaveniaGlobal)(Uow)
                If nastav.Count = 0 Then
                    _FWglobal = New tNastaveniaGlobal(Uow)
                    _FWglobal.LimitPreUchovaniePozicie = 50000
                    _FWglobal.NoveStlpce = True
                    _FWglobal.NeukladatRozloznieOknaE = enumUladanieRozlozenia.Ukladať_s_otázkou
                Else
                    _FWglobal = nastav(0)
                End If
                ' These shared values are copied only on first load, so later edits to the record
                ' do not reach SpolocneAppData.
                oAplikaciaData.SpolocneAppData.GridColumnVersion = _FWglobal.GridColumnVer
                oAplikaciaData.SpolocneAppData.ZamykanieZaznamov = _FWglobal.ZamykanieZaznamov
            End If

            Return _FWglobal
        End Get
    End Property

    Public Sub NulujUzivatelaFw(lauziv As tUzivatelBase)
        ' Clearing the cache makes the Uzivatel getter below load the record of the passed user
        ' instead of the current one, and Reload then refreshes it from the database.
        _FWuzivatel = Nothing
        DocasnyUzivatel = lauziv
        Uzivatel.Reload()
        DocasnyUzivatel = Nothing

    End Sub

    Public ReadOnly Property Uzivatel As tNastaveniaUzivatel
        Get
            If _FWuzivatel Is Nothing Then
                Dim nastavPouzUzivatel As tUzivatelBase
                If DocasnyUzivatel IsNot Nothing Then
                    nastavPouzUzivatel = DocasnyUzivatel
                Else
                    ' With no temporary override, this is the current user or their group.
                    nastavPouzUzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Nothing)
                End If

                Dim nastav As New XPCollectionSun(Of tNastaveniaUzivatel)(Uow, Filtering.CriteriaOperator.Parse("Uzivatel.Oid=?", nastavPouzUzivatel.Oid))
                If nastav.Count = 0 Then
                    _FWuzivatel = New tNastaveniaUzivatel(Uow)
                    ' The user is fetched through the record's own session so that the reference
                    ' belongs to the same unit of work.
                    _FWuzivatel.Uzivatel = DirectCast(_FWuzivatel.Session.GetObjectByKey(GetType(tUzivatelBase), nastavPouzUzivatel.Oid), tUzivatelBase)
                    _FWuzivatel.GridFocusedRow = True
                    _FWuzivatel.GridLine = True
                    _FWuzivatel.PruhNadpis = ePruhNadpis.ZobrazovaťJednofarebný
                Else
                    _FWuzivatel = nastav(0)
                End If
                DocasnyUzivatel = Nothing
                nastavPouzUzivatel = Nothing

                ' The default focus colour is applied only once per record. After that,
                ' SetFarbuAktivnyPrvok stays True and the user's choice is kept.
                If Not _FWuzivatel.SetFarbuAktivnyPrvok Then
                    _FWuzivatel.FarbaAktivnyPrvok = AplikaciaBase.ColorDefFocus
                    _FWuzivatel.SetFarbuAktivnyPrvok = True
                End If
                AplikaciaBase.PouzitFarbuAktivnyPrvok = Not _FWuzivatel.NepouzitFarbuAktivnyPrvok
                AplikaciaBase.ZobrazitKalkulacku = _FWuzivatel.ZobrazitKalkulacku
                AplikaciaBase.FarbaFocusedControl = _FWuzivatel.FarbaAktivnyPrvok
                AplikaciaBase.StaryAutoFilterRow = _FWuzivatel.StaryAutoFilterRow
            End If

            Return _FWuzivatel
        End Get
    End Property


    Public ReadOnly Property Pocitac As tNastaveniaPocitac
        Get
            ' Not cached: every access queries by this computer's ID, and a missing record is
            ' created and committed at once.
            Dim id As String = Systemove.VratPocitacID()

            Dim nastav As New XPCollectionSun(Of tNastaveniaPocitac)(Uow, Filtering.CriteriaOperator.Parse("PocitacID = ? ", id))
            If nastav.Count = 0 Then
                _Pocitac = New tNastaveniaPocitac(Uow)
                _Pocitac.PocitacID = id
                _Pocitac.SaveAndCommit()
            Else
                _Pocitac = nastav(0)

            End If

            Dim ndfn As String = SqlDataHelper.GetNastaveniaDriverFieldName(oAplikaciaData)
            ' Fills the driver field only when its stored text is empty, committing again straight
            ' away.
            If Not ndfn.IsEmpty Then
                Dim ndf = _Pocitac.GetMemberValue(ndfn)
                If ndf?.ToString.IsEmpty Then
                    _Pocitac.SetMemberValue(ndfn, SqlDataHelper.GetBestDriver(oAplikaciaData))
                    _Pocitac.SaveAndCommit()
                End If
            End If


            Return _Pocitac
        End Get
    End Property

    Public Sub New(AplikaciaData As AplikaciaData)
        oAplikaciaData = AplikaciaData
        Uow = New UnitOfWorkSun(oAplikaciaData)
    End Sub

    Public Sub Ulozit()
        [Global].SaveAndCommit()
        Uzivatel.SaveAndCommit()
        Pocitac.SaveAndCommit()
    End Sub

    Public Sub ZahoditZmeny()
        ' Pending changes are dropped first, so each Reload then returns the stored values.
        Uow.DropChanges()
        [Global].Reload()
        Uzivatel.Reload()
        Pocitac.Reload()
    End Sub
End Class
