Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamTlakoveUTZ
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
        Me.BCalcEditObjem = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPracTeplotaNajvyssia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPracTeplotaNajnizsia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSkusobnyTlak = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNajvyssiPracovnyTlak = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPracTeplotaNajvyssia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPracTeplotaNajnizsia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSkusobnyTlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNajvyssiPracovnyTlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditObjem)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPracTeplotaNajvyssia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPracTeplotaNajnizsia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSkusobnyTlak)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNajvyssiPracovnyTlak)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(800, 140)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditObjem
        '
        Me.BCalcEditObjem.EnterIndex = 0
        Me.BCalcEditObjem.EnterStop = False
        Me.BCalcEditObjem.HodnotaAutomatickyPamatat = False
        Me.BCalcEditObjem.Location = New System.Drawing.Point(156, 108)
        Me.BCalcEditObjem.Name = "BCalcEditObjem"
        Me.BCalcEditObjem.NemenitDisabledColor = False
        Me.BCalcEditObjem.NezobrazovatKalkulacku = True
        Me.BCalcEditObjem.NezobrazovatNulu = False
        Me.BCalcEditObjem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditObjem.Size = New System.Drawing.Size(92, 20)
        Me.BCalcEditObjem.StyleController = Me.BLayoutControl1
        Me.BCalcEditObjem.TabIndex = 8
        Me.BCalcEditObjem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPracTeplotaNajvyssia
        '
        Me.BCalcEditPracTeplotaNajvyssia.EnterIndex = 0
        Me.BCalcEditPracTeplotaNajvyssia.EnterStop = False
        Me.BCalcEditPracTeplotaNajvyssia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPracTeplotaNajvyssia.Location = New System.Drawing.Point(156, 84)
        Me.BCalcEditPracTeplotaNajvyssia.Name = "BCalcEditPracTeplotaNajvyssia"
        Me.BCalcEditPracTeplotaNajvyssia.NemenitDisabledColor = False
        Me.BCalcEditPracTeplotaNajvyssia.NezobrazovatKalkulacku = True
        Me.BCalcEditPracTeplotaNajvyssia.NezobrazovatNulu = False
        Me.BCalcEditPracTeplotaNajvyssia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPracTeplotaNajvyssia.Size = New System.Drawing.Size(92, 20)
        Me.BCalcEditPracTeplotaNajvyssia.StyleController = Me.BLayoutControl1
        Me.BCalcEditPracTeplotaNajvyssia.TabIndex = 7
        Me.BCalcEditPracTeplotaNajvyssia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPracTeplotaNajnizsia
        '
        Me.BCalcEditPracTeplotaNajnizsia.EnterIndex = 0
        Me.BCalcEditPracTeplotaNajnizsia.EnterStop = False
        Me.BCalcEditPracTeplotaNajnizsia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPracTeplotaNajnizsia.Location = New System.Drawing.Point(156, 60)
        Me.BCalcEditPracTeplotaNajnizsia.Name = "BCalcEditPracTeplotaNajnizsia"
        Me.BCalcEditPracTeplotaNajnizsia.NemenitDisabledColor = False
        Me.BCalcEditPracTeplotaNajnizsia.NezobrazovatKalkulacku = True
        Me.BCalcEditPracTeplotaNajnizsia.NezobrazovatNulu = False
        Me.BCalcEditPracTeplotaNajnizsia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPracTeplotaNajnizsia.Size = New System.Drawing.Size(92, 20)
        Me.BCalcEditPracTeplotaNajnizsia.StyleController = Me.BLayoutControl1
        Me.BCalcEditPracTeplotaNajnizsia.TabIndex = 6
        Me.BCalcEditPracTeplotaNajnizsia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSkusobnyTlak
        '
        Me.BCalcEditSkusobnyTlak.EnterIndex = 0
        Me.BCalcEditSkusobnyTlak.EnterStop = False
        Me.BCalcEditSkusobnyTlak.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSkusobnyTlak.Location = New System.Drawing.Point(156, 36)
        Me.BCalcEditSkusobnyTlak.Name = "BCalcEditSkusobnyTlak"
        Me.BCalcEditSkusobnyTlak.NemenitDisabledColor = False
        Me.BCalcEditSkusobnyTlak.NezobrazovatKalkulacku = True
        Me.BCalcEditSkusobnyTlak.NezobrazovatNulu = False
        Me.BCalcEditSkusobnyTlak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSkusobnyTlak.Size = New System.Drawing.Size(92, 20)
        Me.BCalcEditSkusobnyTlak.StyleController = Me.BLayoutControl1
        Me.BCalcEditSkusobnyTlak.TabIndex = 5
        Me.BCalcEditSkusobnyTlak.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNajvyssiPracovnyTlak
        '
        Me.BCalcEditNajvyssiPracovnyTlak.EnterIndex = 0
        Me.BCalcEditNajvyssiPracovnyTlak.EnterStop = False
        Me.BCalcEditNajvyssiPracovnyTlak.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNajvyssiPracovnyTlak.Location = New System.Drawing.Point(156, 12)
        Me.BCalcEditNajvyssiPracovnyTlak.Name = "BCalcEditNajvyssiPracovnyTlak"
        Me.BCalcEditNajvyssiPracovnyTlak.NemenitDisabledColor = False
        Me.BCalcEditNajvyssiPracovnyTlak.NezobrazovatKalkulacku = True
        Me.BCalcEditNajvyssiPracovnyTlak.NezobrazovatNulu = False
        Me.BCalcEditNajvyssiPracovnyTlak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNajvyssiPracovnyTlak.Size = New System.Drawing.Size(92, 20)
        Me.BCalcEditNajvyssiPracovnyTlak.StyleController = Me.BLayoutControl1
        Me.BCalcEditNajvyssiPracovnyTlak.TabIndex = 4
        Me.BCalcEditNajvyssiPracovnyTlak.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 140)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditNajvyssiPracovnyTlak
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem1.Text = "Najvyšší pracovný tlak (MPa)"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(139, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditSkusobnyTlak
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem2.Text = "Skúšobný tlak (MPa)"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(139, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditPracTeplotaNajnizsia
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem3.Text = "Najnižšia prac. teplota (°C)"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(139, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditPracTeplotaNajvyssia
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem4.Text = "Najvyššia prac. teplota (°C)"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(139, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditObjem
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem5.Text = "Vnútorný objem (l)"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(139, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(540, 120)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TechParamTlakoveUTZ
        '
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TechParamTlakoveUTZ"
        Me.Size = New System.Drawing.Size(800, 140)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPracTeplotaNajvyssia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPracTeplotaNajnizsia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSkusobnyTlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNajvyssiPracovnyTlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditNajvyssiPracovnyTlak As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSkusobnyTlak As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPracTeplotaNajnizsia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPracTeplotaNajvyssia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditObjem As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
