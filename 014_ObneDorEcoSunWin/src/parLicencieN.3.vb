' Handles the licence-module part of the parameters form for the SHOP, FENREVEL, PU, JU, BI and
' Finstat modules. Each module's checkboxes are data-bound to properties of Editobject. Their
' change handlers copy the new value into Editobject, recompute limits through NastavLimit, show
' or hide the module's detail layout, and ask the parent form to redraw its tree. NastavLimit
' picks a limit table for the application type, refreshes module visibility through a short-lived
' per-module helper form, and writes the limit selected by the licence-type value into a count
' property. LoadAktivacia must run before any of this: it sets Editobject, the session and the own
' organization, checks that organization with kontrolaFirmy, and only then sets uzNastartoval,
' which lets PreverujPriZmene run validation.
Partial Class parLicencieN
    Inherits ObneDor.EcoSun.Win._parEcoSun

#Region "SHOP Public Properties"
    ''' <summary>
    ''' Recomputes the SHOP limit from the current licence-type value; NastavLimit does nothing
    ''' until Loaded is set.
    ''' </summary>
    Private Sub SHOPTyp_Zmena()
        ' predpokladam vybraný systém
        NastavLimit(Fw.Base.eAplikaciaTyp.SHOP, Nothing, Nothing, "AppSHOPLicencia", "AppSHOPLimit")
    End Sub

    ''' <summary>
    ''' Fires for every check-state change of the SHOP group box, so the Editobject write and limit
    ''' update below also run when the state is changed in code, not only by the user.
    ''' </summary>
    Private Sub chkGrSHOP_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrShop.CheckStateChanged
        MenimLicenciuModul()

        Editobject.AppSHOP = chkGrShop.EditValue

        ' chkGrSHOP_Zmena is not defined here. It is expected to update the limit and the
        ' dependent visibility, as the other modules' _Zmena routines do.
        chkGrSHOP_Zmena()

        ' Toto nastavím preto, že dorabam postupne takže to chcem mať okamžite vidno a najlepšie je to prekresliť. ..
        parentParamForm.NastavViditelnostStromu()

    End Sub


    Private Sub ComboBoxSHOPTyp_EditValueChanged(sender As Object, e As EventArgs)
        ' Zmenil sa typ SHOP LIC
        SHOPTyp_Zmena()
    End Sub

    ''' <summary>
    ''' Stores the demo flag and then revalidates; PreverujPriZmene does nothing until LoadAktivacia
    ''' has set uzNastartoval.
    ''' </summary>
    Private Sub chkSHOPDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkSHOPDemo.CheckedChanged
        Editobject.AppSHOPDemo = chkSHOPDemo.EditValue

        PreverujPriZmene()
    End Sub
#End Region

#Region "FENREVEL"

    ''' <summary>
    ''' Binds both FENREVEL checkboxes to Editobject with formatting enabled, locks them when
    ''' LicencieReadOnly is set, then applies the initial limit and visibility. The SHOP, PU, JU and
    ''' BI Set*Prop routines follow the same pattern.
    ''' </summary>
    Private Sub SetFENREVELProp()
        chkGrFENREVEL.DataBindings.Add(New Binding("EditValue", Editobject, "AppFENREVEL", True))
        chkFENREVELDemo.DataBindings.Add(New Binding("EditValue", Editobject, "AppFENREVELDemo", True))


        chkFENREVELDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrFENREVEL.Properties.ReadOnly = LicencieReadOnly

        ' Visibility is applied here even before Loaded, because only NastavLimit returns early;
        ' the layout lines in chkGrFENREVEL_Zmena still run.
        chkGrFENREVEL_Zmena()
        FENREVELTyp_Zmena()
    End Sub


    ''' <summary>
    ''' Limit update first, then visibility. The detail and demo layouts are shown only while
    ''' NastaveniaLicencie.AppFENREVEL is True. After LoadAktivacia this is the same object as
    ''' Editobject.
    ''' </summary>
    Private Sub chkGrFENREVEL_Zmena()


        Dim AppFENREVEL As String = "AppFENREVELLicencia"
        NastavLimit(Fw.Base.eAplikaciaTyp.FENREVEL, Nothing, Nothing, AppFENREVEL, "AppFENREVELLimit")

        layOASISPar.ContentVisible = (NastaveniaLicencie.AppFENREVEL)
        layFENREVELDemo.ContentVisible = (NastaveniaLicencie.AppFENREVEL)
    End Sub


    Private Sub FENREVELTyp_Zmena()
        ' predpokladam vybraný systém
        NastavLimit(Fw.Base.eAplikaciaTyp.FENREVEL, Nothing, Nothing, "AppFENREVELLicencia", "AppFENREVELLimit")
    End Sub

    ''' <summary>
    ''' Copies the checkbox value into Editobject before anything reads AppFENREVEL, so the invoice
    ''' switch below and the visibility refresh see the new state.
    ''' </summary>
    Private Sub chkGrFENREVEL_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrFENREVEL.CheckStateChanged
        MenimLicenciuModul()
        Editobject.AppFENREVEL = chkGrFENREVEL.EditValue

        ' Loaded stops the binding-time CheckStateChanged from forcing invoices on. Only a change
        ' made after loading switches the invoice module and the global flag on. Switching FENREVEL off
        ' leaves both as they are.
        If Loaded And Editobject.AppFENREVEL Then
            Editobject.ModFENREVELFaktury = True
            ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyFaktury = True
        End If

        ' Runs after the invoice flags are set, so the limit recalculation and validation inside
        ' NastavLimit see the final FENREVEL state.
        chkGrFENREVEL_Zmena()
        parentParamForm.NastavViditelnostStromu()
    End Sub

    Private Sub ComboBoxFENREVELTyp_EditValueChanged(sender As Object, e As EventArgs)
        ' Zmenil sa typ FENREVEL LIC

        FENREVELTyp_Zmena()
    End Sub

    Private Sub chkFENREVELDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkFENREVELDemo.CheckedChanged
        Editobject.AppFENREVELDemo = chkFENREVELDemo.EditValue


        PreverujPriZmene()
    End Sub
#End Region

#Region "PU"

    ''' <summary>
    ''' Same binding pattern as the other modules, applied to the PU checkboxes.
    ''' </summary>
    Private Sub SetPUProp()
        chkGrPU.DataBindings.Add(New Binding("EditValue", Editobject, "AppPU", True))
        chkPUDemo.DataBindings.Add(New Binding("EditValue", Editobject, "AppPUDemo", True))


        chkPUDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrPU.Properties.ReadOnly = LicencieReadOnly

        chkGrPU_Zmena()
        PUTyp_Zmena()
    End Sub


    ''' <summary>
    ''' If the licence type is 1 when PU is enabled, AppPULimit becomes 1000; NastavLimit also
    ''' raises AppPUPocet from 0 to 1.
    ''' </summary>
    Private Sub chkGrPU_Zmena()
        Dim AppPUL As String = "AppPULicencia"
        NastavLimit(Fw.Base.eAplikaciaTyp.PU, Nothing, Nothing, AppPUL, "AppPULimit")

        layPUPar.ContentVisible = (NastaveniaLicencie.AppPU)
        layPuDemo.ContentVisible = (NastaveniaLicencie.AppPU)
    End Sub


    Private Sub PUTyp_Zmena()
        ' predpokladam vybraný systém
        NastavLimit(Fw.Base.eAplikaciaTyp.PU, Nothing, Nothing, "AppPULicencia", "AppPULimit")
    End Sub

    ''' <summary>
    ''' PU and JU exclude each other. Turning PU on clears chkGrJU, which fires the JU handler with
    ''' AppJU False, so that handler does not clear PU in turn and the chain stops.
    ''' </summary>
    Private Sub chkGrPU_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrPU.CheckStateChanged
        MenimLicenciuModul()

        Editobject.AppPU = chkGrPU.EditValue

        chkGrPU_Zmena()
        parentParamForm.NastavViditelnostStromu()
        ' Runs after the tree refresh, so the JU handler's own refresh is the last one applied.
        If Editobject.AppPU Then chkGrJU.Checked = False
    End Sub

    Private Sub ComboBoxPUTyp_EditValueChanged(sender As Object, e As EventArgs)
        PUTyp_Zmena()
    End Sub

    Private Sub chkPUDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkPUDemo.CheckedChanged
        Editobject.AppPUDemo = chkPUDemo.EditValue

        PreverujPriZmene()
    End Sub
#End Region

#Region "JU"

    Private Sub SetJUProp()
        chkGrJU.DataBindings.Add(New Binding("EditValue", Editobject, "AppJU", True))
        chkJUDemo.DataBindings.Add(New Binding("EditValue", Editobject, "AppJUDemo", True))


        chkJUDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrJU.Properties.ReadOnly = LicencieReadOnly

        chkGrJU_Zmena()
        JUTyp_Zmena()
    End Sub


    ''' <summary>
    ''' Mirrors chkGrPU_Zmena for JU, including the zero-count correction done inside NastavLimit.
    ''' </summary>
    Private Sub chkGrJU_Zmena()
        Dim AppJUL As String = "AppJULicencia"
        NastavLimit(Fw.Base.eAplikaciaTyp.JU, Nothing, Nothing, AppJUL, "AppJULimit")

        layJUPar.ContentVisible = (NastaveniaLicencie.AppJU)
        layJuDemo.ContentVisible = (NastaveniaLicencie.AppJU)
    End Sub


    Private Sub JUTyp_Zmena()
        ' predpokladam vybraný systém
        NastavLimit(Fw.Base.eAplikaciaTyp.JU, Nothing, Nothing, "AppJULicencia", "AppJULimit")
    End Sub

    ''' <summary>
    ''' Mirror of the PU handler: turning JU on clears PU. Turning JU off leaves PU as it is.
    ''' </summary>
    Private Sub chkGrJU_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrJU.CheckStateChanged
        MenimLicenciuModul()
        Editobject.AppJU = chkGrJU.EditValue

        chkGrJU_Zmena()
        parentParamForm.NastavViditelnostStromu()
        If Editobject.AppJU Then chkGrPU.Checked = False
    End Sub

    Private Sub ComboBoxJUTyp_EditValueChanged(sender As Object, e As EventArgs)
        JUTyp_Zmena()
    End Sub

    Private Sub chkJUDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkJUDemo.CheckedChanged
        Editobject.AppJUDemo = chkJUDemo.EditValue

        PreverujPriZmene()
    End Sub
#End Region

#Region "BI "

    ''' <summary>
    ''' Same binding pattern, applied to the BI checkboxes.
    ''' </summary>
    Private Sub SetBIProp()
        chkGrBI.DataBindings.Add(New Binding("EditValue", Editobject, "AppBI", True))
        chkBIDemo.DataBindings.Add(New Binding("EditValue", Editobject, "AppBIDemo", True))


        chkBIDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrBI.Properties.ReadOnly = LicencieReadOnly

        chkGrBI_Zmena()
        BITyp_Zmena()
    End Sub


    ''' <summary>
    ''' BI uses the table {5, 10, 100, -1, -1}; for example, licence type 2 writes 100 into
    ''' AppBILimit.
    ''' </summary>
    Private Sub chkGrBI_Zmena()
        Dim AppBIL As String = "AppBILicencia"
        NastavLimit(Fw.Base.eAplikaciaTyp.BI, Nothing, Nothing, AppBIL, "AppBILimit")

        layBiPar.ContentVisible = (NastaveniaLicencie.AppBI)
        layBIdemo.ContentVisible = (NastaveniaLicencie.AppBI)
    End Sub


    Private Sub BITyp_Zmena()
        ' predpokladam vybraný systém
        NastavLimit(Fw.Base.eAplikaciaTyp.BI, Nothing, Nothing, "AppBILicencia", "AppBILimit")
    End Sub

    Private Sub chkGrBI_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrBI.CheckStateChanged
        MenimLicenciuModul()
        Editobject.AppBI = chkGrBI.EditValue

        chkGrBI_Zmena()
        parentParamForm.NastavViditelnostStromu()
    End Sub


    Private Sub chkBIDemo_CheckedChanged(sender As Object, e As EventArgs) Handles chkBIDemo.CheckedChanged
        Editobject.AppBIDemo = chkBIDemo.EditValue

        PreverujPriZmene()
    End Sub
#End Region

#Region "Finstat"

    ''' <summary>
    ''' Finstat has no limit or visibility logic, only bindings for the flag and its two key fields.
    ''' These fields are not made read-only by LicencieReadOnly.
    ''' </summary>
    Private Sub SetFinstatProp()
        'Finstat
        chkGrFinstat.DataBindings.Add(New Binding("EditValue", Editobject, "Finstat", True))
        BTextEditFinstatApiKluc.DataBindings.Add(New Binding("EditValue", Editobject, "FinstatApiKluc", True))
        BTextEditFinstatPrivatnyKluc.DataBindings.Add(New Binding("EditValue", Editobject, "FinstatPrivatnyKluc", True))

    End Sub

    ''' <summary>
    ''' Only mirrors the flag into Editobject; no limit, validation or tree refresh follows.
    ''' </summary>
    Private Sub chkGrFinstat_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrFinstat.CheckStateChanged
        MenimLicenciuModul()
        Editobject.Finstat = chkGrFinstat.EditValue
    End Sub
#End Region


    ''' <summary>
    ''' Validation runs only after LoadAktivacia has set uzNastartoval, and only in Standardne
    ''' window mode. Changes made while binding or in other modes are therefore not checked here.
    ''' </summary>
    Private Sub PreverujPriZmene()
        If uzNastartoval Then
            If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then OverSpravnostAkt(False)
        End If
    End Sub

    ''' <summary>
    ''' Both control parameters are not read in the shown body. AkaPropertyTyp names the Editobject
    ''' property whose integer value is used as the index into the limit table. AkaPropertyPOc names
    ''' the property that receives the chosen limit.
    ''' </summary>
    Private Sub NastavLimit(lTypApp As Fw.Base.eAplikaciaTyp,
                            bEnumGridLookUpEdit As Fw.Win.bImageComboBoxEdit,
                            bCalcEdit As Fw.Win.bCalcEdit,
                            AkaPropertyTyp As String,
                            AkaPropertyPOc As String)

        ' Returning before Loaded also skips the final PreverujPriZmene call.
        If Not Loaded Then Exit Sub

        If Not Editobject Is Nothing Then
            ' NemenitLimit is declared but never read in this method.
            Dim NemenitLimit As Boolean = True
            Dim limity() As Integer = Nothing
            Select Case lTypApp
                Case Fw.Base.eAplikaciaTyp.CRM
                    limity = {5, 1000, -1, -1, -1}
                    ' Each module branch creates its helper parameter form on the shared
                    ' pParamParEcoSun and has it update module visibility for Editobject. The
                    ' Using block disposes the form at the end.
                    Using pParLic As New parLicCRM(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                        pParLic.NastavViditelnostModulov(True, Editobject)
                        pParLic.Dispose()
                    End Using
                Case Fw.Base.eAplikaciaTyp.PRO
                    limity = {5, 1000, -1, -1, -1}
                    Using pParLic As New parLicPRO(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                        pParLic.NastavViditelnostModulov(True, Editobject)
                        pParLic.Dispose()
                    End Using
                Case Fw.Base.eAplikaciaTyp.CMMS
                    ' CMMS allows a limit only for type 0 (5); every other type gives -1.
                    limity = {5, -1, -1, -1, -1}
                    Using pParLic As New parLicCMMS(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                        pParLic.NastavViditelnostModulov(True, Editobject)
                        pParLic.Dispose()
                    End Using
                Case Fw.Base.eAplikaciaTyp.BI
                    limity = {5, 10, 100, -1, -1}
                    Using pParLic As New parLicNBI(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                        pParLic.NastavViditelnostModulov(True, Editobject)
                        pParLic.Dispose()
                    End Using
                Case Fw.Base.eAplikaciaTyp.VTZ
                    Dim limityZar() As Integer = Nothing
                    ' With Nove24, every VTZ type maps to -1 and no per-type table is consulted.
                    ' The older path below chooses tables by AppVtzTyp.
                    If Fw.Base.Licencie.Nove24 Then
                        limity = {-1, -1, -1, -1}
                        limityZar = {-1, -1, -1, -1}
                        Using pParLic As New parLicNVtz(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                            pParLic.NastavViditelnostModulov(True, Editobject)
                            pParLic.Dispose()
                        End Using
                        ' An enabled VTZ licence with a count of 0 is raised to 1; a disabled one
                        ' keeps 0.
                        If Editobject.AppVtz AndAlso Editobject.AppVtzPocetN = 0 Then
                            Editobject.AppVtzPocetN = 1
                        End If
                    Else

                        ' The tables are chosen by AppVtzTyp, but they are indexed by the value of
                        ' the AkaPropertyTyp property. For example, for the max-5-organizations
                        ' type, index 1 gives limit 5 and device limit 500.
                        Select Case Editobject.AppVtzTyp
                            Case Data.eVtzTypLicApp.Lokálna_verzia
                                limity = {1, -1, -1, -1}
                                limityZar = {10, -1, -1, -1}
                            Case Data.eVtzTypLicApp.Sieťová_verzia_pre_1_organizáciu
                                limity = {1, 1, 1, 1}
                                limityZar = {10, 500, -1, -1}
                            Case Data.eVtzTypLicApp.Sieťová_verzia_pre_max_5_organizácií
                                limity = {1, 5, 5, 5}
                                limityZar = {10, 500, -1, -1}
                            Case Data.eVtzTypLicApp.Sieťová_verzia_pre_max_30_organizácií
                                limity = {1, 30, 30, 30}
                                limityZar = {10, 500, -1, -1}
                            Case Data.eVtzTypLicApp.Sieťová_verzia_pre_neobmedzený_počet_organizácií
                                limity = {1, -1, -1, -1}
                                limityZar = {10, 500, -1, -1}
                        End Select
                        Using pParLic As New parLicVtz(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                            pParLic.NastavViditelnostModulov(True, Editobject)
                            pParLic.Dispose()
                        End Using
                    End If

                    ' Device limit for VTZ. These tables have four entries, so the type value must
                    ' be 0 to 3 here.
                    Editobject.SetMemberValue("AppVtzLimitZar", limityZar(CInt(Editobject.GetMemberValue(AkaPropertyTyp))))

                Case Fw.Base.eAplikaciaTyp.UTZ
                    Dim limityZar() As Integer = Nothing
                    ' Same table scheme as the older VTZ path, but chosen by AppUtzTyp and always
                    ' applied.
                    Select Case Editobject.AppUtzTyp
                        Case Data.eUtzTypLicApp.Lokálna_verzia
                            limity = {1, -1, -1, -1}
                            limityZar = {10, -1, -1, -1}
                        Case Data.eUtzTypLicApp.Sieťová_verzia_pre_1_organizáciu
                            limity = {1, 1, 1, 1}
                            limityZar = {10, 500, -1, -1}
                        Case Data.eUtzTypLicApp.Sieťová_verzia_pre_max_5_organizácií
                            limity = {1, 5, 5, 5}
                            limityZar = {10, 500, -1, -1}
                        Case Data.eUtzTypLicApp.Sieťová_verzia_pre_max_30_organizácií
                            limity = {1, 30, 30, 30}
                            limityZar = {10, 500, -1, -1}
                        Case Data.eUtzTypLicApp.Sieťová_verzia_pre_neobmedzený_počet_organizácií
                            limity = {1, -1, -1, -1}
                            limityZar = {10, 500, -1, -1}
                    End Select
                    Using pParLic As New parLicUtz(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                        pParLic.NastavViditelnostModulov(True, Editobject)
                        pParLic.Dispose()
                    End Using

                    ' Written before the general limit below, using the same type value as the
                    ' index.
                    Editobject.SetMemberValue("AppUtzLimitZar", limityZar(CInt(Editobject.GetMemberValue(AkaPropertyTyp))))

                Case Fw.Base.eAplikaciaTyp.ESC
                    limity = {5, 55, 250, -1, -1}
                    Using pParLic As New parLicESC(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                        pParLic.NastavViditelnostModulov(True, Editobject)
                        pParLic.Dispose()
                    End Using
                Case Fw.Base.eAplikaciaTyp.PAM
                    ' -2 marks types whose count must be left untouched. With PAM type 2 or 3,
                    ' AppPAMLimit keeps its current value, whereas -1 is written like any other
                    ' number.
                    limity = {5, -1, -2, -2, -1}
                    Using pParLic As New parLicPAM(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                        pParLic.NastavViditelnostModulov(True, Editobject)
                        pParLic.Dispose()
                    End Using
                Case Fw.Base.eAplikaciaTyp.SHOP
                    limity = {5, 55, 250, -1, -1}
                    Using pParLic As New parLicSHOP(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                        pParLic.NastavViditelnostModulov(True, Editobject)
                        pParLic.Dispose()
                    End Using
                Case Fw.Base.eAplikaciaTyp.FENREVEL
                    ' FENREVEL, PU and JU share the table {100, 1000, 2000, -1, -1}. After the
                    ' table is chosen, each raises its count from 0 to 1 when the module is
                    ' enabled.
                    limity = {100, 1000, 2000, -1, -1}
                    Using pParLic As New parLicFENREVEL(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                        pParLic.NastavViditelnostModulov(True, Editobject)
                        pParLic.Dispose()
                    End Using

                    If Editobject.AppFENREVEL = True AndAlso Editobject.AppFENREVELPocet = 0 Then
                        Editobject.AppFENREVELPocet = 1
                    End If
                Case Fw.Base.eAplikaciaTyp.PU
                    limity = {100, 1000, 2000, -1, -1}
                    Using pParLic As New parLicPU(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                        pParLic.NastavViditelnostModulov(True, Editobject)
                        pParLic.Dispose()
                    End Using

                    If Editobject.AppPU = True AndAlso Editobject.AppPUPocet = 0 Then
                        Editobject.AppPUPocet = 1
                    End If
                Case Fw.Base.eAplikaciaTyp.JU
                    limity = {100, 1000, 2000, -1, -1}
                    Using pParLic As New parLicJU(DirectCast(ParentForm, ParametreBase).pParamParEcoSun)
                        pParLic.NastavViditelnostModulov(True, Editobject)
                        pParLic.Dispose()
                    End Using
                    If Editobject.AppJU = True AndAlso Editobject.AppJUPocet = 0 Then
                        Editobject.AppJUPocet = 1
                    End If
                ' MPM sets no table, so limity stays Nothing when the index step below runs.
                Case Fw.Base.eAplikaciaTyp.MPM

            End Select

            ' The type value selects the entry; for example, with ESC and type value 2, vybLimit
            ' is 250. The value must lie within the table's bounds, 0 to 4 for five-entry tables.
            Dim vybLimit As Integer = limity(CInt(Editobject.GetMemberValue(AkaPropertyTyp)))


            '30.1.17 Blbosť urobená lebo som nepresne napísal..
            If vybLimit = -2 Then

            Else
                Editobject.SetMemberValue(AkaPropertyPOc, vybLimit)

            End If
        End If

        ' Revalidation happens after each limit change, subject to PreverujPriZmene's start and
        ' mode conditions.
        PreverujPriZmene()
    End Sub

    ''' <summary>
    ''' Shows the own organization as "Name (ICO)", or an empty label when none is set.
    ''' </summary>
    Private Sub obnovOrg()
        If Not lNastvenaOrganizacia Is Nothing Then
            BLinkLabelOrga.Text = lNastvenaOrganizacia.Nazov & " (" & lNastvenaOrganizacia.ICO & ")"
        Else
            BLinkLabelOrga.Text = String.Empty
        End If

    End Sub


    ''' <summary>
    ''' Opens an edit window on the organization from the loaded licence data. It then reloads both
    ''' that object and lNastvenaOrganizacia from the store, so the relabel below shows the saved
    ''' name and ICO.
    ''' </summary>
    Private Sub BLinkLabelOrga_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelOrga.LinkClicked
        ' PrepareParam has to run first, because it is what oNacitaneDataLic is read from below.
        lText_XML.PrepareParam()


        If Not lText_XML.oNacitaneDataLic Is Nothing Then
            If Not lText_XML.oNacitaneDataLic.Organizacia Is Nothing Then
                Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(lText_XML.oNacitaneDataLic.Organizacia, Nothing, DirectCast(ParentForm, ParametreBase).AplikaciaWin)

                lText_XML.oNacitaneDataLic.Organizacia.Reload()
                lNastvenaOrganizacia.Reload()

                obnovOrg()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Called when the page is shown. If the own-organization check failed, the stored message is
    ''' displayed. LayoutControlItem1 is made visible only when the failure is a missing
    ''' organization, not a bad or empty ICO.
    ''' </summary>
    Public Overrides Sub Showujem()
        If NieJeVlFirma Then
            Fw.Win.Info.Oznam(akaChyba)
            If Not ZleIco Then LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If


    End Sub
    ''' <summary>
    ''' Selects a different tree node for Standardne mode than for other window modes.
    ''' </summary>
    Private Sub BSimpleButton2_Click_1(sender As Object, e As EventArgs)
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            parentParamForm.PrepniNod(11)
        Else
            parentParamForm.PrepniNod(12)
        End If
    End Sub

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

    Private Sub BSimpleButtonUTZ_Click(sender As Object, e As EventArgs)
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

    ''' <summary>
    ''' Initialisation order matters: Editobject, uow and aplikaciadata must be set before anything
    ''' reads the session. lText_XML must be taken from the parent form before the organization link
    ''' is used. uzNastartoval is set last, so validation starts only after setup.
    ''' </summary>
    Public Sub LoadAktivacia()

        If Fw.Base.Systemove.IsDesignMode Then Exit Sub


        BSimpleButton1.Text = parentParamForm.lLicencieVlasOrg


        ' From here on Editobject and NastaveniaLicencie refer to the same object, which is why
        ' the _Zmena routines can read either one.
        Editobject = NastaveniaLicencie
        uow = Editobject.Session
        aplikaciadata = uow.AplikaciaData

        If Not oParamParEcoSun.lOrganizacia Is Nothing Then
            lNastvenaOrganizacia = oParamParEcoSun.lOrganizacia

        End If
        lText_XML = DirectCast(ParentForm, ParametreBase).lText_XML


        BSpinEditPocDni.Properties.ReadOnly = True

        parentParamForm.ZmenaModulov = True
        'Kontrola či je aplikácia pre danú firmu aktivovaná.


        Dim pocet As Integer = DirectCast(uow, DevExpress.Xpo.Session).Evaluate(Of tLicencie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Count()"), DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhZaznamu = 1 "))
        If pocet > 0 Then mamOdlozene = True

        Dim VlastnaOrg As tOrganizacia = Nothing
        BSimpleButtonNacitajLic.Enabled = mamOdlozene
        If Not oParamParEcoSun.lOrganizacia Is Nothing Then
            VlastnaOrg = oParamParEcoSun.lOrganizacia
        End If

        ' The own-organization check runs only in Standardne mode. If it fails, the licence
        ' buttons are disabled and LicencieReadOnly is set, which the Set*Prop routines use to
        ' lock the checkboxes.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            kontrolaFirmy(VlastnaOrg, akaChyba, NieJeVlFirma, ZleIco)
            BSimpleButtonZadajAK.Enabled = Not NieJeVlFirma
            BSimpleButtonAKMail.Enabled = Not NieJeVlFirma
            BSimpleButtonNacitajLic.Enabled = Not NieJeVlFirma

            If NieJeVlFirma Then LicencieReadOnly = True

        End If

        obnovOrg()

        ' A failed organization check, or any non-standard mode, leaves uzNastartoval False, so
        ' PreverujPriZmene never validates in that state.
        If Not NieJeVlFirma AndAlso parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then

            uzNastartoval = True
            PreverujPriZmeneAkt()
        End If
    End Sub

    ''' <summary>
    ''' Returns its results through ByRef parameters. There are three failure cases: no
    ''' organization, an empty ICO, and an ICO with a non-digit character. All three set
    ''' NieJeVlFirma, and the last two also set ZleIco. On success, akaChyba and NieJeVlFirma are
    ''' not assigned, so the caller's prior values stand.
    ''' </summary>
    Public Shared Sub kontrolaFirmy(VlastnaOrg As tOrganizacia, ByRef akaChyba As String, ByRef NieJeVlFirma As Boolean, ByRef ZleIco As Boolean)
        ZleIco = False
        If VlastnaOrg Is Nothing Then
            akaChyba = My.Resources.NastaveniaparLicencieNPreSpravneNastavenieMusiBytZadanaVlastnaOrganizacia & vbNewLine & My.Resources.NastaveniaparLicencieNEcoSunVlastnaOrganizacia

            NieJeVlFirma = True
            ZleIco = False
        Else
            If String.IsNullOrEmpty(VlastnaOrg.ICO) Then
                akaChyba = My.Resources.NastaveniaparLicencieNPreSpravneNastavenieMusiBytZadanaICOVlastnejOrganizacie & vbNewLine & My.Resources.NastaveniaparLicencieNEcoSunVlastnaOrganizacia

                NieJeVlFirma = True
                ZleIco = True
            Else

                ' toto je na to aby sme zabránili v presmerovaní do iného priečinka pomocou ToIco

                Dim err As Boolean = False
                ' Every character is checked, and err stays True once set. For example, "1234/5"
                ' fails on '/', while "12345678" passes.
                For Each pZnak As Char In VlastnaOrg.ICO
                    If Not Char.IsDigit(pZnak) Then
                        err = True
                    End If

                Next

                If err Then
                    akaChyba = My.Resources.NastaveniaparLicencieNICOVlastnejOrganizacieObsahujeNepovoleneZnaky
                    NieJeVlFirma = True
                    ZleIco = True
                End If
            End If
        End If
    End Sub
End Class
