' Ties toolbar buttons and grid shortcuts to catalog actions such as copying cards, the image
' panel, labels, serial numbers, prices and EAN lookup. Clicks and key presses call the same
' action methods. ZapniLenRezimPredaja sets a sale-mode flag that makes the panel view-only, hides
' two submenus and stops every grid shortcut. Most shortcuts first check the Enabled or Visibility
' state of the matching toolbar button.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win.bMDIMain
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.Docs

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKatalog
    Inherits uPanelGrid

#Region "Public vlastnosti"

#End Region

#Region "Premenne"

#End Region

#Region "Private premenne"


    ''' <summary>
    ''' Gives the inherited application data as the EcoSun data type, so settings such as
    ''' Nastavenia.GlobalOasis can be read directly.
    ''' </summary>
    Private ReadOnly Property ADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            Return oAplikaciaData
        End Get
    End Property

#End Region

#Region "Metody"
    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = ObneDor.EcoSun.Data.Konstanty.BackColorKatalog
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        KopirujKarty()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAltW.ItemClick
        ZapniVypniPanelObrazko()
    End Sub

    Private Sub BarButtonItemEtikety_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEtikety.ItemClick
        RobEtikety()
    End Sub

    Private Sub BarButtonVyrobneCisla_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonVyrobneCisla.ItemClick
        ZobrazGridVyrobnychCisel()
    End Sub

    ''' <summary>
    ''' The flag is set first, so from this point the grid key handler ignores all shortcuts, not
    ''' just the menus hidden below.
    ''' </summary>
    Public Sub ZapniLenRezimPredaja()
        RezimPredaja = True

        ZapniLenPrezeranie()
        BarSubItemFunkcieBase.Visibility = BarItemVisibility.Never
        BarSubItemDalsie.Visibility = BarItemVisibility.Never
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown

        ' In sale mode nothing is handled, whatever the modifiers.
        If RezimPredaja Then Exit Sub


        ' Not binds tighter than And, so this block runs for Alt without Ctrl, and Shift is not
        ' checked.
        If Not e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Keys.F8
                    ZmenCeny()
                Case Keys.F6
                    KopirujKarty()
                Case Keys.W
                    ZapniVypniPanelObrazko()
                Case Keys.V
                    If BarButtonVyrobneCisla.Enabled Then
                        ZobrazGridVyrobnychCisel()
                    End If
                Case Keys.J
                    If BarButtonItemEtikety.Enabled Then
                        RobEtikety()
                    End If

                Case Keys.M
                    ' Alt+M here and Ctrl+M below act only when multi-category cards are enabled
                    ' in the global settings; otherwise the key does nothing.
                    If ADE.Nastavenia.GlobalOasis.MultiKategorieNaKartach Then
                        FilterPodlaStromuKategorii()
                    End If

                Case Keys.C
                    If BarButtonPredajneCeny.Enabled Then
                        ' Alt+C and Alt+U open the same catalog card edit window in edit mode,
                        ' differing only in the FormParam string.
                        AplikaciaWin.MainForm.SpustEditOknoEditObj(EditKatalog, GetType(EditKatalogKarta), oAplikaciaWin, Nothing, EditMod.ModEdit, Nothing, Nothing, "", New FormParam(eAplikaciaTyp.NICH, "PREDAJNECENY"), Nothing, Me, True)
                    End If

                Case Keys.U
                    If BarButtonDoplnkoveUdaje.Enabled Then
                        AplikaciaWin.MainForm.SpustEditOknoEditObj(EditKatalog, GetType(EditKatalogKarta), oAplikaciaWin, Nothing, EditMod.ModEdit, Nothing, Nothing, "", New FormParam(eAplikaciaTyp.NICH, "DOPLNKOVEUDAJE"), Nothing, Me, True)
                    End If

                Case Keys.F7
                    If BarButtonItemVyskytKarty.Enabled Then
                        UkazVyskytKatalogKarty()
                    End If
            End Select
        End If

        If e.Control And Not e.Alt Then
            Select Case e.KeyCode
                Case Keys.M
                    If ADE.Nastavenia.GlobalOasis.MultiKategorieNaKartach Then
                        OtvorStromKategorii()
                    End If

                Case Keys.E
                    ZadajEAN()
            End Select
        End If

        ' Ctrl+Alt+E filters cards by EAN, while Ctrl+E alone calls ZadajEAN.
        If e.Control AndAlso e.Alt Then
            Select Case e.KeyCode
                Case Keys.E
                    FiltrujKartyPodlaEANu()
            End Select
        End If

        ' Ctrl+Shift presses also pass the Ctrl-only block above, but their keys do not overlap.
        ' PerformClick runs the button's own click handler, and the Visibility check keeps hidden
        ' buttons from firing.
        If e.Control AndAlso Not e.Alt AndAlso e.Shift Then
            Select Case e.KeyCode
                Case Keys.W
                    If BarButtonItemHromadnaZmenaPopisu.Visibility = BarItemVisibility.Always Then
                        BarButtonItemHromadnaZmenaPopisu.PerformClick()
                    End If

                Case Keys.A
                    If BarButtonItemHromadnePridanieObrazku.Visibility = BarItemVisibility.Always Then
                        BarButtonItemHromadnePridanieObrazku.PerformClick()
                    End If

            End Select
        End If

    End Sub


#End Region

End Class

End Namespace
