<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelReklamacieNaklady
    Inherits ObneDor.Fw.Win.ContainerGridov

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelReklamacieNaklady))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditSumaCienReklamacie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaTriedeniaInterna = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaMaterialuInterna = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaReklPausaluZakaznik = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaTriedeniaZakaznik = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaMaterialuZakaznik = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetVratenychDielov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditFaktury = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditSumaCienReklamacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaTriedeniaInterna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaMaterialuInterna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaReklPausaluZakaznik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaTriedeniaZakaznik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaMaterialuZakaznik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetVratenychDielov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaCienReklamacie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaTriedeniaInterna)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaMaterialuInterna)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaReklPausaluZakaznik)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaTriedeniaZakaznik)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaMaterialuZakaznik)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetVratenychDielov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditFaktury)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(700, 150)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditSumaCienReklamacie
        '
        Me.BCalcEditSumaCienReklamacie.Enabled = False
        Me.BCalcEditSumaCienReklamacie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSumaCienReklamacie.Location = New System.Drawing.Point(111, 95)
        Me.BCalcEditSumaCienReklamacie.Name = "BCalcEditSumaCienReklamacie"
        Me.BCalcEditSumaCienReklamacie.NezobrazovatNulu = False
        Me.BCalcEditSumaCienReklamacie.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BCalcEditSumaCienReklamacie.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaCienReklamacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSumaCienReklamacie.Size = New System.Drawing.Size(190, 20)
        Me.BCalcEditSumaCienReklamacie.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaCienReklamacie.TabIndex = 11
        Me.BCalcEditSumaCienReklamacie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaTriedeniaInterna
        '
        Me.BCalcEditCenaTriedeniaInterna.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaTriedeniaInterna.Location = New System.Drawing.Point(435, 65)
        Me.BCalcEditCenaTriedeniaInterna.Name = "BCalcEditCenaTriedeniaInterna"
        Me.BCalcEditCenaTriedeniaInterna.NezobrazovatNulu = False
        Me.BCalcEditCenaTriedeniaInterna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCenaTriedeniaInterna.Size = New System.Drawing.Size(260, 20)
        Me.BCalcEditCenaTriedeniaInterna.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaTriedeniaInterna.TabIndex = 10
        Me.BCalcEditCenaTriedeniaInterna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaMaterialuInterna
        '
        Me.BCalcEditCenaMaterialuInterna.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaMaterialuInterna.Location = New System.Drawing.Point(199, 65)
        Me.BCalcEditCenaMaterialuInterna.Name = "BCalcEditCenaMaterialuInterna"
        Me.BCalcEditCenaMaterialuInterna.NezobrazovatNulu = False
        Me.BCalcEditCenaMaterialuInterna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCenaMaterialuInterna.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditCenaMaterialuInterna.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaMaterialuInterna.TabIndex = 9
        Me.BCalcEditCenaMaterialuInterna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaReklPausaluZakaznik
        '
        Me.BCalcEditCenaReklPausaluZakaznik.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaReklPausaluZakaznik.Location = New System.Drawing.Point(590, 35)
        Me.BCalcEditCenaReklPausaluZakaznik.Name = "BCalcEditCenaReklPausaluZakaznik"
        Me.BCalcEditCenaReklPausaluZakaznik.NezobrazovatNulu = False
        Me.BCalcEditCenaReklPausaluZakaznik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCenaReklPausaluZakaznik.Size = New System.Drawing.Size(105, 20)
        Me.BCalcEditCenaReklPausaluZakaznik.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaReklPausaluZakaznik.TabIndex = 8
        Me.BCalcEditCenaReklPausaluZakaznik.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaTriedeniaZakaznik
        '
        Me.BCalcEditCenaTriedeniaZakaznik.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaTriedeniaZakaznik.Location = New System.Drawing.Point(333, 35)
        Me.BCalcEditCenaTriedeniaZakaznik.Name = "BCalcEditCenaTriedeniaZakaznik"
        Me.BCalcEditCenaTriedeniaZakaznik.NezobrazovatNulu = False
        Me.BCalcEditCenaTriedeniaZakaznik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCenaTriedeniaZakaznik.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditCenaTriedeniaZakaznik.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaTriedeniaZakaznik.TabIndex = 7
        Me.BCalcEditCenaTriedeniaZakaznik.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaMaterialuZakaznik
        '
        Me.BCalcEditCenaMaterialuZakaznik.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaMaterialuZakaznik.Location = New System.Drawing.Point(140, 35)
        Me.BCalcEditCenaMaterialuZakaznik.Name = "BCalcEditCenaMaterialuZakaznik"
        Me.BCalcEditCenaMaterialuZakaznik.NezobrazovatNulu = False
        Me.BCalcEditCenaMaterialuZakaznik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCenaMaterialuZakaznik.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditCenaMaterialuZakaznik.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaMaterialuZakaznik.TabIndex = 6
        Me.BCalcEditCenaMaterialuZakaznik.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetVratenychDielov
        '
        Me.BCalcEditPocetVratenychDielov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetVratenychDielov.Location = New System.Drawing.Point(503, 5)
        Me.BCalcEditPocetVratenychDielov.Name = "BCalcEditPocetVratenychDielov"
        Me.BCalcEditPocetVratenychDielov.NezobrazovatNulu = False
        Me.BCalcEditPocetVratenychDielov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetVratenychDielov.Size = New System.Drawing.Size(192, 20)
        Me.BCalcEditPocetVratenychDielov.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetVratenychDielov.TabIndex = 5
        Me.BCalcEditPocetVratenychDielov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditFaktury
        '
        Me.BTextEditFaktury.EnterMoveNextControl = True
        Me.BTextEditFaktury.HodnotaAutomatickyPamatat = False
        Me.BTextEditFaktury.Location = New System.Drawing.Point(79, 5)
        Me.BTextEditFaktury.Name = "BTextEditFaktury"
        Me.BTextEditFaktury.NoUpAndDown = True
        Me.BTextEditFaktury.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditFaktury.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditFaktury.Size = New System.Drawing.Size(299, 20)
        Me.BTextEditFaktury.StyleController = Me.BLayoutControl1
        Me.BTextEditFaktury.TabIndex = 4
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem1})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(700, 150)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditFaktury
        Me.LayoutControlItem1.CustomizationFormText = "Zoznam faktúr"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(383, 30)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditPocetVratenychDielov
        Me.LayoutControlItem2.CustomizationFormText = "Počet vrátených dielov"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(383, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(317, 30)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(110, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditCenaMaterialuZakaznik
        Me.LayoutControlItem3.CustomizationFormText = "Cena materiálu u zákazníka"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(195, 30)
        Me.LayoutControlItem3.Text = resources.GetString("LayoutControlItem3.Text")
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditCenaTriedeniaZakaznik
        Me.LayoutControlItem4.CustomizationFormText = "Cena triedenia u zákazníka"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(195, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(193, 30)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(128, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditCenaReklPausaluZakaznik
        Me.LayoutControlItem5.CustomizationFormText = "Cena reklamačného paušálu u zákazníka"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(388, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem5.Text = resources.GetString("LayoutControlItem5.Text")
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(192, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditCenaMaterialuInterna
        Me.LayoutControlItem6.CustomizationFormText = "Cena interných materiálových nákladov"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(306, 30)
        Me.LayoutControlItem6.Text = resources.GetString("LayoutControlItem6.Text")
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(189, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditCenaTriedeniaInterna
        Me.LayoutControlItem7.CustomizationFormText = "Cena interného triedenia"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(306, 60)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(394, 30)
        Me.LayoutControlItem7.Text = resources.GetString("LayoutControlItem7.Text")
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(119, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditSumaCienReklamacie
        Me.LayoutControlItem8.CustomizationFormText = "Suma cien reklamácie"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(306, 60)
        Me.LayoutControlItem8.Text = resources.GetString("LayoutControlItem8.Text")
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(101, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(306, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(394, 60)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'PanelReklamacieNaklady
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "PanelReklamacieNaklady"
        Me.Size = New System.Drawing.Size(700, 150)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditSumaCienReklamacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaTriedeniaInterna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaMaterialuInterna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaReklPausaluZakaznik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaTriedeniaZakaznik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaMaterialuZakaznik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetVratenychDielov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditFaktury As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocetVratenychDielov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCenaMaterialuZakaznik As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCenaTriedeniaZakaznik As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCenaReklPausaluZakaznik As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCenaMaterialuInterna As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCenaTriedeniaInterna As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSumaCienReklamacie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
