' Converts rows from DBF tables (Odpisy.dbf, Pohyby.dbf and a group table) into XPO objects in a
' UnitOfWorkEcoSun, looking up existing objects first so a repeated import updates rather than
' duplicates. ImportOdpisMajetok turns one Odpisy row into a tOdpisRocnyMajetok for the card held
' in DbfImportHelper.XpObjekt, then calls PridajMesacnyOdpis once per month to create or update up
' to twelve tOdpisMesacnyMajetok records. MesacnyOdpis chooses between a stored amount and a
' converted one. PridajPohybyMajetok and PridajOdpisyMajetok give ImportDbf a helper holding the
' card plus a filter on its EvidCislo. Amounts come in Danovy/Uctovny pairs computed side by side.
Imports ObneDor.Fw.Util
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Dbf.Import
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class FixedAssetVfpImport
    Inherits ImportVfpEcosun



    ''' <summary>
    ''' Creates or updates one yearly record from an Odpisy row and links it to the card in
    ''' ImportHelper.XpObjekt, so ImportHelper must carry a tOdpisovanyMajetok. It then derives the
    ''' running totals and opening balances and builds the monthly records for that year.
    ''' </summary>
    Public Sub ImportOdpisMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
        Dim vfpOdpis As Odpisy
        vfpOdpis = DajVfpDbf(Of Odpisy)(row)
        Dim otherCode As String = vfpOdpis.zaznam
        ' Rows without a zaznam value cannot be matched to an existing record later, so they are
        ' skipped.
        If String.IsNullOrEmpty(otherCode) Then Exit Sub
        If vfpOdpis.d Then Exit Sub
        ' A "V" row whose four raw amounts are all zero carries nothing to import. And here
        ' evaluates every operand, not only until the first False.
        If DirectCast(vfpOdpis.znacka, String) = "V" And _
            vfpOdpis.drokc = 0 And vfpOdpis.dzost = 0 And vfpOdpis.urokc = 0 And vfpOdpis.uzost = 0 Then Exit Sub

        If ImportHelper Is Nothing Then Exit Sub
        ' Lookup by zaznam together with the card's EvidCislo lets a second import of the same row
        ' update the object it created the first time.
        Dim OdpisMajetok As tOdpisRocnyMajetok = DirectCast(uow, Session).FindObject(Of tOdpisRocnyMajetok)(CriteriaOperator.Parse("Zaznam=? and Karta.EvidCislo=?", vfpOdpis.zaznam, vfpOdpis.evci))
        If OdpisMajetok Is Nothing Then
            OdpisMajetok = New tOdpisRocnyMajetok(uow)
            ' Only newly created objects get the owner assigned and Zaznam set; found objects keep
            ' theirs.
            lOrginalOID.PridelVlastnikaZaznamu(OdpisMajetok)
            OdpisMajetok.Zaznam = vfpOdpis.zaznam
        End If
        OdpisMajetok.Karta = DirectCast(ImportHelper.XpObjekt, tOdpisovanyMajetok)
        OdpisMajetok.Polozka = vfpOdpis.pol
        OdpisMajetok.Rok = vfpOdpis.rok


        ' For cards acquired before 2009, each amount takes the *e column when it is non-zero,
        ' otherwise the raw column divided by 30.126 and rounded to 2 places. Example: drokc
        ' 3012.6 with drokce 0 gives 3012.6 / 30.126 = 100.00.
        If DirectCast(OdpisMajetok.Karta, tOdpisovanyMajetok).DatumNadobudnutia.Year < 2009 Then
            If vfpOdpis.drokce <> 0 Then
                OdpisMajetok.OdpisDanovy = vfpOdpis.drokce
            Else
                OdpisMajetok.OdpisDanovy = CDec(Math.Round(Convert.ToDouble(vfpOdpis.drokc) / 30.126, 2, MidpointRounding.AwayFromZero))
            End If

            If vfpOdpis.dzoste <> 0 Then
                OdpisMajetok.ZostatokDanovy = vfpOdpis.dzoste
            Else
                OdpisMajetok.ZostatokDanovy = CDec(Math.Round(Convert.ToDouble(vfpOdpis.dzost) / 30.126, 2, MidpointRounding.AwayFromZero))
            End If

            If vfpOdpis.urokce <> 0 Then
                OdpisMajetok.OdpisUctovny = vfpOdpis.urokce
            Else
                OdpisMajetok.OdpisUctovny = CDec(Math.Round(Convert.ToDouble(vfpOdpis.urokc) / 30.126, 2, MidpointRounding.AwayFromZero))
            End If

            If vfpOdpis.uzoste <> 0 Then
                OdpisMajetok.ZostatokUctovny = vfpOdpis.uzoste
            Else
                OdpisMajetok.ZostatokUctovny = CDec(Math.Round(Convert.ToDouble(vfpOdpis.uzost) / 30.126, 2, MidpointRounding.AwayFromZero))
            End If
        Else
            ' From 2009 on the raw columns are copied unchanged.
            OdpisMajetok.OdpisDanovy = vfpOdpis.drokc
            OdpisMajetok.OdpisUctovny = vfpOdpis.urokc
            OdpisMajetok.ZostatokDanovy = vfpOdpis.dzost
            OdpisMajetok.ZostatokUctovny = vfpOdpis.uzost
        End If

        ' With no PredchadzajuciOdpis, the totals start from this year's amount alone and the
        ' opening balance is amount plus remainder. Example: OdpisDanovy 100 and ZostatokDanovy
        ' 900 give PociatocnyZostatokDanovy 1000. That value survives only when rok is before the
        ' VfpDatumZaradenia year. Otherwise the lines below overwrite it.
        If OdpisMajetok.PredchadzajuciOdpis Is Nothing Then
            OdpisMajetok.OpravkyDanove = OdpisMajetok.OdpisDanovy
            OdpisMajetok.OpravkyUctovne = OdpisMajetok.OdpisUctovny
            OdpisMajetok.PociatocnyZostatokDanovy = OdpisMajetok.OdpisDanovy + OdpisMajetok.ZostatokDanovy
            OdpisMajetok.PociatocnyZostatokUctovny = OdpisMajetok.OdpisUctovny + OdpisMajetok.ZostatokUctovny
            If vfpOdpis.rok < OdpisMajetok.Karta.VfpDatumZaradenia.Year Then
            Else
                ' SingleOrDefault expects at most one movement of either of these two types on the
                ' card. A second match raises an exception instead of returning a value.
                Dim PrvyPohyb As tPohybMajetok = (From o As tPohybMajetok In OdpisMajetok.Karta.Pohyby
                                                  Where o.DruhPohybu.Typ = eTypPohybuMajetok.Nahodilanc_YZ_KV Or o.DruhPohybu.Typ = eTypPohybuMajetok.Nalezcnst_INV_YI
                                                  Select o).SingleOrDefault
                ' Without such a movement, the opening balance is the sum of this year's movements
                ' that have a DruhPohybu, leaving out VfpMesiac 99.
                If PrvyPohyb Is Nothing Then
                    Dim PrvyPohybCiastka As Decimal
                    PrvyPohybCiastka = (From x As tPohybMajetok In OdpisMajetok.Karta.Pohyby
                                     Where x.VfpRok = OdpisMajetok.Rok _
                                     And x.VfpMesiac <> 99 _
                                     And Not (x.DruhPohybu Is Nothing)
                                     Select x.Ciastka).Sum

                    Dim PrvyPohybUctCiastka As Decimal
                    PrvyPohybUctCiastka = (From x As tPohybMajetok In OdpisMajetok.Karta.Pohyby
                                     Where x.VfpRok = OdpisMajetok.Rok _
                                     And x.VfpMesiac <> 99 _
                                     And Not (x.DruhPohybu Is Nothing)
                                     Select x.CiastkaUctovna).Sum
                    OdpisMajetok.PociatocnyZostatokDanovy = PrvyPohybCiastka
                    OdpisMajetok.PociatocnyZostatokUctovny = PrvyPohybUctCiastka
                Else
                    ' With such a movement, the opening balance is the sum of the previous year's
                    ' December movements that have a DruhPohybu.
                    Dim KoniecRoku As Decimal
                    KoniecRoku = (From x As tPohybMajetok In OdpisMajetok.Karta.Pohyby
                                     Where x.VfpRok = OdpisMajetok.Rok - 1 _
                                     And x.VfpMesiac = 12 _
                                     And Not (x.DruhPohybu Is Nothing)
                                     Select x.Ciastka).Sum

                    Dim KoniecRokuUct As Decimal
                    KoniecRokuUct = (From x As tPohybMajetok In OdpisMajetok.Karta.Pohyby
                                     Where x.VfpRok = OdpisMajetok.Rok - 1 _
                                     And x.VfpMesiac = 12 _
                                     And Not (x.DruhPohybu Is Nothing)
                                     Select x.CiastkaUctovna).Sum
                    OdpisMajetok.PociatocnyZostatokDanovy = KoniecRoku
                    OdpisMajetok.PociatocnyZostatokUctovny = KoniecRokuUct
                End If
            End If
        Else
            ' With a predecessor, totals accumulate onto its totals and the opening balance equals
            ' its closing remainder. Example: predecessor OpravkyDanove 300 and this year 100 give
            ' 400.
            OdpisMajetok.OpravkyDanove = OdpisMajetok.OdpisDanovy + OdpisMajetok.PredchadzajuciOdpis.OpravkyDanove
            OdpisMajetok.OpravkyUctovne = OdpisMajetok.OdpisUctovny + OdpisMajetok.PredchadzajuciOdpis.OpravkyUctovne
            OdpisMajetok.PociatocnyZostatokDanovy = OdpisMajetok.PredchadzajuciOdpis.ZostatokDanovy
            OdpisMajetok.PociatocnyZostatokUctovny = OdpisMajetok.PredchadzajuciOdpis.ZostatokUctovny
        End If
        ' The yearly record is locked on the Danovy side, and each monthly record built below is
        ' locked on the Uctovny side.
        OdpisMajetok.ZamknutyDanovy = True
        Dim mOdpisMesacnyMajetok As tOdpisMesacnyMajetok
        For i As Integer = 1 To 12
            ' Only monthly records with no VfpRok and no VfpMesiac, and with the same Rok and
            ' Mesiac, are reused. For any other month PridajMesacnyOdpis creates a new one.
            mOdpisMesacnyMajetok = (From m As tOdpisMesacnyMajetok In OdpisMajetok.Karta.OdpisyMesacne
                                    Where m.VfpRok Is Nothing _
                                    And m.VfpMesiac Is Nothing _
                                    And m.Rok = vfpOdpis.rok _
                                    And m.Mesiac = i
                                    Select m).FirstOrDefault
            ' May return Nothing when the month has no amount, so the result is checked before
            ' use.
            mOdpisMesacnyMajetok = PridajMesacnyOdpis(uow, vfpOdpis, mOdpisMesacnyMajetok, i, ImportHelper, OdpisMajetok)
            If Not mOdpisMesacnyMajetok Is Nothing Then mOdpisMesacnyMajetok.ZamknutyUctovny = True
        Next
    End Sub

    ''' <summary>
    ''' Builds or updates the monthly record for month mmesiac and returns it. It returns Nothing
    ''' when the row is flagged d or the month has no amount. The remainder is chained from the
    ''' yearly opening balance or from PredchadzajuciOdpis. Because it reads PociatocnyZostatok* and
    ''' Karta from mOdpisRocnyMajetok, those must be set before the call.
    ''' </summary>
    Private Function PridajMesacnyOdpis(ByVal muow As UnitOfWorkEcoSun, ByVal vfpodpis As Odpisy, ByVal mOdpisMesacnyMajetok As tOdpisMesacnyMajetok _
                                  , ByVal mmesiac As Integer, ByVal mImportHelper As DbfImportHelper, ByVal mOdpisRocnyMajetok As tOdpisRocnyMajetok) As tOdpisMesacnyMajetok

        If vfpodpis.d Then Exit Function
        ' Despite its name, this holds the acquisition year, which MesacnyOdpis compares with
        ' 2009.
        Dim TypNadobudnutia = DirectCast(mImportHelper.XpObjekt, tOdpisovanyMajetok).DatumNadobudnutia.Year
        Dim xoDoc As Decimal
        Dim xoUoc As Decimal

        ' Each month reads its own pair of doc/uoc columns. An mmesiac outside 1 to 12 leaves both
        ' amounts at zero.
        Select Case mmesiac
            Case 1
                xoDoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.doc1, vfpodpis.doc1e)
                xoUoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.uoc1, vfpodpis.uoc1e)
            Case 2
                xoDoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.doc2, vfpodpis.doc2e)
                xoUoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.uoc2, vfpodpis.uoc2e)
            Case 3
                xoDoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.doc3, vfpodpis.doc3e)
                xoUoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.uoc3, vfpodpis.uoc3e)
            Case 4
                xoDoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.doc4, vfpodpis.doc4e)
                xoUoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.uoc4, vfpodpis.uoc4e)
            Case 5
                xoDoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.doc5, vfpodpis.doc5e)
                xoUoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.uoc5, vfpodpis.uoc5e)
            Case 6
                xoDoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.doc6, vfpodpis.doc6e)
                xoUoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.uoc6, vfpodpis.uoc6e)
            Case 7
                xoDoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.doc7, vfpodpis.doc7e)
                xoUoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.uoc7, vfpodpis.uoc7e)
            Case 8
                xoDoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.doc8, vfpodpis.doc8e)
                xoUoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.uoc8, vfpodpis.uoc8e)
            Case 9
                xoDoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.doc9, vfpodpis.doc9e)
                xoUoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.uoc9, vfpodpis.uoc9e)
            Case 10
                xoDoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.doc10, vfpodpis.doc10e)
                xoUoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.uoc10, vfpodpis.uoc10e)
            Case 11
                xoDoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.doc11, vfpodpis.doc11e)
                xoUoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.uoc11, vfpodpis.uoc11e)
            Case 12
                xoDoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.doc12, vfpodpis.doc12e)
                xoUoc = MesacnyOdpis(TypNadobudnutia, vfpodpis.uoc12, vfpodpis.uoc12e)
        End Select
        ' A month with zero amounts normally yields no record. The exception is December of a year
        ' before the VfpDatumZaradenia year: it takes the yearly OdpisDanovy and OdpisUctovny,
        ' unless all four yearly values are zero.
        If xoDoc = 0 And xoUoc = 0 Then
            If mmesiac = 12 And vfpodpis.rok < mOdpisRocnyMajetok.Karta.VfpDatumZaradenia.Year Then
                If mOdpisRocnyMajetok.ZostatokDanovy = 0 And mOdpisRocnyMajetok.ZostatokUctovny = 0 And mOdpisRocnyMajetok.OdpisDanovy = 0 And mOdpisRocnyMajetok.OdpisUctovny = 0 Then
                    Return Nothing
                Else
                    xoDoc = mOdpisRocnyMajetok.OdpisDanovy
                    xoUoc = mOdpisRocnyMajetok.OdpisUctovny
                End If
            Else
                Return Nothing
            End If
        End If
        ' A new record gets Zaznam, Rok and Mesiac only on creation. Card and amounts are
        ' refreshed every time.
        If mOdpisMesacnyMajetok Is Nothing Then
            mOdpisMesacnyMajetok = New tOdpisMesacnyMajetok(muow)
            lOrginalOID.PridelVlastnikaZaznamu(mOdpisMesacnyMajetok)
            mOdpisMesacnyMajetok.Zaznam = vfpodpis.zaznam
            mOdpisMesacnyMajetok.Rok = vfpodpis.rok
            mOdpisMesacnyMajetok.Mesiac = mmesiac
        End If
        mOdpisMesacnyMajetok.Karta = DirectCast(mImportHelper.XpObjekt, tOdpisovanyMajetok)
        mOdpisMesacnyMajetok.OdpisDanovy = xoDoc
        mOdpisMesacnyMajetok.OdpisUctovny = xoUoc
        ' The first record in a chain gets Polozka 1 and reduces the yearly opening balance.
        ' Example: PociatocnyZostatokDanovy 1200 and OdpisDanovy 100 give ZostatokDanovy 1100.
        If mOdpisMesacnyMajetok.PredchadzajuciOdpis Is Nothing Then
            mOdpisMesacnyMajetok.Polozka = 1
            mOdpisMesacnyMajetok.OpravkyDanove = mOdpisMesacnyMajetok.OdpisDanovy
            mOdpisMesacnyMajetok.OpravkyUctovne = mOdpisMesacnyMajetok.OdpisUctovny
            mOdpisMesacnyMajetok.ZostatokDanovy = mOdpisRocnyMajetok.PociatocnyZostatokDanovy - mOdpisMesacnyMajetok.OdpisDanovy
            mOdpisMesacnyMajetok.ZostatokUctovny = mOdpisRocnyMajetok.PociatocnyZostatokUctovny - mOdpisMesacnyMajetok.OdpisUctovny
        Else
            ' Later records count Polozka on from the predecessor and subtract this month's amount
            ' from its remainder.
            mOdpisMesacnyMajetok.Polozka = mOdpisMesacnyMajetok.PredchadzajuciOdpis.Polozka + 1
            mOdpisMesacnyMajetok.OpravkyDanove = mOdpisMesacnyMajetok.PredchadzajuciOdpis.OpravkyDanove + mOdpisMesacnyMajetok.OdpisDanovy
            mOdpisMesacnyMajetok.OpravkyUctovne = mOdpisMesacnyMajetok.PredchadzajuciOdpis.OpravkyUctovne + mOdpisMesacnyMajetok.OdpisUctovny
            mOdpisMesacnyMajetok.ZostatokDanovy = mOdpisMesacnyMajetok.PredchadzajuciOdpis.ZostatokDanovy - mOdpisMesacnyMajetok.OdpisDanovy
            mOdpisMesacnyMajetok.ZostatokUctovny = mOdpisMesacnyMajetok.PredchadzajuciOdpis.ZostatokUctovny - mOdpisMesacnyMajetok.OdpisUctovny
            Dim zostatok As Decimal
            Dim zostatokPrecenenia As Decimal
            ' VymernaBazaZvysenie_YK_KI movements booked in the same VfpMesiac and VfpRok raise
            ' the remainder. Ciastka goes to the Danovy side and CiastkaUctovna to the Uctovny
            ' side.
            zostatok = (From x As tPohybMajetok In mOdpisMesacnyMajetok.Karta.Pohyby
                           Where x.VfpMesiac = mmesiac _
                           And x.VfpRok = mOdpisMesacnyMajetok.Rok _
                           And Not (x.DruhPohybu Is Nothing) _
                           AndAlso x.DruhPohybu.Typ = eTypPohybuMajetok.VymernaBazaZvysenie_YK_KI
                           Select x.Ciastka).Sum

            zostatokPrecenenia = (From x As tPohybMajetok In mOdpisMesacnyMajetok.Karta.Pohyby
                                  Where x.VfpMesiac = mmesiac _
                                  And x.VfpRok = mOdpisMesacnyMajetok.Rok _
                                  And Not (x.DruhPohybu Is Nothing) _
                                  AndAlso x.DruhPohybu.Typ = eTypPohybuMajetok.VymernaBazaZvysenie_YK_KI
                                  Select x.CiastkaUctovna).Sum

            mOdpisMesacnyMajetok.ZostatokDanovy += zostatok
            mOdpisMesacnyMajetok.ZostatokUctovny += zostatokPrecenenia

            Dim korekciaOpravkyVyradenieDanove As Decimal
            Dim korekciaOpravkyVyradenieUctovne As Decimal

            ' Vyradenie movements of the same month are summed and stored, rounded to 2 places
            ' away from zero, as the correction fields. They do not change the remainder here.
            korekciaOpravkyVyradenieDanove = (From x As tPohybMajetok In mOdpisMesacnyMajetok.Karta.Pohyby
                                              Where x.VfpMesiac = mmesiac _
                                              And x.VfpRok = mOdpisMesacnyMajetok.Rok _
                                              And Not (x.DruhPohybu Is Nothing) _
                                              AndAlso x.DruhPohybu.Typ = eTypPohybuMajetok.Vyradenie
                                              Select x.Ciastka).Sum

            korekciaOpravkyVyradenieUctovne = (From x As tPohybMajetok In mOdpisMesacnyMajetok.Karta.Pohyby
                                               Where x.VfpMesiac = mmesiac _
                                               And x.VfpRok = mOdpisMesacnyMajetok.Rok _
                                               And Not (x.DruhPohybu Is Nothing) _
                                               AndAlso x.DruhPohybu.Typ = eTypPohybuMajetok.Vyradenie
                                               Select x.CiastkaUctovna).Sum
            mOdpisMesacnyMajetok.KorekciaOpravkyVyradenieDanove = Math.Round(korekciaOpravkyVyradenieDanove, 2, MidpointRounding.AwayFromZero)
            mOdpisMesacnyMajetok.KorekciaOpravkyVyradenieUctovne = Math.Round(korekciaOpravkyVyradenieUctovne, 2, MidpointRounding.AwayFromZero)
        End If
        ' Records for years before the current clock year are marked with Zauct, so the result
        ' depends on when the import runs.
        If mOdpisMesacnyMajetok.Rok < Now.Year Then mOdpisMesacnyMajetok.Zauct = True
        Return mOdpisMesacnyMajetok
    End Function


    ''' <summary>
    ''' Returns the monthly amount using the same rule as the yearly amounts. Before 2009 a non-zero
    ''' vfpOdpisE wins; otherwise vfpOdpis / 30.126 is rounded to 2 places. From 2009 on vfpOdpis is
    ''' returned as is. Example: 2009, 250 and 8 give 250.
    ''' </summary>
    Private Function MesacnyOdpis(ByVal rokNadobudnutia As Integer, ByVal vfpOdpis As Decimal, ByVal vfpOdpisE As Decimal) As Decimal
        Dim mOdpis As Decimal = 0
        If rokNadobudnutia < 2009 Then
            If vfpOdpisE <> 0 Then
                mOdpis = vfpOdpisE
            Else
                mOdpis = CDec(Math.Round(Convert.ToDouble(vfpOdpis) / 30.126, 2, MidpointRounding.AwayFromZero))
            End If
        Else
            mOdpis = vfpOdpis
        End If
        Return mOdpis
    End Function


    ''' <summary>
    ''' Imports Pohyby.dbf rows for one card through ImportDbf. The helper's XpObjekt carries the
    ''' card to the per-row code.
    ''' </summary>
    Private Sub PridajPohybyMajetok(ByVal majetok As tOdpisovanyMajetok, ByVal luow As UnitOfWorkEcoSun)
        Dim lImportHelper As New DbfImportHelper()
        Dim filters As String = String.Empty
        ' With a Nothing card the filter stays empty and the helper has no XpObjekt.
        If Not majetok Is Nothing Then
            lImportHelper.XpObjekt = majetok
            Dim tmp As String = String.Empty
            tmp = String.Format(" Evci={0}", majetok.EvidCislo)
            filters = tmp
        End If
        ImportDbf(JuCestaSubor, "Pohyby.dbf", GetType(tPohybMajetok), filters, lImportHelper, luow, False, False)
        ' The helper is disposed once ImportDbf returns, so it must not be kept by the per-row
        ' code.
        lImportHelper.Dispose()
        lImportHelper = Nothing
    End Sub

    ''' <summary>
    ''' Imports Odpisy.dbf rows for one card as tOdpisRocnyMajetok. ImportOdpisMajetok reads the
    ''' card from this helper's XpObjekt.
    ''' </summary>
    Private Sub PridajOdpisyMajetok(ByVal majetok As tOdpisovanyMajetok, ByVal luow As UnitOfWorkEcoSun)
        Dim lImportHelper As New DbfImportHelper()
        Dim filters As String = String.Empty
        If Not majetok Is Nothing Then
            lImportHelper.XpObjekt = majetok
            Dim tmp As String = String.Empty
            tmp = String.Format(" Evci={0}", majetok.EvidCislo)
            ' Rows are requested ordered by pol, so the years of one card are handled in that
            ' order.
            lImportHelper.OrderBy = "order by pol"
            filters = tmp
        End If
        ImportDbf(JuCestaSubor, "Odpisy.dbf", GetType(tOdpisRocnyMajetok), filters, lImportHelper, luow, False, False)
        lImportHelper.Dispose()
        lImportHelper = Nothing
    End Sub
    ''' <summary>
    ''' Upserts one group row keyed by OdpisovaSkupina and DatumPlatnosti, then commits the unit of
    ''' work straight away.
    ''' </summary>
    Private Sub ImportDanovaOdpisSkupinaMajetok(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim vfpDosky As DepreciationGroupRecord = Me.DajVfpDbf(Of DepreciationGroupRecord)(row)
        Dim OdpisovaSkupinaMajetok As tDanovaOdpisSkupinaMajetok
        ' An unset plat_od (the default date value) is treated as the fixed 1900 validity date.
        ' The lookup then accepts any group whose DatumPlatnosti is on or before it.
        If vfpDosky.plat_od = CDate("#1.1.0001 12:00:00 AM#") Then
            OdpisovaSkupinaMajetok = DirectCast(uow, Session).FindObject(Of tDanovaOdpisSkupinaMajetok)(CriteriaOperator.Parse(String.Format("{0} =? and {1} <=?", NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina), NameOf(tDanovaOdpisSkupinaMajetok.DatumPlatnosti)), vfpDosky.odpskup, CDate("01.01.1900")))
        Else
            OdpisovaSkupinaMajetok = DirectCast(uow, Session).FindObject(Of tDanovaOdpisSkupinaMajetok)(CriteriaOperator.Parse(String.Format("{0} =? and {1} =?", NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina), NameOf(tDanovaOdpisSkupinaMajetok.DatumPlatnosti)), vfpDosky.odpskup, vfpDosky.plat_od))
        End If

        If OdpisovaSkupinaMajetok Is Nothing Then
            ' DobaOdpisovania and the validity date are set only when the group is created. The
            ' rate fields below are overwritten on every import.
            OdpisovaSkupinaMajetok = New tDanovaOdpisSkupinaMajetok(uow)
            lOrginalOID.PridelVlastnikaZaznamu(OdpisovaSkupinaMajetok)
            OdpisovaSkupinaMajetok.OdpisovaSkupina = vfpDosky.odpskup
            OdpisovaSkupinaMajetok.DobaOdpisovania = vfpDosky.doba_odp
            OdpisovaSkupinaMajetok.DatumPlatnosti = If(vfpDosky.plat_od = CDate("#1.1.0001 12:00:00 AM#"), CDate("01.01.1900"), vfpDosky.plat_od)
        End If
        OdpisovaSkupinaMajetok.RovnomernePrvyRok = vfpDosky.rs_rok1
        OdpisovaSkupinaMajetok.RovnomerneDalsieRoky = vfpDosky.rs_rokd
        OdpisovaSkupinaMajetok.RovnomerneZvysenaCena = vfpDosky.rs_zvys

        OdpisovaSkupinaMajetok.ZrychlenePrvyRok = vfpDosky.zs_rok1
        OdpisovaSkupinaMajetok.ZrychleneDalsieRoky = vfpDosky.zs_rokd
        OdpisovaSkupinaMajetok.ZrychleneZvysenaCena = vfpDosky.zs_zvys

        ' Committing per row saves each group before the next row is read.
        uow.CommitChanges()
    End Sub
End Class
