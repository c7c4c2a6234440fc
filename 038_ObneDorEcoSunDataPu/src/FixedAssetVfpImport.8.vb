' Converts rows read from imported tables into EcoSun business objects inside a caller-supplied
' UnitOfWorkEcoSun. VAT rows are attached either to cash documents (module PEXX) or to journal
' documents (JDav, ZDav). Settings rows copy coefficients into the yearly global settings, and
' accounting-year rows create year records linked to their neighbours. ImportDph reads
' KoeficientPriebezny and KoeficientUseknutNaStotiny, which ImportNastaveniaPar_dph writes, so
' importing settings first lets those values apply. The two recompute methods open their own unit
' of work and commit once per document.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Import
Imports ObneDor.EcoSun.Data.Nastavenia
Imports ObneDor.Fw.Linq
Imports ObneDor.Fw.Export
Imports ObneDor.FW.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Linq.Enums


Partial Public Class FixedAssetVfpImport
    Inherits ImportVfpEcosun
#Region "Import"


#Region "Parametre"

#Region "Parametry pre import roznych modulov Ecosun: sub-model Juc,x Pr,x..."
    ''' <summary>
    ''' Adds a number for the asset import to the inherited import parameters of the PU variant.
    ''' </summary>
    Public Class ImportVfpEcosunPUParametre
        Inherits ImportVfp.ImportVfpEcosunParametre
        Public Property CisloPreImportMajetok As Long

    End Class

    ''' <summary>
    ''' Carries the same extra asset-import number as the PU variant, for the JU variant.
    ''' </summary>
    Public Class ImportVfpEcosunJUParametre
        Inherits ImportVfp.ImportVfpEcosunParametre
        Public Property CisloPreImportMajetok As Long

    End Class
#End Region

#End Region
#Region "Import jednotlivych tabuliek"


    'aky doklad robime - podla toho treba napocitat par_dph
    Private Sub ImportDph(row As DataRow, uow As UnitOfWorkEcoSun)
#Region "Tvorba viazanej sumarizacie na pokladne"
        ' When True, together with KoeficientUseknutNaStotiny, this selects the Math.Floor path in
        ' the coefficient step instead of rounding to two decimals. It is initialised False here.
        Dim lSumarizaciaDoklad As Boolean = False


#End Region
        ' The typed record's zaznam, as text, is the key that ties the VAT row to its document in
        ' both branches below.
        Dim vfp As Dbf.Import.Dph = DajVfpDbf(Of Dbf.Import.Dph)(row)
        Dim zaznam As String = vfp.zaznam.ToString
        ' The cash branch only updates a tDph that already exists. If either the document or its
        ' VAT row is missing, nothing is created.
        If vfp.id_modul = "PEXX" Then
#Region "Pokladna"
            ' The cash document is matched by Zaz_hpr equal to the record key.
            Dim tDoklad As tDokladPE = uow.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"Zaz_hpr =?", zaznam))


            If Not tDoklad Is Nothing Then
                Dim pDph As tDph = uow.FindObject(Of tDph)(CriteriaOperator.Parse($"DokladPE =?", tDoklad))

                If Not pDph Is Nothing Then
                    ' The organisation and the DokladFS link are copied from the cash document so
                    ' the VAT row follows it.
                    pDph.Organizacia = tDoklad.Organizacia

                    pDph.DokladFS = tDoklad
                    ' Maps druh_dph plus riadok to a fulfilment code. For example, VTUZ gives
                    ' VT04, but R03 gives VT03 and RZR gives ZR01. PTUZ gives PT02, or DO02 for
                    ' RRP. PEU on R69 gives PEU04. VEU, V3O, and other values keep the initial
                    ' code.
                    Dim strDruhDph As String = "xxxxx"
                    Select Case vfp.druh_dph
                        Case "VTUZ"
                            strDruhDph = "VT04"
                            If vfp.riadok = "R03" Then
                                strDruhDph = "VT03"
                            End If
                            If vfp.riadok = "RZR" Then
                                strDruhDph = "ZR01"
                            End If
                        Case "VEU"
                        Case "V3O"
                        Case "VVMD"
                            strDruhDph = "VTS01"

                        Case "PTUZ"
                            strDruhDph = "PT02"
                            If vfp.riadok = "RRP" Then
                                strDruhDph = "DO02"
                            End If
                        Case "PEU"
                            If vfp.riadok = "R69" Then
                                strDruhDph = "SLP01"
                                strDruhDph = "PEU04"
                            End If
                        Case "P3O"
                            If vfp.riadok = "R05" Then
                                strDruhDph = "TO02"
                            End If
                        Case "PDOV"
                            strDruhDph = "D02"
                    End Select
                    ' Looks up the fulfilment by Kod. When no object comes back, a new tDphPlnenie
                    ' with that code and logging off is created, so every code, including the
                    ' initial one, ends up with a record.
                    pDph.DphPlnenie = DajObjekt(Of tDphPlnenie)("Kod", strDruhDph, uow, True)
                    If pDph.DphPlnenie Is Nothing Then
                        Dim oObjekt As New tDphPlnenie(uow)
                        oObjekt.WriteLog = False
                        oObjekt.Kod = strDruhDph
                        pDph.DphPlnenie = oObjekt
                    End If

                End If

            End If

#End Region
        End If
        ' The journal branch creates or refreshes a tDph for each journal entry whose Zaz_dph
        ' matches the record key. Rows without such an entry are ignored.
        If vfp.id_modul = "JDav" Or vfp.id_modul = "ZDav" Then
#Region "JU,Zuctovanie , VFP Import"
            Dim denik As tDennik = uow.FindObject(Of tDennik)(CriteriaOperator.Parse($"Zaz_dph =?", zaznam))
            If Not denik Is Nothing Then

                ' Reusing a tDph with the same Zaznam makes a repeated import update the row
                ' instead of adding a second one. Only new rows get an owner assigned through
                ' lOrginalOID.
                Dim rDph As tDph = uow.FindObject(Of tDph)(CriteriaOperator.Parse($"Zaznam =?", zaznam))
                If rDph Is Nothing Then
                    rDph = New tDph(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(rDph)

                End If

                rDph.Zaznam = zaznam

                rDph.DatumDanPln = vfp.datum


                rDph.DatumKV = vfp.datum
                ' cdok must be numeric text, or CLng throws InvalidCastException and the row
                ' fails.
                rDph.CisloDokladu = CLng(vfp.cdok)
                rDph.CisloKV = vfp.cdok
                rDph.DruhDokladu = DajObjekt(Of tDruhUctDokladu)("Druh", vfp.ddu, uow, False)
                rDph.AgendaDokladu = eAgendaDokladuDPH.PeňažnýDenník
                ' Each non-zero VAT column sets the rate in turn, so later checks override earlier
                ' ones. With sc_dphv = 20 and sc_dphm = 5, the reduced rate and Znížená win. A
                ' missing rate record is created with the configured percentage.
                If vfp.sc_dphv <> 0 Then
                    rDph.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH, uow, True)
                    If rDph.DphSadzba Is Nothing Then
                        Dim percento As New tDphSadzba(uow)
                        percento.WriteLog = False
                        percento.Percento = CDec(uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH)
                        rDph.DphSadzba = percento

                    End If
                    rDph.TypDph = eDphTyp.Základná
                End If
                If vfp.sc_d24v <> 0 Then
                    rDph.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH, uow, True)
                    If rDph.DphSadzba Is Nothing Then
                        Dim percento As New tDphSadzba(uow)
                        percento.WriteLog = False
                        percento.Percento = CDec(uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH)
                        rDph.DphSadzba = percento

                    End If
                    rDph.TypDph = eDphTyp.Základná
                End If
                If vfp.sc_dphm <> 0 Then
                    rDph.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH, uow, True)
                    If rDph.DphSadzba Is Nothing Then
                        Dim percento As New tDphSadzba(uow)
                        percento.WriteLog = False
                        percento.Percento = CDec(uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH)
                        rDph.DphSadzba = percento

                    End If
                    rDph.TypDph = eDphTyp.Znížená
                End If
                If vfp.sc_dm24 <> 0 Then
                    rDph.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH, uow, True)
                    If rDph.DphSadzba Is Nothing Then
                        Dim percento As New tDphSadzba(uow)
                        percento.WriteLog = False
                        percento.Percento = CDec(uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH)
                        rDph.DphSadzba = percento

                    End If
                    rDph.TypDph = eDphTyp.Znížená
                End If
                If vfp.sc_dm25 <> 0 Then
                    rDph.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH, uow, True)
                    If rDph.DphSadzba Is Nothing Then
                        Dim percento As New tDphSadzba(uow)
                        percento.WriteLog = False
                        percento.Percento = CDec(uow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH)
                        rDph.DphSadzba = percento

                    End If
                    rDph.TypDph = eDphTyp.Znížená
                End If
                ' Only when all five VAT columns are zero is a 0 percent rate used, with type
                ' Nulová.
                If vfp.sc_dphv = 0 AndAlso vfp.sc_d24v = 0 AndAlso vfp.sc_dphm = 0 AndAlso vfp.sc_dm24 = 0 AndAlso vfp.sc_dm25 = 0 Then
                    rDph.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", 0, uow, True)
                    If rDph.DphSadzba Is Nothing Then
                        Dim percento As New tDphSadzba(uow)
                        percento.WriteLog = False
                        percento.Percento = CDec(0)
                        rDph.DphSadzba = percento

                    End If
                    rDph.TypDph = eDphTyp.Nulová
                End If


                rDph.DatumVykaz = vfp.datum
                ' The base sums the six base columns and Dph sums the five VAT columns. For
                ' example, sum_bez0 = 100, sum_bezm = 50 and sc_dphm = 5 give Zaklad 150, Dph 5
                ' and Celkom 155.
                rDph.Zaklad = vfp.sum_bez0 + vfp.sum_bezm + vfp.sum_b24 + vfp.sum_b25 + vfp.sum_bezv + vfp.sum_b24v
                rDph.Dph = vfp.sc_dphm + vfp.sc_dm24 + vfp.sc_dm25 + vfp.sc_dphv + vfp.sc_d24v
                rDph.Celkom = vfp.sum_bez0 + vfp.sum_bezm + vfp.sum_b24 + vfp.sum_b25 + vfp.sum_bezv + vfp.sum_b24v +
                             vfp.sc_dphm + vfp.sc_dm24 + vfp.sc_dm25 + vfp.sc_dphv + vfp.sc_d24v

                ' The before-deduction amounts are always the full, unreduced sums. Only the Vykaz
                ' amounts below get reduced.
                rDph.ZakladPredOdpoctom = vfp.sum_bez0 + vfp.sum_bezm + vfp.sum_b24 + vfp.sum_b25 + vfp.sum_bezv + vfp.sum_b24v

                rDph.DphPredOdpoctom = vfp.sc_dphm + vfp.sc_dm24 + vfp.sc_dm25 + vfp.sc_dphv + vfp.sc_d24v

                rDph.CelkomPredOdpoctom = vfp.sum_bez0 + vfp.sum_bezm + vfp.sum_b24 + vfp.sum_b25 + vfp.sum_bezv + vfp.sum_b24v +
                             vfp.sc_dphm + vfp.sc_dm24 + vfp.sc_dm25 + vfp.sc_dphv + vfp.sc_d24v


                rDph.CharakterPolozky = eCharakterPolozkyDph.ObsahujeMajetokPodlaIFRS
                rDph.Dobropis = vfp.dobrop

#Region "vypocet koeficientu"

                ' When spv is 3, the running coefficient is applied to the report amounts. With
                ' base 150, VAT 5 and coefficient 0.37, rounding to two places away from zero
                ' gives ZakladVykaz 55.50 and DphVykaz 1.85. A midpoint such as 1.845 becomes
                ' 1.85.
                If vfp.spv = "3" Then
                    rDph.Koeficient = True

                    Dim nastavenie As tNastaveniaEcoSunGlobalRocna = uow.AplikaciaDataEcoSun.Nastavenia.GlobalRocna(oAplikaciaData)
                    If lSumarizaciaDoklad = True And nastavenie.KoeficientUseknutNaStotiny = True Then
                        ' Math.Floor with no digit argument drops all decimals, so 55.50 would
                        ' become 55. The total is recomputed from the two truncated parts.
                        rDph.ZakladVykaz = Math.Floor((vfp.sum_bez0 + vfp.sum_bezm + vfp.sum_b24 + vfp.sum_b25 + vfp.sum_bezv + vfp.sum_b24v) * nastavenie.KoeficientPriebezny)
                        rDph.DphVykaz = Math.Floor((vfp.sc_dphm + vfp.sc_dm24 + vfp.sc_dm25 + vfp.sc_dphv + vfp.sc_d24v) * nastavenie.KoeficientPriebezny)
                        rDph.CelkomVykaz = rDph.ZakladVykaz + rDph.DphVykaz

                    Else
                        rDph.ZakladVykaz = Math.Round((vfp.sum_bez0 + vfp.sum_bezm + vfp.sum_b24 + vfp.sum_b25 + vfp.sum_bezv + vfp.sum_b24v) * nastavenie.KoeficientPriebezny, 2, MidpointRounding.AwayFromZero)
                        rDph.DphVykaz = Math.Round((vfp.sc_dphm + vfp.sc_dm24 + vfp.sc_dm25 + vfp.sc_dphv + vfp.sc_d24v) * nastavenie.KoeficientPriebezny, 2, MidpointRounding.AwayFromZero)
                        rDph.CelkomVykaz = rDph.ZakladVykaz + rDph.DphVykaz
                    End If

                Else
                    ' Without the coefficient, the report amounts equal the full sums.
                    rDph.Koeficient = False
                    rDph.ZakladVykaz = vfp.sum_bez0 + vfp.sum_bezm + vfp.sum_b24 + vfp.sum_b25 + vfp.sum_bezv + vfp.sum_b24v
                    rDph.DphVykaz = vfp.sc_dphm + vfp.sc_dm24 + vfp.sc_dm25 + vfp.sc_dphv + vfp.sc_d24v
                    rDph.CelkomVykaz = rDph.ZakladVykaz + rDph.DphVykaz
                End If

#End Region

                ' A proportional deduction percentage is applied on top of the coefficient result.
                ' Continuing the example, 55.50 at 60 percent gives 33.30, and 1.85 gives 1.11.
                ' The total is re-added from the rounded parts. Zero or negative values store 0
                ' and leave the amounts unchanged.
                If vfp.krat_perc > 0 Then
                    rDph.PomernyOdpocet = vfp.krat_perc
                    rDph.ZakladVykaz = Math.Round((rDph.ZakladVykaz * vfp.krat_perc) / 100, 2, MidpointRounding.AwayFromZero)
                    rDph.DphVykaz = Math.Round((rDph.DphVykaz * vfp.krat_perc) / 100, 2, MidpointRounding.AwayFromZero)
                    rDph.CelkomVykaz = rDph.ZakladVykaz + rDph.DphVykaz
                Else
                    rDph.PomernyOdpocet = 0
                End If

                ' This mapping matches the cash branch except that PEU and P3O keep the initial
                ' code here whatever riadok holds.
                Dim strDruhDph As String = "xxxxx"
                Select Case vfp.druh_dph
                    Case "VTUZ"
                        strDruhDph = "VT04"
                        If vfp.riadok = "R03" Then
                            strDruhDph = "VT03"
                        End If
                        If vfp.riadok = "RZR" Then
                            strDruhDph = "ZR01"
                        End If
                    Case "VEU"
                    Case "V3O"
                    Case "VVMD"
                        strDruhDph = "VTS01"

                    Case "PTUZ"
                        strDruhDph = "PT02"
                        If vfp.riadok = "RRP" Then
                            strDruhDph = "DO02"
                        End If
                    Case "PEU"
                    Case "P3O"
                    Case "PDOV"
                        strDruhDph = "D02"
                End Select
                rDph.DphPlnenie = DajObjekt(Of tDphPlnenie)("Kod", strDruhDph, uow, True)
                If rDph.DphPlnenie Is Nothing Then
                    Dim oObjekt As New tDphPlnenie(uow)
                    oObjekt.WriteLog = False
                    oObjekt.Kod = strDruhDph
                    rDph.DphPlnenie = oObjekt

                End If
                ' The report codes B3, D1 and D2 mark the row as a simplified document. Any other
                ' value clears the flag on reused rows.
                If vfp.dph_kvykaz = "B3" Or vfp.dph_kvykaz = "D1" Or vfp.dph_kvykaz = "D2" Then
                    rDph.ZjednodusenyDoklad = True
                Else
                    rDph.ZjednodusenyDoklad = False
                End If
                ' The organisation is set only for a non-empty name. A blank firma leaves whatever
                ' a reused row already held.
                If Not String.IsNullOrEmpty(vfp.firma) Then
                    rDph.Organizacia = DajObjekt(Of tOrganizacia)("Nazov", vfp.firma, uow, True)
                End If

                ' The VAT row becomes part of the journal entry's document. The caller's unit of
                ' work, not this method, persists it.
                denik.DennikDoklad.DphPolozky.Add(rDph)

            End If
#End Region
        End If
    End Sub
    ''' <summary>
    ''' Loads every tDennikDoklad in its own unit of work and calls CommitChanges once per document.
    ''' </summary>
    Private Sub NapocetDphDbf()
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim colDennikDoklad As New XPCollection(Of tDennikDoklad)(uow)
            For Each doklad As tDennikDoklad In colDennikDoklad
                uow.CommitChanges()
            Next
        End Using


    End Sub
    ''' <summary>
    ''' Recomputes the VAT summary and then the totals of every cash-journal document, reporting
    ''' progress and logging each one. Committing inside the loop keeps documents already processed
    ''' even if a later one throws.
    ''' </summary>
    Private Sub NapocetDphPenaznyDennikDok()
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim colDennikDoklad As New XPCollection(Of tPenaznyDennikDoklad)(uow)

            For Each doklad As tPenaznyDennikDoklad In colDennikDoklad

                ' DruhDokladu must be set on every document, or building the progress text throws
                ' NullReferenceException.
                InfoText = $"Druh dokladu {doklad.DruhDokladu.Druh} : doklad č.{doklad.CisloDokladu} "
                ImportPriebeh(InfoText, String.Empty, String.Empty, -7, False, False)
                zapisLogovyRiadok(InfoText)
                doklad.AktualizujDPHaSumar()

                doklad.AktualizujSumy()

                uow.CommitChanges()
            Next
        End Using

    End Sub

    ''' <summary>
    ''' Commits the JU global settings through the unit of work that owns the settings object, not
    ''' the caller's uow.
    ''' </summary>
    Private Sub ImportNastaveniaJU(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim vfp As Dbf.Import.Ju_Paruc = DajVfpDbf(Of Dbf.Import.Ju_Paruc)(row)
        Dim nastavenie As tNastaveniaJuGlobal = uow.AplikaciaDataEcoSun.Nastavenia.GlobalJu

        nastavenie.Uow.CommitChanges()

    End Sub
    ''' <summary>
    ''' Copies the truncation flag and the running and year-end coefficients into the yearly global
    ''' settings, then commits them at once. ImportDph reads the first two when spv is 3.
    ''' </summary>
    Private Sub ImportNastaveniaPar_dph(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim vfp As Dbf.Import.Par_dph = DajVfpDbf(Of Dbf.Import.Par_dph)(row)
        Dim nastavenie As tNastaveniaEcoSunGlobalRocna = uow.AplikaciaDataEcoSun.Nastavenia.GlobalRocna(oAplikaciaData)
        nastavenie.KoeficientUseknutNaStotiny = vfp.koef_zaok
        nastavenie.KoeficientPriebezny = vfp.koef_akt
        nastavenie.KoeficientKoncorocny = vfp.koef_kon

        nastavenie.Uow.CommitChanges()

    End Sub
    ''' <summary>
    ''' Commits the JU global settings the same way as ImportNastaveniaJU.
    ''' </summary>
    Private Sub ImportNastaveniaMajetok(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim vfp As Dbf.Import.Parem = DajVfpDbf(Of Dbf.Import.Parem)(row)
        Dim nastavenie As tNastaveniaJuGlobal = uow.AplikaciaDataEcoSun.Nastavenia.GlobalJu

        nastavenie.Uow.CommitChanges()

    End Sub
    ''' <summary>
    ''' Creates an accounting year named by the trimmed rok text, with its start and end dates. A
    ''' year whose name already exists is skipped entirely, so a re-import does not change its dates
    ''' or links.
    ''' </summary>
    Private Sub ImportUctovnyRok(row As DataRow, uow As UnitOfWorkEcoSun)
        Dim rokText As String = row("rok").ToString.Trim
        ' Rok_zac and Rok_kon must hold dates. CDate throws on DBNull or unparsable values before
        ' anything is created.
        Dim zaciatok As Date = CDate(row("Rok_zac"))
        Dim koniec As Date = CDate(row("Rok_kon"))
        Dim UctovnyRok As tUctovnyRok = uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse($"{tUctovnyRok.Fields.Nazov.PropertyName}=?", rokText))
        If Not UctovnyRok Is Nothing Then Return
        UctovnyRok = New tUctovnyRok(uow)
        UctovnyRok.WriteLog = False


        UctovnyRok.Nazov = rokText
        UctovnyRok.Zaciatok = zaciatok
        UctovnyRok.Koniec = koniec
        ' Neighbours are found by name, so for 2023 the code looks for 2022 and 2024. CInt throws
        ' when rok is not numeric. Links are set only on the new year, and existing neighbours are
        ' not pointed back at it here.
        Dim rokPred As Integer = CInt(rokText) - 1
        Dim UctovnyRokPred As tUctovnyRok = uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse($"{tUctovnyRok.Fields.Nazov.PropertyName}=?", rokPred))
        If Not UctovnyRokPred Is Nothing Then
            UctovnyRok.Predosly = UctovnyRokPred
        Else

        End If
        Dim rokNasl As Integer = CInt(rokText) + 1
        Dim UctovnyRokNasl As tUctovnyRok = uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse($"{tUctovnyRok.Fields.Nazov.PropertyName}=?", rokNasl))
        If Not UctovnyRokNasl Is Nothing Then
            UctovnyRok.Nasledujuci = UctovnyRokNasl
        Else

        End If

    End Sub
#End Region

#End Region

End Class
