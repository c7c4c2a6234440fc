' Imports Visual FoxPro VAT (DPH) rows into the XPO object model as part of the ImportVfpPU
' partial class. ImportDph reads one DataRow as a typed record and branches on its module code.
' For PEXX it only updates an existing tDph linked to a matching tDokladPE. For JDav and ZDav it
' creates or updates a tDph keyed by the record number, fills amounts, rate, report values and
' supply code, and adds it to the matching journal entry's document. ImportDph never commits,
' leaving changes in the caller's unit of work, while NapocetDphDbf opens its own unit of work and
' commits once per journal document.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports VFP = ObneDor.EcoSun.Dbf.Import
Partial Public Class ImportVfpPU
    Inherits ImportVfpEcosun
#Region "DPH"


    ''' <summary>
    ''' Maps one VFP DPH row onto a tDph in the given unit of work. Lookups by rate, supply code or
    ''' firm go through DajObjekt, and a missing rate or supply code object is created in the same
    ''' unit of work so it is saved with the tDph.
    ''' </summary>
    Private Sub ImportDph(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)

        Dim lblok As Boolean = False


        Dim oImportRec = DajVfpDbf(Of VFP.Dph)(row)
        ' The record number as text is the join key for both branches: it is matched against
        ' Zaz_hpr on tDokladPE and Zaz_dph on tDennik, and it becomes tDph.Zaznam.
        Dim xZaznamVfp As String = oImportRec.Zaznam.ToString
        Dim xCiselnikDruhPohybu As String

        If oImportRec.id_modul = "PEXX" Then

            If xZaznamVfp = "100IGDN4" Then
                xCiselnikDruhPohybu = "xc+"
            End If

            Dim ts As tDokladPE
            ' Only an existing tDph linked to this tDokladPE is touched. If either lookup returns
            ' Nothing, the row is skipped silently.
            ts = (CType(uow, UnitOfWorkEcoSun)).FindObject(Of tDokladPE)(CriteriaOperator.Parse("Zaz_hpr=?", xZaznamVfp))

            If Not ts Is Nothing Then
                Dim t1000 = uow.FindObject(Of tDph)(CriteriaOperator.Parse("DokladPE=?", ts))
                If Not t1000 Is Nothing Then
                    t1000.Organizacia = ts.Organizacia
                    t1000.DokladFS = ts
                    Dim zaznam As String = "xxxxx"
                    ' VB Case blocks don't fall through, so VEU and V3O keep "xxxxx", as does any
                    ' code not listed. Within PEU, the second assignment wins, so riadok R69 ends
                    ' as "PEU04".
                    Select Case oImportRec.druh_dph
                        Case "VTUZ"
                            zaznam = "VT04"
                            If oImportRec.riadok = "R03" Then
                                zaznam = "VT03"
                            End If
                            If oImportRec.riadok = "RZR" Then
                                zaznam = "ZR01"
                            End If
                        Case "VEU"
                        Case "V3O"
                        Case "VVMD"
                            zaznam = "VTS01"
                        Case "PTUZ"
                            zaznam = "PT02"
                            If oImportRec.riadok = "RRP" Then
                                zaznam = "DO02"
                            End If
                        Case "PEU"
                            If oImportRec.riadok = "R69" Then
                                zaznam = "SLP01"
                                zaznam = "PEU04"
                            ElseIf zaznam = "R10" Then
                            End If
                        Case "P3O"
                            If oImportRec.riadok = "R05" Then
                                zaznam = "TO02"
                            ElseIf zaznam = "R10" Then
                            End If
                        Case "PDOV"
                            zaznam = "D02"
                    End Select

                    ' The resolved code is stored even when it is "xxxxx". A tDphPlnenie with that
                    ' Kod is created when none is found.
                    t1000.DphPlnenie = DajObjekt(Of tDphPlnenie)("Kod", zaznam, uow, True)
                    If t1000.DphPlnenie Is Nothing Then
                        Dim tx As New tDphPlnenie(uow)
                        tx.WriteLog = False
                        tx.Kod = zaznam
                        t1000.DphPlnenie = tx
                    Else
                    End If

                End If

            End If


        End If

        ' Independent of the PEXX branch. A row is imported here only if a tDennik with Zaz_dph
        ' equal to the record number already exists.
        If oImportRec.id_modul = "JDav" Or oImportRec.id_modul = "ZDav" Then
            Dim tt = uow.FindObject(Of tDennik)(CriteriaOperator.Parse("Zaz_dph=?", xZaznamVfp))
            If Not tt Is Nothing Then
                ' Re-importing the same record finds the tDph by Zaznam and overwrites its fields
                ' instead of creating a duplicate. Only a new one gets an owner assigned.
                Dim t1000 = uow.FindObject(Of tDph)(CriteriaOperator.Parse("Zaznam=?", xZaznamVfp))
                If t1000 Is Nothing Then
                    t1000 = New tDph(uow)
                    lOrginalOID.PridelVlastnikaZaznamu(t1000)
                Else
                End If
                t1000.Zaznam = xZaznamVfp
                t1000.DatumDanPln = oImportRec.datum
                t1000.DatumKV = oImportRec.datum

                ' Convert.ToInt64 throws if cdok cannot be converted, which aborts the whole row.
                t1000.CisloDokladu = Convert.ToInt64(oImportRec.cdok)
                t1000.CisloKV = CStr(oImportRec.cdok)
                t1000.DruhDokladu = DajObjekt(Of tDruhUctDokladu)("Druh", oImportRec.ddu, uow, False)
                t1000.AgendaDokladu = eAgendaDokladuDPH.Denník
                ' The rate checks run in order and each later non-zero tax field overwrites the
                ' earlier result. With both sc_dphv and sc_dphm non-zero, the final rate is the
                ' reduced one and TypDph is Znížená.
                If Not oImportRec.sc_dphv = 0 Then
                    ' The rate is looked up by the application's configured basic percentage, not
                    ' by anything in the row. A missing tDphSadzba is created with that
                    ' percentage.
                    t1000.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", CType(uow, UnitOfWorkEcoSun).AplikaciaDataEcoSun.ZakladnaSadzbaDPH, uow, True)
                    If t1000.DphSadzba Is Nothing Then
                        Dim xSadzba = New tDphSadzba(uow)
                        xSadzba.WriteLog = False
                        xSadzba.Percento = CDec(CType(uow, UnitOfWorkEcoSun).AplikaciaDataEcoSun.ZakladnaSadzbaDPH)
                        t1000.DphSadzba = xSadzba
                    Else
                    End If
                    t1000.TypDph = eDphTyp.Základná
                End If

                If Not oImportRec.sc_d24v = 0 Then
                    t1000.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", (CType(uow, UnitOfWorkEcoSun)).AplikaciaDataEcoSun.ZakladnaSadzbaDPH, uow, True)
                    If t1000.DphSadzba Is Nothing Then
                        Dim xSadzba = New tDphSadzba(uow)
                        xSadzba.WriteLog = False
                        xSadzba.Percento = CDec(CType(uow, UnitOfWorkEcoSun).AplikaciaDataEcoSun.ZakladnaSadzbaDPH)
                        t1000.DphSadzba = xSadzba
                    Else
                    End If
                    t1000.TypDph = eDphTyp.Základná
                End If

                If Not oImportRec.sc_dphm = 0 Then
                    t1000.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", (CType(uow, UnitOfWorkEcoSun)).AplikaciaDataEcoSun.ZnizenaSadzbaDPH, uow, True)
                    If t1000.DphSadzba Is Nothing Then
                        Dim xSadzba = New tDphSadzba(uow)
                        xSadzba.WriteLog = False
                        xSadzba.Percento = CDec(CType(uow, UnitOfWorkEcoSun).AplikaciaDataEcoSun.ZnizenaSadzbaDPH)
                        t1000.DphSadzba = xSadzba
                    Else
                    End If
                    t1000.TypDph = eDphTyp.Znížená
                End If
                If Not oImportRec.sc_dm24 = 0 Then
                    t1000.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", (CType(uow, UnitOfWorkEcoSun)).AplikaciaDataEcoSun.ZnizenaSadzbaDPH, uow, True)
                    If t1000.DphSadzba Is Nothing Then
                        Dim xSadzba = New tDphSadzba(uow)
                        xSadzba.WriteLog = False
                        xSadzba.Percento = CDec(CType(uow, UnitOfWorkEcoSun).AplikaciaDataEcoSun.ZnizenaSadzbaDPH)
                        t1000.DphSadzba = xSadzba
                    Else
                    End If
                    t1000.TypDph = eDphTyp.Znížená
                End If
                If Not oImportRec.sc_dm25 = 0 Then
                    t1000.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", (CType(uow, UnitOfWorkEcoSun)).AplikaciaDataEcoSun.ZnizenaSadzbaDPH, uow, True)
                    If t1000.DphSadzba Is Nothing Then
                        Dim xSadzba = New tDphSadzba(uow)
                        xSadzba.WriteLog = False
                        xSadzba.Percento = CDec(CType(uow, UnitOfWorkEcoSun).AplikaciaDataEcoSun.ZnizenaSadzbaDPH)
                        t1000.DphSadzba = xSadzba
                    Else
                    End If
                    t1000.TypDph = eDphTyp.Znížená
                End If

                ' The zero rate and Nulová type apply only when all five tax fields are zero.
                If oImportRec.sc_dphv = 0 AndAlso oImportRec.sc_d24v = 0 AndAlso oImportRec.sc_dphm = 0 AndAlso oImportRec.sc_dm24 = 0 AndAlso oImportRec.sc_dm25 = 0 Then
                    t1000.DphSadzba = DajObjekt(Of tDphSadzba)("Percento", 0, uow, True)
                    If t1000.DphSadzba Is Nothing Then
                        Dim xSadzba = New tDphSadzba(uow)
                        xSadzba.WriteLog = False
                        xSadzba.Percento = 0
                        t1000.DphSadzba = xSadzba
                    Else
                    End If
                    t1000.TypDph = eDphTyp.Nulová
                End If

                t1000.DatumVykaz = oImportRec.datum
                ' Base, tax and total are sums over all rate columns. For example, sum_bez0=100,
                ' sum_bezm=50 and sc_dphm=10 give Zaklad 150, Dph 10 and Celkom 160. The
                ' PredOdpoctom fields get the same values.
                t1000.Zaklad = oImportRec.sum_bez0 + oImportRec.sum_bezm + oImportRec.sum_b24 + oImportRec.sum_b25 + oImportRec.sum_bezv + oImportRec.sum_b24v
                t1000.Dph = oImportRec.sc_dphm + oImportRec.sc_dm24 + oImportRec.sc_dm25 + oImportRec.sc_dphv + oImportRec.sc_d24v
                t1000.Celkom = oImportRec.sum_bez0 + oImportRec.sum_bezm + oImportRec.sum_b24 + oImportRec.sum_b25 + oImportRec.sum_bezv + oImportRec.sum_b24v + oImportRec.sc_dphm + oImportRec.sc_dm24 + oImportRec.sc_dm25 + oImportRec.sc_dphv + oImportRec.sc_d24v
                t1000.ZakladPredOdpoctom = oImportRec.sum_bez0 + oImportRec.sum_bezm + oImportRec.sum_b24 + oImportRec.sum_b25 + oImportRec.sum_bezv + oImportRec.sum_b24v
                t1000.DphPredOdpoctom = oImportRec.sc_dphm + oImportRec.sc_dm24 + oImportRec.sc_dm25 + oImportRec.sc_dphv + oImportRec.sc_d24v
                t1000.CelkomPredOdpoctom = oImportRec.sum_bez0 + oImportRec.sum_bezm + oImportRec.sum_b24 + oImportRec.sum_b25 + oImportRec.sum_bezv + oImportRec.sum_b24v + oImportRec.sc_dphm + oImportRec.sc_dm24 + oImportRec.sc_dm25 + oImportRec.sc_dphv + oImportRec.sc_d24v

                t1000.CharakterPolozky = eCharakterPolozkyDph.Základná
                t1000.Dobropis = oImportRec.dobrop

                ' spv "3" marks the entry as subject to the running coefficient. The report values
                ' are the base and tax sums scaled by KoeficientPriebezny.
                If oImportRec.spv = "3" Then
                    t1000.Koeficient = True
                    Dim n = (CType(uow, UnitOfWorkEcoSun)).AplikaciaDataEcoSun.Nastavenia.GlobalRocna(oAplikaciaData)
                    ' lblok is False in this method, so the Math.Round branch is taken. For
                    ' example, with base 150 and a coefficient of 0.85, ZakladVykaz = Round(127.5,
                    ' 2) = 127.5.
                    If lblok And n.KoeficientUseknutNaStotiny Then
                        t1000.ZakladVykaz = Math.Floor((oImportRec.sum_bez0 + oImportRec.sum_bezm + oImportRec.sum_b24 + oImportRec.sum_b25 + oImportRec.sum_bezv + oImportRec.sum_b24v) * n.KoeficientPriebezny)
                        t1000.DphVykaz = Math.Floor((oImportRec.sc_dphm + oImportRec.sc_dm24 + oImportRec.sc_dm25 + oImportRec.sc_dphv + oImportRec.sc_d24v) * n.KoeficientPriebezny)
                        t1000.CelkomVykaz = t1000.ZakladVykaz + t1000.DphVykaz
                    Else
                        t1000.ZakladVykaz = Math.Round((oImportRec.sum_bez0 + oImportRec.sum_bezm + oImportRec.sum_b24 + oImportRec.sum_b25 + oImportRec.sum_bezv + oImportRec.sum_b24v) * n.KoeficientPriebezny, 2, MidpointRounding.AwayFromZero)
                        t1000.DphVykaz = Math.Round((oImportRec.sc_dphm + oImportRec.sc_dm24 + oImportRec.sc_dm25 + oImportRec.sc_dphv + oImportRec.sc_d24v) * n.KoeficientPriebezny, 2, MidpointRounding.AwayFromZero)
                        t1000.CelkomVykaz = t1000.ZakladVykaz + t1000.DphVykaz
                    End If


                Else
                    ' Without the coefficient, the report values equal the plain sums.
                    t1000.Koeficient = False
                    t1000.ZakladVykaz = oImportRec.sum_bez0 + oImportRec.sum_bezm + oImportRec.sum_b24 + oImportRec.sum_b25 + oImportRec.sum_bezv + oImportRec.sum_b24v
                    t1000.DphVykaz = oImportRec.sc_dphm + oImportRec.sc_dm24 + oImportRec.sc_dm25 + oImportRec.sc_dphv + oImportRec.sc_d24v
                    t1000.CelkomVykaz = t1000.ZakladVykaz + t1000.DphVykaz
                End If

                ' Proportional deduction is applied after the coefficient step, so both reductions
                ' compound. For example, 127.5 at krat_perc 60 gives Round(127.5*60/100, 2) =
                ' 76.5. A zero or negative krat_perc stores 0 and leaves the report values
                ' unchanged.
                If oImportRec.krat_perc > 0 Then
                    t1000.PomernyOdpocet = oImportRec.krat_perc
                    t1000.ZakladVykaz = Math.Round((t1000.ZakladVykaz * oImportRec.krat_perc) / 100, 2, MidpointRounding.AwayFromZero)
                    t1000.DphVykaz = Math.Round((t1000.DphVykaz * oImportRec.krat_perc) / 100, 2, MidpointRounding.AwayFromZero)
                    ' CelkomVykaz is recomputed from the already rounded parts, so it can differ
                    ' by a cent from rounding the total.
                    t1000.CelkomVykaz = t1000.ZakladVykaz + t1000.DphVykaz
                Else
                    t1000.PomernyOdpocet = 0
                End If

                Dim zaznam As String = "xxxxx"
                ' Same mapping as in the PEXX branch, except that PEU and P3O take no riadok
                ' overrides here and keep "xxxxx".
                Select Case oImportRec.druh_dph
                    Case "VTUZ"
                        zaznam = "VT04"
                        If oImportRec.riadok = "R03" Then
                            zaznam = "VT03"
                        End If
                        If oImportRec.riadok = "RZR" Then
                            zaznam = "ZR01"
                        End If
                    Case "VEU"
                    Case "V3O"
                    Case "VVMD"
                        zaznam = "VTS01"
                    Case "PTUZ"
                        zaznam = "PT02"
                        If oImportRec.riadok = "RRP" Then
                            zaznam = "DO02"
                        End If
                    Case "PEU"
                    Case "P3O"
                    Case "PDOV"
                        zaznam = "D02"
                End Select

                t1000.DphPlnenie = DajObjekt(Of tDphPlnenie)("Kod", zaznam, uow, True)
                If t1000.DphPlnenie Is Nothing Then
                    Dim tx As New tDphPlnenie(uow)
                    tx.WriteLog = False
                    tx.Kod = zaznam
                    t1000.DphPlnenie = tx
                End If

                ' Only kvykaz codes B3, D1 and D2 mark the entry as a simplified document; every
                ' other value, including an empty one, clears the flag.
                If oImportRec.dph_kvykaz = "B3" Or oImportRec.dph_kvykaz = "D1" Or oImportRec.dph_kvykaz = "D2" Then
                    t1000.ZjednodusenyDoklad = True
                Else
                    t1000.ZjednodusenyDoklad = False
                End If

                ' The firm is looked up by name only when one is given. Otherwise an updated tDph
                ' keeps its earlier Organizacia.
                If Not String.IsNullOrEmpty(oImportRec.firma) Then
                    Dim xFirma = DajObjekt(Of tOrganizacia)("Nazov", oImportRec.firma, uow, True)
                    t1000.Organizacia = xFirma
                End If
                ' Attaching to the journal entry's document collection is what ties the tDph to
                ' that document. Re-importing an existing tDph calls Add again on the same
                ' collection.
                tt.DennikDoklad.DphPolozky.Add(t1000)
            Else

            End If

        Else

        End If



    End Sub

    ''' <summary>
    ''' Uses a separate unit of work from the import. The XPCollection loads all tDennikDoklad
    ''' objects when enumerated, and CommitChanges is called once for each document in that
    ''' collection.
    ''' </summary>
    Private Sub NapocetDphDbf()

        ' Using disposes the unit of work at the end, including after an exception during a
        ' commit.
        Using uow = New UnitOfWorkEcoSun(oAplikaciaData)
            Dim polozkydenika = New XPCollection(Of tDennikDoklad)(uow)
            For Each zaznam In polozkydenika
                uow.CommitChanges()
            Next
        End Using
    End Sub

#End Region


End Class
