' Edits the connection settings for a Helios import (import type, server, database, user,
' password) and reads or writes them through a chosen configuration file. The editors are bound to
' one ConnectionInfo object, and the ImportHeliosHelper is built around that same object, so the
' helper sees whatever the user types. Picking a file in the combo loads it into the helper, and
' Save writes the edited values back to that file. Helper error messages are shown as warnings
' while the form is open.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Esw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base.App
Imports DevExpress.XtraEditors.DXErrorProvider
Namespace Global.ObneDor.EcoSun.Win
Public Class FormImportHeliosParametre
    ''' <summary>
    ''' The field initializers have run by the time the body starts, so the file list can be filled
    ''' and the ByRef parameter receives this form's own helper. The caller then works with the same
    ''' helper and connection data that the form edits.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByRef lImportHelper As ImportHeliosHelper)
        MyBase.New(lAplikaciaWin)

        'This call is required by the designer.
        InitializeComponent()
        ReloadZoznamCFG()
        'Add any initialization after the InitializeComponent() call.
        lImportHelper = importHelper
    End Sub
    ''' <summary>
    ''' Binding is done on Load, after the validators are set. The error handler is attached here
    ''' and detached only by the Close button.
    ''' </summary>
    Private Sub FormImportHeliosParametre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitValidators()
        BindImageComboBoxEditEnum(BImageComboBoxImportType, GetType(eImportType), NameOf(ImportHeliosHelper.ImportType), EditObject, False)
        BindXpoTextEdit(BTextEditServer, NameOf(ImportHeliosHelper.ServerName), EditObject, Nothing, True)
        BindXpoTextEdit(BTextEditDB, NameOf(ImportHeliosHelper.Database), EditObject, Nothing, True)
        BindXpoTextEdit(BTextEditUser, NameOf(ImportHeliosHelper.User), EditObject, Nothing, True)
        BindXpoTextEdit(BTextEditPWD, NameOf(ImportHeliosHelper.Password), EditObject, Nothing, True)

        AddHandler importHelper.ErrorMessage, AddressOf ImportHelper_OnErrorMessage
    End Sub
    ''' <summary>
    ''' Each change of the selected file asks the helper to process that file. This is how stored
    ''' settings reach the bound editors.
    ''' </summary>
    Private Sub BComboBoxEditKonfigSubory_EditValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditKonfigSubory.EditValueChanged
        importHelper.ProcessConfigFile(CStr(BComboBoxEditKonfigSubory.EditValue))
    End Sub

    ''' <summary>
    ''' A fresh management dialog replaces the field, so the reload reads the file list from the
    ''' dialog the user just closed.
    ''' </summary>
    Private Sub BSimpleButtonKonfig_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKonfig.Click
        formKonfigSubory = New FormSpravaKonfSuborov()
        formKonfigSubory.ShowDialog()
        ReloadZoznamCFG()
    End Sub
    Private Sub BSimpleButtonTestConn_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestConn.Click
        ' Because AndAlso short-circuits, no connection is attempted when any required field fails
        ' validation.
        If dxValidationProvider1.ValidateEx() AndAlso importHelper.TestConnection() Then
            Oznam("Pripojenie na DB prebehlo úspešne")
        End If
    End Sub
    Private Sub ReloadZoznamCFG()
        BComboBoxEditKonfigSubory.Properties.Items.Clear()
        BComboBoxEditKonfigSubory.Properties.Items.AddRange(formKonfigSubory.VratZoznamAllKonfigSuborov)
    End Sub
    Private Sub ImportHelper_OnErrorMessage(lMessage As String)
        Vystraha(lMessage)
    End Sub
    ''' <summary>
    ''' The form closes only if the write succeeds. If it fails, the form stays open with the edits
    ''' kept so the user can retry.
    ''' </summary>
    Private Sub BSimpleButtonSave_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSave.Click
        If dxValidationProvider1.ValidateEx() Then
            If importHelper.UpdateConfigFile(CStr(BComboBoxEditKonfigSubory.EditValue)) Then
                Me.Close()
            Else
                Vystraha("Nepodarilo sa zapísať zmeny do konfig. súboru. Skontrolujte prosím, či nie je súbor otvorený v inom programe.")
            End If
        End If
    End Sub
    Private Sub BSimpleButtonClose_Click(sender As Object, e As EventArgs) Handles BSimpleButtonClose.Click
        ' Detaches from the helper first, because the caller still holds the helper after this
        ' form is gone.
        RemoveHandler importHelper.ErrorMessage, AddressOf ImportHelper_OnErrorMessage
        Me.dxValidationProvider1.Dispose()
        Me.Close()
    End Sub
    ''' <summary>
    ''' The password has no rule, so it may be left empty.
    ''' </summary>
    Private Sub InitValidators()
        dxValidationProvider1.SetValidationRule(BComboBoxEditKonfigSubory, New ValidationNieJePrazdny())
        dxValidationProvider1.SetValidationRule(BTextEditServer, GetValidationNotEquals(String.Empty, "Názov servera musí byť zadaný"))
        dxValidationProvider1.SetValidationRule(BTextEditDB, GetValidationNotEquals(String.Empty, "Názov databázy musí byť zadaný"))
        dxValidationProvider1.SetValidationRule(BTextEditUser, GetValidationNotEquals(String.Empty, "Prihlasovacie meno užívateľa musí byť zadané"))
    End Sub

    ''' <summary>
    ''' Builds a rule that fails when the editor value equals lValue. It is marked Critical, so
    ''' ValidateEx rejects it.
    ''' </summary>
    Private Function GetValidationNotEquals(lValue As Object, lErrorMesage As String) As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim result As New ConditionValidationRule()
        result.ConditionOperator = ConditionOperator.NotEquals
        result.Value1 = lValue
        result.ErrorType = ErrorType.Critical
        result.ErrorText = lErrorMesage
        Return result
    End Function

    Private formKonfigSubory As New FormSpravaKonfSuborov()
    Private EditObject As New ConnectionInfo()
    ''' <summary>
    ''' Must stay declared after EditObject, because VB runs field initializers in textual order and
    ''' the helper needs the instance that the editors bind to.
    ''' </summary>
    Private importHelper As New ImportHeliosHelper(EditObject)


End Class
End Namespace
