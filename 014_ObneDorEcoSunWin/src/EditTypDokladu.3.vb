' Sets up the document-type edit form from the chosen movement type and the global settings, and
' turns on case-insensitive string comparison for the file. NaplnSCPreRozneDPH binds the
' VAT-fulfilment and cash-desk lookups on its first call, while lNeboloBindovanie is set. Later
' calls only re-filter the same collections and clear selections left over from the previous
' movement type. NastavTypSablony maps the code of EditObjectDokladTyp.TypPohybu to mail
' templates, a master document type and report number lists. OdstranCenoveHladiny trims price
' levels from a combo using NastaveniaOasis, which must be assigned before that call.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Xapi

Partial Public Class EditTypDokladu
    Inherits _frmEditDetail

    ''' <summary>
    ''' Global price-level settings read by OdstranCenoveHladiny; each check there reads a property
    ''' of it, so it must hold an object before that method runs.
    ''' </summary>
    Private NastaveniaOasis As tNastaveniaOasisGlobal

    ''' <summary>
    ''' Keeps the VAT lookups and layout items in step with lTypPohybu; a Nothing argument leaves
    ''' everything untouched.
    ''' </summary>
    Private Sub NaplnSCPreRozneDPH(ByVal lTypPohybu As tTypPohybu)

        ' Is and = share precedence and run left to right, so this reads as (lTypPohybu Is
        ' Nothing) = False, meaning "not Nothing".
        If lTypPohybu Is Nothing = False Then
            ' The first pass creates and binds the data sources; the flag is cleared afterwards,
            ' so later calls take the Else branch and only swap criteria on the existing
            ' collections.
            If lNeboloBindovanie Then
                ' Both collections live in EditUnitOfWork and filter tDphPlneniePreTyp rows by the
                ' movement type's Oid plus a DPH type, 300 here and 100 on the next line, cast to
                ' eDphTyp1.
                DataSourcePreNulovu = New XPCollectionSun(EditUnitOfWork, GetType(tDphPlneniePreTyp), CriteriaOperator.Parse("PohybTyp.Oid = ? And PlnenieDph.TypDph = ?", lTypPohybu.Oid, CType(300, eDphTyp1)))
                DataSourcePreZakladnuZnizenu = New XPCollectionSun(EditUnitOfWork, GetType(tDphPlneniePreTyp), CriteriaOperator.Parse("PohybTyp.Oid = ? And PlnenieDph.TypDph = ?", lTypPohybu.Oid, CType(100, eDphTyp1)))
                ' Each lookup shows and binds PlnenieDph.Kod and lists Kod, Popis and TypDph as
                ' columns; the two Zakladnu editors share one data source here.
                BindXpoLookup(BLookUpEditNulovu, String.Format("{0}.{1}", "PlnenieDph", "Kod"), DataSourcePreNulovu, String.Format("{0}!", "DphPlnenieNulova"), {String.Format("{0}.{1}", "PlnenieDph", "Kod"), String.Format("{0}.{1}", "PlnenieDph", "Popis"), String.Format("{0}.{1}", "PlnenieDph", "TypDph")})
                BindXpoLookup(BLookUpEditZakladnu, String.Format("{0}.{1}", "PlnenieDph", "Kod"), DataSourcePreZakladnuZnizenu, String.Format("{0}!", "DphPlnenieZakladZnizen"), {String.Format("{0}.{1}", "PlnenieDph", "Kod"), String.Format("{0}.{1}", "PlnenieDph", "Popis"), String.Format("{0}.{1}", "PlnenieDph", "TypDph")})
                BindXpoLookup(BLookUpEditZakladnu2, String.Format("{0}.{1}", "PlnenieDph", "Kod"), DataSourcePreZakladnuZnizenu, String.Format("{0}!", "DphPlnenieZakladZnizen2"), {String.Format("{0}.{1}", "PlnenieDph", "Kod"), String.Format("{0}.{1}", "PlnenieDph", "Popis"), String.Format("{0}.{1}", "PlnenieDph", "TypDph")})

                ' The cash-desk lookup is bound only for cash-receipt types and only on this first
                ' pass, so a type chosen later never triggers this binding.
                If JeHotovostnyPrijem(lTypPohybu) Then
                    ' With the AppJU licence the choices are tAgendaPenaznyDennik rows whose Kod
                    ' equals eJUagenda.Pokladna; otherwise all tPokladna rows are offered. Both
                    ' display Cislo and Nazov.
                    If CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
                        BindXpoLookupView(BLookUpEditPokladna, "Cislo", GetView(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), eJUagenda.Pokladna), Nothing), "AgendaPenaznydennik!", {"Cislo", "Nazov"}, 0)
                    Else
                        BindXpoLookupView(BLookUpEditPokladna, "Cislo", GetView(Of tPokladna)(Nothing, Nothing), "Pokladna!", {"Cislo", "Nazov"}, 0)
                    End If
                End If
                lNeboloBindovanie = False
            Else
                ' Each block runs only if its collection exists, so a source never created on the
                ' first pass is skipped.
                If DataSourcePreNulovu Is Nothing = False Then
                    If EditObjectDokladTyp.DphPlnenieNulova Is Nothing = False Then
                        ' Compares references: a selection is cleared only when the type editor's
                        ' value is a different object from its old value, so reopening with the
                        ' same type keeps the saved choice.
                        If BLookUpEditTypPohybu.EditValue Is BLookUpEditTypPohybu.OldEditValue = False Then
                            EditObjectDokladTyp.DphPlnenieNulova = Nothing
                            BLookUpEditNulovu.EditValue = Nothing
                        End If
                    End If
                    ' Changing Criteria re-filters the collection already bound to the editor, so
                    ' the lookup needs no rebinding.
                    DataSourcePreNulovu.Criteria = CriteriaOperator.Parse("PohybTyp.Oid = ? And PlnenieDph.TypDph =?", lTypPohybu.Oid, CType(300, eDphTyp1))
                End If
                If DataSourcePreZakladnuZnizenu Is Nothing = False Then
                    If EditObjectDokladTyp.DphPlnenieZakladZnizen Is Nothing = False Then
                        If BLookUpEditTypPohybu.EditValue Is BLookUpEditTypPohybu.OldEditValue = False Then
                            EditObjectDokladTyp.DphPlnenieZakladZnizen = Nothing
                            BLookUpEditZakladnu.EditValue = Nothing
                        End If
                    End If
                    DataSourcePreZakladnuZnizenu.Criteria = CriteriaOperator.Parse("PohybTyp.Oid = ? and PlnenieDph.TypDph=?", lTypPohybu.Oid, CType(100, eDphTyp1))
                End If
                If DataSourcePreZakladnuZnizenu2 Is Nothing = False Then
                    If EditObjectDokladTyp.DphPlnenieZakladZnizen2 Is Nothing = False Then
                        If BLookUpEditTypPohybu.EditValue Is BLookUpEditTypPohybu.OldEditValue = False Then
                            EditObjectDokladTyp.DphPlnenieZakladZnizen2 = Nothing
                            BLookUpEditZakladnu2.EditValue = Nothing
                        End If
                    End If
                    ' The third source filters with DPH type value 200, unlike the 100 used for
                    ' the second.
                    DataSourcePreZakladnuZnizenu2.Criteria = CriteriaOperator.Parse("PohybTyp.Oid = ? and PlnenieDph.TypDph=?", lTypPohybu.Oid, CType(200, eDphTyp1))
                End If
            End If

            ' Shows the receivable/liability option only for the listed codes. For example, Kod
            ' 116 is in the inner list and gets the first label, 216 gets the second, and 150
            ' hides the item.
            If {100, 105, 115, 116, 117, 118, 200, 205, 215, 216, 217, 218}.Contains(lTypPohybu.Kod) Then
                If {100, 105, 115, 116, 117, 118}.Contains(lTypPohybu.Kod) Then
                    Me.BCheckEditSaldoInaPohladavkaZavazok.Text = "V salde sa zobrazuje ako iný záväzok"
                Else
                    Me.BCheckEditSaldoInaPohladavkaZavazok.Text = "V salde sa zobrazuje ako iná pohľadávka"
                End If

                Me.lciInaPohladavkaZavazok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                Me.lciInaPohladavkaZavazok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
            ' The spacer on the next line copies this visibility, so it appears and disappears
            ' together with the item.
            Me.BLayoutControlItemNeulozitDokladBezNapojeniaNaObjednavku.Visibility = If(tTypPohybuExtensions.MozemAplikovatNeulozitDokBezNapojeniaNaObj(lTypPohybu), DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
            Me.BEmptySpaceItemMedziNapojNaObjAPrepocetSkladu.Visibility = Me.BLayoutControlItemNeulozitDokladBezNapojeniaNaObjednavku.Visibility
        End If
    End Sub

    ''' <summary>
    ''' True only for movement codes 102 or 203, and only when the accounting-module visibility is
    ''' on or the AppJU licence is present. For example, 102 with visibility off and AppJU on gives
    ''' True, and 105 gives False whatever the settings.
    ''' </summary>
    Private Function JeHotovostnyPrijem(ByVal lTypPohybu As tTypPohybu) As Boolean
        ' Or and And do not short-circuit, so the cast to AplikaciaDataEcosun is evaluated on
        ' every call, even when the code already fails.
        Return (lTypPohybu.Kod = 102 Or lTypPohybu.Kod = 203) And (AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") Or CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU)
    End Function

    ''' <summary>
    ''' With no movement type, both template editors get the MailDoklad defaults over tDokladFS and
    ''' the report editors keep their settings; otherwise the code picks the values below.
    ''' </summary>
    Private Sub NastavTypSablony()
        Dim lSablona As String = "MailDoklad"
        Dim lSablona2 As String = "MailDoklad"
        Dim lMasterType As Type = GetType(tDokladFS)

        If EditObjectDokladTyp.TypPohybu Is Nothing Then
            BLookUpEditSablona1.SetParams(lSablona, "Oasis", True, lMasterType, Nothing, "Sablona")
            BLookUpEditSablona2.SetParams(lSablona2, "Oasis", True, lMasterType, Nothing, "Sablona")
        Else
            ' Codes outside every case keep the defaults: MailDoklad, tDokladFS and Nothing for
            ' both report lists. Cases that never assign one value keep its default too; Kod 205
            ' leaves lSablona2 as MailDoklad and lTypy2 as Nothing.
            Dim lTypy1() As Integer = Nothing
            Dim lTypy2() As Integer = Nothing
            With EditObjectDokladTyp
                ' The ranges do not overlap, so exactly one case matches. For example, Kod 216
                ' falls in 215 To 217 and yields MailZahranicnyVEDL/MailZahranicnyVEFA, tDokladVE
                ' and report lists {131, 139} and {132, …, 146}.
                Select Case .TypPohybu.Kod
                    Case 100 To 114
                        lSablona = "MailTuzemskyPEDL"
                        lSablona2 = "MailTuzemskyPEFA"
                        lMasterType = GetType(tDokladPE)
                        lTypy1 = {341, 668, 342}
                    Case 115 To 117
                        lSablona = "MailZahranicnyPEDL"
                        lSablona2 = "MailZahranicnyPEFA"
                        lMasterType = GetType(tDokladPE)
                        lTypy1 = {341, 668, 342}
                    Case 118
                        lSablona = "MailTuzemskyPEDL"
                        lSablona2 = "MailTuzemskyPEFA"
                        lMasterType = GetType(tDokladPE)
                        lTypy1 = {341, 668, 342}
                    Case 150 To 199
                        lSablona = "MailPI"
                        lSablona2 = "MailPI"
                        lMasterType = GetType(tDokladPI)
                        lTypy1 = {241}
                    Case 200 To 201
                        lSablona = "MailTuzemskyVEDL"
                        lSablona2 = "MailTuzemskyVEFA"
                        lMasterType = GetType(tDokladVE)
                        ' This query runs for every code 200–201 and collects the NovyIndex of
                        ' each tZoznamRepX row with Index 132, that printer object and TypRepx 2;
                        ' the result is used only in the Talbeto step below.
                        Dim lTypyCiselRepx() As Integer = (From x In New XPQuery(Of tZoznamRepX)(EditUnitOfWork)
                                                           Where x.Index = 132 AndAlso x.TlacakObjekt = "TlacakObjektFenrevel" AndAlso x.TypRepx = 2
                                                           Select x.NovyIndex).ToArray
                        lTypy1 = {131, 139}

                        lTypy2 = {132, 135, 136, 137, 138, 145, 146} 'pustenie repx
                        ' The derived report numbers are appended only under Talbeto. For example,
                        ' {132, …, 146} plus NovyIndex values 900 and 901 gives nine entries.
                        If AplikaciaData.SpolocneAppData.Talbeto Then lTypy2 = lTypy2.Concat(lTypyCiselRepx).ToArray
                    Case 202 To 214
                        lSablona = "MailTuzemskyVEDL"
                        lMasterType = GetType(tDokladVE)
                        lTypy1 = {131, 139}

                    Case 215 To 217
                        lSablona = "MailZahranicnyVEDL"
                        lSablona2 = "MailZahranicnyVEFA"
                        lMasterType = GetType(tDokladVE)
                        lTypy1 = {131, 139}
                        lTypy2 = {132, 135, 136, 137, 138, 145, 146} 'pustenie repx
                    Case 218 To 249
                        lSablona = "MailTuzemskyVEDL"
                        lSablona2 = "MailTuzemskyVEFA"
                        lMasterType = GetType(tDokladVE)
                        lTypy1 = {131, 139}
                        lTypy2 = {132, 135, 136, 137, 138, 145, 146} 'pustenie repx
                    Case 250 To 299
                        lSablona = "MailVI"
                        lSablona2 = "MailVI"
                        lMasterType = GetType(tDokladVE)
                        lTypy1 = {101}
                    Case 300 To 314
                        lSablona = "MailTuzemskyPDFD"
                        lSablona2 = "MailTuzemskyPDFD"
                        lMasterType = GetType(tDokladPDFD)
                    Case 315 To 317
                        lSablona = "MailZahranicnyPDFD"
                        lSablona2 = "MailZahranicnyPDFD"
                        lMasterType = GetType(tDokladPDFD)
                    Case 318 To 349
                        lSablona = "MailTuzemskyPDFD"
                        lSablona2 = "MailTuzemskyPDFD"
                        lMasterType = GetType(tDokladPDFD)
                    Case 350 To 364
                        lSablona = "MailTuzemskyPDFV"
                        lSablona2 = "MailTuzemskyPDFV"
                        lMasterType = GetType(tDokladPDFV)
                        lTypy1 = {191}
                        lTypy2 = {191}
                    Case 365 To 367
                        lSablona = "MailZahranicnyPDFV"
                        lSablona2 = "MailZahranicnyPDFV"
                        lMasterType = GetType(tDokladPDFV)
                        lTypy1 = {191}
                        lTypy2 = {191}
                    Case 368 To 399
                        lSablona = "MailTuzemskyPDFV"
                        lSablona2 = "MailTuzemskyPDFV"
                        lMasterType = GetType(tDokladPDFV)
                        lTypy1 = {191}
                        lTypy2 = {191}
                    Case 400 To 414
                        lSablona = "MailTuzemskyODPFVod"
                        lSablona2 = "MailTuzemskyODPFVfv"
                        lMasterType = GetType(tDokladODPFV)

                        ' The eOdberPrip members widen to Integer, so the report editors get their
                        ' numeric values. Domestic codes 400–414 get seven plus five members,
                        ' while 415–449 get only two plus two.
                        lTypy1 = {eOdberPrip.OprOdobra2, eOdberPrip.OprOdobra3, eOdberPrip.OprOdobra21, eOdberPrip.OprReklamaciaNeakceptovana, eOdberPrip.OprOdobra23, eOdberPrip.OprOdobra26, eOdberPrip.OprOdobra27}
                        lTypy2 = {eOdberPrip.OprReklamacia, eOdberPrip.OprOdobra4, eOdberPrip.OprReklamaciaVyriesena, eOdberPrip.OprReklamaciaSkladom, eOdberPrip.OprReklamaciaBezSkladu}
                    Case 415 To 417
                        lSablona = "MailZahranicnyODPFVod"
                        lSablona2 = "MailZahranicnyODPFVfv"
                        lMasterType = GetType(tDokladODPFV)

                        lTypy1 = {eOdberPrip.OprOdobra2, eOdberPrip.OprOdobra3}
                        lTypy2 = {eOdberPrip.OprReklamacia, eOdberPrip.OprOdobra4}
                    Case 418 To 449
                        lSablona = "MailTuzemskyODPFVod"
                        lSablona2 = "MailTuzemskyODPFVfv"
                        lMasterType = GetType(tDokladODPFV)
                        lTypy1 = {eOdberPrip.OprOdobra2, eOdberPrip.OprOdobra3}
                        lTypy2 = {eOdberPrip.OprReklamacia, eOdberPrip.OprOdobra4}
                    Case 450 To 464
                        lSablona = "MailTuzemskyOVPFDov"
                        lSablona2 = "MailTuzemskyOVPFDfd"
                        lMasterType = GetType(tDokladOVPFD)
                        lTypy1 = {eOdberPrip.OvpOtvoreniePonuky, eOdberPrip.OvpPredlzeniePonuky, eOdberPrip.OvpUzatvoreniePonuky}
                    Case 465 To 467
                        lSablona = "MailZahranicnyOVPFDov"
                        lSablona2 = "MailZahranicnyOVPFDfd"
                        lMasterType = GetType(tDokladOVPFD)
                        lTypy1 = {eOdberPrip.OvpOtvoreniePonuky, eOdberPrip.OvpPredlzeniePonuky, eOdberPrip.OvpUzatvoreniePonuky}
                    Case 468 To 499
                        lSablona = "MailTuzemskyOVPFDov"
                        lSablona2 = "MailTuzemskyOVPFDfd"
                        lMasterType = GetType(tDokladOVPFD)
                        lTypy1 = {eOdberPrip.OvpOtvoreniePonuky, eOdberPrip.OvpPredlzeniePonuky, eOdberPrip.OvpUzatvoreniePonuky}
                    Case 500 To 549
                        lSablona = "MailCP"
                        lSablona2 = "MailCP"
                        lMasterType = GetType(tDokladCP)
                        lTypy1 = {eOdberPrip.CpTermformaTuzemskAdresa, eOdberPrip.CpTermformaZahrAdresa}
                    Case 550 To 599
                        lSablona = "MailCD"
                        lSablona2 = "MailCD"
                        lMasterType = GetType(tDokladCD)
                        lTypy1 = {eOdberPrip.CdLiekovkaProcedurTermin}
                    Case 600 To 649
                        lSablona = "MailINV"
                        lSablona2 = "MailINV"
                        lMasterType = GetType(tDokladFS)
                        lTypy1 = {eOdberPrip.FsTermformaZahrAdresa}
                End Select
            End With
            ' Both report editors receive their list even when it is Nothing, which happens when a
            ' case assigns no list.
            BLookUpEditSablona1.SetParams(lSablona, "Oasis", True, lMasterType, Nothing, "Sablona")
            BLookUpEditSablona2.SetParams(lSablona2, "Oasis", True, lMasterType, Nothing, "Sablona")
            BEditReport1.setParams(lTypy1)
            BEditReport2.setParams(lTypy2)
        End If
    End Sub

    ''' <summary>
    ''' Removes each price level whose character setting is Nepoužívať, checking all eight
    ''' independently. For example, if only CharakterCeny2 and CharakterCeny5 are Nepoužívať, Cena_2
    ''' and Cena_5 are removed and the other six remain.
    ''' </summary>
    Private Sub OdstranCenoveHladiny(ByVal lVydavatZaCenu As bImageComboBoxEdit)
        If NastaveniaOasis.CharakterCeny1 = eCharakterCeny.Nepoužívať Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena_1)
        End If
        If NastaveniaOasis.CharakterCeny2 = eCharakterCeny.Nepoužívať Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena_2)
        End If
        If NastaveniaOasis.CharakterCeny3 = eCharakterCeny.Nepoužívať Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena_3)
        End If
        If NastaveniaOasis.CharakterCeny4 = eCharakterCeny.Nepoužívať Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena_4)
        End If
        If NastaveniaOasis.CharakterCeny5 = eCharakterCeny.Nepoužívať Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena_5)
        End If
        If NastaveniaOasis.CharakterCeny6 = eCharakterCeny.Nepoužívať Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena_6)
        End If
        If NastaveniaOasis.CharakterCeny7 = eCharakterCeny.Nepoužívať Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena_7)
        End If
        If NastaveniaOasis.CharakterCeny8 = eCharakterCeny.Nepoužívať Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena_8)
        End If
    End Sub

End Class
