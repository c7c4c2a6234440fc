' A settings panel built on _parEcoSun for global framework options: service and developer mode,
' data version, CPU and memory monitoring, audit logging and the license mode. On load, most
' editors are bound to NastaveniaFwGlobal properties, so edits go straight into that shared
' object. Turning on developer mode takes two steps. The Changing handler asks
' bXtraForm.ZapniVyvojarMod to enable it and cancels the edit if Systemove.VyvojarskyMod stays
' false. The Changed handler then applies ServisnyMod to the main form's status bar and developer
' bar. The data version and license mode are written only when their buttons commit the related
' unit of work.
Imports DevExpress.Utils.Frames
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo

Public Class parIne
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializačné kódy po volaní InitializeComponent().


    End Sub

    ''' <summary>
    ''' Returns True unconditionally, so nothing on this panel is ever reported as invalid.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles Me.Load

        chkVyvojarskyMod.EditValue = Systemove.ServisnyMod
        VerziaSpinData.Value = NastaveniaFwGlobal.VerziaDat
        ' With the default DataSourceUpdateMode of OnValidation, each bound value is written into
        ' NastaveniaFwGlobal when its editor validates, not on every keystroke.
        chkZapisovatLenZmenenePolia.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, "UpdateOnlyModifiedProperties", True))

        BCheckEditCPU.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, "SledovatCPU", True))
        BSpinEditCPU.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, "SledovatCPUKriticka", True))
        BSpinEditLimitKontrolyPamate.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, "LimitKontrolyPamate", True))
        BCheckEditSyncAuditLog.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, "AsyncAuditLog", True))
        ' Sets the starting enabled state the same way BCheckEditCPU_EditValueChanged does,
        ' because that handler only reacts to later changes.
        BLayoutControlItemCPUKriticka.Enabled = BCheckEditCPU.Checked
        SimpleLabelItemPercento.Enabled = BCheckEditCPU.Checked
        OznacGlobalnePrvky(BLayoutControl1)

        ' The caption names the mode the button will switch to, which is the opposite of the
        ' current Licencie.Nove24.
        If Licencie.Nove24 Then
            btnPrepniLicencie24.Text = My.Resources.NastaveniaparInePrepnutNaStarySposobLicencii
        Else
            btnPrepniLicencie24.Text = My.Resources.NastaveniaparIneZapnutNovySposobLicencii
        End If

    End Sub

    Private Sub chkVyvojarskyMod_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkVyvojarskyMod.EditValueChanged
        Systemove.ServisnyMod = CBool(chkVyvojarskyMod.EditValue)
        Dim lBarStaticItem As DevExpress.XtraBars.BarStaticItem = AplikaciaWin.MainForm.BarStaticItemUzivatel

        ' IIf evaluates both colours and returns Object, hence the CType back to Color. Red marks
        ' service mode and black marks normal mode.
        lBarStaticItem.ItemAppearance.Normal.ForeColor = CType(IIf(Systemove.ServisnyMod, Color.Red, Color.Black), Color)
        If Systemove.ServisnyMod Then

            VerziaSpinData.Enabled = True
            LayoutControlItemVerDat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' Builds the hint from the user text in MainForm.Tag. In service mode, two blank lines
            ' and the developer-mode notice are added after it.
            lBarStaticItem.Hint = My.Resources.NastaveniaparInePrihlasenyPouzivatel & CStr(AplikaciaWin.MainForm.Tag) & ControlChars.NewLine & ControlChars.NewLine & My.Resources.NastaveniaparIneZapnutyVyvojarskyMod

            AplikaciaWin.MainForm.BarSYSTEMVyvojar.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            VerziaSpinData.Enabled = False
            lBarStaticItem.Hint = My.Resources.NastaveniaparInePrihlasenyPouzivatel & CStr(AplikaciaWin.MainForm.Tag)
            AplikaciaWin.MainForm.BarSYSTEMVyvojar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    Private Sub chkVyvojarskyMod_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles chkVyvojarskyMod.EditValueChanging

        ' Only acts while developer mode is still off. Any attempted change, checked or unchecked,
        ' first goes through ZapniVyvojarMod. Once the mode is on, the box toggles without this
        ' check.
        If Systemove.VyvojarskyMod = False Then

            bXtraForm.ZapniVyvojarMod()


            If Systemove.VyvojarskyMod Then
                LayoutControlItemVerDat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                VerziaSpinData.Enabled = True
                ' Reveals the button that saves the data version typed into VerziaSpinData.
                BSimpleButton1.Visible = True
                Info.Oznam(My.Resources.NastaveniaparIneVyvojarskyModJeZapnuty)
            Else
                ' Cancelling keeps the checkbox at its old value, so ServisnyMod is not changed by
                ' the Changed handler.
                e.Cancel = True
                Info.Vystraha(My.Resources.NastaveniaparIneVyvojarskyModNebolZapnuty)
            End If
        End If


    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' The spin value is converted to Integer and committed through the global settings
        ' session, which must be a UnitOfWorkSun or the cast fails.
        NastaveniaFwGlobal.VerziaDat = Convert.ToInt32(VerziaSpinData.Value)
        CType(NastaveniaFwGlobal.Session, UnitOfWorkSun).CommitChanges()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        ObneDor.Fw.Win.SpolFun.DetectVFPOLEDB(False)
    End Sub

    Private Sub BCheckEditCPU_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditCPU.EditValueChanged
        BLayoutControlItemCPUKriticka.Enabled = BCheckEditCPU.Checked
        SimpleLabelItemPercento.Enabled = BCheckEditCPU.Checked
    End Sub

    Private Sub btnPrepniLicencie24_Click(sender As Object, e As EventArgs) Handles btnPrepniLicencie24.Click
        Dim lPopis As String = My.Resources.NastaveniaparInePoRestarteSaMusiaNanovoNastavitLicencieAZadatNovyAktivacnyKluc
        Dim lInfo As String = ""
        Dim lBtnText As String = ""
        If Licencie.Nove24 Then


            ' Declining the confirmation returns before anything is changed or saved.
            If Not Info.Yn(My.Resources.NastaveniaparIneNaozajChcetePrepnutNaStaryRezimLicencii, lPopis, My.Resources.NastaveniaparIneVsetciPouzivateliaByMaliBytOdhlaseniZAplikacie) Then Return

            NastaveniaLicencie.Nove24 = False
            lBtnText = My.Resources.NastaveniaparIneZapnutNovyRezimLicencii

            lInfo = My.Resources.NastaveniaparIneBolZapnutyStaryRezimLicencii

        Else

            If Not Info.Yn(My.Resources.NastaveniaparIneNaozajChcetePrepnutNaNovyRezimLicencii, lPopis, My.Resources.NastaveniaparIneVsetciPouzivateliaByMaliBytOdhlaseniZAplikacie) Then Return
            NastaveniaLicencie.Nove24 = True
            lBtnText = My.Resources.NastaveniaparInePrepnutNaStaryRezimLicencii
            lInfo = My.Resources.NastaveniaparIneBolZapnutyNovyRezimLicencii

        End If
        btnPrepniLicencie24.Text = lBtnText

        ' Applies the new flag to Licencie and then reapplies AppPremium before committing, so the
        ' runtime and stored license settings agree. The user is then told to restart.
        Licencie.NastavNove24(NastaveniaLicencie.Nove24)

        Licencie.NastavMini(NastaveniaLicencie.AppPremium)
        NastaveniaLicencie.Uow.CommitChanges()

        Info.Vystraha(lInfo, My.Resources.NastaveniaparIneRestartujteAplikaciu)
    End Sub

End Class
