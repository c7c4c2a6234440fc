' Imports documents from VFP into EcoSun business objects and reconciles their amounts.
' pridelSaldoKStaremudokladu finds or creates a tSaldo matched on zaz_hpr and fills it from the
' VFP record. It also resolves or creates the partner organization and writes one prescription
' item before handing off to PridajUhradyKDokladu. dajHodnotyZaVfpDoklad compares the VFP totals
' stored on a tDoklad with its computed totals, puts any difference into a single correction VAT
' line through dajKorekciuVFP1, and then recalculates. AktualizujDphPodlaVFP moves VAT lines into
' their reporting period and applies VAT reduction for Pe documents, with KorekciaManualKratenia
' handling manually entered amounts. PridajPolozkyJCD adds JCD sales items, one per VAT rate.
Option Strict Off
Option Explicit On

Imports WinSCPnet
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports Newtonsoft.Json

Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text.Json
Imports ObneDor.Fw.Data
Imports DevExpress.Utils


Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

#Region "Spracuj Interne"

    ''' <summary>
    ''' When a saldo with the same zaz_hpr already exists, the method returns unchanged if
    ''' ImportA_pol is off. If EvvevioSaldo is on, it only stamps ServisnaSprava and adds payments.
    ''' A new saldo under EvvevioSaldo gets only ServisnaSprava before returning. In every other
    ''' case the saldo is fully rewritten from the VFP record.
    ''' </summary>
    Private Sub pridelSaldoKStaremudokladu(lVfpDoklad As ObneDor.EcoSun.Dbf.Import.VfpDoklad, tpoh As MovementType, luow As UnitOfWorkEcoSun)

        Dim oSaldo As tSaldo = Nothing
        Dim OkPridanieUhrad As Boolean = False
        ' True means the saldo already existed, so its first prescription item is reused further
        ' down instead of adding another one.
        Dim nieJePartneraVS = False

        Dim HladanieDokladu As CriteriaOperator
        ' The criteria string is built with NameOf, so renaming Zaz_hpr keeps the query in step;
        ' zaz_hpr is the value that links a VFP record to its saldo.
        HladanieDokladu = CriteriaOperator.Parse(String.Format("{0} = ? ", NameOf(tSaldo.Zaz_hpr)), lVfpDoklad.zaz_hpr)
        oSaldo = luow.FindObject(Of tSaldo)(HladanieDokladu)
        If Not oSaldo Is Nothing Then
            ' Neni to novy doklad, a neni v nastaveniach importu, teda count>0 
            nieJePartneraVS = True
            If Not FenrevelParametre.ImportA_pol Then Exit Sub
            If oAplikaciaData.SpolocneAppData.EvvevioSaldo Then
                oSaldo.ServisnaSprava = "Import z VFP " & Rok
                PridajUhradyKDokladu(Nothing, oSaldo, tpoh, luow)
                Exit Sub

            End If
        Else
            oSaldo = New tSaldo(luow)
            oSaldo.ServisnaSprava = "Import z VFP " & Rok
            If oAplikaciaData.SpolocneAppData.EvvevioSaldo Then
                oSaldo.ServisnaSprava = "Import z VFP new" & Rok
                Exit Sub
            End If
        End If
        '=====

        oSaldo.Zaz_hpr = lVfpDoklad.zaz_hpr
        oSaldo.Vfp_Apol = True
        oSaldo.CisloDokladu = Convert.ToInt64(lVfpDoklad.cisdok1)

        ' Substring(3, 4) takes four characters starting at index 3 of a_pol, so a_pol must be at
        ' least seven characters long. The same slice is stored as RokZdroja below.
        ZapisPoznamku("Poznamka", oSaldo, "Doklad z roku " & lVfpDoklad.a_pol.Substring(3, 4) & " FA č." & lVfpDoklad.cisdok1.ToString)

        oSaldo.RokZdroja = lVfpDoklad.a_pol.Substring(3, 4)
        oSaldo.PoslanePocStav = lVfpDoklad.poslane
        oSaldo.PoslanePocStavCM = lVfpDoklad.zposlane
        oSaldo.PoslanePocstavDatum = Now.AddDays(-1)
        oSaldo.ManualneZadane = True

        Dim lPrefCriteria As CriteriaOperator
        Dim lZ_r1_Consta As String = lVfpDoklad.z_r1
        ' The passed document must be a VfpDokladExterny (or derived from it), because due date,
        ' currency, totals and bank fields are read only from that type.
        Dim lVfpDoklad0 As ObneDor.EcoSun.Dbf.Import.VfpDokladExterny = CType(lVfpDoklad, ObneDor.EcoSun.Dbf.Import.VfpDokladExterny)
        If Not String.IsNullOrEmpty(lZ_r1_Consta) Then
            lPrefCriteria = CriteriaOperator.Parse("z_r1=?", lZ_r1_Consta)
            ' The organization is looked up by z_r1. If it is missing, DbfImportDodod tries to
            ' import the partner and the lookup runs again. The last argument is true only when
            ' Rok is not empty.
            Dim oOranizacia = DajObjekt(Of tOrganizacia)(luow, lPrefCriteria, False, "", Nothing)
            If oOranizacia Is Nothing Then
                DbfImportDodod(ImportModeDdod.OasisDododFullPovolene, lZ_r1_Consta, Not String.IsNullOrEmpty(Rok))
                oOranizacia = DajObjekt(Of tOrganizacia)(luow, lPrefCriteria, False, "", Nothing)
            End If
            If Not oOranizacia Is Nothing Then
                oSaldo.Organizacia = oOranizacia
            Else
                ' Pridaj novu Organizaciu
                Using luow0 = New UnitOfWorkEcoSun(luow.AplikaciaData)

                    oOranizacia = New tOrganizacia(luow0)
                    oOranizacia.Oid = Guid.NewGuid
                    oOranizacia.Nazov = lVfpDoklad.firma
                    oOranizacia.z_r1 = lVfpDoklad.z_r1
                    oOranizacia.IdOrganizacie = lVfpDoklad.ucet
                    oOranizacia.SkratenyNazov = lVfpDoklad.ucet
                    oOranizacia.ICDPH = lVfpDoklad0.regcis
                    ' Pridaj bankovy ucet

                    Dim lBankAcc = New tBankovyUcet(luow0)
                    lBankAcc.Oid = Guid.NewGuid
                    lBankAcc.CisloUctu = lVfpDoklad0.ucet1
                    lBankAcc.KodBanky = lVfpDoklad0.kbu1
                    lBankAcc.IBAN = lVfpDoklad0.iban1
                    lBankAcc.Swift = lVfpDoklad0.i_swift
                    oOranizacia.BankoveUcty.Add(lBankAcc)
                    oOranizacia.HlavnyUcet = lBankAcc
                    luow0.CommitChanges()
                End Using
                oOranizacia = DajObjekt(Of tOrganizacia)(luow, lPrefCriteria, False, "", Nothing)
                oSaldo.Organizacia = oOranizacia

            End If
        End If

        ' tpoh is compared numerically: 200 sets Agenda and Typ to 1, 100 sets received invoices
        ' and liabilities, and any other value leaves both as they were.
        If tpoh = 200 Then
            oSaldo.Agenda = 1
            oSaldo.Typ = 1
        ElseIf tpoh = 100 Then
            oSaldo.Agenda = eSaldoAgenda.FaktúryPrijaté
            oSaldo.Typ = eTypNorritec.Záväzky

        End If

        oSaldo.Datum = lVfpDoklad.datum
        oSaldo.DatumSplatnosti = lVfpDoklad0.datum_s

        oSaldo.Ucet = DajObjekt(Of tUcetAnalytika)("Ucet", lVfpDoklad.dokucet, luow, False)
        oSaldo.HS = DajObjekt(Of CostCenter)("Cislo", lVfpDoklad0.hs, luow, False)
        ' With mena empty, Nothing or "EUR", Mena is cleared, so CmPredpis below is filled only
        ' for a foreign currency.
        If Not String.IsNullOrEmpty(lVfpDoklad0.mena) And lVfpDoklad0.mena <> "EUR" Then
            oSaldo.Mena = DajObjekt(Of tMena)("KodMeny", lVfpDoklad0.mena, luow, False)
        Else
            oSaldo.Mena = Nothing
        End If
        If oSaldo.Mena IsNot Nothing Then
            If oSaldo.Mena.KodMeny <> "EUR" Then
                oSaldo.CmPredpis = lVfpDoklad0.suma_zah
            End If
        End If

        oSaldo.Predpis = lVfpDoklad0.suma_dphs
        ' The variable symbol comes from vs for Pe, from the document number as text for Ve, and
        ' stays unchanged for any other movement type.
        Select Case tpoh
            Case MovementType.Pe
                Dim lVfpPok As ObneDor.EcoSun.Dbf.Import.Pe = CType(lVfpDoklad, ObneDor.EcoSun.Dbf.Import.Pe)
                oSaldo.VarSymbol = lVfpPok.vs
            Case MovementType.Ve
                Dim lVfpVe As ObneDor.EcoSun.Dbf.Import.Ve = CType(lVfpDoklad, ObneDor.EcoSun.Dbf.Import.Ve)
                oSaldo.VarSymbol = lVfpVe.cisdok1.ToString
        End Select
        oSaldo.Kurz = lVfpDoklad0.kurz
        oSaldo.Dph = lVfpDoklad0.sc_dphm + lVfpDoklad0.sc_dphv
        ' CudziaMena is only ever set to true here, never reset, and needs both a nonzero rate and
        ' a non-EUR currency.
        If oSaldo.Kurz <> 0 And oSaldo.Mena IsNot Nothing Then
            If oSaldo.Mena.KodMeny <> "EUR" Then
                oSaldo.CudziaMena = True
            End If
        End If

        If oSaldo.Organizacia IsNot Nothing Then
            ' For liabilities the bank account is chosen by matching organization Oid and IBAN.
            ' When nothing matches, BankovyUcet keeps its previous value.
            If tpoh = 100 Then
                ' Zisti banku z IBAN uctu
                Dim HladanieBankAcc As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.Oid = ? And {1} = ?", NameOf(tBankovyUcet.Organizacia), NameOf(tBankovyUcet.IBAN)), oSaldo.Organizacia.Oid, lVfpDoklad0.iban1)
                Dim XPBankAcc As tBankovyUcet = DajObjekt(Of tBankovyUcet)(luow, HladanieBankAcc, False, "", Nothing)
                If XPBankAcc IsNot Nothing Then
                    oSaldo.BankovyUcet = XPBankAcc
                End If
            End If
        End If
        Dim oSaldoPol As tSaldoPol = Nothing
        ' An existing saldo keeps its first prescription item, so a repeated import overwrites
        ' that item rather than duplicating it; a new saldo always gets a fresh item.
        If nieJePartneraVS Then
            oSaldoPol = oSaldo.PrvyPredpis
            If oSaldoPol Is Nothing Then
                oSaldoPol = New tSaldoPol(luow)
                oSaldoPol.Saldo = oSaldo
                oSaldo.Polozky.Add(oSaldoPol)
            End If

        Else
            oSaldoPol = New tSaldoPol(luow)
            oSaldoPol.Saldo = oSaldo
            oSaldo.Polozky.Add(oSaldoPol)
        End If

        oSaldoPol.Typ = eSaldoPolTyp.predpis
        oSaldoPol.Predpis = oSaldo.Predpis
        oSaldoPol.CisloDokladu = oSaldo.CisloDokladu
        oSaldoPol.Datum = oSaldo.Datum

        oSaldoPol.Ucet = oSaldo.Ucet
        oSaldoPol.HS = oSaldo.HS
        ' The item carries currency and rate only for a non-EUR currency; otherwise it has no
        ' currency and a rate of 0.
        If oSaldo.Mena IsNot Nothing AndAlso oSaldo.Mena.KodMeny <> "EUR" Then
            oSaldoPol.Mena = oSaldo.Mena
            oSaldoPol.Kurz = oSaldo.Kurz
        Else
            oSaldoPol.Mena = Nothing
            oSaldoPol.Kurz = 0
        End If
        oSaldoPol.CmPredpis = oSaldo.CmPredpis
        ' Paid amounts are recomputed from the current items before payments are attached.
        oSaldo.SumujUhradene(True)
        OkPridanieUhrad = True
        If FenrevelParametre.AktUhradyExistDokl Or OkPridanieUhrad Then
            PridajUhradyKDokladu(Nothing, oSaldo, tpoh, luow)
        End If

    End Sub
#End Region

#Region "Korekcie VFP"

    ''' <summary>
    ''' Each r variable is the VFP figure minus the computed figure for one bucket. For example,
    ''' VfpSumaDphS 120.00 and Celkom 119.99 give rCelkom 0.01.
    ''' </summary>
    Private Sub dajHodnotyZaVfpDoklad(DokladNet As tDoklad, uow As UnitOfWorkEcoSun, lVfpDoklad As ObneDor.EcoSun.Dbf.Import.VfpDoklad)
        Dim rZakladNulova As Decimal = DokladNet.VfpSumaBez0 - DokladNet.ZakladNulova
        Dim rZakladZakladna As Decimal = DokladNet.VfpSumaBezV - DokladNet.ZakladZakladna
        Dim rZakladZnizena As Decimal = DokladNet.VfpSumaBezM - DokladNet.ZakladZnizena
        Dim rDphZakladna As Decimal = DokladNet.VfpScDphV - DokladNet.DphZakladna
        Dim rDphZnizena As Decimal = DokladNet.VfpScDphM - DokladNet.DphZnizena
        Dim rCelkom As Decimal = DokladNet.VfpSumaDphS - DokladNet.Celkom
        Dim rCmCelkom As Decimal = DokladNet.VfpSumaZah - DokladNet.CmCelkom
        If lVfpDoklad IsNot Nothing Then
            If Not Not DataSpolFun.MaHodnotu(lVfpDoklad.typ) Then
                ' And does not short-circuit, so DokladNet is cast to tDokladFenrevelShop for every
                ' document with a typ, even when the prefix is neither "08" nor "18". A different
                ' document type throws here. A domestic 08/18 document with no currency data
                ' ignores the foreign-currency difference.
                If (lVfpDoklad.typ.Substring(0, 2) = "08" Or lVfpDoklad.typ.Substring(0, 2) = "18") And CType(DokladNet, tDokladFenrevelShop).Kurz = 0 And CType(DokladNet, tDokladFenrevelShop).Mena Is Nothing And DokladNet.CmCelkom = 0 Then rCmCelkom = 0
            End If

        End If

        ' Any nonzero difference triggers a correction, but only when the document already has at
        ' least one VAT line; with none, nothing changes.
        If rZakladNulova <> 0 Or rZakladZakladna <> 0 Or rZakladZnizena <> 0 Or rDphZakladna <> 0 Or rDphZnizena <> 0 Or rCelkom <> 0 Or rCmCelkom <> 0 Then


            Dim ZoznamDphPoloziek = DokladNet.DphPolozkyBase
            If ZoznamDphPoloziek.Count > 0 Then
                ' The rate comes from the first VAT line. A missing rate falls back to the
                ' standard rate valid on DatumDanPln. A zero rate is replaced by the reduced rate
                ' and then by the standard rate, so the standard rate wins when both VAT
                ' differences are nonzero.
                Dim lDphSadzba As VatRate = CType(ZoznamDphPoloziek(0), tDphBase).DphSadzba

                If lDphSadzba Is Nothing Then
                    lDphSadzba = VatRate.DajPlatnuSadzbu(VatType.Základná, DokladNet.DatumDanPln, uow)
                Else
                    If lDphSadzba.TypDph = VatType.Nulová Then
                        If rDphZnizena <> 0 Then lDphSadzba = VatRate.DajPlatnuSadzbu(VatType.Znížená, DokladNet.DatumDanPln, uow) ' pridane kvoli FA1 v2021r, bola so sadzbou 20%, a mala infodph z_p3
                        If rDphZakladna <> 0 Then lDphSadzba = VatRate.DajPlatnuSadzbu(VatType.Základná, DokladNet.DatumDanPln, uow)
                    End If

                End If

                dajKorekciuVFP1(DokladNet, rZakladNulova, rZakladZakladna, rZakladZnizena, rDphZakladna, rDphZnizena, rCelkom, rCmCelkom, uow, lDphSadzba)

                ' Recalculation runs after the correction line is written, so the document totals
                ' include it.
                DokladNet.Prepocet()

            End If
        End If

    End Sub

    ''' <summary>
    ''' The correction line is found by rate and the VfpCmCelkom character, so running again
    ''' overwrites it instead of adding another. tDokladOPF gets a tDphNedanova and other documents
    ''' get a VatItem. Properties are first copied from the first VAT line and then the amounts are
    ''' overwritten.
    ''' </summary>
    Private Sub dajKorekciuVFP1(DokladNet As tDoklad, rZakladNulova As Decimal, rZakladZakladna As Decimal, rZakladZnizena As Decimal, rDphZakladna As Decimal, rDphZnizena As Decimal, rCelkom As Decimal, rCmCelkom As Decimal, uow As UnitOfWorkEcoSun, lDphSadzba As VatRate)
        Dim ZoznamDphPoloziek = DokladNet.DphPolozkyBase

        Dim lPol As tDphBase = Nothing
        lPol = ZoznamDphPoloziek.NajdiObjekt(CriteriaOperator.Parse("DphSadzba=? And CharakterPolozky=?", lDphSadzba, eCharakterPolozkyDph.VfpCmCelkom))
        If lPol Is Nothing Then
            If TypeOf (DokladNet) Is tDokladOPF Then
                lPol = New tDphNedanova(uow)
            Else
                lPol = New VatItem(uow)
            End If
            DokladNet.DphPolozkyBase.Add(lPol)
        End If
        Dim pol = CType(ZoznamDphPoloziek(0), XPObjectObneDor)
        lPol.ImportPropertyFrom(pol, False)

        lPol.DphSadzba = lDphSadzba
        lPol.Celkom = rCelkom
        ' Base differences of 0, 0.01 and 0 and VAT differences of 0.02 and 0 give Zaklad 0.01 and
        ' Dph 0.02. Celkom is the total difference from VFP, not Zaklad plus Dph.
        lPol.Zaklad = rZakladNulova + rZakladZakladna + rZakladZnizena
        lPol.Dph = rDphZakladna + rDphZnizena

        ' The report, KV and pre-deduction figures are set equal to the raw amounts, so every
        ' report sees the correction unchanged.
        lPol.CelkomVykaz = lPol.Celkom
        lPol.DphVykaz = lPol.Dph
        lPol.DphVykazKV = lPol.Dph
        lPol.ZakladVykaz = lPol.Zaklad

        lPol.CelkomPredOdpoctom = lPol.Celkom
        lPol.DphPredOdpoctom = lPol.Dph
        lPol.ZakladPredOdpoctom = lPol.Zaklad

        ' The whole currency difference goes to the base, and the currency VAT is fixed at zero.
        lPol.CmZaklad = rCmCelkom
        lPol.CmDph = 0
        lPol.CmCelkom = rCmCelkom
        lPol.CharakterPolozky = eCharakterPolozkyDph.VfpCmCelkom

    End Sub

    Private Sub AktualizujDphPodlaVFP(DokladNet As tDoklad, lVfpDoklad As ObneDor.EcoSun.Dbf.Import.VfpDoklad)
        Dim lPol = DokladNet.DphPolozkyBase
        Dim lVfpDokladExterny = CType(lVfpDoklad, ObneDor.EcoSun.Dbf.Import.VfpDokladExterny)

        ' The As VatItem loop variable casts each line, so the collection is expected to hold
        ' VatItem objects.
        For Each lDph As VatItem In lPol
            Dim lObdobieDph As ObdDPH = Nothing
            If ZoznamObdobiDPH IsNot Nothing Then
                ' The period is the entry in ZoznamObdobiDPH whose datum_po falls in the VFP VAT
                ' year and month.
                lObdobieDph = ZoznamObdobiDPH.Where(Function(o) o.datum_po.Year = lVfpDokladExterny.rok_dph AndAlso o.datum_po.Month = lVfpDokladExterny.mes_dph).Select(Function(o) o).FirstOrDefault
            End If
            If lObdobieDph Is Nothing Then
                ' Without a matching period, the report date is moved only when its month differs
                ' and the VFP year is positive with a month from 1 to 12. For example, month 3 of
                ' year Y gives the first of March of Y.
                If Not lDph.DatumVykaz.Month = lVfpDokladExterny.mes_dph And lVfpDokladExterny.rok_dph > 0 And lVfpDokladExterny.mes_dph > 0 And lVfpDokladExterny.mes_dph <= 12 Then
                    lDph.DatumVykaz = New Date(Convert.ToInt32(lVfpDokladExterny.rok_dph), Convert.ToInt32(lVfpDokladExterny.mes_dph), 1)
                    lDph.DatumKV = lDph.DatumVykaz
                End If
            Else
                ' With a period, a report date from datum_od through the whole of datum_po is
                ' kept; any other date is clamped to datum_po.
                lDph.DatumVykaz = If(lDph.DatumVykaz.Date >= lObdobieDph.datum_od.Date And lDph.DatumVykaz.Date < lObdobieDph.datum_po.Date.AddDays(1), lDph.DatumVykaz, lObdobieDph.datum_po.Date)
                lDph.DatumKV = lDph.DatumVykaz
            End If

        Next

        ' Only Pe documents get VAT reduction. Manual mode sets the standard and reduced totals
        ' directly. Otherwise krat_perc scales every line with nonzero report VAT, for example
        ' krat_perc 40 turns DphVykaz 50 into 20.
        If TypeOf (lVfpDoklad) Is ObneDor.EcoSun.Dbf.Import.Pe Then
            Dim lFoxPrihDok As ObneDor.EcoSun.Dbf.Import.Pe = lVfpDoklad
            Dim lEcoPrihDok As tDokladPE = DokladNet

            If lFoxPrihDok.krat_rucne Then
                KorekciaManualKratenia(lPol, lFoxPrihDok, VatType.Základná, lFoxPrihDok.krat_dphv)
                KorekciaManualKratenia(lPol, lFoxPrihDok, VatType.Znížená, lFoxPrihDok.krat_dphm)
            Else
                If lFoxPrihDok.krat_je Then
                    Dim lDphPolozky As List(Of VatItem) = lPol.Cast(Of VatItem)().Where(Function(x) x.DphVykaz <> 0).ToList
                    Dim lPomer As Decimal = lFoxPrihDok.krat_perc / 100
                    For Each lDphPol As VatItem In lDphPolozky
                        lDphPol.ZakladVykaz = lDphPol.ZakladVykaz * lPomer
                        lDphPol.DphVykaz = lDphPol.DphVykaz * lPomer
                        lDphPol.DphVykazKV = lDphPol.DphVykazKV * lPomer
                    Next
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Scales the lines of one VAT type so their DphVykaz sums to krat_dph. The method exits early
    ''' when krat_dph is zero or the current sum is zero, since the ratio would be meaningless or
    ''' divide by zero.
    ''' </summary>
    Private Sub KorekciaManualKratenia(lZoznamDphPoloziek As XPCollection, lVfpDokladPE As ObneDor.EcoSun.Dbf.Import.Pe, TypDph As VatType, krat_dph As Decimal)

        If krat_dph = 0 Then Exit Sub
        Dim lDphPolozky As List(Of VatItem) = lZoznamDphPoloziek.Cast(Of VatItem).Where(Function(x) x.TypDph = TypDph).ToList
        Dim lCelkom = lDphPolozky.Sum(Function(x) x.DphVykaz)
        If lCelkom = 0 Then Exit Sub
        Dim lPomer As Decimal = krat_dph / lCelkom
        If lDphPolozky.Count > 0 Then
            For Each lDphPol As VatItem In lDphPolozky

                lDphPol.ZakladVykaz = lDphPol.ZakladVykaz * lPomer
                lDphPol.DphVykaz = lDphPol.DphVykaz * lPomer
                lDphPol.DphVykazKV = lDphPol.DphVykazKV * lPomer
            Next

            Dim lCelkomKratene As Decimal = lDphPolozky.Sum(Function(x) x.DphVykaz)
            If lCelkomKratene <> krat_dph Then
                lDphPolozky(0).DphVykaz = lDphPolozky(0).DphVykaz + (krat_dph - lCelkomKratene)
                lDphPolozky(0).DphVykazKV = lDphPolozky(0).DphVykazKV + (krat_dph - lCelkomKratene)
            End If
        End If

    End Sub

#End Region

#Region "Oprav JCD podlia typ"

    Private Sub PridajPolozkyJCD(uow As UnitOfWorkEcoSun, lVfpDoklad As ObneDor.EcoSun.Dbf.Import.VfpDoklad, DokladNet As tDokladFS)
        ' When Typ or TypPohybu is missing, the lifted comparison yields Nothing, which If treats
        ' as false, so the method goes on. Only a present code other than 130 exits.
        If DokladNet.Typ?.TypPohybu?.Kod <> 130 Then Exit Sub
        ' Each nonzero VFP JCD sum writes one line at its percentage, and the zero-rate sum is
        ' resolved by VAT type instead of percentage.
        If lVfpDoklad.suma_jcdv <> 0 Then ZapisPolozkuJCD25(uow, lVfpDoklad, DokladNet, velka_dan, lVfpDoklad.suma_jcdv)
        If lVfpDoklad.suma_j24v <> 0 Then ZapisPolozkuJCD25(uow, lVfpDoklad, DokladNet, velka_d24, lVfpDoklad.suma_j24v)
        If lVfpDoklad.suma_jcdm <> 0 Then ZapisPolozkuJCD25(uow, lVfpDoklad, DokladNet, mala_dan, lVfpDoklad.suma_jcdm)
        If lVfpDoklad.suma_j24m <> 0 Then ZapisPolozkuJCD25(uow, lVfpDoklad, DokladNet, mala_d24, lVfpDoklad.suma_j24m)
        If lVfpDoklad.suma_j25m <> 0 Then ZapisPolozkuJCD25(uow, lVfpDoklad, DokladNet, mala_d25, lVfpDoklad.suma_j25m)
        If lVfpDoklad.suma_jcd0 <> 0 Then ZapisPolozkuJCD(uow, lVfpDoklad, DokladNet, VatType.Nulová, lVfpDoklad.suma_jcd0)

    End Sub

    ''' <summary>
    ''' The rate is chosen in order: the given percentage valid on DatumDanPln, then any rate with
    ''' that percentage, then the configured standard rate, or the reduced one when the percentage
    ''' is below 20. The line is matched on supply code D02 and rate, so when two percentages
    ''' resolve to the same rate, the later call's price overwrites the earlier one.
    ''' </summary>
    Private Sub ZapisPolozkuJCD25(uow As UnitOfWorkEcoSun, lVfpDoklad As ObneDor.EcoSun.Dbf.Import.VfpDoklad, DokladNet As tDokladFS, percento As Decimal, lCenaBezDph As Decimal)
        Dim lDphPlnenie As tDphPlnenie = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod=?", "D02"))
        Dim lDphSadz As VatRate = uow.FindObject(Of VatRate)(CriteriaOperator.Parse(String.Format("({0}=?) And ({1} <= ?) And ({2} >= ?)", NameOf(VatRate.Percento), NameOf(VatRate.PlatnostOd), NameOf(VatRate.PlatnostDo)), percento, DokladNet.DatumDanPln, DokladNet.DatumDanPln))
        If lDphSadz Is Nothing Then
            lDphSadz = uow.FindObject(Of VatRate)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(VatRate.Percento)), percento))
        End If
        If lDphSadz Is Nothing Then
            Dim lDPHSadzb As Integer = uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH
            If percento < 20 Then lDPHSadzb = uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH
            lDphSadz = uow.FindObject(Of VatRate)(CriteriaOperator.Parse(String.Format("{0}=? ", NameOf(VatRate.Percento)), lDPHSadzb))
        End If
        Dim lPol As SalesItem = DokladNet.Polozky.NajdiObjekt(CriteriaOperator.Parse(String.Format("{0}=? and {1}=? ", NameOf(DocumentItem.DphPlnenie), NameOf(DocumentItem.DphSadzba)), lDphPlnenie, lDphSadz))
        If lPol Is Nothing Then
            lPol = New SalesItem(uow)
            lPol.SkladKarta = tKarta.PriradKartuBodkovuNaSklad(uow, Nothing)
            lPol.DphPlnenie = lDphPlnenie
            lPol.DphSadzba = lDphSadz
            lPol.Cislo = "."
            lPol.Nazov = "JCD"
            lPol.Prijem = 1
            ' The line is a placeholder item quantity of 1 in both units, carrying only the price
            ' without VAT set below.
            lPol.Prijem_mj = 1
            DokladNet.Polozky.Add(lPol)
        End If
        lPol.CenaBezDph = lCenaBezDph
    End Sub

    ''' <summary>
    ''' The rate valid on DatumDanPln for the given type is swapped for the configured standard or
    ''' reduced percentage when the two differ and such a rate exists. A zero rate is kept as found.
    ''' </summary>
    Private Sub ZapisPolozkuJCD(uow As UnitOfWorkEcoSun, lVfpDoklad As ObneDor.EcoSun.Dbf.Import.VfpDoklad, DokladNet As tDokladFS, lDphTyp As VatType, lCenaBezDph As Decimal)
        Dim lDphPlnenie As tDphPlnenie = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod=?", "D02"))
        Dim lDphSadz As VatRate = VatRate.DajPlatnuSadzbu(lDphTyp, DokladNet.DatumDanPln, uow)

        If lDphSadz.TypDph = VatType.Základná And lDphSadz.Percento <> uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH() Then
            Dim lDphSadzb As VatRate = uow.FindObject(Of VatRate)(CriteriaOperator.Parse(String.Format("{0}=? ", NameOf(VatRate.Percento)), uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
            If lDphSadzb IsNot Nothing Then lDphSadz = lDphSadzb
        End If
        If lDphSadz.TypDph = VatType.Znížená And lDphSadz.Percento <> uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH() Then
            Dim lDphSadzb As VatRate = uow.FindObject(Of VatRate)(CriteriaOperator.Parse(String.Format("{0}=? ", NameOf(VatRate.Percento)), uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH))
            If lDphSadzb IsNot Nothing Then lDphSadz = lDphSadzb
        End If

        Dim lPol As SalesItem = DokladNet.Polozky.NajdiObjekt(CriteriaOperator.Parse(String.Format("{0}=? and {1}=? ", NameOf(DocumentItem.DphPlnenie), NameOf(DocumentItem.DphSadzba)), lDphPlnenie, lDphSadz))
        If lPol Is Nothing Then
            lPol = New SalesItem(uow)
            lPol.SkladKarta = tKarta.PriradKartuBodkovuNaSklad(uow, Nothing)
            lPol.DphPlnenie = lDphPlnenie
            lPol.DphSadzba = lDphSadz
            lPol.Cislo = "."
            lPol.Nazov = "JCD"
            lPol.Prijem = 1
            lPol.Prijem_mj = 1
            DokladNet.Polozky.Add(lPol)
        End If
        lPol.CenaBezDph = lCenaBezDph
    End Sub

#End Region

End Class
