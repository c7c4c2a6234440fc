Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subFormVykonyPrac
    Inherits ObneDor.Fw.Win.bPanelData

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
        Me.BLayoutControlVykonyPrac = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPracaSpoluKsZaHod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPracaSpoluHod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditPrvaPrehliadka = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPocetRevidovanychKusov = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonVykonTechnika = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlVykonyPrac, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlVykonyPrac.SuspendLayout()
        CType(Me.BCalcEditPracaSpoluKsZaHod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPracaSpoluHod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrvaPrehliadka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetRevidovanychKusov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlVykonyPrac
        '
        Me.BLayoutControlVykonyPrac.Controls.Add(Me.BSimpleButtonVykonTechnika)
        Me.BLayoutControlVykonyPrac.Controls.Add(Me.BCalcEditPracaSpoluKsZaHod)
        Me.BLayoutControlVykonyPrac.Controls.Add(Me.BCalcEditPracaSpoluHod)
        Me.BLayoutControlVykonyPrac.Controls.Add(Me.BCheckEditPrvaPrehliadka)
        Me.BLayoutControlVykonyPrac.Controls.Add(Me.BCalcEditPocetRevidovanychKusov)
        Me.BLayoutControlVykonyPrac.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlVykonyPrac.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlVykonyPrac.Name = "BLayoutControlVykonyPrac"
        Me.BLayoutControlVykonyPrac.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlVykonyPrac.Root = Me.LayoutControlGroup1
        Me.BLayoutControlVykonyPrac.Size = New System.Drawing.Size(800, 94)
        Me.BLayoutControlVykonyPrac.TabIndex = 0
        Me.BLayoutControlVykonyPrac.Text = "BLayoutControl1"
        '
        'BCalcEditPracaSpoluKsZaHod
        '
        Me.BCalcEditPracaSpoluKsZaHod.EnterIndex = 0
        Me.BCalcEditPracaSpoluKsZaHod.EnterStop = False
        Me.BCalcEditPracaSpoluKsZaHod.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPracaSpoluKsZaHod.Location = New System.Drawing.Point(550, 36)
        Me.BCalcEditPracaSpoluKsZaHod.Name = "BCalcEditPracaSpoluKsZaHod"
        Me.BCalcEditPracaSpoluKsZaHod.NemenitDisabledColor = False
        Me.BCalcEditPracaSpoluKsZaHod.NezobrazovatKalkulacku = True
        Me.BCalcEditPracaSpoluKsZaHod.NezobrazovatNulu = False
        Me.BCalcEditPracaSpoluKsZaHod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPracaSpoluKsZaHod.Size = New System.Drawing.Size(238, 20)
        Me.BCalcEditPracaSpoluKsZaHod.StyleController = Me.BLayoutControlVykonyPrac
        Me.BCalcEditPracaSpoluKsZaHod.TabIndex = 7
        Me.BCalcEditPracaSpoluKsZaHod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPracaSpoluHod
        '
        Me.BCalcEditPracaSpoluHod.EnterIndex = 0
        Me.BCalcEditPracaSpoluHod.EnterStop = False
        Me.BCalcEditPracaSpoluHod.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPracaSpoluHod.Location = New System.Drawing.Point(550, 12)
        Me.BCalcEditPracaSpoluHod.Name = "BCalcEditPracaSpoluHod"
        Me.BCalcEditPracaSpoluHod.NemenitDisabledColor = False
        Me.BCalcEditPracaSpoluHod.NezobrazovatKalkulacku = True
        Me.BCalcEditPracaSpoluHod.NezobrazovatNulu = False
        Me.BCalcEditPracaSpoluHod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPracaSpoluHod.Size = New System.Drawing.Size(238, 20)
        Me.BCalcEditPracaSpoluHod.StyleController = Me.BLayoutControlVykonyPrac
        Me.BCalcEditPracaSpoluHod.TabIndex = 6
        Me.BCalcEditPracaSpoluHod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditPrvaPrehliadka
        '
        Me.BCheckEditPrvaPrehliadka.EnterIndex = 0
        Me.BCheckEditPrvaPrehliadka.EnterStop = False
        Me.BCheckEditPrvaPrehliadka.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPrvaPrehliadka.Location = New System.Drawing.Point(12, 36)
        Me.BCheckEditPrvaPrehliadka.Name = "BCheckEditPrvaPrehliadka"
        Me.BCheckEditPrvaPrehliadka.Properties.Caption = "Prvá prehliadka"
        Me.BCheckEditPrvaPrehliadka.Size = New System.Drawing.Size(376, 19)
        Me.BCheckEditPrvaPrehliadka.StyleController = Me.BLayoutControlVykonyPrac
        Me.BCheckEditPrvaPrehliadka.TabIndex = 5
        '
        'BCalcEditPocetRevidovanychKusov
        '
        Me.BCalcEditPocetRevidovanychKusov.EnterIndex = 0
        Me.BCalcEditPocetRevidovanychKusov.EnterStop = False
        Me.BCalcEditPocetRevidovanychKusov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetRevidovanychKusov.Location = New System.Drawing.Point(143, 12)
        Me.BCalcEditPocetRevidovanychKusov.Name = "BCalcEditPocetRevidovanychKusov"
        Me.BCalcEditPocetRevidovanychKusov.NemenitDisabledColor = False
        Me.BCalcEditPocetRevidovanychKusov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetRevidovanychKusov.NezobrazovatNulu = False
        Me.BCalcEditPocetRevidovanychKusov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetRevidovanychKusov.Size = New System.Drawing.Size(245, 20)
        Me.BCalcEditPocetRevidovanychKusov.StyleController = Me.BLayoutControlVykonyPrac
        Me.BCalcEditPocetRevidovanychKusov.TabIndex = 4
        Me.BCalcEditPocetRevidovanychKusov.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 94)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditPocetRevidovanychKusov
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem1.Text = "Počet revidovaných kusov"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(126, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditPrvaPrehliadka
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(380, 50)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(380, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(20, 74)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditPracaSpoluHod
        Me.LayoutControlItem3.Location = New System.Drawing.Point(400, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem3.Text = "Počet odpracovaných hodín"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(133, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditPracaSpoluKsZaHod
        Me.LayoutControlItem4.Location = New System.Drawing.Point(400, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(380, 24)
        Me.LayoutControlItem4.Text = "Počet kusov za hodinu"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(133, 13)
        '
        'BSimpleButtonVykonTechnika
        '
        Me.BSimpleButtonVykonTechnika.EnterIndex = 0
        Me.BSimpleButtonVykonTechnika.EnterMoveNextControl = False
        Me.BSimpleButtonVykonTechnika.EnterStop = False
        Me.BSimpleButtonVykonTechnika.ImageOptions.Image = My.Resources.Resources.graph_sales_employee
        Me.BSimpleButtonVykonTechnika.Location = New System.Drawing.Point(601, 60)
        Me.BSimpleButtonVykonTechnika.Name = "BSimpleButtonVykonTechnika"
        Me.BSimpleButtonVykonTechnika.Size = New System.Drawing.Size(187, 22)
        Me.BSimpleButtonVykonTechnika.StyleController = Me.BLayoutControlVykonyPrac
        Me.BSimpleButtonVykonTechnika.TabIndex = 8
        Me.BSimpleButtonVykonTechnika.Text = "Výkon technika"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonVykonTechnika
        Me.LayoutControlItem5.Location = New System.Drawing.Point(589, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(191, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(400, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(189, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'subFormVykonyPrac
        '
        Me.Controls.Add(Me.BLayoutControlVykonyPrac)
        Me.Name = "subFormVykonyPrac"
        Me.Size = New System.Drawing.Size(800, 94)
        CType(Me.BLayoutControlVykonyPrac, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlVykonyPrac.ResumeLayout(False)
        CType(Me.BCalcEditPracaSpoluKsZaHod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPracaSpoluHod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrvaPrehliadka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetRevidovanychKusov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlVykonyPrac As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditPocetRevidovanychKusov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditPrvaPrehliadka As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPracaSpoluKsZaHod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPracaSpoluHod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonVykonTechnika As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
