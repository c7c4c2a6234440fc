' Imports cash-register documents, bank statement documents and posting templates from rows of a
' dbf source into XPO business objects, each in the caller's unit of work. Each row-import method
' first maps the DataRow to a typed record with DajVfpDbf. It then finds the existing header and
' item by their natural keys or creates them, which makes re-importing a row an update rather than
' a duplicate. Referenced catalog records come from DajObjekt, and a bare record is created when a
' lookup finds nothing. Every row ends with its own CommitChanges, and NapocetDphPokladnaDok is a
' separate later pass that recalculates VAT and totals for every stored cash document.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Partial Public Class ImportVfpPU
    Inherits ImportVfpEcosun

    Private Sub ImportPokladnaDok(row As DataRow, uow As UnitOfWorkEcoSun)
        ' Maps one source cash row to a typed record. One row is one item line of a cash document,
        ' so several rows share the same header keys.
        Dim vfpPok As Pokladna = DajVfpDbf(Of Pokladna)(row)

        Dim lPokladna As String = vfpPok.pokladna.ToString
        Dim lDruh As String = vfpPok.druh
        Dim lCisDok As String = vfpPok.cisdok
        Dim lDatum As String = vfpPok.datum
        Dim lZaznam As String = vfpPok.zaznam
        Dim lMena As String = vfpPok.mena
        Dim lUcet As String = vfpPok.ucet
        Dim ltyp_pokl As String = vfpPok.typ_pokl
        Dim lpoc_meny As Integer = vfpPok.poc_meny
        Dim lhs As String = vfpPok.hs
        Dim lzak As String = vfpPok.zak

        ' Looks up the header by register number, document kind and document number, the same
        ' three values the item lookup below uses. New headers get the owner from lOrginalOID and
        ' start as non-simplified documents.
        Dim PokladnicnyDoklad As tPokladnicnyDoklad = uow.FindObject(Of tPokladnicnyDoklad)(CriteriaOperator.Parse(String.Format("Pokladna.Cislo=? And DruhDokladu.Druh=? And {0} =?", NameOf(tPokladnicnyDoklad.CisloDokladu)), lPokladna, lDruh, lCisDok))
        If PokladnicnyDoklad Is Nothing Then
            PokladnicnyDoklad = New tPokladnicnyDoklad(uow)
            lOrginalOID.PridelVlastnikaZaznamu(PokladnicnyDoklad)
            PokladnicnyDoklad.ZjednodusenyDoklad = False  'docasne
        End If
        ' The register is resolved by its number on every run. A number with no catalog entry gets
        ' a bare tPokladna with only Cislo set and logging switched off.
        PokladnicnyDoklad.Zaradeny = True
        PokladnicnyDoklad.Pokladna = DajObjekt(Of tPokladna)("Cislo", vfpPok.pokladna.ToString, uow, True)
        If PokladnicnyDoklad.Pokladna Is Nothing Then
            Dim newPok As New tPokladna(uow)
            newPok.WriteLog = False
            newPok.Cislo = vfpPok.pokladna.ToString
            PokladnicnyDoklad.Pokladna = newPok
        End If

        PokladnicnyDoklad.Datum = vfpPok.datum
        ' Only an uppercase "P" counts as an income here. Any other value, including lowercase
        ' "p", makes the document an expense, while the VAT helper also accepts lowercase "p".
        If vfpPok.pv = "P" Then
            PokladnicnyDoklad.PV = ePoklPohyb.Príjem
        Else
            PokladnicnyDoklad.PV = ePoklPohyb.Výdaj
        End If

        PokladnicnyDoklad.DruhDokladu = DajObjekt(Of tDruhUctDokladu)("Druh", vfpPok.druh, uow, True)
        If PokladnicnyDoklad.DruhDokladu Is Nothing Then
            Dim newDr As New tDruhUctDokladu(uow)
            newDr.WriteLog = False
            newDr.Druh = vfpPok.druh
            PokladnicnyDoklad.DruhDokladu = newDr
        End If
        ' CLng throws if cisdok is not numeric, so a malformed row stops the import before the
        ' commit.
        PokladnicnyDoklad.CisloDokladu = CLng(vfpPok.cisdok)

        ' A zero rate marks a domestic-currency document. With a non-zero rate the document is
        ' flagged foreign, and Mena and Kurz are taken from the row.
        If vfpPok.kurz = 0 Then  'zaciatky mozu byt v KCS
            PokladnicnyDoklad.CudziaMena = False
        Else
            PokladnicnyDoklad.CudziaMena = True
            PokladnicnyDoklad.Mena = DajObjekt(Of tMena)("KodMeny", vfpPok.mena, uow, True)
            PokladnicnyDoklad.Kurz = vfpPok.kurz
        End If

        ' Finds the item by the header keys plus the source item number poloz. A second row with
        ' the same four values overwrites the earlier item instead of adding a new one.
        Dim pokladnicnyDokladPol As tPokladnicnyDokladPol = uow.FindObject(Of tPokladnicnyDokladPol)(
            CriteriaOperator.Parse(String.Format("PokladnaDoklad.Pokladna.Cislo=? And PokladnaDoklad.DruhDokladu.Druh=? And PokladnaDoklad.CisloDokladu=? And {0}=?", NameOf(tPokladnicnyDokladPol.Polozka)), lPokladna, lDruh, lCisDok, vfpPok.poloz))

        If pokladnicnyDokladPol Is Nothing Then
            pokladnicnyDokladPol = New tPokladnicnyDokladPol(uow)
            lOrginalOID.PridelVlastnikaZaznamu(pokladnicnyDokladPol)
        End If
        pokladnicnyDokladPol.Zaznam = vfpPok.zaznam

        'Zjednoduseny ucet
        PokladnicnyDoklad.ERP = False
        ' B3 or D2 marks the document as simplified and D1 marks it as ERP. ERP is reset to False
        ' first, so only D1 leaves it True, and ZjednodusenyDoklad is only ever raised here, never
        ' cleared.
        If vfpPok.dph_kvykaz = "B3" Or vfpPok.dph_kvykaz = "D2" Then
            PokladnicnyDoklad.ZjednodusenyDoklad = True
        End If
        If vfpPok.dph_kvykaz = "D1" Then
            PokladnicnyDoklad.ERP = True
        End If

        pokladnicnyDokladPol.Polozka = CInt(vfpPok.poloz)
        pokladnicnyDokladPol.Poznamka = vfpPok.poznamka
        pokladnicnyDokladPol.Komu = vfpPok.osoba
        ' Truncates the variable symbol to 25 characters, for example a 30-character cfa keeps
        ' only its first 25.
        If vfpPok.cfa.Length > 25 Then
            pokladnicnyDokladPol.VS = vfpPok.cfa.Substring(0, 25)
        Else
            pokladnicnyDokladPol.VS = vfpPok.cfa
        End If
        ' The document counts as posted when zauc is "A" or "F", and as not posted for any other
        ' value.
        PokladnicnyDoklad.Zauct = If((vfpPok.zauc = "A" Or vfpPok.zauc = "F"), True, False)

        If Not String.IsNullOrEmpty(vfpPok.cbu) Then
            ' Here the organization goes on the header, while the bank import sets it on the item.
            PokladnicnyDoklad.Organizacia = DajObjekt(Of tOrganizacia)("IdOrganizacie", vfpPok.cbu, uow, True)
        End If
        '-------------------------------------------------------------
        ' Ucet  a granularny report
        '-------------------------------------------------------------
        pokladnicnyDokladPol.Ucet = GetAnalytika(uow, vfpPok.pucet)

        '---------------------------------------------------------------
        'Hospodarske stredisko a zakazka
        '---------------------------------------------------------------
        If Not String.IsNullOrEmpty(vfpPok.phs) Then
            ' Cost centre and order are assigned only when their source fields are non-empty, so
            ' an empty field keeps whatever an earlier import set.
            pokladnicnyDokladPol.HS = DajObjekt(Of tHS)("Cislo", vfpPok.phs, uow, True)
        End If

        '---------------------------------------------------------------
        'Zakazka
        '---------------------------------------------------------------
        If Not String.IsNullOrEmpty(vfpPok.zak) Then
            pokladnicnyDokladPol.Zakazka = DajObjekt(Of tPripad)("Cislo", vfpPok.zak, uow, True)
        End If

        '---------------------------------------------------------------
        'Predkontacia
        '---------------------------------------------------------------
        If Not String.IsNullOrEmpty(vfpPok.predk) Then
            ' Looks up the posting template by Kod. An unknown code gets a bare template with only
            ' Kod set, unlike ImportPredkontacia, which matches by VfpKod.
            pokladnicnyDokladPol.PredkontaciaPU = DajObjekt(Of tPredkontaciaPU)("Kod", vfpPok.predk, uow, True)
            If pokladnicnyDokladPol.PredkontaciaPU Is Nothing Then
                Dim newPk As New tPredkontaciaPU(uow)
                newPk.WriteLog = False
                newPk.Kod = vfpPok.predk
                pokladnicnyDokladPol.PredkontaciaPU = newPk
            End If
        End If

        '---------------------------------------------------------------
        'OOS 1 hodnota
        '---------------------------------------------------------------
        If PokladnicnyDoklad.Pokladna.Devizova Then
            If vfpPok.pv = "P" Then
                pokladnicnyDokladPol.PrijemCM = vfpPok.prijem
                ' The conversion uses the Kurz assigned above, which is set only when the row's
                ' kurz is non-zero.
                pokladnicnyDokladPol.Prijem = PrepoctyOasis.DajCenuZoZahranicnej(pokladnicnyDokladPol.PrijemCM, PokladnicnyDoklad.Kurz, eZaokruhlenie.Nezaokruhlovat)
                PokladnicnyDoklad.PrijemCM += pokladnicnyDokladPol.PrijemCM
                PokladnicnyDoklad.Prijem += pokladnicnyDokladPol.Prijem
            End If
            If vfpPok.pv = "V" Then
                pokladnicnyDokladPol.VydajCM = vfpPok.vydaj
                pokladnicnyDokladPol.Vydaj = PrepoctyOasis.DajCenuZoZahranicnej(pokladnicnyDokladPol.VydajCM, PokladnicnyDoklad.Kurz, eZaokruhlenie.Nezaokruhlovat)
                PokladnicnyDoklad.VydajCM += pokladnicnyDokladPol.VydajCM
                PokladnicnyDoklad.Vydaj += pokladnicnyDokladPol.Vydaj
            End If
        Else
            ' For a domestic register, the amount, tax base and VAT part come straight from the
            ' row, and only the gross amount is added to the header total.
            If vfpPok.pv = "P" Then
                pokladnicnyDokladPol.Prijem = vfpPok.prijem
                pokladnicnyDokladPol.PrijemZaklad = vfpPok.zaklad
                pokladnicnyDokladPol.PrijemDPH = vfpPok.dph_ciast
                PokladnicnyDoklad.Prijem += vfpPok.prijem
            End If
            If vfpPok.pv = "V" Then
                pokladnicnyDokladPol.Vydaj = vfpPok.vydaj
                pokladnicnyDokladPol.VydajZaklad = vfpPok.zaklad
                pokladnicnyDokladPol.VydajDPH = vfpPok.dph_ciast
                PokladnicnyDoklad.Vydaj += vfpPok.vydaj
            End If
        End If

        '---------------------------------------------------------------------------
        pokladnicnyDokladPol.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", vfpPok.dph_perc, uow, True)
        If pokladnicnyDokladPol.DphSadzba Is Nothing Then
            Dim newDS As New tDphSadzba(uow)
            newDS.WriteLog = False
            newDS.Percento = vfpPok.dph_perc
            pokladnicnyDokladPol.DphSadzba = newDS
        End If


        '-------------------------------------------------------------
        ' DPH plnenie - musi byt vypocitana dan zakladna cast JUZ pri vstupe
        '-------------------------------------------------------------
        PokladnicnyDokladPolImportDPH(uow, vfpPok, pokladnicnyDokladPol)
        '----------------------------------------------------

        PokladnicnyDoklad.Polozky.Add(pokladnicnyDokladPol)
        ' Sets the source item number again after the item is attached to the header, so it keeps
        ' the value the item lookup above searches by.
        pokladnicnyDokladPol.Polozka = CInt(vfpPok.poloz)
        PokladnicnyDoklad.Prepocet()
        ' Commits after every row, so rows already imported stay saved if a later row fails.
        uow.CommitChanges()

    End Sub
    ''' <summary>
    ''' Chooses the VAT fulfilment code for one cash item and sets the item's coefficient flag and
    ''' proportional deduction. The default code comes from the direction: income gives VT04 and
    ''' expense gives PT02. The dan value can replace that default, with dph_perc and dphf refining
    ''' it, and the chosen code is finally resolved to a tDphPlnenie record.
    ''' </summary>
    Private Sub PokladnicnyDokladPolImportDPH(uow As UnitOfWorkEcoSun, VfpPokladna As Pokladna, lPokladnicnyDokladPol As tPokladnicnyDokladPol)

        '-------------------------------------------------------------------------------------
        'OPRAVA PO ROZHOVORE 03 04 2020.
        'avšak DU co sa týka možnosti generovania (pri oprave) 
        '-------------------------------------------------------------------------------------
        '1.	VT04  -> PT02, alebo čisto výdavkový  VT03  - ak existuje výdavok, vytvoríme účtovný predpis VT03. Ak ide o čisto príjmový neuplatnený doklad, k nemu účtovný predpis VT04.
        '      Ostatné potom korektne v rámci mem programu.Doklady, ktoré neuplatňujú pen tie necháme neuplatňujúce, nech sa DPH vo vymeriavacom konaní neuplatní.

        'Kod: PT01 Popis: Prijatá platba - 0 % DPH Typ plnenia: Platba Zdroj financovania: Cudzie zdroje
        'Typ plnenia: Platba Zdroj financovania: Cudzie zdroje

        'Kod: PT02 Popis: Prijatá platba Typ plnenia: Platba Zdroj financovania: Cudzie zdroje
        'Kod: PTK01 Popis: Prijatá platba - krátený odpočet Typ plnenia: Platba Zdroj financovania: Cudzie zdroje x
        'Kod: PTK02 Popis: Prijatá platba krátený nárok Typ plnenia: Platba Zdroj financovania: Cudzie zdroje
        'Kod: PTU01 Popis: Prijaté zálohové platby - 0 % DPH Typ plnenia: Zálohová platba(prijatá) Zdroj financovania: Cudzie zdroje
        'Kod: PTU02 Popis: Prijaté zálohové platby - nezapočítaná Typ plnenia: Zálohová platba(prijatá) Zdroj financovania: Cudzie zdroje
        'Kod: PTUZ Popis: Prijaté zálohové platby - započítaná Typ plnenia: Zálohová platba(prijatá) Zdroj financovania: Cudzie zdroje
        'Kod: PZ Popis: Prijaté záloh. platby - poskytnutie plnenia, ktorého poskytnutie kryla atd.
        'Kod: PEU01 Popis: Prijatá platba - 0 % DPH Typ plnenia: Platba Zdroj financovania: Eurofondy
        'Kod: N01 Popis: Nezdaniteľný obrat Typ plnenia: Nezdaniteľný Zdroj financovania: Bez financovania

        Dim DphPlnenieKod As String = "xxxxx"
        If VfpPokladna.pv = "p" Or VfpPokladna.pv = "P" Then
            DphPlnenieKod = "VT04"
        Else
            DphPlnenieKod = "PT02"
        End If

        ' riesi prirazku nesprave predkontovane
        Select Case VfpPokladna.dan
            Case "VTUZ"
                ' Several codes are assigned here one after another, and the code that results for
                ' a zero rate is N01.
                If VfpPokladna.dph_perc = 0 Then
                    DphPlnenieKod = "VT01"  'Prijaté zaloh. platby - 0 % DPH
                    DphPlnenieKod = "VT02" 'Prijaté zálohové platby - nezapočítaná
                    DphPlnenieKod = "N01" 'nedanitelny
                Else
                    ' With a non-zero rate, P and D end with VT04 and F gives N01. Any other dphf
                    ' keeps the direction default. Exit Select only leaves this inner Select.
                    Select Case VfpPokladna.dphf
                        Case "P" ' prenost odpocet
                            'Pusobenie zastupitela
                            DphPlnenieKod = "VT03" 'PZ - poskytnutie plnenia, ktorého poskytnutie kryla atd.
                            DphPlnenieKod = "VT04" 'pohladavka
                            Exit Select
                        Case "F" ' krateny odopocet - nedaniteľný obrat
                            DphPlnenieKod = "N01" 'nedanitelny
                            Exit Select
                        Case "D"
                            DphPlnenieKod = "VT03" 'PZ - poskytnutie plnenia, ktorého poskytnutie kryla atd.
                            DphPlnenieKod = "VT04" 'pohladavka
                            Exit Select
                    End Select
                End If

            ' VEU, V3O and VVMD all map to the non-taxable code N01, whatever the rate and flags.
            Case "VEU"
                DphPlnenieKod = "N01" 'nedanitelny

            Case "V3O"
                DphPlnenieKod = "N01"

            Case "VVMD" ' invest doklady opravne polozky
                DphPlnenieKod = "N01"

            Case "PTUZ"
                ' The zero-rate path ends with N02. Otherwise the code starts as PT02: N and F
                ' switch it to PT01, and X keeps PT02 but marks the item for the coefficient.
                If VfpPokladna.dph_perc = 0 Then
                    DphPlnenieKod = "PT01"  'prijate slaz. Platby
                    DphPlnenieKod = "N02"
                Else
                    DphPlnenieKod = "PT02"
                    Select Case VfpPokladna.dphf
                        Case "P" ' prenost odpocet
                            DphPlnenieKod = "PT02" '(strana dane nezdaniteľný obrat)
                        Case "N" ' normalny
                            DphPlnenieKod = "PT01"
                        Case "X" '(Zakázka menej ako 5000 XUL) da sa nasdtavit
                            DphPlnenieKod = "PT02"
                            lPokladnicnyDokladPol.Koeficient = True
                        Case "F" ' krateny odopocet - nedaniteľný obrat
                            DphPlnenieKod = "PT01" '(strana dane nezd obrat)
                        Case "D"
                            DphPlnenieKod = "PT02"
                    End Select
                End If

            Case "PEU"
                ' Both branches leave the code as N02. The dphf cases are overwritten by the
                ' assignment after the inner Select, so dphf only matters here through X, which
                ' sets Koeficient.
                If VfpPokladna.dph_perc = 0 Then
                    DphPlnenieKod = "N02" 'neda neobrat
                Else
                    DphPlnenieKod = "N02" '(strana dane nezdaniteľný obrat)
                    Select Case VfpPokladna.dphf
                        Case "P" ' prenost odpocet
                            DphPlnenieKod = "PEU02" 'eurofond
                        Case "N" ' normalny
                            DphPlnenieKod = "PEU01" 'eúrofond
                        Case "X" '(Zakázka menej ako 5000 XUL) da sa nasdtavit
                            DphPlnenieKod = "PEU02"  ' zdaniteľna platba
                            lPokladnicnyDokladPol.Koeficient = True ' da sa nastavit
                        Case "F" ' krateny odopocet - nedaniteľný obrat
                            DphPlnenieKod = "PEU01" 'eurofond
                        Case "D"
                            DphPlnenieKod = "PEU02" 'odpocet eurofond

                    End Select
                    DphPlnenieKod = "N02"
                End If


            Case "P3O"
                ' As with PEU, both branches end with N02, and dphf "X" only sets the coefficient
                ' flag.
                If VfpPokladna.dph_perc = 0 Then
                    DphPlnenieKod = "N02" 'neda neobrat
                Else

                    DphPlnenieKod = "PTK02"
                    Select Case VfpPokladna.dphf
                        Case "P" ' prenost odpocet
                            DphPlnenieKod = "PTK02" '(strana dane nezdaniteľný obrat)
                        Case "N" ' normalny
                            DphPlnenieKod = "PTK01" 'prijata platba
                        Case "X" '(Zakázka menej ako 5000 XUL) da sa nasdtavit
                            lPokladnicnyDokladPol.Koeficient = True
                            DphPlnenieKod = "PTK02"  ' zdaniteľna platba
                        Case "F" ' krateny odopocet - nedaniteľný obrat
                            DphPlnenieKod = "PTK01" 'nzaniteľná platba
                        Case "D"
                            DphPlnenieKod = "PTK02" 'odlipocet platba
                    End Select
                    DphPlnenieKod = "N02" 'neda neobrat
                End If

            Case "PDOV"
                ' A zero rate gives D01 and any other rate gives D02. dphf "X" additionally sets
                ' the coefficient flag.
                If VfpPokladna.dph_perc = 0 Then
                    DphPlnenieKod = "D01"
                Else
                    DphPlnenieKod = "D02"
                    Select Case VfpPokladna.dphf
                        Case "X" '(Zakázka menej ako 5000 XUL) da sa nasdtavit
                            lPokladnicnyDokladPol.Koeficient = True
                    End Select
                End If
        End Select

        '---------------------------------------------------------------
        'Pomerny odpocet
        '---------------------------------------------------------------
        If VfpPokladna.krat_perc <> 0 Then
            lPokladnicnyDokladPol.PomernyOdpocet = 100 - VfpPokladna.krat_perc
        Else
            lPokladnicnyDokladPol.PomernyOdpocet = 0
        End If

        ' A code with no catalog entry is created as a bare tDphPlnenie with only Kod set and
        ' logging switched off.
        lPokladnicnyDokladPol.DphPlnenie = DajObjekt(Of tDphPlnenie)("Kod", DphPlnenieKod, uow, True)
        If lPokladnicnyDokladPol.DphPlnenie Is Nothing Then
            Dim newDP As New tDphPlnenie(uow)
            newDP.WriteLog = False
            newDP.Kod = DphPlnenieKod
            lPokladnicnyDokladPol.DphPlnenie = newDP
        End If

    End Sub

    ''' <summary>
    ''' Runs after the rows are imported, in its own unit of work built from oAplikaciaData. It
    ''' loads every stored cash document, reports and logs each one, recalculates its VAT and
    ''' totals, and commits per document.
    ''' </summary>
    Private Sub NapocetDphPokladnaDok()
        Using uow As New UnitOfWorkEcoSun(DirectCast(oAplikaciaData, ObneDor.Fw.Data.AplikaciaData))
            Dim coll As New XPCollection(Of tPokladnicnyDoklad)(uow)
            For Each p As tPokladnicnyDoklad In coll
                InfoText = String.Format("Pokladňa {0} : doklad č.{1} ", p.Pokladna.Cislo, p.CisloDokladu)
                ImportPriebeh(InfoText, String.Empty, String.Empty, -7, False, False)
                zapisLogovyRiadok(InfoText)

                p.AktualizujDPHaSumar()
                uow.CommitChanges()
            Next
        End Using
    End Sub


    '+++++++++++++++++++++++++++++ BANKA ++++++++++++++++++++++++++++++++++++++++++++
    Private Sub ImportBankaDok(row As DataRow, uow As UnitOfWorkEcoSun)
        ' Maps one source bank row, one statement line, to a typed record. The statement number
        ' vypis acts as the document number.
        Dim vfpBan As Banka = DajVfpDbf(Of Banka)(row)

        Dim lBanka As String = vfpBan.banka.ToString
        Dim lDruh As String = vfpBan.druh
        Dim lCisDok As String = vfpBan.vypis
        Dim lDatum As String = vfpBan.datum
        Dim lZaznam As String = vfpBan.zaznam
        Dim lMena As String = vfpBan.mena
        Dim lUcet As String = vfpBan.pucet
        Dim ltyp_pokl As String = vfpBan.ptyp
        Dim lpoc_meny As Integer = vfpBan.poc_meny
        Dim lhs As String = vfpBan.phs
        Dim lzak As String = vfpBan.zak

        ' The header is found by bank number, document kind and statement number. A new header
        ' gets its owner from lOrginalOID.
        Dim BankovyDoklad As tBankovyDoklad = uow.FindObject(Of tBankovyDoklad)(CriteriaOperator.Parse(String.Format("Banka.Cislo=? And DruhDokladu.Druh=? And {0} =?", NameOf(tBankovyDoklad.CisloDokladu)), lBanka, lDruh, vfpBan.vypis))

        If BankovyDoklad Is Nothing Then
            BankovyDoklad = New tBankovyDoklad(uow)
            lOrginalOID.PridelVlastnikaZaznamu(BankovyDoklad)
        End If
        BankovyDoklad.Banka = DajObjekt(Of tBanka)("Cislo", vfpBan.banka.ToString, uow, True)
        If BankovyDoklad.Banka Is Nothing Then
            Dim newBan As New tBanka(uow)
            newBan.WriteLog = False
            newBan.Cislo = vfpBan.banka.ToString
            BankovyDoklad.Banka = newBan
        End If
        BankovyDoklad.Datum = vfpBan.datum

        BankovyDoklad.DruhDokladu = DajObjekt(Of tDruhUctDokladu)("Druh", vfpBan.druh, uow, True)
        If BankovyDoklad.DruhDokladu Is Nothing Then
            Dim newDr As New tDruhUctDokladu(uow)
            newDr.WriteLog = False
            newDr.Druh = vfpBan.druh
            BankovyDoklad.DruhDokladu = newDr
        End If
        ' CLng throws on a non-numeric statement number, so the row is not committed.
        BankovyDoklad.CisloDokladu = CLng(vfpBan.vypis)

        ' Unlike cash items, bank items are matched only by the source record number Zaznam, not
        ' by header and item number.
        Dim bankovyDokladPol As tBankovyDokladPol = uow.FindObject(Of tBankovyDokladPol)(
             CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tBankovyDokladPol.Zaznam)), lZaznam))

        If bankovyDokladPol Is Nothing Then
            bankovyDokladPol = New tBankovyDokladPol(uow)
            lOrginalOID.PridelVlastnikaZaznamu(bankovyDokladPol)
        End If

        bankovyDokladPol.Datum = vfpBan.datum
        bankovyDokladPol.Zaznam = vfpBan.zaznam
        bankovyDokladPol.Polozka = CInt(vfpBan.poloz)
        bankovyDokladPol.Poznamka = vfpBan.poznamka
        bankovyDokladPol.Komu = vfpBan.poznamhb
        If vfpBan.cfa.Length > 25 Then
            bankovyDokladPol.VS = vfpBan.cfa.Substring(0, 25)
        Else
            bankovyDokladPol.VS = vfpBan.cfa
        End If


        ' Only "A" marks a bank document as posted, while the cash import also accepts "F".
        If vfpBan.zauct = "A" Then
            BankovyDoklad.Zauct = True
        Else
            BankovyDoklad.Zauct = False
        End If


        If Not String.IsNullOrEmpty(vfpBan.cbu) Then
            ' The organization is set on the item here, not on the header as in the cash import.
            bankovyDokladPol.Organizacia = DajObjekt(Of tOrganizacia)("IdOrganizacie", vfpBan.cbu, uow, True)
        End If


        '-------------------------------------------------------------
        ' Ucet  a granularny report
        '-------------------------------------------------------------
        bankovyDokladPol.Ucet = GetAnalytika(uow, vfpBan.pucet)

        '---------------------------------------------------------------
        'Hospodarske stredisko a zakazka
        '---------------------------------------------------------------
        If Not String.IsNullOrEmpty(vfpBan.phs) Then
            ' Cost centre and order are set only for non-empty source fields, so existing values
            ' survive an empty field.
            bankovyDokladPol.HS = DajObjekt(Of tHS)("Cislo", vfpBan.phs, uow, True)
        End If

        '---------------------------------------------------------------
        'Zakazka
        '---------------------------------------------------------------
        If Not String.IsNullOrEmpty(vfpBan.zak) Then
            bankovyDokladPol.Zakazka = DajObjekt(Of tPripad)("Cislo", vfpBan.zak, uow, True)
        End If


        '---------------------------------------------------------------
        'Predkontacia
        '---------------------------------------------------------------
        If Not String.IsNullOrEmpty(vfpBan.predk) Then
            ' Resolves the posting template by Kod and creates a bare template when none matches.
            bankovyDokladPol.PredkontaciaPU = DajObjekt(Of tPredkontaciaPU)("Kod", vfpBan.predk, uow, True)
            If bankovyDokladPol.PredkontaciaPU Is Nothing Then
                Dim newPk As New tPredkontaciaPU(uow)
                newPk.WriteLog = False
                newPk.Kod = vfpBan.predk
                bankovyDokladPol.PredkontaciaPU = newPk
            End If
        End If
        '---------------------------------------------------------------


        If BankovyDoklad.Banka.Devizova Then
            bankovyDokladPol.Mena = BankovyDoklad.Banka.Mena
            bankovyDokladPol.Kurz = vfpBan.kurz
            bankovyDokladPol.CiastkaCM = vfpBan.ciastka
            bankovyDokladPol.Ciastka = PrepoctyOasis.DajCenuZoZahranicnej(bankovyDokladPol.CiastkaCM, bankovyDokladPol.Kurz, eZaokruhlenie.Nezaokruhlovat)
        Else
            bankovyDokladPol.Ciastka = vfpBan.ciastka
        End If
        ' The sign of the source amount picks the header side. For example, 150 adds 150 to
        ' Kredit, while -80 adds -80 to Debet, so Debet accumulates negative sums and a zero
        ' amount goes to Debet. The foreign-currency totals take ciastkacm from the row, not the
        ' converted item values.
        If vfpBan.ciastka > 0 Then
            BankovyDoklad.Kredit += vfpBan.ciastka
            BankovyDoklad.KreditCM += vfpBan.ciastkacm
        Else
            BankovyDoklad.Debet += vfpBan.ciastka
            BankovyDoklad.DebetCM += vfpBan.ciastkacm
        End If
        If BankovyDoklad.DruhDokladu Is Nothing Then
            Dim newDr As New tDruhUctDokladu(uow)
            newDr.WriteLog = False
            newDr.Druh = vfpBan.druh
            BankovyDoklad.DruhDokladu = newDr
        End If

        BankovyDoklad.Polozky.Add(bankovyDokladPol)
        ' Reassigns the source item number after the item is attached, as in the cash import.
        bankovyDokladPol.Polozka = CInt(vfpBan.poloz)

        BankovyDoklad.Prepocet()
        ' Each bank row is committed on its own.
        uow.CommitChanges()
    End Sub

    '+++++++++++++++++++++++++++++ Predkontacie ++++++++++++++++++++++++++++++++++++++++++++
    Private Sub ImportPredkontacia(row As DataRow, uow As UnitOfWorkEcoSun)
        ' Imports one posting template, matched by its source code in VfpKod. Kod and Nazov are
        ' written only when the template is first created, while account, cost centre, module and
        ' record type are overwritten on every import.
        Dim z As Predkont = DajVfpDbf(Of Predkont)(row)

        Dim lKod As String = z.pk


        Dim pred As tPredkontaciaPU = uow.FindObject(Of tPredkontaciaPU)(CriteriaOperator.Parse(String.Format("{0} =?", NameOf(tPredkontaciaPU.VfpKod)), lKod))

        If pred Is Nothing Then
            pred = New tPredkontaciaPU(uow)
            lOrginalOID.PridelVlastnikaZaznamu(pred)
            pred.VfpKod = lKod
            pred.Kod = lKod
            pred.Nazov = z.nazpk
        End If

        pred.Ucet = GetAnalytika(uow, z.ucet)


        '-----------------------------------------------------------------------
        If Not String.IsNullOrEmpty(z.hs) Then
            pred.HS = DajObjekt(Of tHS)("Cislo", z.hs, uow, True)
        End If
        ' kam_zapis 3 limits the template to the PU module and 4 to OF. Any other value, including
        ' 0, makes it apply to all modules.
        If z.kam_zapis = 3 Then
            pred.Modul = eModulPredkontPu.PU
        ElseIf z.kam_zapis = 4 Then
            pred.Modul = eModulPredkontPu.OF
        Else
            pred.Modul = eModulPredkontPu.Všetky
        End If
        ' zapuh "A" writes to the accounting record type. Every other value, including empty,
        ' writes to the tax record type.
        If z.zapuh = "A" Then
            pred.ZapisDoNorritec = eSaldoPolTyp.Uctovny
        Else
            pred.ZapisDoNorritec = eSaldoPolTyp.Dane
        End If

        uow.CommitChanges()
    End Sub

End Class
