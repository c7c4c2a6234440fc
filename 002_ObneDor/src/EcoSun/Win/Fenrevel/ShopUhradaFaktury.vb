' A dialog that collects a document number and an amount for an invoice payment and returns them
' through Cislo and Suma. The text and spin editors copy their values into _cislo and _suma on
' every change. The OK button and Enter both run OknoKoniec, which checks those fields and only
' then marks the result OK. Escape and the cancel button just close the form. On close, OknoResult
' is copied into DialogResult, so a caller sees OK only after OknoKoniec succeeds.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Namespace EcoSun.Win.Fenrevel
Public Class ShopUhradaFaktury
    ''' <summary>
    ''' Stays Cancel unless OknoKoniec passes both checks; it is copied into DialogResult when the
    ''' form closes.
    ''' </summary>
    Private OknoResult As DialogResult = DialogResult.Cancel 'default
    Private _cislo As String
    Private _suma As Decimal

#Region "Properties"
    'Property
    Public ReadOnly Property Cislo() As String
        Get
            Return _cislo
        End Get
    End Property

    Public ReadOnly Property Suma() As Decimal
        Get
            Return _suma
        End Get
    End Property
#End Region

#Region "Konstrukcia"
    Public Sub New()

        ' Toto volanie je vyzadovane pre Windows Form Designer.
        InitializeComponent()

    End Sub
    Public Sub New(ByVal pAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal pParentForm As Form)
        MyBase.New(pAplikaciaWin)
        ' Toto volanie je vyzadovane pre Windows Form Designer.
        InitializeComponent()
        Me.Icon = pParentForm.Icon
    End Sub
#End Region

#Region "Sub Private"
    Private Sub OknoKoniec()
        ' Reads the trimmed value cached by the text editor handler, so a number made only of
        ' spaces counts as empty. On failure the dialog stays open with focus on the editor that
        ' needs input.
        If Cislo.IsEmpty Then  'v hodnote _cislo sa nachadza cislo dokladu a zaroven reprezentuje aj vystupny parameter úspesnej vety 
            Info.Vystraha("Číslo dokladu musí byť zadané!")
            BTextEditCisloFa.Focus()
            Exit Sub
        End If

        ' Only exactly zero is rejected; a negative amount passes.
        If Suma = 0 Then  '0 je ustrielená 
            Info.Vystraha("Suma dokladu musí byť zadaná!")
            BSpinEditSumaFa.Focus()
            Exit Sub
        End If

        OknoResult = DialogResult.OK
        Me.Close()
    End Sub
#End Region

#Region "Klavesnica"
    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("ShopUhradaFaktury ESC")
        VyprazdnitBuffer = True
        Me.Close()
    End Sub

    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("ShopUhradaFaktury Enter")
        VyprazdnitBuffer = True
        OknoKoniec()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False
        Select Case keyData
            Case Keys.Escape
                BoloStlaceneEsc(VyprazdnitBuffer)
            Case Keys.Enter
                BoloStlaceneEnter(VyprazdnitBuffer)
        End Select
        ' When Escape or Enter was handled here, the message is cleared before it is passed to the
        ' base handler.
        If VyprazdnitBuffer = True Then
            msg = Nothing
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

#Region "Event"
    Private Sub ShopUhradaFaktury_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '"vysledny" stav dialogoveho okna;
        Me.DialogResult = OknoResult
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        OknoKoniec()
    End Sub

    Private Sub cmdZrusit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub

    Private Sub BTextEditCisloFa_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTextEditCisloFa.EditValueChanged
        If DataSpolFun.MaHodnotu(BTextEditCisloFa.EditValue) Then
            ' Example: an entry of " 123 " is stored as "123", and an editor with no value stores
            ' an empty string.
            _cislo = BTextEditCisloFa.EditValue.ToString.Trim
        Else
            _cislo = String.Empty
        End If
    End Sub

    Private Sub BSpinEditSumaFa_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSpinEditSumaFa.EditValueChanged
        _suma = BSpinEditSumaFa.Value
    End Sub
#End Region

End Class
End Namespace
