' Edits the NPU licence parameters: the licensed count, the API TB module switch, and how many
' accounts that module links. On Load, the panel takes the licence object, binds both calc edits
' to its fields, and sets read-only state and the blocking link text. Ticking the module shows the
' linked-accounts field and seeds its count. Each change pushes the edits into the object, and the
' parent parameter form rechecks licences and redraws its tree.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class parLicNPU
    Inherits _parEcoSun


    ''' <summary>
    ''' Upper clamp for the linked-accounts editor, which also limits input to two characters.
    ''' </summary>
    Const MaxPrepojenychUctov = 99
    ''' <summary>
    ''' Stays False until Load has finished, so CheckedChanged raised during setup does not seed the
    ''' count or commit edits.
    ''' </summary>
    Private Loaded As Boolean = False

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        'V tejto metode dajeme inicializaciu komponentov.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Flags modules as changed and has the parent recheck NPU licences, then always returns True,
    ''' so this panel never blocks leaving it.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        'True sa vrati ked je vsetko v poriadku, ak funkcia vrati False,
        'program oznami chybu a nedovoli prejst na dalsi kontrolny prvok.
        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.NPU)
        Return True
    End Function

    Public Sub NastavViditelnostModulov(ByVal lNebinduj As Boolean, ByVal lEditobject As tLicencie)
        Me.Nebinduj = lNebinduj
        Me.Editobject = lEditobject
        ' akyChcekApplikacie is True when AppPU is licensed, or when Nove24 holds and AppJU is
        ' licensed.
        aka_h = CInt(Me.Editobject.AppPULicencia)
        akyChcekApplikacie = Me.Editobject.AppPU OrElse (Licencie.Nove24 AndAlso Me.Editobject.AppJU)
        nastavViditelnost(Me.BCheckEditModAPITB, "ModApiTB", "0,1,2,3", "")
    End Sub


    Private Sub parVtz_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Must run before binding, because it sets the Editobject that both bindings read.
        NastavViditelnostModulov(False, NastaveniaLicencie)
        ParametreBase.BindXpoTextEdit(Me.Editobject, Me.BCalcEditPocet, "AppPUPocet")
        Me.BCalcEditApiTBPrepojeneUcty.Properties.MaxLength = 2
        ParametreBase.BindXpoTextEdit(Me.Editobject, Me.BCalcEditApiTBPrepojeneUcty, "AppApiTbPocetUctov")
        AktualizujBlokovane()
        Me.BCalcEditPocet.Properties.ReadOnly = LicencieReadOnly
        Me.BCalcEditApiTBPrepojeneUcty.Properties.ReadOnly = LicencieReadOnly
        Loaded = True
    End Sub

    Private Sub AktualizujBlokovane()
        ' The blocking text appears only in the standard window mode; other modes get an empty
        ' label.
        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.NPU, parentParamForm.AplikaciaData)
        Else
            BLinkLabel1.Text = String.Empty
        End If
        ZapniVypniPrepojeneUcty()
    End Sub

    Private Sub BLinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton11_Click(sender As Object, e As EventArgs) Handles BSimpleButton11.Click
        Me.parentParamForm.PrepniNod(10)
    End Sub

    Private Sub BCheckEditMELVAVELModAPITB_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditModAPITB.CheckedChanged
        ZapniVypniPrepojeneUcty()
        If Loaded Then
            ' Example: ticking the module while AppApiTbPocetUctov is 0 sets both the object and
            ' the editor to 1.
            If BCheckEditModAPITB.Checked AndAlso Not (Me.Editobject.AppApiTbPocetUctov > 0) Then
                Me.Editobject.AppApiTbPocetUctov = 1
                Me.BCalcEditApiTBPrepojeneUcty.EditValue = 1
            End If

            ' Pushes pending bound values into Editobject before the parent rebuilds the tree from
            ' it.
            Me.BindingContext(Me.Editobject).EndCurrentEdit()

            Me.parentParamForm.NastavViditelnostStromu()
        End If
    End Sub

    Private Sub ZapniVypniPrepojeneUcty()
        Me.layPrepojeneUcty.ContentVisible = Me.BCheckEditModAPITB.Checked
    End Sub

    Private Sub BCalcEditApiTBPrepojeneUcty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BCalcEditApiTBPrepojeneUcty.Validating
        If Not Me.BCalcEditApiTBPrepojeneUcty.IsModified Then Exit Sub
        Dim pom As Integer
        Try
            ' Any value that fails to convert counts as 0, which falls in range and is left
            ' unchanged.
            pom = Convert.ToInt32(Me.BCalcEditApiTBPrepojeneUcty.EditValue)
        Catch ex As Exception
            pom = 0
        End Try
        ' Example: 150 becomes 99 and -3 becomes 0.
        If pom < 0 Then
            Me.BCalcEditApiTBPrepojeneUcty.EditValue = 0
        ElseIf pom > MaxPrepojenychUctov Then
            Me.BCalcEditApiTBPrepojeneUcty.EditValue = MaxPrepojenychUctov
        End If
    End Sub

    ''' <summary>
    ''' Redraws the parent tree again once the checkbox has been validated.
    ''' </summary>
    Private Sub BCheckEditModAPITB_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles BCheckEditModAPITB.Validated
        Me.parentParamForm.NastavViditelnostStromu()
    End Sub

End Class
