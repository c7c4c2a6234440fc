' Backs the licence page of the parameters dialog. When the page loads, each module (CRM, PRO,
' CMMS, VTZ, PAM, ESC, SHOP) gets a main and a demo checkbox, both bound to the licence settings
' object, and both receive the page's read-only flag. Each module follows the same chain. SetXProp
' binds and initialises. XZmena passes the licence and limit property names to NastavLimit and
' shows or hides that module's par and demo rows. The CheckStateChanged handler writes the value,
' marks the licence as changed once Loaded is set, and refreshes the parent form's tree. The
' Premium checkbox switches Mini mode, which clears and hides the restricted modules.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data

Partial Public Class parLicencieN
    Inherits ObneDor.EcoSun.Win._parEcoSun

    ''' <summary>
    ''' Asks the parent form to run PreverLicencie for eight application types, each with False as
    ''' the first argument. Their outcome is not read here, and the function always returns True, so
    ''' this page never reports a validation failure.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        parentParamForm.PreverLicencie(False, eAplikaciaTyp.eApplikaciaTyp_CRM_Prof)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.eApplikaciaTyp_PRO_Prof)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.eApplikaciaTyp_VTZ_Prof)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.eApplikaciaTyp_SHOP_Prof)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.eApplikaciaTyp_SHOP)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.eApplikaciaTyp_CMMS)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.eApplikaciaTyp_Esc)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.eApplikaciaTyp_FENREVEL)

        Return True

    End Function
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)

        MyBase.New(lParamParEcoSun)

        ' Toto volanie je potrebne pre Windows Form Designer.
        InitializeComponent()

        ' Pridajte akykolvek inicializacny kod potom volania InitializeComponent().
    
    End Sub

    ''' <summary>
    ''' Load order matters. Editobject, uow and aplikaciadata must be set before
    ''' NastavViditelnostModulovMini reads the global settings. LicencieReadOnly must be decided
    ''' before the SetXProp calls copy it onto the checkboxes. Loaded is set only at the end, so
    ''' module changes made during load are not recorded as licence changes.
    ''' </summary>
    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim org As tOrganizacia

        If Not Systemove.IsDesignMode Then
            ' The button caption comes from the parent form's lLicencieVlasOrg value.
            BSimpleButton1.Text = Me.parentParamForm.lLicencieVlasOrg
            Me.Editobject = Me.NastaveniaLicencie
            uow = CType(Me.NastaveniaLicencie.Session, UnitOfWorkEcoSun)
            aplikaciadata = CType(uow.AplikaciaData, AplikaciaDataEcosun)

            ' When an organisation is supplied, it is reloaded before being kept in
            ' LNastvenaOrganizacia, so the page works with its current stored state.
            If Not oParamParEcoSun.lOrganizacia Is Nothing Then
                oParamParEcoSun.lOrganizacia.Reload()
                LNastvenaOrganizacia = oParamParEcoSun.lOrganizacia
            End If
            ' CType on a reference throws InvalidCastException if the hosting form is not a
            ' ParametreBase.
            lText_XML = CType(MyBase.ParentForm, ParametreBase).lText_XML
            parentParamForm.ZmenaModulov = True

            ' This can be Nothing when no organisation was passed in, and it is handed to
            ' kontrolaFirmy in that state.
            org = oParamParEcoSun.lOrganizacia


            chkGrPremium.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppPremium", True))
            ' The company check runs only in the standard window mode. In other modes,
            ' LicencieReadOnly keeps whatever value it already had.
            If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
                kontrolaFirmy(org, akaChyba, NieJeVlFirma, ZleIco)
                ' NieJeVlFirma is read right after the company check. When it is set, every module
                ' checkbox bound below becomes read-only.
                If NieJeVlFirma Then
                    LicencieReadOnly = True
                End If
            End If

            Me.TextEditIcoVlastnik.DataBindings.Add(New Binding("EditValue", Me.Editobject, "LicenciaVlastnikICO", True))
            ' The whole layout is enabled or disabled by ReadOnlyMod. This is a separate flag from
            ' LicencieReadOnly, which only locks the licence checkboxes.
            Me.BLayoutControl1.Enabled = Not ReadOnlyMod

            ' Under Nove24, the FENREVEL checkbox caption is replaced with a resource text.
            If ObneDor.Fw.Base.Licencie.Nove24 Then
                Me.chkGrFENREVEL.Text = My.Resources.NastaveniaparLicencieNOASISFakturaciaObjednavkySklady
            End If
            ' Mini visibility runs first. The SetXProp calls that follow then narrow the par and
            ' demo rows to the modules that are enabled.
            NastavViditelnostModulovMini()
            SetCRMProp()
            SetPROProp()
            SetVTZProp()
            SetCmmsProp()
            SetESCProp()
            SetPAMProp()
            SetSHOPProp()
            SetBIProp()
            SetFENREVELProp()
            SetPUProp()
            SetJUProp()

            SetFinstatProp()
            obnovOrg()

            ' The initial PreverujPriZmene pass, and uzNastartoval being set, happen only in
            ' standard mode and only when the company check did not flag the organisation.
            If Not NieJeVlFirma Then
                If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
                    uzNastartoval = True
                    PreverujPriZmene()
                End If

            End If
        End If
        ' These two calls sit outside the design-mode guard, so they also run in the designer.
        NastavFinstat()
        LoadAktivacia()


        Loaded = True

        ' This runs after Loaded is set and regardless of the company check. With Nove24 and VTZ
        ' enabled, it overwrites both VTZ limits on the licence object with -1, replacing whatever
        ' was loaded.
        If Not Systemove.IsDesignMode AndAlso Licencie.Nove24 AndAlso Editobject.AppVtz Then
            Editobject.AppVtzLimit = -1
            Editobject.AppVtzLimitZar = -1

        End If

    End Sub


    ''' <summary>
    ''' In Mini, clears the restricted modules on the licence object and the matching FENREVEL options in
    ''' the global settings, then hides their rows. Leaving Mini does not restore the cleared flags;
    ''' they stay False until turned on again. Outside Mini every row listed here is shown, and only
    ''' the per-module Zmena methods narrow the par and demo rows to enabled modules.
    ''' </summary>
    Private Sub NastavViditelnostModulovMini()
        ' Only Mini clears flags. Outside Mini, the object's module flags are left exactly as they
        ' are.
        If Licencie.Mini Then

            Editobject.AppBI = False
            Editobject.AppCmms = False
            Editobject.AppEsc = False
            Editobject.AppPro = False
            Editobject.AppCrm = False
            Editobject.AppVtz = False

            Editobject.ModFENREVELVarianty = False
            Editobject.ModFENREVELVyroba = False
            Editobject.ModFENREVELSarze = False
            Editobject.ModFENREVELZapozicky = False
            Editobject.ModFENREVELPrepravy = False
            Editobject.ModOASMODO = False
            Editobject.ModFENREVELViacSkladPozicie = False
            Editobject.ModFENREVELRozvozy = False
            Editobject.ModFENREVELParametre = False
            Editobject.ModFenrevelVyrobaRozsirena = False
            Editobject.ModFenrevelTrvaleOBJ = False
            Editobject.ModFenrevelImportDocuX = False
            Editobject.ModFenrevelBRILETOR = False

            ' This relies on aplikaciadata, which Load assigns before the first call here. The
            ' cleared options are written straight into the shared global settings object.
            Dim glo As tNastaveniaEcoSunGlobal = Me.aplikaciadata.Nastavenia.Global

            glo.FenrevelModulySarze = False
            glo.FenrevelModulyVyroba = False
            glo.FenrevelModulyVarianty = False
            glo.FenrevelModulyZapozicky = False
            glo.FenrevelModulyRozvozy = False
            glo.FenrevelModuly123kurier = False
            glo.FenrevelModulyCalririo = False
            glo.FenrevelModulyDPD = False
            glo.FenrevelModulyGLS = False
            glo.FenrevelModulyPacketa = False
            glo.FenrevelModulySDS = False
            glo.FenrevelModulySPS = False
            glo.FenrevelModulyUPS = False
            glo.FenrevelModulyViacnasobnePozicie = False
            glo.FenrevelModulyParametre = False
            glo.FenrevelModulyRozsirenaVyroba = False
            glo.FenrevelModulyTrvaleOBJ = False
            glo.FenrevelModulyImportDocuX = False

        End If
        Me.layBI.ContentVisible = Not Licencie.Mini
        Me.layBiPar.ContentVisible = Not Licencie.Mini
        Me.layBIdemo.ContentVisible = Not Licencie.Mini

        Me.layCMMS.ContentVisible = Not Licencie.Mini
        Me.layCMMSpar.ContentVisible = Not Licencie.Mini
        Me.layCMMSdemo.ContentVisible = Not Licencie.Mini

        Me.layESC.ContentVisible = Not Licencie.Mini
        Me.layESCpar.ContentVisible = Not Licencie.Mini
        Me.layESCdemo.ContentVisible = Not Licencie.Mini

        Me.layPRO.ContentVisible = Not Licencie.Mini
        Me.layPROpar.ContentVisible = Not Licencie.Mini
        Me.layPROdemo.ContentVisible = Not Licencie.Mini

        Me.layCRM.ContentVisible = Not Licencie.Mini
        Me.layCRMpar.ContentVisible = Not Licencie.Mini
        Me.layCRMdemo.ContentVisible = Not Licencie.Mini

        Me.layVTZ.ContentVisible = Not Licencie.Mini
        Me.layVTZpar.ContentVisible = Not Licencie.Mini
        Me.layVTZdemo.ContentVisible = Not Licencie.Mini

        ' AppUtz is cleared on every call, in Mini and outside it, including each time the Premium
        ' checkbox is toggled.
        Editobject.AppUtz = False

    End Sub
#Region "ukazkove metody"

    ''' <summary>
    ''' Before Loaded is true, nothing is recorded. This keeps binding and initialisation during
    ''' Load from flagging the licence as changed.
    ''' </summary>
    Private Sub MenimLicenciuModul()
        If Me.Loaded Then
            Me.Editobject.ZmenaLicencie = True
        End If
    End Sub

    ''' <summary>
    ''' The new Premium value is written, then passed to Licencie.NastavMini. Module visibility is
    ''' recomputed against the resulting Mini state, and the parent tree is refreshed last so it
    ''' reflects the flags just cleared.
    ''' </summary>
    Private Sub chkGrPremium_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrPremium.CheckStateChanged
        MenimLicenciuModul()

        Editobject.AppPremium = chkGrPremium.EditValue


        Licencie.NastavMini(Editobject.AppPremium)

        NastavViditelnostModulovMini()


        parentParamForm.NastavViditelnostStromu()
    End Sub


    Private Sub SetCRMProp()

        ' The bindings use property names as strings, so renaming AppCrm or AppCrmDemo on the
        ' licence object breaks them only at runtime.
        chkGrCRM.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppCrm", True))
        chkCrmDemo.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppCrmDemo", True))
        ' The read-only state is applied once, at load time. Toggling LicencieReadOnly later does
        ' not update these checkboxes.
        Me.chkCrmDemo.Properties.ReadOnly = Me.LicencieReadOnly
        Me.chkGrCRM.Properties.ReadOnly = Me.LicencieReadOnly


        ' This runs NastavLimit and sets row visibility. CRMTyp_Zmena then calls NastavLimit again
        ' with the same arguments.
        chkGrCRM_Zmena()

        CRMTyp_Zmena()
    End Sub

    Private Sub chkGrCRM_Zmena()
        Dim i As String

        i = "AppCrmLicencia"

        ' The last two arguments are property names on the licence object. They must match its
        ' AppCrmLicencia and AppCrmLimit properties exactly.
        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_CRM_Prof, Nothing, Nothing, i, "AppCrmLimit")

        ' The par and demo rows show only while CRM is enabled. Unlike the CMMS and VTZ versions,
        ' this method does not call PreverujPriZmene.
        Me.layCRMpar.ContentVisible = Me.NastaveniaLicencie.AppCrm
        Me.layCRMdemo.ContentVisible = Me.NastaveniaLicencie.AppCrm
    End Sub

    Private Sub CRMTyp_Zmena()
        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_CRM_Prof, Nothing, Nothing, "AppCrmLicencia", "AppCrmLimit")
    End Sub
    ''' <summary>
    ''' The value is written to Editobject directly, rather than waiting for the binding.
    ''' chkGrCRM_Zmena reads AppCrm from NastaveniaLicencie, which Load assigned as Editobject, so
    ''' it sees the new state straight away.
    ''' </summary>
    Private Sub chkGrCRM_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrCRM.CheckStateChanged
        MenimLicenciuModul()
        Editobject.AppCrm = chkGrCRM.EditValue
        chkGrCRM_Zmena()
        parentParamForm.NastavViditelnostStromu()


    End Sub

    Private Sub ComboBoxCRMTyp_EditValueChanged(sender As Object, e As EventArgs)
        CRMTyp_Zmena()
    End Sub
    ''' <summary>
    ''' Demo toggles write the flag and rerun PreverujPriZmene, but they do not call
    ''' MenimLicenciuModul. A demo change alone does not set ZmenaLicencie.
    ''' </summary>
    Private Sub chkCrmDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkCrmDemo.CheckedChanged

        Editobject.AppCrmDemo = chkCrmDemo.EditValue
        PreverujPriZmene()

    End Sub

    Private Sub SetPROProp()

        chkGrPRO.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppPro", True))
        chkProDemo.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppProDemo", True))
        Me.chkProDemo.Properties.ReadOnly = Me.LicencieReadOnly
        Me.chkGrPRO.Properties.ReadOnly = Me.LicencieReadOnly


        ' Same sequence as CRM: NastavLimit and row visibility, then a second NastavLimit call
        ' through ProTyp_Zmena.
        chkGrPro_Zmena()

        ProTyp_Zmena()
    End Sub

    Private Sub chkGrPro_Zmena()
        Dim i As String

        i = "AppProLicencia"


        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_PRO_Prof, Nothing, Nothing, i, "AppProLimit")
        Me.layPROpar.ContentVisible = Me.NastaveniaLicencie.AppPro
        Me.layPROdemo.ContentVisible = Me.NastaveniaLicencie.AppPro
    End Sub

    Private Sub ProTyp_Zmena()
        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_PRO_Prof, Nothing, Nothing, "AppProLicencia", "AppProLimit")
    End Sub
    ''' <summary>
    ''' Mark the change, write AppPro, refresh the limit and rows, then refresh the parent tree. The
    ''' tree refresh must come last because it depends on the flag just set.
    ''' </summary>
    Private Sub chkGrPro_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrPRO.CheckStateChanged
        MenimLicenciuModul()
        Editobject.AppPro = chkGrPRO.EditValue
        chkGrPro_Zmena()
        parentParamForm.NastavViditelnostStromu()


    End Sub

    Private Sub ComboBoxProTyp_EditValueChanged(sender As Object, e As EventArgs)
        ProTyp_Zmena()
    End Sub
    Private Sub chkProDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkProDemo.CheckedChanged

        Editobject.AppProDemo = chkProDemo.EditValue
        PreverujPriZmene()

    End Sub


    Private Sub SetCmmsProp()

        chkGrCMMS.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppCmms", True))
        chkCMMSDemo.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppCmmsDemo", True))
        Me.chkCMMSDemo.Properties.ReadOnly = Me.LicencieReadOnly
        Me.chkGrCMMS.Properties.ReadOnly = Me.LicencieReadOnly


        ' chkGrCmms_Zmena ends with PreverujPriZmene, so a check already runs here during Load,
        ' before uzNastartoval is set.
        chkGrCmms_Zmena()


        CmmsTyp_Zmena()
    End Sub

    Private Sub chkGrCmms_Zmena()
        Dim i As String

        i = "AppCmmsLicencia"

        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_CMMS_Prof, Nothing, Nothing, i, "AppCmmsLimit")

        Me.layCMMSpar.ContentVisible = Me.NastaveniaLicencie.AppCmms
        Me.layCMMSdemo.ContentVisible = Me.NastaveniaLicencie.AppCmms

        ' CMMS and VTZ rerun PreverujPriZmene each time their main flag changes. CRM, PRO, PAM and
        ' ESC leave that to their demo handlers.
        PreverujPriZmene()

    End Sub

    Private Sub CmmsTyp_Zmena()
        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_CMMS_Prof, Nothing, Nothing, "AppCmmsLicencia", "AppCmmsLimit")
    End Sub
    ''' <summary>
    ''' This is the same pattern as the other modules. Here the CMMS flag drives both the limit and
    ''' the CMMS par and demo rows.
    ''' </summary>
    Private Sub chkGrCmms_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrCMMS.CheckStateChanged
        MenimLicenciuModul()
        Editobject.AppCmms = chkGrCMMS.EditValue
        chkGrCmms_Zmena()
        parentParamForm.NastavViditelnostStromu()


    End Sub

    Private Sub ComboBoxCMMSLic_EditValueChanged(sender As Object, e As EventArgs)
        CmmsTyp_Zmena()
    End Sub
    Private Sub chkCmmsDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkCMMSDemo.CheckedChanged
        Editobject.AppCmmsDemo = chkCMMSDemo.EditValue
        PreverujPriZmene()

    End Sub
    Private Sub SetVTZProp()

        chkGrVTZ.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppVtz", True))
        chkVtzDemo.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppVtzDemo", True))
        Me.chkVtzDemo.Properties.ReadOnly = Me.LicencieReadOnly
        Me.chkGrVTZ.Properties.ReadOnly = Me.LicencieReadOnly


        ' The VTZ limit refresh runs first. Later in Load, the Nove24 step may still overwrite
        ' both VTZ limits.
        chkGrVTZ_Zmena()


        VTZTyp_Zmena()
    End Sub

    Private Sub chkGrVTZ_Zmena()
        Dim i As String

        i = "AppVtzLicencia"


        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_VTZ_Prof, Nothing, Nothing, i, "AppVtzLimit")
        Me.layVTZpar.ContentVisible = Me.NastaveniaLicencie.AppVtz
        Me.layVTZdemo.ContentVisible = Me.NastaveniaLicencie.AppVtz

        ' This runs during Load as well as on each toggle, so the VTZ state is rechecked whenever
        ' the rows are rebuilt.
        PreverujPriZmene()

    End Sub

    Private Sub VTZTyp_Zmena()
        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_VTZ_Prof, Nothing, Nothing, "AppVtzLicencia", "AppVtzLimit")
    End Sub
    Private Sub chkGrVTZ_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrVTZ.CheckStateChanged
        MenimLicenciuModul()
        Editobject.AppVtz = chkGrVTZ.EditValue
        chkGrVTZ_Zmena()
        parentParamForm.NastavViditelnostStromu()


    End Sub


    Private Sub ComboBoxVTZTyp_EditValueChanged(sender As Object, e As EventArgs)
        VTZTyp_Zmena()
    End Sub
    Private Sub chkVtzDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkVtzDemo.CheckedChanged

        Editobject.AppVtzDemo = chkVtzDemo.EditValue
        PreverujPriZmene()

    End Sub

    Private Sub SetPAMProp()

        chkGrPAM.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppPam", True))
        chkPamDemo.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppPamDemo", True))
        Me.chkPamDemo.Properties.ReadOnly = Me.LicencieReadOnly
        Me.chkGrPAM.Properties.ReadOnly = Me.LicencieReadOnly


        chkGrPAM_Zmena()


        PamTyp_Zmena()
    End Sub

    Private Sub chkGrPAM_Zmena()
        Dim i As String

        i = "AppPamLicencia"



        ' PAM uses the PAM_Prof application type. Its limit depends on AppPamLicencia and
        ' AppPamLimit matching the licence object's property names.
        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_PAM_Prof, Nothing, Nothing, i, "AppPamLimit")


        ' The PAM par and demo rows are shown or hidden only here. NastavViditelnostModulovMini
        ' leaves them visible in every mode.
        Me.layPAMPar.ContentVisible = Me.NastaveniaLicencie.AppPam
        Me.layPamDemo.ContentVisible = Me.NastaveniaLicencie.AppPam
    End Sub

    Private Sub PamTyp_Zmena()
        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_PAM_Prof, Nothing, Nothing, "AppPamLicencia", "AppPamLimit")
    End Sub
    Private Sub chkGrPam_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrPAM.CheckStateChanged
        MenimLicenciuModul()
        Editobject.AppPam = chkGrPAM.EditValue
        chkGrPAM_Zmena()
        parentParamForm.NastavViditelnostStromu()


    End Sub

    Private Sub ComboBoxPamTyp_EditValueChanged(sender As Object, e As EventArgs)
        PamTyp_Zmena()
    End Sub
    Private Sub chkPamDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkPamDemo.CheckedChanged
        Editobject.AppPamDemo = chkPamDemo.EditValue
        PreverujPriZmene()

    End Sub
    Private Sub SetESCProp()

        chkGrESC.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppEsc", True))
        chkEscDemo.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppEscDemo", True))
        Me.chkEscDemo.Properties.ReadOnly = Me.LicencieReadOnly
        Me.chkGrESC.Properties.ReadOnly = Me.LicencieReadOnly

        chkGrESC_Zmena()
        ESCTyp_Zmena()

    End Sub

    Private Sub chkGrESC_Zmena()
        Dim i As String

        i = "AppEscLicencia"

        ' ESC is cleared and hidden in Mini mode. This method then shows its par and demo rows
        ' only when AppEsc is set, which Mini mode has just cleared.
        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_Esc_Prof, Nothing, Nothing, i, "AppEscLimit")
        Me.layESCpar.ContentVisible = Me.NastaveniaLicencie.AppEsc
        Me.layESCdemo.ContentVisible = Me.NastaveniaLicencie.AppEsc
    End Sub

    Private Sub ESCTyp_Zmena()
        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_Esc_Prof, Nothing, Nothing, "AppEscLicencia", "AppEscLimit")
    End Sub
    ''' <summary>
    ''' Sets ZmenaLicencie once the page has loaded, then updates ESC and refreshes the parent tree.
    ''' </summary>
    Private Sub chkGrESC_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrESC.CheckStateChanged
        MenimLicenciuModul()
        Editobject.AppEsc = chkGrESC.EditValue
        chkGrESC_Zmena()
        parentParamForm.NastavViditelnostStromu()

    End Sub

    Private Sub ComboBoxESCTyp_EditValueChanged(sender As Object, e As EventArgs)
        ESCTyp_Zmena()
    End Sub
    Private Sub chkEscDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkEscDemo.CheckedChanged

        Editobject.AppEscDemo = chkEscDemo.EditValue
        PreverujPriZmene()
    End Sub


    Private Sub SetSHOPProp()

        ' The property names here are written AppSHOP and AppSHOPDemo, with that casing, and the
        ' strings must match the licence object's properties.
        chkGrShop.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppSHOP", True))
        chkSHOPDemo.DataBindings.Add(New Binding("EditValue", Me.Editobject, "AppSHOPDemo", True))
        Me.chkSHOPDemo.Properties.ReadOnly = Me.LicencieReadOnly
        Me.chkGrShop.Properties.ReadOnly = Me.LicencieReadOnly


        chkGrSHOP_Zmena()


        SHOPTyp_Zmena()
    End Sub

    Private Sub chkGrSHOP_Zmena()
        Dim i As String

        i = "AppSHOPLicencia"

        ' The limit uses the plain SHOP application type, not SHOP_Prof, even though Validator
        ' checks both types.
        Me.NastavLimit(eAplikaciaTyp.eApplikaciaTyp_SHOP, Nothing, Nothing, i, "AppSHOPLimit")

        ' The SHOP par and demo rows follow AppSHOP only. Mini mode does not touch them.
        Me.laySHOPPar.ContentVisible = Me.NastaveniaLicencie.AppSHOP
        Me.layShopDemo.ContentVisible = Me.NastaveniaLicencie.AppSHOP

    End Sub


#End Region

End Class
