' Parameter page for the EcoSun license: on load it takes the shared license object, applies
' module visibility to three check editors, binds the count editor and fills the license type and
' limit fields. Validation marks a module change on the parent parameter form and asks it to
' recheck licenses.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class parLicESC
    Inherits _parEcoSun
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()
        ' Pridajte všetky inicializácie po volaní InitializeComponent().
    End Sub
    ''' <summary>
    ''' Always returns True, so this page never blocks validation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.EcoSun)

        Return True
    End Function

    Public Sub NastavViditelnostModulov(ByVal lNebinduj As Boolean, ByVal lEditobject As tLicencie)
        ' These fields are assigned before the nastavViditelnost calls below run.
        Nebinduj = lNebinduj
        Editobject = lEditobject
        aka_h = CInt(Editobject.AppEscLicencia)
        akyChcekApplikacie = Editobject.AppEsc

        nastavViditelnost(Me.BCheckEditEscModOsoby, "ModEscOsoby", "0,1,2,3", "")
        nastavViditelnost(Me.BCheckEditEscModSluzCesty, "ModEscSluzCesty", "0,1,2,3", "3")
        nastavViditelnost(Me.BCheckEditEscModVyctovanie, "ModEscVyctovanie", "0,1,2,3", "3")

    End Sub
    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets Editobject first, which the binding and field reads below depend on.
        NastavViditelnostModulov(False, NastaveniaLicencie)

        ParametreBase.BindXpoTextEdit(Editobject, BCalcEditPocet, "AppEscPocet")
        BTextEditLicencia.Text = Editobject.AppEscLicencia.ToString
        BCalcEditLimit.Properties.ReadOnly = True
        ' Only the Individuálna type makes the limit editable, and it then shows the
        ' unlimited-count resource text instead of AppEscLimit.
        If Editobject.AppEscLicencia = eTypLicencieESC.Individuálna Then
            BCalcEditLimit.Properties.ReadOnly = False
            BCalcEditLimit.Text = My.Resources.BiNeobmedzenyPocet
        Else
            BCalcEditLimit.Text = Editobject.AppEscLimit.ToString
        End If

        AktualizujBlokovane()

        BCalcEditPocet.Properties.ReadOnly = LicencieReadOnly
    End Sub
    Private Sub AktualizujBlokovane()
        ' Outside the standard window mode the label is cleared.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.EcoSun, parentParamForm.AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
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
