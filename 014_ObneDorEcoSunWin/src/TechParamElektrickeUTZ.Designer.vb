<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamElektrickeUTZ
    Inherits ObneDor.Fw.Win.bPanelData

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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditSkupinaCYREZA = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTriedaOchrany = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKrytie = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPrud = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMenoviteNapatie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrikonVykon = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditSkupinaCYREZA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTriedaOchrany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKrytie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrud.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMenoviteNapatie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrikonVykon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkupinaCYREZA)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTriedaOchrany)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKrytie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrud)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMenoviteNapatie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrikonVykon)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(800, 116)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditSkupinaCYREZA
        '
        Me.BTextEditSkupinaCYREZA.EnterIndex = 0
        Me.BTextEditSkupinaCYREZA.EnterStop = False
        Me.BTextEditSkupinaCYREZA.HodnotaAutomatickyPamatat = False
        Me.BTextEditSkupinaCYREZA.Location = New System.Drawing.Point(377, 36)
        Me.BTextEditSkupinaCYREZA.Name = "BTextEditSkupinaCYREZA"
        Me.BTextEditSkupinaCYREZA.NoUpAndDown = True
        Me.BTextEditSkupinaCYREZA.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkupinaCYREZA.Size = New System.Drawing.Size(131, 20)
        Me.BTextEditSkupinaCYREZA.StyleController = Me.BLayoutControl1
        Me.BTextEditSkupinaCYREZA.TabIndex = 9
        '
        'BTextEditTriedaOchrany
        '
        Me.BTextEditTriedaOchrany.EnterIndex = 0
        Me.BTextEditTriedaOchrany.EnterStop = False
        Me.BTextEditTriedaOchrany.HodnotaAutomatickyPamatat = False
        Me.BTextEditTriedaOchrany.Location = New System.Drawing.Point(377, 12)
        Me.BTextEditTriedaOchrany.Name = "BTextEditTriedaOchrany"
        Me.BTextEditTriedaOchrany.NoUpAndDown = True
        Me.BTextEditTriedaOchrany.ReadOnlyKeepNormalColors = True
        Me.BTextEditTriedaOchrany.Size = New System.Drawing.Size(131, 20)
        Me.BTextEditTriedaOchrany.StyleController = Me.BLayoutControl1
        Me.BTextEditTriedaOchrany.TabIndex = 8
        '
        'BTextEditKrytie
        '
        Me.BTextEditKrytie.EnterIndex = 0
        Me.BTextEditKrytie.EnterStop = False
        Me.BTextEditKrytie.HodnotaAutomatickyPamatat = False
        Me.BTextEditKrytie.Location = New System.Drawing.Point(117, 84)
        Me.BTextEditKrytie.Name = "BTextEditKrytie"
        Me.BTextEditKrytie.NoUpAndDown = True
        Me.BTextEditKrytie.ReadOnlyKeepNormalColors = True
        Me.BTextEditKrytie.Size = New System.Drawing.Size(131, 20)
        Me.BTextEditKrytie.StyleController = Me.BLayoutControl1
        Me.BTextEditKrytie.TabIndex = 7
        '
        'BCalcEditPrud
        '
        Me.BCalcEditPrud.EnterIndex = 0
        Me.BCalcEditPrud.EnterStop = False
        Me.BCalcEditPrud.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrud.Location = New System.Drawing.Point(117, 60)
        Me.BCalcEditPrud.Name = "BCalcEditPrud"
        Me.BCalcEditPrud.NemenitDisabledColor = False
        Me.BCalcEditPrud.NezobrazovatKalkulacku = True
        Me.BCalcEditPrud.NezobrazovatNulu = False
        Me.BCalcEditPrud.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrud.Size = New System.Drawing.Size(131, 20)
        Me.BCalcEditPrud.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrud.TabIndex = 6
        Me.BCalcEditPrud.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMenoviteNapatie
        '
        Me.BCalcEditMenoviteNapatie.EnterIndex = 0
        Me.BCalcEditMenoviteNapatie.EnterStop = False
        Me.BCalcEditMenoviteNapatie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMenoviteNapatie.Location = New System.Drawing.Point(117, 36)
        Me.BCalcEditMenoviteNapatie.Name = "BCalcEditMenoviteNapatie"
        Me.BCalcEditMenoviteNapatie.NemenitDisabledColor = False
        Me.BCalcEditMenoviteNapatie.NezobrazovatKalkulacku = True
        Me.BCalcEditMenoviteNapatie.NezobrazovatNulu = False
        Me.BCalcEditMenoviteNapatie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMenoviteNapatie.Size = New System.Drawing.Size(131, 20)
        Me.BCalcEditMenoviteNapatie.StyleController = Me.BLayoutControl1
        Me.BCalcEditMenoviteNapatie.TabIndex = 5
        Me.BCalcEditMenoviteNapatie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrikonVykon
        '
        Me.BCalcEditPrikonVykon.EnterIndex = 0
        Me.BCalcEditPrikonVykon.EnterStop = False
        Me.BCalcEditPrikonVykon.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrikonVykon.Location = New System.Drawing.Point(117, 12)
        Me.BCalcEditPrikonVykon.Name = "BCalcEditPrikonVykon"
        Me.BCalcEditPrikonVykon.NemenitDisabledColor = False
        Me.BCalcEditPrikonVykon.NezobrazovatKalkulacku = True
        Me.BCalcEditPrikonVykon.NezobrazovatNulu = False
        Me.BCalcEditPrikonVykon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrikonVykon.Size = New System.Drawing.Size(131, 20)
        Me.BCalcEditPrikonVykon.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrikonVykon.TabIndex = 4
        Me.BCalcEditPrikonVykon.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 116)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditPrikonVykon
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem1.Text = "Príkon / Výkon (kW)"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(100, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditMenoviteNapatie
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem2.Text = "Menovité napätie (V)"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(100, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditPrud
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem3.Text = "Prúd (A)"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(100, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditKrytie
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem4.Text = "Krytie (IP)"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(100, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(20, 96)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditTriedaOchrany
        Me.LayoutControlItem5.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem5.Text = "Trieda ochrany"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(100, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditSkupinaCYREZA
        Me.LayoutControlItem6.Location = New System.Drawing.Point(260, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(240, 72)
        Me.LayoutControlItem6.Text = "Skupina podľa CYREZA"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(100, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(500, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(280, 96)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'TechParamElektrickeUTZ
        '
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TechParamElektrickeUTZ"
        Me.Size = New System.Drawing.Size(800, 116)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditSkupinaCYREZA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTriedaOchrany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKrytie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrud.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMenoviteNapatie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrikonVykon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditPrikonVykon As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditMenoviteNapatie As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPrud As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKrytie As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTriedaOchrany As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSkupinaCYREZA As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem

End Class
