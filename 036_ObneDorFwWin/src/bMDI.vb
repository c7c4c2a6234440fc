Public Class bMDI

#Region "Inicializacia"

    Public OknoPrve As frmMdiChildPrve

#End Region

#Region "Pomocne"

    ''' <summary>
    ''' Links every item of the source bar to the start of the target bar, in source order and ahead
    ''' of the target's own items; the items are shared by both bars, not duplicated.
    ''' </summary>
    Private Sub HlavneMenuSpojit(ByVal MenuCielove As DevExpress.XtraBars.Bar, ByVal MenuZdrojove As DevExpress.XtraBars.Bar)
        'Pomocna premenna
        Dim Index As Integer = 0
        'Prekopirovanie vsetkych PoloziekMenu z Menu do HlavneMenu
        BarManager.ForceInitialize()
        For Each Polozka As DevExpress.XtraBars.BarItemLink In MenuZdrojove.ItemLinks
            ' Index keeps source order; inserting at 0 every time would reverse it.
            MenuCielove.ItemLinks.Insert(Index, Polozka.Item)
            Index += 1
        Next
    End Sub

#End Region

#Region "Udalosti"

    Private Sub bMDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Pokial sa jedna o MDICHILD formular, ktory sa nachadza v Dizajnera a otvori ho Dizajner
        If ObneDor.Fw.Base.Systemove.IsDesignMode = True Then Exit Sub
        'Prekopiruj vsetky polozky hlavneho menu do viditelneho
        HlavneMenuSpojit(BarHlavneMenu, BarHlavneMenuDump)
        'Inicializuj runtime moznosti menenia SKINU pre pouzivatela.
        DevExpress.XtraBars.Helpers.SkinHelper.InitSkinPopupMenu(BarSubItemSkiny)
        'INICIALIZACIA
        'Pridaj Prvé MDI okno
        OknoPrve = New frmMdiChildPrve(AplikaciaWin)
        ' Must be set before Show, so the window opens as a tab rather than as a separate window.
        OknoPrve.MdiParent = Me
        'Zobraz Prvé MDI okno
        OknoPrve.Show()
    End Sub

    Private Sub BarButtonItemVzdialenaPomoc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVzdialenaPomoc.ItemClick
        Dim NastrojVzdialenaPomoc As New VzdialenaPomoc(AplikaciaData)
        NastrojVzdialenaPomoc.Spust(eVzdialenaPomoc.PonuknutVyber)
    End Sub

#Region "Nastavenie Prazdnej Ikonky"

    Private Sub BXtraTabbedMdiManager_PageAdded(ByVal sender As Object, ByVal e As DevExpress.XtraTabbedMdi.MdiTabPageEventArgs) Handles BXtraTabbedMdiManager.PageAdded
        ' Only pages without a caption get the default icon.
        If String.IsNullOrEmpty(e.Page.Text) Then
            e.Page.Image = My.Resources.ObneDor16
        End If
    End Sub

#End Region

#Region "Nastavenie SKINov"

    Private Sub BarSubItemSkiny_LinkAdded(ByVal sender As Object, ByVal e As DevExpress.XtraBars.LinkEventArgs) Handles BarSubItemSkiny.LinkAdded
        'Skopiruj substituenta skinose
        If TypeOf e.Link Is DevExpress.XtraBars.BarSubItemLink Then
            'Ak je substituent skin, ktory nahadza vlastne dalsie skinoSKINy do MENU, vtedy sa musi mapovat inak
            For Each Odkaz As DevExpress.XtraBars.BarItemLink In DirectCast(e.Link.Item, DevExpress.XtraBars.BarSubItem).ItemLinks
                ' Only items already in the submenu at this moment get the handler.
                AddHandler Odkaz.Item.ItemClick, AddressOf Me.BarSubItemSkiny_Click
            Next
        Else
            'Je to jediná polozka s nastavovanim skin, vtedy iba pridaj obsluhu udalosti
            AddHandler e.Link.Item.ItemClick, AddressOf Me.BarSubItemSkiny_Click
        End If
    End Sub

    Private Sub BarSubItemSkiny_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Only logs the choice.
        System.Diagnostics.Debug.Print(String.Format("Zvolený skin: {0}", e.Link.Caption))
    End Sub

#End Region

#Region "Systemove informacie"

    Private Sub BarButtonItemSystemInfo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSystemInfo.ItemClick
        Info.ZobrazitText("Systémové informácie", SystemoveInfo.Vrat(AplikaciaData))
    End Sub

#End Region

#Region "O Aplikácii"

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        AplikaciaWin.About()
    End Sub

#End Region

#End Region

End Class
