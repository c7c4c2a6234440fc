''' <summary>
''' Edits the VTZ licence settings as a parameter page hosted by the parent parameter form. On load
''' it takes the licence object from NastaveniaLicencie, binds the count and type controls to it and
''' shows the blocking text. In the standard window mode a button switches the parent to another
''' node; in other modes that layout item is hidden. Validation marks modules as changed and
''' re-checks the VTZ licences.
''' </summary>
Public Class parLicNVtz
    Inherits _parEcoSun
    ''' <summary>
    ''' Always returns True, so this page never blocks validation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Me.parentParamForm.ZmenaModulov = True
        Me.parentParamForm.PreverLicencie(False, ObneDor.Fw.Base.eAplikaciaTyp.VTZ)
        Return True
    End Function
    Public Sub NastavViditelnostModulov(lNebinduj As Boolean, lEditobject As ObneDor.EcoSun.Data.tLicencie)
        Nebinduj = lNebinduj
        Editobject = lEditobject
        aka_h = CType(Editobject.AppVtzLicencia, Integer)
        akyChcekApplikacie = Editobject.AppVtz
    End Sub

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub


    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        NastavViditelnostModulov(False, NastaveniaLicencie)

        If Me.parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            Me.BSimpleButton1.Text = Me.parentParamForm.lVidModulVTZ
        Else
            Me.LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If


        ParametreBase.BindXpoTextEdit(Editobject, Me.BCalcEditPocet, "AppVtzPocetN")
        Me.SetParams(Me.ComboBoxVTZTyp, Editobject, "AppVtzTypN", GetType(ObneDor.EcoSun.Data.eVtzTypLicAppN))

        ' Runs again after binding, so aka_h and akyChcekApplikacie are read from the edit object
        ' once the controls are bound.
        NastavViditelnostModulov(False, NastaveniaLicencie)

        AktualizujBlokovane()

        ' Both controls stay editable only when LicencieReadOnly is False.
        Me.BCalcEditPocet.Properties.ReadOnly = Me.LicencieReadOnly
        Me.ComboBoxVTZTyp.Properties.ReadOnly = Me.LicencieReadOnly


    End Sub

    Private Sub AktualizujBlokovane()
        If Me.parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            Me.BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(Fw.Base.eAplikaciaTyp.VTZ, Me.parentParamForm.AplikaciaData)
        Else
            Me.BLinkLabel1.Text = String.Empty
        End If
    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        ' Clicking the link recomputes the blocking text.
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.parentParamForm.PrepniNod(141)
    End Sub

    Private Sub BSimpleButton11_Click(sender As Object, e As EventArgs) Handles BSimpleButton11.Click
        Me.parentParamForm.PrepniNod(10)
    End Sub

End Class
