' Edit form for one kind of Pripad record, built on EditPripadBase. The constructor passes the
' EditDetailParametre to the base and builds the designer controls. Outside design mode, it then
' hands each form control to a matching p-prefixed field, runs the base control setup and sets the
' bar colour.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Partial Public Class EditPripadObchod
    Inherits EditPripadBase

    ''' <summary>
    ''' Outside the designer, InitProperties runs before InitBaseControls, so every p-field already
    ''' holds its control when the base setup is called. In design mode the constructor stops after
    ''' InitializeComponent and leaves those fields unset.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Systemove.IsDesignMode Then Return
        InitProperties()
        InitBaseControls()
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadObchod
    End Sub

    Private Sub InitProperties()
        ' CStr(1) yields the string "1", so TypLayout receives text, not a number.
        TypLayout = CStr(1)
        ' Each assignment copies a reference to a control made by InitializeComponent into a field
        ' not declared in this file; no control is created here.
        pBGridLookUpEditOrganizacia = Me.BGridLookUpEditOrganizacia
        pBSearchLookUpEditPartner = Me.BSearchLookUpEditPartner
        pBTextEditCislo = Me.BTextEditCislo
        pBTextEditPopis = Me.BTextEditPopis
        pBGridLookUpEditNadProjekt = Me.BGridLookUpEditNadProjekt
        pBLookUpKategoria = Me.BLookUpKategoria
        pBLookUpKategoria2 = Me.BLookUpKategoria2
        pBLookUpHS = Me.BLookUpEditXpcHS
        pBDateEditTerminDokoncenia = Me.BDateEditTerminDokoncenia
        pBLookUpZodpovedny = Me.BLookUpZodpovedny
        pBLookUpStav = Me.BLookUpStav
        pImageComboBoxEditPriorita = Me.ImageComboBoxEditPriorita
        pImageComboBoxEditPrioritaZALDERA = Me.BImageComboBoxEditPrioritaZALDERA

        pBCalcEditPercenta = Me.BCalcEditPercenta
        pBCheckDokonceny = Me.BCheckDokonceny
        pBLookUpPodkategoria = Me.BLookUpPodkategoria
        pBCheckedComboBoxEditXpcPodKategorie = Me.BCheckedComboBoxEditXpcPodKategorie

        ' From here some lines omit Me., but both forms name the same member of this form.
        pBGridLookUpEditPrevadzka = BGridLookUpEditPrevadzka
        pBGridLookUpEditZariadenie = BGridLookUpEditZariadenie

        pBDateEditDatumVytvorenia = BDateEditDatumVytvorenia
        pBDateEditOtvorene = BDateEditOtvorene
        pBDateEditUzavrete = BDateEditUzavrete
        pBLookUpVytvoril = BLookUpVytvoril

        pBCalcEditVynosyPlan = BCalcEditVynosyPlan
        pBTextEditPopis2 = BTextEditPopis2

        pBCalcEditVynosy = BCalcEditVynosy
        pBCheckedComboBoxDalsiZodp = BCheckedComboBoxDalsiZodp
        pBCheckedComboBoxSleduju = Me.BCheckedComboBoxSleduju

        pBCheckSledovatAkoZakazku = Me.BCheckEditSledovakAkoZakazku
        pBGridLookUpEditZiskalOsoba = Me.BGridLookUpEditZiskalOsoba
        pBCalcEditDobaSplatnosti = Me.BCalcEditDobaSplatnosti
        ' Called before pUPanelOsoba is assigned. Any reordering should keep that sequence
        ' unless InitElneNex is shown not to depend on it.
        InitElneNex(BLayoutControl1)
        pUPanelOsoba = Me.UPanelOsoba1
    End Sub

End Class
