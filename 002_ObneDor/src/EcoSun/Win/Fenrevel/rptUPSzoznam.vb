' Turns each document added to this report into a UPS label record and prints those records rather
' than the documents themselves. AddNewObjectInCollection adds the document to XpCollectionSun1
' and appends one tTlacakStitokUPS to XpCollectionUPS. It fills the sender fields from the own
' organization and the recipient fields from the document. ConectSession binds XpCollectionUPS to
' uow, and NaplnDatasource always hands XpCollectionUPS to the base report. The lazily resolved
' organization and parameter properties cache their first non-Nothing result.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class rptUPSzoznam

#Region "Members"
    Public Helper As RptHelperFenrevel
    Private _RptVlastnaFirma As tOrganizacia
    Private _RptParam As tParametreReport
    Private _VlastnaOrganizacia As tOrganizacia

#End Region
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        InitRep()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lUnitOfWorkEcoSun As Fw.Data.UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As Fw.Data.MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        InitRep()
    End Sub

    Private Sub InitRep()
        Helper = New RptHelperFenrevel(Me)
        Me.oVlatneAdd = True
        ' The group dictionary is created only at run time, so in the designer GroupsDict keeps
        ' whatever the base class gives it.
        If Not Fw.Base.Systemove.IsDesignMode Then GroupsDict = New Dictionary(Of String, Fw.Win.GroupsReports)
    End Sub

    Public ReadOnly Property RptVlastnaFirma As tOrganizacia
        Get
            ' When XpCollectionFirma is empty the field stays Nothing, so the lookup is tried
            ' again on the next read.
            If _RptVlastnaFirma Is Nothing Then
                If XpCollectionFirma.Count > 0 Then _RptVlastnaFirma = XpCollectionFirma(0)
            End If
            Return _RptVlastnaFirma
        End Get
    End Property

    Public ReadOnly Property RptParam As tParametreReport
        Get
            If _RptParam Is Nothing Then
                ' The memory parameters must be a MemoryParametreRptEcoSun, or DirectCast throws.
                If oMemoryParametreRpt IsNot Nothing Then _RptParam = DirectCast(oMemoryParametreRpt, MemoryParametreRptEcoSun).otPrametreRPT
            End If
            Return _RptParam
        End Get
    End Property

    Private ReadOnly Property VlastnaOrganizacia As tOrganizacia
        Get
            If _VlastnaOrganizacia Is Nothing Then
                ' This is resolved once, on first read, from the unit of work current at that
                ' moment, and reused for every later label.
                _VlastnaOrganizacia = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(uow)
            End If
            Return _VlastnaOrganizacia
        End Get
    End Property

#Region "Methods"
    Public Overrides Sub SetReportParameter(ByVal param1 As String, NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)

    End Sub

    Public Overrides Sub AddNewObjectInCollection(ByVal lobject As Fw.Data.XPObjectObneDor)
        If lobject IsNot Nothing Then

            XpCollectionSun1.Add(lobject)

            ' A package count of zero or less becomes 1, so a document with PocetBalikov = 0 still
            ' gets one label with BalikPocet = 1.
            Dim balik = DirectCast(lobject, tDokladVE).PocetBalikov
            balik = If(balik > 0, balik, 1)
            ' If the label collection belongs to another session, it is replaced with a new one on
            ' uow, so labels created in uow can be added to it.
            If Not XpCollectionUPS.Session Is uow Then
                XpCollectionUPS = New XPCollectionSunDisplay(DirectCast(uow, UnitOfWorkEcoSun), GetType(tTlacakStitokUPS), False)
            End If
            ' Each label gets a fresh Guid and is marked as package 1 of the document's package
            ' count.
            Dim ups = New tTlacakStitokUPS(uow)
            ups.Oid = Guid.NewGuid
            ups.Doklad = DirectCast(lobject, tDokladVE)
            ups.BalikPoradie = 1
            ups.BalikPocet = balik
            ' Both sender IDs come from the global settings, and both are set on every label.
            ups.IdOdosielatelSk = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.UPSOdosielatelID1
            ups.IdOdosielatelZah = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.UPSOdosielatelID2
            NaplnOrganizaciuVlastnu(ups)
            NaplnOrganizaciu(ups)
            XpCollectionUPS.Add(ups)
        End If


    End Sub

    Private Sub NaplnOrganizaciuVlastnu(ByRef pStitok As tTlacakStitokUPS)
        ' With no own organization or no billing address on it, all sender fields are left unset.
        If VlastnaOrganizacia?.FakturacnaAdresa Is Nothing Then Exit Sub

        pStitok.VlastOrgNazov = VlastnaOrganizacia.Nazov
        pStitok.VlastOrgUlicaPlusCislo = VlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo
        pStitok.VlastOrgMesto = VlastnaOrganizacia.FakturacnaAdresa.Mesto
        pStitok.VlastOrgPSC = VlastnaOrganizacia.FakturacnaAdresa.PSC
        ' A missing phone or mail becomes an empty string, and a missing state code falls back to
        ' "SK".
        pStitok.VlastOrgTelefon = If(VlastnaOrganizacia.Telefon?.Cislo, String.Empty)
        pStitok.VlastOrgMail = If(VlastnaOrganizacia.Mail?.Cislo, String.Empty)
        pStitok.VlastOrgStat = If(VlastnaOrganizacia.FakturacnaAdresa.Stat?.Skratka2, "SK")
    End Sub

    Private Sub NaplnOrganizaciu(ByRef pStitok As tTlacakStitokUPS)
        ' Or evaluates both sides, so Doklad must be a tDokladFenrevelShop or Nothing for the cast to
        ' succeed. Without a billing address or organization, every recipient field stays unset.
        If pStitok.Doklad?.FakturacnaAdresa Is Nothing Or DirectCast(pStitok.Doklad, tDokladFenrevelShop)?.Organizacia Is Nothing Then Exit Sub
        pStitok.OrgNazov = DirectCast(pStitok.Doklad, tDokladFenrevelShop).Organizacia.Nazov
        pStitok.OrgTelefon = If(DirectCast(pStitok.Doklad, tDokladFenrevelShop).Organizacia.Telefon?.Cislo, String.Empty)
        pStitok.OrgMail = If(DirectCast(pStitok.Doklad, tDokladFenrevelShop).Organizacia.Mail?.Cislo, String.Empty)

        ' A delivery address takes priority over the billing address for street, city, postal code
        ' and state.
        If pStitok.Doklad.AdresaDorucenia IsNot Nothing Then
            pStitok.OrgUlicaPlusCislo = pStitok.Doklad.AdresaDorucenia.UlicaPlusCislo
            pStitok.OrgMesto = pStitok.Doklad.AdresaDorucenia.Mesto
            pStitok.OrgPSC = pStitok.Doklad.AdresaDorucenia.PSC
            pStitok.OrgStat = If(pStitok.Doklad.AdresaDorucenia.Stat?.Skratka2, "SK")
            ' When the delivery address names a branch, the branch's name, phone and mail replace
            ' those of the organization set just above.
            If pStitok.Doklad.AdresaDorucenia.Prevadzka IsNot Nothing Then
                pStitok.OrgNazov = pStitok.Doklad.AdresaDorucenia.Prevadzka.Nazov
                pStitok.OrgTelefon = If(pStitok.Doklad.AdresaDorucenia.Prevadzka.Telefon?.Cislo, String.Empty)
                pStitok.OrgMail = If(pStitok.Doklad.AdresaDorucenia.Prevadzka.Mail?.Cislo, String.Empty)
            End If

        Else
            ' Without a delivery address, the recipient's address comes from the document's
            ' billing address, again with "SK" as the default state.
            pStitok.OrgUlicaPlusCislo = pStitok.Doklad.FakturacnaAdresa.UlicaPlusCislo
            pStitok.OrgMesto = pStitok.Doklad.FakturacnaAdresa.Mesto
            pStitok.OrgPSC = pStitok.Doklad.FakturacnaAdresa.PSC
            pStitok.OrgStat = If(pStitok.Doklad.FakturacnaAdresa.Stat?.Skratka2, "SK")
        End If
    End Sub

    Public Overrides Sub ConectSession()
        MyBase.ConectSession()
        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)
        ' The label collection must share uow with the other collections, or labels created in uow
        ' could not be added to it.
        Me.XpCollectionUPS.Session = uow
    End Sub

    Public Overrides Sub NaplnDatasource(ByVal lXPCollectionSunDisplay As XPCollectionSunDisplay)
        ' The passed collection is ignored, and the report is always bound to the UPS label
        ' records.
        MyBase.NaplnDatasource(XpCollectionUPS)
    End Sub

#End Region

End Class
End Namespace
