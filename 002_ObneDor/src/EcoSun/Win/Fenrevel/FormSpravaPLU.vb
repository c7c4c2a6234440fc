' Dialog that gathers PLU generation settings and passes them to the uPanelGridKarta given in the
' constructor, which does the actual generating and resetting. The user picks a start value, a
' generation mode in the radio group and a range from the eTypVyberu enum. On generate, the start
' value is first validated as not blank. The form holds no PLU data itself; every action goes
' through the stored panel.
Namespace EcoSun.Win.Fenrevel
Public Class FormSpravaPLU : Inherits ObneDor.Fw.Win.bXtraFormParam

    ''' <summary>
    ''' Receives every generate and reset request; it is set only in the constructor.
    ''' </summary>
    Dim _panelGridKarta As uPanelGridKarta


    Public Sub New(ByVal lPanelgrid As uPanelGridKarta)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitValidation()
        Me.Icon = fw.Win.spolFun.GetIconFromBitmap(My.Resources.plu_man)

        _panelGridKarta = lPanelgrid
        ' Fills the range combo from eTypVyberu, drops NieJe and defaults to Vsetky, so a generate
        ' call always carries a concrete range.
        BImageComboBoxEditRozsah.Properties.AddEnum(GetType(fw.Data.eTypVyberu))
        BImageComboBoxEditRozsah.OdstranItem(fw.Data.eTypVyberu.NieJe)
        BImageComboBoxEditRozsah.EditValue = fw.Data.eTypVyberu.Vsetky
    End Sub

    Private Sub FormSpravaPLU_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Defaults on open: start value 1 and the first generation mode.
        BTextEditStartValue.Text = 1
        BRadioGroupSposobGener.SelectedIndex = 0

    End Sub

    Private Sub BRadioGroupSposobGener_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupSposobGener.EditValueChanged
        ' Index 0 shows the text input item and index 1 shows the info label; any other index
        ' hides both.
        LayoutControlItemTXT.Visibility = IIf(BRadioGroupSposobGener.SelectedIndex = 0, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
        LayoutControlItemInfoLabel.Visibility = IIf(BRadioGroupSposobGener.SelectedIndex = 1, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub

    Private Sub BSimpleButtonGeneruj_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGeneruj.Click
        If dxValidationProvider1.ValidateEx Then
            ' The second argument is True only when the second mode (index 1) is chosen. A start
            ' text of "5" is passed as the integer 5.
            _panelGridKarta.GenerujPLU(CType(BTextEditStartValue.Text, Integer), BRadioGroupSposobGener.SelectedIndex = 1, CType(BImageComboBoxEditRozsah.EditValue, fw.Data.eTypVyberu))
        End If

    End Sub

    Private Sub BSimpleButtonVynuluj_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVynuluj.Click
        _panelGridKarta.VynulujPLU()
    End Sub

    Private Sub BSimpleButtonClose_Click(sender As Object, e As EventArgs) Handles BSimpleButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs in the constructor, so the rule is registered before ValidateEx is called in the
    ''' generate handler.
    ''' </summary>
    Private Sub InitValidation()
        Dim rule2 As New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        rule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        rule2.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        rule2.ErrorText = "Začiatočná hodnota PLU nesmie byť prázdna"
        dxValidationProvider1.SetValidationRule(BTextEditStartValue, rule2)
    End Sub

    Private Sub BImageComboBoxEditRozsah_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditRozsah.EditValueChanged

    End Sub
End Class
End Namespace
