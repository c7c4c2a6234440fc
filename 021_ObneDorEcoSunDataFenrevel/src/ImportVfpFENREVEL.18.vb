' Converts rows from legacy VFP DBF tables into XPO objects in a unit of work: price-history
' entries, quantity and turnover discounts with their tiers, transport methods, and header and
' footer texts for document types. Each import method first turns the DataRow into a typed record
' with DajVfpDbf. It then finds an existing object by a key column or creates one, assigning its
' owner through lOrginalOID, and copies the fields across. Most methods commit the unit of work
' per row and write a log line through the base class. Helper routines resolve a code to a direct
' object or to a predefined-assignment record, and map a VFP document-type code to a native code.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Dbf

Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

    ''' <summary>
    ''' Always creates a new price-history record without looking for an existing one, so importing
    ''' the same row twice yields two records. Unlike the other import methods, it does not commit
    ''' the unit of work.
    ''' </summary>
    Private Sub ImportHistoriaCien(row As System.Data.DataRow, uow As UnitOfWorkEcoSun)
        Dim PrecenRecord = DajVfpDbf(Of Dbf.Import.Precen)(row)
        Dim lockarta As New tHistoriaCeny(uow)
        lockarta.TypCeny = PrecenRecord.akacena
        lockarta.CenaBezDph = PrecenRecord.cena_p
        lockarta.CenaDph = PrecenRecord.cena_pd
        lockarta.CenaBezDphPovodna = PrecenRecord.cens_p
        lockarta.CenaDphPovodna = PrecenRecord.cens_pd
        ' CLng throws if the document number cannot be converted to a Long.
        lockarta.CisloDL = CLng(PrecenRecord.cisdok)
        lockarta.CisloFA = CLng(PrecenRecord.cisdok1)
        lockarta.KartaCislo = PrecenRecord.cmat
        lockarta.KartaNazov = PrecenRecord.nazov
        ' Stores the Oid of the first warehouse whose Cislo equals the record's warehouse number.
        ' FirstOrDefault gives the type's default when no warehouse matches.
        lockarta.Sklad = (From s As tSklad In New XPQuery(Of tSklad)(uow)
                          Where s.Cislo = PrecenRecord.sklad Select s.Oid).FirstOrDefault
        ' The "(VFP) " prefix is added only when tpoh has content; otherwise Agenda is empty. IIf
        ' returns Object, hence the ToString.
        lockarta.Agenda = IIf(PrecenRecord.tpoh.IsNotEmpty(), "(VFP) " & PrecenRecord.tpoh, "").ToString
        lockarta.Zmenil = PrecenRecord.zm_meno
        lockarta.DatZmCeny = PrecenRecord.dat_zmc
        ' The date part of zm_dat is combined with the time of day parsed from the zm_cas text.
        ' For example, zm_cas "14:05:30" adds 14 h 5 min 30 s to midnight of zm_dat. Milliseconds
        ' are dropped, and Date.Parse throws on unparseable text.
        Dim strDatum = (PrecenRecord.zm_dat.Date).ToString
        Dim cas = Date.Parse(PrecenRecord.zm_cas)
        lockarta.Datum = Date.Parse(strDatum).Add(New TimeSpan(cas.Hour, cas.Minute, cas.Second))
        lOrginalOID.PridelVlastnikaZaznamu(lockarta)
        InfoText = String.Format("Nová história cien karty {0} {1} zo dňa {2}", lockarta.KartaCislo, lockarta.KartaNazov, lockarta.Datum)
        MyBase.zapisLogovyRiadok(InfoText)

    End Sub

    ''' <summary>
    ''' Each row is one tier of a quantity discount, and rows sharing kod_zlavy are merged into the
    ''' discount named by that code. Rows with an empty code are skipped entirely, with no log line.
    ''' </summary>
    Private Sub ImportMnozstevnaZlava(row As System.Data.DataRow, uow As UnitOfWorkEcoSun)
        'EVIDENCIA
        Dim vfp = Me.DajVfpDbf(Of Dbf.Import.Cis_Mz)(row)
        Dim lZlava As tZlavaMnozstevna = Nothing
        Dim lPos As tZlavaMnozstevnaPol
        If Not String.IsNullOrEmpty(vfp.kod_zlavy) Then
            lZlava = uow.FindObject(Of tZlavaMnozstevna)(CriteriaOperator.Parse(tZlavaMnozstevna.ColumnNames.Nazov & "=?", vfp.kod_zlavy))
            If lZlava Is Nothing Then
                lZlava = New tZlavaMnozstevna(uow)
                lOrginalOID.PridelVlastnikaZaznamu(lZlava)
            End If
            lZlava.WriteLog = False
            lZlava.Nazov = vfp.kod_zlavy

            Dim lnasiel As Boolean = False
            ' A tier is matched by its upper bound, and every tier with that bound gets the row's
            ' percent. For example, a discount with tiers at 100 and 500 receiving horna 500 and
            ' percento 7 updates the 500 tier, while horna 1000 adds a third tier.
            For Each lPos In lZlava.Polozky
                If lPos.HornaHranica = vfp.horna Then
                    lnasiel = True
                    lPos.Percento = vfp.percento
                End If
            Next
            If Not lnasiel Then
                lPos = New tZlavaMnozstevnaPol(uow)
                lPos.HornaHranica = vfp.horna
                lPos.Percento = vfp.percento
                lZlava.Polozky.Add(lPos)
            End If
            ' Committing per row persists a newly created discount, so the next row with the same
            ' code can find it and add its tier there.
            uow.CommitChanges()

            InfoText = "Množstevná zľava: " & lZlava.Nazov
            MyBase.zapisLogovyRiadok(InfoText)
        End If
    End Sub

    ''' <summary>
    ''' Works like the quantity-discount import, keyed by kod_zlavy and merging tiers by upper
    ''' bound. It also sets the look-back period in months.
    ''' </summary>
    Private Sub ImportObratovaZlava(row As System.Data.DataRow, uow As UnitOfWorkEcoSun)
        'EVIDENCIA
        Dim vfp = Me.DajVfpDbf(Of Dbf.Import.Cis_Oz)(row)
        Dim lZlava As tZlavaObratova = Nothing
        Dim lPos As tZlavaObratovaPol
        If Not String.IsNullOrEmpty(vfp.kod_zlavy) Then
            lZlava = uow.FindObject(Of tZlavaObratova)(CriteriaOperator.Parse(tZlavaObratova.ColumnNames.Nazov & "=?", vfp.kod_zlavy))
            If lZlava Is Nothing Then
                lZlava = New tZlavaObratova(uow)
                lOrginalOID.PridelVlastnikaZaznamu(lZlava)
            End If
            lZlava.WriteLog = False
            lZlava.Nazov = vfp.kod_zlavy
            ' Overwritten on every row carrying this code, so the period from the last imported
            ' row wins.
            lZlava.PocetMesiacovSpet = CDec(vfp.obdobie)

            Dim lnasiel As Boolean = False
            For Each lPos In lZlava.Polozky
                If lPos.HornaHranica = vfp.horna Then
                    lnasiel = True
                    lPos.Percento = vfp.percento
                End If
            Next
            If Not lnasiel Then
                lPos = New tZlavaObratovaPol(uow)
                lPos.HornaHranica = vfp.horna
                lPos.Percento = vfp.percento
                lZlava.Polozky.Add(lPos)
            End If
            uow.CommitChanges()

            InfoText = "Obratová zľava: " & lZlava.Nazov
            MyBase.zapisLogovyRiadok(InfoText)
        End If
    End Sub

    ''' <summary>
    ''' Upsert keyed by name: an existing transport with the same name is reused, so repeated rows
    ''' create no duplicates. Rows with an empty name are skipped.
    ''' </summary>
    Private Sub ImportDoprava(row As System.Data.DataRow, uow As UnitOfWorkEcoSun)
        'EVIDENCIA
        Dim vfp = Me.DajVfpDbf(Of Dbf.Import.Doprava)(row)
        Dim lDoprava As tDoprava = Nothing
        If Not String.IsNullOrEmpty(vfp.s_doprav) Then
            lDoprava = uow.FindObject(Of tDoprava)(CriteriaOperator.Parse(tDoprava.ColumnNames.Nazov & "=?", vfp.s_doprav))
            If lDoprava Is Nothing Then
                lDoprava = New tDoprava(uow)
                lOrginalOID.PridelVlastnikaZaznamu(lDoprava)
            End If
            lDoprava.WriteLog = False
            lDoprava.Nazov = vfp.s_doprav
            uow.CommitChanges()

            InfoText = "Doprava: " & lDoprava.Nazov
            MyBase.zapisLogovyRiadok(InfoText)
        End If
    End Sub

    ''' <summary>
    ''' HSKod always echoes the searched code. A code starting with a digit is looked up as a
    ''' CostCenter number, and any other code as a tPredkontHs Kod. At most one of HS and predkont
    ''' is set and the other becomes Nothing. For example, "123" sets HS to the cost center numbered
    ''' "123", while "A1" sets predkont to the record with Kod "A1". An empty code clears both.
    ''' </summary>
    Private Sub dajPredkontHS(uow As UnitOfWorkEcoSun, HladanyHS As String, ByRef HSKod As String, ByRef HS As CostCenter, ByRef predkont As tPredkontHs)
        Dim lPredKont As tPredkontHs
        Dim lHS As CostCenter
        HSKod = HladanyHS
        If Not String.IsNullOrEmpty(HladanyHS) AndAlso HladanyHS.Length >= 1 Then
            Dim mojafirstcharhs = HladanyHS.Substring(0, 1)
            If Char.IsDigit(CChar(mojafirstcharhs)) Then
                lHS = DajObjekt(Of CostCenter)(CostCenter.ColumnNames.Cislo.ToString, HladanyHS, uow, False)
                If lHS IsNot Nothing Then
                    HS = lHS
                Else
                    HS = Nothing
                End If
                predkont = Nothing
            Else
                lPredKont = DajObjekt(Of tPredkontHs)(tPredkontHs.ColumnNames.Kod.ToString, HladanyHS, uow, False)
                If lPredKont IsNot Nothing Then
                    predkont = lPredKont
                Else
                    predkont = Nothing
                End If
                HS = Nothing
            End If
        Else
            HS = Nothing
            predkont = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same rule for accounts: a leading digit means an analytic account number in Ucet, otherwise
    ''' a tPredkontUcet Kod. ucetKod always echoes the input, and an empty input clears both
    ''' outputs.
    ''' </summary>
    Private Sub dajPredkontUcet(uow As UnitOfWorkEcoSun, HladanyUcet As String, ByRef ucetKod As String, ByRef ucet As tUcetAnalytika, ByRef predkont As tPredkontUcet)
        Dim lPredKont As tPredkontUcet
        Dim lUcet As tUcetAnalytika
        ucetKod = HladanyUcet
        If Not String.IsNullOrEmpty(HladanyUcet) AndAlso HladanyUcet.Length >= 1 Then
            Dim mojafirstcharhs = HladanyUcet.Substring(0, 1)
            If Char.IsDigit(CChar(mojafirstcharhs)) Then
                lUcet = DajObjekt(Of tUcetAnalytika)(tUcetAnalytika.ColumnNames.Ucet.ToString, HladanyUcet, uow, False)
                If lUcet IsNot Nothing Then
                    ucet = lUcet
                Else
                    ucet = Nothing
                End If
                predkont = Nothing
            Else
                lPredKont = DajObjekt(Of tPredkontUcet)(tPredkontUcet.ColumnNames.Kod.ToString, HladanyUcet, uow, False)
                If lPredKont IsNot Nothing Then
                    predkont = lPredKont
                Else
                    predkont = Nothing
                End If
                ucet = Nothing
            End If
        Else
            ucet = Nothing
            predkont = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Maps a VFP document-type code to a native Kod and returns "??" when nothing matches. An
    ''' exact VfpKod match returns its whole Kod.
    ''' </summary>
    Private Function dajTypPohybu(tYP_FP As String, uow As UnitOfWorkEcoSun) As String
        Dim resKod As String = "??"
        Dim i As Integer = 0
        Dim nasiel As Boolean = False
        Dim typdokladu As tDokladTyp = Nothing
        typdokladu = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp.ColumnNames.VfpKod & "=?", tYP_FP))
        If typdokladu IsNot Nothing Then
            resKod = typdokladu.Kod
            nasiel = True
        End If
        If Not nasiel Then
            ' Without an exact match, prefixes of 3, 4 and 5 characters are tried in turn,
            ' skipping any prefix longer than the input. The first type whose VfpKod starts with
            ' the prefix supplies the first prefix-length plus two characters of its Kod. For
            ' example, input "FAVY1" whose prefix "FAV" matches a type with Kod "200-00" gives
            ' "200-0". A match whose Kod is too short falls through to the next, longer prefix.
            For kolkoznakov As Integer = 3 To 5
                If Not nasiel Then
                    i = kolkoznakov
                    If tYP_FP.Length >= i Then
                        typdokladu = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("StartsWith(" & tDokladTyp.ColumnNames.VfpKod.ToString & ", ?)", tYP_FP.Substring(0, i)))
                        If typdokladu IsNot Nothing AndAlso typdokladu.Kod.Length >= (i + 2) Then   'zober kod a pridaj dalsie dve nulove 
                            If typdokladu IsNot Nothing Then
                                resKod = typdokladu.Kod.Substring(0, i + 2)
                            Else
                                resKod = typdokladu.Kod
                            End If
                            nasiel = True
                        End If
                    End If
                End If
                ' Stops at the shortest prefix that produced a result.
                If nasiel Then Exit For
            Next
        End If
        Return resKod
    End Function

    ''' <summary>
    ''' Acts only when the helper already holds a document type; otherwise the row is ignored. Five
    ''' trimmed text fields are joined with no separator and written as that type's bottom text. The
    ''' helper's flag then records that a text was found. Nothing is committed here.
    ''' </summary>
    Private Sub ImportTypDokladuTexty(row As System.Data.DataRow, uow As UnitOfWorkEcoSun, lImportHelper As DbfImportHelper)
        If lImportHelper.lDokladTyp IsNot Nothing Then
            Dim data = Me.DajVfpDbf(Of Dbf.Import.TextyDbf)(row)
            Dim sText As String = CStr(data.vrch_f_1.Trim & data.vrch_f_2.Trim & data.vrch_f_3.Trim & data.vrch_f_4.Trim & data.vrch_f_5.Trim)
            MyBase.ZapisPoznamku(tDokladTyp.ColumnNames.TextSpodny.ToString, lImportHelper.lDokladTyp, sText)
            lImportHelper.nasielTextKTypuDokladu = True
        End If
    End Sub

    ''' <summary>
    ''' Builds top and bottom texts for six groups by joining six untrimmed fields each, twelve
    ''' texts in all.
    ''' </summary>
    Private Sub ImportTypDokladuTexty1(row As System.Data.DataRow, uow As UnitOfWorkEcoSun, lImportHelper As DbfImportHelper)
        'EVIDENCIA
        Dim data = Me.DajVfpDbf(Of Dbf.Import.TextyDbf)(row)
        Dim textvrch_aktualneVP As String = data.vrch_f_1 & data.vrch_f_2 & data.vrch_f_3 & data.vrch_f_4 & data.vrch_f_5 & data.vrch_f_6
        Dim textspod_aktualneVP As String = data.spod_f_1 & data.spod_f_2 & data.spod_f_3 & data.spod_f_4 & data.spod_f_5 & data.spod_f_6
        Dim textvrch_aktualneD As String = data.vrch_d_1 & data.vrch_d_2 & data.vrch_d_3 & data.vrch_d_4 & data.vrch_d_5 & data.vrch_d_6
        Dim textspod_aktualneD As String = data.spod_d_1 & data.spod_d_2 & data.spod_d_3 & data.spod_d_4 & data.spod_d_5 & data.spod_d_6
        Dim textvrch_aktualneZL As String = data.vrch_z_1 & data.vrch_z_2 & data.vrch_z_3 & data.vrch_z_4 & data.vrch_z_5 & data.vrch_z_6
        Dim textspod_aktualneZL As String = data.spod_z_1 & data.spod_z_2 & data.spod_z_3 & data.spod_z_4 & data.spod_z_5 & data.spod_z_6
        Dim textvrch_aktualneNP As String = data.vrch_pf_1 & data.vrch_pf_2 & data.vrch_pf_3 & data.vrch_pf_4 & data.vrch_pf_5 & data.vrch_pf_6
        Dim textspod_aktualneNP As String = data.spod_pf_1 & data.spod_pf_2 & data.spod_pf_3 & data.spod_pf_4 & data.spod_pf_5 & data.spod_pf_6
        Dim textvrch_aktualneZF As String = data.vrch_cp_1 & data.vrch_cp_2 & data.vrch_cp_3 & data.vrch_cp_4 & data.vrch_cp_5 & data.vrch_cp_6
        Dim textspod_aktualneZF As String = data.spod_cp_1 & data.spod_cp_2 & data.spod_cp_3 & data.spod_cp_4 & data.spod_cp_5 & data.spod_cp_6
        Dim textvrch_aktualneJV As String = data.vrch_kz_1 & data.vrch_kz_2 & data.vrch_kz_3 & data.vrch_kz_4 & data.vrch_kz_5 & data.vrch_kz_6
        Dim textspod_aktualneJV As String = data.spod_kz_1 & data.spod_kz_2 & data.spod_kz_3 & data.spod_kz_4 & data.spod_kz_5 & data.spod_kz_6
        ' A row whose twelve texts are all empty changes nothing.
        If (textvrch_aktualneVP.IsEmpty() And textspod_aktualneVP.IsEmpty() And textvrch_aktualneD.IsEmpty() And textspod_aktualneD.IsEmpty() And textvrch_aktualneZL.IsEmpty() And textspod_aktualneZL.IsEmpty() And textvrch_aktualneNP.IsEmpty() And textspod_aktualneNP.IsEmpty() And textvrch_aktualneZF.IsEmpty() And textspod_aktualneZF.IsEmpty() And textvrch_aktualneJV.IsEmpty() And textspod_aktualneJV.IsEmpty()) Then
            Exit Sub
        End If

        Dim typdok As tDokladTyp = Nothing
        ' An exact VfpKod lookup is tried only for type codes of at least two characters.
        If Not String.IsNullOrEmpty(data.typ) AndAlso data.typ.Length >= 2 Then
            typdok = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp.ColumnNames.VfpKod & "=?", data.typ))
        End If
        ' The fallback runs only when no exact match exists and typ is none of the three excluded
        ' codes. It picks a fixed native type by the first group with text: VP gives 200-00, NP
        ' gives 350-00 and ZF gives 500-00. JV and ZL text selects no type.
        If typdok Is Nothing And data.typ <> "0002" AndAlso data.typ <> "0003" AndAlso data.typ <> "OZNA" Then
            If textvrch_aktualneVP.IsNotEmpty() Or textspod_aktualneVP.IsNotEmpty() Then
                typdok = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp.ColumnNames.Kod & "=?", "200-00"))
            ElseIf textvrch_aktualneNP.IsNotEmpty() Or textspod_aktualneNP.IsNotEmpty() Then
                typdok = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp.ColumnNames.Kod & "=?", "350-00"))
            ElseIf textvrch_aktualneZF.IsNotEmpty() Or textspod_aktualneZF.IsNotEmpty() Then
                typdok = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(tDokladTyp.ColumnNames.Kod & "=?", "500-00"))
            ElseIf textvrch_aktualneJV.IsNotEmpty() Or textspod_aktualneJV.IsNotEmpty() Then
            ElseIf textvrch_aktualneZL.IsNotEmpty() Or textspod_aktualneZL.IsNotEmpty() Then
            End If
        End If

        ' The top text joins the VP, D, NP and ZF groups in that order, and the bottom text
        ' likewise; ZL and JV texts are not written. For example, VP top "A" and D top "B" with
        ' the rest empty give TextVrchny "AB".
        If (typdok IsNot Nothing) Then
            MyBase.ZapisPoznamku(tDokladTyp.ColumnNames.TextVrchny.ToString, typdok, textvrch_aktualneVP & textvrch_aktualneD & textvrch_aktualneNP & textvrch_aktualneZF)
            MyBase.ZapisPoznamku(tDokladTyp.ColumnNames.TextSpodny.ToString, typdok, textspod_aktualneVP & textspod_aktualneD & textspod_aktualneNP & textspod_aktualneZF)
            uow.CommitChanges()
        End If

    End Sub

End Class
