' A modal dialog for entering a discount percentage, which checks the value against 100 and a
' configured maximum and reports acceptance through DialogResult. Each change in the spin editor
' is written into _PercentoZlava. OK or Enter runs the checks, which set OknoResult to OK only
' when both pass, and then close the form. Esc, the cancel button and any other close leave
' OknoResult at Cancel, and FormClosed copies it into DialogResult for the caller.
Namespace EcoSun.Win.Fenrevel
'''<summary>Dialógové okno pre individuálnu zľavu na bloček predaja</summary>
Public Class ShopPredajZlava

    ''' <summary>
    ''' Starts as Cancel, so every close that does not pass through a successful OknoKoniec reports
    ''' Cancel.
    ''' </summary>
    Private OknoResult As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Private _PercentoZlava As Decimal = 1
    ''' <summary>
    ''' A maximum of 0 switches off the upper-limit check in OknoKoniec.
    ''' </summary>
    Private _PercentoZlavaMaximum As Decimal = 1


    ''' <summary>Položka s nastaveným percentom zľavy na bločku</summary>
    Public ReadOnly Property PercentoZlava As Decimal
        Get
            Return _PercentoZlava
        End Get
    End Property
    ''' <summary>Nastavené percento maximálnej zľavy na bločku</summary>
    Public ReadOnly Property PercentoZlavaMaximum As Decimal
        Get
            Return _PercentoZlavaMaximum
        End Get
    End Property

    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridať akúkoľvek inicializáciu po volaní InitializeComponent().

    End Sub

    Public Sub New(pAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, Nadpis As String, Percento As Decimal, PercentoMaximum As Decimal)
        MyBase.New(pAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridať akúkoľvek inicializáciu po volaní InitializeComponent().

        Me.Text = Nadpis
        _PercentoZlava = Percento
        ' The passed percentage is what Load places into the spin editor.
        _PercentoZlavaMaximum = PercentoMaximum
    End Sub

    Private Sub OknoKoniec()
        ' Any value of 100 or more is rejected; focus returns to the editor and the dialog stays
        ' open.
        If PercentoZlava >= 100 Then
            ObneDor.Fw.Win.Info.Vystraha("Zadaná percentuálna zľava musí byť menšia ako 100!")
            bSpinEditPercento.Focus()
            Exit Sub
        End If

        ' With a maximum of 20, an entry of 25 is rejected; with a maximum of 0, the same 25
        ' passes.
        If PercentoZlavaMaximum <> 0 And PercentoZlava > PercentoZlavaMaximum Then
            ObneDor.Fw.Win.Info.Vystraha($"Zadaná percentuálna zľava musí byť menšia ako maximum ({PercentoZlavaMaximum}%) v nastaveniach zliav!")
            bSpinEditPercento.Focus()
            Exit Sub
        End If

        OknoResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        Call ObneDor.Fw.Win.SpolFun.DebugPrint("IndividuálnaZľava ESC")
        VyprazdnitBuffer = True

        Me.Close()
    End Sub

    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        Call ObneDor.Fw.Win.SpolFun.DebugPrint("IndividuálnaZľava Enter")

        VyprazdnitBuffer = True

        OknoKoniec()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim VyprazdnitBuffer = False
        Select Case keyData
            Case System.Windows.Forms.Keys.Escape
                BoloStlaceneEsc(VyprazdnitBuffer)
            Case System.Windows.Forms.Keys.Enter
                BoloStlaceneEnter(VyprazdnitBuffer)
        End Select
        ' Once Esc or Enter has been handled here, the message is cleared before base processing
        ' runs with the same keyData.
        If VyprazdnitBuffer = True Then msg = Nothing
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub ShopPredajIndividualnaZlava_Load(sender As Object, e As EventArgs) Handles Me.Load
        bSpinEditPercento.EditValue = PercentoZlava
    End Sub

    Private Sub ShopKVydaniu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Copying OknoResult here makes DialogResult match the outcome, whichever way the form was
        ' closed.
        Me.DialogResult = OknoResult
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        OknoKoniec()
    End Sub

    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub

    Private Sub bSpinEditPercento_EditValueChanged(sender As Object, e As EventArgs) Handles bSpinEditPercento.EditValueChanged
        ' Keeping the field in sync means OknoKoniec validates the value currently shown.
        _PercentoZlava = CDec(bSpinEditPercento.EditValue)
    End Sub
End Class
End Namespace
