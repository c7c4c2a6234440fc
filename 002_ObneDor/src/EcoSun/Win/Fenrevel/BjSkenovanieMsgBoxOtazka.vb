' Shows a yes/no question answered by scanning one of two bar controls that share one
' LowLevelKeyboard. The constructor sets the caption and question text, Load initializes both
' controls, and a scan on either one sets the matching DialogResult and closes the form.
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Namespace EcoSun.Win.Fenrevel
Public Class BjSkenovanieMsgBoxOtazka
    Private ReadOnly LLK As LowLevelKeyboard

    Public Property VelkostPopisov As System.Single
        Get
            ' The getter reads only the Yes control, so the setter must keep both controls at the
            ' same size.
            Return ucLKKAno.VelkostPopisu
        End Get
        Set(value As Single)
            ucLKKAno.VelkostPopisu = value
            ucLKKNie.VelkostPopisu = value
        End Set
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(pLLK As LowLevelKeyboard, pNadpis As String, pText As String)
        ' This call is required by the designer.
        InitializeComponent()

        LLK = pLLK
        Me.Text = pNadpis
        SimpleLabelItemText.Text = pText
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub BjSkenovanieMsgBoxOtazka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips initialization in the designer, where there is no keyboard object to bind.
        If Systemove.IsDesignMode Then
            Return
        End If
        Me.ucLKKAno.Inicializacia(LLK, "Áno", "", 0)
        Me.ucLKKAno.BlikFarba = Color.Blue
        Me.ucLKKNie.Inicializacia(LLK, "Nie", "", 20)
        Me.ucLKKNie.BlikFarba = Color.Blue
    End Sub

    Private Sub ucLKKAno_Scan(sender As ucBarControlLowLevelKeyboard) Handles ucLKKAno.Scan
        ' DialogResult is set before Close so that a ShowDialog caller receives Yes.
        DialogResult = DialogResult.Yes
        Me.Close()
    End Sub
    Private Sub ucLKKNie_Scan(sender As ucBarControlLowLevelKeyboard) Handles ucLKKNie.Scan
        DialogResult = DialogResult.No
        Me.Close()
    End Sub

End Class
End Namespace
