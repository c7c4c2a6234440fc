Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormHlavnaKnihaPrehlady
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormHlavnaKnihaPrehlady))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabContlPrehladyPU = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPageHkPrehladZaObd = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPage1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPage2 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPage4 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BSimpleButtonClose = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemClose = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabContlPrehladyPU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabContlPrehladyPU.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabContlPrehladyPU)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonClose)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(643, 348, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BXtraTabContlPrehladyPU
        '
        Me.BXtraTabContlPrehladyPU.AllowDrop = True
        Me.BXtraTabContlPrehladyPU.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.BXtraTabContlPrehladyPU.Location = New System.Drawing.Point(5, 5)
        Me.BXtraTabContlPrehladyPU.Name = "BXtraTabContlPrehladyPU"
        Me.BXtraTabContlPrehladyPU.NoRestoreFromStorage = False
        Me.BXtraTabContlPrehladyPU.SelectedTabPage = Me.TabPageHkPrehladZaObd
        Me.BXtraTabContlPrehladyPU.Size = New System.Drawing.Size(774, 519)
        Me.BXtraTabContlPrehladyPU.TabIndex = 8
        Me.BXtraTabContlPrehladyPU.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPageHkPrehladZaObd, Me.BXtraTabPage1, Me.BXtraTabPage2, Me.BXtraTabPage4})
        '
        'TabPageHkPrehladZaObd
        '
        Me.TabPageHkPrehladZaObd.Name = "BXtraTabPageT1"
        Me.TabPageHkPrehladZaObd.PageVisibleByUser = True
        Me.TabPageHkPrehladZaObd.RefreshPanelDataOnDeactivate = False
        Me.TabPageHkPrehladZaObd.Size = New System.Drawing.Size(768, 491)
        Me.TabPageHkPrehladZaObd.Text = "Prehľad hlavnej knihy"
        Me.TabPageHkPrehladZaObd.Visibility = True
        '
        'BXtraTabPage1
        '
        Me.BXtraTabPage1.Name = "BXtraTabPage1"
        Me.BXtraTabPage1.PageVisibleByUser = True
        Me.BXtraTabPage1.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPage1.Size = New System.Drawing.Size(768, 491)
        Me.BXtraTabPage1.Text = "Obraty na účtoch"
        Me.BXtraTabPage1.Visibility = True
        '
        'BXtraTabPage2
        '
        Me.BXtraTabPage2.Name = "BXtraTabPage2"
        Me.BXtraTabPage2.PageVisibleByUser = True
        Me.BXtraTabPage2.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPage2.Size = New System.Drawing.Size(768, 491)
        Me.BXtraTabPage2.Text = "Súčty po dokladoch"
        Me.BXtraTabPage2.Visibility = True
        '
        'BXtraTabPage4
        '
        Me.BXtraTabPage4.Name = "BXtraTabPage4"
        Me.BXtraTabPage4.PageVisibleByUser = True
        Me.BXtraTabPage4.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPage4.Size = New System.Drawing.Size(768, 491)
        Me.BXtraTabPage4.Text = "Súčty za druhy dokladov"
        Me.BXtraTabPage4.Visibility = True
        '
        'BSimpleButtonClose
        '
        Me.BSimpleButtonClose.EnterMoveNextControl = False
        Me.BSimpleButtonClose.Image = CType(resources.GetObject("BSimpleButtonClose.Image"), System.Drawing.Image)
        Me.BSimpleButtonClose.Location = New System.Drawing.Point(613, 534)
        Me.BSimpleButtonClose.Name = "BSimpleButtonClose"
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
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemClose
        '
        Me.LayoutControlItemClose.Control = Me.BSimpleButtonClose
        Me.LayoutControlItemClose.Location = New System.Drawing.Point(608, 529)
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
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 529)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(608, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BXtraTabContlPrehladyPU
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(784, 529)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'FormHlavnaKnihaPrehlady
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "FormHlavnaKnihaPrehlady"
        Me.Text = "Prehľady denníka a hlavnej knihy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabContlPrehladyPU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabContlPrehladyPU.ResumeLayout(False)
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
    Friend WithEvents BXtraTabContlPrehladyPU As Fw.Win.bXtraTabControl
    Friend WithEvents TabPageHkPrehladZaObd As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPage1 As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPage2 As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPage4 As Fw.Win.bXtraTabPage
End Class
End Namespace
