' Edits a summary report record (tSuhrnnyVykaz) in a form built on the base detail editor, which
' supplies EditObject, EditCollection and the XPO binding helpers. The constructor that takes
' parameters builds the controls and then binds them to the record's properties. Changing the
' period type rebinds the shared month/quarter field to Mesiac or Kvartal and zeroes the other
' one. Changing the closed flag re-runs SetEnableDisable. Both handlers defer their work with
' BeginInvoke, and each step first commits pending edits with EndCurrentEdit so it reads current
' property values.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data.Pu.Pomocne
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.Qrs
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Fenrevel.rs
Imports DevExpress.Data


Namespace EcoSun.Win.Pu
''' <summary>
''' Editor hlavičky dokladu
''' </summary>
''' <remarks></remarks>
Public Class EditSuhrnnyVykaz
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Casts the base EditObject to the report type, so it fails if the editor was given another
    ''' object type.
    ''' </summary>
    Public ReadOnly Property EditObjectVykaz() As tSuhrnnyVykaz
        Get
            Return CType(EditObject, tSuhrnnyVykaz)
        End Get
    End Property

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' InitializeComponent must run before InitProperties, because the bindings need the
    ''' designer-created controls. The parameterless constructor binds nothing.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

#End Region

  
    ''' <summary>
    ''' Inicializuje prvky editora
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitProperties()
        ' The month/quarter editor starts bound to Mesiac. ZmenMesiacKvartal later switches it to
        ' Kvartal or back.
        MyBase.BindXpoTextEdit(BTextEditCislo, "Popis")
        MyBase.BindXpoTextEdit(BTextEditCestaNaXML, "CestaNaUlozenieDanPrehl")
        MyBase.BindImageComboBoxEditEnum(BImageComboBoxEditVerzia, GetType(eVerziaSV), "VerziaSV", False)
        MyBase.BindImageComboBoxEditEnum(BImageComboBoxTyp, GetType(eSuhrnnyPlatca), "TypObdobia", False)
        MyBase.BindXpoTextEdit(BCalcEditMesKvart, "Mesiac")
        MyBase.BindXpoTextEdit(BCalcEditRok, "Rok")
        MyBase.BindXpoTextEdit(BDateEditOd, "DatumOd")
        MyBase.BindXpoTextEdit(BDateEditDo, "DatumDo")
        MyBase.BindXpoTextEdit(BDateEditDatumVyhlasenia, "DatumDodatocDP")
        MyBase.BindXpoCheckEdit(BCheckEditUzavrety, "Uzavrety")

        ' Each radio item gets an enum value so that the group's EditValue converts to and from
        ' the StavSV property. Three items are set, so the group must have at least three.
        CType(BRadioGroupStav.Properties.Items(0), DevExpress.XtraEditors.Controls.RadioGroupItem).Value = eSuhrnnyVykazStav.NovyVykaz
        CType(BRadioGroupStav.Properties.Items(1), DevExpress.XtraEditors.Controls.RadioGroupItem).Value = eSuhrnnyVykazStav.DodatocnyVykaz
        CType(BRadioGroupStav.Properties.Items(2), DevExpress.XtraEditors.Controls.RadioGroupItem).Value = eSuhrnnyVykazStav.VykazNaVstupe

        ' The final True enables formatting, which lets the enum-valued EditValue be converted to
        ' the property's type.
        BRadioGroupStav.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "StavSV", True))
        InitPanels

    End Sub

    Public Overrides Sub InitPanels()
    End Sub

    Private Sub BImageComboBoxTyp_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BImageComboBoxTyp.EditValueChanged
        ' Posts ZmenMesiacKvartal to run after the current event has finished, rather than
        ' rebinding from inside the combo's own change event.
        BeginInvoke(New InvokeDelegate(AddressOf ZmenMesiacKvartal))
    End Sub


    Private Sub BImageComboBoxTyp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles BImageComboBoxTyp.Validated
    End Sub

    Private Sub ZmenMesiacKvartal()
        BindingContext(EditCollection).EndCurrentEdit()
        ' Type value 1 selects the quarter binding, and any other value selects the month binding.
        ' Example: switching to 1 while Mesiac is 3 binds the editor to Kvartal and sets Mesiac to
        ' 0.
        If CInt(BImageComboBoxTyp.EditValue) = 1 Then
            ' Clear comes first because WinForms rejects a second binding to the same EditValue
            ' property.
            BCalcEditMesKvart.DataBindings.Clear()
            BCalcEditMesKvart.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "Kvartal", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation))
            CType(EditObject, tSuhrnnyVykaz).Mesiac = 0
        Else
            BCalcEditMesKvart.DataBindings.Clear()
            BCalcEditMesKvart.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "Mesiac", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation))
            CType(EditObject, tSuhrnnyVykaz).Kvartal = 0
        End If
        ' Refreshes the field label, which depends on whether Kvartal is 0.
        SetEnableDisable()
    End Sub


    Private Sub BCheckEditUzavrety_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCheckEditUzavrety.EditValueChanged
        ' Deferred like the type change, so the check edit's new value can be committed before
        ' Uzavrety is read.
        BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
    End Sub

    Private Sub SetEnableDisable()
        BindingContext(EditCollection).EndCurrentEdit()
        ' A closed report locks the version, period and date fields.
        Dim canEdit As Boolean = Not EditObjectVykaz.Uzavrety
        BDateEditOd.Enabled = canEdit
        BDateEditDo.Enabled = canEdit
        BImageComboBoxEditVerzia.Enabled = canEdit
        BImageComboBoxTyp.Enabled = canEdit
        BCalcEditMesKvart.Enabled = canEdit
        BCalcEditRok.Enabled = canEdit
        ' The state radio group works the opposite way: it is enabled only while the report is
        ' closed.
        BRadioGroupStav.Enabled = Not canEdit
        ' The label follows the stored Kvartal value rather than the selected type, so it reads
        ' "Mesiac" whenever Kvartal is 0.
        If EditObjectVykaz.Kvartal = 0 Then
            LayoutControlItemMesKvart.Text = "Mesiac"
        Else
            LayoutControlItemMesKvart.Text = "Kvartál"
        End If
    End Sub
    

    Private Sub EditDphVykaz_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Applies the initial enabled state once the form is shown and its bindings are filled.
        SetEnableDisable
    End Sub


    Private Sub BImageComboBoxTyp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BImageComboBoxTyp.SelectedIndexChanged

    End Sub
    Private Sub BDateEditOd_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditOd.EditValueChanged

    End Sub

    Private Sub BDateEditDo_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditOd.EditValueChanged

    End Sub

    

    Private Sub BRadioGroupStav_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BRadioGroupStav.SelectedIndexChanged
        If BRadioGroupStav.SelectedIndex = 2 Then

        Else

        End If

    End Sub

    Private Sub BLookUpEditDefinicia_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Delegates the layout upgrade to the base class helper.
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub ButtonEditCestaNaUlozenieDanPrehladov_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTextEditCestaNaXML.ButtonClick
        BindingContext(EditCollection).EndCurrentEdit()
        ' The ellipsis button picks a folder, starting in the user directory. Any other button
        ' opens the stored folder.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
            Dim strCesta As String
            strCesta = SpolFun.VyberPriecinok("Priečinok na ukladanie daňových prehľadov", AplikaciaData.Cesty.UserDir(""))
            ' An empty result leaves the path unchanged. The editor is also set directly so that
            ' it shows the new path at once.
            If strCesta <> String.Empty Then
                EditObjectVykaz.CestaNaUlozenieDanPrehl = strCesta
                BTextEditCestaNaXML.EditValue = EditObjectVykaz.CestaNaUlozenieDanPrehl
            End If
        Else
            ' Opens the folder only when a path is stored.
            If EditObjectVykaz.CestaNaUlozenieDanPrehl.IsEmpty = False Then
                Systemove.OtvorPriecinok(EditObjectVykaz.CestaNaUlozenieDanPrehl, ProcessWindowStyle.Normal)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A parameterless delegate type used to wrap the BeginInvoke callbacks.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

End Class
End Namespace
