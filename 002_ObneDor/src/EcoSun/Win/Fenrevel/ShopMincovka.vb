' A panel of fifteen coin and banknote buttons from 1 cent up to 500 euros, laid out in a 3-row by
' 5-column grid that stretches to fill the control. Each click raises ClickNaEuro with that
' button's value in euros, so the host only has to handle one event. The Resize handler calls
' PrepocitajPozicie, which recomputes every button's position and size from the current Width and
' Height. Values rise left to right and then top to bottom: the top row is 1–20 cents, the middle
' row is 50 cents to 10 euros, and the bottom row is 20–500 euros.
Namespace EcoSun.Win.Fenrevel
Public Class ShopMincovka

    ''' <summary>
    ''' Kolko is the amount in euros as a Decimal, so cent values such as 0.05 stay exact when the
    ''' host adds them up.
    ''' </summary>
    Public Event ClickNaEuro(Kolko As Decimal)

    ''' <summary>
    ''' Uses a fixed margin R of 3 pixels. Every button gets the same size, and the outer buttons
    ''' sit R pixels from each edge of the control.
    ''' </summary>
    Private Sub PrepocitajPozicie()
        Dim R As Integer = 3
        ' "/" returns a Double, and assigning it to an Integer rounds to the nearest whole number,
        ' with ties going to the even one. For example, Width 500 gives (500-24)/5 = 95.2, which
        ' becomes 95.
        Dim SirkaNawykilo5tlacidla As Integer = (Me.Width - R * 8) / 5
        Dim VyskaNa3Riadky As Integer = (Me.Height - R * 5) / 3

        ' This is the step between column lefts, not a width. It is chosen so that R + 4*step +
        ' button width comes out at Width - R. For example, with Width 500: (500-95-6)/4 = 99.75,
        ' which becomes 100, so the lefts are 3, 103, 203, 303, 403 and the buttons have 5 pixel
        ' gaps between them.
        Dim SirkaOstavajucaPre4stlpce As Integer = (Me.Width - SirkaNawykilo5tlacidla - 2 * R) / 4
        ' Works the same way vertically. With Height 200, the row height is 62 and the step is
        ' (200-62-6)/2 = 66, so the tops are 3, 69, 135 and the last row ends at 197.
        Dim Vyska_2prechodove_radky As Integer = (Me.Height - VyskaNa3Riadky - 2 * R) / 2

        'ukotvit prvy stlpec tlacidiel
        cmdCent01.Left = R
        cmdCent02.Left = R + SirkaOstavajucaPre4stlpce
        cmdCent05.Left = R + SirkaOstavajucaPre4stlpce * 2
        cmdCent10.Left = R + SirkaOstavajucaPre4stlpce * 3
        cmdCent20.Left = R + SirkaOstavajucaPre4stlpce * 4

        ' The second and third rows reuse the first row's lefts, so each column stays aligned even
        ' if the step is later changed.
        cmdCent50.Left = cmdCent01.Left
        cmdEuro01.Left = cmdCent02.Left
        cmdEuro02.Left = cmdCent05.Left
        cmdEuro05.Left = cmdCent10.Left
        cmdEuro10.Left = cmdCent20.Left

        cmdEuro20.Left = cmdCent01.Left
        cmdEuro50.Left = cmdCent02.Left
        cmdEuro100.Left = cmdCent05.Left
        cmdEuro200.Left = cmdCent10.Left
        cmdEuro500.Left = cmdCent20.Left

        'vsetkym butonom nastavit Rovnaku sirku
        cmdCent01.Width = SirkaNawykilo5tlacidla
        cmdCent02.Width = SirkaNawykilo5tlacidla
        cmdCent05.Width = SirkaNawykilo5tlacidla
        cmdCent10.Width = SirkaNawykilo5tlacidla
        cmdCent20.Width = SirkaNawykilo5tlacidla
        cmdCent50.Width = SirkaNawykilo5tlacidla
        cmdEuro01.Width = SirkaNawykilo5tlacidla
        cmdEuro02.Width = SirkaNawykilo5tlacidla
        cmdEuro05.Width = SirkaNawykilo5tlacidla
        cmdEuro10.Width = SirkaNawykilo5tlacidla
        cmdEuro20.Width = SirkaNawykilo5tlacidla
        cmdEuro50.Width = SirkaNawykilo5tlacidla
        cmdEuro100.Width = SirkaNawykilo5tlacidla
        cmdEuro200.Width = SirkaNawykilo5tlacidla
        cmdEuro500.Width = SirkaNawykilo5tlacidla

        'ukotvit vrchny riadok
        cmdCent01.Top = R
        cmdCent02.Top = R
        cmdCent05.Top = R
        cmdCent10.Top = R
        cmdCent20.Top = R

        'ukotvit druhy riadok
        cmdCent50.Top = cmdCent01.Top + Vyska_2prechodove_radky
        cmdEuro01.Top = cmdCent02.Top + Vyska_2prechodove_radky
        cmdEuro02.Top = cmdCent05.Top + Vyska_2prechodove_radky
        cmdEuro05.Top = cmdCent10.Top + Vyska_2prechodove_radky
        cmdEuro10.Top = cmdCent20.Top + Vyska_2prechodove_radky

        'ukotvit treti riadok
        cmdEuro20.Top = cmdCent01.Top + Vyska_2prechodove_radky * 2
        cmdEuro50.Top = cmdCent02.Top + Vyska_2prechodove_radky * 2
        cmdEuro100.Top = cmdCent05.Top + Vyska_2prechodove_radky * 2
        cmdEuro200.Top = cmdCent10.Top + Vyska_2prechodove_radky * 2
        cmdEuro500.Top = cmdCent20.Top + Vyska_2prechodove_radky * 2

        'Vsetkym butonom nastavit rovnaku vysku
        cmdCent01.Height = VyskaNa3Riadky
        cmdCent02.Height = VyskaNa3Riadky
        cmdCent05.Height = VyskaNa3Riadky
        cmdCent10.Height = VyskaNa3Riadky
        cmdCent20.Height = VyskaNa3Riadky

        cmdCent50.Height = VyskaNa3Riadky
        cmdEuro01.Height = VyskaNa3Riadky
        cmdEuro02.Height = VyskaNa3Riadky
        cmdEuro05.Height = VyskaNa3Riadky
        cmdEuro10.Height = VyskaNa3Riadky

        cmdEuro20.Height = VyskaNa3Riadky
        cmdEuro50.Height = VyskaNa3Riadky
        cmdEuro100.Height = VyskaNa3Riadky
        cmdEuro200.Height = VyskaNa3Riadky
        cmdEuro500.Height = VyskaNa3Riadky
    End Sub

    ''' <summary>
    ''' Each handler sends a fixed Decimal literal. To change a button's value, edit only its
    ''' handler; the layout does not depend on it.
    ''' </summary>
    Private Sub cmdCent01_Click(sender As Object, e As EventArgs) Handles cmdCent01.Click
        RaiseEvent ClickNaEuro(0.01D)
    End Sub

    Private Sub cmdCent02_Click(sender As Object, e As EventArgs) Handles cmdCent02.Click
        RaiseEvent ClickNaEuro(0.02D)
    End Sub

    Private Sub cmdCent05_Click(sender As Object, e As EventArgs) Handles cmdCent05.Click
        RaiseEvent ClickNaEuro(0.05D)
    End Sub

    Private Sub cmdCent10_Click(sender As Object, e As EventArgs) Handles cmdCent10.Click
        RaiseEvent ClickNaEuro(0.1D)
    End Sub

    Private Sub cmdCent20_Click(sender As Object, e As EventArgs) Handles cmdCent20.Click
        RaiseEvent ClickNaEuro(0.2D)
    End Sub

    Private Sub cmdCent50_Click(sender As Object, e As EventArgs) Handles cmdCent50.Click
        RaiseEvent ClickNaEuro(0.5D)
    End Sub

    Private Sub cmdEuro01_Click(sender As Object, e As EventArgs) Handles cmdEuro01.Click
        RaiseEvent ClickNaEuro(1D)
    End Sub

    Private Sub cmdEuro02_Click(sender As Object, e As EventArgs) Handles cmdEuro02.Click
        RaiseEvent ClickNaEuro(2D)
    End Sub

    Private Sub cmdEuro05_Click(sender As Object, e As EventArgs) Handles cmdEuro05.Click
        RaiseEvent ClickNaEuro(5D)
    End Sub

    Private Sub cmdEuro10_Click(sender As Object, e As EventArgs) Handles cmdEuro10.Click
        RaiseEvent ClickNaEuro(10D)
    End Sub

    Private Sub cmdEuro20_Click(sender As Object, e As EventArgs) Handles cmdEuro20.Click
        RaiseEvent ClickNaEuro(20D)
    End Sub

    Private Sub cmdEuro50_Click(sender As Object, e As EventArgs) Handles cmdEuro50.Click
        RaiseEvent ClickNaEuro(50D)
    End Sub

    Private Sub cmdEuro100_Click(sender As Object, e As EventArgs) Handles cmdEuro100.Click
        RaiseEvent ClickNaEuro(100D)
    End Sub

    Private Sub cmdEuro200_Click(sender As Object, e As EventArgs) Handles cmdEuro200.Click
        RaiseEvent ClickNaEuro(200D)
    End Sub

    Private Sub cmdEuro500_Click(sender As Object, e As EventArgs) Handles cmdEuro500.Click
        RaiseEvent ClickNaEuro(500D)
    End Sub

    ''' <summary>
    ''' The layout is recomputed only here. A size change that does not raise Resize leaves the
    ''' buttons where they were.
    ''' </summary>
    Private Sub ShopMincovka_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        PrepocitajPozicie()
    End Sub

End Class
End Namespace
