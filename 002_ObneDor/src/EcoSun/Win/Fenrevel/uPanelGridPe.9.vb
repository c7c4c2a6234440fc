' Generates issued invoices (tDokladVE) from the marked received invoices (tDokladPE) in the grid,
' one at a time. The user's dialog choices (selection mode, invoicing date, optional document
' type) are read first; the marked records are then narrowed to invoices, and each is reloaded and
' checked for an existing issued counterpart. Each new invoice is built and committed in its own
' unit of work, copying header data and mirrored lines and applying the surcharge. Source and
' target are then linked through GeneratorFaOid, and problems are collected into one summary
' message. Option Compare Text makes string comparisons such as the catalog number check
' case-insensitive.
Option Compare Text

Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.WcfService
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPe
    Inherits uPanelGrid


    Private Sub ObrarelGenerovanieFV()
        Dim frm As New FormVyberZGridu2(Uow, oAplikaciaWin, ParentForm, "Generovanie faktúr vystavených", "Generovať", False, False, True, False, eTypVyberu.Oznacene, Date.Today, GetType(tDokladTyp), 2)
        If frm.ShowDialog() <> DialogResult.OK Then
            frm.Dispose()
            Exit Sub
        End If

        ' The selection mode chosen in the dialog decides which grid rows are returned; an empty
        ' result ends silently after disposing the dialog.
        Dim zoznam As Fw.Data.XPCollectionSun = DajOznacene(frm.BLookUpEditTypVyberu.EditValue, Nothing)
        If zoznam Is Nothing OrElse zoznam.Count = 0 Then
            frm.Dispose()
            Exit Sub
        End If

        ' Dialog values are read before Dispose so they are not taken from a disposed form.
        Dim datumFakturacie As Date = frm.DatumDokl
        Dim vybranyTypDokladu As tDokladTyp = TryCast(frm.VybranyTypDokladu, tDokladTyp)
        frm.Dispose()

        ' Only records flagged FA are kept, so the rest of the method works with invoices alone.
        Dim zoznam2 As New Fw.Data.XPCollectionSun(Uow, GetType(tDokladPE), False)
        For Each dokl As tDokladPE In zoznam
            If dokl.FA Then
                zoznam2.Add(dokl)
            Else
                Continue For
            End If
        Next
        zoznam = zoznam2

        If zoznam.Count = 0 Then
            Info.Oznam("Žiadne faktúry nevyhovujú zvoleným kritériám (typ dokladu/dátum)")
            Exit Sub
        End If

        For Each dokl As tDokladPE In zoznam
            If Not dokl.FA Then
                Info.Vystraha($"Doklad č. {dokl.CisloFa} nie je faktúra!")
                Exit Sub
            End If
        Next

        Dim pocetVystavenych As Integer = 0
        Dim pocetChybnychFv As Integer = 0
        Dim chyby As New Text.StringBuilder

        For Each dokl As tDokladPE In zoznam

            'Kontroly
            Dim faktura As tDokladPE = dokl
            ' Reloaded so the duplicate check and copied values use the stored state rather than
            ' what the grid cached.
            faktura.DeepReload(False)

            'Kontrola na duplicitnu FV
            Dim vystavena = (From o In Uow.Query(Of tDokladVE)() Where o.GeneratorFaOid = faktura.Oid Select o).FirstOrDefault()
            ' A received invoice already named as the generator of an issued invoice is skipped,
            ' which keeps the method from producing a second copy.
            If vystavena IsNot Nothing Then
                chyby.AppendLine($"K došlej faktúre {faktura.CisloFa} už bola vygenerovaná vystavená faktúra {vystavena.CisloFa}")
                pocetChybnychFv += 1
                Continue For
            End If

            ' A separate unit of work per invoice lets each generated invoice commit on its own;
            ' objects from Uow are fetched by key into it because XPO objects belong to one
            ' session.
            Using uowZapis As New UnitOfWorkEcoSun(ADE)

                Dim novaVystavena = New tDokladVE(uowZapis)
                Dim dos As tDokladTyp = uowZapis.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", faktura.Typ?.DokladPreFV?.Kod))
                ' For movement type 115 the target type with Kod 200 replaces the one configured
                ' on the source type.
                If faktura.Typ.TypPohybu.Kod = 115 Then dos = uowZapis.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", 200)) ' V115 je interná evidencia vzťahov, nemá sa prenášať do VV200

                'Kontrola DPH vypoctu FV
                If dos?.DphVypocet <> faktura?.Typ?.DphVypocet Then
                    ' A mismatch is counted as an error, but generation still continues for this
                    ' invoice.
                    chyby.AppendLine($"DPH výpočet došlej faktúry {faktura.CisloFa} sa nezhoduje s DPH výpočtom vygenerovanej FV")
                    pocetChybnychFv += 1
                End If

                ' A type picked in the dialog overrides the type derived from the source document.
                novaVystavena.Typ = If(vybranyTypDokladu IsNot Nothing, uowZapis.GetObjectByKey(Of tDokladTyp)(vybranyTypDokladu.Oid), dos)

                If novaVystavena.Typ Is Nothing Then
                    ' Fallback: the smallest Kod among valid document types whose movement is
                    ' eTpoh.vf with Kod 200.
                    Dim tpoh As Integer = 200
                    Dim kriteria = CriteriaOperator.Parse("TypPohybu.Tpoh = ? AND TypPohybu.Kod = ? AND Neplatny = false", eTpoh.vf, tpoh)
                    Dim novyKod As String = uowZapis.Evaluate(Of tDokladTyp)(CriteriaOperator.Parse("Min(Kod)"), kriteria)
                    If Not String.IsNullOrEmpty(novyKod) Then novaVystavena.Typ = uowZapis.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", novyKod))
                End If

                'ak sa nepodarilo najst vhodný typ dokladu, tak nie je možné vygenerovať vystavenú faktúru
                If novaVystavena.Typ Is Nothing Then
                    ' Throwing ends the whole loop; invoices already committed in earlier
                    ' iterations stay saved.
                    Throw New Exception("Nepodarilo sa nájsť vhodný typ dokladu pre vystavenú faktúru!")
                End If

                novaVystavena.Organizacia = If(faktura.Partner IsNot Nothing, uowZapis.GetObjectByKey(Of tOrganizacia)(faktura.Partner.Oid), Nothing)

                'ak doklad nema vyplneneho partnera nemozeme generovat faktury
                If novaVystavena.Organizacia Is Nothing Then
                    chyby.AppendLine($"Na došlej faktúre {faktura.CisloFa} nie je uvedený partner")
                    pocetChybnychFv += 1
                    ' Leaving here disposes uowZapis without CommitChanges, so nothing for this
                    ' invoice is stored.
                    Continue For
                End If

                ' Partner and Organizacia are taken crosswise from the source invoice.
                novaVystavena.Partner = uowZapis.GetObjectByKey(Of tOrganizacia)(faktura.Organizacia.Oid)
                novaVystavena.FA = True
                If Not novaVystavena.Typ.NepovolitDL Then novaVystavena.DL = True
                novaVystavena.Datum = faktura.Datum

                ' An unset invoicing date (Date default) falls back to the source's DatumV.
                novaVystavena.DatumV = If(datumFakturacie = Nothing AndAlso datumFakturacie = Nothing, faktura.DatumV, datumFakturacie)
                novaVystavena.DatumDanPln = faktura.Datum

                ' Credit notes get the due date two days later, other invoices two days earlier;
                ' e.g. a due date on the 10th becomes the 8th.
                novaVystavena.DatumSplatnosti = If(faktura.Dobropis, faktura.DatumSplatnosti.AddDays(2), faktura.DatumSplatnosti.AddDays(-2))

                novaVystavena.ICDPH = faktura.Partner?.ICDPH
                novaVystavena.CisloOP = faktura.CisloOP
                novaVystavena.CisloExternejOBJ = faktura.CisloExternejOBJ
                novaVystavena.Dobropis = faktura.Dobropis
                novaVystavena.FakturacnaAdresa = If(novaVystavena.Organizacia?.FakturacnaAdresa IsNot Nothing, uowZapis.GetObjectByKey(Of tAdresa)(novaVystavena.Organizacia.FakturacnaAdresa.Oid), Nothing)
                novaVystavena.DphVypocet = faktura.DphVypocet
                novaVystavena.Mena = If(faktura.Mena IsNot Nothing, uowZapis.GetObjectByKey(Of tMena)(faktura.Mena.Oid), Nothing)
                novaVystavena.CudziaMena = faktura.CudziaMena
                novaVystavena.Kurz = faktura.Kurz
                novaVystavena.Poznamka = faktura.Poznamka
                novaVystavena.TextSpodny = faktura.TextSpodny
                novaVystavena.TextSpodnyDL = faktura.TextSpodnyDL
                novaVystavena.TextVrchny = faktura.TextVrchny
                novaVystavena.TextVrchnyDL = faktura.TextVrchnyDL

                Dim zlava As Decimal = 0
                Dim zlavaText As String = Nothing
                Dim enumObrarel As String = ADE.Nastavenia.GlobalOasis.IcoPelvinoCZ

                ' For a credit note, the original received invoice is found by VS, and through
                ' GeneratorFaOid the issued invoice generated from it; the two issued documents
                ' are then cross-referenced.
                If faktura.Dobropis Then
                    'Zistime si povodnu faktúru (vystavenu), tá bola tiež vygenerovaná z pôvodnej došlej faktúry
                    Dim fakturaSuvisiaca = uowZapis.FindObject(Of tDokladPE)(CriteriaOperator.Parse("VS = ?", faktura.CisloPovodnejFA))
                    If fakturaSuvisiaca IsNot Nothing Then
                        Dim novaVystavenaSuvisiaca = uowZapis.FindObject(Of tDokladVE)(CriteriaOperator.Parse("GeneratorFaOid = ?", fakturaSuvisiaca.Oid))

                        If novaVystavenaSuvisiaca IsNot Nothing Then
                            ' Application logic is switched off on the related issued invoice
                            ' before it is changed in this unit of work.
                            novaVystavenaSuvisiaca.AplikacnaLogikaVypnuta = True
                            novaVystavenaSuvisiaca.CisloDobropisu = novaVystavena.CisloFa
                            novaVystavena.CisloPovodnejFA = novaVystavenaSuvisiaca.CisloFa.ToString
                        End If
                    End If
                End If

                ' Lines are processed in PoradieRiadku order so the new invoice keeps the source
                ' row order.
                For Each pol As tPolFS In faktura.Polozky.Cast(Of tPolFS).OrderBy(Function(x) x.PoradieRiadku)
                    ' Lines whose catalog number matches the configured value are not copied; they
                    ' accumulate into one discount text. E.g. SpoluBezDPH 100 with a 10 %
                    ' surcharge adds 110 to zlava.
                    If pol.Katalog IsNot Nothing AndAlso pol.Katalog.Cislo = enumObrarel Then
                        Dim percentoObrarel = VratPrirazkuOBRAREL(pol, pol.Uow)
                        Dim vypocitanaZlavaObrarel = pol.SpoluBezDPH * (1 + percentoObrarel / 100)
                        zlava += vypocitanaZlavaObrarel
                        zlavaText = "Zľava " & zlava.ToString("F3") & " EUR"
                        Continue For

                    End If

                    Dim polozka As New tPolFS(uowZapis) With {
                        .DokladFS = novaVystavena
                    }

                    ' ProtiOid keeps a link from the new line back to its source line.
                    polozka.ProtiOid = pol.Oid

                    ' Only the three card kinds below are mapped; any other kind leaves SkladKarta
                    ' unset.
                    If pol.SkladKarta IsNot Nothing Then
                        If TypeOf pol.SkladKarta Is tKartaSkladova Then
                            polozka.SkladKarta = uowZapis.GetObjectByKey(Of tKartaSkladova)(pol.SkladKarta.Oid)
                        ElseIf TypeOf pol.SkladKarta Is tKartaNeskladova Then
                            polozka.SkladKarta = uowZapis.GetObjectByKey(Of tKartaNeskladova)(pol.SkladKarta.Oid)
                        ElseIf TypeOf pol.SkladKarta Is tKartaObal Then
                            polozka.SkladKarta = uowZapis.GetObjectByKey(Of tKartaObal)(pol.SkladKarta.Oid)
                        End If
                    End If

                    polozka.DphSadzba = uowZapis.GetObjectByOid(Of tDphSadzba)(pol.DphSadzba)
                    polozka.MJ = uowZapis.GetObjectByOid(Of tMJ)(pol.MJ)
                    polozka.MJPV = uowZapis.GetObjectByOid(Of tMjPV)(pol.MJPV)

                    ' The purchase price is the line total without VAT plus ON1.
                    polozka.CenaBezDphNakupNP = pol.SpoluBezDPH + pol.ON1

                    ' Quantities are mirrored: what the received invoice took in becomes an issue
                    ' on the issued invoice.
                    polozka.Vydaj = pol.Prijem
                    polozka.Vydaj_mj = pol.Prijem_mj
                    polozka.Prijem = 0
                    polozka.Prijem_mj = 0

                    Dim prirazkaObrarel As Decimal = VratPrirazkuOBRAREL(polozka, uowZapis)

                    ' Prices are set only when both a card and a catalog exist; otherwise the line
                    ' keeps its defaults.
                    If polozka.SkladKarta IsNot Nothing AndAlso polozka.Katalog IsNot Nothing Then
                        Dim katalogKarta = uowZapis.GetObjectByKey(Of tKatalog)(polozka.Katalog.Oid)

                        If katalogKarta IsNot Nothing AndAlso (katalogKarta.Charakter = eCharakterKarty.Skladová Or katalogKarta.Charakter = eCharakterKarty.Neskladová) Then
                            polozka.CenaBezDphPredZlP = pol.CenaBezDph * (1 + prirazkaObrarel / 100)

                            ' ON1 is spread over the received quantity before the surcharge; e.g.
                            ' CenaBezDph 10, ON1 6, Prijem 3 and 20 % give (10 + 2) × 1.2 = 14.4.
                            polozka.CenaBezDph = (pol.CenaBezDph + pol.ON1 / pol.Prijem) * (1 + prirazkaObrarel / 100)
                            polozka.Cena_mj = (pol.Cena_mj + pol.ON1 / pol.Prijem_mj) * (1 + prirazkaObrarel / 100)

                        ElseIf katalogKarta IsNot Nothing AndAlso katalogKarta.Charakter = eCharakterKarty.Obal Then

                            ' Packaging cards get no surcharge, only the spread ON1.
                            polozka.CenaBezDphPredZlP = pol.CenaBezDph

                            polozka.CenaBezDph = pol.CenaBezDph + pol.ON1 / pol.Prijem
                            polozka.Cena_mj = pol.Cena_mj + pol.ON1 / pol.Prijem_mj
                        End If
                    End If

                    If faktura.Dobropis Then
                        polozka.CisloPovodnejFA = novaVystavena.CisloPovodnejFA
                    End If

                    novaVystavena.Polozky.Add(polozka)
                Next

                ' The collected discount is added as one text-only line, stored both as RTF and as
                ' plain text.
                If zlavaText IsNot Nothing Then
                    novaVystavena.Polozky.Add(New tPolFS(uowZapis) With {
                        .DokladFS = novaVystavena,
                        .CisloPovodnejFA = novaVystavena.CisloPovodnejFA,
                        .Poznamka = Retazce.Text2Rtf(zlavaText),
                        .PoznamkaText = zlavaText
                    })
                End If

                ' Totals are recalculated only after every line has been added, and before the
                ' commit.
                novaVystavena.Sumcen(True)

                novaVystavena.Prepocet()

                ' An Oid is ensured before linking, so the source invoice points at the new
                ' invoice's final key.
                If novaVystavena.Oid.IsEmpty Then novaVystavena.Oid = Guid.NewGuid
                faktura.GeneratorFaOid = novaVystavena.Oid 'vymienam id objektov
                novaVystavena.GeneratorFaOid = faktura.Oid 'vymienam id objektov
                ' Application logic is switched off on the source invoice only for the commit that
                ' stores the link, and switched back on afterwards.
                faktura.AplikacnaLogikaVypnuta = True

                ' The new invoice is committed before the source's unit of work, so the source
                ' link is saved only after its target exists.
                uowZapis.CommitChanges()
                pocetVystavenych += 1

                faktura.Uow.CommitChanges()
                faktura.AplikacnaLogikaVypnuta = False
            End Using
        Next


        Dim msg As New Text.StringBuilder
        msg.AppendLine($"Bolo vygenerovaných {pocetVystavenych} vystavených faktúr.")
        ' The error list is shown only when at least one invoice was skipped or flagged.
        If pocetChybnychFv > 0 Then
            msg.AppendLine($"Počet chýb: {pocetChybnychFv}")
            msg.AppendLine()
            msg.AppendLine("Zoznam chýb:")
            msg.AppendLine(chyby.ToString)
        End If
        Info.Oznam(msg.ToString)
        ' The grid is refreshed so the updated links are shown.
        RefreshGrid()

    End Sub

End Class
End Namespace
