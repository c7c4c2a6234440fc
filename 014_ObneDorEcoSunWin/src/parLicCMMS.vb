''' <summary>
''' A parameter panel for CMMS licensing that loads the license settings on open, binds the CMMS
''' count editor and shows the license type, and sets the limit editor's state from that type.
''' Validating marks modules as changed and has the parent form re-check CMMS licenses.
''' </summary>
Public Class parLicCMMS
    Inherits _parEcoSun

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        ' This flag is set before the license check runs, and the method always returns True, so
        ' validation never blocks.
        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, Fw.Base.eAplikaciaTyp.CMMS)
        Return True
    End Function

    Public Overloads Sub NastavViditelnostModulov(ByVal lNebinduj As Boolean, ByVal lEditobject As Data.tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject

        aka_h = Editobject.AppCmmsLicencia
        akyChcekApplikacie = Editobject.AppCmms

    End Sub

    Private Sub parVtz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before the binding below, because it sets Editobject.
        NastavViditelnostModulov(False, NastaveniaLicencie)
        ParametreBase.BindXpoTextEdit(Editobject, BCalcEditPocet, "AppCmmsPocet")
        BTextEditLicencia.Text = Editobject.AppCmmsLicencia.ToString

        BCalcEditLimit.Properties.ReadOnly = True
        ' Only an individual license makes the limit editable, showing the unlimited-count text
        ' instead of the stored limit.
        If Editobject.AppCmmsLicencia = Data.eTypLicencieCMMS.Individuálna Then
            BCalcEditLimit.Properties.ReadOnly = False
            BCalcEditLimit.Text = My.Resources.BiNeobmedzenyPocet
        Else
            BCalcEditLimit.Text = Editobject.AppCmmsLimit.ToString
        End If
        AktualizujBlokovane()

        BCalcEditPocet.Properties.ReadOnly = LicencieReadOnly
    End Sub

    Private Sub AktualizujBlokovane()
        ' The blocking text appears only in the standard parameter window mode; other modes clear
        ' it.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(Fw.Base.eAplikaciaTyp.CMMS, parentParamForm.AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If
    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton1.Click
        parentParamForm.PrepniNod(10)
    End Sub

End Class
