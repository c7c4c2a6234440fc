' Builds and saves the definition of a VAT return: one report record looked up by Kod, its
' numbered rows, and under each row detail entries that tie a tDphPlnenie code, rate type and
' flags, or another row, to that row. VytvorVykazDPH and VytvorRiadky are empty overridable hooks,
' and derived classes call the protected helpers to create rows and details. Each helper looks its
' object up first and creates it only when it is absent, so running a definition again updates
' records instead of duplicating them. All of this work goes through one unit of work opened in
' the constructor, and nothing is stored until ZapisData commits it.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Public Class VykazDPH : Implements IDisposable
    Private oAplikaciaData As AplikaciaData
    Protected Kod As String = String.Empty
    ''' <summary>
    ''' Nothing makes this 0. It is copied onto the report only when Vykaz is first read, so it has
    ''' to be set before that.
    ''' </summary>
    Public Verzia As Integer = Nothing

    ''' <summary>
    ''' The report, rows, details and the supply collection all live in this one unit of work, so
    ''' they can reference each other and are committed together.
    ''' </summary>
    Protected Uow As UnitOfWorkEcoSun
    Protected DphPlnenia As XPCollectionSun(Of tDphPlnenie)

    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
        Uow = New UnitOfWorkEcoSun(oAplikaciaData)
        DphPlnenia = New XPCollectionSun(Of tDphPlnenie)(Uow)
    End Sub


    Public Overridable Sub VytvorVykazDPH()
    End Sub

    Private _vykaz As tDphDefiniciaVykaz
    Protected ReadOnly Property Vykaz As tDphDefiniciaVykaz
        Get
            ' Resolved once and then cached, so Kod and Verzia are read only on the first access
            ' and later changes to them do not reach the report. A stored report with the same Kod
            ' is reused, and its Verzia is overwritten.
            If _vykaz Is Nothing Then
                _vykaz = Uow.FindObject(Of tDphDefiniciaVykaz)(CriteriaOperator.Parse("Kod=?", Kod))
                If _vykaz Is Nothing Then _vykaz = New tDphDefiniciaVykaz(Uow)
                _vykaz.Kod = Kod
                _vykaz.Verzia = Verzia
            End If

            Return _vykaz
        End Get
    End Property

    Protected Overridable Sub VytvorRiadky()
    End Sub

    Protected Function VytvorRiadokDPH(CisloRiadku As String, PopisRiadku As String, UplatnitPodlaZnamienka As eUplatnitPodlaZnamienka, NOodpocitany As Boolean, XmlPathTag As String, SkupinaVykazuDPH As eSkupinaVykazuDPH) As tDphDefiniciaVykazRiadok
        ' Rows are matched by number within this report only. On a match the row keeps its
        ' identity and every attribute below is rewritten, so two calls with the same number leave
        ' one row holding the second call's values.
        Dim Riadok As tDphDefiniciaVykazRiadok = Vykaz.DphRiadky.NajdiObjekt(CriteriaOperator.Parse("Riadok=?", CisloRiadku))
        If Riadok Is Nothing Then
            Riadok = New tDphDefiniciaVykazRiadok(Uow)
            Riadok.DphVykazDefinicia = Vykaz
        End If
        Riadok.Riadok = CisloRiadku
        Riadok.Popis = PopisRiadku
        Riadok.Uplatnit = UplatnitPodlaZnamienka
        Riadok.NOodpocitanyOdDP = NOodpocitany
        Riadok.XmlPath = XmlPathTag
        Riadok.Skupina = SkupinaVykazuDPH
        Return Riadok
    End Function

    Protected Sub VytvorDetailRiadkuDPH(riadok As tDphDefiniciaVykazRiadok, Plnenie As String, DphCast As eDphCast, Funkcia As eFunkcia, TypDph As eDphTyp, Optional Dobropis As Boolean = False, Optional Koeficient As Boolean = False, Optional Samozdanenie As Boolean = False, Optional UrovenDPH As eDphUroven = eDphUroven.Prvá)


        ' The seven compared fields form the detail's key within the row, and Funkcia is not one
        ' of them. Example: a second call with the same supply code, rate, level and flags but a
        ' different Funkcia finds the first detail and changes its Funkcia rather than adding a
        ' new detail.
        Dim Detail As tDphDefiniciaVykazDetail = riadok.DphDetaily.NajdiObjekt(CriteriaOperator.Parse("DphPlnenie.Kod=? and TypDph=? and UrovenDph=? and Koeficient=? and DphCast=? and Dobropis=? and Samozdanenie=?", Plnenie, TypDph, UrovenDPH, Koeficient, DphCast, Dobropis, Samozdanenie))
        If Detail Is Nothing Then
            Detail = New tDphDefiniciaVykazDetail(Uow)
            Detail.DphVykazDefiniciaRiadok = riadok
        End If

        Detail.DphPlnenie = DajDphPlnenie(Plnenie)
        Detail.TypDph = TypDph
        Detail.UrovenDph = UrovenDPH
        Detail.DphCast = DphCast
        Detail.Funkcia = Funkcia
        Detail.Dobropis = Dobropis
        Detail.Koeficient = Koeficient
        Detail.Samozdanenie = Samozdanenie

    End Sub

    Protected Sub VytvorDetailRiadkuDPHRiadkom(riadok As tDphDefiniciaVykazRiadok, RRiadok As String, DphCast As eDphCast, Funkcia As eFunkcia)

        ' Here the detail points at another row by number (RRiadok) instead of a supply code, and
        ' it is keyed by that number together with DphCast.
        Dim Detail As tDphDefiniciaVykazDetail = riadok.DphDetaily.NajdiObjekt(CriteriaOperator.Parse("Riadok=? and DphCast=?", RRiadok, DphCast))
        If Detail Is Nothing Then
            Detail = New tDphDefiniciaVykazDetail(Uow)
            Detail.DphVykazDefiniciaRiadok = riadok
        End If
        Detail.Riadok = RRiadok
        Detail.DphCast = DphCast
        Detail.Funkcia = Funkcia
    End Sub

    Protected Sub VytvorDetailRiadkuDPHRiadkomNO(riadok As tDphDefiniciaVykazRiadok, RRiadok As String, Funkcia As eFunkcia, NacitatNO As Boolean, RRiadokNO As String)

        ' Looked up by the referenced row number alone, without DphCast; the previous-return flag
        ' and MaxDoRiadku are rewritten on every call.
        Dim Detail As tDphDefiniciaVykazDetail = riadok.DphDetaily.NajdiObjekt(CriteriaOperator.Parse("Riadok=?", RRiadok))
        If Detail Is Nothing Then
            Detail = New tDphDefiniciaVykazDetail(Uow)
            Detail.DphVykazDefiniciaRiadok = riadok
        End If
        Detail.Riadok = RRiadok
        Detail.Funkcia = Funkcia
        Detail.NacitatZPredchVykazu = NacitatNO
        Detail.MaxDoRiadku = RRiadokNO
    End Sub

    Protected Sub VymazRiadokDPH(CisloRiadku As String)
        ' A missing row is not an error, and the call then does nothing.
        Dim Riadok As tDphDefiniciaVykazRiadok = Vykaz.DphRiadky.NajdiObjekt(CriteriaOperator.Parse("Riadok=?", CisloRiadku))
        If Riadok IsNot Nothing Then
            Riadok.Delete()
        End If
    End Sub

    Protected Function DajDphPlnenie(kod As String) As tDphPlnenie
        Return DphPlnenia.NajdiObjekt(CriteriaOperator.Parse("Kod=?", kod))
    End Function

    Protected Sub ZapisData()
        Uow.CommitChanges()
    End Sub

#Region "IDispose"

    Private disposedValue As Boolean

    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Guarded by disposedValue, so a second Dispose does nothing; pending changes are not
        ' committed here.
        If Not disposedValue Then
            If disposing Then
                Uow.Disconnect()
                Uow.Dispose()
            End If
        End If
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(disposing:=True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
