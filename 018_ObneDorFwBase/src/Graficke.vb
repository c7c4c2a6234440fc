Imports System.Drawing.Drawing2D

''' <summary> Kreslenie malých ikon (kruhové a koláčové značky na mapu). </summary>
Partial Public Class Graficke

    ''' <summary>Tabs of tabbed windows are laid out in several rows (the user's graphic setting).</summary>
    Public Shared Property MultilineTabs As Boolean

    ''' <summary>Whether two icons show the same picture (same size and pixels); when one is missing the answer is lChybajuceAkoRovnake.</summary>
    Public Shared Function SuIkonyRovnake(ByVal pIkona1 As Icon, ByVal pIkona2 As Icon, ByVal lChybajuceAkoRovnake As Boolean) As Boolean
        If pIkona1 Is Nothing OrElse pIkona2 Is Nothing Then Return lChybajuceAkoRovnake
        If ReferenceEquals(pIkona1, pIkona2) Then Return True
        If pIkona1.Size <> pIkona2.Size Then Return False
        Using b1 = pIkona1.ToBitmap(), b2 = pIkona2.ToBitmap()
            For y = 0 To b1.Height - 1
                For x = 0 To b1.Width - 1
                    If b1.GetPixel(x, y) <> b2.GetPixel(x, y) Then Return False
                Next
            Next
        End Using
        Return True
    End Function

    ''' <summary> Vyplnený kruh danej farby s tmavým okrajom, na priehľadnom pozadí. </summary>
    Public Shared Function VratKruhovuIkonu(ByVal pFarba As Color, ByVal pVelkost As Integer) As Image
        Dim bmp As New Bitmap(pVelkost, pVelkost)
        Using g As Graphics = Graphics.FromImage(bmp), stetec As New SolidBrush(pFarba), pero As New Pen(ControlPaint.Dark(pFarba), 2)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.FillEllipse(stetec, 1, 1, pVelkost - 3, pVelkost - 3)
            g.DrawEllipse(pero, 1, 1, pVelkost - 3, pVelkost - 3)
        End Using
        Return bmp
    End Function

    ''' <summary> Kruhová ikona s číslom v strede (biele písmo na tmavej, čierne na svetlej farbe). </summary>
    Public Shared Function VratKruhovuIkonuCislo(ByVal pFarba As Color, ByVal pVelkost As Integer, ByVal pCislo As Integer) As Image
        Dim bmp As Image = VratKruhovuIkonu(pFarba, pVelkost)
        Using g As Graphics = Graphics.FromImage(bmp), pismo As New Font(FontFamily.GenericSansSerif, pVelkost / 3.0F, FontStyle.Bold, GraphicsUnit.Pixel),
              stetec As New SolidBrush(If(Systemove.TmavaFarba(pFarba), Color.White, Color.Black)),
              format As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            g.TextRenderingHint = Text.TextRenderingHint.AntiAlias
            g.DrawString(pCislo.ToString, pismo, stetec, New RectangleF(0, 0, pVelkost, pVelkost), format)
        End Using
        Return bmp
    End Function

    ''' <summary> Kruh rozdelený na rovnaké výseče, jedna výseč na farbu; bez farieb prázdna ikona. </summary>
    Public Shared Function VratKolacovuIkonu(ByVal pFarby As List(Of Color), ByVal pVelkost As Integer) As Image
        Dim bmp As New Bitmap(pVelkost, pVelkost)
        If pFarby Is Nothing OrElse pFarby.Count = 0 Then Return bmp
        Using g As Graphics = Graphics.FromImage(bmp), pero As New Pen(Color.DimGray, 1)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim uhol As Single = 360.0F / pFarby.Count
            For i As Integer = 0 To pFarby.Count - 1
                Using stetec As New SolidBrush(pFarby(i))
                    g.FillPie(stetec, 1, 1, pVelkost - 3, pVelkost - 3, -90 + i * uhol, uhol)
                End Using
            Next
            g.DrawEllipse(pero, 1, 1, pVelkost - 3, pVelkost - 3)
        End Using
        Return bmp
    End Function


    ''' <summary> Obrázok zo súboru; súbor ostane voľný (obrázok sa skopíruje do pamäte). </summary>
    Public Shared Function ImageFromFile(ByVal pSubor As String) As Image
        Using fs As New IO.FileStream(pSubor, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite), obr As Image = Image.FromStream(fs)
            Return New Bitmap(obr)
        End Using
    End Function
End Class
