Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportIne_ZalvivelCsv
    Inherits Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportIne_ZalvivelCsv))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditParovatPodlaEanuNamiestoCisla = New Fw.Win.bCheckEdit()
        Me.BLabel1 = New Fw.Win.bLabel()
        Me.BButtonEditSubor = New Fw.Win.bButtonEdit()
        Me.BSimpleButtonZrusit = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonImport = New Fw.Win.bSimpleButton()
        Me.BLookUpEditHarok = New Fw.Win.bLookUpEdit()
        Me.BLookUpEditSklad = New Fw.Win.bLookUpEditXpc()
        Me.BCheckEditMaxCisloHladatVsklade = New Fw.Win.bCheckEdit()
        Me.Root = New Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemImport = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSubor = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHarok = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.layEanNamiestoCisla = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSklad = New Fw.Win.bLayoutControlItem()
        Me.layMaxCisloHladatVsklade = New Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditParovatPodlaEanuNamiestoCisla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHarok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMaxCisloHladatVsklade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHarok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEanNamiestoCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMaxCisloHladatVsklade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditParovatPodlaEanuNamiestoCisla)
        Me.BLayoutControlMain.Controls.Add(Me.BLabel1)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditSubor)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonImport)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditHarok)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditSklad)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditMaxCisloHladatVsklade)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(803, 29, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(539, 156)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditParovatPodlaEanuNamiestoCisla
        '
        Me.BCheckEditParovatPodlaEanuNamiestoCisla.EnterIndex = 0
        Me.BCheckEditParovatPodlaEanuNamiestoCisla.EnterStop = False
        Me.BCheckEditParovatPodlaEanuNamiestoCisla.HodnotaAutomatickyPamatat = True
        Me.BCheckEditParovatPodlaEanuNamiestoCisla.Location = New System.Drawing.Point(12, 60)
        Me.BCheckEditParovatPodlaEanuNamiestoCisla.Name = "BCheckEditParovatPodlaEanuNamiestoCisla"
        Me.BCheckEditParovatPodlaEanuNamiestoCisla.Properties.Caption = "SSCC párovať podľa EANu namiesto čísla"
        Me.BCheckEditParovatPodlaEanuNamiestoCisla.Size = New System.Drawing.Size(220, 20)
        Me.BCheckEditParovatPodlaEanuNamiestoCisla.StyleController = Me.BLayoutControlMain
        Me.BCheckEditParovatPodlaEanuNamiestoCisla.TabIndex = 53
        Me.BCheckEditParovatPodlaEanuNamiestoCisla.Visible = False
        '
        'BLabel1
        '
        Me.BLabel1.AllowDrop = True
        Me.BLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BLabel1.Location = New System.Drawing.Point(246, 36)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(281, 44)
        Me.BLabel1.TabIndex = 52
        Me.BLabel1.Text = "Sem potiahnite súbor"
        Me.BLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BButtonEditSubor
        '
        Me.BButtonEditSubor.EnterIndex = 0
        Me.BButtonEditSubor.EnterStop = False
        Me.BButtonEditSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSubor.Location = New System.Drawing.Point(52, 12)
        Me.BButtonEditSubor.Name = "BButtonEditSubor"
        Me.BButtonEditSubor.NoUpAndDown = True
        Me.BButtonEditSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSubor.Size = New System.Drawing.Size(475, 20)
        Me.BButtonEditSubor.StyleController = Me.BLayoutControlMain
        Me.BButtonEditSubor.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(207, 122)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(320, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonImport
        '
        Me.BSimpleButtonImport.EnterIndex = 0
        Me.BSimpleButtonImport.EnterMoveNextControl = False
        Me.BSimpleButtonImport.EnterStop = False
        Me.BSimpleButtonImport.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonImport.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(110, 122)
        Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
        Me.BSimpleButtonImport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImport.Size = New System.Drawing.Size(93, 22)
        Me.BSimpleButtonImport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImport.TabIndex = 4
        Me.BSimpleButtonImport.Text = "Spustiť import"
        '
        'BLookUpEditHarok
        '
        Me.BLookUpEditHarok.DajLenPrezeranie = False
        Me.BLookUpEditHarok.EditValueObject = Nothing
        Me.BLookUpEditHarok.EnterIndex = 0
        Me.BLookUpEditHarok.EnterStop = False
        Me.BLookUpEditHarok.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditHarok.Location = New System.Drawing.Point(52, 36)
        Me.BLookUpEditHarok.Name = "BLookUpEditHarok"
        Me.BLookUpEditHarok.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHarok.NoUpAndDown = True
        Me.BLookUpEditHarok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditHarok.Properties.NullText = ""
        Me.BLookUpEditHarok.Size = New System.Drawing.Size(180, 20)
        Me.BLookUpEditHarok.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditHarok.TabIndex = 7
        Me.BLookUpEditHarok.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditSklad
        '
        Me.BLookUpEditSklad.DajLenPrezeranie = False
        Me.BLookUpEditSklad.EditValueObject = Nothing
        Me.BLookUpEditSklad.EnterIndex = 0
        Me.BLookUpEditSklad.EnterStop = False
        Me.BLookUpEditSklad.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditSklad.Location = New System.Drawing.Point(97, 84)
        Me.BLookUpEditSklad.Name = "BLookUpEditSklad"
        Me.BLookUpEditSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad.NoUpAndDown = True
        Me.BLookUpEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSklad.Size = New System.Drawing.Size(135, 20)
        Me.BLookUpEditSklad.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSklad.TabIndex = 51
        Me.BLookUpEditSklad.VypniTriBodkyTlacitka = False
        '
        'BCheckEditMaxCisloHladatVsklade
        '
        Me.BCheckEditMaxCisloHladatVsklade.EnterIndex = 0
        Me.BCheckEditMaxCisloHladatVsklade.EnterStop = False
        Me.BCheckEditMaxCisloHladatVsklade.HodnotaAutomatickyPamatat = True
        Me.BCheckEditMaxCisloHladatVsklade.Location = New System.Drawing.Point(246, 84)
        Me.BCheckEditMaxCisloHladatVsklade.Name = "BCheckEditMaxCisloHladatVsklade"
        Me.BCheckEditMaxCisloHladatVsklade.Properties.Caption = "Číslo novej karty hľadať v sklade (inak v katalógu)"
        Me.BCheckEditMaxCisloHladatVsklade.Size = New System.Drawing.Size(281, 20)
        Me.BCheckEditMaxCisloHladatVsklade.StyleController = Me.BLayoutControlMain
        Me.BCheckEditMaxCisloHladatVsklade.TabIndex = 53
        Me.BCheckEditMaxCisloHladatVsklade.Visible = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemSubor, Me.BLayoutControlItemHarok, Me.BLayoutControlItem1, Me.BEmptySpaceItem2, Me.layEanNamiestoCisla, Me.BLayoutControlItemSklad, Me.layMaxCisloHladatVsklade, Me.BEmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(539, 156)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 110)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(98, 26)
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(98, 110)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(97, 26)
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(195, 110)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(324, 26)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemSubor
        '
        Me.BLayoutControlItemSubor.Control = Me.BButtonEditSubor
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(519, 24)
        Me.BLayoutControlItemSubor.Text = "Súbor"
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(28, 13)
        '
        'BLayoutControlItemHarok
        '
        Me.BLayoutControlItemHarok.Control = Me.BLookUpEditHarok
        Me.BLayoutControlItemHarok.CustomizationFormText = "Hárok"
        Me.BLayoutControlItemHarok.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemHarok.Name = "BLayoutControlItemHarok"
        Me.BLayoutControlItemHarok.Size = New System.Drawing.Size(224, 24)
        Me.BLayoutControlItemHarok.Text = "Hárok"
        Me.BLayoutControlItemHarok.TextSize = New System.Drawing.Size(28, 13)
        Me.BLayoutControlItemHarok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLabel1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(234, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(285, 48)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 96)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(519, 14)
        '
        'layEanNamiestoCisla
        '
        Me.layEanNamiestoCisla.Control = Me.BCheckEditParovatPodlaEanuNamiestoCisla
        Me.layEanNamiestoCisla.Location = New System.Drawing.Point(0, 48)
        Me.layEanNamiestoCisla.Name = "layEanNamiestoCisla"
        Me.layEanNamiestoCisla.Size = New System.Drawing.Size(224, 24)
        Me.layEanNamiestoCisla.Text = "SSCC párovať podľa EANu namiesto Čísla"
        Me.layEanNamiestoCisla.TextVisible = False
        Me.layEanNamiestoCisla.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BLookUpEditSklad
        Me.BLayoutControlItemSklad.CustomizationFormText = "Import do skladu"
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(224, 24)
        Me.BLayoutControlItemSklad.Text = "Import do skladu"
        Me.BLayoutControlItemSklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(80, 13)
        Me.BLayoutControlItemSklad.TextToControlDistance = 5
        '
        'layMaxCisloHladatVsklade
        '
        Me.layMaxCisloHladatVsklade.Control = Me.BCheckEditMaxCisloHladatVsklade
        Me.layMaxCisloHladatVsklade.CustomizationFormText = "SSCC párovať podľa EANu namiesto Čísla"
        Me.layMaxCisloHladatVsklade.Location = New System.Drawing.Point(234, 72)
        Me.layMaxCisloHladatVsklade.Name = "layMaxCisloHladatVsklade"
        Me.layMaxCisloHladatVsklade.Size = New System.Drawing.Size(285, 24)
        Me.layMaxCisloHladatVsklade.Text = "Číslo novej karty hľadať v sklade"
        Me.layMaxCisloHladatVsklade.TextVisible = False
        Me.layMaxCisloHladatVsklade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(224, 24)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(10, 72)
        '
        'ImportIne_ZalvivelCsv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(539, 156)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ImportIne_ZalvivelCsv"
        Me.Text = "Import Zalvivel"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditParovatPodlaEanuNamiestoCisla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHarok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMaxCisloHladatVsklade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHarok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEanNamiestoCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMaxCisloHladatVsklade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BButtonEditSubor As Fw.Win.bButtonEdit
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImport As Fw.Win.bSimpleButton
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemImport As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditHarok As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemHarok As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItemSubor As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel1 As Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditParovatPodlaEanuNamiestoCisla As Fw.Win.bCheckEdit
    Friend WithEvents layEanNamiestoCisla As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSklad As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemSklad As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditMaxCisloHladatVsklade As Fw.Win.bCheckEdit
    Friend WithEvents layMaxCisloHladatVsklade As Fw.Win.bLayoutControlItem
End Class
End Namespace
