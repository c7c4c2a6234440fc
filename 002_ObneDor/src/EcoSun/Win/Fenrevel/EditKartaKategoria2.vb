' Binds a text box to the Nazov property of tKategoriaKarty2 and passes layout upgrades to a
' shared reset; both constructors skip control setup in design mode.
Option Explicit On

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class EditKartaKategoria2

    Public Sub New()
        If Systemove.IsDesignMode Then Exit Sub
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        InitControls()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' InitControls must run after InitializeComponent, because binding needs BTextEditNazov to
        ' exist.
        If Systemove.IsDesignMode Then Exit Sub
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        InitControls()
    End Sub

#Region "Prislusne procedury danej formy"

    Private Sub InitControls()
        ' NameOf makes the compiler check the property name, so renaming Nazov breaks the build
        ' instead of silently breaking the binding.
        BindXpoTextEdit(BTextEditNazov, NameOf(ObneDor.EcoSun.Data.tKategoriaKarty2.Nazov))
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

#End Region


End Class
End Namespace
