' A parameter panel built on _parEcoSun. On load it takes NastaveniaLicencie as the edited object,
' binds BCalcEditLimit to AppBILimit, and turns ModBIPrehlady on behind a locked check box. It
' shows a link text only in standard window mode. Validation hands its work to parentParamForm.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class parLicNBI
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' This always returns True and never blocks. Its effect is flagging module changes and
    ''' rechecking EcoBI licences on the parent form.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.EcoBI)
        Return True
    End Function

    Public Sub NastavViditelnostModulov(ByVal lNebinduj As Boolean, ByVal lEditobject As tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject
        aka_h = CType(Editobject.AppBILicencia, Integer)

        akyChcekApplikacie = Editobject.AppBI
        nastavViditelnost(Me.BCheckEditBIModOsoby, "ModBIPrehlady", "0,1,2,3", "")
    End Sub

    Private Sub parBI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NastavViditelnostModulov(False, NastaveniaLicencie)
        ParametreBase.BindXpoTextEdit(Editobject, BCalcEditLimit, "AppBILimit")
        ' Setting both the property and the check box, then locking it, keeps this module
        ' permanently enabled here.
        Editobject.ModBIPrehlady = True
        BCheckEditBIModOsoby.Checked = True
        BCheckEditBIModOsoby.Properties.ReadOnly = True

        AktualizujBlokovane()
        ' LicencieReadOnly decides whether the bound limit stays editable.
        BCalcEditLimit.Properties.ReadOnly = LicencieReadOnly
    End Sub

    Private Sub AktualizujBlokovane()
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            Me.BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.EcoBI, parentParamForm.AplikaciaData)
        Else
            Me.BLinkLabel1.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' A click only recomputes the link text.
    ''' </summary>
    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' This calls parentParamForm.PrepniNod with the fixed argument 10.
        parentParamForm.PrepniNod(10)
    End Sub

End Class
