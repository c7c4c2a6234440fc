' Sets up the document-type edit form: binds each editor to a field of the edited tDokladTyp,
' builds the lookup collections, and shows or hides layout items by application flags, licence and
' the movement type's Kod. Control flows in one pass: enum combos and plain text/check bindings
' first, then lookups backed by views or XPCollections, then a filter for the movement-type lookup
' taken from the parent grid's criteria, then bindings that exist only for certain codes. The form
' fields ColCiselnyRad, ColSchvalovanie, ColProtiTyp, ColProtiTyp2, ColProtiTyp3 and
' NastaveniaOasis are assigned here, and the helper calls at the end run only after all bindings
' exist.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout

Partial Public Class EditTypDokladu
    Inherits _frmEditDetail

#Region "InitProperties"

    ''' <summary>
    ''' Reads EditObject, EditObjectDokladTyp, EditUnitOfWork and EditCollection, so those must be
    ''' set before this runs. Several branches bind an editor only when a condition holds, so an
    ''' editor that is hidden in a branch is also left unbound.
    ''' </summary>
    Private Sub InitProperties()
        ' Hides the content of the Pokladna layout item every time; no later line in this method
        ' turns it back on.
        LayCtrPokladna.ContentVisible = False
        ' Each rounding enum is bound twice, once to the base property and once to its "CM" twin,
        ' so both sides offer the same choices.
        Me.BindImageComboBoxEditEnum(BImageComboBoxEditZaokruhlovanie, GetType(eZaokruhlenieMena), "ZaokruhlenieCien", False)
        Me.BindImageComboBoxEditEnum(BImageComboBoxEditZaokruhlovanieCM, GetType(eZaokruhlenieMena), "ZaokruhlenieCienCM", False)
        Me.BindImageComboBoxEditEnum(BImageComboBoxEditZaokruhlovanieDoklad, GetType(eSposobZaokruhleniaDokladu), "ZaokruhlenieDokladu", False)
        Me.BindImageComboBoxEditEnum(BImageComboBoxEditZaokruhlovanieDokladCM, GetType(eSposobZaokruhleniaDokladu), "ZaokruhlenieDokladuCM", False)
        Me.BindImageComboBoxEditEnum(BImageComboBoxEditFormaUhrady, GetType(eFormaUhrady), "FormaUhrady", False)
        ' Runs after the bind so the list is already filled. It drops the DOB and HOT members from
        ' the payment-form choices.
        BImageComboBoxEditFormaUhrady.OdstranItem(eFormaUhrady.DOB, eFormaUhrady.HOT)
        NastaveniaOasis = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        Dim CritNajcastejsie As CriteriaOperator = Nothing

        Me.BindXpoTextEdit(BTextEditKod, tDokladTyp.Fields.Kod.PropertyName)
        Me.BindXpoTextEdit(BCalcEditSplatnost, tDokladTyp.Fields.Splatnost.PropertyName)
        Me.BindImageComboBoxEditEnum(BEnumGridLookUpEditVydavatZaCenu, GetType(eAkaCenaTyp), tDokladTyp.Fields.AkaCena.PropertyName, False)
        ' Binds the full eAkaCena enum first, then strips the price-level items from this combo.
        OdstranCenoveHladiny(BEnumGridLookUpEditVydavatZaCenu)
        Me.BindXpoTextEdit(BTextEditNazov, tDokladTyp.Fields.Nazov.PropertyName)

        ' Each check edit below maps one Boolean field of tDokladTyp through its PropertyName, so
        ' renaming a field in the data class updates the binding.
        Me.BindXpoCheckEdit(BCheckEditLenNajcastejsie, tDokladTyp.Fields.LenNajcastejsiePlenenieDph.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditNepozivat, tDokladTyp.Fields.Neplatny.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditNeuplatnovatRezimDphKomodita, tDokladTyp.Fields.NeuplatnovatRezimDphKomodita.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditUplPrenosDP, tDokladTyp.Fields.UplatnitPrenosDP.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditDphVykazovat, tDokladTyp.Fields.DphVykazovat.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditNeulozitDokladBezNapojeniaNaObjednavku, tDokladTyp.Fields.NeulozitDokBezNapojeniaNaObj.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditNeuctovatSkl, tDokladTyp.Fields.NeuctovatSkl.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditNeuctovatFA, tDokladTyp.Fields.NeuctovatFA.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditNeuctovatUhradyFa, tDokladTyp.Fields.NeuctovatUhradyFA.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditDobropis, tDokladTyp.Fields.Dobropis.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditZakazCezShop, tDokladTyp.Fields.ZakazUhradyCezShop.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditNepovolitDL, tDokladTyp.Fields.NepovolitDL.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditZariadenie, tDokladTyp.Fields.ZadavatZariadenie.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditOrganizacia, tDokladTyp.Fields.ZadavatOrganizaciu.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditZamestnanec, tDokladTyp.Fields.ZadavatZamestnanca.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditPrenosPoznOrg, tDokladTyp.Fields.PrenasatPoznamkuOrganizacie.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditZjednoduseny, tDokladTyp.Fields.ZjednodusenyDoklad.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditERP, tDokladTyp.Fields.ERP.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditBezhotovostna, tDokladTyp.Fields.BezhotovostnaPlatba.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditNeponukatDoPreddavkov, tDokladTyp.Fields.NeponukatDoPreddavkov.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditPriUhradeGenerovatZavazok, tDokladTyp.Fields.PriUhradeGenerovatZavazok.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditZakazGenerovatDL, tDokladTyp.Fields.ZakazGenerovatDL.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditZakazGenerovatDLFA, tDokladTyp.Fields.ZakazGenerovatDLFA.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditNeuplatnitSpotrebnuDan, tDokladTyp.Fields.NeuplatnitSpotrebnuDan.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditSaldoInaPohladavkaZavazok, tDokladTyp.Fields.InaPohladavkaZavazok.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditNemenitVydajPodlaKomponentara, tDokladTyp.Fields.NemenitVydajPodlaKomponentara.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditVirtualnyDoklad, tDokladTyp.Fields.VirtualnyDoklad.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditPovinneHS, tDokladTyp.Fields.PovinneHS.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditZaraditDoMajetku, tDokladTyp.Fields.ZaraditDoMajetku.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditVyraditzMajetku, tDokladTyp.Fields.VyraditZMajetku.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditNovyTrvalaObjednavka, tDokladTyp.Fields.TrvalaObjednavka.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditObjNerobitRezervaciu, tDokladTyp.Fields.NerobitRezervaciuKontrahovane.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditNapocitatDoBilancie, tDokladTyp.Fields.NapocitatDoBilancie.PropertyName)

        ' The caption is set every time, but the PreEshop binding and the item's visibility both
        ' depend on the same Baz flag. The checkbox therefore shows only when it is also bound.
        BLayoutControlItemEshop.CustomizationFormText = "Typ určený pre eshop"
        If AplikaciaData.SpolocneAppData.Baz Then
            Me.BindXpoCheckEdit(BCheckEditEshop, "PreEshop")

        End If

        BLayoutControlItemEshop.Visibility = If(AplikaciaData.SpolocneAppData.Baz, Utils.LayoutVisibility.Always, Utils.LayoutVisibility.Never)
        If AplikaciaData.SpolocneAppData.Duty Then
            BCheckEditVyraditzMajetku.Text = "Typ určený pre výkaz"
        End If
        Me.BindImageComboBoxEditEnum(BLookUpEditDphVypocet, GetType(eDphVypocet), tDokladTyp.Fields.DphVypocet.PropertyName, False)
        ColCiselnyRad = GetView(Of tCiselnyRad)(Nothing, Nothing)
        NastavCriteriaCiselnyRad(EditObjectDokladTyp.TypPohybu)
        ColSchvalovanie = GetView(Of tWfsTyp)(Nothing, Nothing)
        NastavCriteriaSchvalovanie(EditObjectDokladTyp.TypPohybu)
        ' Three separate collections on EditUnitOfWork. ColProtiTyp feeds three lookups (86–88),
        ' ColProtiTyp2 feeds one (89), and ColProtiTyp3 is not bound in this method.
        ColProtiTyp = New XPCollectionSun(Of tDokladTyp)(EditUnitOfWork)
        ColProtiTyp2 = New XPCollectionSun(Of tDokladTyp)(EditUnitOfWork)
        ColProtiTyp3 = New XPCollectionSun(Of tDokladTyp)(EditUnitOfWork)

        ' Both number-series editors share ColCiselnyRad, so any criteria set on it applies to
        ' both lists at once.
        Me.BindXpoLookupView(BLookUpEditCisRad, tCiselnyRad.Fields.OdDo.PropertyName, ColCiselnyRad, "CiselnyRad!", {tCiselnyRad.Fields.OdDo.PropertyName}, 0)
        Me.BindXpoLookupView(BLookUpEditCisRad2, tCiselnyRad.Fields.OdDo.PropertyName, ColCiselnyRad, "CiselnyRad2!", {tCiselnyRad.Fields.OdDo.PropertyName}, 0)
        Me.BindXpoLookup(BLookUpEditProtiTyp, "KodNazov", ColProtiTyp, tDokladTyp.Fields.ProtiTyp.PropertyName & "!", tDokladTyp.Fields.Kod.PropertyName, tDokladTyp.Fields.Nazov.PropertyName)
        Me.BindXpoLookup(BLookUpEditProtiTypObjFa, "KodNazov", ColProtiTyp, tDokladTyp.Fields.ProtiTypObjFa.PropertyName & "!", tDokladTyp.Fields.Kod.PropertyName, tDokladTyp.Fields.Nazov.PropertyName)
        Me.BindXpoLookup(BLookUpEditCP_FA, "KodNazov", ColProtiTyp, tDokladTyp.Fields.ProtiTypCP_Fa.PropertyName & "!", tDokladTyp.Fields.Kod.PropertyName, tDokladTyp.Fields.Nazov.PropertyName)
        Me.BindXpoLookup(BLookUpEditCP_OBJ, "KodNazov", ColProtiTyp2, tDokladTyp.Fields.protiTypCP_Obj.PropertyName & "!", tDokladTyp.Fields.Kod.PropertyName, tDokladTyp.Fields.Nazov.PropertyName)

        'DPH sadzby
        Me.BindXpoLookup(LookUpEditDphSadzbaZnizena, tDphSadzba.Fields.Percento.PropertyName, New XPCollectionSun(EditObject.Uow, GetType(tDphSadzba)), tDokladTyp.Fields.DphSadzbaZnizena.PropertyName & "!", tDphSadzba.Fields.Percento.PropertyName)
        ' Same source type as the reduced rate above, but a separate instance bound to
        ' DphSadzbaZakladna.
        Me.BindXpoLookup(LookUpEditDphSadzbaZakladna, tDphSadzba.Fields.Percento.PropertyName, New XPCollectionSun(EditObject.Uow, GetType(tDphSadzba)), tDokladTyp.Fields.DphSadzbaZakladna.PropertyName & "!", tDphSadzba.Fields.Percento.PropertyName)

        'OSS stát
        Me.BindXpoLookup(LookUpEditOSSstat, tStat.Fields.Skratka2.PropertyName, New XPCollectionSun(EditObject.Uow, GetType(tStat)), tDokladTyp.Fields.Stat.PropertyName & "!", tStat.Fields.Skratka2.PropertyName, tStat.Fields.Stat.PropertyName)

        ' The Guid variant writes into SkladOid and ProtiSkladOid rather than into a reference
        ' property. Each warehouse lookup builds its own view.
        Me.BindXpoLookupViewGuid(BLookUpEditSklad, tSklad.Fields.Cislo.PropertyName, GetView(Of tSklad)(Nothing, Nothing), tDokladTyp.Fields.SkladOid.PropertyName, {"$" & tSklad.Fields.Cislo.PropertyName, "CisloNazov"}, 0)
        Me.BindXpoLookupViewGuid(BLookUpEditProtiSklad, tSklad.Fields.Cislo.PropertyName, GetView(Of tSklad)(Nothing, Nothing), tDokladTyp.Fields.ProtiSkladOid.PropertyName, {"$" & tSklad.Fields.Cislo.PropertyName, "CisloNazov"}, 0)

        Me.BindXpoLookupView(BLookUpEditXpcMena, tMena.Fields.KodMeny.PropertyName, GetView(Of tMena)(Nothing, Nothing), "Mena!", {tMena.Fields.KodMeny.PropertyName, tMena.Fields.Nazov.PropertyName}, 0)

        Me.BindXpoLookupView(BLookUpEditHS, tHS.Fields.Cislo.PropertyName, GetView(Of tHS)(Nothing, Nothing), tDokladTyp.Fields.HS.PropertyName & "!", {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName}, 0)

        ' The bank-account list comes from the own organisation's BankoveUcty, reached by casting
        ' EditUnitOfWork to UnitOfWorkEcoSun. The cast throws if the unit of work is of another
        ' type.
        Me.BindXpoLookup(BLookUpEditVlastnyBU, tBankovyUcet.Fields.IBANformat.PropertyName, CType(EditUnitOfWork, UnitOfWorkEcoSun).VlastnaOrganizacia.BankoveUcty, tDokladTyp.Fields.VlastnyBU.PropertyName & "!", tBankovyUcet.Fields.IBANformat.PropertyName, tBankovyUcet.Fields.Popis.PropertyName)
        Me.BindXpoLookupView(BLookUpEditXpcSchvalovanie, tWfsTyp.Fields.Nazov.PropertyName, ColSchvalovanie, String.Format("{0}!", tDokladTyp.Fields.TypWfs.PropertyName), {tWfsTyp.Fields.Nazov.PropertyName}, 0)

        If EDP.PanelGrid.Criteria IsNot Nothing Then
            If EDP.PanelGrid.Criteria.LegacyToString().Contains("Tpoh") Then
                If TypeOf EDP.PanelGrid.Criteria Is BinaryOperator Then
                    ' Single comparison case: for [Tpoh] = '204' the right operand's text loses
                    ' its quotes. The result is "Tpoh = ?" with parameter "204".
                    CritNajcastejsie = CriteriaOperator.Parse(String.Format("{0} = ?", "Tpoh"), DirectCast(EDP.PanelGrid.Criteria, BinaryOperator).RightOperand.LegacyToString().Trim("'"c))
                ElseIf TypeOf EDP.PanelGrid.Criteria Is GroupOperator Then
                    For Each Operand As CriteriaOperator In DirectCast(EDP.PanelGrid.Criteria, GroupOperator).Operands
                        If Operand.LegacyToString().Contains("TypPohybu") Then
                            If TypeOf Operand Is BinaryOperator Then
                                ' The field name comes from the left operand's text. For example,
                                ' "[TypPohybu.Kod]" splits on "." into "[TypPohybu" and "Kod]",
                                ' and element 1 trimmed of brackets gives "Kod". Each match is
                                ' ANDed in; CriteriaOperator.And ignores a Nothing operand, so the
                                ' first match becomes the whole criterion.
                                CritNajcastejsie = CriteriaOperator.And(CritNajcastejsie, CriteriaOperator.Parse(String.Format("{0} = ?", DirectCast(Operand, BinaryOperator).LeftOperand.LegacyToString().Split("."c)(1).Trim("["c, "]"c)), DirectCast(Operand, BinaryOperator).RightOperand.LegacyToString().Trim("'"c)))
                            End If
                        End If
                    Next
                End If
            End If
        End If
        ' A server-mode source over tTypPohybu, filtered by CritNajcastejsie. It is bound to
        ' TypPohybu with a Kod/Nazov display.
        Me.BindXpoLookup(BLookUpEditTypPohybu, "KodNazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tTypPohybu), CritNajcastejsie, False), String.Format("{0}!", tDokladTyp.Fields.TypPohybu.PropertyName), tTypPohybu.Fields.Kod.PropertyName, tTypPohybu.Fields.Nazov.PropertyName)

        Dim pridajniteObjednavkoveVazbyPreVnutropodnikovePrevody As Boolean = _
            ADE.SpolocneAppDataEcoSun.AZ AndAlso
            CType(ADE, AplikaciaDataEcosun).AktualneDatoveProstredie.JeRemote AndAlso
            (EditMod = EditMod.Insert) AndAlso
            (EditObjectDokladTyp.TypPohybu IsNot Nothing) AndAlso
            (EditObjectDokladTyp.TypPohybu.Kod = 204)

        ' Without the AppJU licence, the analytic-account lookup is bound and relabelled. With it,
        ' this whole block is skipped, so the special-account items keep their designer
        ' visibility.
        If Not (CType(CType(AplikaciaData, AplikaciaDataEcosun).Licencie, tLicencieBase).AppJU) Then
            Me.BindXpoLookupView(BLookUpEditUcet, tUcetAnalytika.Fields.Ucet.PropertyName, GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), String.Format("{0}!", tDokladTyp.Fields.Ucet.PropertyName), {tUcetAnalytika.Fields.Ucet.PropertyName, tUcetAnalytika.Fields.Nazov.PropertyName}, 0)
            LayoutAnalUcetFa.Text = "Analytický účet"

            If (pridajniteObjednavkoveVazbyPreVnutropodnikovePrevody) Then
                Me.BindXpoLookupView(BLookUpEditSpecialnyUcet, tUcetAnalytika.Fields.Ucet.PropertyName, GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), String.Format("{0}!", tDokladTyp.Fields.SpecialnyUcet.PropertyName), {tUcetAnalytika.Fields.Ucet.PropertyName, tUcetAnalytika.Fields.Nazov.PropertyName}, 0)
                ExtensionsControl.SetVisibility({laySpecialnyUcet, BEmptySpaceItemSpecialneUctoUdaje}, True, True)
            Else
                ExtensionsControl.SetVisibility({laySpecialnyUcet, BEmptySpaceItemSpecialneUctoUdaje}, False, False)
            End If
        End If

        ' The Skl and FA lookups each build their own view limited to Neplatny=False, so invalid
        ' types are not offered.
        Me.BindXpoLookupView(BLookUpEditDruhUctDokladu, tDruhUctDokladu.Fields.Druh.PropertyName, GetView(Of tDruhUctDokladu)(CriteriaOperator.Parse("Neplatny=False"), Nothing), String.Format("{0}!", tDokladTyp.Fields.DruhUctDokladuSkl.PropertyName), {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, 0)
        Me.BindXpoLookupView(BLookUpEditDruhUctDokladuFA, tDruhUctDokladu.Fields.Druh.PropertyName, GetView(Of tDruhUctDokladu)(CriteriaOperator.Parse("Neplatny=False"), Nothing), String.Format("{0}!", tDokladTyp.Fields.DruhUctDokladuFA.PropertyName), {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, 0)
        If pridajniteObjednavkoveVazbyPreVnutropodnikovePrevody Then
            Me.BindXpoLookupView(BLookUpEditSpecDruhUctDokl, tDruhUctDokladu.Fields.Druh.PropertyName, GetView(Of tDruhUctDokladu)(CriteriaOperator.Parse("Neplatny=False"), Nothing), String.Format("{0}!", tDokladTyp.Fields.DruhUctDokladuSpecial.PropertyName), {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, 0)
            ExtensionsControl.SetVisibility(laySpecialnyDruhUctDokl, True, True)
        Else
            ExtensionsControl.SetVisibility(laySpecialnyDruhUctDokl, False, False)
        End If

        ' DisplayMember and ValueMember are both IcDPH, so the stored field value is the IČ DPH
        ' string itself, not an object reference.
        BLookUpEditICDPH.Properties.DisplayMember = NameOf(IcDPHforList.IcDPH)
        BLookUpEditICDPH.Properties.ValueMember = NameOf(IcDPHforList.IcDPH)
        ' Bound by hand to EditCollection with OnPropertyChanged, so the field is written on every
        ' change rather than on leaving the editor.
        BLookUpEditICDPH.DataBindings.Add("EditValue", EditCollection, tDokladTyp.Fields.ICDPH.PropertyName, True, DataSourceUpdateMode.OnPropertyChanged)
        ' The choices are all IČ DPH numbers of the own organisation, looked up through
        ' EditUnitOfWork.
        BLookUpEditICDPH.Properties.DataSource = CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(EditUnitOfWork).ICDPHAll
        ' Gets the current movement type, which may be Nothing on a new record.
        NaplnSCPreRozneDPH(EditObjectDokladTyp.TypPohybu)

        Me.BindXpoLookupSablona(BLookUpEditSablona1, tDokladTyp.Fields.MailSablona.PropertyName)
        Me.BindXpoLookupSablona(BLookUpEditSablona2, tDokladTyp.Fields.MailSablona2.PropertyName)

        ' The report editors bind through EditCollection directly instead of a form helper.
        BEditReport1.BindXpoReport(tDokladTyp.Fields.Report.PropertyName, EditCollection)
        BEditReport2.BindXpoReport(tDokladTyp.Fields.Report2.PropertyName, EditCollection)

        Me.BindXpoTextEdit(BTextEditMenoPreMail, tDokladTyp.Fields.OdosielatelMailuMeno.PropertyName)
        Me.BindXpoTextEdit(BTextEditMailovaAdresa, tDokladTyp.Fields.OdosielatelMailuAdresa.PropertyName)

        ' The Nothing check comes first, so Kod is read only on an existing movement type. For Kod
        ' 153 or 253 the stock-removal checkbox is bound and item 4 is shown; for any other code
        ' it stays unbound and hidden.
        If EditObjectDokladTyp.TypPohybu IsNot Nothing AndAlso (DirectCast(EditObject, tDokladTyp).TypPohybu.Kod = 153 OrElse DirectCast(EditObject, tDokladTyp).TypPohybu.Kod = 253) Then
            Me.BindXpoCheckEdit(BCheckEditNovyVyraditZoSkladu, tDokladTyp.Fields.NovyVyraditZoSkladu.PropertyName)
            BLayoutControlItem4.Visibility = Utils.LayoutVisibility.Always
        Else
            BLayoutControlItem4.Visibility = Utils.LayoutVisibility.Never
        End If

        If Not AplikaciaData.SpolocneAppData.Pelvino Then
            BLayoutControlItemVirtualnyDoklad.Visibility = Utils.LayoutVisibility.Never
        End If

        Me.BindXpoTextEdit(BCalcEditPercentoSkonta, tDokladTyp.Fields.SkontoPercento.PropertyName)
        Me.BindXpoTextEdit(BCalcEditPriUhradeXDni, tDokladTyp.Fields.SkontoDni.PropertyName)
        Me.BindImageComboBoxEditEnum(BImageComboBoxEditSkontoDatum, GetType(eSkontoDatum), tDokladTyp.Fields.SkontoDatum.PropertyName, False)
        Me.BindXpoCheckEdit(BCheckEditPoVybaveniObjMoznostZmenitOrg, tDokladTyp.Fields.PoVybaveniObjMoznostZmenitOrg.PropertyName)

        ' The edit and ellipsis buttons are turned off before binding, so the address lookup only
        ' allows choosing from the list.
        BLookUpEditXnoVlastnaAdresa.VypniEditTlacitka = True
        BLookUpEditXnoVlastnaAdresa.VypniTriBodkyTlacitka = True
        Me.BindXpoLookupView(BLookUpEditXnoVlastnaAdresa, tAdresa.Fields.OsobaAleboAdresa.PropertyName, DirectCast(NastaveniaOasis, XpoEcoSun).VlastnaOrganizacia.AdresyAll,
                             tDokladTyp.Fields.VlastnaAdresa.PropertyName & "!", {"$" & tAdresa.Fields.OsobaAleboAdresa.PropertyName, tAdresa.Fields.CelaAdresa.PropertyName,
                             $"{tAdresa.Fields.Prevadzka.PropertyName}.{tPrevadzka.Fields.IdPrevadzky.PropertyName}",
                             $"{tAdresa.Fields.Prevadzka.PropertyName}.{tPrevadzka.Fields.Nazov.PropertyName}",
                             $"{tAdresa.Fields.Osoba.PropertyName}.{tOsoba.Fields.CeleMenoBezFunkcie.PropertyName}",
                             $"{tAdresa.Fields.Stat.PropertyName}.{tStat.Fields.Stat.PropertyName}"}, 0)
        ' Set after the bind call. The index is zero-based, so this renames the repository item's
        ' second column.
        CType(BLookUpEditXnoVlastnaAdresa.Properties, RepositoryItemLookUpEdit).Columns(1).Caption = "ID prevádzky"

        ' Voľba skenovania
        Me.BindXpoLookupView(BLookUpEditBlockySkenovanie, tKarta.Fields.KatalogCisloNazov.PropertyName, GetView(Of tKarta)(Nothing, Nothing), tDokladTyp.Fields.KartaSkenovanieBlockov.PropertyName & "!", {$"{tKarta.Fields.Sklad.PropertyName}.{tSklad.Fields.Cislo.PropertyName}", tKarta.Fields.KatalogCisloNazov.PropertyName}, 0)

        ' Takes the current movement type, which may be Nothing on a new record.
        NastavZakazcCezShop(DirectCast(EditObject, tDokladTyp).TypPohybu)
        ' NastavTypSablony and InitPanels run only after every binding above is in place.
        NastavTypSablony()
        InitPanels()
        BLayoutControlGroupText1.Visibility = If(AplikaciaData.SpolocneAppData.Baz, Utils.LayoutVisibility.Always, Utils.LayoutVisibility.Never)

        CheckCanUplatnitSkonto()

        ' The null-propagated Kod comparisons give Nothing when TypPohybu is absent, which If
        ' treats as False, so the item is hidden. Example: Kod 520 shows and binds CPvlastna; Kod
        ' 550 or 499 hides it.
        If AplikaciaData.SpolocneAppData.Alderio AndAlso EditObjectDokladTyp?.TypPohybu?.Kod >= 500 AndAlso EditObjectDokladTyp?.TypPohybu?.Kod < 550 Then
            BLayoutControlItemCPvlastna.Visibility = Utils.LayoutVisibility.Always
            Me.BindXpoCheckEdit(BCheckEditCPvlastna, tDokladTyp.Fields.CPvlastna.PropertyName)
        Else
            BLayoutControlItemCPvlastna.Visibility = Utils.LayoutVisibility.Never
        End If

        ' Bound for every movement type, unlike the conditional checkboxes around it.
        Me.BindXpoCheckEdit(BCheckEdit25ods6, tDokladTyp.Fields.par25ods6.PropertyName)

        ' A missing TypPohybu gives Nothing here, so the Else branch hides item 7.
        If EditObjectDokladTyp?.TypPohybu?.Kod = 117 Then
            BLayoutControlItem7.Visibility = Utils.LayoutVisibility.Always
        Else
            BLayoutControlItem7.Visibility = Utils.LayoutVisibility.Never
        End If

        ' Keeps document types whose movement Kod is from 200 to 249 and whose Neplatny is null or
        ' False. Example: 204 passes and 250 does not.
        Dim CriteriaCiselnyRad As CriteriaOperator = CriteriaOperator.Parse("TypPohybu.Kod >=200 AND TypPohybu.Kod < 250 AND (isnull(Neplatny) OR Neplatny = False)")
        ' A fresh collection on EditUnitOfWork, separate from the ColProtiTyp collections.
        Dim XpcDokladPreFVs1 As New XPCollectionSun(EditUnitOfWork, GetType(tDokladTyp), CriteriaCiselnyRad)

        Me.BindXpoLookup(BLookUpEditXpcDokladPreFV, "KodNazov", XpcDokladPreFVs1, tDokladTyp.Fields.DokladPreFV.PropertyName & "!", {tDokladTyp.Fields.Kod.PropertyName, tDokladTyp.Fields.Nazov.PropertyName}, 0)

        If (EditObjectDokladTyp?.TypPohybu?.Kod = 204) AndAlso Not DirectCast(EditObjectDokladTyp, tDokladTyp).AplikaciaDataEcoSun.AktualneDatoveProstredie.JeRemote = True Then
            ExtensionsControl.SetVisibility(layPriUkladaniDokladuNerobitPrepocetSkladu, True, True)
            Me.BindXpoCheckEdit(BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu, tDokladTyp.Fields.PriUkladaniDokladuNerobitPrepocetSkladu.PropertyName)
        Else
            ExtensionsControl.SetVisibility(layPriUkladaniDokladuNerobitPrepocetSkladu, False, False)

        End If

        ' Bound and shown only for Kod 202; for every other code it stays hidden and unbound.
        If (EditObjectDokladTyp?.TypPohybu?.Kod = 202) Then
            Me.BindXpoCheckEdit(BCheckEditZaokruhlitBlocekPodlaFenrevel, tDokladTyp.Fields.ZaokruhlitBlocekPodlaFenrevelDokladu.PropertyName)
            ExtensionsControl.SetVisibility(layZaokruhlitBlocekPodlaFenrevel, True, True)
        Else
            ExtensionsControl.SetVisibility(layZaokruhlitBlocekPodlaFenrevel, False, False)
        End If

        ' Called last with False, after all visibility changes above.
        NastavMini(False)
    End Sub

#End Region

End Class
