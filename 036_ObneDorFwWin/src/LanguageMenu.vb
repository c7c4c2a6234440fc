' Builds and shows a DevExpress popup menu of five languages and keeps a bLangImage picture
' control showing the chosen language's flag and tooltip. GetLangItem is the one mapping from
' eTypJazyka to a LanguageItem, and both menu building and image updates use it. Each ShowLangMenu
' overload clears the popup and rebuilds it in one of two modes. Mode 0 makes clickable items for
' a bLangImage; mode 1 makes check items under a header for an MDI bar manager. After rebuilding,
' the overload shows the popup. Clicking a mode 0 item updates the remembered bLangImage and calls
' its ZmenilParametre.
Imports DevExpress.Utils.Menu
Imports ObneDor.Fw.Base
Imports DevExpress.Utils

Public Class LanguageMenu
    Private BPopupMenu2 As New DXPopupMenu
    Private lNewDXMenuItem As DXMenuItem
    ''' <summary>
    ''' Stops CreateMenuLang from adding the items twice; GenMenu clears it before each rebuild.
    ''' </summary>
    Private MaMenuGenerovane As Boolean = False
    Public jeVCiselniku As Boolean = False
    Public aplikaciaData As ObneDor.Fw.Data.AplikaciaData
    Public noDisabled As Boolean = False

    Public Sub New()

    End Sub

    Public Sub New(laplikaciaData As Data.AplikaciaData)
        aplikaciaData = laplikaciaData
    End Sub
    ''' <summary>
    ''' The picture control last set or shown; OnItemClick updates this control.
    ''' </summary>
    Private odkazbLangImage As bLangImage

    Private Manager As New StandardExMenuManager

    ''' <summary>
    ''' Adds items in the fixed order Slovensky, Anglicky, Cesky, Nemecky, Ruski; Skratka picks the
    ''' item marked as current.
    ''' </summary>
    Public Sub CreateMenuLang(Skratka As Base.eTypJazyka)
        If Not MaMenuGenerovane Then
            MaMenuGenerovane = True
            CreateMenuItemMenu(GetLangItem(eTypJazyka.Slovensky), Skratka)
            CreateMenuItemMenu(GetLangItem(eTypJazyka.Anglicky), Skratka)
            CreateMenuItemMenu(GetLangItem(eTypJazyka.Cesky), Skratka)
            CreateMenuItemMenu(GetLangItem(eTypJazyka.Nemecky), Skratka)
            CreateMenuItemMenu(GetLangItem(eTypJazyka.Ruski), Skratka)
        End If
    End Sub


    ''' <summary>
    ''' Both NastavImage overloads store the control and set its AktualnyJazyk before refreshing the
    ''' picture, tooltip and cursor.
    ''' </summary>
    Public Sub NastavImage(lbLangImage As bLangImage, lLanguageItem As LanguageItem)
        odkazbLangImage = lbLangImage

        odkazbLangImage.AktualnyJazyk = lLanguageItem
        NastavImageExtracted(lLanguageItem)
    End Sub

    Private Sub NastavImageExtracted(ByVal lLanguageItem As LanguageItem)
        odkazbLangImage.BPictureEdit1.Image = lLanguageItem.Resources_flag
        odkazbLangImage.BPictureEdit1.ToolTip = String.Format("{0} ({1})", lLanguageItem.Pomenovanie, lLanguageItem.Skrtaka)
        odkazbLangImage.BPictureEdit1.Cursor = Cursors.Default
    End Sub

    Public Sub NastavImage(lbLangImage As bLangImage, ByVal Skratka As eTypJazyka)
        odkazbLangImage = lbLangImage
        Dim lLanguageItem = GetLangItem(Skratka)
        odkazbLangImage.AktualnyJazyk = lLanguageItem
        NastavImageExtracted(lLanguageItem)
    End Sub

    ''' <summary>
    ''' Returns a new LanguageItem on every call. Cesky, Nemecky and Ruski are built with True as
    ''' the last argument and the others with False. Any unlisted value gives an Ziadny item with a
    ''' placeholder image.
    ''' </summary>
    Public Shared Function GetLangItem(ByVal Skratka As eTypJazyka) As LanguageItem
        Dim LanguageItem1 As LanguageItem

        Select Case Skratka
            Case eTypJazyka.Cesky
                LanguageItem1 = New LanguageItem(eTypJazyka.Cesky, "Česky", My.Resources.Flag_CZ, True)
            Case eTypJazyka.Slovensky
                LanguageItem1 = New LanguageItem(eTypJazyka.Slovensky, "Slovensky", My.Resources.Flag_SK, False)
            Case eTypJazyka.Anglicky
                LanguageItem1 = New LanguageItem(eTypJazyka.Anglicky, "English", My.Resources.Flag_EN, False)
            Case eTypJazyka.Nemecky
                LanguageItem1 = New LanguageItem(eTypJazyka.Nemecky, "Deutsch", My.Resources.flag_GR, True)
            Case eTypJazyka.Ruski
                LanguageItem1 = New LanguageItem(eTypJazyka.Ruski, "Русский", My.Resources.Flag_RU, True)
            Case Else
                LanguageItem1 = New LanguageItem(eTypJazyka.Ziadny, "Noname", My.Resources.None_clip, False)
        End Select

        Return LanguageItem1
    End Function

    Private TypMenu As Integer = 0
    ''' <summary>
    ''' Clears the generated flag so CreateMenuLang really rebuilds; lTypMenu picks the item style
    ''' used by CreateMenuItemMenu.
    ''' </summary>
    Private Sub GenMenu(langskratka As Base.eTypJazyka, lTypMenu As Integer)
        MaMenuGenerovane = False
        TypMenu = lTypMenu
        CreateMenuLang(langskratka)
    End Sub


    Public Sub ShowLangMenu(lbLangImage As bLangImage, point1 As Point)
        ' Items are cleared first; otherwise each rebuild would add the five languages again.
        BPopupMenu2.Items.Clear()
        ' The current language comes from the control's AktualnyJazyk, and the control is stored
        ' so a click can update it.
        GenMenu(lbLangImage.AktualnyJazyk.TypJazyka, 0)
        odkazbLangImage = lbLangImage
        Manager.ShowPopupMenu(BPopupMenu2, lbLangImage.BPictureEdit1, point1)
        odkazbLangImage.BPictureEdit1.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Requires aplikaciaData, which the parameterless constructor leaves as Nothing. The header
    ''' item goes first, then the check items, and the current language comes from
    ''' SpolocneAppBase.SkratkaJazyka.
    ''' </summary>
    Public Sub ShowLangMenu(BarManagerMdi As DevExpress.XtraBars.BarManager)
        Dim Point2 As New Point
        ' The mouse position is read when this is called and used as the popup location.
        Point2 = Control.MousePosition
        BPopupMenu2.Items.Clear()
        lNewDXMenuItem = New DXMenuItem(My.Resources.Podporované_jazyky, Nothing) With {.BeginGroup = True}
        BPopupMenu2.Items.Add(lNewDXMenuItem)
        GenMenu(aplikaciaData.SpolocneAppBase.SkratkaJazyka, 1)
        BPopupMenu2.Show(BarManagerMdi, Nothing, Point2)
    End Sub
    ''' <summary>
    ''' Makes only the first check item start a group; GenMenu does not reset it, so it stays True
    ''' for the life of the instance.
    ''' </summary>
    Private prva As Boolean = False
    Private Sub CreateMenuItemMenu(lLanguageItem As LanguageItem, skratka As Base.eTypJazyka)
        ' Mode 0 items are wired to OnItemClick. Mode 1 items are check items with no click
        ' handler, checked when Zakazane is False. In both modes, Zakazane items are disabled.
        If TypMenu = 0 Then
            lNewDXMenuItem = New DXMenuItem(lLanguageItem.Popis, AddressOf OnItemClick, lLanguageItem.Resources_flag, Nothing, Nothing, Nothing)
            If lLanguageItem.Zakazane Then lNewDXMenuItem.Enabled = False
        Else
            lNewDXMenuItem = New DXMenuCheckItem(lLanguageItem.Popis, Not lLanguageItem.Zakazane, lLanguageItem.Resources_flag, Nothing)
            If lLanguageItem.Zakazane Then lNewDXMenuItem.Enabled = False
            If prva = False Then
                prva = True
                lNewDXMenuItem.BeginGroup = True
            End If
        End If
        ' The current language's caption gets a "* " prefix.
        If lLanguageItem.TypJazyka.Equals(skratka) Then lNewDXMenuItem.Caption = "* " & lNewDXMenuItem.Caption
        ' The Tag carries the LanguageItem that OnItemClick reads back.
        lNewDXMenuItem.Tag = lLanguageItem
        BPopupMenu2.Items.Add(lNewDXMenuItem)
    End Sub

    Private VybranaSkrata As String
    Private Sub OnItemClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Reads Tag late-bound from the clicked menu item.
        Dim lLanguageItem = sender.tag
        If Not lLanguageItem Is Nothing Then
            If Not odkazbLangImage Is Nothing Then NastavImage(odkazbLangImage, CType(lLanguageItem, LanguageItem))
            odkazbLangImage.ZmenilParametre()
        End If
    End Sub


End Class
