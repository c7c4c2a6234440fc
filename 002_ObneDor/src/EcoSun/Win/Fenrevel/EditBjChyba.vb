' Edit form that binds a code editor and a description editor to the "Kod" and "Popis" fields,
' then sets up its panels.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class EditBjChyba
    Public Sub New()
        ' This method is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Sub New(pEDP As EditDetailParametre)
        MyBase.New(pEDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' This runs after InitializeComponent because the bound editors are created there.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        bindXpoTextEdit(BTextEditKod, "Kod")
        bindXpoTextEdit(BTextEditPopis, "Popis")
        InitPanels()
    End Sub


    Private Sub EditBjChyba_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Returns early in the designer, where no edited data exists.
        If Systemove.IsDesignMode Then Exit Sub
    End Sub
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        ' Layout upgrades are handed to LayoutUpgradeReset.
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
