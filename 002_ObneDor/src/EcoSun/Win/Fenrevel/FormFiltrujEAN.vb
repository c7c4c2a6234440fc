' Small dialog that reads a searched EAN from a text box and exposes it in a public field, which
' the caller reads after the form closes.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    Partial Public Class FormFiltrujEAN
        ''' <summary>
        ''' Stays empty when the dialog is closed with Cancel; only the Filter button and the Enter
        ''' key copy the typed text here.
        ''' </summary>
        Public HladanyEAN As String = String.Empty

        Public Sub New(ByVal pAplikaciaWin As AplikaciaWin)
            MyBase.New(pAplikaciaWin)

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub

        Private Sub BSimpleButtonZrus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrus.Click
            Me.Close()
        End Sub

        Private Sub BSimpleButtonFiltruj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonFiltruj.Click
            HladanyEAN = Me.BTextEditHladanyEAN.Text
            Me.Close()
        End Sub

        ''' <summary>
        ''' Enter in the EAN text box works like Filter and also sets DialogResult to OK, so a
        ''' ShowDialog caller gets a confirmed result.
        ''' </summary>
        Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BTextEditHladanyEAN.KeyDown
            If e.KeyCode = Keys.Enter Then
                HladanyEAN = Me.BTextEditHladanyEAN.Text
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End Sub

    End Class
End Namespace
