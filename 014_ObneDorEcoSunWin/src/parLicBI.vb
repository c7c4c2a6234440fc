' Shows the BI licence settings of the edited licence object in a parameter panel. Loading sets
' that object, binds the user count to its editor and shows the limit, which can be edited only
' when unlimited. Validation flags a module change on the parent form and re-checks BI licences.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class parLicBI
    Inherits _parEcoSun
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Always returns True, so this check never stops the panel from closing.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.BI)
        Return True
    End Function

    ''' <summary>
    ''' The editor object must be set first because the following lines read its BI fields.
    ''' </summary>
    Public Sub NastavViditelnostModulov(lNebinduj As Boolean, lEditobject As tLicencie)
        Me.Nebinduj = lNebinduj
        Me.Editobject = lEditobject
        Me.aka_h = Me.Editobject.AppBILicencia
        akyChcekApplikacie = Me.Editobject.AppBI
        Me.nastavViditelnost(BCheckEditBIModOsoby, "ModBIPrehlady", "0,1,2,3", "")
    End Sub

    Private Sub parBI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Passing False keeps binding on; Editobject must be set before the binding and reads
        ' below.
        Me.NastavViditelnostModulov(False, Me.NastaveniaLicencie)
        ParametreBase.BindXpoTextEdit(Me.Editobject, Me.BCalcEditPocet, "AppBIPocet")
        Me.BTextEditLicencia.Text = Me.Editobject.AppEscLicencia.ToString

        ' Locked by default, for example a stored limit of 5 shows "5" read-only.
        BCalcEditLimit.Properties.ReadOnly = True
        If Me.Editobject.AppBILimit = -1 Then ' -1 is the unlimited limit parLicencie.4 NastavLimit stores (Individuálna)
            BCalcEditLimit.Properties.ReadOnly = False
            BCalcEditLimit.Text = My.Resources.BiNeobmedzenyPocet
        Else
            BCalcEditLimit.Text = Me.Editobject.AppBILimit.ToString
        End If
        Me.AktualizujBlokovane()
        BCalcEditPocet.Properties.ReadOnly = LicencieReadOnly
    End Sub

    Private Sub AktualizujBlokovane()
        ' In any mode other than Standardne the blocking text is cleared.
        If Me.parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then

            Me.BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.BI, parentParamForm.AplikaciaData)
        Else
            Me.BLinkLabel1.Text = String.Empty
        End If
    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        ' Clicking recomputes the blocking text.
        AktualizujBlokovane()
    End Sub
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.parentParamForm.PrepniNod(10)
    End Sub

End Class
