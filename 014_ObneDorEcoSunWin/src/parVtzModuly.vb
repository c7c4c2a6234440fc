' Runs a settings page where the user switches individual VTZ modules on or off, each checkbox
' editing one property of the shared NastaveniaGlobal settings object. The load handler binds the
' checkboxes, disables some according to the license, and sets which layout items are visible. The
' button shows the license text taken from the parent form and switches the parent to another
' node. Validator tells the parent form that the modules changed.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class parVtzModuly

    ''' <summary>
    ''' The base constructor receives the shared parameter object before the designer builds the
    ''' controls.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)

        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' This sets the change flag on every call, even when no checkbox was touched, and always
    ''' returns True, so this page never blocks validation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        parentParamForm.ZmenaModulov = True
        Return True

    End Function

    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Without a parent form the button keeps its designer text, and the bindings below are
        ' still created.
        If parentParamForm IsNot Nothing Then

            BSimpleButton1.Text = parentParamForm.lLicencieVTZ

        End If

        ' Each binding ties the checkbox's EditValue to one NastaveniaGlobal property with
        ' formatting enabled. With the default WinForms update mode, the settings object receives
        ' the value when the checkbox validates. Most property names come from the entity field
        ' metadata rather than literals.
        chkVtzModulyDraha.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyDraha.PropertyName, True))
        chkVtzModulyElektrickeZariadenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyElektrickeZariadenia.PropertyName, True))
        chkVtzModulyPHP.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyPHP.PropertyName, True))
        chkVtzModulyPlynoveZariadenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyPlynoveZariadenia.PropertyName, True))
        chkVtzModulyTlakoveZariadenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyTlakoveZariadenia.PropertyName, True))
        chkVtzModulyZdvihacieZariadenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyZdvihacieZariadenia.PropertyName, True))
        chkVtzModulyPoziarneUzavery.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyPoziarneUzavery.PropertyName, True))
        chkVtzModulyPoziarneNadrze.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyPoziarneNadrze.PropertyName, True))
        chkVtzModulyNastenneHydranty.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyNastenneHydranty.PropertyName, True))
        chkVtzModulyNezaradeneZariadenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyNezaradeneZariadenia.PropertyName, True))

        chkVtzModulyKalibraciaZariadenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyKalibraciaZariadenia.PropertyName, True))

        chkVtzModulyVykazyPrac.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyVykazyPrac.PropertyName, True))
        chkVtzModulyPrehliadky.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyPrehliadky.PropertyName, True))
        chkVtzModulyPoruchy.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyPoruchy.PropertyName, True))
        chkVtzModulyMerania.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyMerania.PropertyName, True))
        chkVtzModulyNedostatky.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyNedostatky.PropertyName, True))
        chkVtzModulyRevizneSpravy.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyRevizneSpravy.PropertyName, True))

        ' This binding gives the property name as a literal string, so it must match the
        ' NastaveniaGlobal property exactly, because the binding resolves it by name at runtime.
        chkVtzModulyOsvedcenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "VtzModulyOsvedcenia", True))

        chkVtzModulySkolenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulySkolenia.PropertyName, True))

        chkVtzModulyFakturacia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyFakturacia.PropertyName, True))
        chkVtzModulyVykonyPrac.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzModulyVykonyPrac.PropertyName, True))


        ' When Licencie.Nove24 is true, the single AppVtz license enables all six gated modules.
        ' Otherwise each module uses its own flag. Example: with Nove24 False, AppVtz True and
        ' ModVtzPoruchy False, only the Poruchy checkbox below is disabled. Checkboxes outside
        ' these six stay enabled.
        chkVtzModulyPrehliadky.Enabled = If(Licencie.Nove24, NastaveniaLicencie.AppVtz, NastaveniaLicencie.ModVtzPrehliadky)
        chkVtzModulyPoruchy.Enabled = If(Licencie.Nove24, NastaveniaLicencie.AppVtz, NastaveniaLicencie.ModVtzPoruchy)
        chkVtzModulyMerania.Enabled = If(Licencie.Nove24, NastaveniaLicencie.AppVtz, NastaveniaLicencie.ModVtzMerania)
        chkVtzModulyNedostatky.Enabled = If(Licencie.Nove24, NastaveniaLicencie.AppVtz, NastaveniaLicencie.ModVtzNedostatky)
        chkVtzModulyRevizneSpravy.Enabled = If(Licencie.Nove24, NastaveniaLicencie.AppVtz, NastaveniaLicencie.ModVtzRevizneSpravy)
        chkVtzModulySkolenia.Enabled = If(Licencie.Nove24, NastaveniaLicencie.AppVtz, NastaveniaLicencie.ModVtzSkolenia)

        OznacGlobalnePrvky(BLayoutControl1)

        ' This runs once at load, so a later change to StareSkoleniaOsvedcenia does not update
        ' visibility until the page loads again.
        NastavViditelnostModulov()

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click

        parentParamForm.PrepniNod(121) 'licencie VTZ

    End Sub

    Private Sub NastavViditelnostModulov()

        ' Both items are hidden first, so they show only when the flag below is true and stay
        ' hidden in every other case.
        BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


        If NastaveniaGlobal.StareSkoleniaOsvedcenia Then

            ' kontrola VTZ a skoleni
            BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        End If


    End Sub

End Class
