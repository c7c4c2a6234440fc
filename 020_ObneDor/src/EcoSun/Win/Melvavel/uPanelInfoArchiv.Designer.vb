Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelInfoArchiv
    Inherits uPanelInfo

    'UserControl overrides dispose to clean up the component list.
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPodCislom = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditCelodenna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPodCislom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCelodenna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPodCislom)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCelodenna)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(875, 32)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditPodCislom
        '
        Me.BTextEditPodCislom.EnterMoveNextControl = True
        Me.BTextEditPodCislom.HodnotaAutomatickyPamatat = False
        Me.BTextEditPodCislom.Location = New System.Drawing.Point(323, 5)
        Me.BTextEditPodCislom.Name = "BTextEditPodCislom"
        Me.BTextEditPodCislom.NoUpAndDown = True
        Me.BTextEditPodCislom.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPodCislom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPodCislom.Size = New System.Drawing.Size(104, 20)
        Me.BTextEditPodCislom.StyleController = Me.BLayoutControl1
        Me.BTextEditPodCislom.TabIndex = 17
        '
        'BCheckEditCelodenna
        '
        Me.BCheckEditCelodenna.EnterMoveNextControl = True
        Me.BCheckEditCelodenna.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCelodenna.Location = New System.Drawing.Point(5, 5)
        Me.BCheckEditCelodenna.Name = "BCheckEditCelodenna"
        Me.BCheckEditCelodenna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCelodenna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCelodenna.Properties.Caption = "Zapísané v archíve "
        Me.BCheckEditCelodenna.Size = New System.Drawing.Size(115, 19)
        Me.BCheckEditCelodenna.StyleController = Me.BLayoutControl1
        Me.BCheckEditCelodenna.TabIndex = 79
        '
        'BDateEditZaciatok
        '
        Me.BDateEditZaciatok.EditValue = Nothing
        Me.BDateEditZaciatok.EnterMoveNextControl = True
        Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatok.Location = New System.Drawing.Point(154, 5)
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BDateEditZaciatok.NoUpAndDown = True
        Me.BDateEditZaciatok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatok.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditZaciatok.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditZaciatok.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditZaciatok.Properties.ShowWeekNumbers = True
        Me.BDateEditZaciatok.Size = New System.Drawing.Size(105, 20)
        Me.BDateEditZaciatok.StyleController = Me.BLayoutControl1
        Me.BDateEditZaciatok.TabIndex = 75
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(875, 32)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditZaciatok
        Me.LayoutControlItem1.CustomizationFormText = "Začiatok"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(125, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(139, 32)
        Me.LayoutControlItem1.Text = "Dňa"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(19, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPodCislom
        Me.LayoutControlItem2.CustomizationFormText = "Pod.číslo"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(264, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(168, 32)
        Me.LayoutControlItem2.Text = "Pod číslom"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(49, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditCelodenna
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(125, 32)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(432, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(443, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'uPanelInfoArchiv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelInfoArchiv"
        Me.Size = New System.Drawing.Size(875, 32)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPodCislom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCelodenna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BCheckEditCelodenna As Fw.Win.bCheckEdit
    Friend WithEvents BDateEditZaciatok As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditPodCislom As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
