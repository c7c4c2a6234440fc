' Dialog for entering a cash payment amount. The constructor seeds the spin edit, and each edit is
' copied into _suma, which Suma exposes. Enter and the OK button confirm through OknoKoniec; Esc
' and the cancel button just close. FormClosed then copies OknoResult into DialogResult, so the
' caller sees OK only after a successful confirmation.
Namespace EcoSun.Win.Fenrevel
Public Class ShopUhradaFakturyHotovostna : Inherits bXtraFormEcoSun
    ''' <summary>
    ''' Starts as Cancel so every close path that skips OknoKoniec reports Cancel.
    ''' </summary>
    Private OknoResult As DialogResult = DialogResult.Cancel
    ''' <summary>
    ''' Updated only by the spin edit's EditValueChanged handler.
    ''' </summary>
    Private _suma As Decimal


    Public ReadOnly Property Suma As Decimal
        Get
            Suma = _suma
        End Get
    End Property

    ''' <summary>
    ''' Leaves the icon and the amount at their defaults.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(pAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, pParentForm As Form, pSuma As Decimal)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        Me.Icon = pParentForm.Icon
        '
        BSpinEditUhrada.Value = pSuma
    End Sub

    Private Sub OknoKoniec()
        ' Only zero is rejected and negative amounts pass; with 0 the warning shows, focus returns
        ' to the editor and the form stays open.
        If Suma = 0 Then
            ObneDor.Fw.Win.Info.Vystraha("Suma úhrady musí byť zadaná!")
            BSpinEditUhrada.Focus()
            Exit Sub
        End If

        OknoResult = DialogResult.OK
        Me.Close()
    End Sub


    ' ##########################################################################
    ' ## Procesovanie klaves ESC, Enter
    '
    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        ObneDor.Fw.Win.SpolFun.DebugPrint("ShopUhradaFakturyHotovostna ESC")
        VyprazdnitBuffer = True
        Me.Close()
    End Sub

    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        ObneDor.Fw.Win.SpolFun.DebugPrint("ShopUhradaFakturyHotovostna Enter")
        VyprazdnitBuffer = True
        OknoKoniec()
    End Sub

    ' ##########################################################################
    ' ## predzachytenie Esc, Enter
    '
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Set by the Esc/Enter handlers; when True, msg is reset to an empty message before the
        ' base call.
        Dim VyprazdnitBuffer As Boolean = False
        '
        Select Case keyData
            Case Keys.Escape : BoloStlaceneEsc(VyprazdnitBuffer)
            Case Keys.Enter : BoloStlaceneEnter(VyprazdnitBuffer)
        End Select
        ' vyprazdnenie bufferu
        If VyprazdnitBuffer = True Then msg = Nothing
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub ShopUhradaFakturyHotovostna_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Runs after every close, so the result chosen earlier becomes the dialog's outcome.
        Me.DialogResult = OknoResult
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        OknoKoniec()
    End Sub

    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub

    Private Sub BSpinEditSumaFa_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditUhrada.EditValueChanged
        _suma = BSpinEditUhrada.Value
    End Sub


End Class
End Namespace
