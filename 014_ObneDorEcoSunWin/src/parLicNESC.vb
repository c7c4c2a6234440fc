' Serves as the parameter page for the EsC application licence. On load it points the page's edit
' state at the licence settings, binds the count editor to AppEscPocet, fills the blocking text
' and makes the editor read-only when licences are locked. Validation marks a module change on the
' parent form, rechecks EsC licences there, and always accepts.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class parLicNESC

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub
    Public Overrides Function Validator() As Boolean

        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.EsC)

        Return True
    End Function

    Public Sub NastavViditelnostModulov(ByVal lNebinduj As Boolean, ByVal lEditobject As ObneDor.EcoSun.Data.tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject
        aka_h = Editobject.AppEscLicencia
        akyChcekApplikacie = Editobject.AppEsc


    End Sub

    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This has to run before the binding, because BindXpoTextEdit reads Editobject, which this
        ' call sets.
        NastavViditelnostModulov(False, NastaveniaLicencie)

        ParametreBase.BindXpoTextEdit(Editobject, BCalcEditPocet, "AppEscPocet")


        AktualizujBlokovane()
        BCalcEditPocet.Properties.ReadOnly = LicencieReadOnly

    End Sub

    Private Sub AktualizujBlokovane()

        ' Blocking text is shown only in the standard window mode; any other mode clears the
        ' label.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.EsC, parentParamForm.AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If

    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        ' Clicking the link recomputes the label from the parent form's current application data.
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton11_Click(sender As Object, e As EventArgs) Handles BSimpleButton11.Click
        parentParamForm.PrepniNod(10)
    End Sub
End Class
