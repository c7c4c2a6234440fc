' A licence settings page for one application type, built on the shared _parEcoSun parameter page.
' On load it stores the edited licence object, binds two numeric editors to its fields and applies
' the page's read-only mode. A checkbox shows or hides the linked-accounts row. The count in that
' row is kept between 0 and 99. Changes are reported to the parent form, which rechecks licences
' and refreshes its tree.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.UcOblReg
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.UcCenn
Imports ObneDor.EcoSun.Data.UcDodLis

Public Class parLicNJU
    Inherits _parEcoSun
    ''' <summary>
    ''' Validating clamps larger counts to this value, and MaxLength 2 already stops a third digit.
    ''' </summary>
    Const MaxPrepojenychUctov As Integer = 99
    ''' <summary>
    ''' Set only at the end of Load, so CheckedChanged skips its write-back while the initial
    ''' binding fires it.
    ''' </summary>
    Private Loaded As Boolean = False

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Always returns True, so leaving the page is never blocked, only followed by a licence
    ''' recheck.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        parentParamForm.ZmenaModulov = True
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.NJU)

        Return True

    End Function

    ''' <summary>
    ''' Assigns Editobject, which the bindings in Load need, so Load must call it before binding.
    ''' </summary>
    Public Sub NastavViditelnostModulov(ByVal lNebinduj As Boolean, _
                                   ByVal lEditobject As tLicencie)
        Me.Nebinduj = lNebinduj
        Me.Editobject = lEditobject

        aka_h = Editobject.AppJULicencia
        ' True when AppJU is set, or when both Licencie.Nove24 and AppPU are set.
        akyChcekApplikacie = Editobject.AppJU OrElse (Licencie.Nove24 AndAlso (Editobject.AppPU))

        nastavViditelnost(Me.BCheckEditModAPITB, "ModApiTB", "0,1,2,3", "")
    End Sub

    Private Sub parVtz_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        NastavViditelnostModulov(False, Me.NastaveniaLicencie)

        ParametreBase.BindXpoTextEdit(Editobject, Me.BCalcEditPocet, "AppJUPocet")

        DirectCast(Me.BCalcEditApiTBPrepojeneUcty.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 2
        ParametreBase.BindXpoTextEdit(Editobject, Me.BCalcEditApiTBPrepojeneUcty, "AppApiTbPocetUctov")

        AktualizujBlokovane()

        DirectCast(Me.BCalcEditPocet.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = LicencieReadOnly
        DirectCast(Me.BCalcEditApiTBPrepojeneUcty.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = LicencieReadOnly

        Loaded = True
    End Sub


    Private Sub AktualizujBlokovane()

        ' Outside standard window mode the label is cleared rather than left stale.
        If (Me.parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne) Then
            Me.BLinkLabel1.Text = ParametreBase.DajTextBlokovaniaApp(eAplikaciaTyp.API_TB, parentParamForm.AplikaciaData)
        Else
            Me.BLinkLabel1.Text = String.Empty
        End If

        ZapniVypniPrepojeneUcty()
    End Sub

    Private Sub BLinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked
        AktualizujBlokovane()
    End Sub

    Private Sub BSimpleButton11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButton11.Click
        parentParamForm.PrepniNod(10)
    End Sub

    Private Sub BCheckEditMELVAVELModAPITB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditModAPITB.CheckedChanged
        ZapniVypniPrepojeneUcty()
        If Loaded Then
            ' Enabling the module with a count of zero or less raises it to 1, for example 0
            ' becomes 1.
            If Me.BCheckEditModAPITB.Checked AndAlso Editobject.AppApiTbPocetUctov <= 0 Then
                Editobject.AppApiTbPocetUctov = 1
                Me.BCalcEditApiTBPrepojeneUcty.EditValue = 1
            End If
            ' Pushes pending control values into Editobject before the parent rebuilds tree
            ' visibility from them.
            Me.BindingContext(Editobject).EndCurrentEdit()


            Me.parentParamForm.NastavViditelnostStromu()
        End If

    End Sub

    Private Sub ZapniVypniPrepojeneUcty()
        Me.layPrepojeneUcty.ContentVisible = Me.BCheckEditModAPITB.Checked
    End Sub

    ''' <summary>
    ''' Runs only after user edits. Unparsable text is read as 0, which is in range and left as
    ''' typed; -5 becomes 0 and 150 becomes 99.
    ''' </summary>
    Private Sub BCalcEditApiTBPrepojeneUcty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BCalcEditApiTBPrepojeneUcty.Validating
        If BCalcEditApiTBPrepojeneUcty.IsModified Then
            Dim pocet As Integer
            Try
                pocet = Convert.ToInt32(Me.BCalcEditApiTBPrepojeneUcty.EditValue)
            Catch ex As Exception
                pocet = 0
            End Try
            If pocet < 0 Then
                Me.BCalcEditApiTBPrepojeneUcty.EditValue = 0
            ElseIf pocet > MaxPrepojenychUctov Then
                Me.BCalcEditApiTBPrepojeneUcty.EditValue = MaxPrepojenychUctov
            End If
        End If
    End Sub

    Private Sub BCheckEditModAPITB_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles BCheckEditModAPITB.Validated
        parentParamForm.NastavViditelnostStromu()
    End Sub

End Class
