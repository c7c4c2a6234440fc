' Sets up the project-type case editor on top of EditPripadBase. The constructor passes its
' parameters to the base class and builds the designer controls. InitProperties then copies those
' controls into the p-prefixed fields the base class holds, after which InitBaseControls runs and
' the bar color is set. Two shared flags in AplikaciaData.SpolocneAppData switch optional parts:
' one shows and binds the record-sequence field, the other runs InitAldeRix.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class EditPripadProjekt
    Inherits ObneDor.EcoSun.Win.EditPripadBase

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()
        ' InitializeComponent must come first, because the controls copied here are created there.
        ' InitProperties in turn runs before InitBaseControls, so every field it assigns is
        ' already set when that call runs.
        InitProperties()
        InitBaseControls()
        BarBackgroundColor = Konstanty.BackColorPripadProjekt
    End Sub

    Private Sub InitProperties()
        ' Selects the project layout before any control is mapped.
        TypLayout = TypyLayout.Projekt

        pBGridLookUpEditOrganizacia = BGridLookUpEditOrganizacia
        pBSearchLookUpEditPartner = BSearchLookUpEditPartner

        pBTextEditCislo = BTextEditCislo
        pBTextEditPopis = BTextEditPopis
        pBGridLookUpEditNadProjekt = BGridLookUpEditNadProjekt
        pBLookUpKategoria = BLookUpKategoria
        pBLookUpKategoria2 = BLookUpKategoria2
        pBLookUpHS = BLookUpEditXpcHS
        pBDateEditTerminDokoncenia = BDateEditTerminDokoncenia
        pBLookUpZodpovedny = BLookUpZodpovedny
        pBLookUpStav = BLookUpStav
        ' The accounting-state lookup fills the second state slot, so a field name does not always
        ' match its control's name.
        pBLookUpStav2 = BLookUpStavUctovny
        pImageComboBoxEditPriorita = ImageComboBoxEditPriorita
        pImageComboBoxEditPrioritaZALDERA = BImageComboBoxEditPrioritaZALDERA
        pBCalcEditPercenta = BCalcEditPercenta

        pBCheckDokonceny = BCheckDokonceny
        pBCheckEditTag = BCheckEditTag
        pBLookUpPodkategoria = BLookUpPodkategoria
        pBCheckedComboBoxEditXpcPodKategorie = BCheckedComboBoxEditXpcPodKategorie
        pBGridLookUpEditPrevadzka = BGridLookUpEditPrevadzka
        pBGridLookUpEditZariadenie = BGridLookUpEditZariadenie

        pBDateEditDatumVytvorenia = BDateEditDatumVytvorenia
        pBDateEditOtvorene = BDateEditOtvorene
        pBDateEditUzavrete = BDateEditUzavrete
        pBLookUpVytvoril = BLookUpVytvoril

        pBCalcEditVynosyPlan = BCalcEditVynosyPlan
        pBTextEditPopis2 = BTextEditPopis2

        pBCalcEditNakladyPlan = BCalcEditNakladyPlan
        pBCalcEditNaklady = BCalcEditNaklady
        pBCalcEditVynosy = BCalcEditVynosy

        pBCheckedComboBoxDalsiZodp = BCheckedComboBoxDalsiZodp
        pBCheckedComboBoxSleduju = BCheckedComboBoxSleduju

        pBCheckSledovatAkoZakazku = BCheckEditSledovakAkoZakazku

        pBGridLookUpEditZiskalOsoba = BGridLookUpEditZiskalOsoba

        pBTextEditTag1 = BTextEditTag1

        pBSpinEditPocetDni = BSpinEditPocetDni
        pBCalcEditDobaSplatnosti = BCalcEditDobaSplatnosti


        ' The record-sequence field is shown and bound only for the Alsario setup. Otherwise it
        ' stays hidden and unbound.
        If AplikaciaData.SpolocneAppData.Alsario Then
            BLayoutControlItemPoradoveCisloZaznamu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' The property is named as a string, so it must match the bound data property exactly.
            BindXpoTextEdit(BCalcEditPoradoveCisloZaznamu, "PoradoveCisloZaznamu")
        Else
            BLayoutControlItemPoradoveCisloZaznamu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' InitAldeRix runs after every shared field above has been assigned, but before
        ' pUPanelOsoba. During that call, pUPanelOsoba still holds its earlier value.
        If AplikaciaData.SpolocneAppData.AldeRix Then
            InitAldeRix()
        End If

        ' Assigned last, after both optional branches above.
        pUPanelOsoba = UPanelOsoba1

    End Sub


End Class
