' Helpers for importing VFP documents into EcoSun, compiled only when the DEBUG symbol is not
' defined, since the whole class body sits in the #Else branch. PrevodovyMostikOil turns a VFP
' type code and a document-number prefix into a tDokladTyp looked up by Kod. VytvorCloDPH compares
' each VAT-rate group of the imported document against its stored base, adds at most one one-unit
' customs VAT item through PridajPolozkuCloDPH, then zeroes the document's correction VAT lines
' and recalculates. VytvorUhraduHotovostnehoDL builds or reuses the ledger record, charge entry
' and a single cash-on-delivery payment for a document, and zapisServisnuSpravu appends
' timestamped notes to a text log.
#If DEBUG Then
#Else

Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun.Dbf
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.EcoSun.SK.SmartKIOSK
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun




    ''' <summary>
    ''' Returns the document type for a VFP type code. The prefix is the first three characters of
    ''' pVfpCisdok's text, or of pVfpCisdok1 when pVfpCisdok is zero; for example pVfpCisdok = 0,
    ''' pVfpCisdok1 = 482017 and type "11Z" give prefix "482" and code "201-02". Prefixes 321 and
    ''' 322 share a code. The result can be Nothing if neither the chosen code nor 200-00 exists.
    ''' </summary>
    Private Function PrevodovyMostikOil(pVfpTyp As String, pVfpCisdok As Decimal, pVfpCisdok1 As Decimal, puow As UnitOfWorkEcoSun) As tDokladTyp
        Dim lDT As tDokladTyp
        lDT = Nothing
        Dim lCisdok As String
        lCisdok = ""
        If pVfpCisdok <> 0 Then
            ' Numbers with fewer than three characters get a fixed prefix that matches none of the
            ' cases below, so the code falls to the branch's default.
            lCisdok = If(pVfpCisdok.ToString.Length < 3, "abc", pVfpCisdok.ToString.Substring(0, 3))
        Else
            lCisdok = If(pVfpCisdok1.ToString.Length < 3, "abc", pVfpCisdok1.ToString.Substring(0, 3))
        End If

        ' This initial value is kept when a prefix-dependent branch (11, 11Z, the price-offer and
        ' delivery-note groups) finds no prefix match; only the service branches preset their own
        ' default.
        Dim lObjects As String = "abc"
        Select Case pVfpTyp
            Case "11"
                'SUD  11
                Select Case lCisdok
                    Case "202"
                        lObjects = "200-01"
                    Case "482"
                        lObjects = "200-02"
                    Case "682"
                        lObjects = "200-03"
                    Case "321", "322"
                        lObjects = "200-04"
                End Select
            Case "11Z"
                Select Case lCisdok
                    Case "202"
                        lObjects = "201-01"
                    Case "482"
                        lObjects = "201-02"
                    Case "682"
                        lObjects = "201-03"
                    Case "321", "322"
                        lObjects = "201-04"
                End Select
            ' Orders ignore the prefix entirely.
            Case "11LP", "11DD"
                'Objednavka
                lObjects = "200-05"
            Case "11KO", "11ZO", "12KO"
                'Cenova ponuka
                Select Case lCisdok
                    Case "202"
                        lObjects = "200-A01"
                    Case "482"
                        lObjects = "200-A02"
                    Case "682"
                        lObjects = "200-A03"
                    Case "321", "322"
                        lObjects = "200-A04"
                End Select
            Case "11BA", "11CA", "11G", "11H", "11KR", "11UT", "11ZR", "12BA", "12KR", "12G"
                'Dodaci list
                Select Case lCisdok
                    Case "202"
                        lObjects = "200-P01"
                    Case "482"
                        lObjects = "200-P02"
                    Case "682"
                        lObjects = "200-P03"
                    Case "321", "322"
                        lObjects = "200-P04"
                End Select
            Case "11H2", "11LB"
                'Servisna zakazka
                lObjects = "200-SL01"
                ' The preset 200-SL01 stays when the prefix matches nothing, so prefix 202 and
                ' unmatched prefixes share a code; the protocol and price-list branches below work
                ' the same way.
                Select Case lCisdok
                    Case "202"
                        lObjects = "200-SL01"
                    Case "482"
                        lObjects = "200-SL02"
                    Case "682"
                        lObjects = "200-SL03"
                    Case "321", "322"
                        lObjects = "200-SL04"
                End Select

            Case "11H1", "11B1"
                'Servisny protokol
                lObjects = "200-ST01"
                Select Case lCisdok
                    Case "202"
                        lObjects = "200-ST01"
                    Case "482"
                        lObjects = "200-ST02"
                    Case "682"
                        lObjects = "200-ST03"
                    Case "321", "322"
                        lObjects = "200-ST04"
                End Select
            Case "ABC"
                'Cennik servisnych sluzieb
                lObjects = "200-STR01"
                Select Case lCisdok
                    Case "202"
                        lObjects = "200-STR01"
                    Case "482"
                        lObjects = "200-STR02"
                    Case "682"
                        lObjects = "200-STR03"
                    Case "321", "322"
                        lObjects = "200-STR04"
                End Select
            Case "18E"
                lObjects = "215-01"
            ' Every VFP type not listed above goes to the general 200-00 type.
            Case Else
                lObjects = "200-00"

        End Select
        ' Exact match on Kod; when no type carries the computed code, a second lookup falls back
        ' to 200-00.
        lDT = DajObjekt(Of tDokladTyp)(puow, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), lObjects), False, "", Nothing)
        If (lDT Is Nothing) Then
            lDT = DajObjekt(Of tDokladTyp)(puow, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), "200-00"), False, "", Nothing)
        End If

        Return lDT
    End Function

    ''' <summary>
    ''' Adds a customs VAT line when the imported document's VAT for some rate doesn't agree with
    ''' its base. Runs only if the document has a correction total, at least one item, a warehouse
    ''' on the first item's card and a correction VAT line; lVfpDoklad must be a VfpDokladExterny at
    ''' run time for the conversion below.
    ''' </summary>
    Private Sub VytvorCloDPH(uow As UnitOfWorkEcoSun, lVfpDoklad As VfpDoklad, DokladNet As tDokladFS)

        If DokladNet.CelkomKorekcia = 0 Then Exit Sub
        If DokladNet.Polozky.Count <= 0 Then Exit Sub


        Dim lVfpDoklad0 As VfpDokladExterny = lVfpDoklad
        Dim lSklad As tSklad = DokladNet.Polozky(0).SkladKarta?.Sklad
        If lSklad Is Nothing Then Exit Sub
        If DokladNet.DphPolozky.Cast(Of VatItem).Any(Function(x) x.CharakterPolozky = eCharakterPolozkyDph.KorekciaDoklad) = True Then
            ' Each test rebuilds the base from VAT as VAT*100/rate; e.g. sc_dphv = 40 at velka_dan
            ' = 20 gives 200, and if suma_bezv is 180 a line for the gap of 20 is added. Groups
            ' are checked in the order shown and the first mismatch wins; GoTo skips the rest.
            If lVfpDoklad0.sc_dphv <> 0 And CDec(lVfpDoklad0.sc_dphv * 100 / velka_dan) <> lVfpDoklad0.suma_bezv Then PridajPolozkuCloDPH(uow, DokladNet, lVfpDoklad0.suma_bezv, lVfpDoklad0.sc_dphv, velka_dan, lSklad) : GoTo xx
            If lVfpDoklad0.sc_d24v <> 0 And CDec(lVfpDoklad0.sc_d24v * 100 / velka_d24) <> lVfpDoklad0.suma_b24v Then PridajPolozkuCloDPH(uow, DokladNet, lVfpDoklad0.suma_b24v, lVfpDoklad0.sc_d24v, velka_d24, lSklad) : GoTo xx
            If lVfpDoklad0.sc_dphm <> 0 And CDec(lVfpDoklad0.sc_dphm * 100 / mala_dan) <> lVfpDoklad0.suma_bezm Then PridajPolozkuCloDPH(uow, DokladNet, lVfpDoklad0.suma_bezm, lVfpDoklad0.sc_dphm, mala_dan, lSklad) : GoTo xx
            If lVfpDoklad0.sc_dm24 <> 0 And CDec(lVfpDoklad0.sc_dm24 * 100 / mala_d24) <> lVfpDoklad0.suma_b24 Then PridajPolozkuCloDPH(uow, DokladNet, lVfpDoklad0.suma_b24, lVfpDoklad0.sc_dm24, mala_d24, lSklad) : GoTo xx
            If lVfpDoklad0.sc_dm25 <> 0 And CDec(lVfpDoklad0.sc_dm25 * 100 / mala_d25) <> lVfpDoklad0.suma_b25 Then PridajPolozkuCloDPH(uow, DokladNet, lVfpDoklad0.suma_b25, lVfpDoklad0.sc_dm25, mala_d25, lSklad) : GoTo xx

' Reached whether or not a line was added, so correction VAT lines are zeroed and totals
' recalculated in both cases.
xx:
            VynulujKorekcnePolozky(DokladNet)
            DokladNet.Prepocet()
        End If

    End Sub


    ''' <summary>
    ''' Builds one unit of a customs card chosen by the rate, priced at the gap between the
    ''' VAT-derived base and the given base: with SumaDPH 40, percento 20 and SumaBez 180,
    ''' CenaBezDph = 200 - 180 = 20 and CenaDph = 20 * 120 / 100 = 24. Setting DokladFS attaches the
    ''' item to the document.
    ''' </summary>
    Private Sub PridajPolozkuCloDPH(uow As UnitOfWorkEcoSun, DokladNet As tDokladFS, SumaBez As Decimal, SumaDPH As Decimal, percento As Decimal, skladclo As tSklad)
        Dim lKarta As tKarta
        Dim lPol As SalesItem
        lPol = New SalesItem(uow)
        lPol.DokladFS = DokladNet
        ' The rate is passed as text without decimals, e.g. 20 becomes "20"; the card must exist
        ' because its VAT rate is read a few lines below.
        lKarta = DajKartuCloDPH(uow, skladclo, percento.ToString("n0"))
        lPol.SkladKarta = lKarta
        lPol.Prijem_mj = 1
        lPol.Prijem = 1
        ' Uses the tDphPlnenie whose Kod is D02, or Nothing if none exists.
        lPol.DphPlnenie = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod=?", "D02"))
        lPol.DphSadzba = lPol.SkladKarta.DphSadzba
        lPol.CenaBezDph = (SumaDPH * 100 / percento) - SumaBez
        lPol.Cena_mj = lPol.CenaBezDph
        lPol.CenaDph = lPol.CenaBezDph * (100 + percento) / 100

    End Sub

    ''' <summary>
    ''' Appends "Imp VFP: date time:" plus the problem text to the caller's string through ByRef; no
    ''' separator is inserted between entries.
    ''' </summary>
    Private Sub zapisServisnuSpravu(ByRef servisnaSprava As String, lproblemTypu As String)
        servisnaSprava = servisnaSprava & String.Format("Imp VFP: {0} {1}:", Now.ToShortDateString, Now.ToShortTimeString) & lproblemTypu
    End Sub

    ''' <summary>
    ''' Zeroes every VAT line marked as a document correction and leaves other lines intact; an
    ''' empty collection returns at once.
    ''' </summary>
    Private Sub VynulujKorekcnePolozky(DokladNet As tDoklad)
        Dim lPolozkyDPH As ObneDor.Fw.Data.XPCollectionSun
        lPolozkyDPH = DokladNet.DphPolozkyBase
        If lPolozkyDPH.Count = 0 Then Exit Sub
        For Each lDPH As tDphBase In lPolozkyDPH
            If lDPH.CharakterPolozky = eCharakterPolozkyDph.KorekciaDoklad Then
                NulujHodnotyKorekcie(lDPH)
            End If
        Next

    End Sub


    ''' <summary>
    ''' Clears all thirteen amount fields (base, VAT and total in the plain, report, pre-deduction
    ''' and Cm forms, plus DphVykazKV); Nothing is a no-op.
    ''' </summary>
    Private Sub NulujHodnotyKorekcie(lNovaPolozkaDph As tDphBase)
        If lNovaPolozkaDph Is Nothing Then Exit Sub
        lNovaPolozkaDph.Celkom = 0
        lNovaPolozkaDph.Zaklad = 0
        lNovaPolozkaDph.Dph = 0
        lNovaPolozkaDph.CelkomVykaz = 0
        lNovaPolozkaDph.DphVykaz = 0
        lNovaPolozkaDph.DphVykazKV = 0
        lNovaPolozkaDph.ZakladVykaz = 0
        lNovaPolozkaDph.CelkomPredOdpoctom = 0
        lNovaPolozkaDph.DphPredOdpoctom = 0
        lNovaPolozkaDph.ZakladPredOdpoctom = 0
        lNovaPolozkaDph.CmCelkom = 0
        lNovaPolozkaDph.CmDph = 0
        lNovaPolozkaDph.CmZaklad = 0

    End Sub

    ''' <summary>
    ''' Gives the document a ledger record with a charge entry and one cash-on-delivery payment for
    ''' its full total. DokladNet must be a tDokladFS for the conversion below.
    ''' </summary>
    Private Sub VytvorUhraduHotovostnehoDL(DokladNet As tDoklad, lVfpDoklad As VfpDoklad, tpoh As MovementType, luow As UnitOfWorkEcoSun)
        Dim lDNet As tDokladFS
        lDNet = DokladNet
        Dim lUhrada As tSaldoPol
        Dim lNovaUhrada As Boolean
        lNovaUhrada = False


        ' Ledger and charge entry are created only once; later calls reuse them and refresh only
        ' the variable symbol and payment. An empty Oid is replaced first because the ledger and
        ' charge store it as their source.
        If lDNet.Saldo Is Nothing Then
            lDNet.Saldo = New tSaldo(luow)
            If lDNet.Oid = Guid.Empty Then lDNet.Oid = Guid.NewGuid
            lDNet.Saldo.OidZdroj = lDNet.Oid
            lDNet.Saldo.Tabulka = lDNet.GetType.ToString
            lDNet.Saldo.RokZdroja = lDNet.AplikaciaDataEcoSun.ROT.AppRok.Rok
            lDNet.Saldo.Datum = lDNet.Datum
            lDNet.Saldo.Predpis = lDNet.Celkom
            lDNet.Saldo.Dph = lDNet.Dph
            lDNet.Saldo.Organizacia = lDNet.Organizacia
            lDNet.Saldo.BankovyUcet = lDNet.BankovyUcet
            lDNet.Saldo.VlastnyBU = lDNet.VlastnyBU
            lDNet.Saldo.Zodpovedny = lDNet.Zodpovedny
            lDNet.Saldo.Ucet = lDNet.Ucet
            lDNet.Saldo.HS = lDNet.HS
            lDNet.Saldo.Zakazka = lDNet.Zakazka
            lDNet.Saldo.TypDokladu = lDNet.Typ?.Kod
            ' Movement types other than VE and PE leave the agenda unset; only VE copies the due
            ' date.
            If tpoh = MovementType.VE Then
                lDNet.Saldo.DatumSplatnosti = lDNet.DatumSplatnosti
                lDNet.Saldo.Agenda = eSaldoAgenda.FaktúryVystavené
            End If

            If tpoh = MovementType.PE Then
                lDNet.Saldo.Agenda = eSaldoAgenda.FaktúryPrijaté
            End If

            lDNet.Predpis = New tSaldoPol(luow)
            lDNet.Predpis.Saldo = lDNet.Saldo
            lDNet.Predpis.Typ = eSaldoPolTyp.Predpis
            lDNet.Predpis.Predpis = lDNet.Celkom
            lDNet.Predpis.Datum = lDNet.Datum
            lDNet.Predpis.Ucet = lDNet.Ucet
            lDNet.Predpis.HS = lDNet.HS
            lDNet.Predpis.Zakazka = lDNet.Zakazka
            lDNet.Predpis.OidZdroj = lDNet.Oid
            lDNet.Predpis.Tabulka = lDNet.GetType.ToString
            lDNet.Predpis.RokZdroja = lDNet.AplikaciaDataEcoSun.ROT.AppRok.Rok
        End If
        ' Refreshed on every call so the variable symbol follows the current document number.
        lDNet.Saldo.VarSymbol = lDNet.Cislo.ToString()

        ' No payment yet: create one and add it to the ledger's items.
        If lDNet.Uhrady.Count = 0 Then
            lUhrada = New tSaldoPol(luow)
            lUhrada.Typ = eSaldoPolTyp.Úhrada
            lDNet.Saldo.Polozky.Add(lUhrada)
            lNovaUhrada = True
        Else
            ' With several payments none is picked; paid totals are only recomputed and the
            ' payments are left as they are.
            If lDNet.Uhrady.Count > 1 Then
                lDNet.Saldo.SumujUhradene(True)
                Exit Sub
            End If
            lUhrada = lDNet.Uhrady(0)
        End If

        lUhrada.FormaUhrady = eFormaUhrady.DOB
        lUhrada.ZauctUhr = True
        ' The payment always equals the full document total as cash on delivery. DokladNet must
        ' also be a tDokladFenrevelShop for the casts below.
        lUhrada.Uhrada = DokladNet.Celkom
        lUhrada.Mena = CType(DokladNet, tDokladFenrevelShop).Mena
        lUhrada.Kurz = CType(DokladNet, tDokladFenrevelShop).Kurz
        lUhrada.CudziaMena = CType(DokladNet, tDokladFenrevelShop).CudziaMena
        lUhrada.Datum = CType(DokladNet, tDokladFenrevelShop).Datum
        lUhrada.OidZdroj = DokladNet.Oid
        lUhrada.Tabulka = DokladNet.GetType.ToString
        lUhrada.RokZdroja = luow.AplikaciaData.ROT.AppRok.Rok
        lUhrada.Saldo = DokladNet.Saldo
        ' Recomputes the ledger's paid totals after the payment changed.
        lDNet.Saldo.SumujUhradene(True)


    End Sub

End Class
#End If
