' Option Compare Text makes string comparisons in this file ignore case. The code drives the
' licence part of a parameter panel. Check boxes and combo boxes bound to Editobject's App…
' properties switch each module on, pick its licence level and type, and set demo mode. Toggling a
' group box runs zapnivypni, which enables the dependent editors and zeroes or seeds the level and
' count. NastavLimit then reads a per-module table, writes the limit back, forces demo where the
' level is Bez_Licencie, and lets a temporary per-module panel adjust module visibility. Most
' edits end in PreverujPriZmene, which re-checks the key through lText_XML once uzNastartoval is
' set and the window is in Standardne mode.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraPrinting.Native.PrintableBarDragger
Imports FinstatApi
Imports FinstatApi.Models
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class parLicencie
    Inherits _parEcoSun


#Region "JURIS"

    ''' <summary>
    ''' MenimLicenciuModul runs first. The check value is then copied into AppJU before
    ''' chkGrJU_Zmena runs, so the change routine sees the new state.
    ''' </summary>
    Private Sub chkGrJU_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrJU.CheckStateChanged
        MenimLicenciuModul()
        Editobject.AppJU = chkGrJU.EditValue
        chkGrJU_Zmena()
        parentParamForm.NastavViditelnostStromu()

        ' Switching JU on clears the PU group check box, so this path never leaves both groups
        ' checked.
        If (Editobject.AppJU = True) Then
            chkGrPU.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' The handler is wired to ComboBoxJULic, so a change of licence level is what triggers
    ''' JUTyp_Zmena.
    ''' </summary>
    Private Sub ComboBoxJUTyp_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxJULic.EditValueChanged
        JUTyp_Zmena()
    End Sub

    ''' <summary>
    ''' The demo flag is copied explicitly before validation, so the check reads the current value
    ''' rather than waiting for the binding to push it.
    ''' </summary>
    Private Sub chkJUDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkJUDemo.CheckedChanged
        Editobject.AppJUDemo = chkJUDemo.EditValue
        PreverujPriZmene()
    End Sub
#End Region

#Region "BI"

    ''' <summary>
    ''' Binds the BI check boxes to the edit object with formatting enabled, locks them when
    ''' LicencieReadOnly is set, and attaches both combos to their enum types through SetParams.
    ''' </summary>
    Private Sub SetBIProp()
        chkGrBI.DataBindings.Add(New Binding("EditValue", Editobject, "AppBI", True))
        chkBIDemo.DataBindings.Add(New Binding("EditValue", Editobject, "AppBIDemo", True))

        chkBIDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrBI.Properties.ReadOnly = LicencieReadOnly

        SetParams(ComboBoxBILic, Editobject, "AppBILicencia", GetType(eTypLicencieBI))
        SetParams(ComboBoxBITyp, Editobject, "AppBITyp", GetType(eBITypLicApp))
        ' The change routines run once after binding so the enabled states and the limit match the
        ' loaded values. NastavLimit does nothing until Loaded is true.
        chkGrBI_Zmena()
        BITyp_Zmena()
    End Sub

    ''' <summary>
    ''' zapnivypni may reset AppBILicencia to 0 when BI is off. The combo is refreshed from the
    ''' property right after that, because NastavLimit reads the combo and writes it back. Without
    ''' the refresh, a stale selection would overwrite the reset.
    ''' </summary>
    Private Sub chkGrBI_Zmena()
        Dim AkaPropertyTyp As String = "AppBILicencia"
        zapnivypni(eAplikaciaTyp.BI, chkGrBI, ComboBoxBILic, Nothing, BSimpleButtonBI, "AppBI", AkaPropertyTyp, "AppBIPocet")
        ComboBoxBILic.EditValue = Editobject.GetMemberValue(AkaPropertyTyp)
        ' Recomputes AppBILimit from the level now held in ComboBoxBILic.
        NastavLimit(eAplikaciaTyp.BI, ComboBoxBILic, Nothing, AkaPropertyTyp, "AppBILimit")
    End Sub

    ''' <summary>
    ''' Recalculates only the BI limit, using the same arguments as the end of chkGrBI_Zmena.
    ''' </summary>
    Private Sub BITyp_Zmena()
        NastavLimit(eAplikaciaTyp.BI, ComboBoxBILic, Nothing, "AppBILicencia", "AppBILimit")
    End Sub

    ''' <summary>
    ''' Same order as the JU handler: notify, copy the flag, run the enable/seed routine, then let
    ''' the parent form refresh its tree visibility.
    ''' </summary>
    Private Sub chkGrBI_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrBI.CheckStateChanged
        MenimLicenciuModul()
        Editobject.AppBI = chkGrBI.EditValue
        chkGrBI_Zmena()
        parentParamForm.NastavViditelnostStromu()
    End Sub

    ''' <summary>
    ''' Wired to ComboBoxBILic, so a level change recomputes the limit first. After that, the
    ''' current ComboBoxBITyp value is copied into AppBITyp.
    ''' </summary>
    Private Sub ComboBoxBITyp_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxBILic.EditValueChanged
        BITyp_Zmena()
        ' The TypeOf test skips an empty or non-enum value, so the CType below never runs on
        ' Nothing.
        If TypeOf ComboBoxBITyp.EditValue Is [Enum] Then
            Editobject.AppBITyp = CType(ComboBoxBITyp.EditValue, eBITypLicApp)
            PreverujPriZmene()
        End If
    End Sub

    Private Sub chkBIDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkBIDemo.CheckedChanged
        Editobject.AppBIDemo = chkBIDemo.EditValue
        PreverujPriZmene()
    End Sub
#End Region

#Region "Finstat"

    ''' <summary>
    ''' Finstat has only a flag and two key fields. They are plain bindings with no limit or
    ''' read-only logic.
    ''' </summary>
    Private Sub SetFinstatProp()
        chkGrFinstat.DataBindings.Add(New Binding("EditValue", Editobject, "Finstat", True))
        BTextEditFinstatApiKluc.DataBindings.Add(New Binding("EditValue", Editobject, "FinstatApiKluc", True))
        BTextEditFinstatPrivatnyKluc.DataBindings.Add(New Binding("EditValue", Editobject, "FinstatPrivatnyKluc", True))
    End Sub

    ''' <summary>
    ''' Only the flag is copied here. Finstat goes through neither zapnivypni nor NastavLimit in
    ''' this handler.
    ''' </summary>
    Private Sub chkGrFinstat_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrFinstat.CheckStateChanged
        MenimLicenciuModul()
        Editobject.Finstat = chkGrFinstat.EditValue
    End Sub


#End Region

    ''' <summary>
    ''' Validation is suppressed until uzNastartoval is set, and in any window mode other than
    ''' Standardne.
    ''' </summary>
    Private Sub PreverujPriZmene()
        If uzNastartoval Then
            If (parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne) Then
                OverSpravnost(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the combo's enum into AkaPropertyTyp and picks the count table for lTypApp. The table
    ''' is indexed by that property's integer value, and the result goes into AkaPropertyPOc. For
    ''' example, with BI at level 2 the table {5, 10, 100, -1, -1} gives AppBILimit = 100. The value
    ''' -1 is stored as is, while -2 leaves the count untouched.
    ''' </summary>
    Private Sub NastavLimit(lTypApp As eAplikaciaTyp, bEnumGridLookUpEdit As bImageComboBoxEdit, bCalcEdit As bCalcEdit, AkaPropertyTyp As String, AkaPropertyPOc As String)
        ' Returns before validation as well, so nothing runs while the panel is still loading.
        If Not Loaded Then Exit Sub
        Dim lPOcet As Integer


        If Not Editobject Is Nothing Then
            ' An empty combo or a non-enum value skips all table work, but PreverujPriZmene below
            ' still runs.
            If TypeOf bEnumGridLookUpEdit.EditValue Is [Enum] Then
                Dim vVsetkyPosiblePOcty() As Integer

                ' Writing the selection first means the table index and the Bez_Licencie checks
                ' below see the new level, not the previous one.
                Editobject.SetMemberValue(AkaPropertyTyp, bEnumGridLookUpEdit.EditValue)

                Select Case lTypApp
                Case eAplikaciaTyp.CRM
                    vVsetkyPosiblePOcty = {5, 1000, -1, -1, -1}

                    ' A module panel is built on the parent form's pParamParEcoSun only to call
                    ' NastavViditelnostModulov with the edit object, and is then released.
                    Using lParLicencia As New parLicCRM(CType(MyBase.ParentForm, ParametreBase).pParamParEcoSun)
                        lParLicencia.NastavViditelnostModulov(True, Editobject)
                        lParLicencia.Dispose()
                    End Using

                    ' At Bez_Licencie, demo is forced on and its check box disabled so it cannot
                    ' be cleared; any other level re-enables it. Every module branch repeats this
                    ' pattern.
                    If Editobject.AppCrmLicencia = eTypLicencieCRM.Bez_Licencie Then
                        Editobject.AppCrmDemo = True
                        chkCrmDemo.Enabled = False
                    Else
                        chkCrmDemo.Enabled = True
                    End If
                Case eAplikaciaTyp.PRO
                    vVsetkyPosiblePOcty = {5, 1000, -1, -1, -1}

                    Using lParLicencia As New parLicPRO(CType(MyBase.ParentForm, ParametreBase).pParamParEcoSun)
                        lParLicencia.NastavViditelnostModulov(True, Editobject)
                        lParLicencia.Dispose()
                    End Using
                    If Editobject.AppProLicencia = eTypLicenciePRO.Bez_Licencie Then
                        Editobject.AppProDemo = True
                        chkProDemo.Enabled = False
                    Else
                        chkProDemo.Enabled = True
                    End If
                Case eAplikaciaTyp.CMMS
                    vVsetkyPosiblePOcty = {5, -1, -1, -1, -1}
                    Using lParLicencia As New parLicCMMS(CType(MyBase.ParentForm, ParametreBase).pParamParEcoSun)
                        lParLicencia.NastavViditelnostModulov(True, Editobject)
                        lParLicencia.Dispose()
                    End Using
                    If Editobject.AppCmmsLicencia = eTypLicencieCMMS.Bez_Licencie Then
                        Editobject.AppCmmsDemo = True
                        chkCMMSDemo.Enabled = False
                    Else
                        chkCMMSDemo.Enabled = True
                    End If
                Case eAplikaciaTyp.BI
                    vVsetkyPosiblePOcty = {5, 10, 100, -1, -1}
                    Using lParLicencia As New parLicBI(CType(MyBase.ParentForm, ParametreBase).pParamParEcoSun)
                        lParLicencia.NastavViditelnostModulov(True, Editobject)
                        lParLicencia.Dispose()
                    End Using
                    If Editobject.AppBILicencia = eTypLicencieBI.Bez_Licencie Then
                        Editobject.AppBIDemo = True
                        chkBIDemo.Enabled = False
                    Else
                        chkBIDemo.Enabled = True
                    End If
                ' VTZ tables depend on AppVtzTyp as well as the level, and have four entries.
                ' vPocetZar supplies AppVtzLimitZar. For example,
                ' Sieťová_verzia_pre_max_5_organizácií at level 1 gives count 5 and 500 devices,
                ' while Lokálna_verzia at level 1 gives -1 for both.
                Case eAplikaciaTyp.VTZ

                    Dim vPocetZar() As Integer

                    Select Case Editobject.AppVtzTyp
                        Case eVtzTypLicApp.Lokálna_verzia
                            vVsetkyPosiblePOcty = {1, -1, -1, -1}
                            vPocetZar = {10, -1, -1, -1}
                        Case eVtzTypLicApp.Sieťová_verzia_pre_1_organizáciu
                            vVsetkyPosiblePOcty = {1, 1, 1, 1}
                            vPocetZar = {10, 500, -1, -1}
                        Case eVtzTypLicApp.Sieťová_verzia_pre_max_5_organizácií
                            vVsetkyPosiblePOcty = {1, 5, 5, 5}
                            vPocetZar = {10, 500, -1, -1}
                        Case eVtzTypLicApp.Sieťová_verzia_pre_max_30_organizácií
                            vVsetkyPosiblePOcty = {1, 30, 30, 30}
                            vPocetZar = {10, 500, -1, -1}
                        Case eVtzTypLicApp.Sieťová_verzia_pre_neobmedzený_počet_organizácií
                            vVsetkyPosiblePOcty = {1, -1, -1, -1}
                            vPocetZar = {10, 500, -1, -1}
                    End Select
                    Using lParLicencia As New parLicVtz(CType(MyBase.ParentForm, ParametreBase).pParamParEcoSun)
                        lParLicencia.NastavViditelnostModulov(True, Editobject)
                        lParLicencia.Dispose()
                    End Using

                    ' Uses the same level index as the count lookup below, so both tables must
                    ' cover every level the combo offers.
                    Editobject.SetMemberValue("AppVtzLimitZar", vPocetZar(Editobject.GetMemberValue(AkaPropertyTyp)))

                    If Editobject.AppVtzLicencia = eTypLicencieVTZ.Bez_Licencie Then
                        chkVtzDemo.Enabled = False
                        Editobject.AppVtzDemo = True
                    Else
                        chkVtzDemo.Enabled = True
                    End If

                ' Mirrors the VTZ branch, keyed on AppUtzTyp and writing AppUtzLimitZar.
                Case eAplikaciaTyp.UTZ
                    Dim vPocetZar() As Integer
                    Select Case Editobject.AppUtzTyp
                        Case eUtzTypLicApp.Lokálna_verzia
                            vVsetkyPosiblePOcty = {1, -1, -1, -1}
                            vPocetZar = {10, -1, -1, -1}
                        Case eUtzTypLicApp.Sieťová_verzia_pre_1_organizáciu
                            vVsetkyPosiblePOcty = {1, 1, 1, 1}
                            vPocetZar = {10, 500, -1, -1}
                        Case eUtzTypLicApp.Sieťová_verzia_pre_max_5_organizácií
                            vVsetkyPosiblePOcty = {1, 5, 5, 5}
                            vPocetZar = {10, 500, -1, -1}
                        Case eUtzTypLicApp.Sieťová_verzia_pre_max_30_organizácií
                            vVsetkyPosiblePOcty = {1, 30, 30, 30}
                            vPocetZar = {10, 500, -1, -1}
                        Case eUtzTypLicApp.Sieťová_verzia_pre_neobmedzený_počet_organizácií
                            vVsetkyPosiblePOcty = {1, -1, -1, -1}
                            vPocetZar = {10, 500, -1, -1}
                    End Select
                    Using lParLicencia As New parLicUtz(CType(MyBase.ParentForm, ParametreBase).pParamParEcoSun)
                        lParLicencia.NastavViditelnostModulov(True, Editobject)
                        lParLicencia.Dispose()
                    End Using
                    Editobject.SetMemberValue("AppUtzLimitZar", vPocetZar(Editobject.GetMemberValue(AkaPropertyTyp)))

                    If Editobject.AppUtzLicencia = eTypLicencieUTZ.Bez_Licencie Then
                        chkUtzDemo.Enabled = False
                        Editobject.AppUtzDemo = True
                    Else
                        chkUtzDemo.Enabled = True
                    End If
                Case eAplikaciaTyp.ESC
                    vVsetkyPosiblePOcty = {5, 55, 250, -1, -1}
                    Using lParLicencia As New parLicESC(CType(MyBase.ParentForm, ParametreBase).pParamParEcoSun)
                        lParLicencia.NastavViditelnostModulov(True, Editobject)
                        lParLicencia.Dispose()
                    End Using
                    If Editobject.AppEscLicencia = eTypLicencieESC.Bez_Licencie Then
                        Editobject.AppEscDemo = True
                        chkEscDemo.Enabled = False
                    Else
                        chkEscDemo.Enabled = True
                    End If

                Case eAplikaciaTyp.PAM
                    ' The -2 entries at levels 2 and 3 make the check below skip the write, so
                    ' AppPam's count keeps whatever value it already had for those levels.
                    vVsetkyPosiblePOcty = {5, -1, -2, -2, -1}
                    Using lParLicencia As New parLicPAM(CType(MyBase.ParentForm, ParametreBase).pParamParEcoSun)
                        lParLicencia.NastavViditelnostModulov(True, Editobject)
                        lParLicencia.Dispose()
                    End Using

                    If Editobject.AppPamLicencia = eTypLicenciePam.Bez_Licencie Then
                        Editobject.AppPamDemo = True
                        chkPamDemo.Enabled = False
                    Else
                        chkPamDemo.Enabled = True
                    End If

                Case eAplikaciaTyp.SHOP
                    vVsetkyPosiblePOcty = {5, 55, 250, -1, -1}
                    Using lParLicencia As New parLicSHOP(CType(MyBase.ParentForm, ParametreBase).pParamParEcoSun)
                        lParLicencia.NastavViditelnostModulov(True, Editobject)
                        lParLicencia.Dispose()
                    End Using

                    If Editobject.AppSHOPLicencia = eTypLicencieSHOP.Bez_Licencie Then
                        Editobject.AppSHOPDemo = True
                        chkSHOPDemo.Enabled = False
                    Else
                        chkSHOPDemo.Enabled = True
                    End If
                Case eAplikaciaTyp.FENREVEL
                    ' FENREVEL, PU and JU share the table {100, 1000, 2000, -1, -1}.
                    vVsetkyPosiblePOcty = {100, 1000, 2000, -1, -1}
                    Using lParLicencia As New parLicFENREVEL(CType(MyBase.ParentForm, ParametreBase).pParamParEcoSun)
                        lParLicencia.NastavViditelnostModulov(True, Editobject)
                        lParLicencia.Dispose()
                    End Using
                    If Editobject.AppFENREVELLicencia = eTypLicencieFENREVEL.Bez_Licencie Then
                        Editobject.AppFENREVELDemo = True
                        chkFENREVELDemo.Enabled = False
                    Else
                        chkFENREVELDemo.Enabled = True
                    End If


                Case eAplikaciaTyp.PU
                    vVsetkyPosiblePOcty = {100, 1000, 2000, -1, -1}
                    Using lParLicencia As New parLicPU(CType(MyBase.ParentForm, ParametreBase).pParamParEcoSun)
                        lParLicencia.NastavViditelnostModulov(True, Editobject)
                        lParLicencia.Dispose()
                    End Using

                    If Editobject.AppPULicencia = eTypLicenciePU.Bez_Licencie Then
                        Editobject.AppPUDemo = True
                        chkPUDemo.Enabled = False
                    Else
                        chkPUDemo.Enabled = True
                    End If

                Case eAplikaciaTyp.JU
                    vVsetkyPosiblePOcty = {100, 1000, 2000, -1, -1}

                    Using lParLicencia As New parLicJU(CType(MyBase.ParentForm, ParametreBase).pParamParEcoSun)
                        lParLicencia.NastavViditelnostModulov(True, Editobject)
                        lParLicencia.Dispose()
                    End Using

                    If Editobject.AppJULicencia = eTypLicencieJU.Bez_Licencie Then
                        Editobject.AppJUDemo = True
                        chkJUDemo.Enabled = False
                    Else
                        chkJUDemo.Enabled = True
                    End If

                Case eAplikaciaTyp.Finstat

                End Select

                ' The level's enum value is the array index, so any level value must be below the
                ' selected table's length.
                lPOcet = vVsetkyPosiblePOcty(Editobject.GetMemberValue(AkaPropertyTyp))

                ' -2 is the only sentinel that suppresses the write. -1 is stored into the count
                ' property like any other number.
                If lPOcet <> -2 Then
                    Editobject.SetMemberValue(AkaPropertyPOc, lPOcet)
                End If
            End If
        End If
        ' Runs whenever Loaded is true, even if Editobject is Nothing or the combo was empty.
        PreverujPriZmene()


    End Sub

    ''' <summary>
    ''' Enables the licence combo, the jump button and, for modules that have one, the type combo
    ''' from the group check box. SHOP, PAM, ESC and Finstat have no type combo here. It then zeroes
    ''' the level and count when the module flag is False. When the flag is on and the count is 0,
    ''' the count is seeded to 1.
    ''' </summary>
    Private Sub zapnivypni(lTypApp As eAplikaciaTyp, bCheckEdit As bCheckEdit, bEnumGridLookUpEdit As bImageComboBoxEdit, bCalcEdit As bCalcEdit, bBSimpleButton As bSimpleButton, AkaProperty As String, AkaPropertytyp As String, AkaPropertyPocet As String)
        ' Reads the check box rather than the edit object. Callers copy the check value into the
        ' edit object before calling, so both agree.
        Dim vzap As Boolean = bCheckEdit.EditValue

        bEnumGridLookUpEdit.Enabled = vzap
        bBSimpleButton.Enabled = vzap

        Select Case lTypApp
            Case eAplikaciaTyp.CRM
                ComboBoxCRMTyp.Enabled = vzap
            Case eAplikaciaTyp.PRO
                ComboBoxPROTyp.Enabled = vzap
            Case eAplikaciaTyp.VTZ
                ComboBoxVTZTyp.Enabled = vzap
            Case eAplikaciaTyp.UTZ
                ComboBoxUTZTyp.Enabled = vzap
            Case eAplikaciaTyp.PU
                ComboBoxPUTyp.Enabled = vzap
            Case eAplikaciaTyp.FENREVEL
                ComboBoxFENREVELTyp.Enabled = vzap
            Case eAplikaciaTyp.JU
                ComboBoxJUTyp.Enabled = vzap
            Case eAplikaciaTyp.CMMS
                ComboBoxCMMSTyp.Enabled = vzap
            Case eAplikaciaTyp.BI
                ComboBoxBITyp.Enabled = vzap
            Case eAplikaciaTyp.SHOP
            Case eAplikaciaTyp.PAM
            Case eAplikaciaTyp.ESC
            Case eAplikaciaTyp.Finstat
        End Select

        If Not Editobject Is Nothing Then
            ' The data reset follows the edit object's flag, which the callers have just set from
            ' the check box.
            If Editobject.GetMemberValue(AkaProperty) = False Then
                Editobject.SetMemberValue(AkaPropertytyp, 0)
                Editobject.SetMemberValue(AkaPropertyPocet, 0)
            Else
                If Editobject.GetMemberValue(AkaPropertytyp) = 0 Then
                    Editobject.SetMemberValue(AkaPropertytyp, 0)
                End If
                If Editobject.GetMemberValue(AkaPropertyPocet) = 0 Then
                    Editobject.SetMemberValue(AkaPropertyPocet, 1)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the organisation as "Nazov (ICO)", or clears the label when none is set.
    ''' </summary>
    Private Sub obnovOrg()
        If lNastvenaOrganizacia IsNot Nothing Then
            BLinkLabelOrga.Text = lNastvenaOrganizacia.Nazov & " (" & lNastvenaOrganizacia.ICO & ")"
        Else
            BLinkLabelOrga.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' zapisZaznam is passed through to OverSpravnostKluca. PreverujPriZmene always passes False.
    ''' The resulting TextInfo is shown in the memo.
    ''' </summary>
    Private Sub OverSpravnost(zapisZaznam As Boolean)

        lText_XML.OverSpravnostKluca(zapisZaznam)
        BMemoEdit1.Text = lText_XML.TextInfo
    End Sub

#Region "Zmena habiltu"

    Private Sub BLinkLabelOrga_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelOrga.LinkClicked
        ' PrepareParam runs first so that oNacitaneDataLic and its Organizacia are available for
        ' the checks below.
        lText_XML.PrepareParam()

        If Not lText_XML.oNacitaneDataLic Is Nothing Then
            If Not lText_XML.oNacitaneDataLic.Organizacia Is Nothing Then

                ' Opens the organisation in the shared edit window in Edit mode. Afterwards both
                ' organisation objects are reloaded and the label is rebuilt, so any edits appear
                ' here.
                AplikaciaWin.MainForm.SpustEditOknoEditObj(lText_XML.oNacitaneDataLic.Organizacia, Nothing, CType(MyBase.ParentForm, ParametreBase).AplikaciaWin, Nothing, EditMod.Edit, GetType(tOrganizacia), Nothing, "", Nothing, Nothing, Nothing, True)
                lText_XML.oNacitaneDataLic.Organizacia.Reload()
                lNastvenaOrganizacia.Reload()
                obnovOrg()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Stores the CRM type only when the combo holds an enum value, then re-validates.
    ''' </summary>
    Private Sub ComboBoxCRMTyp_EditValueChanged_1(sender As Object, e As EventArgs) Handles ComboBoxCRMTyp.EditValueChanged
        If TypeOf ComboBoxCRMTyp.EditValue Is [Enum] Then
            Editobject.AppCrmTyp = CType(ComboBoxCRMTyp.EditValue, eCrmTypLicApp)
            PreverujPriZmene()
        End If
    End Sub

    Private Sub ComboBoxProTyp_EditValueChanged_1(sender As Object, e As EventArgs) Handles ComboBoxPROTyp.EditValueChanged
        If TypeOf ComboBoxPROTyp.EditValue Is [Enum] Then
            Editobject.AppProTyp = CType(ComboBoxPROTyp.EditValue, eProTypLicApp)
            PreverujPriZmene()
        End If
    End Sub

    ''' <summary>
    ''' Stores AppVtzTyp before calling VTZTyp_Zmena. NastavLimit's VTZ tables are chosen by
    ''' AppVtzTyp, so the type must be in place first.
    ''' </summary>
    Private Sub ComboBoxVTZTyp_EditValueChanged_1(sender As Object, e As EventArgs) Handles ComboBoxVTZTyp.EditValueChanged
        If TypeOf ComboBoxVTZTyp.EditValue Is [Enum] Then
            Editobject.AppVtzTyp = CType(ComboBoxVTZTyp.EditValue, eVtzTypLicApp)
            VTZTyp_Zmena()
        End If
    End Sub


    ''' <summary>
    ''' Same sequence for UTZ: the type is stored before UTZTyp_Zmena runs.
    ''' </summary>
    Private Sub ComboBoxUTZTyp_EditValueChanged_1(sender As Object, e As EventArgs) Handles ComboBoxUTZTyp.EditValueChanged
        If TypeOf ComboBoxUTZTyp.EditValue Is [Enum] Then
            Editobject.AppUtzTyp = CType(ComboBoxUTZTyp.EditValue, eUtzTypLicApp)
            UTZTyp_Zmena()
        End If
    End Sub

    Private Sub ComboBoxCMMSTyp_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxCMMSTyp.EditValueChanged
        If TypeOf ComboBoxPROTyp.EditValue Is [Enum] Then
            Editobject.AppProTyp = CType(ComboBoxPROTyp.EditValue, eProTypLicApp)
            PreverujPriZmene()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' When NieJeVlFirma is set, the akaChyba message is shown. LayoutControlItem1 is made visible
    ''' only if ZleIco is False.
    ''' </summary>
    Public Overrides Sub Showujem()
        If NieJeVlFirma Then
            Info.Oznam(akaChyba)

            If Not ZleIco Then
                LayoutControlItem1.Visibility = LayoutVisibility.Always
            End If

        End If
    End Sub

#Region "Skoky"
    ''' <summary>
    ''' The target tree node depends on the window mode: 11 in Standardne, 12 otherwise.
    ''' </summary>
    Private Sub BSimpleButton2_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            parentParamForm.PrepniNod(11)
        Else
            parentParamForm.PrepniNod(12)
        End If
    End Sub

    ''' <summary>
    ''' Each jump button switches the parent form to a fixed node through PrepniNod.
    ''' </summary>
    Private Sub BSimpleButton1_Click_2(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        parentParamForm.PrepniNod(125)
    End Sub

    Private Sub BSimpleButtonPro_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPro.Click
        parentParamForm.PrepniNod(124)
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCRM.Click
        parentParamForm.PrepniNod(120)
    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVTZ.Click
        parentParamForm.PrepniNod(121)
    End Sub


    Private Sub BSimpleButtonUTZ_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUTZ.Click
        parentParamForm.PrepniNod(172)
    End Sub

    Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs) Handles BSimpleButtonESC.Click
        parentParamForm.PrepniNod(122)
    End Sub

    Private Sub BSimpleButton6_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPAM.Click
        parentParamForm.PrepniNod(123)
    End Sub

    Private Sub BSimpleButton7_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSHOP.Click
        parentParamForm.PrepniNod(166)
    End Sub

    Private Sub BSimpleButton8_Click(sender As Object, e As EventArgs)
        parentParamForm.PrepniNod(167)
    End Sub

    Private Sub BSimpleButton9_Click(sender As Object, e As EventArgs) Handles BSimpleButtonFENREVEL.Click
        parentParamForm.PrepniNod(168)

    End Sub

    Private Sub BSimpleButton10_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPU.Click
        parentParamForm.PrepniNod(170)
    End Sub

    Private Sub BSimpleButton11_Click(sender As Object, e As EventArgs) Handles BSimpleButtonJU.Click
        parentParamForm.PrepniNod(169)
    End Sub

    Private Sub BSimpleButtonCMMS_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCMMS.Click
        parentParamForm.PrepniNod(171)
    End Sub

    Private Sub BSimpleButtonBI_Click(sender As Object, e As EventArgs) Handles BSimpleButtonBI.Click
        parentParamForm.PrepniNod(174)
    End Sub
#End Region
End Class
