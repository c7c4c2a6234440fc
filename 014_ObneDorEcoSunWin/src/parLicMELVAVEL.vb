''' <summary>
''' Parameter page for the MELVAVEL licence. On load it takes the licence object, sets the
''' visibility of its two module checkboxes, binds the count editor and fills the licence and limit
''' fields. Validator marks the modules as changed, has the parent form recheck licences for the ES
''' application, and always returns True. The link refreshes the blocking text, and the button
''' switches the parent form to the Esw node.
''' </summary>
Public Class parLicMELVAVEL
    Inherits _parEcoSun

    Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.ES)
        Return True
    End Function

    ''' <summary>
    ''' Stores the flag and the edit object, then sets aka_h and akyChcekApplikacie before the two
    ''' nastavViditelnost calls.
    ''' </summary>
    Public Sub NastavViditelnostModulov(ByVal lNebinduj As Boolean, lEditobject As tLicencie)
        Me.Nebinduj = lNebinduj
        Me.Editobject = lEditobject

        Me.aka_h = Me.Editobject.AppMELVAVELLicencia
        akyChcekApplikacie = Editobject.AppMELVAVEL
        nastavViditelnost(BCheckEditMELVAVELModZamestnaci, "ModMELVAVELOsoby", "0,1,2,3", "")
        nastavViditelnost(BCheckEditMELVAVELModPoplatky, "ModMELVAVELPoplatky", "0,1,", "3")
    End Sub
    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Must run first, because Editobject, which every later line here reads, is assigned
        ' inside this call.
        NastavViditelnostModulov(False, Me.NastaveniaLicencie)

        ParametreBase.BindXpoTextEdit(Me.Editobject, Me.BCalcEditPocet, "AppMELVAVELPocet")
        Me.BTextEditLicencia.Text = Me.Editobject.AppMELVAVELLicencia.ToString
        BCalcEditLimit.Properties.ReadOnly = True
        ' The limit editor is read-only unless the licence type is Neobmedzena_EKU; then it shows
        ' the unlimited-count text instead of AppMELVAVELLimit.
        If Me.Editobject.AppMELVAVELLicencia = eTypLicencieMELVAVEL.Individuálna Then
            ' Only for Individuálna is the limit editable, and it shows the unlimited-count
            ' resource text instead of AppMELVAVELLimit.
            BCalcEditLimit.Properties.ReadOnly = False
            BCalcEditLimit.Text = My.Resources.Resources.BiNeobmedzenyPocet
        Else
            Me.BCalcEditLimit.Text = Me.Editobject.AppMELVAVELLimit.ToString
        End If
        AktualizujBlokovane()

        Me.BCalcEditPocet.Properties.ReadOnly = Me.LicencieReadOnly

    End Sub

    Private Sub AktualizujBlokovane()

        ' Only standard window mode shows blocking text; any other mode clears the label.
        If Me.parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            Me.BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.ES, parentParamForm.AplikaciaData)
        Else
            Me.BLinkLabel1.Text = String.Empty
        End If

    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        parentParamForm.PrepniNod(eParamTyp.Esw)
    End Sub
End Class
