Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBankaPrehlady
    Inherits Fw.Win.bXtraForm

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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageT1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BSimpleButtonClose = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemClose = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonClose)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(643, 348, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(735, 526)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 5)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageT1
        Me.BXtraTabControl1.Size = New System.Drawing.Size(725, 484)
        Me.BXtraTabControl1.TabIndex = 8
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageT1})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageT1
        '
        Me.BXtraTabPageT1.Name = "BXtraTabPageT1"
        Me.BXtraTabPageT1.PageVisibleByUser = True
        Me.BXtraTabPageT1.PageVisibleOnFirstStart = True
        Me.BXtraTabPageT1.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageT1.Size = New System.Drawing.Size(723, 459)
        Me.BXtraTabPageT1.Text = "Stav banky"
        Me.BXtraTabPageT1.Visibility = True
        '
        'BSimpleButtonClose
        '
        Me.BSimpleButtonClose.EnterIndex = 0
        Me.BSimpleButtonClose.EnterMoveNextControl = False
        Me.BSimpleButtonClose.EnterStop = False
        Me.BSimpleButtonClose.Location = New System.Drawing.Point(564, 499)
        Me.BSimpleButtonClose.Name = "BSimpleButtonClose"
        Me.BSimpleButtonClose.PaintDisabledAsEnabled = False
        Me.BSimpleButtonClose.Size = New System.Drawing.Size(166, 22)
        Me.BSimpleButtonClose.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonClose.TabIndex = 7
        Me.BSimpleButtonClose.Text = "Zatvoriť"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemClose, Me.EmptySpaceItem3, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(735, 526)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemClose
        '
        Me.LayoutControlItemClose.Control = Me.BSimpleButtonClose
        Me.LayoutControlItemClose.Location = New System.Drawing.Point(559, 494)
        Me.LayoutControlItemClose.MaxSize = New System.Drawing.Size(176, 32)
        Me.LayoutControlItemClose.MinSize = New System.Drawing.Size(176, 32)
        Me.LayoutControlItemClose.Name = "LayoutControlItemClose"
        Me.LayoutControlItemClose.Size = New System.Drawing.Size(176, 32)
        Me.LayoutControlItemClose.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemClose.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemClose.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 494)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(559, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BXtraTabControl1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(735, 494)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'FormBankaPrehlady
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 526)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormBankaPrehlady"
        Me.Text = "Banka prehľady"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonClose As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemClose As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageT1 As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
End Class
End Namespace
