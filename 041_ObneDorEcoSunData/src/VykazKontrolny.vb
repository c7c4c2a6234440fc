' Builds and saves the definition of a VAT control statement with the same pattern as the return:
' one statement looked up by Kod, rows matched by number, and details that tie a supply code and
' flags to a row. A derived class sets Kod and Verzia in its constructor, overrides
' VytvorVykazKontrolny and VytvorRiadky, and ends with ZapisData, which commits the single unit of
' work opened here.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Public Class VykazKontrolny : Implements IDisposable
    Private oAplikaciaData As AplikaciaData
    Protected Kod As String = String.Empty
    ''' <summary>
    ''' Set by a derived constructor. It must be in place before Vykaz is first read, because it is
    ''' copied onto the statement only at that point.
    ''' </summary>
    Protected Verzia As Integer = Nothing

    Protected Uow As UnitOfWorkEcoSun
    Protected DphPlnenia As XPCollectionSun(Of tDphPlnenie)

    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
        Uow = New UnitOfWorkEcoSun(oAplikaciaData)
        DphPlnenia = New XPCollectionSun(Of tDphPlnenie)(Uow)
    End Sub


    Public Overridable Sub VytvorVykazKontrolny()
    End Sub


    Private _vykaz As tKontrolnyDefiniciaVykaz
    Protected ReadOnly Property Vykaz As tKontrolnyDefiniciaVykaz
        Get
            ' Found once by Kod and cached. A stored statement is reused and given the current
            ' Verzia; otherwise a new one is created.
            If _vykaz Is Nothing Then
                _vykaz = Uow.FindObject(Of tKontrolnyDefiniciaVykaz)(CriteriaOperator.Parse("Kod=?", Kod))
                If _vykaz Is Nothing Then _vykaz = New tKontrolnyDefiniciaVykaz(Uow)
                _vykaz.Kod = Kod
                _vykaz.Verzia = Verzia
            End If

            Return _vykaz
        End Get
    End Property
    Protected Overridable Sub VytvorRiadky()
    End Sub

    Protected Function VytvorRiadokKV(CisloRiadku As String, PopisRiadku As String, Optional UplatnitPodlaZnamienka As eUplatnitPodlaZnamienka = eUplatnitPodlaZnamienka.Vždy, Optional NOodpocitany As Boolean = False) As tKontrolnyDefiniciaVykazRiadok
        ' Upserts by row number within this statement. An existing row is kept and its Popis
        ' rewritten, so a rerun does not add a second row.
        Dim Riadok As tKontrolnyDefiniciaVykazRiadok = Vykaz.KvRiadky.NajdiObjekt(CriteriaOperator.Parse("Riadok=?", CisloRiadku))
        If Riadok Is Nothing Then
            Riadok = New tKontrolnyDefiniciaVykazRiadok(Uow)
            Riadok.KontrolnyVykazDefinicia = Vykaz
        End If
        Riadok.Riadok = CisloRiadku
        Riadok.Popis = PopisRiadku
        Return Riadok
    End Function

    Protected Sub VytvorDetailRiadkuKV(riadok As tKontrolnyDefiniciaVykazRiadok, Plnenie As String, DphCast As eDphCast, Funkcia As eFunkcia)


        ' This overload finds any detail of the row that has the given supply code, whatever its
        ' rate or flags, and reattaches the supply to it.
        Dim Detail As tKontrolnyDefiniciaVykazDetail = riadok.KontrolnyDetaily.NajdiObjekt(CriteriaOperator.Parse("DphPlnenie.Kod=?", Plnenie))
        If Detail Is Nothing Then
            Detail = New tKontrolnyDefiniciaVykazDetail(Uow)
            Detail.KontrolnyVykazDefiniciaRiadok = riadok
        End If

        Detail.DphPlnenie = DajDphPlnenie(Plnenie)

    End Sub

    Protected Sub VytvorDetailRiadkuKV(riadok As tKontrolnyDefiniciaVykazRiadok, Plnenie As String, Funkcia As eFunkcia, TypDph As eDphTyp, Optional Dobropis As Boolean = False, Optional Koeficient As Boolean = False, Optional Samozdanenie As Boolean = False, Optional Obcan As Boolean = False, Optional ZjednodusenyDoklad As Boolean = False, Optional ERP As Boolean = False)


        ' The key is the supply code, TypDph, Dobropis, Obcan, ZjednodusenyDoklad and ERP.
        ' Koeficient and Samozdanenie are written but not compared, so two calls that differ only
        ' in those two flags end up on one detail holding the later values. Details of a row that
        ' are no longer called stay stored.
        Dim Detail As tKontrolnyDefiniciaVykazDetail = riadok.KontrolnyDetaily.NajdiObjekt(CriteriaOperator.Parse("DphPlnenie.Kod=? and TypDph=? and Dobropis=? and NezdanOsoba_Obcan=? and ZjednodusenyDoklad=? and ERP=?", Plnenie, TypDph, Dobropis, Obcan, ZjednodusenyDoklad, ERP))
        If Detail Is Nothing Then
            Detail = New tKontrolnyDefiniciaVykazDetail(Uow)
            Detail.KontrolnyVykazDefiniciaRiadok = riadok
        End If

        Detail.DphPlnenie = DajDphPlnenie(Plnenie)
        Detail.TypDph = TypDph
        Detail.Dobropis = Dobropis
        Detail.Koeficient = Koeficient
        Detail.Samozdanenie = Samozdanenie
        Detail.NezdanOsoba_Obcan = Obcan
        Detail.ZjednodusenyDoklad = ZjednodusenyDoklad
        Detail.ERP = ERP

    End Sub

    Protected Sub VymazRiadokKV(CisloRiadku As String)
        ' Does nothing when the row number is absent.
        Dim Riadok As tKontrolnyDefiniciaVykazRiadok = Vykaz.KvRiadky.NajdiObjekt(CriteriaOperator.Parse("Riadok=?", CisloRiadku))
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
        ' Runs only once. The unit of work is disconnected before it is disposed, and nothing is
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
