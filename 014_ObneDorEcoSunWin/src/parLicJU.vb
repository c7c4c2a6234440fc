' Parameter panel for the JU licence. On load it fills the editing state through
' NastavViditelnostModulov, binds the count editor, shows the licence type and limit, and sets the
' blocking link text. Validation flags a module change and has the parent form recheck licences.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class parLicJU
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent(). 

    End Sub
    ''' <summary>
    ''' Always accepts the input, but first asks the parent form to recheck the JU licences with
    ''' False.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.JU)
        Return True
    End Function

    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs first so that Editobject is assigned before the binding and the reads below use it.
        NastavViditelnostModulov(False, NastaveniaLicencie)

        ParametreBase.BindXpoTextEdit(Editobject,
                    BCalcEditPocet,
                    "AppJUPocet")

        BTextEditLicencia.Text = Editobject.AppMELVAVELLicencia.ToString
        BCalcEditLimit.Properties.ReadOnly = True
        ' The limit editor is read-only except for this licence type, where it is unlocked and
        ' shows the resource text instead of AppMELVAVELLimit.
        If Editobject.AppMELVAVELLicencia = eTypLicencieMELVAVEL.Individuálna Then
            BCalcEditLimit.Properties.ReadOnly = False
            BCalcEditLimit.Text = My.Resources.Resources.BiNeobmedzenyPocet
        Else
            BCalcEditLimit.Text = Editobject.AppMELVAVELLimit.ToString
        End If

        AktualizujBlokovane()

        ' Locking of the count editor depends only on LicencieReadOnly, whatever the licence type.
        BCalcEditPocet.Properties.ReadOnly = LicencieReadOnly
    End Sub

    Private Sub AktualizujBlokovane()
        ' The blocking text appears only in standard mode; every other mode clears the link.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.JUPOL, parentParamForm.AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If
    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    Public Sub NastavViditelnostModulov(lNebinduj As Boolean, lEditobject As tLicencie)

        Nebinduj = lNebinduj
        Editobject = lEditobject
        ' These fields are assigned before the nastavViditelnost calls below.
        aka_h = Editobject.AppJULicencia
        akyChcekApplikacie = Editobject.AppJU

        nastavViditelnost(BCheckEditMELVAVELModZamestnaci, "ModJUPolozky", "0,1,2,3", "")
        nastavViditelnost(BCheckEditMELVAVELModPoplatky, "ModJUDPH", "0,1,", "3")

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        parentParamForm.PrepniNod(10)
    End Sub

End Class
