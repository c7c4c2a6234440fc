' Shows and edits one tDphVykaz record in a form whose editors are bound to EditCollection when
' the form is built with EditDetailParametre. Changing the period type or the closed flag does not
' act inside the editor's own change event. It queues work with BeginInvoke; that work commits the
' pending edit, switches the month/quarter editor between Mesiac and Kvartal, and recomputes which
' editors are enabled from Uzavrety and StavDP. After a save, the owning grid panel is refreshed.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class EditDphVykaz

  ''' <summary>
  ''' Creates the form without calling InitProperties, so no editor is bound.
  ''' </summary>
  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  ''' <summary>
  ''' Binds every editor through InitProperties after the designer controls exist, because binding
  ''' needs them created.
  ''' </summary>
  Public Sub New(ByVal EDP As EditDetailParametre)
    MyBase.New(EDP)

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

    InitProperties()

  End Sub

  Public ReadOnly Property EditObjectVykaz() As tDphVykaz
    Get
      Return EditObject
    End Get
  End Property

  Private Sub InitProperties()
    BindXpoTextEdit(Me.BTextEditCislo, "Popis")
    BindXpoLookupView(BLookUpEditDefinicia, "KodPopis",
                      GetView(Of tDphDefiniciaVykaz)(), "Definicia!", {"KodPopis", "PlatnostOd", "Verzia"}, -2)

    BindXpoLookupView(BLookUpEditXpcKontrolnyVykaz, "Popis",
                      GetView(Of tKontrolnyDefiniciaVykaz)(), "DefiniciaKV!",
                      {tKontrolnyDefiniciaVykaz.Fields.Popis.PropertyName, tKontrolnyDefiniciaVykaz.Fields.PlatnostOd.PropertyName, tKontrolnyDefiniciaVykaz.Fields.PlatnostDo.PropertyName}, 0)


    BindXpoLookupView(BLookUpEditOrganizacia, "Nazov",
                      GetView(Of tOrganizacia)(), "Organizacia!", {"Nazov", "ICO"}, 0)


    BindXpoLookupView(BLookUpEditUcetDP, "Ucet",
                      GetView(Of tUcetAnalytika)(), "UcetDP!", {"Ucet", "Nazov"}, 0)
    BindXpoLookupView(BLookUpEditUcetNO, "Ucet",
                      GetView(Of tUcetAnalytika)(), "UcetNO!", {"Ucet", "Nazov"}, 0)

    BindXpoLookupView(BLookUpEditHSdp, "Cislo",
                      GetView(Of tHS)(), "HSdp!", {"Cislo", "Nazov"}, 0)
    BindXpoLookupView(BLookUpEditHSno, "Cislo",
                      GetView(Of tHS)(), "HSno!", {"Cislo", "Nazov"}, 0)

    BindImageComboBoxEditEnum(BImageComboBoxTyp, GetType(eDphPlatca), "TypObdobia", False)

    BindXpoTextEdit(BCalcEditMesKvart, "Mesiac")
    BindXpoTextEdit(BCalcEditRok, "Rok")
    BindXpoTextEdit(BDateEditOd, "DatumOd")
    BindXpoTextEdit(BDateEditDo, "DatumDo")
    BindXpoTextEdit(BDateEditDodatocneDP, "DatumDodatocDP")
    BindXpoTextEdit(BDateEditDatumVyhlasenia, "DatumVyhlasenia")

    BindXpoTextEdit(BCalcEditDP, "DanovaPovinnost")
    BindXpoTextEdit(BCalcEditNO, "NadmernyOdpocet")
    BindXpoTextEdit(BCalcEditONOPO, "OdpocNOzPredchObdobia")
    BindXpoCheckEdit(BCheckEditSplPodm79, "SplneniePodm79")
    BindXpoCheckEdit(BCheckEditNevzniklaPovinnost, "NevzniklaPovinnost")

    BindXpoCheckEdit(BCheckEditUzavrety, "Uzavrety")
    BindXpoCheckEdit(BCheckEditNeuplatnitNO, "NeuplatnitNO")

    ' Gives the radio items enum values before binding, so EditValue reads and writes
    ' eDphVykazStav members rather than indexes.
    BRadioGroupStav.Properties.Items.Item(0).Value = eDphVykazStav.Nacitany
    BRadioGroupStav.Properties.Items.Item(1).Value = eDphVykazStav.Ulozeny
    BRadioGroupStav.Properties.Items.Item(2).Value = eDphVykazStav.Dodatočné
    BRadioGroupStav.DataBindings.Add(New Binding("EditValue", EditCollection, "StavDP", True))

    BRadioGroupPlatitelDane.Properties.Items.Item(0).Value = eDphPlatitelDane.obePrehlady
    BRadioGroupPlatitelDane.Properties.Items.Item(1).Value = eDphPlatitelDane.vytvoritDP
    BRadioGroupPlatitelDane.Properties.Items.Item(2).Value = eDphPlatitelDane.vytvoritKV
    BRadioGroupPlatitelDane.Properties.Items.Item(3).Value = eDphPlatitelDane.vytvoritKVS
    BRadioGroupPlatitelDane.Properties.Items.Item(4).Value = eDphPlatitelDane.vyhlasenie
    BRadioGroupPlatitelDane.DataBindings.Add(New Binding("EditValue", EditCollection, "PlatitelDane", True))
    BindXpoTextEdit((ButtonEditCestaNaUlozenieDanPrehladov), "CestaNaUlozenieDanPrehl")
    InitPanels()
  End Sub


  Public Overrides Sub InitPanels()

  End Sub

  Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs) _
              Handles BImageComboBoxTyp.EditValueChanged
    ' BeginInvoke runs ZmenMesiacKvartal later on the UI thread, after this handler returns,
    ' instead of inside the editor's change notification.
    Me.BeginInvoke(New InvokeDelegate(AddressOf ZmenMesiacKvartal))
  End Sub

  Private Sub BImageComboBoxTyp_Validated(sender As Object, e As EventArgs)
  End Sub

  Private Sub ZmenMesiacKvartal()
    ' Commits the pending edit so the new period type is written to the record before the
    ' month/quarter editor is rebound.
    BindingContext(EditCollection).EndCurrentEdit()
    ' A Nothing EditValue converts to 0 and takes the Mesiac branch. Value 1 binds the editor to
    ' Kvartal and zeroes Mesiac; any other value binds Mesiac and zeroes Kvartal. For example,
    ' type 1 with Kvartal 3 leaves Mesiac 0, and the caption becomes "Kvartál".
    If CType(BImageComboBoxTyp.EditValue, Integer) = 1 Then
      Me.BCalcEditMesKvart.DataBindings.Clear()
      Me.BCalcEditMesKvart.DataBindings.Add(New Binding("EditValue", EditCollection, "Kvartal", True, DataSourceUpdateMode.OnValidation))
      CType(EditObject, tDphVykaz).Mesiac = 0
    Else
      Me.BCalcEditMesKvart.DataBindings.Clear()
      Me.BCalcEditMesKvart.DataBindings.Add(New Binding("EditValue", EditCollection, "Mesiac", True, DataSourceUpdateMode.OnValidation))
      CType(EditObject, tDphVykaz).Kvartal = 0
    End If
    SetEnableDisable()
  End Sub

  Private Sub BCheckEditUzavrety_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditUzavrety.EditValueChanged
    ' Deferred like the period-type change, so Uzavrety is committed before the enable states are
    ' recomputed.
    Me.BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
  End Sub

  ''' <summary>
  ''' Recomputes enable states and the month/quarter caption from the committed record. It is called
  ''' on Shown, after a period-type switch and after a change to the closed flag.
  ''' </summary>
  Private Sub SetEnableDisable()

    BindingContext(EditCollection).EndCurrentEdit()

    Dim blnUzavrety As Boolean = Me.EditObjectVykaz.Uzavrety

    ' The period, definition and type editors are editable only while the report is open and not
    ' Dodatočné. For example, Uzavrety False with StavDP Ulozeny enables them and disables
    ' BDateEditDodatocneDP.
    BDateEditOd.Enabled = Not blnUzavrety And Not (EditObjectVykaz.StavDP = eDphVykazStav.Dodatočné)
    BDateEditDo.Enabled = Not blnUzavrety And Not (EditObjectVykaz.StavDP = eDphVykazStav.Dodatočné)
    BLookUpEditDefinicia.Enabled = Not blnUzavrety And Not (EditObjectVykaz.StavDP = eDphVykazStav.Dodatočné)
    BLookUpEditXpcKontrolnyVykaz.Enabled = Not blnUzavrety And Not (EditObjectVykaz.StavDP = eDphVykazStav.Dodatočné)
    BImageComboBoxTyp.Enabled = Not blnUzavrety And Not (EditObjectVykaz.StavDP = eDphVykazStav.Dodatočné)
    BCalcEditMesKvart.Enabled = Not blnUzavrety And Not (EditObjectVykaz.StavDP = eDphVykazStav.Dodatočné)
    BCalcEditRok.Enabled = Not blnUzavrety And Not (EditObjectVykaz.StavDP = eDphVykazStav.Dodatočné)
    BRadioGroupPlatitelDane.Enabled = blnUzavrety And Not (EditObjectVykaz.StavDP = eDphVykazStav.Dodatočné)
    ' The additional-return date is editable only for an open Dodatočné report.
    BDateEditDodatocneDP.Enabled = Not blnUzavrety And EditObjectVykaz.StavDP = eDphVykazStav.Dodatočné
    ' Relies on ZmenMesiacKvartal zeroing Kvartal in month mode, so a zero Kvartal means the value
    ' shown is a month.
    If EditObjectVykaz.Kvartal = 0 Then
      LayoutControlItemMesKvart.Text = "Mesiac"
    Else
      LayoutControlItemMesKvart.Text = "Kvartál"
    End If

    ' The state group is usable only on a closed report. A Dodatočné report disables the whole
    ' group; otherwise only the third item (Dodatočné) is disabled, so it cannot be picked by
    ' hand.
    BRadioGroupStav.Enabled = blnUzavrety
    If EditObjectVykaz.StavDP = eDphVykazStav.Dodatočné Then
      BRadioGroupStav.Enabled = False
    Else
      BRadioGroupStav.Properties.Items(2).Enabled = False
    End If

  End Sub

  Private Sub EditDphVykaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    SetEnableDisable()
  End Sub

  Private Sub BImageComboBoxTyp_SelectedIndexChanged(sender As Object, e As EventArgs)

  End Sub

  Private Sub BDateEditOd_EditValueChanged(sender As Object, e As EventArgs)

  End Sub

  Private Sub BDateEditDo_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditOd.EditValueChanged

  End Sub

  Private Sub BRadioGroupStav_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupStav.SelectedIndexChanged
    ' Index 2 is the Dodatočné item, so the additional-return date row shows only for that state.
    If BRadioGroupStav.SelectedIndex = 2 Then
      layDatumDodatocne.ContentVisible = True

    Else
      layDatumDodatocne.ContentVisible = False
    End If

  End Sub

  Private Sub ButtonEditCestaNaUlozenieDanPrehladov_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEditCestaNaUlozenieDanPrehladov.ButtonClick
    BindingContext(EditCollection).EndCurrentEdit()
    ' The Close-kind button opens a folder picker that starts in the user directory; any other
    ' button opens the stored folder.
    If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
      Dim strAdresar As String = ObneDor.Fw.Win.SpolFun.VyberPriecinok("Priečinok na ukladanie daňových prehľadov", CType(AplikaciaData, ObneDor.Fw.Base.AplikaciaBase).Cesty.UserDir(""))
      ' An empty or Nothing result (VB treats Nothing as equal to String.Empty) leaves the stored
      ' path unchanged.
      If Not strAdresar = String.Empty Then
        CType(EditObject, tDphVykaz).CestaNaUlozenieDanPrehl = strAdresar
        ' Writes the editor directly so it shows the new path without waiting for the binding to
        ' refresh.
        ButtonEditCestaNaUlozenieDanPrehladov.EditValue = EditObjectVykaz.CestaNaUlozenieDanPrehl
      End If
    Else
      If Not EditObjectVykaz.CestaNaUlozenieDanPrehl.IsEmpty() Then
        ObneDor.Fw.Base.Systemove.OtvorPriecinok(EditObjectVykaz.CestaNaUlozenieDanPrehl, ProcessWindowStyle.Normal)
      End If
    End If
  End Sub

  Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
    LayoutUpgradeReset(sender, e)
  End Sub

  Private Sub EditDphVykaz_AfterSave() Handles MyBase.AfterSave
    If Not ParentPanel Is Nothing Then
      ' CType throws if ParentPanel is set but is not a uPanelGridDphVykaz.
      CType(ParentPanel, uPanelGridDphVykaz).RefreshGrid()
      CType(ParentPanel, uPanelGridDphVykaz).AktualizujMenu()
    End If
  End Sub

  ''' <summary>
  ''' Parameterless delegate that BeginInvoke uses to queue ZmenMesiacKvartal and SetEnableDisable.
  ''' </summary>
  Public Delegate Sub InvokeDelegate()
End Class
End Namespace
