' Edit form whose constructors build the controls and bind the name editor to "Nazov" outside
' design mode, handing layout upgrades to a base-class reset.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditKartaKategoria3

#Region " Constructors "

    Public Sub New()
        ' In design mode, neither the controls nor the binding are set up.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        InitializeComponent()
        InitControls()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        InitializeComponent()
        ' Binding must follow InitializeComponent, since the edit control exists only after it.
        InitControls()
    End Sub

#End Region 'Constructors

#Region " Functions "

    Private Sub InitControls()
        MyBase.BindXpoTextEdit(BTextEditNazov, "Nazov")
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are delegated to the shared base reset.
        LayoutUpgradeReset(sender, e)
    End Sub

#End Region 'Functions

End Class
End Namespace
