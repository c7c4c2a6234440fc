' Imports one asset card's yearly and monthly depreciation records from DBF rows into XPO objects,
' and imports accounting and tax depreciation group settings. ImportOdpisMajetok finds or creates
' the yearly record and fills its amounts. It then derives its opening balances and accumulated
' values, either from the previous record in the chain or from the card's movements, and calls
' PridajMesacnyOdpis for months 1 to 12. PridajMesacnyOdpis uses MesacnyOdpis to choose each
' month's amount. For cards acquired before 2009, every amount follows one rule: a nonzero field
' with the e suffix is taken as is; otherwise the plain field is divided by 30.126 and rounded to
' two places, away from zero. PridajOdpisyMajetok and PridajPohybyMajetok put a card into a new
' helper's XpObjekt and pass Odpisy.dbf or Pohyby.dbf to ImportDbf, filtered by the card's Evci;
' the group imports commit after every row.
Imports System
Imports System.Linq
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.EcoSun.Data.ImportVfp.DbfImportHelper
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class ImportVfpPU

    Inherits ImportVfpEcosun

#Region "Odpisy Majetku"

    ''' <summary>
    ''' Handles one Odpisy row. It returns without touching any object when zaznam is empty, the d
    ''' flag is set, the row is a "V" row with nothing in it, or no helper is passed. Otherwise it
    ''' leaves one yearly record and up to twelve monthly records for the helper's card.
    ''' </summary>
    Public Sub ImportOdpisMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)

        Dim vfpodp As Odpisy = DajVfpDbf(Of Odpisy)(row)
        Dim zaznamOdp As String = vfpodp.zaznam
        If String.IsNullOrEmpty(zaznamOdp) Then Exit Sub
        ' PridajMesacnyOdpis checks the same flag, so a flagged row can never produce monthly
        ' records.
        If vfpodp.d Then Exit Sub
        ' A "V" row whose drokc, dzost, urokc and uzost are all zero carries no amounts, so it is
        ' skipped; a "V" row with any nonzero value of these is imported.
        If vfpodp.znacka = "V" And vfpodp.drokc = 0 And vfpodp.dzost = 0 And vfpodp.urokc = 0 And vfpodp.uzost = 0 Then Exit Sub
        If ImportHelper Is Nothing Then Exit Sub


        ' Looks the record up by Zaznam and the row's evci, so importing the same row again
        ' updates the existing record instead of adding a duplicate.
        Dim odpisRocnyMajetok = DirectCast(uow, Session).FindObject(Of tOdpisRocnyMajetok)(CriteriaOperator.Parse("Zaznam=? and Karta.EvidCislo=?", vfpodp.zaznam, vfpodp.evci))
        If odpisRocnyMajetok Is Nothing Then
            odpisRocnyMajetok = New tOdpisRocnyMajetok(uow)
            ' Each object this file creates is passed to lOrginalOID.PridelVlastnikaZaznamu right
            ' after construction.
            lOrginalOID.PridelVlastnikaZaznamu(odpisRocnyMajetok)
            odpisRocnyMajetok.Zaznam = vfpodp.zaznam
        End If

        ' The card is always taken from the helper, even for a found record; DirectCast throws if
        ' XpObjekt holds another type, and the lines below read Karta's dates.
        odpisRocnyMajetok.Karta = DirectCast(ImportHelper.XpObjekt, tOdpisovanyMajetok)
        odpisRocnyMajetok.Polozka = Convert.ToInt32(vfpodp.pol)
        odpisRocnyMajetok.Rok = Convert.ToInt32(vfpodp.rok)

        ' Worked example for a card acquired before 2009: drokce 0 and drokc 1000 give 1000 /
        ' 30.126 = 33.1939..., stored as 33.19; a nonzero drokce would be stored unchanged.
        If (odpisRocnyMajetok.Karta.DatumNadobudnutia.Year < 2009) Then
            If (vfpodp.drokce) <> 0 Then
                odpisRocnyMajetok.OdpisDanovy = vfpodp.drokce
            Else
                ' The division runs in Double and only the rounded result is converted back to
                ' Decimal.
                odpisRocnyMajetok.OdpisDanovy = CDec(Math.Round(CType(vfpodp.drokc, Double) / 30.126, 2, MidpointRounding.AwayFromZero))
            End If

            If (vfpodp.dzoste) <> 0 Then
                odpisRocnyMajetok.ZostatokDanovy = vfpodp.dzoste
            Else
                odpisRocnyMajetok.ZostatokDanovy = CDec(Math.Round(CType(vfpodp.dzost, Double) / 30.126, 2, MidpointRounding.AwayFromZero))
            End If

            'UCTOVNY
            If (vfpodp.urokce) <> 0 Then
                odpisRocnyMajetok.OdpisUctovny = vfpodp.urokce
            Else
                odpisRocnyMajetok.OdpisUctovny = CDec(Math.Round(CType(vfpodp.urokc, Double) / 30.126, 2, MidpointRounding.AwayFromZero))
            End If

            If (vfpodp.uzoste) <> 0 Then
                odpisRocnyMajetok.ZostatokUctovny = vfpodp.uzoste
            Else
                odpisRocnyMajetok.ZostatokUctovny = CDec(Math.Round(CType(vfpodp.uzost, Double) / 30.126, 2, MidpointRounding.AwayFromZero))
            End If

        Else
            ' Cards acquired in 2009 or later copy the plain fields unchanged, and the e fields
            ' are ignored.
            odpisRocnyMajetok.OdpisDanovy = vfpodp.drokc
            odpisRocnyMajetok.OdpisUctovny = vfpodp.urokc
            odpisRocnyMajetok.ZostatokDanovy = vfpodp.dzost
            odpisRocnyMajetok.ZostatokUctovny = vfpodp.uzost

        End If

        ' Without a previous record, accumulated equals this year's write-off, and the opening
        ' balance is rebuilt as write-off plus closing balance, e.g. 200 + 800 = 1000.
        If odpisRocnyMajetok.PredchadzajuciOdpis Is Nothing Then
            'ak je to prve; resp. prechadza rokom
            odpisRocnyMajetok.OpravkyDanove = odpisRocnyMajetok.OdpisDanovy
            odpisRocnyMajetok.OpravkyUctovne = odpisRocnyMajetok.OdpisUctovny
            odpisRocnyMajetok.PociatocnyZostatokDanovy = odpisRocnyMajetok.OdpisDanovy + odpisRocnyMajetok.ZostatokDanovy
            odpisRocnyMajetok.PociatocnyZostatokUctovny = odpisRocnyMajetok.OdpisUctovny + odpisRocnyMajetok.ZostatokUctovny

            ' For a year before the card's VfpDatumZaradenia year, the rebuilt opening balances
            ' are kept as they are.
            If vfpodp.rok < odpisRocnyMajetok.Karta.VfpDatumZaradenia.Year Then

            Else
                'ak je to zauctovane ako pocatocny stav v pohyboch tak to vyuzijem
                'ak je to prve do noveho roka
                Dim pohybZostatokDanMajetok As tPohybMajetok = (From o In odpisRocnyMajetok.Karta.Pohyby.Cast(Of tPohybMajetok)() Where o.DruhPohybu.Typ = eTypPohybuMajetok.PocZostatokDanovy Or o.DruhPohybu.Typ = eTypPohybuMajetok.PocZostatokDanovySkpMaj Select o).SingleOrDefault

                ' The query above throws when the card has more than one movement of the two
                ' opening-balance types. With none, the opening balances come from the current
                ' period; with one, they come from the previous period.
                If pohybZostatokDanMajetok Is Nothing Then

                    ' These sums replace the values set a few lines above; with no matching
                    ' movement they become 0. ObdobieDanovy and ObdobieUctovne decide which dates
                    ' count.
                    Dim obD = odpisRocnyMajetok.Karta.Pohyby.Cast(Of tPohybMajetok).Where(Function(o) Me.ObdobieDanovy(o.Datum)).Sum(Function(x) x.Ciastka)
                    Dim obU = odpisRocnyMajetok.Karta.Pohyby.Cast(Of tPohybMajetok).Where(Function(o) Me.ObdobieUctovne(o.Datum)).Sum(Function(x) x.CiastkaUctovna)
                    odpisRocnyMajetok.PociatocnyZostatokDanovy = obD
                    odpisRocnyMajetok.PociatocnyZostatokUctovny = obU
                Else
                    ' The tax balance sums Ciastka, while the accounting balance sums
                    ' CiastkaUctovna, each filtered by its own previous-period predicate.
                    Dim obmD = odpisRocnyMajetok.Karta.Pohyby.Cast(Of tPohybMajetok).Where(Function(o) Me.ObdobieMinulyDanovy(o.Datum)).Sum(Function(x) x.Ciastka)
                    Dim obmU = odpisRocnyMajetok.Karta.Pohyby.Cast(Of tPohybMajetok).Where(Function(o) Me.ObdobieMinulyUctovne(o.Datum)).Sum(Function(x) x.CiastkaUctovna)
                    odpisRocnyMajetok.PociatocnyZostatokDanovy = obmD
                    odpisRocnyMajetok.PociatocnyZostatokUctovny = obmU
                End If

            End If


        Else
            ''odpis uz je akumulovany ak niesom v roku zaradenia (ak sa neodpisuje mesacne; inak prepisujem hodnoty dalej)

            odpisRocnyMajetok.OpravkyDanove = odpisRocnyMajetok.OdpisDanovy + odpisRocnyMajetok.PredchadzajuciOdpis.OpravkyDanove
            ' Chained year: accumulated rolls forward, e.g. 300 + previous 500 = 800, and the
            ' opening balance equals the previous record's closing balance.
            odpisRocnyMajetok.OpravkyUctovne = odpisRocnyMajetok.OdpisUctovny + odpisRocnyMajetok.PredchadzajuciOdpis.OpravkyUctovne
            odpisRocnyMajetok.PociatocnyZostatokDanovy = odpisRocnyMajetok.PredchadzajuciOdpis.ZostatokDanovy
            odpisRocnyMajetok.PociatocnyZostatokUctovny = odpisRocnyMajetok.PredchadzajuciOdpis.ZostatokUctovny
        End If

        ' The yearly record is locked for tax, and each monthly record returned below is locked
        ' for accounting.
        odpisRocnyMajetok.ZamknutyDanovy = True

        Dim mesiac As Integer
        For mesiac = 1 To 12
            ' Monthly records are matched on Zaznam, month and year within the card's
            ' OdpisyMesacne; with no match, Nothing is passed on, so PridajMesacnyOdpis creates
            ' one.
            Dim odpisMajetok = (From m As tOdpisMesacnyMajetok In odpisRocnyMajetok.Karta.OdpisyMesacne Where m.Zaznam = vfpodp.zaznam And m.Mesiac = mesiac And m.Rok = vfpodp.rok Select m).FirstOrDefault
            ' The yearly record is passed on so the first monthly record can start from its
            ' opening balances.
            odpisMajetok = PridajMesacnyOdpis(uow, vfpodp, odpisMajetok, mesiac, ImportHelper, odpisRocnyMajetok)
            ' Nothing means the month was skipped and no record exists or was changed for it.
            If Not odpisMajetok Is Nothing Then
                odpisMajetok.ZamknutyUctovny = True
            End If
        Next mesiac

    End Sub
    ''' <summary>
    ''' Fills or creates the monthly record for mmesiac. It returns Nothing, leaving any existing
    ''' record untouched, when the d flag is set or the month has no amounts, apart from the
    ''' December case below.
    ''' </summary>
    Private Function PridajMesacnyOdpis(ByVal muow As UnitOfWorkEcoSun, ByVal vfpodpis As Odpisy, ByVal mOdpisMesacnyMajetok As tOdpisMesacnyMajetok, ByVal mmesiac As Integer _
                                        , mImportHelper As ImportVfp.DbfImportHelper, ByVal mOdpisRocnyMajetok As tOdpisRocnyMajetok) As tOdpisMesacnyMajetok

        If vfpodpis.d Then Return Nothing
        Dim odpis_D, odpis_U As Decimal
        ' The acquisition year decides, through MesacnyOdpis, whether the month's fields are
        ' converted.
        Dim rokNadobudnutia As Integer = DirectCast(mImportHelper.XpObjekt, tOdpisovanyMajetok).DatumNadobudnutia.Year

        ' Each month reads its own doc and uoc field pair; a month outside 1 to 12 leaves both
        ' amounts at 0, so the method returns Nothing below.
        Select Case mmesiac
            Case 1
                odpis_D = MesacnyOdpis(rokNadobudnutia, vfpodpis.doc1, vfpodpis.doc1e)
                odpis_U = MesacnyOdpis(rokNadobudnutia, vfpodpis.uoc1, vfpodpis.uoc1e)

            Case 2
                odpis_D = MesacnyOdpis(rokNadobudnutia, vfpodpis.doc2, vfpodpis.doc2e)
                odpis_U = MesacnyOdpis(rokNadobudnutia, vfpodpis.uoc2, vfpodpis.uoc2e)

            Case 3
                odpis_D = MesacnyOdpis(rokNadobudnutia, vfpodpis.doc3, vfpodpis.doc3e)
                odpis_U = MesacnyOdpis(rokNadobudnutia, vfpodpis.uoc3, vfpodpis.uoc3e)

            Case 4
                odpis_D = MesacnyOdpis(rokNadobudnutia, vfpodpis.doc4, vfpodpis.doc4e)
                odpis_U = MesacnyOdpis(rokNadobudnutia, vfpodpis.uoc4, vfpodpis.uoc4e)

            Case 5
                odpis_D = MesacnyOdpis(rokNadobudnutia, vfpodpis.doc5, vfpodpis.doc5e)
                odpis_U = MesacnyOdpis(rokNadobudnutia, vfpodpis.uoc5, vfpodpis.uoc5e)

            Case 6
                odpis_D = MesacnyOdpis(rokNadobudnutia, vfpodpis.doc6, vfpodpis.doc6e)
                odpis_U = MesacnyOdpis(rokNadobudnutia, vfpodpis.uoc6, vfpodpis.uoc6e)

            Case 7
                odpis_D = MesacnyOdpis(rokNadobudnutia, vfpodpis.doc7, vfpodpis.doc7e)
                odpis_U = MesacnyOdpis(rokNadobudnutia, vfpodpis.uoc7, vfpodpis.uoc7e)

            Case 8
                odpis_D = MesacnyOdpis(rokNadobudnutia, vfpodpis.doc8, vfpodpis.doc8e)
                odpis_U = MesacnyOdpis(rokNadobudnutia, vfpodpis.uoc8, vfpodpis.uoc8e)

            Case 9
                odpis_D = MesacnyOdpis(rokNadobudnutia, vfpodpis.doc9, vfpodpis.doc9e)
                odpis_U = MesacnyOdpis(rokNadobudnutia, vfpodpis.uoc9, vfpodpis.uoc9e)

            Case 10
                odpis_D = MesacnyOdpis(rokNadobudnutia, vfpodpis.doc10, vfpodpis.doc10e)
                odpis_U = MesacnyOdpis(rokNadobudnutia, vfpodpis.uoc10, vfpodpis.uoc10e)

            Case 11
                odpis_D = MesacnyOdpis(rokNadobudnutia, vfpodpis.doc11, vfpodpis.doc11e)
                odpis_U = MesacnyOdpis(rokNadobudnutia, vfpodpis.uoc11, vfpodpis.uoc11e)

            Case 12
                odpis_D = MesacnyOdpis(rokNadobudnutia, vfpodpis.doc12, vfpodpis.doc12e)
                odpis_U = MesacnyOdpis(rokNadobudnutia, vfpodpis.uoc12, vfpodpis.uoc12e)
        End Select

        ' Example: for rok 2005, a card placed in service in 2007, zero December fields and a
        ' yearly OdpisDanovy of 120, December receives 120. If all four yearly amounts are zero,
        ' nothing is added.
        If odpis_D = 0 And odpis_U = 0 Then
            'ak niesu odpisi, skipnem cely mesac
            If mmesiac = 12 And vfpodpis.rok < mOdpisRocnyMajetok.Karta.VfpDatumZaradenia.Year Then
                'ak je odpis uz zostatkovy a je to pre predchadzajuci rok,  tak cely rok hodnoty rocne dam
                If mOdpisRocnyMajetok.ZostatokDanovy = 0 And mOdpisRocnyMajetok.ZostatokUctovny = 0 And mOdpisRocnyMajetok.OdpisDanovy = 0 And mOdpisRocnyMajetok.OdpisUctovny = 0 Then
                    'ak je v rocnom odpise uz vsetko odpisane, tak nepridavam, inak ho dam ako posledny
                    Return Nothing
                Else
                    odpis_D = mOdpisRocnyMajetok.OdpisDanovy
                    odpis_U = mOdpisRocnyMajetok.OdpisUctovny
                End If
            Else
                Return Nothing
            End If
        End If
        ' Zaznam, Rok and Mesiac, the keys used in the caller's lookup, are set only when the
        ' record is created.
        If mOdpisMesacnyMajetok Is Nothing Then
            mOdpisMesacnyMajetok = New tOdpisMesacnyMajetok(muow)
            lOrginalOID.PridelVlastnikaZaznamu(mOdpisMesacnyMajetok)
            mOdpisMesacnyMajetok.Zaznam = vfpodpis.zaznam
            mOdpisMesacnyMajetok.Rok = Convert.ToInt32(vfpodpis.rok)
            mOdpisMesacnyMajetok.Mesiac = mmesiac
        End If

        mOdpisMesacnyMajetok.Karta = DirectCast(mImportHelper.XpObjekt, tOdpisovanyMajetok)
        mOdpisMesacnyMajetok.OdpisDanovy = odpis_D
        mOdpisMesacnyMajetok.OdpisUctovny = odpis_U

        ' The first monthly record gets Polozka 1, and its balance is the yearly opening balance
        ' minus the month's amount, e.g. 1000 - 50 = 950.
        If mOdpisMesacnyMajetok.PredchadzajuciOdpis Is Nothing Then
            mOdpisMesacnyMajetok.Polozka = 1
            mOdpisMesacnyMajetok.OpravkyDanove = mOdpisMesacnyMajetok.OdpisDanovy
            mOdpisMesacnyMajetok.OpravkyUctovne = mOdpisMesacnyMajetok.OdpisUctovny
            mOdpisMesacnyMajetok.ZostatokDanovy = mOdpisRocnyMajetok.PociatocnyZostatokDanovy - mOdpisMesacnyMajetok.OdpisDanovy
            mOdpisMesacnyMajetok.ZostatokUctovny = mOdpisRocnyMajetok.PociatocnyZostatokUctovny - mOdpisMesacnyMajetok.OdpisUctovny
        Else

            ' Chained month: Polozka is one higher than the previous one, and the balance rolls
            ' on, e.g. 950 - 50 = 900.
            mOdpisMesacnyMajetok.Polozka = mOdpisMesacnyMajetok.PredchadzajuciOdpis.Polozka + 1

            mOdpisMesacnyMajetok.OpravkyDanove = mOdpisMesacnyMajetok.PredchadzajuciOdpis.OpravkyDanove + mOdpisMesacnyMajetok.OdpisDanovy
            mOdpisMesacnyMajetok.OpravkyUctovne = mOdpisMesacnyMajetok.PredchadzajuciOdpis.OpravkyUctovne + mOdpisMesacnyMajetok.OdpisUctovny
            mOdpisMesacnyMajetok.ZostatokDanovy = mOdpisMesacnyMajetok.PredchadzajuciOdpis.ZostatokDanovy - mOdpisMesacnyMajetok.OdpisDanovy
            mOdpisMesacnyMajetok.ZostatokUctovny = mOdpisMesacnyMajetok.PredchadzajuciOdpis.ZostatokUctovny - mOdpisMesacnyMajetok.OdpisUctovny

            ' The sums of movements falling in later periods are then added to both balances; with
            ' no such movement the balances stay as computed.
            Dim po = mOdpisMesacnyMajetok.Karta.Pohyby.Cast(Of tPohybMajetok).Where(Function(o) Me.ObdobieNeskorsieDanovy(o.Datum)).Sum(Function(x) x.Ciastka)
            Dim piu = mOdpisMesacnyMajetok.Karta.Pohyby.Cast(Of tPohybMajetok).Where(Function(o) Me.ObdobieNeskorsieUctovne(o.Datum)).Sum(Function(x) x.CiastkaUctovna)

            mOdpisMesacnyMajetok.ZostatokDanovy = mOdpisMesacnyMajetok.ZostatokDanovy + po
            mOdpisMesacnyMajetok.ZostatokUctovny = mOdpisMesacnyMajetok.ZostatokUctovny + piu

            ' Movements in the current and previous period feed the correction fields, which are
            ' rounded to two places away from zero, e.g. 12.345 becomes 12.35.
            Dim ss = mOdpisMesacnyMajetok.Karta.Pohyby.Cast(Of tPohybMajetok).Where(Function(o) ObdobieDanovyAktualnePredch(o.Datum)).Sum(Function(x) x.Ciastka)
            Dim gg = mOdpisMesacnyMajetok.Karta.Pohyby.Cast(Of tPohybMajetok).Where(Function(o) ObdobieUctovnyAktualnePredch(o.Datum)).Sum(Function(x) x.CiastkaUctovna)

            'ZMENA na nove zaokruhlovanie v programe este zo sumy
            mOdpisMesacnyMajetok.KorekciaOpravkyVyradenieDanove = Math.Round(ss, 2, MidpointRounding.AwayFromZero)
            mOdpisMesacnyMajetok.KorekciaOpravkyVyradenieUctovne = Math.Round(gg, 2, MidpointRounding.AwayFromZero)

        End If
        ' Only months of years before the current clock year are flagged Zauct; later years keep
        ' whatever value they already had.
        If mOdpisMesacnyMajetok.Rok < Now.Year Then
            mOdpisMesacnyMajetok.Zauct = True
        End If

        Return mOdpisMesacnyMajetok

    End Function
    ''' <summary>
    ''' Returns the month's amount under the pre-2009 rule. For example, with year 2005, vfpOdpis
    ''' 150.63 and vfpOdpisE 0, the result is 150.63 / 30.126 = 5.00; for 2009 or later, vfpOdpis is
    ''' returned unchanged.
    ''' </summary>
    Private Function MesacnyOdpis(ByVal rokNadobudnutia As Integer, ByVal vfpOdpis As Decimal, ByVal vfpOdpisE As Decimal) As Decimal

        Dim vyslednyOdpis As Decimal

        If rokNadobudnutia < 2009 Then
            If vfpOdpisE <> 0 Then
                vyslednyOdpis = vfpOdpisE
            Else
                vyslednyOdpis = CDec(Math.Round(CType(vfpOdpis, Double) / 30.126, 2, MidpointRounding.AwayFromZero))
            End If
        Else
            vyslednyOdpis = vfpOdpis
        End If

        Return vyslednyOdpis

    End Function
    ''' <summary>
    ''' Imports Pohyby.dbf rows for one card through ImportDbf, filtered by " Evci=" plus the card's
    ''' EvidCislo. With majetok Nothing the filter stays empty and the helper holds no object.
    ''' </summary>
    Private Sub PridajPohybyMajetok(ByVal majetok As tOdpisovanyMajetok, ByVal luow As UnitOfWorkEcoSun)

        Dim helpercc As New ImportVfp.DbfImportHelper
        Dim filter As String = String.Empty

        If majetok IsNot Nothing Then
            helpercc.XpObjekt = majetok
            Dim evciFilter As String = String.Empty
            evciFilter = String.Format(" Evci={0}", majetok.EvidCislo)
            filter = evciFilter
        End If
        ImportDbf(Me.PuCestaSubor, "Pohyby.dbf", GetType(tPohybMajetok), filter, helpercc, luow, False, False)
        ' The helper is disposed right after the single import that uses it.
        helpercc.Dispose()
        helpercc = Nothing
    End Sub
    Private Sub PridajOdpisyMajetok(ByVal majetok As tOdpisovanyMajetok, ByVal luow As UnitOfWorkEcoSun)

        Dim helpercc As New ImportVfp.DbfImportHelper
        Dim filter As String = String.Empty

        If majetok IsNot Nothing Then
            helpercc.XpObjekt = majetok
            Dim evciFilter As String = String.Empty
            evciFilter = String.Format(" Evci={0}", majetok.EvidCislo)
            ' The pol ordering is requested only when a card is given; an unfiltered import has no
            ' ordering set.
            helpercc.OrderBy = "order by pol"
            filter = evciFilter
        End If

        ' Odpisy.dbf rows are imported as tOdpisRocnyMajetok with the same helper and unit of work
        ' pattern as the movement import.
        ImportDbf(Me.PuCestaSubor, "Odpisy.dbf", GetType(tOdpisRocnyMajetok), filter, helpercc, luow, False, False)
        helpercc.Dispose()
        helpercc = Nothing

    End Sub
#End Region
#Region "Zaradenie majetku do odpisovej skupiny"
    ''' <summary>
    ''' Imports one accounting depreciation group row, found by group number and validity date, and
    ''' creates the record when it is missing.
    ''' </summary>
    Private Sub ImportUctovnaOdpisSkupinaMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim vfpodp As AccountingDepreciationGroupRecord = DajVfpDbf(Of AccountingDepreciationGroupRecord)(row)
        Dim oOdpisovaSkupinaMajetok As tUctovnaOdpisSkupinaMajetok


        ' A plat_od equal to 1.1.0001 is searched with DatumPlatnosti <= 1.1.1900, because records
        ' created for such rows store 1.1.1900 as their validity date.
        If vfpodp.plat_od = CDate("#1.1.0001 12:00:00 AM#") Then
            ' Several stored records can satisfy this criterion, and FindObject returns just one
            ' of them.
            oOdpisovaSkupinaMajetok = DirectCast(uow, Session).FindObject(Of tUctovnaOdpisSkupinaMajetok)(CriteriaOperator.Parse(String.Format("{0} =? and {1} <=?", "OdpisovaSkupina", "DatumPlatnosti"), vfpodp.odpskup, CDate("01.01.1900")))
        Else
            oOdpisovaSkupinaMajetok = DirectCast(uow, Session).FindObject(Of tUctovnaOdpisSkupinaMajetok)(CriteriaOperator.Parse(String.Format("{0} =? and  {1} =?", "OdpisovaSkupina", "DatumPlatnosti"), vfpodp.odpskup, vfpodp.plat_od))

        End If
        ' Casting to Object makes this a plain reference test for a missing record.
        If DirectCast(oOdpisovaSkupinaMajetok, Object) Is Nothing Then
            oOdpisovaSkupinaMajetok = New tUctovnaOdpisSkupinaMajetok(uow)
            lOrginalOID.PridelVlastnikaZaznamu(oOdpisovaSkupinaMajetok)
            ' The group number, DobaOdpisovania and DatumPlatnosti are set only on creation, so an
            ' existing record keeps its period even when the row differs.
            oOdpisovaSkupinaMajetok.OdpisovaSkupina = Convert.ToInt32(vfpodp.odpskup)
            oOdpisovaSkupinaMajetok.DobaOdpisovania = Convert.ToInt32(vfpodp.doba_odp)
            oOdpisovaSkupinaMajetok.DatumPlatnosti = If(vfpodp.plat_od = CDate("#1.1.0001 12:00:00 AM#"), CDate("01.01.1900"), vfpodp.plat_od)
        End If

        ' The six rate values are overwritten on every import, for both new and found records.
        oOdpisovaSkupinaMajetok.RovnomernePrvyRok = vfpodp.urs_rok1
        oOdpisovaSkupinaMajetok.RovnomerneDalsieRoky = vfpodp.urs_rokd
        oOdpisovaSkupinaMajetok.RovnomerneZvysenaCena = vfpodp.urs_zvys
        oOdpisovaSkupinaMajetok.ZrychlenePrvyRok = vfpodp.uzs_rok1
        oOdpisovaSkupinaMajetok.ZrychleneDalsieRoky = vfpodp.uzs_rokd
        oOdpisovaSkupinaMajetok.ZrychleneZvysenaCena = vfpodp.uzs_zvys

        ' Each row is committed on its own, so records from earlier rows persist even if a later
        ' row fails.
        uow.CommitChanges()

    End Sub
    ''' <summary>
    ''' Imports one tax depreciation group row with the same lookup, creation and commit rules as
    ''' the accounting import, reading the rs_ and zs_ fields.
    ''' </summary>
    Private Sub ImportDanovaOdpisSkupinaMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim vfpodp As DepreciationGroupRecord = DajVfpDbf(Of DepreciationGroupRecord)(row)
        Dim oOdpisovaSkupinaMajetok As tDanovaOdpisSkupinaMajetok

        If vfpodp.plat_od = CDate("#1.1.0001 12:00:00 AM#") Then
            oOdpisovaSkupinaMajetok = DirectCast(uow, Session).FindObject(Of tDanovaOdpisSkupinaMajetok)(CriteriaOperator.Parse(String.Format("{0} =? and {1} <=?", "OdpisovaSkupina", "DatumPlatnosti"), vfpodp.odpskup, CDate("01.01.1900")))

        Else
            oOdpisovaSkupinaMajetok = DirectCast(uow, Session).FindObject(Of tDanovaOdpisSkupinaMajetok)(CriteriaOperator.Parse(String.Format("{0} =? and {1} =?", "OdpisovaSkupina", "DatumPlatnosti"), vfpodp.odpskup, vfpodp.plat_od))

        End If


        ' Missing groups are created with the 1.1.1900 substitute for a plat_od of 1.1.0001,
        ' matching the lookup above.
        If DirectCast(oOdpisovaSkupinaMajetok, Object) Is Nothing Then
            oOdpisovaSkupinaMajetok = New tDanovaOdpisSkupinaMajetok(uow)
            lOrginalOID.PridelVlastnikaZaznamu(oOdpisovaSkupinaMajetok)
            oOdpisovaSkupinaMajetok.OdpisovaSkupina = Convert.ToInt32(vfpodp.odpskup)
            oOdpisovaSkupinaMajetok.DobaOdpisovania = Convert.ToInt32(vfpodp.doba_odp)
            oOdpisovaSkupinaMajetok.DatumPlatnosti = If(vfpodp.plat_od = CDate("#1.1.0001 12:00:00 AM#"), CDate("01.01.1900"), vfpodp.plat_od)
        End If

        oOdpisovaSkupinaMajetok.RovnomernePrvyRok = vfpodp.rs_rok1
        oOdpisovaSkupinaMajetok.RovnomerneDalsieRoky = vfpodp.rs_rokd
        oOdpisovaSkupinaMajetok.RovnomerneZvysenaCena = vfpodp.rs_zvys
        oOdpisovaSkupinaMajetok.ZrychlenePrvyRok = vfpodp.zs_rok1
        oOdpisovaSkupinaMajetok.ZrychleneDalsieRoky = vfpodp.zs_rokd
        oOdpisovaSkupinaMajetok.ZrychleneZvysenaCena = vfpodp.zs_zvys

        ' The commit runs after every row, exactly as in the accounting import.
        uow.CommitChanges()

    End Sub

#End Region

End Class
