''' <summary>
''' Settings page with ten checkboxes, each bound to a setting on NastaveniaGlobal. On load it takes
''' the button caption from the parent form, binds the checkboxes, enables two of them according to
''' licence flags, and marks global elements inside the layout control. Validator never rejects the
''' page; it only raises ZmenaModulov on the parent form. The button passes a fixed node number to
''' the parent form's PrepniNod.
''' </summary>
Public Class parUtzModuly
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        ' Because this always returns True, leaving the page always succeeds and always records a
        ' module change, even if nothing was edited.
        parentParamForm.ZmenaModulov = True
        Return True
    End Function

    Private Sub parCrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If parentParamForm IsNot Nothing Then
            Me.BSimpleButton1.Text = parentParamForm.lLicencieUTZ
        End If
        ' The default update mode writes each EditValue back to NastaveniaGlobal when the checkbox
        ' validates.
        Me.chkUtzModulyDopravneZariadenia.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "UtzModulyDopravneZariadenia", True))
        Me.chkUtzModulyElektrickeZariadenia.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "UtzModulyElektrickeZariadenia", True))
        Me.chkUtzModulyPlynoveZariadenia.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "UtzModulyPlynoveZariadenia", True))
        Me.chkUtzModulyTlakoveZariadenia.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "UtzModulyTlakoveZariadenia", True))
        Me.chkUtzModulyZdvihacieZariadenia.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "UtzModulyZdvihacieZariadenia", True))
        Me.chkUtzModulyKontajnery.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "UtzModulyKontajnery", True))
        Me.chkUtzModulyPrehliadky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "UtzModulyPrehliadky", True))
        Me.chkUtzModulyPoruchy.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "UtzModulyPoruchy", True))
        Me.chkUtzModulyNedostatky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "UtzModulyNedostatky", True))
        Me.chkUtzModulySkolenia.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "UtzModulySkolenia", True))
        ' Only these two checkboxes depend on licence flags; the other eight stay enabled whatever
        ' the licence.
        Me.chkUtzModulyPrehliadky.Enabled = Me.NastaveniaLicencie.ModUtzPrehliadky
        Me.chkUtzModulyPoruchy.Enabled = Me.NastaveniaLicencie.ModUtzPoruchy

        Me.OznacGlobalnePrvky(Me.BLayoutControl1)
    End Sub


    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        parentParamForm.PrepniNod(172)
    End Sub
End Class
