' Grid panel built on uPanelGrid that takes its bar colour from Konstanty.BackColorOsoby and hands
' the email and object-tree actions to frmMDIEcoSunMain, passing the panel's application object
' and, for email, its grid view. On load outside design mode it sets tree bar items only when
' hosted by a GridOsoba form. PoInit shows the mail button before base initialization.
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

Public Class uPanelGridOsoba
    Inherits uPanelGrid


    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Overrides override override"

    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorOsoby
    End Sub

    Public Overrides Sub posliEmailom()
        frmMDIEcoSunMain.posliEmailomObject(oAplikaciaWin, Me.GridView)
    End Sub

#Region "strom objektu"

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        frmMDIEcoSunMain.ZobrazStromObjektu(Me, oAplikaciaWin, Nothing, False)
    End Sub
#End Region

    Private Sub uPanelGridOsoba_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            ' With no parent form the null-conditional yields Nothing, so no tree items are set;
            ' forms derived from GridOsoba also fail this exact-type check.
            If Me.ParentForm?.GetType() Is GetType(GridOsoba) Then
                NastavTreeBarItems(String.Format(ml_string(2448, "Strom {0}"), EcoSun.Data.Konstanty.STR_Osoby), 5)
            End If
        End If
    End Sub

    Public Overrides Sub PoInit()
        BarButtonItemMail.Visibility = BarItemVisibility.Always
        MyBase.PoInit()
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The koho argument is not used; the base gets the fixed key only when the lowercased menu
        ' text equals "crm" (so "CRM" matches), otherwise nothing is called.
        If Not IsNothing(AplikaciaWin.MainForm.MenuText) AndAlso String.Equals(AplikaciaWin.MainForm.MenuText.ToLower, "crm") Then
            MyBase.NastavViditelnostZalozky("CrmModulyOsoby")
        End If
    End Sub
#End Region

End Class
