' Saves and restores the DevExpress look of the Windows application: the skin name, the
' color-mixer mask colors, the custom SVG palette and the default font. The save routines reload
' the current user. When that user has their own skin, they write to the user record; otherwise
' they write to the application's registry key. ZapnutieSkinov reads skin settings from the same
' two places at startup. IsSvgSkin decides whether the SVG palette or the mask colors are saved or
' loaded, so the skin name must be set before either loader runs.
#If DevExpress Then
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.Utils
Imports DevExpress.Utils.Svg
Imports System.Data
Imports Microsoft.Win32
Imports System.Management
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class PomZoznam
    Public NazVnor As String = ""
    Public NazVnorC As String = ""
    Public NazVnorSK As String = ""
    Public NazVnorEN As String = ""
End Class

Public Class Skin
    ''' <summary>
    ''' Fallback skin name when nothing is stored. It is also the only skin whose tab pane color is
    ''' overridden in ZapnutieSkinov.
    ''' </summary>
    Const STR_DevExpressStyle = "DevExpress Style"

    ''' <summary>
    ''' Saves the active skin name and, depending on the skin type, its palette or mask colors. Flat
    ''' style is saved as the marker "RDP", which ZapnutieSkinov turns back into flat,
    ''' animation-free settings; in that case no palette or mask colors are saved.
    ''' </summary>
    Public Shared Sub UlozAktualnySkin(ByVal lAplikaciaWin As AplikaciaWin)
        Dim lskin As String = UserLookAndFeel.Default.SkinName

        If UserLookAndFeel.Default.ActiveStyle = ActiveLookAndFeelStyle.Flat Then
            lskin = "RDP"
        ElseIf IsSvgSkin() Then
            UlozSvgPalette(lAplikaciaWin)
        Else
            UlozColorMixer(lAplikaciaWin, UserLookAndFeel.Default.SkinMaskColor, UserLookAndFeel.Default.SkinMaskColor2)
        End If

        Dim lUzivatel As tUzivatel = lAplikaciaWin.AplikaciaData.AktualnyUzivatel
        ' The user is reloaded before VlastnySkin is read, so the choice between user record and
        ' registry follows the stored flag.
        lUzivatel.DeepReloadBezKolekcii()
        If Not lUzivatel Is Nothing AndAlso lUzivatel.VlastnySkin Then
            lUzivatel.Skin = lskin
            lUzivatel.Uow.CommitChanges()
        Else
            ' Registry fallback, used when the user does not keep a personal skin.
            Registry.SetValue(Konstanty.GetRegKeyObneDor(lAplikaciaWin.AplikaciaData), "Skin", lskin)
        End If
    End Sub

    ''' <summary>
    ''' Font settings are always kept in the registry, never on the user record. The size is written
    ''' with the current culture's ToString, and ZapnutieSkinov reads it back with CSng under the
    ''' same culture, so 9.75 round-trips as "9.75" or "9,75".
    ''' </summary>
    Public Shared Sub UlozFontDefault(ByVal lAplikaciaWin As AplikaciaWin, ByVal lfont As Font)
        Dim lFontSIze As Single = lfont.Size
        Registry.SetValue(Konstanty.GetRegKeyObneDor(lAplikaciaWin.AplikaciaData), "FontSize", lFontSIze.ToString())
        Dim lFontName As String = lfont.Name
        Registry.SetValue(Konstanty.GetRegKeyObneDor(lAplikaciaWin.AplikaciaData), "FontName", lFontName)
    End Sub

    Public Shared Sub VymazFontDefault(ByVal lAplikaciaWin As AplikaciaWin)
        ' Opens HKCU Software\ObneDor\ plus the application abbreviation for writing. Any failure,
        ' such as a missing key or value, is swallowed, and whatever was deleted before the
        ' failure stays deleted.
        Dim lKey As RegistryKey = Registry.CurrentUser.OpenSubKey(String.Format("{0}{1}", "Software\ObneDor\", lAplikaciaWin.AplikaciaData.SpolocneAppData.SkratkaAplikacie), True)
        Try
            lKey.DeleteValue("FontSize")
            lKey.DeleteValue("FontName")
        Catch ex As Exception
        End Try
    End Sub

    'ulozenie SkinMaskColor a SkinMaskColor2
    Public Shared Sub UlozColorMixer(ByVal lAplikaciaWin As AplikaciaWin, SkinMaskColor As Color, SkinMaskColor2 As Color)
        Dim lUzivatel As tUzivatel = lAplikaciaWin.AplikaciaData.AktualnyUzivatel
        lUzivatel.DeepReloadBezKolekcii()

        If Not lUzivatel Is Nothing AndAlso lUzivatel.VlastnySkin Then
            ' Colors are stored as ARGB integers. NacitajColorMixer treats 0 as "not set" and then
            ' keeps the skin's own mask color.
            lUzivatel.SkinMaskColor = SkinMaskColor.ToArgb()
            lUzivatel.SkinMaskColor2 = SkinMaskColor2.ToArgb()
            lUzivatel.Uow.CommitChanges()
        Else
            Registry.SetValue(Konstanty.GetRegKeyObneDor(lAplikaciaWin.AplikaciaData), "SkinMaskColor", SkinMaskColor.ToArgb())
            Registry.SetValue(Konstanty.GetRegKeyObneDor(lAplikaciaWin.AplikaciaData), "SkinMaskColor2", SkinMaskColor2.ToArgb())
        End If
    End Sub

    Public Shared Sub ZapnutieSkinov(
            ByVal lAplikaciaWin As AplikaciaWin,
            ByVal uzivatel As tUzivatel,
            Optional ByVal rdp As Boolean = False)

        ' The current default font supplies the fallbacks, so if the registry has no font values
        ' the font stays as it is.
        Dim lFont As Font = AppearanceObject.DefaultFont
        Dim FontSize As String = lFont.Size.ToString
        Dim FontName As String = lFont.Name

        'precitane z registra
        FontSize = CStr(Registry.GetValue(Konstanty.GetRegKeyObneDor(lAplikaciaWin.AplikaciaData), "FontSize", FontSize))
        ' Registry.GetValue returns Nothing when the key itself is missing, and CStr keeps it
        ' Nothing, which the check below catches.
        FontName = CStr(Registry.GetValue(Konstanty.GetRegKeyObneDor(lAplikaciaWin.AplikaciaData), "FontName", FontName))

        If Not String.IsNullOrEmpty(FontSize) And Not String.IsNullOrEmpty(FontName) Then
            Try
                ' An unparsable size throws here and is ignored. The limit below means a stored
                ' size of 24 is skipped and the current font stays.
                Dim lSize As Single = CSng(FontSize)
                'toto obmedzenie, pretoze prilis velky font rozbije rozlozenie formularov
                If lSize <= 20 Then
                    AppearanceObject.DefaultFont = New Font(FontName, lSize)
                    AppearanceObject.DefaultMenuFont = New Font(FontName, lSize)
                End If
            Catch ex As Exception
            End Try
        End If

        ' Bonus skins and the skins in the assembly holding TeltaVia are registered before
        ' SkinName is assigned, so names stored from those skins can be resolved.
        BonusSkins.Register()

        Dim _assemblyWithSkins As Reflection.Assembly = GetType(TeltaVia).Assembly
        DevExpress.Skins.SkinManager.[Default].RegisterAssembly(_assemblyWithSkins)

        Dim mySkin As String
        If Not uzivatel Is Nothing AndAlso uzivatel.VlastnySkin Then
            mySkin = uzivatel.Skin
        Else
            mySkin = CStr(Registry.GetValue(Konstanty.GetRegKeyObneDor(lAplikaciaWin.AplikaciaData), "Skin", STR_DevExpressStyle))
        End If

        ' A user record may hold an empty skin name; this falls back to the default style just as
        ' a missing registry value would.
        If String.IsNullOrEmpty(mySkin) Then
            mySkin = STR_DevExpressStyle
        End If

        UserLookAndFeel.Default.SkinName = mySkin

        ' IsSvgSkin reads the SkinName set just above, so this choice depends on that assignment
        ' coming first.
        If IsSvgSkin() Then
            NacitajSvgPalette(lAplikaciaWin, uzivatel)
        Else
            NacitajColorMixer(lAplikaciaWin, uzivatel)
        End If

        Application.EnableVisualStyles()

        'povolovanie skinov na form-e
        SkinManager.EnableFormSkins()

        ' Forces the look-and-feel change to apply first; the tab pane center color is then
        ' overwritten only for the default style.
        LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        If mySkin = STR_DevExpressStyle Then
            Dim lSkin As DevExpress.Skins.Skin = TabSkins.GetSkin(UserLookAndFeel.Default.ActiveLookAndFeel)
            Dim lSkinElement = lSkin(TabSkins.SkinTabPane)
            lSkinElement.Color.SolidImageCenterColor = Color.FromArgb(235, 236, 239)
        End If

        ' Applies when the stored skin is the "RDP" marker or the caller requests it. It turns off
        ' animations, form skins, shadows and Windows visual styles, and switches to flat style.
        If mySkin = "RDP" Or rdp Then
            DevExpress.XtraBars.Controls.Animator.AllowFadeAnimation = False
            DevExpress.XtraEditors.WindowsFormsSettings.AllowHoverAnimation = DefaultBoolean.False
            SkinManager.DisableFormSkins()
            SkinManager.DisableMdiFormSkins()
            UserLookAndFeel.Default.SetFlatStyle()
            DevExpress.XtraBars.BarAndDockingController.Default.PropertiesBar.MenuAnimationType = DevExpress.XtraBars.AnimationType.None
            DevExpress.XtraBars.BarAndDockingController.Default.PropertiesBar.SubmenuHasShadow = False
            DevExpress.XtraBars.BarAndDockingController.Default.PropertiesBar.AllowLinkLighting = False
            Application.VisualStyleState = Windows.Forms.VisualStyles.VisualStyleState.NoneEnabled
        End If
    End Sub

    ''' <summary>
    ''' Both sources are reduced to strings. Empty or "0" leaves the skin's mask color untouched.
    ''' For example, a stored -16776961 is 0xFF0000FF, which Color.FromArgb turns into opaque blue.
    ''' </summary>
    Public Shared Sub NacitajColorMixer(ByVal lAplikaciaWin As AplikaciaWin, ByVal uzivatel As tUzivatel)
        Dim SkinMaskColor As String
        Dim SkinMaskColor2 As String

        If Not uzivatel Is Nothing AndAlso uzivatel.VlastnySkin Then
            SkinMaskColor = uzivatel.SkinMaskColor.ToString
            SkinMaskColor2 = uzivatel.SkinMaskColor2.ToString
        Else
            SkinMaskColor = CStr(Registry.GetValue(Konstanty.GetRegKeyObneDor(lAplikaciaWin.AplikaciaData), "SkinMaskColor", "0"))
            SkinMaskColor2 = CStr(Registry.GetValue(Konstanty.GetRegKeyObneDor(lAplikaciaWin.AplikaciaData), "SkinMaskColor2", "0"))
        End If

        If Not String.IsNullOrEmpty(SkinMaskColor) AndAlso SkinMaskColor <> "0" Then UserLookAndFeel.Default.SkinMaskColor = Color.FromArgb(CInt(SkinMaskColor))
        If Not String.IsNullOrEmpty(SkinMaskColor2) AndAlso SkinMaskColor2 <> "0" Then UserLookAndFeel.Default.SkinMaskColor2 = Color.FromArgb(CInt(SkinMaskColor2))
    End Sub

    ''' <summary>
    ''' Finds the custom palette's name by matching the active custom palette object by reference
    ''' among the skin's named custom palettes. When no custom palette is active, an empty string is
    ''' stored.
    ''' </summary>
    Public Shared Sub UlozSvgPalette(ByVal lAplikaciaWin As AplikaciaWin)
        Dim lCommonSkin As DevExpress.Skins.Skin = CommonSkins.GetSkin(UserLookAndFeel.Default)
        Dim lCustomPalette As SvgPalette = lCommonSkin.SvgPalettes(DevExpress.Skins.Skin.DefaultSkinPaletteName).CustomPalette

        Dim lskin As String = ""

        If Not lCustomPalette Is Nothing Then
            lskin = lCommonSkin.CustomSvgPalettes.FirstOrDefault(Function(jj) jj.Value Is lCustomPalette).Key.Name
        End If

        Dim lUzivatel As tUzivatel = lAplikaciaWin.AplikaciaData.AktualnyUzivatel
        lUzivatel.DeepReloadBezKolekcii()
        If Not lUzivatel Is Nothing AndAlso lUzivatel.VlastnySkin Then
            lUzivatel.SvgPalette = lskin
            lUzivatel.Uow.CommitChanges()
        Else
            Registry.SetValue(Konstanty.GetRegKeyObneDor(lAplikaciaWin.AplikaciaData), "SvgPalette", lskin)
        End If
    End Sub

    ''' <summary>
    ''' Looks up the stored name in the skin's custom palettes and applies it as the default
    ''' palette's custom palette. An empty name leaves the skin's standard palette in place.
    ''' </summary>
    Public Shared Sub NacitajSvgPalette(ByVal lAplikaciaWin As AplikaciaWin, ByVal uzivatel As tUzivatel)
        Dim lskin As String

        If Not uzivatel Is Nothing AndAlso uzivatel.VlastnySkin Then
            lskin = uzivatel.SvgPalette
        Else
            lskin = CStr(Registry.GetValue(Konstanty.GetRegKeyObneDor(lAplikaciaWin.AplikaciaData), "SvgPalette", ""))
        End If

        If Not String.IsNullOrEmpty(lskin) Then
            Dim lCommonSkin As DevExpress.Skins.Skin = CommonSkins.GetSkin(UserLookAndFeel.Default)
            Dim lSvgPalette As SvgPalette = lCommonSkin.CustomSvgPalettes(lskin)
            lCommonSkin.SvgPalettes(DevExpress.Skins.Skin.DefaultSkinPaletteName).SetCustomPalette(lSvgPalette, False)
        End If
    End Sub

    ''' <summary>
    ''' Exact, case-sensitive comparison with the skin name.
    ''' </summary>
    Public Shared Function IsBezier() As Boolean
        Return UserLookAndFeel.Default.SkinName = "The Bezier"
    End Function

    ''' <summary>
    ''' Skins that SkinCollectionHelper places in the Default category are handled through SVG
    ''' palettes; all others go through the mask colors.
    ''' </summary>
    Public Shared Function IsSvgSkin() As Boolean
        Dim lSkinCategory As SkinCategory = SkinCollectionHelper.GetSkinCategory(UserLookAndFeel.Default.SkinName)
        Return lSkinCategory = SkinCategory.Default
    End Function

    ''' <summary>
    ''' Under The Bezier these color getters read fixed positions in the active palette (9 here, 7
    ''' and 10 below). Under other skins they return the application's constant colors.
    ''' </summary>
    Public Shared Function GetFarbaFocusedRow() As Color
        If IsBezier() Then
            Return GetPalette().Colors(9).Value
        Else
            Return AplikaciaBase.FarbaFocusedControl
        End If
    End Function

    Public Shared Function GetFarbaNadpis() As Color
        If IsBezier() Then
            Return GetPalette().Colors(7).Value
        Else
            Return Konstanty.BackColorNadpis
        End If
    End Function

    Public Shared Function GetFarbaFocusedControl() As Color
        If IsBezier() Then
            Return GetPalette().Colors(10).Value
        Else
            Return AplikaciaBase.FarbaFocusedControl
        End If
    End Function

    ''' <summary>
    ''' Returns the custom palette when one is active, otherwise the skin's default palette, so
    ''' callers get the palette that is currently shown.
    ''' </summary>
    Public Shared Function GetPalette() As SvgPalette
        Dim lSkin As DevExpress.Skins.Skin = CommonSkins.GetSkin(UserLookAndFeel.Default)
        Dim lSvgPalette As SvgPalette = lSkin.SvgPalettes(DevExpress.Skins.Skin.DefaultSkinPaletteName).CustomPalette

        If lSvgPalette Is Nothing Then
            lSvgPalette = lSkin.SvgPalettes(DevExpress.Skins.Skin.DefaultSkinPaletteName)
        End If

        Return lSvgPalette
    End Function
End Class
#End If
