Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrehladyBase
    Inherits ObneDor.Fw.Win.bXtraForm


    'Form esprimento suprascrive il metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrehladyBase))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPredosla = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonDalsia = New ObneDor.Fw.Win.bSimpleButton()
        Me.BComboBoxEditZaokruhlenie = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BSimpleButtonClose = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditCisloKarty = New ObneDor.Fw.Win.bButtonEdit()
        Me.BTextEditTovarSkupina = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazovKarty = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCharakter = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroupAll = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemClose = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTabs = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZaokruhli = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BComboBoxEditZaokruhlenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTovarSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCharakter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZaokruhli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPredosla)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDalsia)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditZaokruhlenie)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonClose)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloKarty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTovarSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovKarty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCharakter)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(568, 285, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroupAll
        Me.BLayoutControl1.Size = New System.Drawing.Size(1055, 580)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButtonPredosla
        '
        Me.BSimpleButtonPredosla.EnterIndex = 0
        Me.BSimpleButtonPredosla.EnterMoveNextControl = False
        Me.BSimpleButtonPredosla.EnterStop = False
        Me.BSimpleButtonPredosla.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPredosla.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonPredosla.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BSimpleButtonPredosla.Location = New System.Drawing.Point(687, 542)
        Me.BSimpleButtonPredosla.Name = "BSimpleButtonPredosla"
        Me.BSimpleButtonPredosla.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPredosla.Size = New System.Drawing.Size(116, 26)
        Me.BSimpleButtonPredosla.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPredosla.TabIndex = 19
        Me.BSimpleButtonPredosla.Text = "Predošlý"
        '
        'BSimpleButtonDalsia
        '
        Me.BSimpleButtonDalsia.EnterIndex = 0
        Me.BSimpleButtonDalsia.EnterMoveNextControl = False
        Me.BSimpleButtonDalsia.EnterStop = False
        Me.BSimpleButtonDalsia.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonDalsia.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonDalsia.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BSimpleButtonDalsia.Location = New System.Drawing.Point(807, 542)
        Me.BSimpleButtonDalsia.Name = "BSimpleButtonDalsia"
        Me.BSimpleButtonDalsia.PaintDisabledAsEnabled = False
        Me.BSimpleButtonDalsia.Size = New System.Drawing.Size(116, 26)
        Me.BSimpleButtonDalsia.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonDalsia.TabIndex = 18
        Me.BSimpleButtonDalsia.Text = "Ďalší"
        '
        'BComboBoxEditZaokruhlenie
        '
        Me.BComboBoxEditZaokruhlenie.EnterIndex = 0
        Me.BComboBoxEditZaokruhlenie.EnterStop = False
        Me.BComboBoxEditZaokruhlenie.HodnotaAutomatickyPamatat = True
        Me.BComboBoxEditZaokruhlenie.Location = New System.Drawing.Point(886, 12)
        Me.BComboBoxEditZaokruhlenie.Name = "BComboBoxEditZaokruhlenie"
        Me.BComboBoxEditZaokruhlenie.NoUpAndDown = False
        Me.BComboBoxEditZaokruhlenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditZaokruhlenie.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditZaokruhlenie.Size = New System.Drawing.Size(157, 20)
        Me.BComboBoxEditZaokruhlenie.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditZaokruhlenie.TabIndex = 15
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(12, 70)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = True
        Me.BXtraTabControl1.Size = New System.Drawing.Size(1031, 468)
        Me.BXtraTabControl1.TabIndex = 14
        Me.BXtraTabControl1.TabStop = False
        '
        'BSimpleButtonClose
        '
        Me.BSimpleButtonClose.EnterIndex = 0
        Me.BSimpleButtonClose.EnterMoveNextControl = False
        Me.BSimpleButtonClose.EnterStop = False
        Me.BSimpleButtonClose.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Action_Close
        Me.BSimpleButtonClose.Location = New System.Drawing.Point(927, 542)
        Me.BSimpleButtonClose.Name = "BSimpleButtonClose"
        Me.BSimpleButtonClose.PaintDisabledAsEnabled = False
        Me.BSimpleButtonClose.Size = New System.Drawing.Size(116, 26)
        Me.BSimpleButtonClose.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonClose.TabIndex = 13
        Me.BSimpleButtonClose.Text = "Zatvoriť"
        '
        'BTextEditCisloKarty
        '
        Me.BTextEditCisloKarty.EnterIndex = 0
        Me.BTextEditCisloKarty.EnterStop = False
        Me.BTextEditCisloKarty.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloKarty.Location = New System.Drawing.Point(78, 12)
        Me.BTextEditCisloKarty.Name = "BTextEditCisloKarty"
        Me.BTextEditCisloKarty.NoUpAndDown = True
        Me.BTextEditCisloKarty.Properties.AllowFocused = False
        Me.BTextEditCisloKarty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BTextEditCisloKarty.Properties.ReadOnly = True
        Me.BTextEditCisloKarty.Size = New System.Drawing.Size(127, 20)
        Me.BTextEditCisloKarty.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloKarty.TabIndex = 4
        '
        'BTextEditTovarSkupina
        '
        Me.BTextEditTovarSkupina.EnterIndex = 0
        Me.BTextEditTovarSkupina.EnterStop = False
        Me.BTextEditTovarSkupina.HodnotaAutomatickyPamatat = False
        Me.BTextEditTovarSkupina.Location = New System.Drawing.Point(483, 12)
        Me.BTextEditTovarSkupina.Name = "BTextEditTovarSkupina"
        Me.BTextEditTovarSkupina.NoUpAndDown = True
        Me.BTextEditTovarSkupina.Properties.ReadOnly = True
        Me.BTextEditTovarSkupina.ReadOnlyKeepNormalColors = True
        Me.BTextEditTovarSkupina.Size = New System.Drawing.Size(126, 20)
        Me.BTextEditTovarSkupina.StyleController = Me.BLayoutControl1
        Me.BTextEditTovarSkupina.TabIndex = 6
        '
        'BTextEditNazovKarty
        '
        Me.BTextEditNazovKarty.EnterIndex = 0
        Me.BTextEditNazovKarty.EnterStop = False
        Me.BTextEditNazovKarty.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazovKarty.Location = New System.Drawing.Point(78, 36)
        Me.BTextEditNazovKarty.Name = "BTextEditNazovKarty"
        Me.BTextEditNazovKarty.NoUpAndDown = True
        Me.BTextEditNazovKarty.Properties.ReadOnly = True
        Me.BTextEditNazovKarty.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovKarty.Size = New System.Drawing.Size(531, 20)
        Me.BTextEditNazovKarty.StyleController = Me.BLayoutControl1
        Me.BTextEditNazovKarty.TabIndex = 5
        '
        'BTextEditCharakter
        '
        Me.BTextEditCharakter.EnterIndex = 0
        Me.BTextEditCharakter.EnterStop = False
        Me.BTextEditCharakter.HodnotaAutomatickyPamatat = False
        Me.BTextEditCharakter.Location = New System.Drawing.Point(272, 12)
        Me.BTextEditCharakter.Name = "BTextEditCharakter"
        Me.BTextEditCharakter.NoUpAndDown = True
        Me.BTextEditCharakter.Properties.ReadOnly = True
        Me.BTextEditCharakter.ReadOnlyKeepNormalColors = True
        Me.BTextEditCharakter.Size = New System.Drawing.Size(107, 20)
        Me.BTextEditCharakter.StyleController = Me.BLayoutControl1
        Me.BTextEditCharakter.TabIndex = 6
        '
        'LayoutControlGroupAll
        '
        Me.LayoutControlGroupAll.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupAll.GroupBordersVisible = False
        Me.LayoutControlGroupAll.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItemClose, Me.LayoutControlItemTabs, Me.LayoutControlItemZaokruhli, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BEmptySpaceItem1, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroupAll.Name = "Root"
        Me.LayoutControlGroupAll.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupAll.Size = New System.Drawing.Size(1055, 580)
        Me.LayoutControlGroupAll.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCisloKarty
        Me.LayoutControlItem1.CustomizationFormText = "Číslo tovaru"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem1.Text = "Číslo karty"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditTovarSkupina
        Me.LayoutControlItem3.CustomizationFormText = "Tovarová skupina"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(381, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(220, 24)
        Me.LayoutControlItem3.Text = "Tovarová skupina"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazovKarty
        Me.LayoutControlItem2.CustomizationFormText = "Názov tovaru"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(601, 24)
        Me.LayoutControlItem2.Text = "Názov karty"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItemClose
        '
        Me.LayoutControlItemClose.Control = Me.BSimpleButtonClose
        Me.LayoutControlItemClose.Location = New System.Drawing.Point(915, 530)
        Me.LayoutControlItemClose.MaxSize = New System.Drawing.Size(120, 0)
        Me.LayoutControlItemClose.MinSize = New System.Drawing.Size(120, 26)
        Me.LayoutControlItemClose.Name = "LayoutControlItemClose"
        Me.LayoutControlItemClose.Size = New System.Drawing.Size(120, 30)
        Me.LayoutControlItemClose.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemClose.Text = "Koniec"
        Me.LayoutControlItemClose.TextVisible = False
        '
        'LayoutControlItemTabs
        '
        Me.LayoutControlItemTabs.Control = Me.BXtraTabControl1
        Me.LayoutControlItemTabs.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItemTabs.Name = "LayoutControlItemTabs"
        Me.LayoutControlItemTabs.Size = New System.Drawing.Size(1035, 472)
        Me.LayoutControlItemTabs.TextVisible = False
        '
        'LayoutControlItemZaokruhli
        '
        Me.LayoutControlItemZaokruhli.Control = Me.BComboBoxEditZaokruhlenie
        Me.LayoutControlItemZaokruhli.Location = New System.Drawing.Point(808, 0)
        Me.LayoutControlItemZaokruhli.Name = "LayoutControlItemZaokruhli"
        Me.LayoutControlItemZaokruhli.Size = New System.Drawing.Size(227, 48)
        Me.LayoutControlItemZaokruhli.Text = "Zaokrúhlenie"
        Me.LayoutControlItemZaokruhli.TextSize = New System.Drawing.Size(61, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(601, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(207, 48)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(197, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButtonDalsia
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(795, 530)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(120, 0)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(120, 26)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(120, 30)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextToControlDistance = 0
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSimpleButtonPredosla
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(675, 530)
        Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(120, 30)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(120, 30)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(120, 30)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextToControlDistance = 0
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 530)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(675, 30)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditCharakter
        Me.LayoutControlItem4.CustomizationFormText = "Tovarová skupina"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(207, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(164, 24)
        Me.LayoutControlItem4.Text = "Charakter"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(48, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(371, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1035, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'FormPrehladyBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1055, 580)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "FormPrehladyBase"
        Me.Text = "FormPrehladyBase"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BComboBoxEditZaokruhlenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTovarSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCharakter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZaokruhli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupAll As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCisloKarty As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Protected WithEvents BTextEditTovarSkupina As ObneDor.Fw.Win.bTextEdit
    Protected WithEvents BTextEditNazovKarty As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonClose As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemClose As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents LayoutControlItemTabs As ObneDor.Fw.Win.bLayoutControlItem
    Protected WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditZaokruhlenie As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents LayoutControlItemZaokruhli As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonPredosla As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonDalsia As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditCharakter As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
