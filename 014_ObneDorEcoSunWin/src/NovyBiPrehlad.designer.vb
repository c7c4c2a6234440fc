Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NovyBiPrehlad
    Inherits bXtraFormEcoSun

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NovyBiPrehlad))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSearchLookUpEditXnoTabulka = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonClose = New ObneDor.Fw.Win.bSimpleButton()
        Me.BImageComboBoxEditTypBIp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditStlpce = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditXnoTabulka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypBIp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditStlpce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoTabulka)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonClose)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypBIp)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStlpce)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(373, 126)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = My.Resources.Resources.delete_16x16
        Me.BSimpleButton1.Location = New System.Drawing.Point(276, 92)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(85, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 169
        Me.BSimpleButton1.Text = resources.GetString("BSimpleButton1.Text")
        '
        'BSearchLookUpEditXnoTabulka
        '
        Me.BSearchLookUpEditXnoTabulka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoTabulka.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoTabulka.DetailMember = Nothing
        Me.BSearchLookUpEditXnoTabulka.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoTabulka.EnterIndex = 0
        Me.BSearchLookUpEditXnoTabulka.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoTabulka.EnterStop = False
        Me.BSearchLookUpEditXnoTabulka.Funkcie = Nothing
        Me.BSearchLookUpEditXnoTabulka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoTabulka.Location = New System.Drawing.Point(95, 36)
        Me.BSearchLookUpEditXnoTabulka.Name = "BSearchLookUpEditXnoTabulka"
        Me.BSearchLookUpEditXnoTabulka.NoUpAndDown = True
        Me.BSearchLookUpEditXnoTabulka.OknoZVonka = False
        Me.BSearchLookUpEditXnoTabulka.ParentObject = Nothing
        Me.BSearchLookUpEditXnoTabulka.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoTabulka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoTabulka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoTabulka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoTabulka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoTabulka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSearchLookUpEditXnoTabulka.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoTabulka.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoTabulka.Size = New System.Drawing.Size(266, 20)
        Me.BSearchLookUpEditXnoTabulka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoTabulka.TabIndex = 168
        Me.BSearchLookUpEditXnoTabulka.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoTabulka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoTabulka.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonClose
        '
        Me.BSimpleButtonClose.EnterIndex = 0
        Me.BSimpleButtonClose.EnterMoveNextControl = False
        Me.BSimpleButtonClose.EnterStop = False
        Me.BSimpleButtonClose.ImageOptions.Image = My.Resources.Resources.document_arrow_right
        Me.BSimpleButtonClose.Location = New System.Drawing.Point(187, 92)
        Me.BSimpleButtonClose.Name = "BSimpleButtonClose"
        Me.BSimpleButtonClose.PaintDisabledAsEnabled = False
        Me.BSimpleButtonClose.Size = New System.Drawing.Size(85, 22)
        Me.BSimpleButtonClose.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonClose.TabIndex = 6
        Me.BSimpleButtonClose.Text = resources.GetString("BSimpleButtonClose.Text")
        '
        'BImageComboBoxEditTypBIp
        '
        Me.BImageComboBoxEditTypBIp.EditValue = ""
        Me.BImageComboBoxEditTypBIp.EnterIndex = 0
        Me.BImageComboBoxEditTypBIp.EnterMoveNextControl = True
        Me.BImageComboBoxEditTypBIp.EnterStop = False
        Me.BImageComboBoxEditTypBIp.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypBIp.Location = New System.Drawing.Point(95, 12)
        Me.BImageComboBoxEditTypBIp.Name = "BImageComboBoxEditTypBIp"
        Me.BImageComboBoxEditTypBIp.NoUpAndDown = True
        Me.BImageComboBoxEditTypBIp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BImageComboBoxEditTypBIp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BImageComboBoxEditTypBIp.Properties.NullText = "-"
        Me.BImageComboBoxEditTypBIp.Size = New System.Drawing.Size(266, 20)
        Me.BImageComboBoxEditTypBIp.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTypBIp.TabIndex = 95
        Me.BImageComboBoxEditTypBIp.Tag = "1"
        Me.BImageComboBoxEditTypBIp.ToolTip = resources.GetString("BImageComboBoxEditTypBIp.ToolTip")
        '
        'BLookUpEditStlpce
        '
        Me.BLookUpEditStlpce.DajLenPrezeranie = False
        Me.BLookUpEditStlpce.EditValueObject = Nothing
        Me.BLookUpEditStlpce.EnterIndex = 0
        Me.BLookUpEditStlpce.EnterMoveNextControl = True
        Me.BLookUpEditStlpce.EnterStop = False
        Me.BLookUpEditStlpce.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditStlpce.Location = New System.Drawing.Point(95, 60)
        Me.BLookUpEditStlpce.Name = "BLookUpEditStlpce"
        Me.BLookUpEditStlpce.NoCriteriaAutoHodnota = False
        Me.BLookUpEditStlpce.NoUpAndDown = True
        Me.BLookUpEditStlpce.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditStlpce.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditStlpce.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditStlpce.Properties.NullText = ""
        Me.BLookUpEditStlpce.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.BLookUpEditStlpce.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BLookUpEditStlpce.Size = New System.Drawing.Size(266, 18)
        Me.BLookUpEditStlpce.StyleController = Me.BLayoutControl1
        Me.BLookUpEditStlpce.TabIndex = 167
        Me.BLookUpEditStlpce.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlItem3, Me.BEmptySpaceItem1, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(373, 126)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 80)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(175, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonClose
        Me.LayoutControlItem3.Location = New System.Drawing.Point(175, 80)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(89, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 70)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(353, 10)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BImageComboBoxEditTypBIp
        Me.LayoutControlItem19.CustomizationFormText = resources.GetString("LayoutControlItem19.Text")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(353, 24)
        Me.LayoutControlItem19.Text = resources.GetString("LayoutControlItem19.Text")
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BLookUpEditStlpce
        Me.LayoutControlItem20.CustomizationFormText = resources.GetString("LayoutControlItem20.Text")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(353, 22)
        Me.LayoutControlItem20.Text = resources.GetString("LayoutControlItem20.Text")
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(78, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSearchLookUpEditXnoTabulka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(353, 24)
        Me.BLayoutControlItem1.Text = resources.GetString("BLayoutControlItem1.Text")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(78, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButton1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(264, 80)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(89, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'NovyBiPrehlad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 126)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "NovyBiPrehlad"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditXnoTabulka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypBIp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditStlpce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BSimpleButtonClose As bSimpleButton
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditTypBIp As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditStlpce As bLookUpEditXpc
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoTabulka As bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BSimpleButton1 As bSimpleButton
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
End Class
