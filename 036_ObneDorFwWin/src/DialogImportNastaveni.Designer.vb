<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogImportNastaveni
    Inherits ObneDor.Fw.Win._frmDialog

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogImportNastaveni))
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.lblPozor = New ObneDor.Fw.Win.bLabelControl()
        Me.BCheckEditOpravnenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditSubor = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditNastavenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSettings = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditCiel = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditOd = New ObneDor.Fw.Win.bLookUpEdit()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layPouzivatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layOdPouzivatela = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZoSuboru = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laylbl = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditOpravnenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNastavenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSettings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPouzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOdPouzivatela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZoSuboru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laylbl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.EnterIndex = 0
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.EnterStop = False
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.PaintDisabledAsEnabled = False
        Me.cmdOK.StyleController = Me.BLayoutControl1
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.lblPozor)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOpravnenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSubor)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNastavenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSettings)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCiel)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditOd)
        Me.BLayoutControl1.Controls.Add(Me.cmdOK)
        Me.BLayoutControl1.Controls.Add(Me.cmdZrusit)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(253, 326, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'lblPozor
        '
        Me.lblPozor.AllowHtmlString = True
        Me.lblPozor.Appearance.FontStyleDelta = CType(resources.GetObject("lblPozor.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.lblPozor.Appearance.Options.UseFont = True
        Me.lblPozor.Appearance.Options.UseTextOptions = True
        Me.lblPozor.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        resources.ApplyResources(Me.lblPozor, "lblPozor")
        Me.lblPozor.FontAutoSize = False
        Me.lblPozor.Name = "lblPozor"
        Me.lblPozor.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOpravnenia
        '
        Me.BCheckEditOpravnenia.EnterIndex = 0
        Me.BCheckEditOpravnenia.EnterStop = False
        Me.BCheckEditOpravnenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOpravnenia, "BCheckEditOpravnenia")
        Me.BCheckEditOpravnenia.Name = "BCheckEditOpravnenia"
        Me.BCheckEditOpravnenia.Properties.Caption = resources.GetString("BCheckEditOpravnenia.Properties.Caption")
        Me.BCheckEditOpravnenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditSubor
        '
        Me.BTextEditSubor.EnterIndex = 0
        Me.BTextEditSubor.EnterStop = False
        Me.BTextEditSubor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSubor, "BTextEditSubor")
        Me.BTextEditSubor.Name = "BTextEditSubor"
        Me.BTextEditSubor.NoUpAndDown = True
        Me.BTextEditSubor.Properties.ReadOnly = True
        Me.BTextEditSubor.ReadOnlyKeepNormalColors = True
        Me.BTextEditSubor.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNastavenia
        '
        resources.ApplyResources(Me.BCheckEditNastavenia, "BCheckEditNastavenia")
        Me.BCheckEditNastavenia.EnterIndex = 0
        Me.BCheckEditNastavenia.EnterStop = False
        Me.BCheckEditNastavenia.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNastavenia.Name = "BCheckEditNastavenia"
        Me.BCheckEditNastavenia.Properties.Caption = resources.GetString("BCheckEditNastavenia.Properties.Caption")
        Me.BCheckEditNastavenia.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSettings
        '
        Me.BCheckEditSettings.EnterIndex = 0
        Me.BCheckEditSettings.EnterStop = False
        Me.BCheckEditSettings.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSettings, "BCheckEditSettings")
        Me.BCheckEditSettings.Name = "BCheckEditSettings"
        Me.BCheckEditSettings.Properties.Caption = resources.GetString("BCheckEditSettings.Properties.Caption")
        Me.BCheckEditSettings.StyleController = Me.BLayoutControl1
        '
        'BTextEditCiel
        '
        Me.BTextEditCiel.EnterIndex = 0
        Me.BTextEditCiel.EnterStop = False
        Me.BTextEditCiel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCiel, "BTextEditCiel")
        Me.BTextEditCiel.Name = "BTextEditCiel"
        Me.BTextEditCiel.NoUpAndDown = True
        Me.BTextEditCiel.Properties.ReadOnly = True
        Me.BTextEditCiel.ReadOnlyKeepNormalColors = True
        Me.BTextEditCiel.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditOd
        '
        Me.BLookUpEditOd.DajLenPrezeranie = False
        Me.BLookUpEditOd.EditValueObject = Nothing
        Me.BLookUpEditOd.EnterIndex = 0
        Me.BLookUpEditOd.EnterStop = False
        Me.BLookUpEditOd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditOd, "BLookUpEditOd")
        Me.BLookUpEditOd.Name = "BLookUpEditOd"
        Me.BLookUpEditOd.NoCriteriaAutoHodnota = False
        Me.BLookUpEditOd.NoUpAndDown = True
        Me.BLookUpEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditOd.StyleController = Me.BLayoutControl1
        Me.BLookUpEditOd.VypniTriBodkyTlacitka = False
        '
        'cmdZrusit
        '
        resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.layPouzivatel, Me.layOdPouzivatela, Me.BLayoutControlItem3, Me.EmptySpaceItem3, Me.BLayoutControlItem4, Me.layZoSuboru, Me.BLayoutControlItem1, Me.laylbl})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(328, 255)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdOK
        Me.LayoutControlItem3.Location = New System.Drawing.Point(103, 209)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(102, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdZrusit
        Me.LayoutControlItem2.Location = New System.Drawing.Point(205, 209)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 209)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(103, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'layPouzivatel
        '
        Me.layPouzivatel.Control = Me.BTextEditCiel
        Me.layPouzivatel.Location = New System.Drawing.Point(0, 48)
        Me.layPouzivatel.Name = "layPouzivatel"
        Me.layPouzivatel.Size = New System.Drawing.Size(308, 24)
        resources.ApplyResources(Me.layPouzivatel, "layPouzivatel")
        Me.layPouzivatel.TextSize = New System.Drawing.Size(74, 13)
        '
        'layOdPouzivatela
        '
        Me.layOdPouzivatela.Control = Me.BLookUpEditOd
        Me.layOdPouzivatela.Location = New System.Drawing.Point(0, 24)
        Me.layOdPouzivatela.Name = "layOdPouzivatela"
        Me.layOdPouzivatela.Size = New System.Drawing.Size(308, 24)
        resources.ApplyResources(Me.layOdPouzivatela, "layOdPouzivatela")
        Me.layOdPouzivatela.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditSettings
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 118)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(308, 23)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 184)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(308, 25)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditNastavenia
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(308, 23)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'layZoSuboru
        '
        Me.layZoSuboru.Control = Me.BTextEditSubor
        Me.layZoSuboru.Location = New System.Drawing.Point(0, 0)
        Me.layZoSuboru.Name = "layZoSuboru"
        Me.layZoSuboru.Size = New System.Drawing.Size(308, 24)
        resources.ApplyResources(Me.layZoSuboru, "layZoSuboru")
        Me.layZoSuboru.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditOpravnenia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 95)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(308, 23)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'laylbl
        '
        Me.laylbl.Control = Me.lblPozor
        Me.laylbl.Location = New System.Drawing.Point(0, 141)
        Me.laylbl.Name = "laylbl"
        Me.laylbl.Size = New System.Drawing.Size(308, 43)
        Me.laylbl.Spacing = New DevExpress.XtraLayout.Utils.Padding(18, 0, 0, 0)
        Me.laylbl.TextSize = New System.Drawing.Size(0, 0)
        Me.laylbl.TextVisible = False
        '
        'DialogImportNastaveni
        '
        Me.AcceptButton = Me.cmdOK
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.cmdZrusit
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "DialogImportNastaveni"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditOpravnenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNastavenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSettings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPouzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOdPouzivatela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZoSuboru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laylbl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As bSimpleButton
    Friend WithEvents cmdZrusit As bSimpleButton
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BCheckEditSettings As bCheckEdit
    Friend WithEvents BTextEditCiel As bTextEdit
    Friend WithEvents BLookUpEditOd As bLookUpEdit
    Friend WithEvents layPouzivatel As bLayoutControlItem
    Friend WithEvents layOdPouzivatela As bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCheckEditNastavenia As bCheckEdit
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BTextEditSubor As bTextEdit
    Friend WithEvents layZoSuboru As bLayoutControlItem
    Friend WithEvents BCheckEditOpravnenia As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents lblPozor As bLabelControl
    Friend WithEvents laylbl As bLayoutControlItem
End Class
