' Binds the stock-card edit panel's editors to the card being edited, after the base panel has
' done its own binding. Application settings, license flags and visibility flags decide which
' fields are bound, which list items are removed and which layout items are hidden. Most editors
' write straight to the card through the SpolFun binding helpers. Lookups draw their rows from
' views or queries tied to the card's unit of work. At the end, the selected card type is copied
' back onto the card, and that type decides whether the HV option is shown.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelEditKartaSkladova
    Inherits ObneDor.EcoSun.Win.Fenrevel.uPanelEditKartaBase

    ''' <summary>
    ''' Casts the form's EditObject again on every access. The panel therefore needs the edited
    ''' object to be a tKartaSkladova, or DirectCast throws. Most of Binduj also dereferences it
    ''' directly, so it must not be Nothing.
    ''' </summary>
    Private ReadOnly Property ObjectKarta As tKartaSkladova
        Get
            Return DirectCast(FormKatalog.EditObject, tKartaSkladova)
        End Get
    End Property

    ''' <summary>
    ''' MyBase.Binduj runs first, so the base panel's shared bindings exist before this method adds
    ''' the stock-card specific ones.
    ''' </summary>
    Protected Overrides Sub Binduj()
        MyBase.Binduj()
        ' The type combo is filled from the whole eTypKarty enum and bound to Typ. The next block
        ' then removes items from it.
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditKartaTyp, GetType(eTypKarty), "Typ", ObjectKarta, False)

        ' Four technical types are removed in both branches. Komis stays selectable only when the
        ' global setting allows consignment on stock cards.
        If (DirectCast(FormKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PovolitKomisNaSkladovejKarte) Then
            'skryjme len technickú vetvu
            BImageComboBoxEditKartaTyp.OdstranItem({eTypKarty.VyrobokZmatok, eTypKarty.Kartaaccesory, eTypKarty.KartaVyrobokPolotovar, eTypKarty.Undefined})
        Else
            BImageComboBoxEditKartaTyp.OdstranItem({eTypKarty.Komis, eTypKarty.VyrobokZmatok, eTypKarty.Kartaaccesory, eTypKarty.KartaVyrobokPolotovar, eTypKarty.Undefined})
        End If

        ' Only cards of type VyrobokVlastnyNakup are offered. When the flag is set, the lookup is
        ' bound with its extra buttons turned off, and its layout content is hidden. When the flag
        ' is not set, nothing here is bound and the layout item keeps its designer state.
        If FormKatalog.AplikaciaData.DajViditelnost("FenrevelModulyRozsirenaVyroba") Then
            Dim queryZmatok = FormKatalog.GetQuery(Of tKartaSkladova)
            Dim query As New QueryHelper(queryZmatok.Where(Function(x) x.Typ = eTypKarty.VyrobokVlastnyNakup), Nothing)
            SpolFun.BindSearchLookUpEditLinq(BSearchLookUpEditKartaZmatku, "KatalogCisloNazov",
                query,
                "Zmatok!",
                {"Sklad.Cislo", "Katalog.Cislo", "Katalog.Nazov"}, ObjectKarta, 0, 750)
            BSearchLookUpEditKartaZmatku.VypniTriBodkyTlacitka = True
            BSearchLookUpEditKartaZmatku.VypniEditTlacitka = True
            layKartaZmatku.ContentVisible = False
        End If

        ' Only the layout item is hidden here. The check edit is still bound to ObsahujeSuvisiace
        ' on the next lines either way.
        If Not DirectCast(FormKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.Suvisiace Then
            BLayoutControlItemSuvisiace.ContentVisible = False
        End If
        SpolFun.BindXpoCheckEdit(BCheckEditSuvisiace, NameOf(tKartaSkladova.ObsahujeSuvisiace), ObjectKarta)
        SpolFun.BindXpoCheckEdit(BCheckEditGenerovatHV, NameOf(tKartaSkladova.VytvoritHV), ObjectKarta)

        ' The group lookup is bound only when the global setting is on and the card's warehouse is
        ' marked Neviazany. In every other case its layout item is hidden.
        If DirectCast(FormKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NeviazaneTovaroveSkupiny AndAlso ObjectKarta?.Sklad.Neviazany Then
            SpolFun.BindXpoLookupView(BLookUpEditKartaSkupina, "KodPopis", DataSpolFun.GetView(Of tKartaSkupina)(CType(ObjectKarta.Uow, UnitOfWorkSun)), "KartaSkupina!", {"Skupina", "Nazov", "$KodPopis"}, ObjectKarta)
        Else
            laySkupinaN.ContentVisible = False
        End If

        ' Unlike the other bindings, this one passes OnValidation, so the date reaches the card
        ' only when the editor validates, not on every keystroke.
        SpolFun.BindXpoDateEdit(BDateEditDatumZavedenia, NameOf(tKartaSkladova.DatumZavedenia), ObjectKarta, ObjectKarta, Windows.Forms.DataSourceUpdateMode.OnValidation)

        ' With the AppJU license, two account lookups are reused for cash-journal movements.
        ' UcetSkladovy lists movements with PV = Príjem and UcetObstarania lists PV = Výdaj. Their
        ' captions are changed to match, and the cost and revenue items are hidden. Without the
        ' license, all four lookups list analytic accounts filtered by DajCriteriaAnalytUcet, and
        ' each one gets its own view.
        If DirectCast(FormKatalog.AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
            SimpleLabelItem1.Text = "Pohyb PD"

            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetSkladovy, "DruhPohybu", DataSpolFun.GetView(Of tPohybCleneniePenaznyDennik)(CType(ObjectKarta.Uow, UnitOfWorkSun), CriteriaOperator.Parse("PV = ?", eJUPV.Príjem)), "PohybCleneniePrijem!", {"DruhPohybu", "NazovPohybu"}, ObjectKarta)
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetObstarania, "DruhPohybu", DataSpolFun.GetView(Of tPohybCleneniePenaznyDennik)(CType(ObjectKarta.Uow, UnitOfWorkSun), CriteriaOperator.Parse("PV = ?", eJUPV.Výdaj)), "PohybClenenieVydaj!", {"DruhPohybu", "NazovPohybu"}, ObjectKarta)

            LayoutControlItemUcetSkladovy.Text = "Príjem"
            LayoutControlItemUcetObstarania.Text = "Výdavok"

            LayoutControlItemUcetNakladovy.ContentVisible = False
            LayoutControlItemUcetVynosovy.ContentVisible = False
        Else
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetObstarania, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(CType(ObjectKarta.Uow, UnitOfWorkSun), DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), $"{NameOf(tKarta.UcetObstarania)}!", {"Ucet", "Nazov"}, ObjectKarta)
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetSkladovy, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(CType(ObjectKarta.Uow, UnitOfWorkSun), DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), $"{NameOf(tKarta.UcetSkladovy)}!", {"Ucet", "Nazov"}, ObjectKarta)
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetNakladovy, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(CType(ObjectKarta.Uow, UnitOfWorkSun), DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), $"{NameOf(tKarta.UcetNakladovy)}!", {"Ucet", "Nazov"}, ObjectKarta)
            SpolFun.BindXpoLookupView(BLookUpEditXpcUcetVynosovy, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(CType(ObjectKarta.Uow, UnitOfWorkSun), DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), $"{NameOf(tKarta.UcetVynosovy)}!", {"Ucet", "Nazov"}, ObjectKarta)
        End If
        SpolFun.BindXpoTextEdit(BCalcEditDoporZasoba, NameOf(tKartaSkladova.DoporucZasoba), ObjectKarta, ObjectKarta, False)
        SpolFun.BindXpoTextEdit(BCalcEditSpodnyLimit, NameOf(tKartaSkladova.SpodnyLimit), ObjectKarta, ObjectKarta, False)

        SpolFun.BindXpoTextEdit(BCalcEditCisloPLU, NameOf(tKartaSkladova.CisloPLU), ObjectKarta, ObjectKarta, False)
        SpolFun.BindXpoTextEdit(BTextEditNazovPLU, NameOf(tKartaSkladova.NazovPLU), ObjectKarta, ObjectKarta, False)

        SpolFun.BindXpoTextEdit(BCalcEditSuma1, NameOf(tKartaSkladova.Suma1), ObjectKarta, ObjectKarta, False)
        SpolFun.BindXpoTextEdit(BCalcEditSuma2, NameOf(tKartaSkladova.Suma2), ObjectKarta, ObjectKarta, False)

        ' A single QueryHelper feeds both position lookups. They differ only in the card property
        ' they write to: SkladovaPozicia or SkladovaPozicia2.
        Dim queryPoloha As New QueryHelper(FormKatalog.GetQuery(Of tSkladovaPozicia), Nothing)
        SpolFun.BindSearchLookUpEditLinq(BLookUpEditPozVSklade, NameOf(tSkladovaPozicia.Nazov), queryPoloha, "SkladovaPozicia!", {"Nazov"}, ObjectKarta, 0, 750)
        SpolFun.BindSearchLookUpEditLinq(BLookUpEditPozVSklade2, NameOf(tSkladovaPozicia.Nazov), queryPoloha, "SkladovaPozicia2!", {"Nazov"}, ObjectKarta, 0, 750)
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditPLatnostKarty, GetType(ePlatnostKarty), "PlatnostKarty", ObjectKarta, False)

        ' Offers only units that belong to this card's catalog item and whose UplatnitNa is
        ' Príjem, PríjemVýdaj or null. A unit with any other UplatnitNa value is left out of the
        ' list.
        SpolFun.BindXpoLookupView(BLookUpEditMjPV, "MJ.Kod", DataSpolFun.GetView(Of tMjPV)(CType(ObjectKarta.Uow, UnitOfWorkSun), CriteriaOperator.Parse("Katalog.Oid = ? And (UplatnitNa = ? Or UplatnitNa = ? Or IsNull(UplatnitNa))", ObjectKarta.Katalog.Oid, eUplatnitMJ.Príjem, eUplatnitMJ.PríjemVýdaj), Nothing), $"{NameOf(tKartaSkladova.MjPreObjednavky)}!", {"MJ.Kod"}, ObjectKarta)

        ' Both combos use the ePovolitZaporNaKarte enum. One sets the negative-stock rule and the
        ' other sets the negative-available-stock rule.
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditPovolitZaporNaKarte, GetType(ePovolitZaporNaKarte), NameOf(tKartaSkladova.PovolitZaporNaKarte), ObjectKarta, False)
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditPovolitZapornyDisponibilnyStav, GetType(ePovolitZaporNaKarte), NameOf(tKartaSkladova.PovolitZapornyDispoStavNaKarte), ObjectKarta, False)

        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxVypSadyCeny, GetType(eVypocetCenySady), NameOf(tKartaSkladova.VypocetCenySady), ObjectKarta, False)

        ' For Obvofen only the label of Suma1 changes; its binding stays the same.
        If FormKatalog.AplikaciaData.SpolocneAppData.Obvofen Then
            laySuma1.Text = "Cena montáže"
        End If

        ' The Alderio pricing fields are bound only for that customer. Otherwise the else branch
        ' hides layout items 2 through 11.
        If FormKatalog.AplikaciaData.SpolocneAppData.Alderio Then
            SpolFun.BindXpoCheckEdit(BCheckEditNaCpKalkulovatCenuAkoSada, NameOf(tKartaSkladova.NaCpKalkulovatAkoSadu), ObjectKarta)
            SpolFun.BindXpoTextEdit(BCalcEditHrubaMarza, NameOf(tKartaSkladova.HrubaMarzaPercenta), ObjectKarta, ObjectKarta, False)
            SpolFun.BindXpoTextEdit(BCalcEditZakladnaProvizia, NameOf(tKartaSkladova.ZakladnaProviziaOZPercenta), ObjectKarta, ObjectKarta, False)

            ' Karta skladovej položky → Predajné ceny: kalkulačné položky na karte
            SpolFun.BindXpoTextEdit(BCalcEditNaklMontaz, NameOf(tKartaSkladova.NakladyNaMontaz), ObjectKarta, ObjectKarta, False)
            SpolFun.BindXpoTextEdit(BCalcEditDoprNakl, NameOf(tKartaSkladova.DopravneNaklady), ObjectKarta, ObjectKarta, False)
            SpolFun.BindXpoTextEdit(BCalcEditDodatStavUpr, NameOf(tKartaSkladova.DodatocneStavUpravy), ObjectKarta, ObjectKarta, False)
            SpolFun.BindXpoTextEdit(BCalcEditZhotElPrud, NameOf(tKartaSkladova.ZhotoveniePrudu), ObjectKarta, ObjectKarta, False)
            SpolFun.BindXpoTextEdit(BCalcEditInzPovolStatik, NameOf(tKartaSkladova.InzPovolStatPozPos), ObjectKarta, ObjectKarta, False)
            SpolFun.BindXpoTextEdit(BCalcEditExtraDoprava, NameOf(tKartaSkladova.ExtraDopravne), ObjectKarta, ObjectKarta, False)
            SpolFun.BindXpoTextEdit(BCalcEditIneSubdod, NameOf(tKartaSkladova.IneSubdodavky), ObjectKarta, ObjectKarta, False)

        Else
            BLayoutControlItem2.ContentVisible = False
            BLayoutControlItem3.ContentVisible = False
            BLayoutControlItem4.ContentVisible = False
            BLayoutControlItem5.ContentVisible = False
            BLayoutControlItem6.ContentVisible = False
            BLayoutControlItem7.ContentVisible = False
            BLayoutControlItem8.ContentVisible = False
            BLayoutControlItem9.ContentVisible = False
            BLayoutControlItem10.ContentVisible = False
            BLayoutControlItem11.ContentVisible = False
        End If

        ' When no order unit is chosen, the empty lookup shows the catalog item's base unit code
        ' as a prompt. If the catalog item has no unit, no prompt is set.
        If Not ObjectKarta.Katalog.MJ Is Nothing Then
            BLookUpEditMjPV.Properties.NullValuePrompt = ObjectKarta.Katalog.MJ.Kod
        End If
        ' Appends the warehouse to the existing caption. For example, a caption "Karta" on a card
        ' in a warehouse whose CisloNazov is "01 Hlavny" becomes "Karta (01 Hlavny)".
        LayoutControlGroupMain.Text = $"{LayoutControlGroupMain.Text} ({ObjectKarta.Sklad.CisloNazov})"

        ' Runs once, right after binding. It converts the combo's value through CInt to eTypKarty
        ' and writes it to Typ. The HV option is shown only for VyrobokVlastnyNakup. If the combo
        ' has no value, Typ and the option's visibility are left as they were.
        If DataSpolFun.MaHodnotu(BImageComboBoxEditKartaTyp.EditValue) Then
            ObjectKarta.Typ = CType(CInt(BImageComboBoxEditKartaTyp.EditValue), eTypKarty)
            If ObjectKarta.Typ = eTypKarty.VyrobokVlastnyNakup Then
                BLayoutControlItemGenerovatHV.ContentVisible = True
            Else
                BLayoutControlItemGenerovatHV.ContentVisible = False
            End If
        End If

    End Sub

End Class
End Namespace
