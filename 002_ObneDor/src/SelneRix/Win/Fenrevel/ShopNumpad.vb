' A touch keypad control whose twenty buttons are laid out in a five-by-four grid that stretches
' to fill the control. Each resize reruns the layout. Each button's Click handler passes its key
' value to Klik. Klik types the matching keystrokes into whichever control has focus through
' SendKeys, then raises ClikNaCislo with the same value. The three keys that type nothing reach
' the host only through that event.
Namespace SelneRix.Win.Fenrevel
Public Class ShopNumpad

    ''' <summary>
    ''' Values 1 to 13 are explicit. KlavesBackspace onward take implicit consecutive values 14 to
    ''' 20, so inserting a member before them renumbers them.
    ''' </summary>
    Public Enum eKlaves As Integer
        Ziadny = 0
        Klaves1 = 1
        Klaves2 = 2
        Klaves3 = 3
        Klaves4 = 4
        Klaves5 = 5
        Klaves6 = 6
        Klaves7 = 7
        Klaves8 = 8
        Klaves9 = 9
        Klaves0 = 10
        Klaves00 = 11
        KlavesCiarka = 12
        KlavesEsc = 13
        KlavesBackspace
        KlavesEnter
        KlavesClear
        KlavesPlus
        KlavesMinus
        KlavesKrat
        KlavesDeleno
    End Enum

    ''' <summary>
    ''' Raised after every button press, including Plus, Minus and Clear, which send no keystroke;
    ''' the argument is the pressed key.
    ''' </summary>
    Public Event ClikNaCislo(ByVal pKlaves As eKlaves)

#Region "Pole metod"
    ''' <summary>
    ''' Each row array lists its buttons left to right, and the arrays run top to bottom, so a
    ''' button's slot in these arrays is its place on screen.
    ''' </summary>
    Private Sub PrepocitajPozicie()
        Dim a1() As Control = {cmdNumEsc, cmdNumClear, cmdNumBackspace, cmdNumKrat}
        Dim a2() As Control = {cmdNum7, cmdNum8, cmdNum9, cmdNumDeleno}
        Dim a3() As Control = {cmdNum4, cmdNum5, cmdNum6, cmdNumPlus}
        Dim a4() As Control = {cmdNum1, cmdNum2, cmdNum3, cmdNumMinus}
        Dim a5() As Control = {cmdNum0, cmdNum00, cmdNumCiarka, cmdNumEnter}
        Dim arrs()() As Control = {a1, a2, a3, a4, a5}

        ' The column count comes from the first row only, so every row must hold as many buttons
        ' as a1.
        Dim Stlpce As Integer = a1.Length
        Dim Riadky As Integer = arrs.Length

        ' With the edge margin at zero, each button is a quarter of the width and a fifth of the
        ' height. CInt rounds these to the nearest integer, with ties going to even.
        Dim MedzeraVokraji As Integer = 0

        Dim SirkaButt As Integer = CInt((Me.Width - (MedzeraVokraji * (Stlpce - 1) * 2)) / Stlpce)
        Dim VyskaButt As Integer = CInt((Me.Height - (MedzeraVokraji * (Riadky - 1) * 2)) / Riadky)

        ' Holds the step between the left edges of adjacent columns: the width left after one
        ' button, spread over the three steps. For a 200-pixel-wide control, buttons are 50 wide
        ' and the step is (200 - 50) / 3 = 50. That gives lefts 0, 50, 100 and 150, so the last
        ' button ends at the right edge.
        Dim MedzeraMedziStlpcami As Integer = CInt((Me.Width - SirkaButt - 2 * MedzeraVokraji) / (Stlpce - 1))
        ' Works the same way for rows: a 250-pixel-high control gives 50-pixel buttons and a step
        ' of (250 - 50) / 4 = 50, so tops run from 0 to 200.
        Dim MedzeraMedziRiadkami As Integer = CInt((Me.Height - VyskaButt - 2 * MedzeraVokraji) / (Riadky - 1))

        Dim ixX As Integer
        Dim ixY As Integer = 0

        ' ixY counts rows and ixX, reset for each row, counts columns; each button is placed at
        ' the margin plus the step times its index and given the shared button size.
        For Each ArrSPom() As Control In arrs
            ixX = 0

            For Each Butt As Control In ArrSPom
                Butt.Left = MedzeraVokraji + MedzeraMedziStlpcami * ixX
                Butt.Top = MedzeraVokraji + MedzeraMedziRiadkami * ixY

                Butt.Width = SirkaButt
                Butt.Height = VyskaButt

                ixX += 1
            Next

            ixY += 1
        Next
    End Sub

    ''' <summary>
    ''' Maps the key to a SendKeys string sent to the focused control. Braces mark the named-key
    ''' codes, and the 00 key types two zeros.
    ''' </summary>
    Private Sub Klik(ByVal pKlaves As eKlaves)
        Select Case pKlaves
            Case eKlaves.Klaves1
                SendKeys.Send("1")
            Case eKlaves.Klaves2
                SendKeys.Send("2")
            Case eKlaves.Klaves3
                SendKeys.Send("3")
            Case eKlaves.Klaves4
                SendKeys.Send("4")
            Case eKlaves.Klaves5
                SendKeys.Send("5")
            Case eKlaves.Klaves6
                SendKeys.Send("6")
            Case eKlaves.Klaves7
                SendKeys.Send("7")
            Case eKlaves.Klaves8
                SendKeys.Send("8")
            Case eKlaves.Klaves9
                SendKeys.Send("9")
            Case eKlaves.Klaves0
                SendKeys.Send("0")
            Case eKlaves.Klaves00
                SendKeys.Send("00")
            Case eKlaves.KlavesCiarka
                SendKeys.Send(",")
            Case eKlaves.KlavesEsc
                SendKeys.Send("{ESC}")
            Case eKlaves.KlavesBackspace
                SendKeys.Send("{BACKSPACE}")
            Case eKlaves.KlavesEnter
                SendKeys.Send("{ENTER}")
            Case eKlaves.KlavesKrat
                SendKeys.Send("*")
            Case eKlaves.KlavesDeleno
                SendKeys.Send("/")
            ' Plus, Minus and Clear send no keystroke; callers see them only through ClikNaCislo.
            Case eKlaves.KlavesPlus
            Case eKlaves.KlavesMinus
            Case eKlaves.KlavesClear
        End Select

        ' Raised after the keystroke is queued, for every key value, whether or not a keystroke
        ' was sent.
        RaiseEvent ClikNaCislo(pKlaves)
    End Sub

#End Region

    ''' <summary>
    ''' Rerunning the layout on each resize keeps the grid filling the control at any size.
    ''' </summary>
    Private Sub ShopNumpad_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        PrepocitajPozicie()
    End Sub

    ''' <summary>
    ''' Each Click handler below forwards a fixed key value to Klik; this pairing, not the button's
    ''' grid slot, decides what a button types.
    ''' </summary>
    Private Sub cmdNum1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum1.Click
        Klik(eKlaves.Klaves1)
    End Sub

    Private Sub cmdNum2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum2.Click
        Klik(eKlaves.Klaves2)
    End Sub

    Private Sub cmdNum3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum3.Click
        Klik(eKlaves.Klaves3)
    End Sub

    Private Sub cmdNum4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum4.Click
        Klik(eKlaves.Klaves4)
    End Sub

    Private Sub cmdNum5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum5.Click
        Klik(eKlaves.Klaves5)
    End Sub

    Private Sub cmdNum6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum6.Click
        Klik(eKlaves.Klaves6)
    End Sub

    Private Sub cmdNum7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum7.Click
        Klik(eKlaves.Klaves7)
    End Sub

    Private Sub cmdNum8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum8.Click
        Klik(eKlaves.Klaves8)
    End Sub

    Private Sub cmdNum9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum9.Click
        Klik(eKlaves.Klaves9)
    End Sub

    Private Sub cmdNum0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum0.Click
        Klik(eKlaves.Klaves0)
    End Sub

    Private Sub cmdNum00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum00.Click
        Klik(eKlaves.Klaves00)
    End Sub

    Private Sub cmdNumCiarka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumCiarka.Click
        Klik(eKlaves.KlavesCiarka)
    End Sub

    Private Sub cmdNumEsc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumEsc.Click
        Klik(eKlaves.KlavesEsc)
    End Sub

    Private Sub cmdNumBackspace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumBackspace.Click
        Klik(eKlaves.KlavesBackspace)
    End Sub

    Private Sub cmdNumEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumEnter.Click
        Klik(eKlaves.KlavesEnter)
    End Sub

    Private Sub cmdNumClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumClear.Click
        Klik(eKlaves.KlavesClear)
    End Sub

    Private Sub cmdNumPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPlus.Click
        Klik(eKlaves.KlavesPlus)
    End Sub

    Private Sub cmdNumMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumMinus.Click
        Klik(eKlaves.KlavesMinus)
    End Sub

    Private Sub cmdNumKrat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumKrat.Click
        Klik(eKlaves.KlavesKrat)
    End Sub

    ''' <summary>
    ''' cmdNumDeleno sends a slash and is the last button of the second grid row.
    ''' </summary>
    Private Sub cmdNumDeleno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumDeleno.Click
        Klik(eKlaves.KlavesDeleno)
    End Sub
End Class
End Namespace
