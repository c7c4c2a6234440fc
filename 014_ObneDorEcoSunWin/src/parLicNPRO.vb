' Parameter page for the PRO modules of the CRM licence. On load it takes the licence settings
' object, shows or hides six module checkboxes, binds the count editor and fills the blocking
' label. Validation marks the parent form's modules as changed and runs its CRM licence check. The
' two buttons switch the parent form to other nodes.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class parLicNPRO

    Inherits _parEcoSun

    ''' <summary>
    ''' Assumes the page is hosted in a ParametreBase form, or the casts throw. It always returns
    ''' True, so it never blocks leaving the page.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        CType(ParentForm, ParametreBase).ZmenaModulov = True
        CType(ParentForm, ParametreBase).PreverLicencie(False, eAplikaciaTyp.CRM)
        Return True
    End Function
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the binding flag and licence object and caches its PRO licence and application values
    ''' before each checkbox gets its visibility from its own module key.
    ''' </summary>
    Sub NastavViditelnostModulov(ByVal lNebinduj As Boolean, ByVal lEditobject As tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject
        aka_h = DirectCast(Editobject, tLicencie).AppProLicencia
        akyChcekApplikacie = DirectCast(Editobject, tLicencie).AppPro

        nastavViditelnost(chkLicCrmModProcesy, "ModProProcesy", "", "")
        nastavViditelnost(chkLicCrmModSchvalovanie, "ModProSchvalovanie", "", "")
        nastavViditelnost(chkLicCrmModOOPP, "ModProOOPP", "", "")
        nastavViditelnost(chkLicCrmModZmluvy, "ModProZmluvy", "", "")
        nastavViditelnost(chkLicCrmModSkolenia, "ModProSkolenia", "", "")
        nastavViditelnost(chkLicCrmModVytazovanie, "ModProVytazovanie", "", "")


    End Sub


    Private Sub parCrm_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' Outside standard mode, the layout item holding the button is hidden rather than given a
        ' caption.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BSimpleButton1.Text = parentParamForm.lVidModulPRO
        Else
            LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' This must run before the count binding, because it is what assigns Editobject.
        NastavViditelnostModulov(False, NastaveniaLicencie)

        ParametreBase.BindXpoTextEdit(Editobject, BCalcEditPocet, "AppProPocet")

        AktualizujBlokovane()

        BCalcEditPocet.Properties.ReadOnly = LicencieReadOnly

    End Sub

    Private Sub AktualizujBlokovane()


        ' Outside standard mode the label is cleared instead of showing blocking text.
        If CType(ParentForm, ParametreBase).RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.CRM, CType(ParentForm, ParametreBase).AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If

    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked

        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        parentParamForm.PrepniNod(180)
    End Sub

    Private Sub BSimpleButton11_Click(sender As Object, e As EventArgs) Handles BSimpleButton11.Click
        parentParamForm.PrepniNod(10)
    End Sub
End Class
