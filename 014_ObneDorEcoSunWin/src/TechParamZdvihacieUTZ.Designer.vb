Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamZdvihacieUTZ
    Inherits bPanelData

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
        Me.BTextEditDruhPohonu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditOvladanie = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditRozpatieVylozenie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMenovitaRychlost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZdvih = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNosnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditDruhPohonu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOvladanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozpatieVylozenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMenovitaRychlost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZdvih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNosnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruhPohonu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOvladanie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRozpatieVylozenie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMenovitaRychlost)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZdvih)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNosnost)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(800, 116)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditDruhPohonu
        '
        Me.BTextEditDruhPohonu.EnterIndex = 0
        Me.BTextEditDruhPohonu.EnterStop = False
        Me.BTextEditDruhPohonu.HodnotaAutomatickyPamatat = False
        Me.BTextEditDruhPohonu.Location = New System.Drawing.Point(79, 84)
        Me.BTextEditDruhPohonu.Name = "BTextEditDruhPohonu"
        Me.BTextEditDruhPohonu.NoUpAndDown = True
        Me.BTextEditDruhPohonu.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhPohonu.Size = New System.Drawing.Size(169, 20)
        Me.BTextEditDruhPohonu.StyleController = Me.BLayoutControl1
        Me.BTextEditDruhPohonu.TabIndex = 9
        '
        'BTextEditOvladanie
        '
        Me.BTextEditOvladanie.EnterIndex = 0
        Me.BTextEditOvladanie.EnterStop = False
        Me.BTextEditOvladanie.HodnotaAutomatickyPamatat = False
        Me.BTextEditOvladanie.Location = New System.Drawing.Point(79, 60)
        Me.BTextEditOvladanie.Name = "BTextEditOvladanie"
        Me.BTextEditOvladanie.NoUpAndDown = True
        Me.BTextEditOvladanie.ReadOnlyKeepNormalColors = True
        Me.BTextEditOvladanie.Size = New System.Drawing.Size(169, 20)
        Me.BTextEditOvladanie.StyleController = Me.BLayoutControl1
        Me.BTextEditOvladanie.TabIndex = 8
        '
        'BCalcEditRozpatieVylozenie
        '
        Me.BCalcEditRozpatieVylozenie.EnterIndex = 0
        Me.BCalcEditRozpatieVylozenie.EnterStop = False
        Me.BCalcEditRozpatieVylozenie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRozpatieVylozenie.Location = New System.Drawing.Point(393, 36)
        Me.BCalcEditRozpatieVylozenie.Name = "BCalcEditRozpatieVylozenie"
        Me.BCalcEditRozpatieVylozenie.NemenitDisabledColor = False
        Me.BCalcEditRozpatieVylozenie.NezobrazovatKalkulacku = True
        Me.BCalcEditRozpatieVylozenie.NezobrazovatNulu = False
        Me.BCalcEditRozpatieVylozenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRozpatieVylozenie.Size = New System.Drawing.Size(115, 20)
        Me.BCalcEditRozpatieVylozenie.StyleController = Me.BLayoutControl1
        Me.BCalcEditRozpatieVylozenie.TabIndex = 7
        Me.BCalcEditRozpatieVylozenie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMenovitaRychlost
        '
        Me.BCalcEditMenovitaRychlost.EnterIndex = 0
        Me.BCalcEditMenovitaRychlost.EnterStop = False
        Me.BCalcEditMenovitaRychlost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMenovitaRychlost.Location = New System.Drawing.Point(391, 12)
        Me.BCalcEditMenovitaRychlost.Name = "BCalcEditMenovitaRychlost"
        Me.BCalcEditMenovitaRychlost.NemenitDisabledColor = False
        Me.BCalcEditMenovitaRychlost.NezobrazovatKalkulacku = True
        Me.BCalcEditMenovitaRychlost.NezobrazovatNulu = False
        Me.BCalcEditMenovitaRychlost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMenovitaRychlost.Size = New System.Drawing.Size(117, 20)
        Me.BCalcEditMenovitaRychlost.StyleController = Me.BLayoutControl1
        Me.BCalcEditMenovitaRychlost.TabIndex = 6
        Me.BCalcEditMenovitaRychlost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZdvih
        '
        Me.BCalcEditZdvih.EnterIndex = 0
        Me.BCalcEditZdvih.EnterStop = False
        Me.BCalcEditZdvih.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZdvih.Location = New System.Drawing.Point(79, 36)
        Me.BCalcEditZdvih.Name = "BCalcEditZdvih"
        Me.BCalcEditZdvih.NemenitDisabledColor = False
        Me.BCalcEditZdvih.NezobrazovatKalkulacku = True
        Me.BCalcEditZdvih.NezobrazovatNulu = False
        Me.BCalcEditZdvih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZdvih.Size = New System.Drawing.Size(169, 20)
        Me.BCalcEditZdvih.StyleController = Me.BLayoutControl1
        Me.BCalcEditZdvih.TabIndex = 5
        Me.BCalcEditZdvih.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNosnost
        '
        Me.BCalcEditNosnost.EnterIndex = 0
        Me.BCalcEditNosnost.EnterStop = False
        Me.BCalcEditNosnost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNosnost.Location = New System.Drawing.Point(79, 12)
        Me.BCalcEditNosnost.Name = "BCalcEditNosnost"
        Me.BCalcEditNosnost.NemenitDisabledColor = False
        Me.BCalcEditNosnost.NezobrazovatKalkulacku = True
        Me.BCalcEditNosnost.NezobrazovatNulu = False
        Me.BCalcEditNosnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNosnost.Size = New System.Drawing.Size(169, 20)
        Me.BCalcEditNosnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditNosnost.TabIndex = 4
        Me.BCalcEditNosnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 116)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditNosnost
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem1.Text = "Nosnosť (kg)"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditZdvih
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem2.Text = "Zdvih (m)"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditOvladanie
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem5.Text = "Ovládanie"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditDruhPohonu
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem6.Text = "Druh pohonu"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(62, 13)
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
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditMenovitaRychlost
        Me.LayoutControlItem3.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem3.Text = "Menovitá rýchlosť (m/s)"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(114, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditRozpatieVylozenie
        Me.LayoutControlItem4.Location = New System.Drawing.Point(260, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 72)
        Me.LayoutControlItem4.Text = "Rozpätie / vyloženie (m)"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(116, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(500, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(280, 96)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'TechParamZdvihacieUTZ
        '
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TechParamZdvihacieUTZ"
        Me.Size = New System.Drawing.Size(800, 116)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditDruhPohonu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOvladanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozpatieVylozenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMenovitaRychlost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdvih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNosnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BCalcEditNosnost As bCalcEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BCalcEditZdvih As bCalcEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BCalcEditMenovitaRychlost As bCalcEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCalcEditRozpatieVylozenie As bCalcEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BTextEditOvladanie As bTextEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BTextEditDruhPohonu As bTextEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
End Class
