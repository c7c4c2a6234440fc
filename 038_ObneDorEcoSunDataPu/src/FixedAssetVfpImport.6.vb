' Imports rows from VFP cash-journal tables into EcoSun persistent objects inside a unit of work.
' Each method turns its DataRow into a typed record with DajVfpDbf and skips rows whose zaznam is
' empty. ImportPenaznyDennik finds or creates the journal entries, keyed by Zaznam plus one
' amount. ImportPenaznyDennikZaznam fills a given entry for one VAT rate, attaches it to a
' document found or created per agenda, adds to the document totals and commits. The rozuctovanie
' methods find the parent entry by its Zaznam, so entries must be imported before their allocation
' rows.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Core
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class FixedAssetVfpImport
    Inherits ImportVfpEcosun

#Region "Penazny denik "
    Private Sub ImportPenaznyDennik(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        ' The typed record d supplies every value below; its fields keep the VFP column names.
        Dim d As Dbf.Import.Ju_Dennik = DajVfpDbf(Of Dbf.Import.Ju_Dennik)(row)
        'Nemoze sa prepisat
        If d.zaznam.IsEmpty Then Exit Sub

        Dim dennik As tPenaznyDennik

        '=====================================================================================
        'master detail penazny dennik
        dennik = Nothing

        ' A row that is not transit is checked once per VAT base (zero, reduced, standard). Each
        ' nonzero base looks up an entry by Zaznam plus that amount, and the last nonzero base
        ' decides what dennik holds. Example: zaklad0=0, zakladm=50, zakladv=100 gives two
        ' lookups, on ZakladZnizena=50 and ZakladZakladna=100.
        If d.priebezna = False Then
            If Not d.zaklad0 = 0 Then
                dennik = uow.FindObject(Of tPenaznyDennik)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tPenaznyDennik.Zaznam), NameOf(tPenaznyDennik.ZakladNulova)), d.zaznam, d.zaklad0))
                If dennik Is Nothing Then
                    ' A new entry gets only Zaznam and DatumVFP here. Its base fields stay unset
                    ' until ImportPenaznyDennikZaznam fills them, so until then a later lookup on
                    ' Zaznam plus base will not match it.
                    dennik = New tPenaznyDennik(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(dennik)
                    dennik.Zaznam = d.zaznam
                    dennik.DatumVFP = Now
                End If
            End If
            If Not d.zakladm = 0 Then
                dennik = uow.FindObject(Of tPenaznyDennik)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tPenaznyDennik.Zaznam), NameOf(tPenaznyDennik.ZakladZnizena)), d.zaznam, d.zakladm))
                If dennik Is Nothing Then
                    dennik = New tPenaznyDennik(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(dennik)
                    dennik.Zaznam = d.zaznam
                    dennik.DatumVFP = Now
                End If
            End If
            If Not d.zakladv = 0 Then
                dennik = uow.FindObject(Of tPenaznyDennik)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tPenaznyDennik.Zaznam), NameOf(tPenaznyDennik.ZakladZakladna)), d.zaznam, d.zakladv))
                If dennik Is Nothing Then
                    dennik = New tPenaznyDennik(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(dennik)
                    dennik.Zaznam = d.zaznam
                    dennik.DatumVFP = Now
                End If
            End If
        End If

        If d.priebezna = True Then
            ' Transit rows are keyed by Zaznam and PriebeznaPolozka = True and ignore the base
            ' amounts. New ones get the "PRB" movement kind right away.
            dennik = uow.FindObject(Of tPenaznyDennik)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tPenaznyDennik.Zaznam), NameOf(tPenaznyDennik.PriebeznaPolozka)), d.zaznam, d.priebezna))
            If dennik Is Nothing Then
                dennik = New tPenaznyDennik(uow)
                lOrginalOID.PridelVlastnikaZaznamu(dennik)
                dennik.Zaznam = d.zaznam
                dennik.DatumVFP = Now

                dennik.PohybClenenie = DajObjekt(Of tPohybCleneniePenaznyDennik)(NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), "PRB", uow, True)
            End If
        End If

        'Ake druh pohybu do penazny Ucet mam importovat
        'ostane tu, lebo cez program sa to vytvori v PenaznyDenikDennikMenu ako prijata zaloha
        If d.zakladv = 0 And d.zakladm = 0 And d.zaklad0 = 0 And (d.dph_ako = 4 Or d.dph_ako = 2) And d.dph_zar = 0 And Not d.vydaj = 0 Then
            ' Reached only when all three bases are zero, dph_ako is 2 or 4, dph_zar is 0 and
            ' vydaj is nonzero, whatever priebezna is. The entry is then keyed by Zaznam plus
            ' Vydaj. Example: bases 0, dph_ako=4, dph_zar=0, vydaj=120 gives a lookup on
            ' Vydaj=120.
            dennik = uow.FindObject(Of tPenaznyDennik)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tPenaznyDennik.Zaznam), NameOf(tPenaznyDennik.Vydaj)), d.zaznam, d.vydaj))
            If dennik Is Nothing Then
                dennik = New tPenaznyDennik(uow)
                lOrginalOID.PridelVlastnikaZaznamu(dennik)
                dennik.Zaznam = d.zaznam
                dennik.DatumVFP = Now
            End If

        End If

    End Sub
    ''' <summary> 
    ''' import 
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="uow"></param>
    ''' <param name="MalaVelka">0 - 0DPH
    '''                         1 - znizena sadzba
    '''                         2 - zakladna sadzba
    '''                         3 - doklady bez DPH</param>
    Private Sub ImportPenaznyDennikZaznam(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal MalaVelka As Integer, ByVal den As tPenaznyDennik)
        ' Copies one VFP row into the passed entry den for the rate picked by MalaVelka. It also
        ' resolves the lookup objects, finds or creates the owning document, adds den's amounts to
        ' that document's totals and commits the unit of work.
        Dim d As Dbf.Import.Ju_Dennik = DajVfpDbf(Of Dbf.Import.Ju_Dennik)(row)
        'Nemoze sa prepisat
        If d.zaznam.IsEmpty Then Exit Sub

        '=====================================================================================
        Dim mena As String = d.mena
        Dim hs As String = d.hs
        Dim zak As String = d.Zak
        Dim cbu As String = d.cbu
        ' The document kind is matched by its Druh code. An unknown code creates a tDruhUctDokladu
        ' that uses the code as both Druh and Nazov.
        Dim druhdokladu As tDruhUctDokladu = DajObjekt(Of tDruhUctDokladu)(NameOf(tDruhUctDokladu.Druh), d.druh, uow, True)
        If druhdokladu Is Nothing Then
            druhdokladu = New tDruhUctDokladu(uow)
            druhdokladu.Druh = d.druh
            druhdokladu.Nazov = d.druh
        End If

        ' An unknown druhpoh falls back to the "ROZ" movement kind. Transit rows are always
        ' switched to "PRB", whatever druhpoh says.
        Dim druhpohybu As tPohybCleneniePenaznyDennik = DajObjekt(Of tPohybCleneniePenaznyDennik)(NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), d.druhpoh, uow, True)
        If druhpohybu Is Nothing Then
            druhpohybu = DajObjekt(Of tPohybCleneniePenaznyDennik)(NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), "ROZ", uow, True)
        End If
        If d.priebezna = True Then
            druhpohybu = DajObjekt(Of tPohybCleneniePenaznyDennik)(NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), "PRB", uow, True)
        End If


        'Nazov agendy 
        Dim nCisloAgendy As Integer = CType(d.Cislo, Integer)
        Dim nKodAgendy As eJUagenda

        ' "+P" and "-P" both map to the transit agenda, and "+S" and "-S" both map to the social
        ' fund. Any other code leaves nKodAgendy at the enum's zero value.
        Select Case d.agenda
            Case "P"
                nKodAgendy = eJUagenda.Pokladna
            Case "B"
                nKodAgendy = eJUagenda.Banka
            Case "+P"
                nKodAgendy = eJUagenda.PriebeznaPolozka
            Case "-P"
                nKodAgendy = eJUagenda.PriebeznaPolozka
            Case "+S"
                nKodAgendy = eJUagenda.SocialnyFond
            Case "-S"
                nKodAgendy = eJUagenda.SocialnyFond
        End Select

        'agenda
        Dim Agenda As tAgendaPenaznyDennik = Nothing
        ' The agenda is matched on code and number. If none matches, the cash-desk agenda with
        ' number 1 is used.
        Agenda = uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse("Kod=? and Cislo=?", nKodAgendy, d.Cislo))
        If Agenda Is Nothing Then
            Agenda = uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse("Kod=? and Cislo=?", eJUagenda.Pokladna, 1))
        End If
        '=====================================================================================

        Dim DennikDoklad As tPenaznyDennikDoklad
        ' A document is identified by kind code, document number and agenda. Several rows with the
        ' same cisdok in one agenda therefore share a document, and each adds its own amounts at
        ' the end.
        DennikDoklad = uow.FindObject(Of tPenaznyDennikDoklad)(CriteriaOperator.Parse("DruhDokladu.Druh=? and CisloDokladu=? and AgendaDennik=?", d.druh, d.cisdok, Agenda))
        'vytvorim doklad 
        If DennikDoklad Is Nothing Then
            ' Only a newly created document gets its direction, Zaznam, Poznamka and den in
            ' Polozky. For an existing document, den is linked only through den.DennikDoklad
            ' below.
            DennikDoklad = New tPenaznyDennikDoklad(uow)
            DennikDoklad.AgendaDennik = Agenda
            den.WriteLog = False

            'Priajem vydaej
            If Not d.prijem = 0 Then
                DennikDoklad.PV = ePoklPohyb.Príjem
            ElseIf Not d.vydaj = 0 Then
                DennikDoklad.PV = ePoklPohyb.Výdaj
            Else
                DennikDoklad.PV = ePoklPohyb.Nič
            End If

            DennikDoklad.Zaznam = d.Zaznam
            DennikDoklad.Poznamka = d.Poznamka
            DennikDoklad.Polozky.Add(den)
        End If

        'Osobitostna vlastnost
        DennikDoklad.Datum = d.Datum    'doklady z vpf sa iba vytvaraju
        ' Number and kind are rewritten on every call, even when the document already existed.
        DennikDoklad.CisloDokladu = CType(d.cisdok, Long)
        DennikDoklad.DruhDokladu = druhdokladu
        den.DennikDoklad = DennikDoklad

        '=====================================================================================
        den.WriteLog = False
        den.PC = CType(d.porc, Integer)

        ' In the receipt branch the amounts depend on MalaVelka. Example for MalaVelka=1 with
        ' celkomm=121, zakladm=100, dphm=21: Prijem=121, ZakladZnizena=100, DphZnizena=21, and the
        ' other bases and VAT are 0. Zero rate uses the base itself as Prijem. There is no receipt
        ' case for MalaVelka 4, so its amounts are left as they were.
        If Not d.prijem = 0 Then
            Select Case MalaVelka
                Case 0  '0DPH
                    den.Prijem = d.zaklad0
                    den.PrijemCM = d.prijemz
                    den.Vydaj = 0
                    den.VydajCM = 0

                    den.ZakladNulova = d.zaklad0
                    den.ZakladZnizena = 0
                    den.ZakladZakladna = 0

                    den.DphZnizena = 0
                    den.DphZakladna = 0


                    ' The source tax sign "R08" selects fulfilment code VEU02; every other sign
                    ' selects N01.
                    Select Case d.znak_dph
                        Case "R08"
                            den.DphPlnenieNulova = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphPlnenie.Kod)), "VEU02"))
                        Case Else
                            den.DphPlnenieNulova = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphPlnenie.Kod)), "N01"))
                    End Select

                Case 1  'Znizena
                    den.Prijem = d.celkomm
                    den.PrijemCM = d.prijemz
                    den.Vydaj = 0
                    den.VydajCM = 0

                    den.ZakladNulova = 0
                    den.ZakladZnizena = d.zakladm
                    den.ZakladZakladna = 0

                    den.DphZnizena = d.dphm
                    den.DphZakladna = 0

                    ' Reduced-rate and standard-rate receipts both use fulfilment code VT04.
                    den.DphPlnenieZnizena = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphPlnenie.Kod)), "VT04"))
                Case 2  'Zakladna
                    den.Prijem = d.celkomv
                    den.PrijemCM = d.prijemz
                    den.Vydaj = 0
                    den.VydajCM = 0

                    den.ZakladNulova = 0
                    den.ZakladZnizena = 0
                    den.ZakladZakladna = d.zakladv

                    den.DphZnizena = 0
                    den.DphZakladna = d.dphv

                    den.DphPlnenieZakladna = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphPlnenie.Kod)), "VT04"))
                Case 3  'doklady bez DPH, PTC, kurz v Mene
                    ' Case 3 takes the raw prijem and sets no VAT fulfilment code.
                    den.Prijem = d.prijem
                    den.PrijemCM = d.prijemz
                    den.Vydaj = 0
                    den.VydajCM = 0

                    den.ZakladNulova = 0
                    den.ZakladZnizena = 0
                    den.ZakladZakladna = 0

                    den.DphZnizena = 0
                    den.DphZakladna = 0

            End Select


            ' ERP is only ever set to True here, for receipts whose dph_kvykaz is "D1". It is
            ' never cleared.
            If d.dph_kvykaz = "D1" Then den.ERP = True
        End If

        ' The expense branch runs after the receipt branch. If a row has both prijem and vydaj
        ' nonzero, the expense values overwrite the receipt ones. Every expense is flagged
        ' ZjednodusenyDoklad.
        If Not d.vydaj = 0 Then
            den.ZjednodusenyDoklad = True
            Select Case MalaVelka
                Case 0  '0DPH
                    den.Prijem = 0
                    den.PrijemCM = 0
                    den.Vydaj = d.zaklad0
                    den.VydajCM = d.vydajz

                    den.ZakladNulova = d.zaklad0
                    den.ZakladZnizena = 0
                    den.ZakladZakladna = 0

                    den.DphZnizena = 0
                    den.DphZakladna = 0

                    ' Zero-rate expenses use N02, and reduced-rate and standard-rate expenses use
                    ' PT02, unlike the receipt codes above.
                    den.DphPlnenieNulova = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphPlnenie.Kod)), "N02"))
                Case 1  'znizena
                    den.Prijem = 0
                    den.PrijemCM = 0
                    den.Vydaj = d.celkomm
                    den.VydajCM = d.vydajz

                    den.ZakladNulova = 0
                    den.ZakladZnizena = d.zakladm
                    den.ZakladZakladna = 0

                    den.DphZnizena = d.dphm
                    den.DphZakladna = 0

                    den.DphPlnenieZnizena = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphPlnenie.Kod)), "PT02"))
                Case 2  'zakladna
                    den.Prijem = 0
                    den.PrijemCM = 0
                    den.Vydaj = d.celkomv
                    den.VydajCM = d.vydajz

                    den.ZakladNulova = 0
                    den.ZakladZnizena = 0
                    den.ZakladZakladna = d.zakladv

                    den.DphZnizena = 0
                    den.DphZakladna = d.dphv

                    den.DphPlnenieZakladna = uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphPlnenie.Kod)), "PT02"))
                Case 3  'doklady bez DPH, PTC, kurz v Mene
                    den.Prijem = 0
                    den.PrijemCM = 0
                    den.Vydaj = d.vydaj
                    den.VydajCM = d.vydajz

                    den.ZakladNulova = 0
                    den.ZakladZnizena = 0
                    den.ZakladZakladna = 0

                    den.DphZnizena = 0
                    den.DphZakladna = 0
                ' MalaVelka 4 exists only for expenses and sets the same fields as case 3.
                Case 4
                    den.Prijem = 0
                    den.PrijemCM = 0
                    den.Vydaj = d.vydaj
                    den.VydajCM = d.vydajz

                    den.ZakladNulova = 0
                    den.ZakladZnizena = 0
                    den.ZakladZakladna = 0

                    den.DphZnizena = 0
                    den.DphZakladna = 0
            End Select
        End If

        'nastavenie sadzieb
        Select Case MalaVelka
            ' Rate objects are matched by Percento: 0 for the zero rate, and the application's
            ' configured reduced or standard percentage for 1 and 2. MalaVelka 3 and 4 leave the
            ' rate references untouched.
            Case 0  '0DPH
                den.DphSadzbaNulova = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), 0))
            Case 1
                den.DphSadzbaZnizena = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH))
            Case 2
                den.DphSadzbaZakladna = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
        End Select

        den.Polozka = CType(d.poloz, Integer)
        den.Zaznam = d.zaznam

        den.PC = CType(d.porc, Integer)

        den.PohybClenenie = druhpohybu

        If d.priebezna = False Then
            If d.druhpoh = "ROZ" Then
                ' For druhpoh "ROZ" the source column values are copied as they are; a zero stays
                ' zero.
                den.S014 = If(d.s_014 = 0, 0, d.s_014)
                den.S015 = If(d.s_015 = 0, 0, d.s_015)
                den.S016 = If(d.s_016 = 0, 0, d.s_016)

                den.S018 = If(d.s_018 = 0, 0, d.s_018)
                den.S019 = If(d.s_019 = 0, 0, d.s_019)
                den.S020 = If(d.s_020 = 0, 0, d.s_020)

                den.S021 = If(d.s_021 = 0, 0, d.s_021)
                den.S022 = If(d.s_022 = 0, 0, d.s_022)
                den.S023 = If(d.s_023 = 0, 0, d.s_023)

                den.S024 = If(d.s_024 = 0, 0, d.s_024)
                den.S025 = If(d.s_025 = 0, 0, d.s_025)
                den.S026 = If(d.s_026 = 0, 0, d.s_026)

                den.S027 = If(d.s_027 = 0, 0, d.s_027)
                den.S028 = If(d.s_028 = 0, 0, d.s_028)
                den.S029 = If(d.s_029 = 0, 0, d.s_029)

                den.S030 = If(d.s_030 = 0, 0, d.s_030)
                den.S031 = If(d.s_031 = 0, 0, d.s_031)
                den.S032 = If(d.s_032 = 0, 0, d.s_032)

            Else
                ' For other movement kinds, each nonzero source column is replaced by the amount
                ' for the active rate. S025 and S030 take the VAT amount (dphm or dphv, 0 for the
                ' zero rate) instead of the base. Example: MalaVelka=2, zakladv=100, dphv=20,
                ' s_025 nonzero gives S025=20.
                den.S014 = If(d.s_014 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))
                den.S015 = If(d.s_015 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))
                den.S016 = If(d.s_016 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))

                den.S018 = If(d.s_018 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))
                den.S019 = If(d.s_019 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))
                den.S020 = If(d.s_020 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))

                den.S021 = If(d.s_021 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))
                den.S022 = If(d.s_022 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))
                den.S023 = If(d.s_023 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))

                den.S024 = If(d.s_024 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))
                den.S025 = If(d.s_025 = 0, 0, PenaznyDennikStlpec(MalaVelka, 0, d.dphm, d.dphv))
                den.S026 = If(d.s_026 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))

                den.S027 = If(d.s_027 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))
                den.S028 = If(d.s_028 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))
                den.S029 = If(d.s_029 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))

                den.S030 = If(d.s_030 = 0, 0, PenaznyDennikStlpec(MalaVelka, 0, d.dphm, d.dphv))
                den.S031 = If(d.s_031 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))
                den.S032 = If(d.s_032 = 0, 0, PenaznyDennikStlpec(MalaVelka, d.zaklad0, d.zakladm, d.zakladv))
            End If


            den.S014 = d.s_014
            den.S015 = d.s_015
            den.S016 = d.s_016
            den.S018 = d.s_018
            den.S019 = d.s_019
            den.S020 = d.s_020
            den.S021 = d.s_021
            den.S022 = d.s_022
            den.S023 = d.s_023
            den.S024 = d.s_024
            den.S025 = d.s_025
            den.S026 = d.s_026
            den.S027 = d.s_027
            den.S028 = d.s_028
            den.S029 = d.s_029
            den.S030 = d.s_030
            den.S031 = d.s_031
            den.S032 = d.s_032
        End If

        den.CisloPovodnejFA = d.dph_cop
        den.Datum = d.datum

        ' VS holds at most the first 25 characters of the trimmed cfa. A 30-character number keeps
        ' its first 25.
        If d.cfa.Trim.Length > 25 Then den.VS = d.cfa.Trim.Substring(0, 25) Else den.VS = d.cfa.Trim

        ' HS, order and organization are assigned only when the source text is non-empty, so
        ' existing links are kept for blank columns.
        If Not String.IsNullOrEmpty(hs) Then den.HS = DajObjekt(Of tHS)(NameOf(tHS.Cislo), hs, uow, True)
        If Not String.IsNullOrEmpty(zak) Then PridelZakazku(den.Zakazka, d.zak, uow)
        If Not String.IsNullOrEmpty(cbu) Then den.Organizacia = DajObjekt(Of tOrganizacia)(NameOf(tOrganizacia.IdOrganizacie), cbu, uow, True)

        ' A nonzero krat_perc is stored as its complement to 100, so krat_perc 30 gives 70. Zero
        ' stays 0.
        If d.krat_perc <> 0 Then den.PomernyOdpocetZakladna = 100 - d.krat_perc Else den.PomernyOdpocetZakladna = 0

        den.Poznamka = d.Poznamka

        lOrginalOID.PridelVlastnikaZaznamu(den)
        ' SetModified makes XPO treat den as changed, so the commit below writes it.
        den.SetModified()

        ' Document totals grow by each row's amounts and are never reset here. Example: two rows
        ' with receipts 100 and 50 in one document give Prijem 150, and importing the same row
        ' again adds it again.
        DennikDoklad.Prijem += den.Prijem
        DennikDoklad.Vydaj += den.Vydaj

        DennikDoklad.PrijemCM += den.PrijemCM
        DennikDoklad.VydajCM += den.VydajCM

        ' A cash-desk agenda takes its default receipt and expense kinds from the first documents
        ' seen in each direction. A bank agenda gets only a receipt kind. Existing defaults are
        ' never replaced.
        If Agenda.Kod = eJUagenda.Pokladna Then

            If DennikDoklad.PV = ePoklPohyb.Príjem And Agenda.PrijemDruhDokladu Is Nothing Then Agenda.PrijemDruhDokladu = druhdokladu
            If DennikDoklad.PV = ePoklPohyb.Výdaj And Agenda.VydajDruhDokladu Is Nothing Then Agenda.VydajDruhDokladu = druhdokladu
        End If

        If Agenda.Kod = eJUagenda.Banka Then
            If Agenda.PrijemDruhDokladu Is Nothing Then Agenda.PrijemDruhDokladu = druhdokladu
        End If

        ' Committing per row persists each row on its own, so a later failing row does not roll
        ' back earlier ones.
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Picks the argument that matches MalaVelka: 0 gives the first, 1 the second, 2 the third, and
    ''' any other value, such as 3 or 4, gives 0. Callers pass either bases or VAT amounts.
    ''' </summary>
    Private Function PenaznyDennikStlpec(ByVal MalaVelka As Integer, ByVal zaklad0 As Decimal, ByVal zakladm As Decimal, ByVal zakladv As Decimal) As Decimal
        PenaznyDennikStlpec = 0
        Select Case MalaVelka
            Case 0
                PenaznyDennikStlpec = zaklad0
            Case 1
                PenaznyDennikStlpec = zakladm
            Case 2
                PenaznyDennikStlpec = zakladv
        End Select
    End Function
#End Region

    'ROZUCTOVANIE EDI PENAZNY DENIK 
#Region "ROZUCTOVANIE EDI PENAZNY DENIK"
    ''' <summary>
    ''' Returns early unless zaz_den and zaznam are non-empty and the parent entry exists. It then
    ''' looks up the allocation by Zaznam and changes nothing.
    ''' </summary>
    Private Sub ImportPenaznyDennikJuRozuctovanie(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim d As Dbf.Import.Ju_Denpol = DajVfpDbf(Of Dbf.Import.Ju_Denpol)(row)
        If d.zaz_den.IsEmpty Then Exit Sub

        Dim den As tPenaznyDennik = uow.FindObject(Of tPenaznyDennik)(CriteriaOperator.Parse("Zaznam=?", d.zaz_den))
        If den Is Nothing Then Exit Sub

        If d.zaznam.IsEmpty Then Exit Sub

        Dim Rozuct As tPenaznyDennikRozuctovanie = uow.FindObject(Of tPenaznyDennikRozuctovanie)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPenaznyDennikRozuctovanie.Zaznam)), d.zaznam))

    End Sub

    ''' <summary> 
    ''' Dokument v druhej casti zaciatok EDI 
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="uow"></param>
    Private Sub ImportPenaznyDennikPolRozuctovanie(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim d As Dbf.Import.Ju_Denpol = DajVfpDbf(Of Dbf.Import.Ju_Denpol)(row)
        If d.zaz_den.IsEmpty Then Exit Sub

        ' The parent entry is the one whose Zaznam equals the row's zaz_den. Rows whose entry was
        ' not imported first are skipped.
        Dim den As tPenaznyDennik = uow.FindObject(Of tPenaznyDennik)(CriteriaOperator.Parse("Zaznam=?", d.zaz_den))
        If den Is Nothing Then Exit Sub

        If d.zaznam.IsEmpty Then Exit Sub

        Dim Rozuct As tPenaznyDennikRozuctovanie = uow.FindObject(Of tPenaznyDennikRozuctovanie)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPenaznyDennikRozuctovanie.Zaznam)), d.zaznam))
        ' Allocations that already exist are left as they are, so importing again does not update
        ' them.
        If Rozuct Is Nothing Then
            Rozuct = New tPenaznyDennikRozuctovanie(uow)
            lOrginalOID.PridelVlastnikaZaznamu(Rozuct)

            Rozuct.Zaznam = d.zaznam
            Rozuct.Zaz_den = d.zaz_den
            ' The amount is the sum of receipt and expense; for example, prijem 0 and vydaj 80
            ' give 80.
            Rozuct.Ciastka = d.prijem + d.vydaj
            Rozuct.Poznamka = d.Poznamka

            ' Unlike the entry import, there is no "ROZ" fallback here. An unknown druhpoh leaves
            ' whatever DajObjekt returns for no match.
            Dim druhpohybu As tPohybCleneniePenaznyDennik = DajObjekt(Of tPohybCleneniePenaznyDennik)(NameOf(tPohybCleneniePenaznyDennik.DruhPohybu), d.druhpoh, uow, True)

            Rozuct.PohybClenenie = druhpohybu
            ' No commit happens here, so the new allocation is saved only by a later CommitChanges
            ' on this unit of work.
            den.Rozuctovanie.Add(Rozuct)
        End If
    End Sub
#End Region

End Class
