' Builds the edit form for an order-type case on top of EditPripadBase. The constructor passes the
' parameters to the base form, creates the designer controls, and then InitProperties hands each
' concrete control to the matching base-class slot (the p-prefixed members) before
' InitBaseControls runs. InitProperties must follow InitializeComponent because it reads the
' controls that the designer code creates. Some labels and fields depend on shared application
' flags.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditPripadZakazka
    Inherits EditPripadBase

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        'volá pre Windows Form Designer
        InitializeComponent()

        'inicializácia
        InitProperties()
        InitBaseControls()

        ' The header bar takes the fixed order-case background colour from the data-layer
        ' constants.
        Me.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadZakazka
    End Sub

    Private Sub InitProperties()
        ' The layout type is stored as the string "4", not as a number.
        Me.TypLayout = CStr(4)

        Me.pBGridLookUpEditOrganizacia = Me.BGridLookUpEditOrganizacia
        Me.pBSearchLookUpEditPartner = Me.BSearchLookUpEditPartner
        Me.pBTextEditCislo = Me.BTextEditCislo
        Me.pBTextEditPopis = Me.BTextEditPopis
        Me.pBTextEditMiesto = Me.BTextEditMiesto

        Me.pBGridLookUpEditNadProjekt = Me.BGridLookUpEditNadProjekt
        Me.pBLookUpKategoria = Me.BLookUpKategoria
        Me.pBLayoutDatum1 = Me.BLayoutControlIDatum1

        Me.pBDateEditTerminDokoncenia = Me.BDateEditTerminDokoncenia
        Me.pBDateEditDatum1 = Me.BDateEditDatum1
        Me.pBLookUpZodpovedny = Me.BLookUpZodpovedny
        Me.pBLookUpStav = Me.BLookUpStav
        Me.pImageComboBoxEditPriorita = Me.ImageComboBoxEditPriorita
        Me.pBCalcEditPercenta = Me.BCalcEditPercenta
        Me.pBCheckDokonceny = Me.BCheckDokonceny
        Me.pBLookUpPodkategoria = Me.BLookUpPodkategoria
        Me.pBLookUpHS = Me.BLookUpEditXpcHS

        Me.pBGridLookUpEditPrevadzka = Me.BGridLookUpEditPrevadzka
        Me.pBGridLookUpEditZariadenie = Me.BGridLookUpEditZariadenie
        Me.pBDateEditDatumVytvorenia = Me.BDateEditDatumVytvorenia
        Me.pBDateEditOtvorene = Me.BDateEditOtvorene
        Me.pBDateEditUzavrete = Me.BDateEditUzavrete
        Me.pBLookUpVytvoril = Me.BLookUpVytvoril

        Me.pBCalcEditVynosyPlan = Me.BCalcEditVynosyPlan
        Me.pBTextEditPopis2 = Me.BTextEditPopis2
        Me.pBCalcEditVynosy = Me.BCalcEditVynosy
        Me.pBCalcEditNaklady = Me.BCalcEditNaklady
        Me.pBCalcEditNakladyPlan = Me.BCalcEditNakladyPlan
        Me.pBCalcEditNakladyOstatne = Me.BCalcEditNakladyOstatne

        Me.pBCheckedComboBoxDalsiZodp = Me.BCheckedComboBoxDalsiZodp
        Me.pBCheckedComboBoxSleduju = Me.BCheckedComboBoxSleduju
        Me.pBCheckSledovatAkoZakazku = Me.BCheckEditSledovakAkoZakazku

        Me.pBImageComboBoxEditGenerujFVZapozicka = Me.BImageComboBoxEditGenerujFVZapozicka

        Me.pBGridLookUpEditZiskalOsoba = Me.BGridLookUpEditZiskalOsoba

        Me.pBTextEditTag1 = Me.BTextEditTag1
        Me.pBCalcEditDobaSplatnosti = Me.BCalcEditDobaSplatnosti

        InitElneNex(Me.BLayoutControl1)

        Me.pUPanelOsoba = Me.UPanelOsoba1

        ' If either shared flag is set, the Tag1 field's label is replaced by a resource caption.
        ' Otherwise it keeps its designer text.
        If AplikaciaData.SpolocneAppData.Welsalio OrElse AplikaciaData.SpolocneAppData.Bratetra Then
            Me.BLayoutControlItemTag1.Text = My.Resources.Pro_EditPripadZakazka_VSOBJ
        End If

        ' The second-category lookup shows the "Nazov" column from an unfiltered view of
        ' tKategoriaPripadu2 and is bound to the "Kategoria2!" member.
        Me.BindXpoLookupView(BLookUpEditXpcKategoria2, "Nazov", GetView(Of tKategoriaPripadu2)(Nothing, Nothing), "Kategoria2!", New String() {"Nazov"}, 0)

        ' The same flag controls both binding and visibility. When it is off, the
        ' completed-and-invoiced checkbox is left unbound and its layout item is hidden.
        Dim val As Boolean = AplikaciaData.SpolocneAppData.Obdalio
        If val Then
            BindXpoCheckEdit(Me.BCheckEditDokonceneAVyfakturovane, "DokonceneAVyfakturovane")
        End If
        Me.layDokonceneAVyfakturovane.SetVisibility(val, val)

    End Sub
End Class
