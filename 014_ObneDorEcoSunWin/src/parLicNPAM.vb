''' <summary>
''' Licence settings panel for the npam application: on load it loads the shared licence object,
''' configures the module checkboxes, binds the limit field and shows blocking text, and on
''' validation it flags a module change and has the parent form recheck licences.
''' </summary>
Public Class parLicNPAM
    Inherits ObneDor.EcoSun.Win._parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)

        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Overrides Function Validator() As Boolean
        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, ObneDor.Fw.Base.eAplikaciaTyp.npam)
        Return True
    End Function

    Public Sub NastavViditelnostModulov(lNebinduj As Boolean, lEditobject As ObneDor.EcoSun.Data.tLicencie)
        Me.Nebinduj = lNebinduj
        ' Editobject must be set here before the load handler binds the limit field to it.
        Me.Editobject = lEditobject
        aka_h = CInt(Editobject.AppPamLicencia)
        akyChcekApplikacie = Editobject.AppPam

        nastavViditelnost(BCheckEditPamModDochadzky, "ModPamDochadzky", "0,1,2,3", "0,2,3")

        ' This checkbox is always forced on and locked, whatever the licence says.
        Me.BCheckEditPamModPracPomery.Checked = True
        BCheckEditPamModPracPomery.Properties.ReadOnly = True

    End Sub

    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles Me.Load
        NastavViditelnostModulov(False, NastaveniaLicencie)
        ParametreBase.BindXpoTextEdit(Editobject, BCalcEditLimit, "AppPamLimit")
        AktualizujBlokovane()
        ' The limit stays editable only while LicencieReadOnly is False.
        BCalcEditLimit.Properties.ReadOnly = LicencieReadOnly
    End Sub

    Private Sub AktualizujBlokovane()

        ' Outside the Standardne mode the link text is cleared instead of showing blocking
        ' details.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            Me.BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(ObneDor.Fw.Base.eAplikaciaTyp.npam, parentParamForm.AplikaciaData)
        Else
            Me.BLinkLabel1.Text = String.Empty
        End If
    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton11_Click(sender As Object, e As EventArgs) Handles BSimpleButton11.Click
        parentParamForm.PrepniNod(10)
    End Sub

End Class
