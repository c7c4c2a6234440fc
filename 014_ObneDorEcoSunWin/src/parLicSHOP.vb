' Parameter page for the SHOP licence, built on the shared _parEcoSun base. On load it takes the
' current licence settings, sets module visibility, binds the count field and shows the licence
' type and limit. Validation flags a module change and re-runs the SUNWin licence check.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Public Class parLicSHOP
    Inherits _parEcoSun


    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)

        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' This always returns True, so saving is never blocked here; it only marks modules as changed
    ''' and rechecks licences.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.SUNWin)
        Return True
    End Function

    ''' <summary>
    ''' Editobject must be assigned before the next two lines, which read it.
    ''' </summary>
    Public Sub NastavViditelnostModulov(lNebinduj As Boolean, lEditobject As tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject

        aka_h = Editobject.AppSHOPLicencia
        akyChcekApplikacie = Editobject.AppSHOP
        nastavViditelnost(BCheckEditSHOPModZamestnaci, "ModSHOPZamestnanci", "0,1,2,3", "")
        nastavViditelnost(BCheckEditSHOPModPoistovne, "ModSHOPZakaznickeKarty", "0,1,", "3")
    End Sub


    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This sets Editobject, so it has to run before the binding below uses it.
        NastavViditelnostModulov(False, NastaveniaLicencie)
        ParametreBase.BindXpoTextEdit(Editobject, BCalcEditPocet, NameOf(Editobject.AppSHOPPocet))
        BTextEditLicencia.Text = Editobject.AppSHOPLicencia.ToString
        ' The limit is locked first, so only an Individuálna licence unlocks it and shows the
        ' unlimited text instead of AppSHOPLimit.
        BCalcEditLimit.Properties.ReadOnly = True
        If (Editobject.AppSHOPLicencia = eTypLicencieSHOP.Individuálna) Then
            BCalcEditLimit.Properties.ReadOnly = False
            BCalcEditLimit.Text = My.Resources.BiNeobmedzenyPocet
        Else
            BCalcEditLimit.Text = Editobject.AppSHOPLimit.ToString
        End If
        AktualizujBlokovane()

        BCalcEditPocet.Properties.ReadOnly = LicencieReadOnly

    End Sub

    Private Sub AktualizujBlokovane()
        ' The blocking text is shown only in Standardne mode; in any other mode it is cleared.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.SUNWin, parentParamForm.AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Clicking the link re-reads the blocking text.
    ''' </summary>
    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        parentParamForm.PrepniNod(10)
    End Sub
End Class
