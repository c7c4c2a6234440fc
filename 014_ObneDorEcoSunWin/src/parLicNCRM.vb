' Parameter page for CRM licences, hosted by a parent parameter form. On load it points the shared
' edit state at the CRM licence fields, binds the AppCrmPocet field and shows the blocking text
' only in standard window mode. Its buttons switch the parent form to other nodes.
Option Explicit On

Public Class parLicNCRM
    Inherits _parEcoSun

    Public Sub New(lParamParEcoSun As ParamParEcoSun)

        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Always returns True, so this page never blocks saving; it only flags module changes and has
    ''' the parent recheck CRM licences with False passed.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.CRM)
        Return True
    End Function

    Public Sub NastavViditelnostModulov(lNebinduj As Boolean, lEditobject As tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject
        aka_h = Editobject.AppCrmLicencia
        akyChcekApplikacie = Editobject.AppCrm
    End Sub

    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BSimpleButtonModuly.Text = parentParamForm.lVidModulCRM
        Else
            ' Outside standard mode the modules button's layout item is hidden rather than
            ' labelled.
            LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If


        ' Must run before the binding below, which reads the Editobject set here.
        NastavViditelnostModulov(False, NastaveniaLicencie)

        ParametreBase.BindXpoTextEdit(Editobject, c, "AppCrmPocet")
        AktualizujBlokovane()
        c.Properties.ReadOnly = LicencieReadOnly
    End Sub

    Private Sub AktualizujBlokovane()
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.CRM, parentParamForm.AplikaciaData)
        Else
            BLinkLabel1.Text = ""
        End If
    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        ' A click recomputes the text from the parent's current application data.
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonModuly.Click
        parentParamForm.PrepniNod(133)
    End Sub
    Private Sub BSimpleButtonPro_Click(sender As Object, e As EventArgs) Handles BSimpleButtonLicencie.Click
        parentParamForm.PrepniNod(10)
    End Sub


End Class
