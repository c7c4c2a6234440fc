' Grid panel built on uPanelGrid that takes its bar colour from Konstanty.BackColorPrevadzky and
' sends email and object-tree actions to frmMDIEcoSunMain with the panel's application object.
' Unlike the Osoba panel, it sets tree bar items on every load outside design mode, whatever form
' hosts it.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports FinstatApi
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler

Public Class uPanelGridPrevadzka
    Inherits uPanelGrid


    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Overrides override override"

    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPrevadzky
    End Sub

    Public Overrides Sub posliEmailom()
        frmMDIEcoSunMain.posliEmailomObject(oAplikaciaWin, Me.GridView)
    End Sub

#Region "strom objektu"

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        frmMDIEcoSunMain.ZobrazStromObjektu(Me, oAplikaciaWin, Nothing, False)
    End Sub
#End Region

    Private Sub uPanelGridPrevadzka_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            NastavTreeBarItems(ml_string(2453, "Strom prevádzky"), 5)
        End If
    End Sub

    Public Overrides Sub PoInit()
        ' Set before MyBase.PoInit runs, ahead of the base initialization.
        BarButtonItemMail.Visibility = BarItemVisibility.Always
        MyBase.PoInit()
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The koho argument is not used; the base is called with the fixed key only when the
        ' lowercased menu text is "crm", and with no menu text nothing is called.
        If Not IsNothing(AplikaciaWin.MainForm.MenuText) AndAlso String.Equals(AplikaciaWin.MainForm.MenuText.ToLower, "crm") Then
            MyBase.NastavViditelnostZalozky("CrmModulyPrevadzky")
        End If
    End Sub
#End Region

End Class
