Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamElektrickeVTZ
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
        Me.BLayoutControlTechParamElektrickeVTZ = New ObneDor.Fw.Win.bLayoutControl
        Me.BTextEditTriedaOchrany = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditHladinaOchrany = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditBleskozvodSustava = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditKrytie = New ObneDor.Fw.Win.bTextEdit
        Me.BCalcEditPrud = New ObneDor.Fw.Win.bCalcEdit
        Me.BCalcEditMenoviteNapatie = New ObneDor.Fw.Win.bCalcEdit
        Me.BCalcEditPrikonVykon = New ObneDor.Fw.Win.bCalcEdit
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        CType(Me.BLayoutControlTechParamElektrickeVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlTechParamElektrickeVTZ.SuspendLayout()
        CType(Me.BTextEditTriedaOchrany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHladinaOchrany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBleskozvodSustava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKrytie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrud.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMenoviteNapatie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrikonVykon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlTechParamElektrickeVTZ
        '
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditTriedaOchrany)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditHladinaOchrany)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditBleskozvodSustava)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditKrytie)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BCalcEditPrud)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BCalcEditMenoviteNapatie)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BCalcEditPrikonVykon)
        Me.BLayoutControlTechParamElektrickeVTZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlTechParamElektrickeVTZ.Location = New System.Drawing.Point(10, 10)
        Me.BLayoutControlTechParamElektrickeVTZ.Name = "BLayoutControlTechParamElektrickeVTZ"
        Me.BLayoutControlTechParamElektrickeVTZ.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlTechParamElektrickeVTZ.OptionsView.UseSkinIndents = False
        Me.BLayoutControlTechParamElektrickeVTZ.Root = Me.LayoutControlGroup1
        Me.BLayoutControlTechParamElektrickeVTZ.Size = New System.Drawing.Size(780, 96)
        Me.BLayoutControlTechParamElektrickeVTZ.TabIndex = 0
        Me.BLayoutControlTechParamElektrickeVTZ.Text = "BLayoutControl1"
        '
        'BTextEditTriedaOchrany
        '
        Me.BTextEditTriedaOchrany.EnterIndex = 0
        Me.BTextEditTriedaOchrany.EnterStop = False
        Me.BTextEditTriedaOchrany.HodnotaAutomatickyPamatat = False
        Me.BTextEditTriedaOchrany.Location = New System.Drawing.Point(659, 26)
        Me.BTextEditTriedaOchrany.Name = "BTextEditTriedaOchrany"
        Me.BTextEditTriedaOchrany.NoUpAndDown = True
        Me.BTextEditTriedaOchrany.ReadOnlyKeepNormalColors = True
        Me.BTextEditTriedaOchrany.Size = New System.Drawing.Size(113, 20)
        Me.BTextEditTriedaOchrany.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditTriedaOchrany.TabIndex = 10
        '
        'BTextEditHladinaOchrany
        '
        Me.BTextEditHladinaOchrany.EnterIndex = 0
        Me.BTextEditHladinaOchrany.EnterStop = False
        Me.BTextEditHladinaOchrany.HodnotaAutomatickyPamatat = False
        Me.BTextEditHladinaOchrany.Location = New System.Drawing.Point(386, 47)
        Me.BTextEditHladinaOchrany.Name = "BTextEditHladinaOchrany"
        Me.BTextEditHladinaOchrany.NoUpAndDown = True
        Me.BTextEditHladinaOchrany.ReadOnlyKeepNormalColors = True
        Me.BTextEditHladinaOchrany.Size = New System.Drawing.Size(129, 20)
        Me.BTextEditHladinaOchrany.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditHladinaOchrany.TabIndex = 9
        '
        'BTextEditBleskozvodSustava
        '
        Me.BTextEditBleskozvodSustava.EnterIndex = 0
        Me.BTextEditBleskozvodSustava.EnterStop = False
        Me.BTextEditBleskozvodSustava.HodnotaAutomatickyPamatat = False
        Me.BTextEditBleskozvodSustava.Location = New System.Drawing.Point(386, 23)
        Me.BTextEditBleskozvodSustava.Name = "BTextEditBleskozvodSustava"
        Me.BTextEditBleskozvodSustava.NoUpAndDown = True
        Me.BTextEditBleskozvodSustava.ReadOnlyKeepNormalColors = True
        Me.BTextEditBleskozvodSustava.Size = New System.Drawing.Size(129, 20)
        Me.BTextEditBleskozvodSustava.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditBleskozvodSustava.TabIndex = 8
        '
        'BTextEditKrytie
        '
        Me.BTextEditKrytie.EnterIndex = 0
        Me.BTextEditKrytie.EnterStop = False
        Me.BTextEditKrytie.HodnotaAutomatickyPamatat = False
        Me.BTextEditKrytie.Location = New System.Drawing.Point(113, 74)
        Me.BTextEditKrytie.Name = "BTextEditKrytie"
        Me.BTextEditKrytie.NoUpAndDown = True
        Me.BTextEditKrytie.ReadOnlyKeepNormalColors = True
        Me.BTextEditKrytie.Size = New System.Drawing.Size(135, 20)
        Me.BTextEditKrytie.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditKrytie.TabIndex = 7
        '
        'BCalcEditPrud
        '
        Me.BCalcEditPrud.EnterIndex = 0
        Me.BCalcEditPrud.EnterStop = False
        Me.BCalcEditPrud.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrud.Location = New System.Drawing.Point(113, 50)
        Me.BCalcEditPrud.Name = "BCalcEditPrud"
        Me.BCalcEditPrud.NemenitDisabledColor = False
        Me.BCalcEditPrud.NezobrazovatKalkulacku = True
        Me.BCalcEditPrud.NezobrazovatNulu = False
        Me.BCalcEditPrud.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrud.Size = New System.Drawing.Size(135, 20)
        Me.BCalcEditPrud.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BCalcEditPrud.TabIndex = 6
        Me.BCalcEditPrud.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMenoviteNapatie
        '
        Me.BCalcEditMenoviteNapatie.EnterIndex = 0
        Me.BCalcEditMenoviteNapatie.EnterStop = False
        Me.BCalcEditMenoviteNapatie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMenoviteNapatie.Location = New System.Drawing.Point(113, 26)
        Me.BCalcEditMenoviteNapatie.Name = "BCalcEditMenoviteNapatie"
        Me.BCalcEditMenoviteNapatie.NemenitDisabledColor = False
        Me.BCalcEditMenoviteNapatie.NezobrazovatKalkulacku = True
        Me.BCalcEditMenoviteNapatie.NezobrazovatNulu = False
        Me.BCalcEditMenoviteNapatie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMenoviteNapatie.Size = New System.Drawing.Size(135, 20)
        Me.BCalcEditMenoviteNapatie.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BCalcEditMenoviteNapatie.TabIndex = 5
        Me.BCalcEditMenoviteNapatie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrikonVykon
        '
        Me.BCalcEditPrikonVykon.EnterIndex = 0
        Me.BCalcEditPrikonVykon.EnterStop = False
        Me.BCalcEditPrikonVykon.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrikonVykon.Location = New System.Drawing.Point(113, 2)
        Me.BCalcEditPrikonVykon.Name = "BCalcEditPrikonVykon"
        Me.BCalcEditPrikonVykon.NemenitDisabledColor = False
        Me.BCalcEditPrikonVykon.NezobrazovatKalkulacku = True
        Me.BCalcEditPrikonVykon.NezobrazovatNulu = False
        Me.BCalcEditPrikonVykon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrikonVykon.Size = New System.Drawing.Size(135, 20)
        Me.BCalcEditPrikonVykon.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BCalcEditPrikonVykon.TabIndex = 4
        Me.BCalcEditPrikonVykon.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(780, 96)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditPrikonVykon
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem1.Text = "Príkon / Výkon (kW)"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditMenoviteNapatie
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem2.Text = "Menovité napätie (V)"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditPrud
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem3.Text = "Prúd (A)"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditKrytie
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem4.Text = "Krytie (IP)"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(250, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(20, 96)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(520, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(20, 96)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BLayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem3})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(270, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(250, 96)
        Me.BLayoutControlGroup1.Text = "Bleskozvody"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditBleskozvodSustava
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem5.Text = "Bleskozvodná sústava"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditHladinaOchrany
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem6.Text = "Hladina ochrany"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(244, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BLayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(540, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(240, 96)
        Me.BLayoutControlGroup2.Text = "Ručné náradie a elektrické spotrebiče"
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditTriedaOchrany
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(234, 72)
        Me.BLayoutControlItem1.Text = "Trieda ochrany"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(106, 13)
        '
        'TechParamElektrickeVTZ
        '
        Me.Controls.Add(Me.BLayoutControlTechParamElektrickeVTZ)
        Me.Name = "TechParamElektrickeVTZ"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.Size = New System.Drawing.Size(800, 116)
        CType(Me.BLayoutControlTechParamElektrickeVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlTechParamElektrickeVTZ.ResumeLayout(False)
        CType(Me.BTextEditTriedaOchrany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHladinaOchrany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBleskozvodSustava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKrytie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrud.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMenoviteNapatie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrikonVykon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlTechParamElektrickeVTZ As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditPrikonVykon As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMenoviteNapatie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPrud As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKrytie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditBleskozvodSustava As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditHladinaOchrany As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditTriedaOchrany As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
End Class
End Namespace
