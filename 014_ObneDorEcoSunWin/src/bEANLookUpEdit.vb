Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Public Class bEANLookUpEdit
    Inherits ObneDor.Fw.Win.bLookUpEditButton
    Public Sub New()
        ToolTip = "Automatické dogenerovanie EAN s prefixom [Ctrl+0] (0 = nula z numerickej klávesnice)"
    End Sub
    Private Sub bEANLookUpEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyData includes the modifiers, so only Ctrl plus keypad 0 matches; top-row 0 or an
        ' extra Shift or Alt does not.
        Const KeyCodeCtrl0 As Keys = Keys.Control Or Keys.NumPad0
        If e.KeyData = KeyCodeCtrl0 Then
            ' Text is passed ByRef, so VB writes any new value of ake_cislo back into Text after
            ' the call.
            DoplnEanOver(Text)
        End If
    End Sub

    Private Sub DoplnEanOver(ByRef ake_cislo As String)
        If String.IsNullOrEmpty(ake_cislo) Then
            ake_cislo = "25"
        End If
        ' Pads with zeros and cuts to 12 digits, e.g. prefix "25" becomes "250000000000"; a
        ' 13-digit entry loses its last digit here.
        Dim cislo As String = ake_cislo.Trim & "00000000000"
        cislo = cislo.Substring(0, 12)
        Dim PodariloSa As Boolean = False
        Dim ReturnValue As String = String.Empty
        If ake_cislo.Length = 12 Then
            'Vrati CD k 31 cislam Chyba ak CD bola zla a oprava je preblikly
            PodariloSa = False
            ReturnValue = DataSpolFun.PreverDoplnyEANCheckDigit(cislo, PodariloSa)
            ake_cislo = ReturnValue
        ElseIf ake_cislo.Length = 13 Then
            'Oprava nespravnej kontrolnej cislice
            PodariloSa = True
            ReturnValue = DataSpolFun.PreverDoplnyEANCheckDigit(cislo, PodariloSa)
            ' PodariloSa False after the check means the entered check digit did not match, so the
            ' number is replaced by the corrected one.
            If PodariloSa = False Then
                ObneDor.Fw.Win.Info.Vystraha(MLString.ml_string(2169, "Nesprávna kontrolná číslica. Opravujem číslo."))
            End If
            ake_cislo = ReturnValue
        Else 'prazdne - treba doplnit
            'Upraveno na následující , aby se daly hledat záznamy kde v EAN jsou na začátku  číslice 0 před vlastní prefixem
            Dim ILast = oEditObject.Session.Evaluate(Of tEANKarty)(CriteriaOperator.Parse("Max(substring([Ean],0,12))"), CriteriaOperator.Parse("Ean like ?", ake_cislo & "%"))
            ' Largest 12-digit body among EANs starting with the typed prefix, plus one, e.g.
            ' 250000000041 becomes 250000000042.
            If Not IsNothing(ILast) Then
                ReturnValue = CStr(Convert.ToInt64(ILast.ToString) + 1)
            Else
                'Prvni vyrobca
                ReturnValue = cislo
            End If
            'Vrati CD k 31 cislam Chyba ak CD bola zla a oprava je preblikly
            ReturnValue = DataSpolFun.PreverDoplnyEANCheckDigit(ReturnValue, PodariloSa)
            ' Text is only changed when PodariloSa comes back True; otherwise the field keeps what
            ' was typed.
            If PodariloSa = True Then
                ake_cislo = ReturnValue
            End If
        End If
    End Sub
End Class
