''' <summary>
''' Shows a form with three choice buttons and a cancel button; each choice button stores its choice
''' in Stav, sets DialogResult to OK and closes the form, while cancel sets Cancel and leaves Stav
''' unchanged, so Stav reflects a button press only when the result is OK.
''' </summary>
Public Class DialogStyriMoznosti
    Public Enum eStav
        Otvorit = 0
        eDane = 1
        FinSprava = 2
        ' Names other files use for the first, second and third choice; the rest are choices of their own.
        <Global.System.ComponentModel.Browsable(False)> uzatvorene = 1000
        Prva = Otvorit
        Druha = eDane
        Tretia = FinSprava
        cislouno = Otvorit
        cisloDva = eDane
        cisloTri = FinSprava
        ''' <summary>
        ''' Values from 1000 up are hidden from property grids, and no button here sets them.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Nepovoleny = 1001
        <Global.System.ComponentModel.Browsable(False)> Odmietnuta = 1002
    End Enum

    ''' <summary>
    ''' Starts as 0, which equals Otvorit, so a cancelled dialog reads as Otvorit unless Stav was
    ''' set beforehand.
    ''' </summary>
    Public Property Stav As eStav

    Public Sub New(ByVal pNadpisOkna As String, ByVal pPopis As String)
        InitializeComponent()
        Text = pNadpisOkna
        EmptySpaceItemPopis.Text = pPopis
    End Sub

    Private Sub cmdOtvorit_Click(sender As System.Object, e As System.EventArgs) Handles cmdOtvorit.Click
        Stav = eStav.Otvorit
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub cmdEDane_Click(sender As System.Object, e As System.EventArgs) Handles cmdEDane.Click
        Stav = eStav.eDane
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub cmdFinancnaSprava_Click(sender As System.Object, e As System.EventArgs) Handles cmdFinSprava.Click
        Stav = eStav.FinSprava
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub cmdZrusit_Click(sender As System.Object, e As System.EventArgs) Handles cmdZrusit.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
End Class
