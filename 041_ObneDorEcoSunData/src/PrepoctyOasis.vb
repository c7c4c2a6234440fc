' Creates one tDokladODPFV document per organization that owns active registered software in two
' named software groups, each with an order line whose quantity is the total software count.
' Shared settings, fixed dates and a stock card are loaded once before the per-organization loop.
' The Priebeh event reports progress through start, per-item and close calls.
Imports System.Net.Http
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Dbf.Import


Partial Public Class PrepoctyOasis : Implements IDisposable
    Shared prebiehaPrepocetStavovOrganizacii As Boolean = False

    ''' <summary>
    ''' Unit of work that documents are created and committed in; GenerovaniePfShop2022 replaces it
    ''' with its argument and disposes it when finished.
    ''' </summary>
    Private uowPrepocet As UnitOfWorkEcoSun
    Private oAplikaciaData As AplikaciaDataEcosun

    Private karta As tKarta

    Private disposedValue As Boolean


    ''' <summary>
    ''' The integer argument carries either the current item count or a negative code, for example
    ''' -1 from PriebehInit and -3 from PriebehClose.
    ''' </summary>
    Public Event Priebeh As PriebehEventHandler


    Private Sub PriebehInit(ByVal nadpis As String, ByVal spolu As Integer)
        RaiseEvent Priebeh(nadpis, String.Empty, spolu.ToString, -1, True, False)
    End Sub


    Private Sub PriebehUpdate(ByVal text As String, ByVal pocetTeraz As Integer, ByVal spolu As Integer)
        RaiseEvent Priebeh(text, String.Empty, String.Empty, pocetTeraz, False, False)
    End Sub


    Private Sub PriebehClose()
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub


    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
        ' poznamka: nepotrebuje mat unit of work - vytiahne si samo podla potreby
    End Sub

    Public Sub New(lAplikaciaData As AplikaciaData, lUow As UnitOfWorkEcoSun)
        oAplikaciaData = lAplikaciaData
        uowPrepocet = lUow
    End Sub

    ''' <summary>
    ''' Takes ownership of the passed unit of work: it commits the unit of work after each
    ''' organization, then disposes it, so the caller must not reuse it afterwards.
    ''' </summary>
    Function GenerovaniePfShop2022(uow As UnitOfWorkEcoSun) As System.Text.StringBuilder
        uowPrepocet = uow

        Dim sb As New System.Text.StringBuilder
        Dim vlastnaOrganizacia = uowPrepocet.GetObjectByOid(Of tOrganizacia)(oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia)

        Dim hsKu = uowPrepocet.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "01"))


        Dim pfodpfv As tDokladODPFV = Nothing
        Dim polpfodpfv As tPolOPF = Nothing

        RaiseEvent Priebeh("Generovanie PF eKasa 2022", "Príprava údajov", "1", -1, False, False)

        ' Groups software marked neither retired nor excluded by organization, summing CenaUP and
        ' Pocet, so each organization yields exactly one row.
        Dim zoznamSW = (From p In uow.Query(Of tEvidovanySW)()
                        Where (p.SkupinaSW.Nazov = "taxIS" Or p.SkupinaSW.Nazov = "SHOP eKasa EFox") And (p.Vyradeny = False And p.NegenerovatUP = False)
                        Group p By Organizacia = p.Organizacia Into g = Group
                        Select Organizacia, SumaUP = g.Sum(Function(x) x.CenaUP), SumKusy = g.Sum(Function(x) x.Pocet)).ToList

        ' Regroups the per-organization rows and orders them by organization name, so documents
        ' are created alphabetically.
        Dim zoznamOrg = (From h In zoznamSW
                         Group h By h.Organizacia, h.Organizacia.Nazov Into g = Group
                         Select Organizacia, SumaUP = g.Sum(Function(x) x.SumaUP)
                         Order By Organizacia.Nazov).ToList

        ' The total equals the organization count, because zoznamSW already holds one row per
        ' organization.
        RaiseEvent Priebeh("Generovanie predfaktúr", String.Empty, zoznamSW.Count.ToString, -10, True, False)
        Dim i2 = 0

        Dim zradyDPFV = uow.Query(Of tDokladTyp)().FirstOrDefault(Function(t) t.Kod = "400-00")

        Dim datum = New Date(2022, 6, 16)
        Dim datumSplatnosti = New Date(2022, 6, 24)

        Dim kartaSkladovaUP = uowPrepocet.FindObject(Of tKartaSkladova)(CriteriaOperator.Parse("Katalog.Cislo=? and Sklad.Cislo=?", "UP-SHOP", "80"))

        For Each orgPF In zoznamOrg
            ' The cancel flag is reset before leaving the loop so that the next run starts
            ' uncancelled; organizations committed before the cancel keep their documents.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If

            i2 += 1
            RaiseEvent Priebeh($"{i2}/{zoznamOrg.Count} Predfaktúra na {orgPF.Organizacia.Nazov}", String.Empty, String.Empty, i2, True, False)

            pfodpfv = New tDokladODPFV(uowPrepocet)
            pfodpfv.Typ = zradyDPFV
            pfodpfv.Organizacia = orgPF.Organizacia

            'naplnenie jednotlivych udajov o organizacii
            pfodpfv.FakturacnaAdresa = orgPF.Organizacia.FakturacnaAdresa

            ' When an organization has no postal address, delivery falls back to the billing
            ' address.
            If orgPF.Organizacia.PostovaAdresa Is Nothing Then
                pfodpfv.AdresaDorucenia = orgPF.Organizacia.FakturacnaAdresa
            Else
                pfodpfv.AdresaDorucenia = orgPF.Organizacia.PostovaAdresa
            End If

            pfodpfv.VlastnyBU = pfodpfv.Typ.VlastnyBU
            pfodpfv.BankovyUcet = orgPF.Organizacia.HlavnyUcet
            pfodpfv.ICDPH = orgPF.Organizacia.ICDPH
            pfodpfv.VlastneICDPH = vlastnaOrganizacia.ICDPH

            pfodpfv.PF = True
            pfodpfv.OBJ = True

            pfodpfv.Datum = datum
            pfodpfv.DatumDanPln = datum
            pfodpfv.DatumV = datum
            pfodpfv.DatumSplatnosti = datumSplatnosti

            pfodpfv.HS = hsKu
            pfodpfv.OznacX = "X"

            ' Uses reference comparison, which matches because zoznamOrg was built from the same
            ' Organizacia instances held in zoznamSW.
            For Each sw In zoznamSW.Where(Function(s) s.Organizacia Is orgPF.Organizacia)
                ' pridanie riadkov
                polpfodpfv = New tPolOPF(uowPrepocet)
                polpfodpfv.DokladOPF = pfodpfv

                polpfodpfv.SkladKarta = kartaSkladovaUP
                polpfodpfv.Katalog = polpfodpfv.SkladKarta.Katalog
                polpfodpfv.MJ = polpfodpfv.Katalog.MJ

                ' The unit price is fixed. For example, an organization with software counts of 3
                ' and 2 gets one line with Vydaj 5 at a price of 50.
                polpfodpfv.CenaBezDph = 50
                polpfodpfv.Vydaj = sw.SumKusy
                polpfodpfv.Vydaj_mj = sw.SumKusy

                polpfodpfv.DphSadzba = polpfodpfv.Katalog.DphSadzba
                polpfodpfv.Nazov = "SHOP - zaokrúhľovanie na 5 centov"
            Next
            ' Committing per organization keeps each finished document saved even if a later one
            ' fails or the run is cancelled.
            uowPrepocet.CommitChanges()
        Next

        ' The final commit picks up anything left after the loop ends.
        If uowPrepocet IsNot Nothing Then
            uowPrepocet.CommitChanges()
            uowPrepocet.Dispose()
        End If
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

        Return sb
    End Function

End Class
