<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamPlynoveUTZ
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
        Me.BTextEditObsahChladiva = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditVykon = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDlzkaPlynovodu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrietokPlynu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNajvyssiPracovnyTlak = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditDruhPlynu = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditObsahChladiva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVykon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDlzkaPlynovodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrietokPlynu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNajvyssiPracovnyTlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruhPlynu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObsahChladiva)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVykon)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDlzkaPlynovodu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrietokPlynu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNajvyssiPracovnyTlak)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruhPlynu)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(800, 164)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditObsahChladiva
        '
        Me.BTextEditObsahChladiva.EditValue = ""
        Me.BTextEditObsahChladiva.EnterIndex = 0
        Me.BTextEditObsahChladiva.EnterStop = False
        Me.BTextEditObsahChladiva.HodnotaAutomatickyPamatat = False
        Me.BTextEditObsahChladiva.Location = New System.Drawing.Point(151, 132)
        Me.BTextEditObsahChladiva.Name = "BTextEditObsahChladiva"
        Me.BTextEditObsahChladiva.NoUpAndDown = True
        Me.BTextEditObsahChladiva.ReadOnlyKeepNormalColors = True
        Me.BTextEditObsahChladiva.Size = New System.Drawing.Size(97, 20)
        Me.BTextEditObsahChladiva.StyleController = Me.BLayoutControl1
        Me.BTextEditObsahChladiva.TabIndex = 9
        '
        'BCalcEditVykon
        '
        Me.BCalcEditVykon.EnterIndex = 0
        Me.BCalcEditVykon.EnterStop = False
        Me.BCalcEditVykon.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVykon.Location = New System.Drawing.Point(151, 108)
        Me.BCalcEditVykon.Name = "BCalcEditVykon"
        Me.BCalcEditVykon.NemenitDisabledColor = False
        Me.BCalcEditVykon.NezobrazovatKalkulacku = True
        Me.BCalcEditVykon.NezobrazovatNulu = False
        Me.BCalcEditVykon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVykon.Size = New System.Drawing.Size(97, 20)
        Me.BCalcEditVykon.StyleController = Me.BLayoutControl1
        Me.BCalcEditVykon.TabIndex = 8
        Me.BCalcEditVykon.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDlzkaPlynovodu
        '
        Me.BCalcEditDlzkaPlynovodu.EnterIndex = 0
        Me.BCalcEditDlzkaPlynovodu.EnterStop = False
        Me.BCalcEditDlzkaPlynovodu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDlzkaPlynovodu.Location = New System.Drawing.Point(151, 84)
        Me.BCalcEditDlzkaPlynovodu.Name = "BCalcEditDlzkaPlynovodu"
        Me.BCalcEditDlzkaPlynovodu.NemenitDisabledColor = False
        Me.BCalcEditDlzkaPlynovodu.NezobrazovatKalkulacku = True
        Me.BCalcEditDlzkaPlynovodu.NezobrazovatNulu = False
        Me.BCalcEditDlzkaPlynovodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDlzkaPlynovodu.Size = New System.Drawing.Size(97, 20)
        Me.BCalcEditDlzkaPlynovodu.StyleController = Me.BLayoutControl1
        Me.BCalcEditDlzkaPlynovodu.TabIndex = 7
        Me.BCalcEditDlzkaPlynovodu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrietokPlynu
        '
        Me.BCalcEditPrietokPlynu.EnterIndex = 0
        Me.BCalcEditPrietokPlynu.EnterStop = False
        Me.BCalcEditPrietokPlynu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrietokPlynu.Location = New System.Drawing.Point(151, 60)
        Me.BCalcEditPrietokPlynu.Name = "BCalcEditPrietokPlynu"
        Me.BCalcEditPrietokPlynu.NemenitDisabledColor = False
        Me.BCalcEditPrietokPlynu.NezobrazovatKalkulacku = True
        Me.BCalcEditPrietokPlynu.NezobrazovatNulu = False
        Me.BCalcEditPrietokPlynu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrietokPlynu.Size = New System.Drawing.Size(97, 20)
        Me.BCalcEditPrietokPlynu.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrietokPlynu.TabIndex = 6
        Me.BCalcEditPrietokPlynu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNajvyssiPracovnyTlak
        '
        Me.BCalcEditNajvyssiPracovnyTlak.EnterIndex = 0
        Me.BCalcEditNajvyssiPracovnyTlak.EnterStop = False
        Me.BCalcEditNajvyssiPracovnyTlak.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNajvyssiPracovnyTlak.Location = New System.Drawing.Point(151, 36)
        Me.BCalcEditNajvyssiPracovnyTlak.Name = "BCalcEditNajvyssiPracovnyTlak"
        Me.BCalcEditNajvyssiPracovnyTlak.NemenitDisabledColor = False
        Me.BCalcEditNajvyssiPracovnyTlak.NezobrazovatKalkulacku = True
        Me.BCalcEditNajvyssiPracovnyTlak.NezobrazovatNulu = False
        Me.BCalcEditNajvyssiPracovnyTlak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNajvyssiPracovnyTlak.Size = New System.Drawing.Size(97, 20)
        Me.BCalcEditNajvyssiPracovnyTlak.StyleController = Me.BLayoutControl1
        Me.BCalcEditNajvyssiPracovnyTlak.TabIndex = 5
        Me.BCalcEditNajvyssiPracovnyTlak.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditDruhPlynu
        '
        Me.BTextEditDruhPlynu.EnterIndex = 0
        Me.BTextEditDruhPlynu.EnterStop = False
        Me.BTextEditDruhPlynu.HodnotaAutomatickyPamatat = False
        Me.BTextEditDruhPlynu.Location = New System.Drawing.Point(151, 12)
        Me.BTextEditDruhPlynu.Name = "BTextEditDruhPlynu"
        Me.BTextEditDruhPlynu.NoUpAndDown = True
        Me.BTextEditDruhPlynu.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhPlynu.Size = New System.Drawing.Size(97, 20)
        Me.BTextEditDruhPlynu.StyleController = Me.BLayoutControl1
        Me.BTextEditDruhPlynu.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 164)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditDruhPlynu
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem1.Text = "Druh plynu"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditNajvyssiPracovnyTlak
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem2.Text = "Najvyšš pracovný tlak (kPa)"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditPrietokPlynu
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem3.Text = "Prietok plynu (m³/h)"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditDlzkaPlynovodu
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem4.Text = "Dĺžka plynovodu (m)"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditVykon
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem5.Text = "Výkon (kW)"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditObsahChladiva
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem6.Text = "Obsah chladiva (kg)"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(134, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(540, 144)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TechParamPlynoveUTZ
        '
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TechParamPlynoveUTZ"
        Me.Size = New System.Drawing.Size(800, 164)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditObsahChladiva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVykon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDlzkaPlynovodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrietokPlynu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNajvyssiPracovnyTlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruhPlynu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditDruhPlynu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditNajvyssiPracovnyTlak As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPrietokPlynu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDlzkaPlynovodu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVykon As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditObsahChladiva As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem

End Class
