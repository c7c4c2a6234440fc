' Edit-detail form that binds two check editors and two calc editors to named properties of the
' edited object, then disables two bar items on load.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class NastaveniaPreVykazy

    Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

    End Sub


    Sub New(ByVal EDP As EditDetailParametre)

        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(EDP)

        InitializeComponent()

        ' Bindings are skipped in design mode, so the form can open in the designer.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If

    End Sub

    Private Sub InitProperties()
        Me.BindXpoCheckEdit(BCheckEditTiezZaraditDoZP, "TiezZaraditDoPrilVykazuZP")
        Me.BindXpoCheckEdit(BCheckEditTiezZaraditDoSP, "TiezZaraditDoPrilVykazuSP")

        Me.BindXpoTextEdit(BCalcEditDniZP, "DniZdravotnePoistenie")
        Me.BindXpoTextEdit(BCalcEditDniSP, "KalenarneDni")

    End Sub

    Private Sub NastaveniaPreVykazy_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Both items are disabled on every load, so this form offers no new-record or view
        ' switching.
        BarButtonItemNovy.Enabled = False
        BarEditItemPohlad.Enabled = False
    End Sub
End Class
End Namespace
