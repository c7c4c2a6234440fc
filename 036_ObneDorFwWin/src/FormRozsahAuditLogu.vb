' Date-range dialog that starts at one month before today through today and, when OK passes
' validation, hands the chosen range back through the public fields; callers should read Datumod
' and Datumdo only when the result is OK.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base.Systemove
Public Class FormRozsahAuditLogu
    Inherits bXtraFormParam

    Public Datumod As Date
    Public Datumdo As Date

    Private customValidationRuleDatumOdDo As ValidationRuleDatumOdDo

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Inicializacia()
    End Sub


    Private Sub Inicializacia()
        ' Skips defaults and validation setup in the designer, where the form is built without a
        ' running application.
        If IsDesignMode Then Exit Sub
        BDateEditOd.EditValue = Today.AddMonths(-1)
        BDateEditDo.EditValue = Today
        InitValidationRules()
    End Sub

    Private Sub InitValidationRules()
        dxValidationProvider1.ValidateHiddenControls = False 'aby sa v hide tabe neskadzalo
        ' One rule object built with both editors is attached to each of them, so checking either
        ' control involves the pair.
        customValidationRuleDatumOdDo = New ValidationRuleDatumOdDo("1", BDateEditOd, BDateEditDo, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
        dxValidationProvider1.SetValidationRule(BDateEditOd, customValidationRuleDatumOdDo)
        dxValidationProvider1.SetValidationRule(BDateEditDo, customValidationRuleDatumOdDo)
    End Sub


    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' On failed validation the dialog stays open and the date fields keep their earlier
        ' values.
        If dxValidationProvider1.ValidateEx() Then
            Me.DialogResult = DialogResult.OK

            ' Date drops any time part, so the range covers whole days.
            Datumod = CType(BDateEditOd.EditValue, Date).Date
            Datumdo = CType(BDateEditDo.EditValue, Date).Date

            Me.Close()
        End If


    End Sub
End Class
