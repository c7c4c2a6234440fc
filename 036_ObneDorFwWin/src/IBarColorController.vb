Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars.ViewInfo

Public Interface IBarColorController


    ''' <summary>
    ''' Mozete si modifikovaz vzhlad tlacidle, napr. nastavit farbu, velkost, ...
    ''' Priklad: 
    ''' Private Sub BarColorController_CustomDrawBar(e As GraphicsInfoArgs, info As BarControlViewInfo, sourceInfo As Object, ByRef handled As Boolean) Implements ICL.IBarColorController.CustomDrawBar
    '''         'Zmena farby pre vybrateľné menu
    '''         Dim menuInfo = TryCast(info, BarLinkViewInfo)
    '''         If menuInfo Is Nothing Then Return
    '''         Dim text = menuInfo.GetDisplayText
    '''         Dim textSize = GetCurrentTextSize(e.Graphics, text, 0)
    '''         Dim bounds = CalcContentBounds(info.ContentRectangle, textSize + New Size(0, 1), menuInfo.HorzAlignment, menuInfo.VertAlignment)
    '''         Dim colorString = text
    '''         If colorString.IsKnownColor Then
    '''             Dim textColor = Color.FromName(colorString)
    '''             using Brush br = New SolidBrush(textColor)
    '''            e.Graphics.FillRectangle(br, bounds)
    '''             DrawShadowedText(e.Graphics, text, bounds,textColor)
    '''             handled = True
    '''         End If
    '''     End Sub
    ''' Kde pri aktualizacii menu je potrebne volat metodu SetEvents2CustomDraw, kde sa nastavi metoda CustomDrawBar, ktora nastavuje vykreslovanie 
    ''' Vid runModule a aktualizacia menu v XXXBarController.
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="info"></param>
    ''' <param name="sourceInfo"></param>
    ''' <param name="handled"></param>
    ''' <remarks></remarks>
    Sub CustomDrawBar(e As GraphicsInfoArgs, info As BarControlViewInfo, sourceInfo As Object, ByRef handled As Boolean)

End Interface
