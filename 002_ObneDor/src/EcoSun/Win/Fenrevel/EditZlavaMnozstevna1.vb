Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils

Namespace EcoSun.Win.Fenrevel
Public Class EditZlavaMnozstevna1
    Inherits _frmEditDetail

    ''' <summary>
    ''' Binds nothing; only the EDP constructor calls InitProperties.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(Me.BTextEditNazov, "Nazov")
        ' Needs EditObject set by MyBase.New(EDP); rows of its "Polozky" collection are edited in
        ' EditZlavaMnozstevnaPol.
        Me.UPanelGridChild1.InitAsChildEdit(Me.EditObject, "Polozky", GetType(EditZlavaMnozstevnaPol), Me.AplikaciaWin, True, Nothing, True)

    End Sub

    Private Sub frmEditKategoriaAktivity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadInitControls()
    End Sub

    Private Sub LoadInitControls()
        Me.BTextEditNazov.Select()
    End Sub

    ''' <summary>
    ''' Fires when a restored layout's version differs from LayoutVersion; the base form handles it.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControlKatAktivity.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
