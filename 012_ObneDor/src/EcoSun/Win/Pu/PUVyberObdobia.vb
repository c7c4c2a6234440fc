' A dialog for choosing a period range, which it writes back into the parameter object the caller
' passes in. A radio group offers four ranges. Only the fourth shows the from/to lookups, and a
' validation rule checks them as a pair. Load sets the caption and shows or hides the lookups for
' the current choice. Confirming maps the chosen range onto ObdobieOd/ObdobieDo and then closes
' through the base class. Cancelling leaves the object untouched.
#Region " Imports "
Option Explicit On
Option Infer Off

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.Data

#End Region

Namespace EcoSun.Win.Pu
Public Class PUVyberObdobia

    Dim kde As String
    Dim typVyberu As Integer
    ''' <summary>
    ''' Shared with the caller: read for the option captions and overwritten only on a successful
    ''' confirm.
    ''' </summary>
    Private oParamObjekt As ParametreObdobiaPreUow


#Region " Declarations "
    Private _dataTableObdo As DataTable = Nothing
    Private _dataTableObdoB0 As DataTable = Nothing
    Private Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Stays False until Load, so the EditValueChanged fired when Inicializacia sets SelectedIndex
    ''' does not touch the layout.
    ''' </summary>
    Private loadovane As Boolean = False

    ' Validation Rules
    Private compareValidationIsNotBlank As ObneDor.Fw.Win.ValidationNieJePrazdny
    Private customValidationRuleObdobieOdDo As ValidationRuleObdobieOdDo

#End Region

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal loParamObjekt As ParametreObdobiaPreUow, ByVal lKde As String,
    ByVal ltypVyberu As Integer)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        kde = lKde
        oParamObjekt = loParamObjekt
        typVyberu = ltypVyberu
        ' Add any initialization after the InitializeComponent() call.
        Inicializacia()
        NaEnterZatvorForm = True

    End Sub

    Private Sub Inicializacia()
        If DesignMode Then Return   ' Preskocenie pre designer

        ' Both lookups are filled from the same table for the application year, defaulting to 0
        ' and 12, the same bounds option 2 writes.
        SpolFun.NastavObdobia(_dataTableObdo, BLookUpEditObdoOD, 0, True, AplikaciaData.ROT.AppRok)
        BLookUpEditObdoOD.EditValue = 0
        SpolFun.NastavObdobia(_dataTableObdo, BLookUpEditObdoDO, 0, True, AplikaciaData.ROT.AppRok)
        BLookUpEditObdoDO.EditValue = 12


        BRadioGroupRozsah.SelectedIndex = 0
        ' Appends the caller's period text to the first two captions, which are the ranges derived
        ' from ObdobieOd.
        BRadioGroupRozsah.Properties.Items(0).Description = BRadioGroupRozsah.Properties.Items(0).Description & " " & oParamObjekt.ObdobieOdStr
        BRadioGroupRozsah.Properties.Items(1).Description = BRadioGroupRozsah.Properties.Items(1).Description & " " & oParamObjekt.ObdobieOdStr
        InitValidationRules()

    End Sub


    Private Sub BRadioGroup1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles BRadioGroupRozsah.EditValueChanged

        ZmenRozsahObdobi(BRadioGroupRozsah.SelectedIndex)
    End Sub

    Private Sub GenerAutoPredkontacii_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If DesignMode Then Return   ' Preskocenie pre designer

        ' The caption comes from the text the caller passed as lKde.
        LayoutControlGroup2.Text = kde
        loadovane = True
        ZmenRozsahObdobi(CInt(BRadioGroupRozsah.EditValue))
        BSimpleButton2.Select()

    End Sub


    Private Sub InitValidationRules()
        '' Set the Validation Rules

        dxValidationProvider1.ValidateHiddenControls = False

        ' One rule instance is attached to both lookups, so either edit re-checks the whole
        ' from/to pair.
        customValidationRuleObdobieOdDo = New ValidationRuleObdobieOdDo("1", BLookUpEditObdoOD, BLookUpEditObdoDO, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
        compareValidationIsNotBlank = New ValidationNieJePrazdny

        dxValidationProvider1.SetValidationRule(BLookUpEditObdoOD, customValidationRuleObdobieOdDo)
        dxValidationProvider1.SetValidationRule(BLookUpEditObdoDO, customValidationRuleObdobieOdDo)

    End Sub


    Private Sub ZmenRozsahObdobi(ByVal akaHodnota As Integer)
        If loadovane Then
            ' Hides both lookups first, then shows them only for value 3, so every other choice
            ' leaves them hidden.
            LayoutControlItemObdobieOd.ContentVisible = False
            LayoutControlItemObdobieDo.ContentVisible = False

            If akaHodnota = 3 Then
                LayoutControlItemObdobieOd.ContentVisible = True
                LayoutControlItemObdobieDo.ContentVisible = True
            End If
        End If
    End Sub

    Public Overrides Sub Koniec()


        ' If validation fails, nothing is written and the form stays open.
        If dxValidationProvider1.ValidateEx Then
            If BRadioGroupRozsah.EditValue = 0 Then
                oParamObjekt.ObdobieDo = oParamObjekt.ObdobieOd
            ElseIf BRadioGroupRozsah.EditValue = 1 Then
                oParamObjekt.ObdobieDo = oParamObjekt.ObdobieOd
                oParamObjekt.ObdobieOd = 0
            ElseIf BRadioGroupRozsah.EditValue = 2 Then
                oParamObjekt.ObdobieDo = 12
                oParamObjekt.ObdobieOd = 0
            ElseIf BRadioGroupRozsah.EditValue = 3 Then

                oParamObjekt.ObdobieDo = CInt(BLookUpEditObdoDO.EditValue)
                oParamObjekt.ObdobieOd = CInt(BLookUpEditObdoOD.EditValue)

            End If

            ' Closes only after the parameters are written, so the caller reads the final range.
            MyBase.Koniec()
        End If
    End Sub


    Private Sub BSimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton2.Click
        Koniec()
    End Sub

    Private Sub BSimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton1.Click
        ' The cancel path skips Koniec, so oParamObjekt keeps its original values.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
