' Shows the items of one tDokladFS in a grid that can only be printed. The constructor stores the
' document and copies the parent form's icon. Load then either disables the grid or configures it
' over Doklad.Polozky.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

Namespace EcoSun.Win.Fenrevel
Public Class GridDokladPolozky
    Inherits ObneDor.Fw.Win.bXtraForm

    Private ReadOnly Doklad As tDokladFS

    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            ' CType throws if the window object is not an AplikaciaWinEcoSun.
            Return CType(AplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(pAppWin As ObneDor.Fw.Win.AplikaciaWin, pParentForm As Form, ByVal pDoklad As tDokladFS)
        MyBase.New(pAppWin)
        InitializeComponent()
        Me.Icon = pParentForm.Icon
        Doklad = pDoklad
    End Sub

    Private Sub GridDokladPolozky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' For an empty list the panel is disabled, and Object(0) below is never read.
        If Doklad.Polozky.Count = 0 Then
            UPanelGridPolozky.Enabled = False
        Else
            ' The postfix is the last dot-separated part of the first item's runtime type name, so
            ' "A.B.tX" gives "tX".
            UPanelGridPolozky.DC_Postfix = Enumerable.Last(Doklad.Polozky.Object(0).GetType.ToString.Split("."c))
            UPanelGridPolozky.SkrytAZakazatEditTlacitka()
            UPanelGridPolozky.VypniVsetkoOkremTlace()
            UPanelGridPolozky.ZobrazitBarNadpis = False
            ' No edit form type is given, which matches the hidden edit buttons.
            UPanelGridPolozky.InitAsParent(Doklad.Polozky, Nothing, AWE, False, False, Nothing)
        End If
    End Sub
End Class
End Namespace
