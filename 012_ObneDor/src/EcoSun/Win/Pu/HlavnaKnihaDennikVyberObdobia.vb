' Lets the user choose a period selection, held on a tObdobiePU object that VyberObdobiePUHelper
' loads and saves. The constructor has the helper initialize and load that object, then binds
' every editor to it, so edits go straight into EditObject. typVyberu picks the option set: 1
' shows the account check boxes, and any other value shows the document range, agenda and currency
' options. Layout changes for the period range wait until Load sets loadovane. Confirming commits
' pending edits and validates. FormClosing saves through the helper only when DialogResult is OK,
' and FormClosed always disposes it.
Imports System.ComponentModel

Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Sk
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms

Namespace EcoSun.Win.Pu
Public Class HlavnaKnihaDennikVyberObdobia
    Inherits bXtraFormParam
    Dim kde As String
    Dim oVyberObdobiePUHelper As VyberObdobiePUHelper
    Dim typVyberu As Integer
    Dim dtObdobia As DataTable = Nothing
    Dim dtObdoOdDo As DataTable = Nothing

    Public EditObject As tObdobiePU
    Dim Uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' Stays False until Load finishes, so ZmenRozsahObdobi does nothing while the constructor
    ''' binds the radio group and fires EditValueChanged.
    ''' </summary>
    Dim loadovane As Boolean = False

    Dim compareValidationIsNotBlank As ValidationNieJePrazdny
    Dim customValidationRuleObdobieOdDo As ValidationRuleObdobieOdDo

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lVyberObdobiePUHelper As VyberObdobiePUHelper, lKde As String, ltypVyberu As Integer)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        kde = lKde
        typVyberu = ltypVyberu
        ' The helper must initialize and load before its otObdobiePU is read below; otherwise
        ' EditObject would not hold the loaded values.
        lVyberObdobiePUHelper.InicializujData()
        lVyberObdobiePUHelper.Nacitaj()
        oVyberObdobiePUHelper = lVyberObdobiePUHelper
        EditObject = oVyberObdobiePUHelper.otObdobiePU
        Me.NaEnterZatvorForm = True
        Inicializacia()
    End Sub

    Private Sub Inicializacia()
        If Me.DesignMode Then Return
        ' Bindovanie prvkov ovladania s objektom EditObject
        BTextEditAktObdobie.EditValue = EditObject.AktObdobie
        BTextEditAktObdobieRok.EditValue = EditObject.AktRok

        BTextEditVybObdobieRok.EditValue = EditObject.AktRok

        SpolFun.NastavObdobia(dtObdobia, BGridLookUpEditVybObdobie, 0, True, AplikaciaData.ROT.AppRok)
        ' OnPropertyChanged writes each new selection into EditObject at once, not only when focus
        ' leaves the editor.
        BGridLookUpEditVybObdobie.DataBindings.Add("EditValue", EditObject, "VybrObdobie", True, DataSourceUpdateMode.OnPropertyChanged)

        ' Both range lookups use the same dtObdoOdDo table; they differ only in the fourth
        ' argument passed to NastavObdobia.
        SpolFun.NastavObdobia(dtObdoOdDo, BLookUpEditObdoOD, 0, True, AplikaciaData.ROT.AppRok)
        BLookUpEditObdoOD.DataBindings.Add("EditValue", EditObject, "ObdobieOD", True, DataSourceUpdateMode.OnPropertyChanged)

        SpolFun.NastavObdobia(dtObdoOdDo, BLookUpEditObdoDO, 0, False, AplikaciaData.ROT.AppRok)
        BLookUpEditObdoDO.DataBindings.Add("EditValue", EditObject, "ObdobieDO", True, DataSourceUpdateMode.OnPropertyChanged)

        SpolFun.BindRadioGroupWithEnum(BRadioGroupRozsah, GetType(tObdobiePU.eRozsahObdobi), "RozsahObdobi", EditObject)
        If typVyberu = 1 Then
            SpolFun.BindXpoCheckEdit(BCheckEditLenUctyZPohyb, "LenUctysObratom", EditObject)
            SpolFun.BindXpoCheckEdit(BCheckEditZapRozsirZvyraznZaznam, "ZapnutRozsZvyrZaznamov", EditObject)
        Else
            ' The unit of work is created only for the non-1 variant, because only the currency
            ' lookup below needs it.
            Uow = New UnitOfWorkEcoSun(AplikaciaData)
            SpolFun.BindRadioGroupWithEnum(BRadioGroupDennikDoklady, GetType(tObdobiePU.eRozsahDokladov), "RozsahDokladov", EditObject)

            SpolFun.BindXpoCheckEdit(BCheckEditZobrazitLenVybranuAgendu, "ZobrazitLenVybranuAgendu", EditObject)
            SpolFun.BindXpoCheckEdit(BCheckEditZobrazitLenVybranuMenu, "ZobrazitLenVybranuMenu", EditObject)
            SpolFun.BindImageComboBoxEditEnum(BImageComboVybranaAgenda, GetType(eDennikAgenda), "VybranaAgenda", EditObject, False)

            ' The currency lookup lists KodMeny and Nazov columns and writes the chosen row into
            ' VybranaMenaOid.
            SpolFun.BindXpoLookupView(BLookUpEditMena, "KodMeny", DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tMena)(Uow, Nothing, Nothing), "VybranaMenaOid", {"KodMeny", "Nazov"}, EditObject, 0, -1, "EditValueObject")
        End If

        SpolFun.BindXpoCheckEdit(BCheckEditZobrazFormPriVstupe, "ZobrazFormPriVstupe", EditObject)
        ' Rules are attached after binding, so they check the editors already filled from
        ' EditObject.
        InitValidationRules()
    End Sub

    Private Sub BRadioGroup1_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupRozsah.EditValueChanged
        ZmenRozsahObdobi(CType(BRadioGroupRozsah.EditValue, tObdobiePU.eRozsahObdobi))
    End Sub

    Private Sub GenerAutoPredkontacii_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me.DesignMode Then Return
        ' Ak je form chybne nastavený v Designer, tak pri vstupe do tabuľky sa tabpages nezobrazí, ak sú invisible
        TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False

        ' typVyberu 1 shows group 3 and hides group 4; any other value does the reverse, matching
        ' the bindings made in Inicializacia.
        If typVyberu = 1 Then
            LayoutControlGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlGroup4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutControlGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlGroup4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
        ' Applies the current check states once, because their CheckedChanged handlers may not
        ' have run for values that came from binding.
        ZmenAgendu()
        LayoutControlItem10.ContentVisible = BCheckEditZobrazitLenVybranuMenu.Checked
        loadovane = True
        ' Now that loadovane is True, this first call actually sets the visibility for the loaded
        ' range.
        ZmenRozsahObdobi(CType(BRadioGroupRozsah.EditValue, tObdobiePU.eRozsahObdobi))
    End Sub

    Private Sub InitValidationRules()
        ' Editors in hidden layout groups are skipped. For example, with typVyberu = 1 the unbound
        ' currency and agenda editors cannot block confirmation.
        dxValidationProvider1.ValidateHiddenControls = False

        ' One rule instance serves both the from and the to lookup, so it receives both editors
        ' and can compare them whichever one is validated.
        customValidationRuleObdobieOdDo = New ValidationRuleObdobieOdDo("1", BLookUpEditObdoOD, BLookUpEditObdoDO, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
        compareValidationIsNotBlank = New ValidationNieJePrazdny
        dxValidationProvider1.SetValidationRule(BLookUpEditObdoOD, customValidationRuleObdobieOdDo)
        dxValidationProvider1.SetValidationRule(BLookUpEditObdoDO, customValidationRuleObdobieOdDo)
        dxValidationProvider1.SetValidationRule(BGridLookUpEditVybObdobie, compareValidationIsNotBlank)
        dxValidationProvider1.SetValidationRule(BImageComboVybranaAgenda, compareValidationIsNotBlank)
        dxValidationProvider1.SetValidationRule(BLookUpEditMena, compareValidationIsNotBlank)
    End Sub

    ''' <summary>
    ''' All four selection items are hidden first, and then the chosen case shows its pair. Any
    ''' other enum value leaves all four hidden and the current-period items unchanged.
    ''' </summary>
    Private Sub ZmenRozsahObdobi(akaHodnota As tObdobiePU.eRozsahObdobi)
        If loadovane Then
            LayoutControlItemVybObdobie.ContentVisible = False
            LayoutControlItemVybObdobieRok.ContentVisible = False
            LayoutControlItemObdobieOd.ContentVisible = False
            LayoutControlItemObdobieDo.ContentVisible = False

            Select Case akaHodnota
                Case tObdobiePU.eRozsahObdobi.VybraneObdobie
                    LayoutControlItemVybObdobie.ContentVisible = True
                    LayoutControlItemVybObdobieRok.ContentVisible = True

                    LayoutControlItemObdobie.ContentVisible = False
                    LayoutControlItemObdobieRok.ContentVisible = False

                Case tObdobiePU.eRozsahObdobi.ObdobieODDO
                    LayoutControlItemObdobieOd.ContentVisible = True
                    LayoutControlItemObdobieDo.ContentVisible = True

                    LayoutControlItemObdobie.ContentVisible = False
                    LayoutControlItemObdobieRok.ContentVisible = False

            End Select
        End If
    End Sub

    Public Overrides Sub Koniec()
        'Otvorý sa z Prehľad / Tlač z Výberové podmienky
        BindingContext(EditObject).EndCurrentEdit()
        ' If validation fails, the base Koniec is not called and the dialog stays open.
        If Me.dxValidationProvider1.ValidateEx() Then MyBase.Koniec()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Koniec()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' Neotvorý sa z Prehľad / Tlač z Výberové podmienky
        BindingContext(EditObject).CancelCurrentEdit()
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub HlavnaKnihaVyberObdobia_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close, whether the dialog was confirmed or cancelled, after FormClosing
        ' has had the chance to save.
        oVyberObdobiePUHelper.dispose()
    End Sub

    Private Sub HlavnaKnihaVyberObdobia_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Saves only a confirmed dialog. Cancel, or closing the window any other way, leaves the
        ' stored selection untouched.
        If DialogResult = DialogResult.OK Then
            oVyberObdobiePUHelper.Uloz()
        End If
    End Sub

    Private Sub ZmenAgendu()
        ' The agenda combo is shown only while the check box is ticked.
        LayoutControlItem12.ContentVisible = BCheckEditZobrazitLenVybranuAgendu.Checked
        If BCheckEditZobrazitLenVybranuAgendu.Checked Then
            ' An agenda value of 0 is replaced with VsetkyAgendyOkremPuP, so ticking the box never
            ' leaves the required combo at 0.
            If BImageComboVybranaAgenda.EditValue = 0 Then
                BImageComboVybranaAgenda.EditValue = eDennikAgenda.VsetkyAgendyOkremPuP
            End If
        End If
    End Sub

    Private Sub BCheckEditZobrazitLenVybranuAgendu_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZobrazitLenVybranuAgendu.CheckedChanged
        ZmenAgendu()
    End Sub

    Private Sub BCheckEditZobrazitLenVybranuMenu_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZobrazitLenVybranuMenu.CheckedChanged
        ' The currency lookup follows the check box, and while it is hidden its rule is not
        ' validated.
        LayoutControlItem10.ContentVisible = BCheckEditZobrazitLenVybranuMenu.Checked
    End Sub

End Class
End Namespace
