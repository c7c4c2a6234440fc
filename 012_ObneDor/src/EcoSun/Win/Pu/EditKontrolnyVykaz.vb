' Provides an edit form for a tKontrolnyVykaz record. InitProperties binds its fields to the
' DevExpress editors. When the period type changes, the shared month/quarter editor is rebound to
' the matching field. SetEnableDisable turns editors on or off from the closed flag and sets that
' editor's caption; it runs when the form is shown, after a type change and after the closed flag
' changes. The deferred routines first commit pending edits through the BindingContext of
' EditCollection, so they read current values from the edit object.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class EditKontrolnyVykaz

#Region " Konstruktory,Dekonstruktory,... "

    Public Sub New()
        ' Táto metóda je vyžadovaná pre Návrhára systému Windows.
        InitializeComponent()

        ' Doplňte všetky inicializácie po volaní metódy InitializeComponent().

    End Sub

    ''' <summary>
    ''' Konštruktor pre editaciu objektu, všetko sa inicializuje na základe výberu objektu
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal EDP As EditDetailParametre)
        ' The base constructor receives the edit parameters. InitProperties must run after
        ' InitializeComponent because it binds the editors the designer creates.
        MyBase.New(EDP)
        ' Táto metóda je vyžadovaná pre Návrhára systému Windows.
        InitializeComponent()

        ' Doplňte všetky inicializácie po volaní metódy InitializeComponent().
        InitProperties()
    End Sub

#End Region

#Region " Metódy "

#Region " Metody nastavenia vlastnosti formuláru "

    ''' <summary>
    ''' Binds every editor to its field on the edit object, sets the radio item values, then calls
    ''' InitPanels, which is empty here.
    ''' </summary>
    Private Sub InitProperties()


        Me.BindXpoTextEdit(Me.BTextEditCislo, tKontrolnyVykaz.Fields.Popis.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditCestaNaXML, tKontrolnyVykaz.Fields.CestaNaUlozenieDanPrehl.PropertyName)

        ' The lookup list shows three columns of the definition records: description, valid from
        ' and valid to.
        Me.BindXpoLookupView(Me.BLookUpEditDefinicia, tKontrolnyDefiniciaVykaz.Fields.Popis.PropertyName, Me.GetView(Of tKontrolnyDefiniciaVykaz)(Nothing, Nothing), "Definicia!", New String() {tKontrolnyDefiniciaVykaz.Fields.Popis.PropertyName, tKontrolnyDefiniciaVykaz.Fields.PlatnostOd.PropertyName, tKontrolnyDefiniciaVykaz.Fields.PlatnostDo.PropertyName}, 0)


        ' The combo's items come from the eKontrolnyPlatca enum and are bound to TypObdobia.
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxTyp, GetType(eKontrolnyPlatca), tKontrolnyVykaz.Fields.TypObdobia.PropertyName, False)

        ' This editor starts out bound to Mesiac; ZmenMesiacKvartal rebinds it to Kvartal when the
        ' type is 1.
        Me.BindXpoTextEdit(Me.BCalcEditMesKvart, tKontrolnyVykaz.Fields.Mesiac.PropertyName)
        Me.BindXpoTextEdit(Me.BCalcEditRok, tKontrolnyVykaz.Fields.Rok.PropertyName)
        Me.BindXpoTextEdit(Me.BDateEditOd, tKontrolnyVykaz.Fields.DatumOd.PropertyName)
        Me.BindXpoTextEdit(Me.BDateEditDo, tKontrolnyVykaz.Fields.DatumDo.PropertyName)

        Me.BindXpoCheckEdit(Me.BCheckEditUzavrety, tKontrolnyVykaz.Fields.Uzavrety.PropertyName)


        ' The item values are set by position, so the designer's item order must be regular,
        ' corrective, supplementary. This lets the binding to StavDP store enum values instead of
        ' indexes.
        Me.BRadioGroupStav.Properties.Items.Item(0).Value = eKontrolnyVykazStav.Riadny
        Me.BRadioGroupStav.Properties.Items.Item(1).Value = eKontrolnyVykazStav.Opravný
        Me.BRadioGroupStav.Properties.Items.Item(2).Value = eKontrolnyVykazStav.Dodatočný

        Me.BRadioGroupStav.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "StavDP", True))

        InitPanels()

    End Sub
    Public Overrides Sub InitPanels()
    End Sub

#End Region

    Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' BeginInvoke queues ZmenMesiacKvartal on the message loop, so the rebinding runs after this
    ''' change notification returns rather than inside it.
    ''' </summary>
    Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxTyp.EditValueChanged

        BeginInvoke(New InvokeDelegate(AddressOf ZmenMesiacKvartal))

    End Sub

    Private Sub BImageComboBoxTyp_Validated(sender As Object, e As EventArgs) Handles BImageComboBoxTyp.Validated

    End Sub

    ''' <summary>
    ''' Keeps only one of Mesiac and Kvartal nonzero. For example, type 1 binds the editor to
    ''' Kvartal and sets Mesiac to 0; any other type binds it to Mesiac and sets Kvartal to 0.
    ''' </summary>
    Private Sub ZmenMesiacKvartal()
        ' Commits the pending value to the object before the old binding is cleared, so the edit
        ' is not lost.
        BindingContext.Item(Me.EditCollection).EndCurrentEdit()

        ' A Nothing EditValue converts to 0 and takes the month branch.
        If CInt(Me.BImageComboBoxTyp.EditValue) = 1 Then
            Me.BCalcEditMesKvart.DataBindings.Clear()
            ' OnValidation writes the editor value to the field only when the editor is validated,
            ' not on every keystroke.
            Me.BCalcEditMesKvart.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "Kvartal", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation))
            CType(Me.EditObject(), tKontrolnyVykaz).Mesiac = 0
        Else
            Me.BCalcEditMesKvart.DataBindings.Clear()
            Me.BCalcEditMesKvart.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "Mesiac", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation))
            CType(Me.EditObject(), tKontrolnyVykaz).Kvartal = 0
        End If

        Me.SetEnableDisable()

    End Sub

    Private Sub BCheckEditUzavrety_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditUzavrety.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))

    End Sub

    Public ReadOnly Property EditObjectVykaz As tKontrolnyVykaz
        Get
            Return CType(Me.EditObject(), tKontrolnyVykaz)
        End Get
    End Property

    ''' <summary>
    ''' Closing the record (Uzavrety true) locks the date, definition, type, period and year editors
    ''' and unlocks only the status radio group. Reopening it reverses this.
    ''' </summary>
    Private Sub SetEnableDisable()

        BindingContext.Item(Me.EditCollection).EndCurrentEdit()


        Dim pom As Boolean = EditObjectVykaz.Uzavrety
        Me.BDateEditOd.Enabled = Not pom
        Me.BDateEditDo.Enabled = Not pom
        Me.BLookUpEditDefinicia.Enabled = Not pom
        Me.BImageComboBoxTyp.Enabled = Not pom
        Me.BCalcEditMesKvart.Enabled = Not pom
        Me.BCalcEditRok.Enabled = Not pom

        Me.BRadioGroupStav.Enabled = pom

        ' Relies on ZmenMesiacKvartal zeroing the unused field. Kvartal 0 gives the caption
        ' "Mesiac"; for example, Kvartal 3 gives "Kvartál".
        If EditObjectVykaz.Kvartal = 0 Then

            Me.LayoutControlItemMesKvart.Text = "Mesiac"
        Else
            Me.LayoutControlItemMesKvart.Text = "Kvartál"
        End If

    End Sub

    ''' <summary>
    ''' Applies the initial enabled states and caption once the form is shown with its bound data.
    ''' </summary>
    Private Sub EditDphVykaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        SetEnableDisable()

    End Sub

    Private Sub BImageComboBoxTyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxTyp.SelectedIndexChanged

    End Sub

    Private Sub BDateEditOd_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditOd.EditValueChanged

    End Sub

    Private Sub BDateEditDo_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditOd.EditValueChanged

    End Sub

    Private Sub BRadioGroupStav_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupStav.SelectedIndexChanged
        If Me.BRadioGroupStav.SelectedIndex = 2 Then


        Else

        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' The ellipsis button picks a folder, starting in the user directory, and stores it in the
    ''' object and the editor. An empty result (cancel) leaves the path unchanged. Any other button
    ''' opens the stored folder.
    ''' </summary>
    Private Sub ButtonEditCestaNaUlozenieDanPrehladov_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BTextEditCestaNaXML.ButtonClick

        BindingContext.Item(Me.EditCollection).EndCurrentEdit()
        If e.Button.Kind = ButtonPredefines.Ellipsis Then

            Dim PriecinokNaUlozenie As String = SpolFun.VyberPriecinok("Priečinok na ukladanie daňových prehľadov", CType(AplikaciaData, AplikaciaBase).Cesty.UserDir(""))

            If PriecinokNaUlozenie <> String.Empty Then
                Me.EditObjectVykaz.CestaNaUlozenieDanPrehl = PriecinokNaUlozenie
                Me.BTextEditCestaNaXML.EditValue = Me.EditObjectVykaz.CestaNaUlozenieDanPrehl
            End If
        Else

            ' The folder is opened only when a path is stored.
            If Not Me.EditObjectVykaz.CestaNaUlozenieDanPrehl.IsEmpty Then
                Systemove.OtvorPriecinok(Me.EditObjectVykaz.CestaNaUlozenieDanPrehl, System.Diagnostics.ProcessWindowStyle.Normal)

            End If

        End If

    End Sub

#End Region

End Class
End Namespace
