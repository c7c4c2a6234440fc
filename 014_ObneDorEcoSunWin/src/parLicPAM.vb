' Shows and edits the PAM application licence on a parameter page. On load it sets module
' visibility from the licence object, binds the count and limit editors to it, and chooses how the
' limit editor behaves by licence type. Validation marks the modules as changed and has the parent
' form recheck licences for APP_PAM.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class parLicPAM : Inherits _parEcoSun

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Toto volanie je vy?adovan? dizajn?rom.
        InitializeComponent()

        ' Pridajte ak?ko?vek nasleduj?c? inicializ?ciu po volan? InitializeComponent().

    End Sub

    Public Overrides Function Validator() As Boolean

        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.APP_PAM)

        ' The result is always True, so this page never blocks validation.
        Return True

    End Function

    Public Sub NastavViditelnostModulov(lNebinduj As Boolean, lEditobject As tLicencie)

        Nebinduj = lNebinduj
        Editobject = lEditobject

        aka_h = Editobject.AppPamLicencia
        akyChcekApplikacie = Editobject.AppPam

        nastavViditelnost(BCheckEditPamModPracPomery, "ModPamPracPomery", "0,1,2,3", "")
        nastavViditelnost(BCheckEditPamModDochadzky, "ModPamDochadzky", "0,1,2,3", "0,2,3")
        nastavViditelnost(BCheckEditPamModFinPrispStrava, "ModPamFinPrispStrava", "0,1,2,3", "0,2,3")

    End Sub

    Private Sub parVtz_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        NastavViditelnostModulov(False, NastaveniaLicencie)

        ParametreBase.BindXpoTextEdit(Editobject, Me.BCalcEditPocet, "AppPamPocet")
        Me.BTextEditLicencia.Text = Editobject.AppPamLicencia.ToString()

        Me.BCalcEditLimit.Properties.ReadOnly = True

        ' The employment-relations module is switched on at every load, whatever value was stored.
        Editobject.ModPamPracPomery = True

        ' Type M shows the unlimited-count text and type N shows the stored limit read-only
        ' without binding it. Any other type binds the limit so the user can edit it.
        If Editobject.AppPamLicencia = eTypLicenciePam.M Then
            Me.BCalcEditLimit.Properties.ReadOnly = True
            Me.BCalcEditLimit.Text = My.Resources.BiNeobmedzenyPocet
        ElseIf Editobject.AppPamLicencia = eTypLicenciePam.N Then
            Me.BCalcEditLimit.Properties.ReadOnly = True
            Me.BCalcEditLimit.Text = Editobject.AppPamLimit.ToString()
        Else
            ParametreBase.BindXpoTextEdit(Editobject, Me.BCalcEditLimit, "AppPamLimit")
            Me.BCalcEditLimit.Text = Editobject.AppPamLimit.ToString()
            Me.BCalcEditLimit.Properties.ReadOnly = False
        End If

        AktualizujBlokovane()

        Me.BCalcEditPocet.Properties.ReadOnly = LicencieReadOnly

    End Sub

    Private Sub AktualizujBlokovane()

        ' The blocking text is shown only in the Standardne window mode, and other modes clear it.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            Me.BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.APP_PAM, parentParamForm.AplikaciaData)
        Else
            Me.BLinkLabel1.Text = String.Empty
        End If

    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        ' Clicking the link only recomputes the blocking text.
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        parentParamForm.PrepniNod(10)
    End Sub
End Class
