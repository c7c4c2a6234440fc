' Edits a tOssVykaz record by binding its fields to form editors. It switches the shared
' month/quarter editor between the Mesiac and Kvartal properties according to the period type. It
' enables or disables editors according to the closed flag. Handlers for the type combo and the
' closed check defer their work through BeginInvoke. The deferred routines first call
' EndCurrentEdit so pending editor values reach the object before it is read or changed.
' SetEnableDisable runs when the form is shown and again after every period switch.
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win


Namespace SelneRix.Win.Pu
''' <summary>
''' DP výkaz
''' </summary>
''' <remarks></remarks>
Public Class EditOssVykaz

    ''' <summary>
    ''' Typed view of EditObject; CType throws an InvalidCastException if the edited object is not a
    ''' tOssVykaz.
    ''' </summary>
    Public ReadOnly Property EditObjectVykaz As tOssVykaz
        Get
            Return CType(Me.EditObject, tOssVykaz)
        End Get
    End Property

    ''' <summary>
    ''' Only builds the designer controls; no data binding is set up here, because InitProperties
    ''' runs only from the other constructor.
    ''' </summary>
    Public Sub New()
        ' Kod pouziti programatorom pri tvorbe vlastneho formulara:
        ' 1. vytvorit formular EditXY.vb
        ' 2. odkopirovat tento kod New() do noveho formulara EditXY.vb
        ' 3. dorobit si vlastny kod do formulara EditXY.vb
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Inicializuje vzhladove prvky
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal EDP As EditDetailParametre)
        ' Kod pouziti programatorom pri tvorbe vlastneho formulara:
        ' 1. vytvorit formular EditXY.vb
        ' 2. odkopirovat tento kod New() do noveho formulara EditXY.vb
        ' 3. dorobit si vlastny kod do formulara EditXY.vb
        MyBase.New(EDP)
        InitializeComponent()

        ' Doinicializacia formularu Init... Metody
        InitProperties()

    End Sub

    ''' <summary>
    ''' Inicializacia vlastnosti formulara
    ''' </summary>
    ''' <remarks></remarks>    
    Private Sub InitProperties()

        ' Bind data na prvky formulara
        BindXpoTextEdit(BTextEditCislo, "Popis")
        ' The folder button handler below also writes this property, and it updates the editor
        ' itself.
        BindXpoTextEdit(BTextEditCestaNaXML, "CestaNaUlozenieDanPrehl")
        BindImageComboBoxEditEnum(BImageComboBoxEditVerzia, GetType(eVerziaOssV), "VerziaOssV", False)
        BindImageComboBoxEditEnum(BImageComboBoxTyp, GetType(eOssPlatca), "TypObdobia", False)
        ' The editor starts bound to Mesiac; ZmenMesiacKvartal rebinds it to Kvartal when the
        ' period type is quarterly.
        BindXpoTextEdit(BCalcEditMesKvart, "Mesiac")
        BindXpoTextEdit(BCalcEditRok, "Rok")
        BindXpoTextEdit(BDateEditOd, "DatumOd")
        BindXpoTextEdit(BDateEditDo, "DatumDo")
        BindXpoTextEdit(BDateEditDatumVyhlasenia, "DatumDodatocDP")
        BindXpoCheckEdit(BCheckEditUzavrety, "Uzavrety")

        'Nastavenie hodnot Itemu
        CType(BRadioGroupStav.Properties.Items(0), DevExpress.XtraEditors.Controls.RadioGroupItem).Value = eOssVykazStav.Nezaplateny
        CType(BRadioGroupStav.Properties.Items(1), DevExpress.XtraEditors.Controls.RadioGroupItem).Value = eOssVykazStav.ZaplatenyCiastocne
        CType(BRadioGroupStav.Properties.Items(2), DevExpress.XtraEditors.Controls.RadioGroupItem).Value = eOssVykazStav.Zaplateny
        ' The three items get enum values before the binding is added, so the value stored in
        ' StavOss is the chosen item's enum member rather than its position.
        BRadioGroupStav.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "StavOss", True))

        ' InitPanels
        InitPanels()


    End Sub

    ''' <summary>
    ''' Left empty; the base class expects an override.
    ''' </summary>
    Public Overrides Sub InitPanels()
        ' Inicializacia prvkov formulara ktore závisia na naplnení objektu dátami
    End Sub

    Private Sub BImageComboBoxTyp_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles BImageComboBoxTyp.EditValueChanged

        ' Posting the call to the message queue lets the current value-change processing finish
        ' before the rebinding runs.
        BeginInvoke(New InvokeDelegate(AddressOf ZmenMesiacKvartal))

    End Sub

    Private Sub BImageComboBoxTyp_Validated(sender As Object, e As EventArgs) Handles BImageComboBoxTyp.Validated

    End Sub

    Private Sub ZmenMesiacKvartal()

        ' Commits pending editor values into the bound object so they are not lost when the
        ' bindings are cleared.
        Dim dr As System.Windows.Forms.BindingManagerBase = Me.BindingContext.Item(EditCollection)
        dr.EndCurrentEdit()

        ' Example: choosing quarterly (value 1) rebinds the editor to Kvartal and zeroes Mesiac;
        ' choosing monthly does the reverse. Either way only one of the two fields keeps a value.
        If CInt(BImageComboBoxTyp.EditValue) = 1 Then 'kvartalne
            ' Clearing comes first because a WinForms control rejects a second binding on the same
            ' EditValue property.
            BCalcEditMesKvart.DataBindings.Clear()
            ' With OnValidation, the typed number reaches Kvartal only when the editor validates,
            ' not on each keystroke.
            BCalcEditMesKvart.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "Kvartal", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation))
            CType(Me.EditObject, tOssVykaz).Mesiac = 0
        Else 'mesacne
            BCalcEditMesKvart.DataBindings.Clear()
            BCalcEditMesKvart.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "Mesiac", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation))
            CType(Me.EditObject, tOssVykaz).Kvartal = 0
        End If

        ' Refreshes the enabled state and the Mesiac/Kvartál label to match the new binding.
        SetEnableDisable()

    End Sub

    Private Sub BCheckEditUzavrety_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditUzavrety.EditValueChanged
        ' Deferred so the new check value is committed to Uzavrety before SetEnableDisable reads
        ' it.
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub SetEnableDisable()

        Dim dr As System.Windows.Forms.BindingManagerBase = Me.BindingContext.Item(EditCollection)
        dr.EndCurrentEdit()

        ' Read after EndCurrentEdit, so it reflects the checkbox even before validation.
        Dim uzavreny As Boolean = EditObjectVykaz.Uzavrety

        BDateEditOd.Enabled = Not uzavreny
        BDateEditDo.Enabled = Not uzavreny
        BImageComboBoxEditVerzia.Enabled = Not uzavreny
        BImageComboBoxTyp.Enabled = Not uzavreny
        BCalcEditMesKvart.Enabled = Not uzavreny
        BCalcEditRok.Enabled = Not uzavreny
        ' The payment state is the only editor that works the other way: it is enabled only for a
        ' closed report.
        BRadioGroupStav.Enabled = uzavreny

        'Nastavenie hodnoty popisky Itemu. Ak ide o kvartál nastavi sa Kvartál inak Mesiac
        If EditObjectVykaz.Kvartal = 0 Then
            ' Kvartal is zeroed whenever monthly is chosen, so a zero here marks a monthly report.
            LayoutControlItemMesKvart.Text = "Mesiac"
        Else
            LayoutControlItemMesKvart.Text = "Kvartál"
        End If

    End Sub

    Private Sub EditDphVykaz_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Sets the initial enabled state and label once the bound data is shown.
        SetEnableDisable()
    End Sub

    Private Sub BImageComboBoxTyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxTyp.SelectedIndexChanged


    End Sub

    Private Sub BDateEditOd_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditOd.EditValueChanged

    End Sub

    Private Sub BDateEditDo_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditOd.EditValueChanged

    End Sub

    Private Sub BRadioGroupStav_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupStav.SelectedIndexChanged
        If BRadioGroupStav.SelectedIndex = eOssVykazStav.Zaplateny Then
        Else
        End If
    End Sub


    Private Sub BLookUpEditDefinicia_EditValueChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Reset layoutu
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        ' Delegates the layout upgrade to the shared reset routine.
        Me.LayoutUpgradeReset(sender, e)

    End Sub


    ''' <summary>
    ''' Vyberie priečinok uloženie DPH prehľadov
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonEditCestaNaUlozenieDanPrehladov_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles BTextEditCestaNaXML.ButtonClick

        Dim dr As System.Windows.Forms.BindingManagerBase = Me.BindingContext.Item(EditCollection)
        dr.EndCurrentEdit()

        ' The Glyph button opens a folder picker; any other button opens the stored folder.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
            Dim dirtmp As String = Fw.Win.SpolFun.VyberPriecinok("Priečinok na ukladanie daňových prehľadov", AplikaciaData.Cesty.UserDir(""))
            ' An empty result from the picker leaves the stored path unchanged.
            If dirtmp <> String.Empty Then
                EditObjectVykaz.CestaNaUlozenieDanPrehl = dirtmp
                ' The property was set directly, bypassing the binding, so the editor is refreshed
                ' by hand.
                BTextEditCestaNaXML.EditValue = EditObjectVykaz.CestaNaUlozenieDanPrehl
            End If
        Else
            ' Nothing is opened while no path is stored.
            If Not EditObjectVykaz.CestaNaUlozenieDanPrehl.IsEmpty Then Systemove.OtvorPriecinok(EditObjectVykaz.CestaNaUlozenieDanPrehl, ProcessWindowStyle.Normal)
        End If

    End Sub

    ''' <summary>
    ''' Parameterless signature used to pass ZmenMesiacKvartal and SetEnableDisable to BeginInvoke.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

End Class
End Namespace
