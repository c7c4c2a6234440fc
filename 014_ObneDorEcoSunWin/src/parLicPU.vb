' Shows and edits the PU application's licence settings on a parameters panel. On load it takes
' the licence object, sets the visibility of the module check boxes, binds the count field and
' fills the licence type and limit fields. It then refreshes the blocking text. Validation never
' fails: it only flags a module change on the parent form and rechecks PU licences.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class parLicPU
    Inherits _parEcoSun
#Region " [ Custom Code ] "


    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        Me.parentParamForm.ZmenaModulov = True
        Me.parentParamForm.PreverLicencie(False, eAplikaciaTyp.PU)
        Return True
    End Function

    Public Sub NastavViditelnostModulov(ByVal lNebinduj As Boolean, ByVal lEditobject As Data.tLicencie)
        Me.Nebinduj = lNebinduj
        Me.Editobject = lEditobject

        ' These fields are assigned before the nastavViditelnost calls below run.
        aka_h = CType(Me.Editobject.AppPULicencia, Int32)
        akyChcekApplikacie = Me.Editobject.AppPU

        'základné moduly
        Me.nastavViditelnost(Me.BCheckEditMELVAVELModZamestnaci, "ModPUPolozky", "0,1,2,3", "")
        Me.nastavViditelnost(Me.BCheckEditMELVAVELModPoplatky, "ModPUKontVykaz", "0,1,", "3")
    End Sub

    Private Sub parVtz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'nastavenie viditeľnosti
        Me.NastavViditelnostModulov(False, Me.NastaveniaLicencie)

        ParametreBase.BindXpoTextEdit(Me.Editobject, Me.BCalcEditPocet, "AppPUPocet")

        Me.BTextEditLicencia.Text = Me.Editobject.AppMELVAVELLicencia.ToString

        Me.BCalcEditLimit.Properties.ReadOnly = True
        ' An individual licence leaves the limit editable and shows the unlimited text; any other
        ' type shows the stored limit read-only.
        If Me.Editobject.AppMELVAVELLicencia = eTypLicencieMELVAVEL.Individuálna Then
            Me.BCalcEditLimit.Properties.ReadOnly = False
            Me.BCalcEditLimit.Text = My.Resources.BiNeobmedzenyPocet
        Else
            Me.BCalcEditLimit.Text = Me.Editobject.AppMELVAVELLimit.ToString
        End If

        Me.AktualizujBlokovane()

        ' Whether the count can be edited follows LicencieReadOnly.
        Me.BCalcEditPocet.Properties.ReadOnly = Me.LicencieReadOnly
    End Sub

    Private Sub AktualizujBlokovane()
        ' The blocking text appears only in the standard window mode and is cleared in every other
        ' mode.
        If Me.parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            Me.BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.PU, Me.parentParamForm.AplikaciaData)
        Else
            Me.BLinkLabel1.Text = String.Empty
        End If
    End Sub

    Private Sub BLinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        ' Clicking the link only recomputes the blocking text.
        Me.AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.parentParamForm.PrepniNod(10)
    End Sub
#End Region

End Class
