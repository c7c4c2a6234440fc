' Serves as the NCMMS licence page of a parameter form. On load it sets the edited licence object
' from NastaveniaLicencie, binds the count editor to its AppCmmsPocet, and fills the blocking
' text. Validation flags a module change and rechecks licences on the parent form.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class parLicNCMMS

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always accepts the page. Its only effect is on the parent form.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Me.parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.NCMMS)
        Return True
    End Function

    Public Sub NastavViditelnostModulov(lNebinduj As Boolean, lEditobject As tLicencie)
        Me.Nebinduj = lNebinduj
        Me.Editobject = lEditobject
        aka_h = Me.Editobject.AppCmmsLicencia
        akyChcekApplikacie = Me.Editobject.AppCmms
    End Sub

    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This must run before binding, because the binding reads the Editobject it assigns.
        Me.NastavViditelnostModulov(False, NastaveniaLicencie)

        ParametreBase.BindXpoTextEdit(Me.Editobject, BCalcEditPocet, NameOf(Editobject.AppCmmsPocet))

        AktualizujBlokovane()

        BCalcEditPocet.Properties.ReadOnly = Me.LicencieReadOnly
    End Sub


    Private Sub AktualizujBlokovane()

        ' Only the standard window mode shows the blocking text. Any other mode clears it.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.NCMMS, parentParamForm.AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If
    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton11_Click(sender As Object, e As EventArgs) Handles BSimpleButton11.Click
        Me.parentParamForm.PrepniNod(10)
    End Sub

End Class
