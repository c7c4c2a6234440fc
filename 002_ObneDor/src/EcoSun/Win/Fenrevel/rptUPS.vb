' Turns documents into UPS shipping labels: each document given to AddNewObjectInCollection joins
' the main collection and, unless it is already marked as UPS-printed, becomes one label object
' per parcel. Each label gets the sender address from the own organization and the recipient
' address from the document. ConectSession rebinds the label collection to the current unit of
' work, and NaplnDatasource hands that collection to the base report as its data source. Company,
' report parameters and own organization are read lazily and cached on first use.
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class rptUPS
    Public Helper As RptHelperFenrevel

    Private _RptVlastnaFirma As tOrganizacia
    Private _RptParam As tParametreReport
    Private _VlastnaOrganizacia As tOrganizacia

    Public Sub New()
        InitializeComponent()
        InitRep()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lUnitOfWorkEcoSun As ObneDor.Fw.Data.UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As ObneDor.Fw.Data.MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        InitializeComponent()
        InitRep()
    End Sub
   
    ''' <summary>
    ''' Both constructors call this after InitializeComponent; the group dictionary is created only
    ''' outside the designer.
    ''' </summary>
    Private Sub InitRep()
        Helper = New RptHelperFenrevel(Me)
        oVlatneAdd = True
        If Not Fw.Base.IsDesignMode Then
            GroupsDict = New Dictionary(Of String, Fw.Win.GroupsReports)
        End If
    End Sub

    Public ReadOnly Property RptVlastnaFirma As tOrganizacia
        Get
            ' The first firm row is cached; if the collection is empty the result is Nothing and
            ' the lookup runs again on the next call.
            If _RptVlastnaFirma Is Nothing Then
                If XpCollectionFirma.Count > 0 Then
                    _RptVlastnaFirma = XpCollectionFirma.Object(0)
                End If
            End If
            Return _RptVlastnaFirma
        End Get
    End Property

    Public ReadOnly Property RptParam As tParametreReport
        Get
            If _RptParam Is Nothing Then
                ' Stays Nothing when no memory parameters were supplied, as with the parameterless
                ' constructor.
                If Not oMemoryParametreRpt Is Nothing Then
                    _RptParam = DirectCast(oMemoryParametreRpt, MemoryParametreRptEcoSun).otPrametreRPT
                End If
            End If

            Return _RptParam
        End Get
    End Property

    Private ReadOnly Property VlastnaOrganizacia As tOrganizacia
        Get
            If _VlastnaOrganizacia Is Nothing Then
                ' A Nothing result is not cached, so it is looked up again on each access.
                _VlastnaOrganizacia = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(DirectCast(uow, UnitOfWorkEcoSun))
            End If
            Return _VlastnaOrganizacia
        End Get
    End Property

    Public Overrides Sub SetReportParameter(ByVal param1 As String, NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub

    Public Overrides Sub AddNewObjectInCollection(ByVal lobject As Fw.Data.XPObjectObneDor)
        If Not lobject Is Nothing Then
            ' The document is added to the main collection before the printed check, so an already
            ' printed document still appears there.
            Me.XpCollectionSun1.Add(lobject)

            ' Assumes every object passed in is a tDokladVE.
            Dim oCurDoklad As tDokladVE = lobject

            Dim oPocetBalikov As Integer = oCurDoklad.PocetBalikov
            Dim curBalikPoradie As Integer = 0

            ' A zero or negative parcel count still yields one label.
            If oPocetBalikov <= 0 Then oPocetBalikov = 1

            ' Recreating the collection on the current unit of work keeps new labels and their
            ' collection in the same session.
            If Not Me.XpCollectionUPS.Session Is uow Then
                Me.XpCollectionUPS = New Fw.Data.XPCollectionSunDisplay(DirectCast(uow, UnitOfWorkEcoSun), GetType(tTlacakStitokUPS), False)
            End If

            If oCurDoklad.UPSTlac = True Then
                'ak je už raz vytlačené UPS tak bude užívateľ vedieť, či chce vytlačiť aj druhýkrát 
                Exit Sub
            End If

            ' For example, PocetBalikov 3 gives labels numbered 1 of 3, 2 of 3 and 3 of 3.
            For i As Integer = 1 To oPocetBalikov

                curBalikPoradie += 1

                Dim NewTlacStitok As New tTlacakStitokUPS(DirectCast(uow, UnitOfWorkEcoSun))
                NewTlacStitok.Oid = Guid.NewGuid

                NewTlacStitok.Doklad = oCurDoklad
                NewTlacStitok.BalikPoradie = curBalikPoradie
                NewTlacStitok.BalikPocet = oPocetBalikov

                NewTlacStitok.IdOdosielatelSk = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.UPSOdosielatelID1
                NewTlacStitok.IdOdosielatelZah = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.UPSOdosielatelID2


                NaplnOrganizaciuVlastnu(NewTlacStitok)
                NaplnOrganizaciu(NewTlacStitok)

                Me.XpCollectionUPS.Add(NewTlacStitok)
            Next
        End If
    End Sub

    Private Sub NaplnOrganizaciuVlastnu(ByRef pStitok As tTlacakStitokUPS)

        ' Without an own organization or its billing address, the sender fields stay unset; the
        ' country falls back to "SK".
        If VlastnaOrganizacia?.FakturacnaAdresa Is Nothing Then Exit Sub

        pStitok.VlastOrgNazov = VlastnaOrganizacia.Nazov
        pStitok.VlastOrgUlicaPlusCislo = VlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo
        pStitok.VlastOrgMesto = VlastnaOrganizacia.FakturacnaAdresa.Mesto
        pStitok.VlastOrgPSC = VlastnaOrganizacia.FakturacnaAdresa.PSC
        pStitok.VlastOrgTelefon = If(VlastnaOrganizacia.Telefon?.Cislo, String.Empty)
        pStitok.VlastOrgMail = If(VlastnaOrganizacia.Mail?.Cislo, String.Empty)
        pStitok.VlastOrgStat = If(VlastnaOrganizacia.FakturacnaAdresa.Stat?.Skratka2, "SK")

    End Sub

    Private Sub NaplnOrganizaciu(ByRef pStitok As tTlacakStitokUPS)

        ' Or evaluates both tests; the recipient fields stay unset when the billing address or the
        ' shop document's organization is missing.
        If pStitok.Doklad?.FakturacnaAdresa Is Nothing Or DirectCast(pStitok.Doklad, tDokladFenrevelShop)?.Organizacia Is Nothing Then Exit Sub

        pStitok.OrgNazov = DirectCast(pStitok.Doklad, tDokladFenrevelShop).Organizacia.Nazov
        pStitok.OrgTelefon = If(DirectCast(pStitok.Doklad, tDokladFenrevelShop).Organizacia.Telefon?.Cislo, String.Empty)
        pStitok.OrgMail = If(DirectCast(pStitok.Doklad, tDokladFenrevelShop).Organizacia.Mail?.Cislo, String.Empty)

        ' The delivery address wins over the billing address; a delivery branch's name, phone and
        ' mail replace the organization's.
        If pStitok.Doklad.AdresaDorucenia IsNot Nothing Then
            pStitok.OrgUlicaPlusCislo = pStitok.Doklad.AdresaDorucenia.UlicaPlusCislo
            pStitok.OrgMesto = pStitok.Doklad.AdresaDorucenia.Mesto
            pStitok.OrgPSC = pStitok.Doklad.AdresaDorucenia.PSC
            pStitok.OrgStat = If(pStitok.Doklad.AdresaDorucenia.Stat?.Skratka2, "SK")

            If pStitok.Doklad.AdresaDorucenia.Prevadzka IsNot Nothing Then
                pStitok.OrgNazov = pStitok.Doklad.AdresaDorucenia.Prevadzka.Nazov
                pStitok.OrgTelefon = If(pStitok.Doklad.AdresaDorucenia.Prevadzka.Telefon?.Cislo, String.Empty)
                pStitok.OrgMail = If(pStitok.Doklad.AdresaDorucenia.Prevadzka.Mail?.Cislo, String.Empty)
            End If

        Else
            ' With no delivery address, only the address fields come from billing; name, phone and
            ' mail remain the organization's.
            pStitok.OrgUlicaPlusCislo = pStitok.Doklad.FakturacnaAdresa.UlicaPlusCislo
            pStitok.OrgMesto = pStitok.Doklad.FakturacnaAdresa.Mesto
            pStitok.OrgPSC = pStitok.Doklad.FakturacnaAdresa.PSC
            pStitok.OrgStat = If(pStitok.Doklad.FakturacnaAdresa.Stat?.Skratka2, "SK")

        End If


    End Sub

    Public Overrides Sub ConectSession()
        MyBase.ConectSession()

        ' The helper binds the shared firm, user, settings and parameter collections to the
        ' session.
        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)

        Me.XpCollectionUPS.Session = DirectCast(Me.uow, UnitOfWorkEcoSun)
    End Sub
    Public Overrides Sub NaplnDatasource(ByVal lXPCollectionSunDisplay As Fw.Data.XPCollectionSunDisplay)

        ' The argument is ignored; the label collection is always the data source.
        MyBase.NaplnDatasource(Me.XpCollectionUPS)

    End Sub
End Class
End Namespace
