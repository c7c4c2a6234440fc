' Sets up the editor form for a web-shop connection record (tWebObchod). InitProperties first
' builds the XPO collections of warehouses, customer price lists and document types, then binds
' each editor to a property of EditCollection. Collections must exist before the editors that use
' them get them as data sources. The price-type lists are shaped by the global settings for prices
' 1 to 8: OdstranNepouzivaneCeny removes unused entries from enum comboboxes, while
' NaplnPouzivaneCeny adds only used ones to the checked list. AktualizujFormularCesta writes a
' directory path into its editor and commits it to the edited record.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditWebObchod
	Inherits Fw.Win._frmEditDetail

	''' <summary>
	''' Runs as one sequence: collections are created first, then bindings and item lists, and
	''' InitPanels runs last. Lookups that read a warehouse or document type take these collections
	''' directly.
	''' </summary>
	Private Sub InitProperties()
		' Both warehouse collections are sorted by number ascending. xpSklady feeds the two
		' checked comboboxes keyed by Oid. xpSklady2 feeds the two single lookups keyed by
		' warehouse number, and its displayable properties are limited to number, name and the
		' combined caption.
		xpSklady = New XPCollectionSun(Of tSklad)(EditUnitOfWork) With {.Sorting = New SortingCollection(New SortProperty(tSklad.cnCislo, DevExpress.Xpo.DB.SortingDirection.Ascending))}
		xpSklady2 = New XPCollectionSun(Of tSklad)(EditUnitOfWork) With {.Sorting = New SortingCollection(New SortProperty(tSklad.cnCislo, DevExpress.Xpo.DB.SortingDirection.Ascending))}
		xpSklady2.DisplayableProperties = $"{tSklad.cnCislo};{tSklad.cnNazov};{tSklad.cnCisloNazov}"
		' Only price lists of type Na_zákazníka are loaded, sorted by name. The export price-list
		' lookup below stores the chosen list's Oid.
		xpCenniky = New XPCollectionSun(Of tCennik)(EditUnitOfWork, CriteriaOperator.Parse($"{tCennik.cnTyp} = ?", tCennik.eTypCennika.Na_zákazníka)) With {.Sorting = New SortingCollection(New SortProperty(tCennik.cnNazov, DevExpress.Xpo.DB.SortingDirection.Ascending))}
		xpCenniky.DisplayableProperties = $"{tCennik.cnNazov};{tCennik.cnOid}"

		' One SortProperty instance is shared by both document-type collections, so both are
		' ordered by code.
		Dim ZoradenieKodAsc As New SortProperty(tDokladTyp.cnKod, DevExpress.Xpo.DB.SortingDirection.Ascending)
		' The filter goes through the related TypPohybu object. The enum is boxed with CObj so
		' Parse receives it as a single criteria parameter; this collection holds order document
		' types only.
		xpTypyDokladovObjednavky = New XPCollectionSun(Of tDokladTyp)(EditUnitOfWork, CriteriaOperator.Parse("TypPohybu.Tpoh = ?", CObj(eTpoh.OD_PFV)), ZoradenieKodAsc)
		xpTypyDokladovObjednavky.DisplayableProperties = $"{tDokladTyp.cnKod};{tDokladTyp.cnNazov}"

		' Same shape as the order collection, but limited to price-offer (CP) document types. It
		' is used only by the price-offer import lookup.
		xpTypyDokladovCenovePonuky = New XPCollectionSun(Of tDokladTyp)(EditUnitOfWork, CriteriaOperator.Parse("TypPohybu.Tpoh = ?", CObj(eTpoh.CP)), ZoradenieKodAsc)
		xpTypyDokladovCenovePonuky.DisplayableProperties = $"{tDokladTyp.cnKod};{tDokladTyp.cnNazov}"

		BindImageComboBoxEditEnum(BImageComboBoxEditTyp, GetType(tWebObchod.eTyp), tWebObchod.cnTyp, True)
		BindXpoTextEdit(BTextEditKod, tWebObchod.cnKod)
		BindXpoTextEdit(BTextEditNazov, tWebObchod.cnNazov)
		BindXpoTextEdit(BButtonEditKartyExpAdresar, tWebObchod.cnKomunikacnyAdresar)
		BindXpoTextEdit(BTextEditObjednavkyLinkNaStiahnutieXML, tWebObchod.cnObjednavkyUrlNaStiahnutieXML)
		BindImageComboBoxEditEnum(BImageComboBoxEditDruh, GetType(tWebObchod.eTypSpracovania), tWebObchod.cnTypSpracovania, False)
		BindXpoCheckEdit(BCheckEditGenerovatPrazdneTagy, tWebObchod.cnGenerovatPrazdneTagy)
		BindXpoCheckEdit(BCheckEditVyradit, tWebObchod.cnGenerovatVyradit)
		BindXpoCheckEdit(BCheckEditNegenerovatPrevadzky, tWebObchod.cnNegenerovatTagPrevadzky)
		BindXpoCheckEdit(BCheckEditNezhodaMail, tWebObchod.cnNezhodnyMailZalozNovuOrg)
		BindXpoCheckEdit(BCheckEditObjNenajdenaPolBodkova, tWebObchod.cnObjNenajdenaPolBodkova)
		' The FTP connection lookup lists tPripojenieFTP rows with name and server columns.
		BindXpoLookupView(BLookUpEditXnoFTP, tWebObchod.cnNazov, GetView(Of tPripojenieFTP)(Nothing, Nothing), BindProperty(tWebObchod.cnPripojenieFTP), New String() {tPripojenieFTP.cnNazov, tPripojenieFTP.cnServer}, 0)
		BindImageComboBoxEditEnum(BImageComboBoxEditVarianty, GetType(tKatalog.eVariantTyp), tWebObchod.cnVariantTyp, False)
		' The three variant-type items are relabelled: Ziadny means all cards, both summary and
		' variant; Sumarny means summary cards only; Variant means variant cards only.
		BImageComboBoxEditVarianty.PremenujItem(New [Enum]() {tKatalog.eVariantTyp.Ziadny}, New String() {"Všetky (sumárne aj varianty)"})
		BImageComboBoxEditVarianty.PremenujItem(New [Enum]() {tKatalog.eVariantTyp.Sumarny}, New String() {"Len sumárne karty"})
		BImageComboBoxEditVarianty.PremenujItem(New [Enum]() {tKatalog.eVariantTyp.[Variant]}, New String() {"Len variantné karty"})
		BindImageComboBoxEditEnum(BImageComboBoxEditKartyExpCena, GetType(eAkaCenaTyp), tWebObchod.cnKartyExpCena, False)
		OdstranNepouzivaneCeny(BImageComboBoxEditKartyExpCena)
		' Both VAT-rate lookups display and select by percentage.
		BindXpoLookup(LookUpEditDphSadzbaZakladna, tDphSadzba.cnPercento, New XPCollectionSun(EditObject.Uow, GetType(tDphSadzba)), $"{tWebObchod.cnSadzbaDphZakladna}!", tDphSadzba.cnPercento)
		BindXpoLookup(LookUpEditDphSadzbaZnizena, tDphSadzba.cnPercento, New XPCollectionSun(EditObject.Uow, GetType(tDphSadzba)), $"{tWebObchod.cnSadzbaDphZnizena}!", tDphSadzba.cnPercento)
		' The cast to RepositoryItem reaches NullText. An empty selection is then shown as using
		' the card's own VAT rate.
		DirectCast(LookUpEditDphSadzbaZakladna.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Použiť DPH karty"
		DirectCast(LookUpEditDphSadzbaZnizena.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = "Použiť DPH karty"

		BindXpoLookup(BLookUpEditMena, tMena.cnKodMeny, New XPCollectionSun(EditObject.Uow, GetType(tMena)), $"{tWebObchod.cnMena}!", tMena.cnKodMeny)
		BindXpoCheckEdit(BCheckEditKartyExpObrazky, tWebObchod.cnKartyExpObrazky)
		BindXpoCheckEdit(BCheckEditKartyPoSkladoch, tWebObchod.cnKartyRozdelitPoSkladoch)
		BindXpoCheckEdit(BCheckEditKartyExportovatPlatne, tWebObchod.cnKartyExportovatPlatne)
		BindImageComboBoxEditEnum(BCheckedComboBoxEditKartyExpCenyNeprihlaseny, GetType(eAkaCenaTyp), tWebObchod.cnKartyExpCenaNeprihlaseny, False)
		OdstranNepouzivaneCeny(BCheckedComboBoxEditKartyExpCenyNeprihlaseny)
		BindXpoCheckEdit(BCheckEditPoOdoslaniOdstranXml, tWebObchod.cnPoUspesnomOdoslaniNaFtpOdstranLokalneXml)
		' Fills the checked price list before its EditValue binding is added on the next line, so
		' the items already exist when the stored value is first pushed in.
		NaplnPouzivaneCeny()
		' These plain WinForms bindings use the default OnValidation update mode, so the record
		' changes only when the editor validates. The lookups further down use OnPropertyChanged
		' instead.
		BCheckedComboBoxEditKartyExpCeny.DataBindings.Add(New Binding("EditValue", EditCollection, tWebObchod.cnKartyExpCeny, True))
		BCheckEditKartyExpOdberatelskeCeny.DataBindings.Add(New Binding("EditValue", EditCollection, tWebObchod.cnKartyExpCenyOdberatel, True))
		BCheckEditKartyExpOdberatelskeCenyAjZlavy.DataBindings.Add(New Binding("EditValue", EditCollection, tWebObchod.cnKartyExpCenyOdberatelZlavy, True))
		' Both warehouse checked comboboxes share xpSklady and store Oids, not warehouse numbers.
		BCheckedComboBoxEditKartyExpSklady.Properties.DataSource = xpSklady
		BCheckedComboBoxEditKartyExpSklady.Properties.ValueMember = tSklad.cnOid
		BCheckedComboBoxEditKartyExpSklady.Properties.DisplayMember = tSklad.cnCisloNazov
		BCheckedComboBoxEditKartyExpSklady.DataBindings.Add(New Binding("EditValue", EditCollection, tWebObchod.cnKartyExpSklady, True))
		BCheckedComboBoxEditKartyExpCenySklady.Properties.DataSource = xpSklady
		BCheckedComboBoxEditKartyExpCenySklady.Properties.ValueMember = tSklad.cnOid
		BCheckedComboBoxEditKartyExpCenySklady.Properties.DisplayMember = tSklad.cnCisloNazov
		BCheckedComboBoxEditKartyExpCenySklady.DataBindings.Add(New Binding("EditValue", EditCollection, tWebObchod.cnKartyExpCenySklady, True))
		BindXpoCheckEdit(BCheckEditExportKarietExportovatIbaStavy, tWebObchod.cnKartyExpIbaStavy)
		BindXpoCheckEdit(BCheckEditExportKarietIbaZmenene, tWebObchod.cnKartyExpIbaZmenene)
		BindXpoTextEdit(BTextEditKartyIdSkladuEshopu, tWebObchod.cnKartyIdSkladuEshopu)
		' The lookup shows one Názov column and stores the price list's Oid in
		' cnKartyExpCennikOid.
		BLookUpEditKartyExpCennik.Properties.ValueMember = tCennik.cnOid
		BLookUpEditKartyExpCennik.Properties.DisplayMember = tCennik.cnNazov
		BLookUpEditKartyExpCennik.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() With {.FieldName = tCennik.cnNazov, .Caption = "Názov"})
		BLookUpEditKartyExpCennik.Properties.DataSource = xpCenniky
		BLookUpEditKartyExpCennik.DataBindings.Add(New Binding("EditValue", EditCollection, tWebObchod.cnKartyExpCennikOid, True))
		layKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.SetVisibility(False, False)
		BindImageComboBoxEditEnum(BImageComboBoxEditExportovanieKategorie, GetType(tWebObchod.eExportovanieKategorie), tWebObchod.cnObjExportovanieKategorie, False)
		BindXpoCheckEdit(BCheckEditExportovatSkupinoveKartyAkoVarianty, tWebObchod.cnKartyExportovatSkupinoveKartyAkoVarianty)
		BindXpoCheckEdit(BCheckEditNerozpisovatStavyPoSkladoch, tWebObchod.cnKartyExportStavyNerozpisovatPoSkladoch)

		' Shared setup for each order document-type lookup. Code is both display and value, and
		' OnPropertyChanged writes a pick to the record at once. Every lookup passed here lists
		' xpTypyDokladovObjednavky, so all nine list order types only.
		Dim BindTypyDokladov As Action(Of bLookUpEdit, String) = Sub(lookup, dataMember)
																	 DirectCast(lookup.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = tDokladTyp.cnKod
																	 DirectCast(lookup.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = tDokladTyp.cnKod
																	 lookup.DataBindings.Add("EditValue", EditCollection, dataMember, True, DataSourceUpdateMode.OnPropertyChanged)
																	 DirectCast(lookup.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = xpTypyDokladovObjednavky
																 End Sub
		BindTypyDokladov(BLookUpEditObjImpTypDokladu, tWebObchod.cnObjImpTypDokladu)
		BindTypyDokladov(BLookUpEditObjImpTypDokladuPO, tWebObchod.cnObjImpTypDokladuPO)
		BindTypyDokladov(BLookUpEditObjTypDoklSkParagon, tWebObchod.cnObjTypDoklSkParagon)
		BindTypyDokladov(BLookUpEditObjTypDoklSkPrevod, tWebObchod.cnObjTypDoklSkPrevod)
		BindTypyDokladov(BLookUpEditObjTypDoklSkDobierka, tWebObchod.cnObjTypDoklSkCod)
		BindTypyDokladov(BLookUpEditObjTypDoklEuOssCod, tWebObchod.cnObjTypDoklEuOssCod)
		BindTypyDokladov(BLookUpEditObjTypDoklEuOssPrevod, tWebObchod.cnObjTypDoklEuOssPrevod)
		BindTypyDokladov(BLookUpEditObjTypDoklEuNoVatCod, tWebObchod.cnObjTypDoklEuNoVatCod)
		BindTypyDokladov(BLookUpEditObjTypDoklEuNoVatPrevod, tWebObchod.cnObjTypDoklEuNoVatPrevod)
		' Each radio item uses the same text as its value and caption, so the stored value is
		' literally "Neurčené", "SK" or "EU".
		For Each krajina In {"Neurčené", "SK", "EU"}
			BRadioGroupObjKrajina.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(krajina, krajina))
		Next
		' Preselects the group from lec.ObjKrajina only when that value is non-empty. Otherwise no
		' item is selected. The group is not data-bound in this method.
		If lec.ObjKrajina.IsNotEmpty() Then
			BRadioGroupObjKrajina.EditValue = lec.ObjKrajina
		End If
		' The warehouse lookup is keyed by cnCislo, so the record stores the warehouse number, not
		' its Oid. The tooltip states that for the EcosunRAS type, a warehouse number sent in the
		' order item overrides this setting.
		BLookUpEditObjImpSklad.Properties.DisplayMember = tSklad.cnCisloNazov
		BLookUpEditObjImpSklad.Properties.ValueMember = tSklad.cnCislo
		BLookUpEditObjImpSklad.DataBindings.Add("EditValue", EditCollection, tWebObchod.cnObjImpSklad, True, DataSourceUpdateMode.OnPropertyChanged)
		BLookUpEditObjImpSklad.Properties.DataSource = xpSklady2
		BLookUpEditObjImpSklad.ToolTip = "Typ EcosunRAS: Ak eshop pošle číslo skladu v položke objednávky, to číslo má prioritu nad nastaveniami tohto napojenie na web obchod."
		BindXpoTextEdit(BTextEditDalsieSklady, tWebObchod.cnObjImpDalsieSklady)
		BindXpoCheckEdit(BCheckEditRozdelitPodlaStavov, tWebObchod.cnObjImpRozdelitPodlaStavov)
		' The tooltip gives a worked case for the split option. An order of 20 pcs with 18 in
		' warehouse 01 and 5 in mo12 becomes 18 from 01 plus 2 from mo12. When the option is off,
		' BaseLinker picks the first warehouse that covers the whole line, and EcosunRAS takes the
		' first card found.
		Dim tooltipObjRozdelitPodlaStavov = "- Zapnuté: čerpá postupne podľa priority." +
											" Pri objednávke 20 ks, stave 01 = 18 ks a mo12 = 5 ks rozdelí riadok na 18 ks z 01 + 2 ks z mo12." + Environment.NewLine +
											"- Vypnuté (Typ BaseLinker): celý riadok priradí jednému skladu. Vyberie prvý sklad, ktorý má dostatok na celé množstvo." +
											" Ak žiadny nestačí, celé množstvo zostane objednané na prvej nájdenej karte." + Environment.NewLine +
											"- Vypnuté (Typ EcosunRAS): vezme prvú nájdenú kartu (sklad) bez kontroly, či má dosť na celý riadok."
		BCheckEditRozdelitPodlaStavov.ToolTip = tooltipObjRozdelitPodlaStavov
		BindXpoCheckEdit(BCheckEditObjTestovaciMod, tWebObchod.cnObjTestovaciMod)
		' The order count per request is bound as text and then formatted as an integer.
		BindXpoTextEdit(BCalcEditPocetObjednavokNaJedenRequest, tWebObchod.cnPocetObjNaJedenRequest)
		BCalcEditPocetObjednavokNaJedenRequest.SetFormatInteger()
		' Uses the same pattern as the BindTypyDokladov lambda, but its source is the price-offer
		' collection.
		BLookUpEditCpImpTypDokladu.Properties.DisplayMember = tDokladTyp.cnKod
		BLookUpEditCpImpTypDokladu.Properties.ValueMember = tDokladTyp.cnKod
		BLookUpEditCpImpTypDokladu.DataBindings.Add("EditValue", EditCollection, tWebObchod.cnCpImpTypDokladu, True, DataSourceUpdateMode.OnPropertyChanged)
		BLookUpEditCpImpTypDokladu.Properties.DataSource = xpTypyDokladovCenovePonuky

		' The price-offer warehouse also stores the warehouse number, drawn from xpSklady2.
		BLookUpEditCpImpSklad.Properties.DisplayMember = tSklad.cnCisloNazov
		BLookUpEditCpImpSklad.Properties.ValueMember = tSklad.cnCislo
		BLookUpEditCpImpSklad.DataBindings.Add("EditValue", EditCollection, tWebObchod.cnCpImpSklad, True, DataSourceUpdateMode.OnPropertyChanged)
		BLookUpEditCpImpSklad.Properties.DataSource = xpSklady2

		BindXpoTextEdit(BTextEditDalsieSkladyCp, tWebObchod.cnCpImpDalsieSklady)
		BindXpoCheckEdit(BCheckEditRozdelitPodlaStavovCp, tWebObchod.cnCpImpRozdelitPodlaStavov)
		BindXpoTextEdit(BButtonEditKCisloPreZlavu, tWebObchod.cnCisloNeskladKartyPreZlavy)
		BButtonEditKCisloPreZlavu.Properties.Buttons(0).ToolTip = "Výber z neskladových kariet"
		' The picker lists non-stock cards and returns Katalog.Cislo. Its filter takes
		' lec.ObjImpSklad as it stands when this line runs. A later change of the order warehouse
		' does not rebuild the criteria within the code shown.
		BButtonEditKCisloPreZlavu.SetParams(GetType(tKartaNeskladova),
											$"{tKartaNeskladova.cnKatalog}.{tKatalog.cnCislo}",
											CriteriaOperator.Parse($"{tKartaNeskladova.cnSklad}.{tSklad.cnCislo}=?", lec.ObjImpSklad))
		BindXpoCheckEdit(BCheckEditGenerovatPrevadzky, tWebObchod.cnOrganizaciaPrevadzky)
		BindXpoCheckEdit(BCheckEditExportStavovObjExportovatPoZmeneStavu, tWebObchod.cnStavyObjExportovatPoZmeneStavuObj)
		InitPanels()
	End Sub

	''' <summary>
	''' For each price 1 to 8 whose global character is Nepoužívať, removes the matching Cena_n
	''' entry. It then removes PredajnaCena, Individualna, Oddelovac and SkupinovaInfo in every
	''' case. For example, if only prices 3 and 7 are unused, Cena_3, Cena_7 and those four entries
	''' disappear.
	''' </summary>
	Private Sub OdstranNepouzivaneCeny(pPrvok As ObneDor.Fw.Win.bImageComboBoxEdit)
		If ADE.Nastavenia.GlobalOasis.CharakterCeny1 = eCharakterCeny.Nepoužívať Then
			pPrvok.OdstranItem(eAkaCenaTyp.Cena_1)
		End If
		If ADE.Nastavenia.GlobalOasis.CharakterCeny2 = eCharakterCeny.Nepoužívať Then
			pPrvok.OdstranItem(eAkaCenaTyp.Cena_2)
		End If
		If ADE.Nastavenia.GlobalOasis.CharakterCeny3 = eCharakterCeny.Nepoužívať Then
			pPrvok.OdstranItem(eAkaCenaTyp.Cena_3)
		End If
		If ADE.Nastavenia.GlobalOasis.CharakterCeny4 = eCharakterCeny.Nepoužívať Then
			pPrvok.OdstranItem(eAkaCenaTyp.Cena_4)
		End If
		If ADE.Nastavenia.GlobalOasis.CharakterCeny5 = eCharakterCeny.Nepoužívať Then
			pPrvok.OdstranItem(eAkaCenaTyp.Cena_5)
		End If
		If ADE.Nastavenia.GlobalOasis.CharakterCeny6 = eCharakterCeny.Nepoužívať Then
			pPrvok.OdstranItem(eAkaCenaTyp.Cena_6)
		End If
		If ADE.Nastavenia.GlobalOasis.CharakterCeny7 = eCharakterCeny.Nepoužívať Then
			pPrvok.OdstranItem(eAkaCenaTyp.Cena_7)
		End If
		If ADE.Nastavenia.GlobalOasis.CharakterCeny8 = eCharakterCeny.Nepoužívať Then
			pPrvok.OdstranItem(eAkaCenaTyp.Cena_8)
		End If

		pPrvok.OdstranItem(eAkaCenaTyp.PredajnaCena)
		pPrvok.OdstranItem(eAkaCenaTyp.Individualna)
		pPrvok.OdstranItem(eAkaCenaTyp.Oddelovac)
		pPrvok.OdstranItem(eAkaCenaTyp.SkupinovaInfo)
	End Sub
	''' <summary>
	''' Adds one check item per used price, in order 1 to 8. For example, with price 2 unused, the
	''' list reads Cena 1, Cena 3, Cena 4 and so on. This mirrors the removal rule in
	''' OdstranNepouzivaneCeny.
	''' </summary>
	Private Sub NaplnPouzivaneCeny()
		If Not ADE.Nastavenia.GlobalOasis.CharakterCeny1 = eCharakterCeny.Nepoužívať Then
			BCheckedComboBoxEditKartyExpCeny.Properties.Items.Add(VratCheckedListBoxItem(1))
		End If
		If Not ADE.Nastavenia.GlobalOasis.CharakterCeny2 = eCharakterCeny.Nepoužívať Then
			BCheckedComboBoxEditKartyExpCeny.Properties.Items.Add(VratCheckedListBoxItem(2))
		End If
		If Not ADE.Nastavenia.GlobalOasis.CharakterCeny3 = eCharakterCeny.Nepoužívať Then
			BCheckedComboBoxEditKartyExpCeny.Properties.Items.Add(VratCheckedListBoxItem(3))
		End If
		If Not ADE.Nastavenia.GlobalOasis.CharakterCeny4 = eCharakterCeny.Nepoužívať Then
			BCheckedComboBoxEditKartyExpCeny.Properties.Items.Add(VratCheckedListBoxItem(4))
		End If
		If Not ADE.Nastavenia.GlobalOasis.CharakterCeny5 = eCharakterCeny.Nepoužívať Then
			BCheckedComboBoxEditKartyExpCeny.Properties.Items.Add(VratCheckedListBoxItem(5))
		End If
		If Not ADE.Nastavenia.GlobalOasis.CharakterCeny6 = eCharakterCeny.Nepoužívať Then
			BCheckedComboBoxEditKartyExpCeny.Properties.Items.Add(VratCheckedListBoxItem(6))
		End If
		If Not ADE.Nastavenia.GlobalOasis.CharakterCeny7 = eCharakterCeny.Nepoužívať Then
			BCheckedComboBoxEditKartyExpCeny.Properties.Items.Add(VratCheckedListBoxItem(7))
		End If
		If Not ADE.Nastavenia.GlobalOasis.CharakterCeny8 = eCharakterCeny.Nepoužívať Then
			BCheckedComboBoxEditKartyExpCeny.Properties.Items.Add(VratCheckedListBoxItem(8))
		End If
	End Sub

	''' <summary>
	''' The value is the bare index as a string: 3 gives value "3" with caption "Cena 3". The
	''' checked selection stored in cnKartyExpCeny is therefore built from these index strings, not
	''' enum names.
	''' </summary>
	Private Function VratCheckedListBoxItem(pIndex As Integer) As DevExpress.XtraEditors.Controls.CheckedListBoxItem
		Return New DevExpress.XtraEditors.Controls.CheckedListBoxItem(pIndex.ToString, $"Cena {pIndex}")
	End Function

	''' <summary>
	''' After setting the directory editor's text, EndCurrentEdit makes the currency manager pull
	''' the control values into the current record. The new path then reaches cnKomunikacnyAdresar
	''' without the editor having to be validated first.
	''' </summary>
	Private Sub AktualizujFormularCesta(Cesta As String)
		BButtonEditKartyExpAdresar.Text = Cesta
		Me.BindingContext(EditCollection).EndCurrentEdit()
	End Sub
End Class
End Namespace
