' Edits per-module licence settings on the parLicencie parameter form. For each module (Project,
' CMMS, VTZ, UTZ, PAM, ESC, Shop, FENREVEL, PU, JU), a SetXProp routine does four things: it binds
' the enable and demo checkboxes to the matching Editobject properties, locks them when
' LicencieReadOnly is set, configures the licence combos through SetParams, and then runs the
' module's _Zmena and Typ_Zmena routines once so the controls match the loaded data. The event
' handlers then keep the edited tLicencieBase object current. Toggling a module writes its flag,
' reruns zapnivypni and NastavLimit, and asks parentParamForm to refresh its tree visibility.
' Changing a licence combo reruns NastavLimit, and a demo toggle writes its flag and calls
' PreverujPriZmene. Property names are passed as strings, so they must match tLicencieBase members
' exactly.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors

Partial Public Class parLicencie
    Inherits _parEcoSun

    ''' <summary>
    ''' Assigns EditValue straight to AppCrmDemo with no Boolean local, so VB converts the Object
    ''' value to the property's type on assignment. It then calls PreverujPriZmene, as the module
    ''' demo toggles do.
    ''' </summary>
    Private Sub chkCrmDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkCrmDemo.CheckedChanged
        CType(Editobject, tLicencieBase).AppCrmDemo = chkCrmDemo.EditValue
        PreverujPriZmene()
    End Sub
#Region "Properties licencií"

#Region "Project"
    ''' <summary>
    ''' Sets up the Project module. The two sync calls at the end run only after the controls
    ''' already carry their bindings, read-only state and combo configuration.
    ''' </summary>
    Private Sub SetPROProp()

        ' The final True turns on formatting, so the binding converts between the checkbox
        ' EditValue and the property type. With the default update mode, a binding writes the
        ' property only when the control validates, which is why the CheckStateChanged handlers
        ' also write the flag by hand.
        chkGrPRO.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppPro", True))
        chkProDemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppProDemo", True))

        ' Applied after binding, so a locked licence still shows its stored values in the
        ' checkboxes but they cannot be toggled.
        chkProDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrPRO.Properties.ReadOnly = LicencieReadOnly

        ' SetParams ties the licence combo to AppProLicencia with eTypLicenciePRO as its enum
        ' type, and the next call does the same for the type combo and AppProTyp.
        SetParams(ComboBoxPROLic, Editobject, "AppProLicencia", GetType(eTypLicenciePRO))
        SetParams(ComboBoxPROTyp, Editobject, "AppProTyp", GetType(eProTypLicApp))

        ' chkGrPro_Zmena applies the enable state and reloads the licence value first, and only
        ' then does ProTyp_Zmena compute the limit from that value.
        chkGrPro_Zmena()
        ProTyp_Zmena()
    End Sub
#Region "Changes"
    ''' <summary>
    ''' Brings the Project controls into line with the enable flag. zapnivypni receives the module,
    ''' its checkbox, licence combo and button, and the names of the enable, licence and count
    ''' properties. The combo is then reloaded and NastavLimit is run with the limit property name
    ''' AppProLimit.
    ''' </summary>
    Private Sub chkGrPro_Zmena()
        ' Keeping the property name in one local makes all three uses below refer to the same
        ' member.
        Dim _propLicencia As String = "AppProLicencia"
        Call zapnivypni(eAplikaciaTyp.Project, chkGrPRO, ComboBoxPROLic, Nothing, BSimpleButtonPro, "AppPro", _propLicencia, "AppProPocet")

        ' Reloads the combo from the object after zapnivypni, so the screen and NastavLimit see
        ' the value the object holds now. If this assignment changes the combo value,
        ' ComboBoxProTyp_EditValueChanged also runs, so NastavLimit can run twice in one pass.
        ComboBoxPROLic.EditValue = Editobject.GetMemberValue(_propLicencia)
        NastavLimit(eAplikaciaTyp.Project, ComboBoxPROLic, Nothing, _propLicencia, "AppProLimit")
    End Sub

    ''' <summary>
    ''' Recomputes only the Project limit. It runs at setup and on every change of the licence
    ''' combo.
    ''' </summary>
    Private Sub ProTyp_Zmena()
        NastavLimit(eAplikaciaTyp.Project, ComboBoxPROLic, Nothing, "AppProLicencia", "AppProLimit")
    End Sub
#End Region
#Region "Handles"
    ''' <summary>
    ''' MenimLicenciuModul runs first. The object gets the new flag before chkGrPro_Zmena, so
    ''' zapnivypni and NastavLimit work on the new state, and the parent tree is refreshed last,
    ''' once the object already reflects the change.
    ''' </summary>
    Private Sub chkGrPro_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrPRO.CheckStateChanged
        MenimLicenciuModul()
        ' Under VB conversion rules, an EditValue of Nothing becomes False here.
        Dim _x As Boolean = chkGrPRO.EditValue
        ' CType raises InvalidCastException if Editobject is not a tLicencieBase, so every handler
        ' in this file needs it to be one.
        CType(Editobject, tLicencieBase).AppPro = _x

        chkGrPro_Zmena()
        parentParamForm.NastavViditelnostStromu()
    End Sub
    ''' <summary>
    ''' Despite its name, this handles the licence combo ComboBoxPROLic, not ComboBoxPROTyp, so a
    ''' new licence choice recomputes the limit at once.
    ''' </summary>
    Private Sub ComboBoxProTyp_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxPROLic.EditValueChanged
        ProTyp_Zmena()
    End Sub
    ''' <summary>
    ''' Demo toggles only write their flag and call PreverujPriZmene. They skip MenimLicenciuModul,
    ''' zapnivypni and the tree refresh.
    ''' </summary>
    Private Sub chkProDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkProDemo.CheckedChanged
        Dim _x As Boolean = chkProDemo.EditValue
        CType(Editobject, tLicencieBase).AppProDemo = _x
        PreverujPriZmene()
    End Sub
#End Region

#End Region
#Region "EcoSun"
    ''' <summary>
    ''' Sets up the CMMS module under the EcoSun region with the same steps as SetPROProp, using the
    ''' AppCmms* properties and eAplikaciaTyp.Servis.
    ''' </summary>
    Private Sub SetCmmsProp()
        chkGrCMMS.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppCmms", True))
        chkCMMSDemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppCmmsDemo", True))

        chkCMMSDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrCMMS.Properties.ReadOnly = LicencieReadOnly

        SetParams(ComboBoxCMMSLic, Editobject, "AppCmmsLicencia", GetType(eTypLicencieCMMS))
        SetParams(ComboBoxCMMSTyp, Editobject, "AppCmmsTyp", GetType(eCmmsTypLicApp))

        chkGrCmms_Zmena()
        CmmsTyp_Zmena()


    End Sub

#Region "Changes"
    ''' <summary>
    ''' Unlike the Project version, this one ends with PreverujPriZmene, so the check runs both at
    ''' setup and on every CMMS toggle. The VTZ and UTZ versions do the same.
    ''' </summary>
    Private Sub chkGrCmms_Zmena()

        Call zapnivypni(eAplikaciaTyp.Servis, chkGrCMMS, ComboBoxCMMSLic, Nothing, BSimpleButtonCMMS, "AppCmms", "AppCmmsLicencia", "AppCmmsPocet")

        Dim _polickaCmmsLic As String = "AppCmmsLicencia"
        ' Reloads from the object after zapnivypni; if the value changes,
        ' ComboBoxCMMSLic_EditValueChanged adds a second NastavLimit run.
        ComboBoxCMMSLic.EditValue = Editobject.GetMemberValue(_polickaCmmsLic)
        NastavLimit(eAplikaciaTyp.Servis, ComboBoxCMMSLic, Nothing, _polickaCmmsLic, "AppCmmsLimit")

        PreverujPriZmene()
    End Sub
    Private Sub CmmsTyp_Zmena()
        NastavLimit(eAplikaciaTyp.Servis, ComboBoxCMMSLic, Nothing, "AppCmmsLicencia", "AppCmmsLimit")
    End Sub
#End Region
#Region "Handles"
    ''' <summary>
    ''' Follows the same order as the Project handler: MenimLicenciuModul, write the flag, resync,
    ''' then refresh the parent tree.
    ''' </summary>
    Private Sub chkGrCmms_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrCMMS.CheckStateChanged
        MenimLicenciuModul()
        Dim _x As Boolean = chkGrCMMS.EditValue
        CType(Editobject, tLicencieBase).AppCmms = _x
        chkGrCmms_Zmena()
        parentParamForm.NastavViditelnostStromu()
    End Sub

    ''' <summary>
    ''' Handles the licence combo and recomputes the limit against AppCmmsLimit under
    ''' eAplikaciaTyp.Servis.
    ''' </summary>
    Private Sub ComboBoxCMMSLic_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxCMMSLic.EditValueChanged
        CmmsTyp_Zmena()
    End Sub
    ''' <summary>
    ''' Writes only the demo flag and calls PreverujPriZmene, leaving the enable state and combos
    ''' untouched.
    ''' </summary>
    Private Sub chkCmmsDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkCMMSDemo.CheckedChanged
        Dim _x As Boolean = chkCMMSDemo.EditValue
        CType(Editobject, tLicencieBase).AppCmmsDemo = _x
        PreverujPriZmene()
    End Sub
#End Region

#End Region
#Region "VTZ"

    ''' <summary>
    ''' Sets up the VTZ module, with eTypLicencieVTZ for the licence combo and eVtzTypLicApp for the
    ''' type combo.
    ''' </summary>
    Private Sub SetVTZProp()
        chkGrVTZ.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppVtz", True))
        chkVtzDemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppVtzDemo", True))

        chkVtzDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrVTZ.Properties.ReadOnly = LicencieReadOnly

        SetParams(ComboBoxVTZLic, Editobject, "AppVtzLicencia", GetType(eTypLicencieVTZ))
        SetParams(ComboBoxVTZTyp, Editobject, "AppVtzTyp", GetType(eVtzTypLicApp))

        chkGrVTZ_Zmena()
        VTZTyp_Zmena()
    End Sub
#Region "Changes"
    ''' <summary>
    ''' Ends with PreverujPriZmene like the CMMS version, so that check also runs during SetVTZProp.
    ''' </summary>
    Private Sub chkGrVTZ_Zmena()

        Call zapnivypni(eAplikaciaTyp.VTZ, chkGrVTZ, ComboBoxVTZLic, Nothing, BSimpleButtonVTZ, "AppVtz", "AppVtzLicencia", "AppVtzPocet")

        ComboBoxVTZLic.EditValue = Editobject.GetMemberValue("AppVtzLicencia")
        NastavLimit(eAplikaciaTyp.VTZ, ComboBoxVTZLic, Nothing, "AppVtzLicencia", "AppVtzLimit")

        PreverujPriZmene()
    End Sub
    Private Sub VTZTyp_Zmena()
        NastavLimit(eAplikaciaTyp.VTZ, ComboBoxVTZLic, Nothing, "AppVtzLicencia", "AppVtzLimit")
    End Sub
#End Region
#Region "Handles"
    ''' <summary>
    ''' Writes AppVtz before chkGrVTZ_Zmena so zapnivypni sees the new flag, and refreshes the
    ''' parent tree last.
    ''' </summary>
    Private Sub chkGrVTZ_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrVTZ.CheckStateChanged
        MenimLicenciuModul()
        Dim _x As Boolean = chkGrVTZ.EditValue
        CType(Editobject, tLicencieBase).AppVtz = _x
        chkGrVTZ_Zmena()
        parentParamForm.NastavViditelnostStromu()
    End Sub

    ''' <summary>
    ''' Despite its name, this is wired to ComboBoxVTZLic, the licence combo.
    ''' </summary>
    Private Sub ComboBoxVTZTyp_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxVTZLic.EditValueChanged
        VTZTyp_Zmena()
    End Sub
    ''' <summary>
    ''' Demo flag only, followed by PreverujPriZmene.
    ''' </summary>
    Private Sub chkVtzDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkVtzDemo.CheckedChanged
        Dim _x As Boolean = chkVtzDemo.EditValue
        CType(Editobject, tLicencieBase).AppVtzDemo = _x
        PreverujPriZmene()
    End Sub
#End Region
#End Region
#Region "UTZ"

    ''' <summary>
    ''' Sets up the UTZ module, which maps to eAplikaciaTyp.Utilita and otherwise matches the VTZ
    ''' setup step for step.
    ''' </summary>
    Private Sub SetUTZProp()
        chkGrUTZ.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppUtz", True))
        chkUtzDemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppUtzDemo", True))

        chkUtzDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrUTZ.Properties.ReadOnly = LicencieReadOnly

        SetParams(ComboBoxUTZLic, Editobject, "AppUtzLicencia", GetType(eTypLicencieUTZ))
        SetParams(ComboBoxUTZTyp, Editobject, "AppUtzTyp", GetType(eUtzTypLicApp))

        chkGrUTZ_Zmena()
        UTZTyp_Zmena()
    End Sub
#Region "Changes"
    ''' <summary>
    ''' Also ends with PreverujPriZmene, as the CMMS and VTZ versions do.
    ''' </summary>
    Private Sub chkGrUTZ_Zmena()

        Call zapnivypni(eAplikaciaTyp.Utilita, chkGrUTZ, ComboBoxUTZLic, Nothing, BSimpleButtonUTZ, "AppUtz", "AppUtzLicencia", "AppUtzPocet")

        ComboBoxUTZLic.EditValue = Editobject.GetMemberValue("AppUtzLicencia")
        NastavLimit(eAplikaciaTyp.Utilita, ComboBoxUTZLic, Nothing, "AppUtzLicencia", "AppUtzLimit")

        PreverujPriZmene()
    End Sub
    Private Sub UTZTyp_Zmena()
        NastavLimit(eAplikaciaTyp.Utilita, ComboBoxUTZLic, Nothing, "AppUtzLicencia", "AppUtzLimit")
    End Sub
#End Region
#Region "Handles"
    ''' <summary>
    ''' Uses the same write-then-resync order as the other module toggles, here against AppUtz.
    ''' </summary>
    Private Sub chkGrUTZ_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrUTZ.CheckStateChanged
        MenimLicenciuModul()
        Dim _x As Boolean = chkGrUTZ.EditValue
        CType(Editobject, tLicencieBase).AppUtz = _x
        chkGrUTZ_Zmena()
        parentParamForm.NastavViditelnostStromu()
    End Sub

    ''' <summary>
    ''' Wired to ComboBoxUTZLic, the licence combo, despite the Typ in its name.
    ''' </summary>
    Private Sub ComboBoxUTZTyp_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxUTZLic.EditValueChanged
        UTZTyp_Zmena()
    End Sub
    ''' <summary>
    ''' Demo flag only, followed by PreverujPriZmene.
    ''' </summary>
    Private Sub chkUtzDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkUtzDemo.CheckedChanged
        Dim _x As Boolean = chkUtzDemo.EditValue
        CType(Editobject, tLicencieBase).AppUtzDemo = _x
        PreverujPriZmene()
    End Sub
#End Region
#End Region
#Region "PAM"

    ''' <summary>
    ''' Sets up PAM, which configures only a licence combo and no type combo. PamTyp_Zmena still
    ''' runs to compute the limit from AppPamLicencia.
    ''' </summary>
    Private Sub SetPAMProp()
        chkGrPAM.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppPam", True))
        chkPamDemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppPamDemo", True))

        chkPamDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrPAM.Properties.ReadOnly = LicencieReadOnly

        SetParams(ComboBoxPAmLic, Editobject, "AppPamLicencia", GetType(eTypLicenciePam))
        ' Takes Predajna and Wifi out of the combo's choices, so those two licence values cannot
        ' be picked on this form. It comes after SetParams so the removal applies to the combo as
        ' configured.
        ComboBoxPAmLic.OdstranItem({eTypLicenciePam.Predajna, eTypLicenciePam.Wifi})

        chkGrPAM_Zmena()
        PamTyp_Zmena()
    End Sub

#Region "Changes"
    ''' <summary>
    ''' Like the Project version, this does not call PreverujPriZmene.
    ''' </summary>
    Private Sub chkGrPAM_Zmena()
        Dim polickaPam As String = "AppPamLicencia"
        Call zapnivypni(eAplikaciaTyp.PAM, chkGrPAM, ComboBoxPAmLic, Nothing, BSimpleButtonPAM, "AppPam", polickaPam, "AppPamPocet")

        ComboBoxPAmLic.EditValue = Editobject.GetMemberValue(polickaPam)
        NastavLimit(eAplikaciaTyp.PAM, ComboBoxPAmLic, Nothing, polickaPam, "AppPamLimit")
    End Sub

    Private Sub PamTyp_Zmena()
        NastavLimit(eAplikaciaTyp.PAM, ComboBoxPAmLic, Nothing, "AppPamLicencia", "AppPamLimit")
    End Sub
#End Region
#Region "Handles"
    ''' <summary>
    ''' Writes AppPam before chkGrPAM_Zmena so zapnivypni and NastavLimit see the new flag.
    ''' </summary>
    Private Sub chkGrPam_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrPAM.CheckStateChanged
        MenimLicenciuModul()
        Dim _x As Boolean = chkGrPAM.EditValue
        CType(Editobject, tLicencieBase).AppPam = _x
        chkGrPAM_Zmena()
        parentParamForm.NastavViditelnostStromu()
    End Sub

    ''' <summary>
    ''' Handles the licence combo ComboBoxPAmLic.
    ''' </summary>
    Private Sub ComboBoxPamTyp_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxPAmLic.EditValueChanged
        PamTyp_Zmena()
    End Sub
    ''' <summary>
    ''' Demo flag only, followed by PreverujPriZmene.
    ''' </summary>
    Private Sub chkPamDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkPamDemo.CheckedChanged
        Dim _x As Boolean = chkPamDemo.EditValue
        CType(Editobject, tLicencieBase).AppPamDemo = _x
        PreverujPriZmene()
    End Sub
#End Region
#End Region
#Region "ESC"

    ''' <summary>
    ''' Sets up ESC, which like Shop binds only a licence combo, so ESCTyp_Zmena depends on
    ''' AppEscLicencia alone.
    ''' </summary>
    Private Sub SetESCProp()

        chkGrESC.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppEsc", True))
        chkEscDemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppEscDemo", True))

        chkEscDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrESC.Properties.ReadOnly = LicencieReadOnly

        SetParams(ComboBoxESCLic, Editobject, "AppEscLicencia", GetType(eTypLicencieESC))

        chkGrESC_Zmena()
        ESCTyp_Zmena()
    End Sub

#Region "Changes"
    ''' <summary>
    ''' Does not call PreverujPriZmene, so an ESC toggle runs that check only through whatever
    ''' zapnivypni or NastavLimit do.
    ''' </summary>
    Private Sub chkGrESC_Zmena()
        Dim polickaESC As String = "AppEscLicencia"
        Call zapnivypni(eAplikaciaTyp.ESC, chkGrESC, ComboBoxESCLic, Nothing, BSimpleButtonESC, "AppEsc", polickaESC, "AppEscPocet")

        ComboBoxESCLic.EditValue = Editobject.GetMemberValue(polickaESC)
        NastavLimit(eAplikaciaTyp.ESC, ComboBoxESCLic, Nothing, polickaESC, "AppEscLimit")
    End Sub
    Private Sub ESCTyp_Zmena()
        NastavLimit(eAplikaciaTyp.ESC, ComboBoxESCLic, Nothing, "AppEscLicencia", "AppEscLimit")
    End Sub
#End Region
#Region "Handles"
    ''' <summary>
    ''' Writes AppEsc before chkGrESC_Zmena, and refreshes the parent tree last.
    ''' </summary>
    Private Sub chkGrESC_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrESC.CheckStateChanged
        MenimLicenciuModul()
        Dim _x As Boolean = chkGrESC.EditValue
        CType(Editobject, tLicencieBase).AppEsc = _x
        chkGrESC_Zmena()
        parentParamForm.NastavViditelnostStromu()
    End Sub
    ''' <summary>
    ''' Handles the licence combo ComboBoxESCLic.
    ''' </summary>
    Private Sub ComboBoxESCTyp_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxESCLic.EditValueChanged
        ESCTyp_Zmena()
    End Sub
    ''' <summary>
    ''' Demo flag only, followed by PreverujPriZmene.
    ''' </summary>
    Private Sub chkEscDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkEscDemo.CheckedChanged
        Dim _x As Boolean = chkEscDemo.EditValue
        CType(Editobject, tLicencieBase).AppEscDemo = _x
        PreverujPriZmene()
    End Sub
#End Region
#End Region
#Region "Shop"

    ''' <summary>
    ''' Shop property names use the upper-case SHOP spelling (AppSHOP, AppSHOPDemo,
    ''' AppSHOPLicencia), and the binding strings must match it exactly.
    ''' </summary>
    Private Sub SetSHOPProp()

        chkGrShop.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppSHOP", True))
        chkSHOPDemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppSHOPDemo", True))

        chkSHOPDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrShop.Properties.ReadOnly = LicencieReadOnly

        SetParams(ComboBoxSHOPLic, Editobject, "AppSHOPLicencia", GetType(eTypLicencieSHOP))

        chkGrSHOP_Zmena()
        SHOPTyp_Zmena()

    End Sub
#Region "Changes"
    Private Sub chkGrSHOP_Zmena()
        Dim polickaSHOP As String = "AppSHOPLicencia"
        ' polickaSHOP is passed only to zapnivypni.
        Call zapnivypni(eAplikaciaTyp.Shop, chkGrShop, ComboBoxSHOPLic, Nothing, BSimpleButtonSHOP, "AppSHOP", polickaSHOP, "AppSHOPPocet")

        ' Reads the licence by its literal name rather than through polickaSHOP. Both spell the
        ' same property, so a rename has to update both.
        ComboBoxSHOPLic.EditValue = Editobject.GetMemberValue("AppSHOPLicencia")
        NastavLimit(eAplikaciaTyp.Shop, ComboBoxSHOPLic, Nothing, "AppSHOPLicencia", "AppSHOPLimit")
    End Sub
    Private Sub SHOPTyp_Zmena()
        NastavLimit(eAplikaciaTyp.Shop, ComboBoxSHOPLic, Nothing, "AppSHOPLicencia", "AppSHOPLimit")
    End Sub
#End Region
#Region "Handles"
    ''' <summary>
    ''' Writes AppSHOP before chkGrSHOP_Zmena, and refreshes the parent tree last.
    ''' </summary>
    Private Sub chkGrSHOP_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrShop.CheckStateChanged
        MenimLicenciuModul()
        Dim _x As Boolean = chkGrShop.EditValue
        CType(Editobject, tLicencieBase).AppSHOP = _x
        chkGrSHOP_Zmena()
        parentParamForm.NastavViditelnostStromu()
    End Sub

    ''' <summary>
    ''' Handles the licence combo ComboBoxSHOPLic.
    ''' </summary>
    Private Sub ComboBoxSHOPTyp_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxSHOPLic.EditValueChanged
        SHOPTyp_Zmena()
    End Sub
    ''' <summary>
    ''' Demo flag only, followed by PreverujPriZmene.
    ''' </summary>
    Private Sub chkSHOPDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkSHOPDemo.CheckedChanged
        Dim _x As Boolean = chkSHOPDemo.EditValue
        CType(Editobject, tLicencieBase).AppSHOPDemo = _x
        PreverujPriZmene()
    End Sub
#End Region
#End Region
#Region "Fenrevel"

    ''' <summary>
    ''' The property names use the upper-case "FENREVEL" spelling and must match tLicencieBase exactly.
    ''' </summary>
    Private Sub SetFENREVELProp()
        chkGrFENREVEL.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppFENREVEL", True))
        chkFENREVELDemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppFENREVELDemo", True))

        chkFENREVELDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrFENREVEL.Properties.ReadOnly = LicencieReadOnly

        ' FENREVEL configures both combos: eTypLicencieFENREVEL for the licence and
        ' eFENREVELTypLicApp for the type.
        SetParams(ComboBoxFENREVELLic, Editobject, "AppFENREVELLicencia", GetType(eTypLicencieFENREVEL))
        SetParams(ComboBoxFENREVELTyp, Editobject, "AppFENREVELTyp", GetType(eFENREVELTypLicApp))

        chkGrFENREVEL_Zmena()
        FENREVELTyp_Zmena()
    End Sub
#Region "Changes"
    ''' <summary>
    ''' Does not call PreverujPriZmene, matching the Project, PAM, ESC and Shop versions.
    ''' </summary>
    Private Sub chkGrFENREVEL_Zmena()
        Dim polickaFENREVEL As String = "AppFENREVELLicencia"
        Call zapnivypni(eAplikaciaTyp.FENREVEL, chkGrFENREVEL, ComboBoxFENREVELLic, Nothing, BSimpleButtonFENREVEL, "AppFENREVEL", polickaFENREVEL, "AppFENREVELPocet")

        ComboBoxFENREVELLic.EditValue = Editobject.GetMemberValue(polickaFENREVEL)
        NastavLimit(eAplikaciaTyp.FENREVEL, ComboBoxFENREVELLic, Nothing, polickaFENREVEL, "AppFENREVELLimit")
    End Sub
    Private Sub FENREVELTyp_Zmena()
        NastavLimit(eAplikaciaTyp.FENREVEL, ComboBoxFENREVELLic, Nothing, "AppFENREVELLicencia", "AppFENREVELLimit")
    End Sub
#End Region
#Region "Handles"
    ''' <summary>
    ''' Writes AppFENREVEL before chkGrFENREVEL_Zmena, and refreshes the parent tree last.
    ''' </summary>
    Private Sub chkGrFENREVEL_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrFENREVEL.CheckStateChanged
        MenimLicenciuModul()
        Dim _x As Boolean = chkGrFENREVEL.EditValue
        CType(Editobject, tLicencieBase).AppFENREVEL = _x
        chkGrFENREVEL_Zmena()
        parentParamForm.NastavViditelnostStromu()
    End Sub

    ''' <summary>
    ''' Handles the licence combo ComboBoxFENREVELLic.
    ''' </summary>
    Private Sub ComboBoxFENREVELTyp_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxFENREVELLic.EditValueChanged
        FENREVELTyp_Zmena()
    End Sub
    ''' <summary>
    ''' Demo flag only, followed by PreverujPriZmene.
    ''' </summary>
    Private Sub chkFENREVELDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkFENREVELDemo.CheckedChanged
        Dim _x As Boolean = chkFENREVELDemo.EditValue
        CType(Editobject, tLicencieBase).AppFENREVELDemo = _x
        PreverujPriZmene()
    End Sub
#End Region
#End Region
#Region "PU"

    ''' <summary>
    ''' Sets up PU with both combos (eTypLicenciePU and ePUTypLicApp). Turning PU on affects JU, as
    ''' shown in chkGrPU_CheckStateChanged.
    ''' </summary>
    Private Sub SetPUProp()
        chkGrPU.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppPU", True))
        chkPUDemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppPUDemo", True))

        chkPUDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrPU.Properties.ReadOnly = LicencieReadOnly

        SetParams(ComboBoxPULic, Editobject, "AppPULicencia", GetType(eTypLicenciePU))
        SetParams(ComboBoxPUTyp, Editobject, "AppPUTyp", GetType(ePUTypLicApp))

        chkGrPU_Zmena()
        PUTyp_Zmena()

    End Sub
    ''' <summary>
    ''' Resyncs the PU controls and limit without calling PreverujPriZmene.
    ''' </summary>
    Private Sub chkGrPU_Zmena()

        Call zapnivypni(eAplikaciaTyp.PU, chkGrPU, ComboBoxPULic, Nothing, BSimpleButtonPU, "AppPU", "AppPULicencia", "AppPUPocet")

        ComboBoxPULic.EditValue = Editobject.GetMemberValue("AppPULicencia")
        NastavLimit(eAplikaciaTyp.PU, ComboBoxPULic, Nothing, "AppPULicencia", "AppPULimit")
    End Sub
    Private Sub PUTyp_Zmena()
        NastavLimit(eAplikaciaTyp.PU, ComboBoxPULic, Nothing, "AppPULicencia", "AppPULimit")
    End Sub

    ''' <summary>
    ''' Follows the usual toggle order, then enforces the PU/JU rule after the tree refresh.
    ''' </summary>
    Private Sub chkGrPU_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrPU.CheckStateChanged
        MenimLicenciuModul()
        Dim _x As Boolean = chkGrPU.EditValue
        CType(Editobject, tLicencieBase).AppPU = _x
        chkGrPU_Zmena()
        parentParamForm.NastavViditelnostStromu()
        ' Checking PU forces JU off. If JU was on, setting chkGrJU.Checked raises its
        ' CheckStateChanged, so any handler attached there runs at this point. Unchecking PU
        ' leaves JU as it is.
        If CType(Editobject, tLicencieBase).AppPU = True Then
            chkGrJU.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Handles the licence combo ComboBoxPULic.
    ''' </summary>
    Private Sub ComboBoxPUTyp_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxPULic.EditValueChanged
        PUTyp_Zmena()
    End Sub

    ''' <summary>
    ''' Demo flag only, followed by PreverujPriZmene.
    ''' </summary>
    Private Sub chkPUDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkPUDemo.CheckedChanged
        Dim _x As Boolean = chkPUDemo.EditValue
        CType(Editobject, tLicencieBase).AppPUDemo = _x
        PreverujPriZmene()
    End Sub
#End Region
#Region "JU"

    ''' <summary>
    ''' Sets up JU, the module that PU switches off, with eTypLicencieJU and eJUTypLicApp for its
    ''' combos.
    ''' </summary>
    Private Sub SetJUProp()
        chkGrJU.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppJU", True))
        chkJUDemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppJUDemo", True))

        chkJUDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrJU.Properties.ReadOnly = LicencieReadOnly

        SetParams(ComboBoxJULic, Editobject, "AppJULicencia", GetType(eTypLicencieJU))
        SetParams(ComboBoxJUTyp, Editobject, "AppJUTyp", GetType(eJUTypLicApp))

        chkGrJU_Zmena()
        JUTyp_Zmena()
    End Sub
    ''' <summary>
    ''' Resyncs the JU controls; it is called at setup from SetJUProp.
    ''' </summary>
    Private Sub chkGrJU_Zmena()

        Call zapnivypni(eAplikaciaTyp.JU, chkGrJU, ComboBoxJULic, Nothing, BSimpleButtonJU, "AppJU", "AppJULicencia", "AppJUPocet")

        ComboBoxJULic.EditValue = Editobject.GetMemberValue("AppJULicencia")
        NastavLimit(eAplikaciaTyp.JU, ComboBoxJULic, Nothing, "AppJULicencia", "AppJULimit")
    End Sub
    ''' <summary>
    ''' Recomputes the JU limit from AppJULicencia against AppJULimit.
    ''' </summary>
    Private Sub JUTyp_Zmena()
        NastavLimit(eAplikaciaTyp.JU, ComboBoxJULic, Nothing, "AppJULicencia", "AppJULimit")
    End Sub

#End Region
#End Region


End Class
