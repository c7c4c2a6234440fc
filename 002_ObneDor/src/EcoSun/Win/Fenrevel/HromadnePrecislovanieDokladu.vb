' Dialog that asks for a numbering mask, checks it and, on confirmation, hands it back uppercased
' in the public Maska field with DialogResult OK. The caller reads Maska after OK; any other way
' of closing leaves it at its empty initial value.
Namespace EcoSun.Win.Fenrevel
Public Class HromadnePrecislovanieDokladu
    Inherits Fw.Win.bXtraForm
    Public Maska As String = String.Empty
    Public Sub New(pAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)

        Me.InitializeComponent()

        ' Pokračujte z vaším spustením po volaní InitializeComponent().
    End Sub
    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Four checks run in order (non-empty, MaskaJeValidna, a nonzero trial number, containing
    ''' "C"), and the first failure shows its message and stops.
    ''' </summary>
    Private Sub BSimpleButtonPrecisluj_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrecisluj.Click
        Dim maska As String = Convert.ToString(Me.BTextEditMaska.EditValue).Trim
        If String.IsNullOrEmpty(maska) Then
            Fw.Win.Info.Zakaz("Maska nesmie byť prázdna.")
            Me.BTextEditMaska.Focus()
            ' Resetting DialogResult to None keeps the dialog open so the user can correct the
            ' mask.
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        If Not Data.DataSpolfunEcoSun.MaskaJeValidna(maska) Then
            Fw.Win.Info.Zakaz("Neplatná maska číslovania.")
            Me.BTextEditMaska.Focus()
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        ' A trial number is generated for the current time, and a result of 0 counts as an invalid
        ' mask.
        Dim pc As Long = Data.DataSpolfunEcoSun.DajCislozMasky(maska, Now, True, -1L)
        If pc = 0 Then
            Fw.Win.Info.Zakaz("Neplatná maska číslovania.")
            Me.BTextEditMaska.Focus()
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        If Not maska.Contains("C") Then
            Fw.Win.Info.Zakaz("Neplatná maska číslovania.")
            Me.BTextEditMaska.Focus()
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If

        Me.Maska = maska.ToUpper
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
End Namespace
