' Edits one line item of a document whose type may be marked CPvlastna, plugging this form's
' designer controls into the p-prefixed fields and then binding or hiding extra fields by document
' type, application settings (Pelvino, SOF, Valravio) and the user's "VidietMarzu" access.
' Handlers then derive the net unit price in three ways: from the average price plus a markup
' entered in a dialog, from the catalog average price plus a margin percentage, or as the sum of
' the document's items before saving. After a save, the parent EditCP form is told to recalculate
' or reload. Option Compare Text makes string "=" comparisons here case-insensitive.
Option Compare Text
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.Linq
Imports ObneDor.EcoSun.Win.Fenrevel


Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPolCP
    Inherits EditPol

    ''' <summary>
    ''' Assigns designer controls and layout items to the p-prefixed fields, then binds the optional
    ''' editors; bindings for the do-not-print box, category, markup and purchase/average prices
    ''' exist only when their branch runs.
    ''' </summary>
    Private Sub InitProperties()
        pbSearchLookUpEditKarta = Me.BSearchLookUpEditKarta
        pTextEditPoslCena = Me.BTextEditPoslPredCena
        pbLookUpEditXpcSklad = Me.BLookUpEditXpcSklad
        pBSearchLookUpEditLinqKatalog = BSearchLookUpEditLinqKatalog

        pbCalcEditKusy = Me.BCalcEditKusy
        pbCalcEditKusyMJ = Me.BCalcEditKusyMJ

        pbCalcEditCena = Me.BCalcEditCena
        pbCalcEditCenaZah = Me.BCalcEditCenaZah
        pbCalcEditCenaDPH = Me.BCalcEditCenaDPH
        pbCalcEditCenaDPHZah = Me.BCalcEditCenaDPHZah

        pbTextEditNazov = Me.BTextEditNazov
        pbRTFpanel = Me.RTFpanelPol
        pbLookUpEditMJ = Me.BLookUpEditMJ
        pbCalcEditSumaBez = Me.BCalcEditSumaBez
        pbCalcEditSumaDPH = Me.BCalcEditSumaDPH
        pbCalcEditSumaBezZah = Me.BCalcEditSumaBezZah
        pbCalcEditSumaDPHZah = Me.BCalcEditSumaDPHZah
        pbLookUpEditDph = Me.BLookUpEditDph
        pLayCenaZahDph = Me.layCenaZahDph
        pLayCenaZah = Me.layCenaZah

        pLaySumaBezZah = LaySumaBezZah
        pLaySumaDPHZah = LaySumaDPHZah

        pLaySumaDPH = LayoutControlItem13
        pLaySumaDoklDPH = LayoutControlItem16

        puPanelZlavy = UPanelZlavy1
        pbCalcEditSumaDoklBez = Me.BCalcEditSumaDoklBez
        pbCalcEditSumaDoklDPH = Me.BCalcEditSumaDoklDPH
        pbCalcEditSumaDoklBezZah = Me.BCalcEditSumaDoklBezZah
        pbCalcEditSumaDoklDPHZah = Me.BCalcEditSumaDoklDPHZah

        pLaySumaDoklBezZah = LaySumaDoklBezZah
        pLaySumaDoklDPHZah = LaySumaDoklDPHZah
        pLayoutSposobPriradenia = LayoutSposobPriradenia

        pLayDph = Me.LayDph
        pLayCenaDph = LayCenaDph
        pLayEditKusyMJ = layEditKusyMJ
        plblMJ = lblMJ
        plblZaMj = lblZaMj
        plblZaMjZah = lblZaMjZah

        pbButtonEditVyhladat = BButtonEditVyhladat
        pbSearchLookUpEditZakazka = bSearchLookUpEditZakazka
        pbLayZakazka = bLayZakazka
        ' Keeps a copy of the button's shortcut display text in its Tag.
        BarButtonTovarOdberZlava.Tag = BarButtonTovarOdberZlava.ShortcutKeyDisplayString
        pLayEditTempZlava = Me.BLayoutControlTempZlava
        pBCalcTempIndividZlava = Me.BCalcEditTempZlava

        TabbedControlGroupPol = TabbedControlGroup1

        GroupTextPol = GroupText
        GroupPolozkaPol = GroupPolozka

        pBImageComboSposobPriradenia = BImageComboSposobPriradenia
        pBLayoutControlItemNeuplanitZlavu = BLayoutControlItemNeuplanitZlavu
        pBCheckEditNeuplatnitTOZlavu = BCheckEditNeuplatnitTOZlavu

        pbLayTagNum1 = bLayTagNum1
        pbCalcEditTagNum1 = bCalcEditTagNum1
        pBLabelControlStav = BLabelControlStav
        plblMnozstvoDalsieMJ = lblMnozstvoDalsieMJ
        pbLabelInfo = BLabelInfo
        pbLayNezapocitavatDoSumaru = layNezapocitavatDoSumaru
        pbCheckEditNezapocitavatDoSumaru = BCheckEditNezapocitavatDoSumaru

        pBTextEditTag = BTextEditTag
        pBLayoutControlItemTag = BLayoutControlItemTag

        ' When Typ is Nothing the ?. chain yields Nothing, which If treats as False, so the
        ' do-not-print field and category are hidden and left unbound.
        If ParentDoklad.Typ?.CPvlastna Then
            Me.BCheckEditNetlacit.Visible = True
            Me.layNetlacit.SetVisibility(True, True)
            Me.BLayoutControlItem1.ContentVisible = True
            BindXpoCheckEdit(BCheckEditNetlacit, NameOf(tPolCPCD.Netlacit))
            BindXpoLookupView(BLookUpEditKategoria, NameOf(tKategoriaPolCP.Nazov), GetView(Of tKategoriaPolCP)(Nothing, Nothing), "KategoriaPolCP!", {NameOf(tKategoriaPolCP.Nazov)}, 0)
        Else
            Me.BCheckEditNetlacit.Visible = False
            Me.layNetlacit.SetVisibility(False, False)
            Me.BLayoutControlItem1.ContentVisible = False
        End If

        ' With Pelvino, the markup field is shown but read-only, so it can change only through
        ' the markup dialog.
        If AplikaciaData.SpolocneAppData.Pelvino = True Then
            Me.BLayoutControlItemPrirazkaPercento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.BCalcEditPrirazkaPercento.ReadOnly = True
            BindXpoTextEdit(BCalcEditPrirazkaPercento, NameOf(tPolCPCD.PrirazkaPercento))
        Else
            Me.BLayoutControlItemPrirazkaPercento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Purchase and average price editors are always read-only; they are shown and bound only
        ' for users whose "VidietMarzu" access is Vyhradeny.
        Me.BCalcEditPCNakup.ReadOnly = True
        Me.BCalcEditPCPriem.ReadOnly = True
        If CType(AplikaciaDataEcoSun, AplikaciaData).AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Vyhradeny Then
            Call New DevExpress.XtraLayout.LayoutControlItem() {BLayoutControlItemPriem, BLayoutControlItemNakup}.SetVisibility(True, True)
            BindXpoTextEdit(BCalcEditPCNakup, NameOf(tPolCPCD.NakupnaCena))
            BindXpoTextEdit(BCalcEditPCPriem, NameOf(tPolCPCD.PriemernaCena))
        Else
            Call New DevExpress.XtraLayout.LayoutControlItem() {BLayoutControlItemPriem, BLayoutControlItemNakup}.SetVisibility(False, False)
        End If
        ' The margin percentage is always bound but editable only with SOF, the same setting under
        ' which its Validated handler recalculates the price.
        BindXpoTextEdit(BCalcEditPercentoMarze, NameOf(tPolCPCD.PercentoMarze))
        If AplikaciaData.SpolocneAppData.SOF = False Then Me.BCalcEditPercentoMarze.ReadOnly = True
        BindXpoTextEdit(BCalcEditNakCenaBezDPH, NameOf(tPolCPCD.NakupnaCenaBezDPH))
        BindXpoLookupView(BLookUpEditXpcHS, NameOf(tHS.CisloNazov), GetView(Of tHS)(Nothing, Nothing), "HS!", {NameOf(tHS.Cislo), NameOf(tHS.Nazov), NameOf(tHS.CisloNazov)}, 0)

    End Sub

    Private Sub EditPolCP_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Discount group is visible only in Internal edit mode; every other mode hides it each
        ' time the form is shown.
        If EditMod = EditMod.Internal Then
            Me.GroupZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.GroupZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub EditPolVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets up Enter-key handling for the controls inside BLayoutControl1 once the form loads.
        Me.EnterKlavesControlsInicializacia(Me.BLayoutControl1)
    End Sub

    Private Sub BCalcEditPrirazkaPercento_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BCalcEditPrirazkaPercento.ButtonClick
        ' Only the editor button whose Tag text is "1" opens the markup dialog; a missing button
        ' or Tag gives Nothing, which does not equal "1".
        Dim jeTlacidloPrirazky As Boolean = e.Button?.Tag?.ToString = "1"

        If jeTlacidloPrirazky Then
            ZadatPrirazku()
        End If
    End Sub

    Private Sub ZadatPrirazku()
        ' The markup dialog works only with the Pelvino setting; otherwise the button click does
        ' nothing.
        If AplikaciaData.SpolocneAppData.Pelvino = False Then Return
        ' A zero average price would turn any markup into a price of 0, so the dialog is refused
        ' with a message.
        If CType(EditPolozka, tPolCPCD).PriemernaCena = 0 Then Info.Zakaz("Priemerná cena je nulová") : Return
        Dim _args As New DevExpress.XtraEditors.XtraInputBoxArgs
        _args.Caption = "Výpočet jednotkovej ceny"
        _args.Prompt = "Zadajte prirážku za riadok"
        _args.DefaultButtonIndex = 0

        Dim _txte As New bCalcEdit
        _txte.Properties.Mask.EditMask = "n4"
        _txte.Properties.Mask.UseMaskAsDisplayFormat = True
        _args.Editor = _txte

        ' The dialog starts from the item's current markup, and the n4 mask shows and accepts four
        ' decimals.
        _args.DefaultResponse = CType(EditPolozka, tPolCPCD).PrirazkaPercento

        Dim _result As Object = DevExpress.XtraEditors.XtraInputBox.Show(_args)
        ' A Nothing result (no value given) leaves the item unchanged; otherwise the result is
        ' converted implicitly to Decimal.
        If _result Is Nothing Then Return
        Dim PrirazkaPercento As Decimal = _result
        If EditPolozka.DokladFenrevel?.ZadavatVCudzejMene = True Then
            Dim kurzCZ As Decimal = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.KurzCZ
            ' Net price = average price × (1 + markup/100); for example, an average of 80 with a
            ' markup of 25 gives 80 × 1.25 = 100.
            EditPolozka.CenaBezDph = CType(EditPolozka, tPolCPCD).PriemernaCena * (PrirazkaPercento / 100 + 1)
            ' For a virtual document in CZK with a nonzero global KurzCZ, the foreign price is
            ' converted with KurzCZ; in every other case the document's own Kurz is used, with the
            ' item's rounding for conversions.
            If kurzCZ <> 0 AndAlso CType(EditPolozka, tPolCPCD).DokladFenrevel?.Typ?.VirtualnyDoklad AndAlso CType(EditPolozka, tPolCPCD).DokladFenrevel?.Mena?.KodMeny.ToUpper.Equals("CZK") Then
                EditPolozka.CmCenaBezDph = PrepoctyOasis.DajCenuZTuzemskej(EditPolozka.CenaBezDph, kurzCZ, EditPolozka.ZaokruhlenieCMpriPrepocte)
            Else
                EditPolozka.CmCenaBezDph = PrepoctyOasis.DajCenuZTuzemskej(EditPolozka.CenaBezDph, EditPolozka.DokladFenrevel.Kurz, EditPolozka.ZaokruhlenieCMpriPrepocte)
            End If
        Else
            EditPolozka.CenaBezDph = CType(EditPolozka, tPolCPCD).PriemernaCena * (PrirazkaPercento / 100 + 1)
        End If
        ' Runs after both currency branches, so every applied markup sets the price as blocked.
        EditPolozka.BlokovanaCena = True

    End Sub

    Private Sub BarButtonItemZadatCelkovuSumu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZadatCelkovuSumu.ItemClick
        tPolExtensions.ZadatCelkovuSumu(EditPolozka)
    End Sub

    Private Sub EditPolCP_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        ' A Nothing document type or a card that is not a tKartaSkladova makes the flag False or
        ' Nothing, and If treats either as not met.
        Dim cpVlastna As Boolean? = ParentDoklad.Typ?.CPvlastna
        Dim naCpKalkulovatAkoSadu As Boolean? = cpVlastna AndAlso TypeOf EditPolozka.SkladKarta Is tKartaSkladova AndAlso CType(EditPolozka.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu
        If naCpKalkulovatAkoSadu AndAlso TypeOf EditPolozka.DokladFenrevel Is tDokladCP Then
            CType(EditPolozka.DokladFenrevel, tDokladCPCD).NakopirujKategorie(EditPolozka.SkladKarta)
            ' The item's net price becomes the sum of CenaBezDph over the document's tPolCPCD
            ' items; for example, items of 30 and 70 give 100.
            EditPolozka.CenaBezDph = CType(EditPolozka.DokladFenrevel, tDokladCP).Polozky.OfType(Of tPolCPCD)().Sum(Function(item) item.CenaBezDph)

        End If
    End Sub

    Private Sub EditPolCP_AfterSave() Handles Me.AfterSave
        ' Only for CPvlastna documents: after an edit the parent recomputes the equipment-purchase
        ' discount percentage and then recalculates, while after an insert it reloads from the
        ' card only when that card is calculated as a set; other modes do nothing.
        If ParentDoklad.Typ?.CPvlastna Then
            If EditMod = EditMod.Edit Then
                CType(ParentPanel?.ParentForm, EditCP).nastavZlavaZNakupuZariadeniaPercento()
                CType(ParentPanel?.ParentForm, EditCP).Prepocet(False)
            ElseIf EditMod = EditMod.Insert Then
                If TypeOf EditPolozka.SkladKarta Is tKartaSkladova AndAlso
                    CType(EditPolozka.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu Then
                    CType(ParentPanel?.ParentForm, EditCP).NacitanieZKarty()
                End If
            End If
        End If
    End Sub

    Private Sub BCalcEditCena_Validated(sender As Object, e As EventArgs) Handles BCalcEditCena.Validated
        ' With Valravio, a validated home price is also written to the price list.
        If AplikaciaDataEcoSun.SpolocneAppData.Valravio Then
            With EditPolozka
                .ulozCenuDoCennika(.Cena)
            End With
        End If
        Dim pol As tPol = EditObject
        If BCalcEditCena.IsModified Then
            ' When the price is lowered and no pre-discount price is stored yet, the old value is
            ' kept as CenaBezDphPredZlP; for example, 120 → 100 stores 120, and later edits leave
            ' it because it is no longer 0, while raising the price stores nothing.
            If pol.CenaBezDphPredZlP = 0 Then If CDec(BCalcEditCena.OldEditValue) > CDec(BCalcEditCena.EditValue) Then pol.CenaBezDphPredZlP = CDec(BCalcEditCena.OldEditValue)
        End If
    End Sub

    Private Sub BCalcEditCenaZah_Validated(sender As Object, e As EventArgs) Handles BCalcEditCenaZah.Validated
        ' With Valravio, a validated foreign price is also written to the foreign-currency price
        ' list.
        If AplikaciaDataEcoSun.SpolocneAppData.Valravio Then
            With EditPolozka
                .ulozCenuDoCennikaCM(.CmCena)
            End With
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Delegates to tPolExtensions.ZadatPrirazku, separate from the Pelvino markup dialog in
        ' this form.
        tPolExtensions.ZadatPrirazku(EditPolozka)
    End Sub

    Private Sub BCalcEditPercentoMarze_Validated(sender As Object, e As EventArgs) Handles BCalcEditPercentoMarze.Validated
        If AplikaciaData.SpolocneAppData.SOF Then
            Dim marza As Object = Me.BCalcEditPercentoMarze.EditValue
            ' Price = CenaPriem12 × (100 + margin) / 100; for example, 50 with a margin of 20
            ' gives 60. Without SOF the editor is read-only and nothing is recalculated.
            EditPolozka.CenaBezDph = (EditPolozka.SkladKarta.Katalog.CenaPriem12 * (100 + marza)) / 100
        End If
    End Sub

    Private Sub BSearchLookUpEditLinqKatalog_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqKatalog.EditValueChanged
        ' The purchase price field is enabled only while the item has no catalog entry.
        If EditPolozka.Katalog Is Nothing Then
            Me.BLayoutControlItemNakCena.Enabled = True
        Else
            Me.BLayoutControlItemNakCena.Enabled = False
        End If
    End Sub

    Private Sub BCalcEditNakCenaBezDPH_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditNakCenaBezDPH.EditValueChanged
        ' Only non-null, non-DBNull values are copied, so clearing the editor keeps the stored
        ' purchase price.
        If Not EditPolozka Is Nothing AndAlso Not BCalcEditNakCenaBezDPH.EditValue Is Nothing AndAlso Not IsDBNull(BCalcEditNakCenaBezDPH.EditValue) Then
            CType(EditPolozka, tPolCPCD).NakupnaCenaBezDPH = CType(BCalcEditNakCenaBezDPH.EditValue, Decimal)
        End If
    End Sub

End Class
End Namespace
