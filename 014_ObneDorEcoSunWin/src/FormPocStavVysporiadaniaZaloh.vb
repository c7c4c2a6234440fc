' Dialog that edits five PocStavVysporiadaniaZaloh properties of a tSaldoPol record. The
' constructor keeps the record, builds the controls and binds one editor to each property. The OK
' button runs Validator and closes with DialogResult.OK only when every check passes, while the
' other button just closes.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Public Class FormPocStavVysporiadaniaZaloh

    Private EditPol As Data.tSaldoPol

    Public Sub New(lAplikaciawin As AplikaciaWin, lPol As Data.tSaldoPol)
        MyBase.New(lAplikaciawin)
        Me.EditPol = lPol
        InitializeComponent()
        Me.InitValues()
    End Sub

    Private Sub InitValues()
        Fw.Win.SpolFun.BindXpoTextEdit(Me.BCalcEditHodnota, "PocStavVysporiadaniaZalohHodnota", EditPol, Nothing, False)
        ' With OnValidation, the bound property takes the new date when the editor is validated,
        ' such as on leaving it, not on every keystroke.
        Fw.Win.SpolFun.BindXpoDateEdit(Me.BDateEditDatum, "PocStavVysporiadaniaZalohDatum", EditPol, Nothing, System.Windows.Forms.DataSourceUpdateMode.OnValidation)
        Fw.Win.SpolFun.BindXpoTextEdit(Me.BTextEditDruhDokladu, "PocStavVysporiadaniaZalohDruhyDokladov", EditPol, Nothing, False)
        Fw.Win.SpolFun.BindXpoTextEdit(Me.BTextEditCislaDokladov, "PocStavVysporiadaniaZalohCislaDokladov", EditPol, Nothing, False)
        Fw.Win.SpolFun.BindXpoTextEdit(Me.BTextEditPoznamka, "PocStavVysporiadaniaZalohPoznamka", EditPol, Nothing, False)
    End Sub

    ''' <summary>
    ''' Checks run in field order and stop at the first failure, which warns, focuses that editor
    ''' and returns False. Amount and date are required, and an amount of 0 is rejected like an
    ''' empty one. The three text fields may be empty but allow at most 100 characters: 100 passes,
    ''' 101 fails.
    ''' </summary>
    Private Function Validator() As Boolean
        ' OrElse keeps CDec from running when there is no value.
        If Not DataSpolFun.MaHodnotu(Me.BCalcEditHodnota.EditValue) OrElse CDec(Me.BCalcEditHodnota.EditValue) = 0 Then
            Fw.Win.Info.Vystraha("Nie je zadaná suma")
            Me.BCalcEditHodnota.Select()
            Return False
        End If

        If Not DataSpolFun.MaHodnotu(Me.BDateEditDatum.EditValue) Then
            Fw.Win.Info.Vystraha("Nie je zadaný dátum")
            Me.BDateEditDatum.Select()
            Return False
        End If

        If DataSpolFun.MaHodnotu(Me.BTextEditDruhDokladu.EditValue) Then
            If Me.BTextEditDruhDokladu.EditValue.ToString.Length > 100 Then
                Fw.Win.Info.Vystraha("Druhy dokladov môžu mať maximálne 100 znakov")
                Me.BTextEditDruhDokladu.Select()
                Return False
            End If
        End If

        If DataSpolFun.MaHodnotu(Me.BTextEditCislaDokladov.EditValue) Then
            If Me.BTextEditCislaDokladov.EditValue.ToString.Length > 100 Then
                Fw.Win.Info.Vystraha("Čísla dokladov môžu mať maximálne 100 znakov")
                Me.BTextEditCislaDokladov.Select()
                Return False
            End If
        End If

        If DataSpolFun.MaHodnotu(Me.BTextEditPoznamka.EditValue) Then
            If Me.BTextEditPoznamka.EditValue.ToString.Length > 100 Then
                Fw.Win.Info.Vystraha("Poznámka môže mať maximálne 100 znakov")
                Me.BTextEditPoznamka.Select()
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' Invalid input keeps the dialog open with the faulty field focused.
        If Not Validator() Then
            Return
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' DialogResult is not set here, so the caller does not receive OK.
        Me.Close()
    End Sub
End Class
