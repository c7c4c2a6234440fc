' Adds items, links and child rows to documents built from imported source records, all inside the
' caller's UnitOfWorkEcoSun. For type "13" records, a pair of credit-note lines is created for
' each VAT rate that has amounts. For a rate where the document's computed base differs from the
' source total, a generated line is added. Documents are also linked to their orders and given
' category objects by name. The remaining methods load child rows from fixed DBF files through
' ImportDbf, with a DbfImportHelper carrying the parent document. PridajPolozkyTypuAZfakt is the
' only method here that commits the unit of work.
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun
#Region "Txt 13 - Dobropis"
    ''' <summary>
    ''' Does nothing unless the record's typ is "13". For each rate (standard, reduced, zero) with a
    ''' non-zero amount, it calls PolozkyTypu13 twice. The first call makes a line with Vydaj -1 and
    ''' character Dobropis, and the second makes a line with Vydaj 1 and character 0. Both lines get
    ''' the same prices.
    ''' </summary>
    Private Sub PridajPolozkyTypu13(ByVal uow As UnitOfWorkEcoSun, ByVal lVfpDoklad As VfpDoklad, ByVal DokladNet As tDokladFS)
        If (lVfpDoklad.typ = "13") Then
            ' Convert.ToInt64 throws if cisdok cannot be converted to a number, so a bad document
            ' number stops the whole routine here.
            DokladNet.CisloFa = Convert.ToInt64(lVfpDoklad.cisdok)
            ' The cast throws InvalidCastException if a type "13" record is not a
            ' VfpDokladExterny.
            Dim lDokladExtern = CType(lVfpDoklad, VfpDokladExterny)

            ' Or does not short-circuit, but both sides are plain comparisons, so the result is
            ' the same as OrElse. The zero-rate block below tests only the base amount, because
            ' that rate has no VAT field.
            If (lDokladExtern.dobr_dphv <> 0 Or lDokladExtern.dobr_zaklv <> 0) Then
                Dim lPolFSv As SalesItem = Nothing
                PolozkyTypu13(uow, DokladNet, lDokladExtern, lPolFSv, "Vrátený tovar v základnej sadzbe", -1, 1, eCharakterPolozky.Dobropis)
                Dim lPolFSRozpVsetkoV As SalesItem = Nothing
                PolozkyTypu13(uow, DokladNet, lDokladExtern, lPolFSRozpVsetkoV, "Vrátený tovar v základnej sadzbe", 1, 1, 0)
            End If

            If (lDokladExtern.dobr_dphm <> 0 Or lDokladExtern.dobr_zaklm <> 0) Then
                Dim lPolFSm As SalesItem = Nothing
                PolozkyTypu13(uow, DokladNet, lDokladExtern, lPolFSm, "Vrátený tovar v zníženej sadzbe", -1, 2, eCharakterPolozky.Dobropis)
                Dim lPolFSRozpVsetkoM As SalesItem = Nothing
                PolozkyTypu13(uow, DokladNet, lDokladExtern, lPolFSRozpVsetkoM, "Vrátený tovar v zníženej sadzbe", 1, 2, 0)
            End If

            If (lDokladExtern.dobr_zakl0 <> 0) Then
                Dim lPolFS0 As SalesItem = Nothing
                PolozkyTypu13(uow, DokladNet, lDokladExtern, lPolFS0, "Vrátený tovar v nulovej sadzbe", -1, 3, eCharakterPolozky.Dobropis)
                Dim lPolFSRozpVsetko0 As SalesItem = Nothing
                PolozkyTypu13(uow, DokladNet, lDokladExtern, lPolFSRozpVsetko0, "Vrátený tovar v nulovej sadzbe", 1, 3, 0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' akepolozky picks the rate: 1 is standard, 2 is reduced and 3 is zero. lPolFSv is ByRef, so
    ''' the caller's variable ends up holding either the existing match or the new line.
    ''' </summary>
    Private Sub PolozkyTypu13(ByVal uow As UnitOfWorkEcoSun, ByRef DokladNet As tDokladFS, ByVal lVfpDokladExt As VfpDokladExterny, ByRef lPolFSv As SalesItem, ByVal Nazovv As String, ByVal Vydajj As Integer, ByVal akepolozky As Integer, ByRef enumCharakterPolozky13 As eCharakterPolozky)
        'DODOBROP nech sa neucuje ak je zaskladnena - modul koreck a doplnky nemoze zapisovat to k skladu cize chce uz naimportovane polozky a nie znovu vytvaranie prida len v uctovnom - takze budeme to tak riesit:
        Select Case akepolozky
            ' The lookup matches any SalesItem in the unit of work whose CenaBezDph equals the
            ' unnegated source base and whose Vydaj is -1 (or 1 for the zero rate). It is not
            ' restricted to this document.
            Case 1
                lPolFSv = uow.FindObject(Of SalesItem)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(DocumentItem.CenaBezDph), NameOf(DocumentItem.Vydaj)), lVfpDokladExt.dobr_zaklv, -1))
            Case 2
                lPolFSv = uow.FindObject(Of SalesItem)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(DocumentItem.CenaBezDph), NameOf(DocumentItem.Vydaj)), lVfpDokladExt.dobr_zaklm, -1))
            Case 3
                lPolFSv = uow.FindObject(Of SalesItem)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(DocumentItem.CenaBezDph), NameOf(DocumentItem.Vydaj)), lVfpDokladExt.dobr_zakl0, 1))
        End Select
        ' If a match is found, the method returns without creating or changing anything, so
        ' re-running the import does not add a second line for the same amount.
        If lPolFSv IsNot Nothing Then
            'nechcem updatovat:
            Exit Sub
        End If
        lPolFSv = New SalesItem(uow)
        lPolFSv.DokladFS = DokladNet
        lPolFSv.Zaz_hpr = lVfpDokladExt.zaz_hpr
        lPolFSv.Cislo = "."
        lPolFSv.Nazov = Nazovv
        lPolFSv.CharakterPolozky = enumCharakterPolozky13
        lPolFSv.Vydaj = Vydajj
        lPolFSv.Vydaj_mj = Vydajj
        lPolFSv.Prijem = 0
        lPolFSv.Prijem_mj = 0
        ' Source amounts are negated. For example, dobr_zaklv = -50 and dobr_dphv = -10 give
        ' CenaBezDph 50, Cena_mj 50 and CenaDph 60. For the zero rate, CenaDph equals the base.
        Select Case akepolozky
            Case 1
                lPolFSv.CenaBezDph = lVfpDokladExt.dobr_zaklv * -1
                lPolFSv.Cena_mj = lVfpDokladExt.dobr_zaklv * -1
                lPolFSv.CenaDph = (lVfpDokladExt.dobr_zaklv + lVfpDokladExt.dobr_dphv) * -1
            Case 2
                lPolFSv.CenaBezDph = lVfpDokladExt.dobr_zaklm * -1
                lPolFSv.Cena_mj = lVfpDokladExt.dobr_zaklm * -1
                lPolFSv.CenaDph = (lVfpDokladExt.dobr_zaklm + lVfpDokladExt.dobr_dphm) * -1
            Case 3
                lPolFSv.CenaBezDph = lVfpDokladExt.dobr_zakl0 * -1
                lPolFSv.Cena_mj = lVfpDokladExt.dobr_zakl0 * -1
                lPolFSv.CenaDph = lVfpDokladExt.dobr_zakl0 * -1
        End Select
        ' The null-conditional chain leaves DphPlnenie as Nothing when the document has no Typ or
        ' the type has no DphPlnenieZakladZnizen.
        lPolFSv.DphPlnenie = DokladNet.Typ?.DphPlnenieZakladZnizen?.PlnenieDph
        Dim lDphSadzba As VatRate = Nothing
        Dim lSklad As tSklad = Nothing
        ' Scans the document's existing items to borrow a warehouse and a VAT rate of the
        ' requested type. The warehouse is overwritten by each item that has one, and the rate is
        ' overwritten by each matching item. The loop stops at the first point where both are set.
        If Not DokladNet.Polozky.Count = 0 Then
            For Each lPolFS As DocumentItem In DokladNet.Polozky
                If lPolFS.SkladKarta IsNot Nothing Then
                    If lPolFS.SkladKarta.Sklad IsNot Nothing Then
                        lSklad = lPolFS.SkladKarta.Sklad
                    End If
                End If
                If lPolFS.DphSadzba IsNot Nothing Then
                    Select Case akepolozky
                        Case 1
                            If lPolFS.DphSadzba.TypDph = VatType.Základná Then
                                lDphSadzba = lPolFS.DphSadzba
                            End If
                        Case 2
                            If lPolFS.DphSadzba.TypDph = VatType.Znížená Then
                                lDphSadzba = lPolFS.DphSadzba
                            End If
                        Case 3
                            If lPolFS.DphSadzba.TypDph = VatType.Nulová Then
                                lDphSadzba = lPolFS.DphSadzba
                            End If
                    End Select


                End If
                If lSklad IsNot Nothing AndAlso lDphSadzba IsNot Nothing Then
                    Exit For
                End If

            Next
        End If
        ' Falls back to the warehouse whose Cislo is "00" when no existing item supplied one.
        If lSklad Is Nothing Then
            lSklad = DajObjekt(Of tSklad)(uow, CriteriaOperator.Parse("Cislo=?", "00"), False, "", Nothing)
        End If

        ' Falls back to the rate whose Percento equals the application's standard or reduced rate,
        ' or 0 for the zero rate, when no existing item had a rate of that type.
        If lDphSadzba Is Nothing Then
            Select Case akepolozky
                Case 1
                    lDphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse("Percento=?", uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH), False, "", Nothing)
                Case 2
                    lDphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse("Percento=?", uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH), False, "", Nothing)
                Case 3
                    lDphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse("Percento=?", 0), False, "", Nothing)
            End Select
        End If
        lPolFSv.DphSadzba = lDphSadzba

        ' Assigns the "dot" card for the chosen warehouse, which matches the Cislo "." given to
        ' these lines.
        Dim lKarta = tKarta.PriradKartuBodkovuNaSklad(uow, lSklad)
        lPolFSv.SkladKarta = lKarta

        lPolFSv.Cislo = "."
        lPolFSv.Nazov = Nazovv
        ' The tax-point date is set from the source record's datum on every line added, so it ends
        ' with the same value each time.
        DokladNet.DatumDanPln = lVfpDokladExt.datum
        DokladNet.Polozky.Add(lPolFSv)
    End Sub

    ''' <summary>
    ''' Compares each rate's computed base with the source sum (VfpSumaBezV, VfpSumaBezM,
    ''' VfpSumaBez0) and adds a generated line only where they differ. When all three match, nothing
    ''' is added, but the commit still runs.
    ''' </summary>
    Private Sub PridajPolozkyTypuAZfakt(ByVal uow As UnitOfWorkEcoSun, ByVal lVfpDoklad As VfpDoklad, ByVal DokladNet As tDokladFS)
        Dim lDokladExtern = CType(lVfpDoklad, VfpDokladExterny)

        If (DokladNet.ZakladZakladna <> DokladNet.VfpSumaBezV) Then
            Dim lPolFSv As SalesItem = Nothing
            PolozkyTypuAZfakt(uow, DokladNet, lPolFSv, "Generovaná položka v základnej sadzbe", 1, eCharakterPolozky.Faktura)
        End If

        If (DokladNet.ZakladZnizena <> DokladNet.VfpSumaBezM) Then
            Dim lPolFSm As SalesItem = Nothing
            PolozkyTypuAZfakt(uow, DokladNet, lPolFSm, "Generovaná položka v zníženej sadzbe", 2, eCharakterPolozky.Faktura)
        End If

        If (DokladNet.ZakladNulova <> DokladNet.VfpSumaBez0) Then
            Dim lPolFS0 As SalesItem = Nothing
            PolozkyTypuAZfakt(uow, DokladNet, lPolFS0, "Generovaná položka v nulovej sadzbe", 3, eCharakterPolozky.Faktura)
        End If

        ' Commits every pending change in the unit of work, not only the lines added here.
        uow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Loads the computed base, the VAT, the source base and the source gross figure for the chosen
    ''' rate. For the zero rate, the VAT and the gross figure are forced to 0. The rate object is
    ''' always looked up by percentage, never borrowed from existing items.
    ''' </summary>
    Private Sub PolozkyTypuAZfakt(ByVal uow As UnitOfWorkEcoSun, ByRef DokladNet As tDokladFS, ByRef lPolFSv As SalesItem, ByVal Nazovv As String, ByVal akepolozky As Integer, ByRef enumCharakterPolozky13 As eCharakterPolozky)
        Dim zaklad As Decimal = 0

        Dim dph As Decimal = 0
        Dim sumaBez As Decimal = 0
        Dim sumaSucet As Decimal = 0
        Dim lDphSadzba As VatRate = Nothing

        Select Case akepolozky

            Case 1
                zaklad = DokladNet.ZakladZakladna
                dph = DokladNet.DphZakladna
                sumaBez = DokladNet.VfpSumaBezV
                sumaSucet = DokladNet.VfpScDphV
                lDphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse("Percento=?", uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH), False, "", Nothing)
            Case 2
                zaklad = DokladNet.ZakladZnizena
                dph = DokladNet.DphZnizena
                sumaBez = DokladNet.VfpSumaBezM
                sumaSucet = DokladNet.VfpScDphM
                lDphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse("Percento=?", uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH), False, "", Nothing)
            Case 3
                zaklad = DokladNet.ZakladNulova
                dph = 0
                sumaBez = DokladNet.VfpSumaBez0
                sumaSucet = 0
                lDphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse("Percento=?", 0), False, "", Nothing)
        End Select



        Dim cenabezdph As Decimal = 0
        Dim cenadph As Decimal = 0
        Dim jednopolozkovo As Decimal = 0

        ' The amount is the gap between the computed base and the source base. The sign is carried
        ' in Prijem as 1 or -1, never in the price. The first branch also catches the case where
        ' both are zero.
        If zaklad <= 0 And sumaBez <= 0 Then
            cenabezdph = Math.Abs(zaklad - sumaBez)
            cenadph = Math.Abs(dph - sumaSucet)
            ' When both values have the same sign, the gap is their absolute difference. For
            ' example, base 100 and source 120 give price 20 with Prijem 1, while base 100 and
            ' source 80 give price 20 with Prijem -1.
            jednopolozkovo = If(sumaBez <= zaklad, -1, 1)
        ElseIf zaklad >= 0 And sumaBez >= 0 Then
            cenabezdph = Math.Abs(zaklad - sumaBez)
            cenadph = Math.Abs(dph - sumaSucet)
            jednopolozkovo = If(sumaBez <= zaklad, -1, 1)
        ElseIf zaklad <= 0 And sumaBez >= 0 Then
            ' When the signs differ, the magnitudes are added. For example, base -30 and source 50
            ' give price 80 with Prijem 1. The mirrored case, base 30 and source -50, gives price
            ' 80 with Prijem -1.
            cenabezdph = Math.Abs(zaklad) + Math.Abs(sumaBez)
            cenadph = Math.Abs(dph) + Math.Abs(sumaSucet)
            jednopolozkovo = 1
        ElseIf zaklad >= 0 And sumaBez <= 0 Then
            cenabezdph = Math.Abs(zaklad) + Math.Abs(sumaBez)
            cenadph = Math.Abs(dph) + Math.Abs(sumaSucet)
            jednopolozkovo = -1
        End If

        'DODOBROP nech sa neucuje ak je zaskladnena - modul koreck a doplnky nemoze zapisovat to k skladu cize chce uz naimportovane polozky a nie znovu vytvaranie prida len v uctovnom - takze budeme to tak riesit:
        lPolFSv = uow.FindObject(Of SalesItem)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(SalesItem.Cislo), NameOf(DocumentItem.CenaBezDph), NameOf(SalesItem.Prijem)), ".", cenabezdph, jednopolozkovo))
        If lPolFSv IsNot Nothing Then
            'nechcem updatovat:
            Exit Sub
        End If


        ' Unlike the credit-note lines, this line uses Prijem and leaves Vydaj at 0. CenaDph is
        ' the gross price, built as the base gap plus the VAT gap.
        lPolFSv = New SalesItem(uow)
        lPolFSv.DokladFS = DokladNet
        lPolFSv.Zaz_hpr = DokladNet.Zaz_hpr
        lPolFSv.Cislo = "."
        lPolFSv.Nazov = Nazovv
        lPolFSv.CharakterPolozky = enumCharakterPolozky13
        lPolFSv.Prijem = jednopolozkovo
        lPolFSv.Prijem_mj = jednopolozkovo
        lPolFSv.CenaBezDph = cenabezdph
        lPolFSv.CenaDph = cenabezdph + cenadph
        lPolFSv.Vydaj = 0
        lPolFSv.Vydaj_mj = 0
        lPolFSv.DphPlnenie = DokladNet.Typ?.DphPlnenieZakladZnizen?.PlnenieDph
        lPolFSv.DphSadzba = lDphSadzba
        ' The warehouse here always comes from the "00" lookup, because lSklad starts as Nothing.
        Dim lSklad As tSklad = Nothing
        If lSklad Is Nothing Then
            lSklad = DajObjekt(Of tSklad)(uow, CriteriaOperator.Parse("Cislo=?", "00"), False, "", Nothing)
        End If
        Dim lKarta = tKarta.PriradKartuBodkovuNaSklad(uow, lSklad)
        lPolFSv.SkladKarta = lKarta

        lPolFSv.Cislo = "."
        lPolFSv.Nazov = Nazovv
        DokladNet.Polozky.Add(lPolFSv)
    End Sub


#End Region
    ''' <summary>
    ''' Links each item that has a Zaz_hov to the matching order document and its order line. It
    ''' also adds at most one tDokladOPF2FS link per order.
    ''' </summary>
    Private Sub PridelObjednavkyKDokladu(ByVal dokladNet As tDokladFS, ByVal uow As UnitOfWorkEcoSun)
        If TypeOf dokladNet Is tDokladPEVE Then
            If CType(dokladNet, tDokladPEVE).TypZbernehoDokladu = eTypZbernyDoklad.PokladnicnyDoklad Then
                'Nemôže byť naviazané, nie su v POCPD obdoby :( riešené na skripte: Select * from dpeve, objdp where DPEVE.ZAZ_SUB = OBJDP.ObjdPA 
                Exit Sub
            End If
        End If

        ' The filter and sort are set on the Polozky collection itself. After this point, the loop
        ' sees only items with a Zaz_hov, in ascending Zaz_hov order.
        With dokladNet.Polozky
            .Filter = CriteriaOperator.Parse(String.Format("Not isnull({0})", NameOf(SalesItem.Zaz_hov)))
            Dim lSortu As New SortingCollection()
            lSortu.Add(New SortProperty(String.Format("{0}", NameOf(SalesItem.Zaz_hov)), DevExpress.Xpo.DB.SortingDirection.Ascending))
            .Sorting.Add(lSortu)
            Dim lDokladOpf As tDokladOPF = Nothing
            Dim lPolOPF As tPolOPF = Nothing
            For Each lPolFS As SalesItem In dokladNet.Polozky
                ' Because the items are sorted, consecutive items with the same Zaz_hov reuse the
                ' order found for the previous item instead of searching again.
                If lDokladOpf IsNot Nothing AndAlso lDokladOpf.Zaz_hov = lPolFS.Zaz_hov Then
                    'OK
                Else
                    lDokladOpf = DajObjekt(Of tDokladOPF)(uow, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(SalesItem.Zaz_hov)), lPolFS.Zaz_hov), False, "", Nothing)
                End If
                If lDokladOpf IsNot Nothing Then
                    ' A link row is created only if the document's Objednavky does not already
                    ' hold one for this order, so repeated items for one order give a single link.
                    If dokladNet.Objednavky.NajdiObjekt(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDokladOPF2FS.Objednavka)), lDokladOpf)) Is Nothing Then
                        Dim lFs2Obj As New tDokladOPF2FS(uow)
                        lFs2Obj.DokladFS = dokladNet
                        lFs2Obj.Objednavka = lDokladOpf
                        dokladNet.Objednavky.Add(lFs2Obj)
                    End If

                    ' The order line is matched by the order's Oid and a Zaznam equal to the
                    ' item's Zaznam1. If no line matches, the item keeps its order link but gets
                    ' no line reference.
                    lPolOPF = uow.FindObject(Of tPolOPF)(CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ? ", NameOf(tPolOPF.DokladOPF), NameOf(DocumentItem.Zaznam)), lDokladOpf.Oid, lPolFS.Zaznam1))
                    If lPolOPF IsNot Nothing Then
                        ' When the order has no ZdrojRok, the line's opening delivered quantities
                        ' are reset to zero before it is tied to this item.
                        If lPolOPF.DokladOPF.ZdrojRok.IsEmpty Then
                            lPolOPF.DodanePocStav = 0
                            lPolOPF.DodanePocStav_mj = 0
                        End If
                        lPolFS.PolozkaOPF = lPolOPF.Oid
                        lPolFS.DokladOPF = lDokladOpf
                    End If
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Maps the six source name slots, pol1n to pol6n, onto Kategoria1 to Kategoria6. Each category
    ''' is looked up or created under the shop document's Tpoh.
    ''' </summary>
    Private Function dajKategorieDokladov(ByVal dokladNet As tDoklad, ByVal lVfpDoklad As KategorideDokladov, ByVal uow As UnitOfWorkEcoSun) As Boolean
        Dim result As Boolean = False
        ' Categories with an empty name in the source are skipped. dokladNet must be a
        ' tDokladFenrevelShop, or the casts throw once a name is present.
        If (Not lVfpDoklad.pol1n.IsEmpty) Then
            dokladNet.Kategoria1 = GetLtKategoriaDokladu(CType(dokladNet, tDokladFenrevelShop).Tpoh, eKategoriaDokladu.Kat1, lVfpDoklad.pol1n, uow)
        End If
        If (Not lVfpDoklad.pol2n.IsEmpty) Then
            dokladNet.Kategoria2 = GetLtKategoriaDokladu(CType(dokladNet, tDokladFenrevelShop).Tpoh, eKategoriaDokladu.Kat2, lVfpDoklad.pol2n, uow)
        End If
        If (Not lVfpDoklad.pol3n.IsEmpty) Then
            dokladNet.Kategoria3 = GetLtKategoriaDokladu(CType(dokladNet, tDokladFenrevelShop).Tpoh, eKategoriaDokladu.Kat3, lVfpDoklad.pol3n, uow)
        End If
        If (Not lVfpDoklad.pol4n.IsEmpty) Then
            dokladNet.Kategoria4 = GetLtKategoriaDokladu(CType(dokladNet, tDokladFenrevelShop).Tpoh, eKategoriaDokladu.Kat4, lVfpDoklad.pol4n, uow)
        End If
        If (Not lVfpDoklad.pol5n.IsEmpty) Then
            dokladNet.Kategoria5 = GetLtKategoriaDokladu(CType(dokladNet, tDokladFenrevelShop).Tpoh, eKategoriaDokladu.Kat5, lVfpDoklad.pol5n, uow)
        End If
        If (Not lVfpDoklad.pol6n.IsEmpty) Then
            dokladNet.Kategoria6 = GetLtKategoriaDokladu(CType(dokladNet, tDokladFenrevelShop).Tpoh, eKategoriaDokladu.Kat6, lVfpDoklad.pol6n, uow)
        End If

        Return result
    End Function

    ''' <summary>
    ''' Looks up a category by the combination of category slot, movement type and name. If none
    ''' exists, it creates one, assigns it an owner and fills in those three values. The lookup does
    ''' not ignore letter case or spacing, so names that differ in either produce separate objects.
    ''' </summary>
    Private Function GetLtKategoriaDokladu(ByVal lTypPohybu As MovementType, ByVal Kategoria As eKategoriaDokladu, ByVal polxN As String, ByVal uow As UnitOfWorkEcoSun) As tKategoriaDokladu
        Dim Result As tKategoriaDokladu = DajObjekt(Of tKategoriaDokladu)(uow, CriteriaOperator.Parse(String.Format(" {0}= ?  And {1} =? And {2} =? ", NameOf(tKategoriaDokladu.Kategoria), NameOf(tKategoriaDokladu.TypPohybu), NameOf(tKategoriaDokladu.Nazov)), Kategoria, lTypPohybu, polxN), False, "", Nothing)
        If (Result Is Nothing) Then
            Result = New tKategoriaDokladu(uow)
            lOrginalOID.PridelVlastnikaZaznamu(Result)
            Result.Nazov = polxN
            Result.TypPohybu = lTypPohybu
            Result.Kategoria = Kategoria
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Imports production-order lines from pol_vp.dbf as tVyrobnyPrikazPol rows. The rows are
    ''' limited to the order's Zaz_hpr, and the helper carries the order so each row can be attached
    ''' to it.
    ''' </summary>
    Private Sub PridajPolozkyVP(ByVal newdoklad As ProductionOrder, ByVal luow As UnitOfWorkEcoSun)
        Dim lImportHelper As New DbfImportHelper
        Dim lFilter As String = String.Empty
        ' With no order, the filter stays an empty string and the helper has no parent object.
        If newdoklad IsNot Nothing Then
            lImportHelper.XpObjekt = newdoklad
            Dim localFilter As String = String.Empty
            localFilter = String.Format(" {0}={1}", NameOf(tVyrobnyPrikazPol.Zaz_hpr), DajVyrazPreHladanie(newdoklad.Zaz_hpr))
            lFilter = localFilter
        End If
        ImportDbf(FenrevelCestaSuborRoot, "pol_vp.dbf", GetType(tVyrobnyPrikazPol), lFilter, lImportHelper, luow, False, False)
        ' The helper is disposed after each import, so every call works with a fresh one.
        lImportHelper.Dispose()
        lImportHelper = Nothing
    End Sub
    ''' <summary>
    ''' Imports payments for an order document into tSaldo. OD_PFV reads VE_uhra.dbf and OV_PFD
    ''' reads PE_uhra.dbf. Any other movement type imports nothing.
    ''' </summary>
    Private Sub PridajUhradyKDokladuOBJ(ByVal newdoklad As tDokladOPF, ByVal letpoh As MovementType, ByVal luow As UnitOfWorkEcoSun)
        Dim lImportHelper As New DbfImportHelper
        Dim lFilter As String = String.Empty
        If newdoklad IsNot Nothing Then
            lImportHelper.DokladOBJ = newdoklad
            lImportHelper.Tpoh = letpoh
            Dim localFilter As String = String.Empty
            localFilter = newdoklad.Zaz_hov
            ' The empty(zaz_hpr) term keeps only payment rows that carry no Zaz_hpr, limiting them
            ' to rows tied to the order by Zaz_hov alone.
            localFilter = String.Format(" {0}={1} And empty(zaz_hpr)", NameOf(tDokladOPF.Zaz_hov), DajVyrazPreHladanie(newdoklad.Zaz_hov))
            lFilter = localFilter
        End If
        If letpoh = MovementType.OD_PFV Then
            ImportDbf(FenrevelCestaSuborRoot, "VE_uhra.dbf", GetType(tSaldo), lFilter, lImportHelper, luow, False, True)
        ElseIf letpoh = MovementType.OV_PFD Then
            ImportDbf(FenrevelCestaSuborRoot, "PE_uhra.dbf", GetType(tSaldo), lFilter, lImportHelper, luow, False, True)
        End If

        lImportHelper.Dispose()
        lImportHelper = Nothing
    End Sub
    ''' <summary>
    ''' Imports payments for an invoice document or a balance record into tSaldo. VE reads
    ''' VE_uhra.dbf and PE reads PE_uhra.dbf. Any other movement type imports nothing.
    ''' </summary>
    Private Sub PridajUhradyKDokladu(ByVal newdoklad As tDokladFS, ByVal newsaldo As tSaldo, ByVal letpoh As MovementType, ByVal luow As UnitOfWorkEcoSun)
        Dim lImportHelper As New DbfImportHelper
        Dim lFilter As String = String.Empty
        If newdoklad IsNot Nothing Or newsaldo IsNot Nothing Then
            lImportHelper.DokladFS = newdoklad
            lImportHelper.SaldoFS = newsaldo
            lImportHelper.Tpoh = letpoh
            Dim localFilter As String = String.Empty
            ' When both a document and a balance record are given, the filter uses the document's
            ' Zaz_hpr. Both objects are still handed to the helper.
            If newdoklad IsNot Nothing Then
                localFilter = newdoklad.Zaz_hpr
                localFilter = String.Format(" {0}={1}", NameOf(tDokladFS.Zaz_hpr), DajVyrazPreHladanie(newdoklad.Zaz_hpr))
            ElseIf newsaldo IsNot Nothing Then
                localFilter = newsaldo.Zaz_hpr
                localFilter = String.Format(" {0}={1}", NameOf(tSaldo.Zaz_hpr), DajVyrazPreHladanie(newsaldo.Zaz_hpr))
            End If
            lFilter = localFilter
        End If
        If letpoh = MovementType.VE Then
            ImportDbf(FenrevelCestaSuborRoot, "VE_uhra.dbf", GetType(tSaldo), lFilter, lImportHelper, luow, False, True)
        ElseIf letpoh = MovementType.PE Then
            ImportDbf(FenrevelCestaSuborRoot, "PE_uhra.dbf", GetType(tSaldo), lFilter, lImportHelper, luow, False, True)
        End If

        lImportHelper.Dispose()
        lImportHelper = Nothing
    End Sub

    ''' <summary>
    ''' Imports order lines into tPolOPF. OD_PFV reads Objd_p.dbf with TypImp 1, and every other
    ''' movement type reads Objv_p.dbf with TypImp 2.
    ''' </summary>
    Private Sub PridajPolozkyDokladuOBJ(ByVal newdoklad As tDokladOPF, ByVal letpoh As MovementType, ByVal luow As UnitOfWorkEcoSun)
        Dim lImportHelper As New DbfImportHelper
        Dim lFilter As String = String.Empty
        If newdoklad IsNot Nothing Then
            lImportHelper.DokladOBJ = newdoklad
            lImportHelper.Tpoh = letpoh
            Dim localFilter As String = String.Empty
            localFilter = String.Format(" {0}={1}", NameOf(tDokladOPF.Zaz_hov), DajVyrazPreHladanie(newdoklad.Zaz_hov))
            lFilter = localFilter
        End If
        If letpoh = MovementType.OD_PFV Then
            lImportHelper.TypImp = 1
            ImportDbf(FenrevelCestaSuborRoot, "Objd_p.dbf", GetType(tPolOPF), lFilter, lImportHelper, luow, False, False)
        Else
            ' letpoh is passed ByVal and is set after Tpoh has already been copied to the helper,
            ' so this assignment has no effect on the import.
            letpoh = MovementType.OV_PFD
            lImportHelper.TypImp = 2
            ImportDbf(FenrevelCestaSuborRoot, "Objv_p.dbf", GetType(tPolOPF), lFilter, lImportHelper, luow, False, False)
        End If

        lImportHelper.Dispose()
        lImportHelper = Nothing
    End Sub

    ''' <summary>
    ''' Uses the same two order-line files as PridajPolozkyDokladuOBJ but imports them as tPolCPCD
    ''' rows. CP reads Objd_p.dbf with TypImp 1, and any other type reads Objv_p.dbf with TypImp 2.
    ''' </summary>
    Private Sub PridajPolozkyDokladuCPCD(ByVal newdoklad As tDokladCPCD, ByVal letpoh As MovementType, ByVal luow As UnitOfWorkEcoSun)
        Dim lImportHelper As New DbfImportHelper
        Dim lFilter As String = String.Empty
        If newdoklad IsNot Nothing Then
            lImportHelper.DokladCPCD = newdoklad
            lImportHelper.Tpoh = letpoh
            Dim localFilter As String = String.Empty
            localFilter = String.Format(" {0}={1}", NameOf(tDokladCPCD.Zaz_hov), DajVyrazPreHladanie(newdoklad.Zaz_hov))
            lFilter = localFilter
        End If
        If letpoh = MovementType.CP Then
            lImportHelper.TypImp = 1
            ImportDbf(FenrevelCestaSuborRoot, "Objd_p.dbf", GetType(tPolCPCD), lFilter, lImportHelper, luow, False, False)
        Else
            letpoh = MovementType.CD
            lImportHelper.TypImp = 2
            ImportDbf(FenrevelCestaSuborRoot, "Objv_p.dbf", GetType(tPolCPCD), lFilter, lImportHelper, luow, False, False)
        End If

        lImportHelper.Dispose()
        lImportHelper = Nothing
    End Sub

End Class
