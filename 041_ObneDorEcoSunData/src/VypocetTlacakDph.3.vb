' Builds the rows of a printed overview of documents from tDph records for one report.
' VypocetPrehladuDokladovKV queries records through the shared unit of work uow and shapes each
' record according to the prefix of its RiadokKV. It then groups identical rows in memory, sums
' their amounts and appends one tTlacakKontrolnyVykaz per group to the shared
' prehladDokladovCollection. The collection is created on the first call and kept, so later calls
' add to the rows already in it.
Imports System.Reflection.Emit
Imports DevExpress.Data.Browsing
Imports DevExpress.Internal
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Common
Imports ObneDor.Fw.Data

Partial Public Class VypocetTlacakDph
    'Variables
#Region "Tlaca DPH variables"

#End Region
    'Methods
#Region "Tlaca DPH methods"
    ''' <summary>
    ''' Uses only records whose detail row belongs to lVykaz and whose definition row number is in
    ''' lZoznamRiadkov, so an empty list yields no rows.
    ''' </summary>
    Public Sub VypocetPrehladuDokladovKV(ByVal lVykaz As tKontrolnyVykaz, ByVal lZoznamRiadkov As List(Of String))
        'prehradDokladov
        Dim qDph = New XPQuery(Of tDph)(uow)
        If prehladDokladovCollection Is Nothing Then prehladDokladovCollection = New XPCollectionSunDisplay(uow, GetType(tTlacakKontrolnyVykaz), False)
        ' Fields that do not apply to a row type are blanked by RiadokKV prefix. For example,
        ' CisloKV is empty for D.1 and D.2 rows, and CisloPovodnejFA is kept only for C.1 and C.2
        ' rows. DphKV falls back to DphVykaz when DphVykazKV is 0, so DphVykazKV 0 with DphVykaz
        ' 20 gives 20.
        Dim qGroup = From a In qDph Where a.KontrolnyVykazDetail.Riadok.Vykaz.Oid = lVykaz.Oid AndAlso lZoznamRiadkov.Contains(a.KontrolnyVykazDetail.Riadok.Definicia.Riadok) Order By a.CisloDokladu
            Select a.Vykaz.Mesiac, a.Vykaz.Rok, DruhDokladu = a.DruhDokladu.Druh, a.CisloDokladu, OrganizaciaICDPH = a.ICDPH, OrganizaciaNazov = a.Organizacia.Nazov,
             CisloKV = If(a.RiadokKV.StartsWith("D.1") Or a.RiadokKV.StartsWith("D.2"), String.Empty, a.CisloKV), a.DatumNadobudnutia, a.DatumDanPln,
             a.ZakladPredOdpoctom, a.DphPredOdpoctom, DphSadzba = If(a.RiadokKV.StartsWith("A.2") Or a.RiadokKV.StartsWith("A.2") Or a.RiadokKV.StartsWith("A.2"), Nothing, a.DphSadzba), ColnySadzobnikKod = If(a.RiadokKV.StartsWith("A.2") Or a.RiadokKV.StartsWith("C.1"), a.ColnySadzobnik.Kod, String.Empty), ColnySadzobnikNazov = If(a.RiadokKV.StartsWith("A.2"), a.ColnySadzobnik.Nazov, String.Empty), a.Vydaj_mj, MJKod = If(a.RiadokKV.StartsWith("A.2") Or a.RiadokKV.StartsWith("C.1"), a.MJ.Kod, String.Empty),
             a.DphVykaz, DphKV = If(a.DphVykazKV = 0 Or a.DphVykazKV.ToString.IsEmpty, a.DphVykaz, a.DphVykazKV),
             CisloPovodnejFA = If(a.RiadokKV.StartsWith("C.1") Or a.RiadokKV.StartsWith("C.2"), a.CisloPovodnejFA, String.Empty), a.CelkomVykaz, a.RiadokKV
        ' ToList runs the database query, so grouping and summing happen in memory. The date key
        ' is DatumNadobudnutia when it is set and DatumDanPln otherwise. Two records of one
        ' document with equal keys and bases of 100 and 50 become one row with Zaklad 150.
        Dim q = From a In qGroup.ToList Group By a.Mesiac, a.Rok, a.DruhDokladu, a.CisloDokladu, a.OrganizaciaICDPH, a.OrganizaciaNazov, a.CisloKV, DatumDanPln = If(a.DatumNadobudnutia <> Nothing, a.DatumNadobudnutia, a.DatumDanPln), a.DphSadzba, a.ColnySadzobnikKod, a.ColnySadzobnikNazov, a.MJKod, a.CisloPovodnejFA, a.RiadokKV Into hsg = Group
            Select Mesiac, Rok, DruhDokladu, CisloDokladu, OrganizaciaICDPH, OrganizaciaNazov, CisloKV, DatumDanPln,
             DphSadzba, ColnySadzobnikKod, ColnySadzobnikNazov, MJKod, Vydaj_mj = hsg.Sum(Function(x) x.Vydaj_mj),
             Zaklad = hsg.Sum(Function(x) x.ZakladPredOdpoctom), Dph = hsg.Sum(Function(x) x.DphPredOdpoctom), CelkomVykaz = hsg.Sum(Function(x) x.CelkomVykaz),
             DphVykaz = hsg.Sum(Function(x) x.DphVykaz), DphVykazKV = hsg.Sum(Function(x) x.DphKV), CisloPovodnejFA, RiadokKV

        ' Each group becomes a new object in uow, and Obdobie joins the month and year with " / "
        ' between them.
        For Each item In q
            Dim obj As tTlacakKontrolnyVykaz = New tTlacakKontrolnyVykaz(uow)
            obj.Obdobie = item.Mesiac & " / " & item.Rok
            obj.DruhDokladu = item.DruhDokladu
            obj.CisloDokladu = item.CisloDokladu
            obj.OrganizaciaICDPH = item.OrganizaciaICDPH
            obj.OrganizaciaNazov = item.OrganizaciaNazov
            obj.CisloKV = item.CisloKV
            obj.DatumDanPln = item.DatumDanPln
            obj.Zaklad = item.Zaklad
            obj.Dph = item.Dph
            obj.DphSadzba = item.DphSadzba
            obj.ColnySadzobnikKod = item.ColnySadzobnikKod
            obj.ColnySadzobnikNazov = item.ColnySadzobnikNazov
            obj.Vydaj_mj = item.Vydaj_mj
            obj.MJKod = item.MJKod
            obj.DphVykaz = item.DphVykaz
            obj.DphVykazKV = item.DphVykazKV
            obj.CisloPovodnejFA = item.CisloPovodnejFA
            obj.CelkomVykaz = item.CelkomVykaz
            obj.RiadokKV = item.RiadokKV
            prehladDokladovCollection.Add(obj)
        Next
    End Sub
#End Region

End Class
