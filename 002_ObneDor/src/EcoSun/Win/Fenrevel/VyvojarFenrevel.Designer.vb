Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VyvojarFenrevel
    Inherits ObneDor.Fw.Win.bXtraForm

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
        BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        BSimpleButtonPupcek = New ObneDor.Fw.Win.bSimpleButton()
        LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControlMain.SuspendLayout()
        CType(LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControlMain
        ' 
        BLayoutControlMain.Controls.Add(BSimpleButtonPupcek)
        BLayoutControlMain.Dock = DockStyle.Fill
        BLayoutControlMain.Location = New Point(0, 0)
        BLayoutControlMain.Name = "BLayoutControlMain"
        BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(867, 156, 250, 350)
        BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        BLayoutControlMain.OptionsView.UseSkinIndents = False
        BLayoutControlMain.Root = LayoutControlGroupMain
        BLayoutControlMain.Size = New Size(664, 312)
        BLayoutControlMain.TabIndex = 0
        BLayoutControlMain.Text = "BLayoutControl1"
        ' 
        ' BSimpleButtonPupcek
        ' 
        BSimpleButtonPupcek.EnterIndex = 0
        BSimpleButtonPupcek.EnterMoveNextControl = False
        BSimpleButtonPupcek.EnterStop = False
        BSimpleButtonPupcek.Location = New Point(5, 5)
        BSimpleButtonPupcek.Name = "BSimpleButtonPupcek"
        BSimpleButtonPupcek.PaintDisabledAsEnabled = False
        BSimpleButtonPupcek.Size = New Size(322, 22)
        BSimpleButtonPupcek.StyleController = BLayoutControlMain
        BSimpleButtonPupcek.TabIndex = 4
        BSimpleButtonPupcek.Text = "Šťuk"
        ' 
        ' LayoutControlGroupMain
        ' 
        LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroupMain.GroupBordersVisible = False
        LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1, EmptySpaceItem1, EmptySpaceItem2})
        LayoutControlGroupMain.Name = "Root"
        LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroupMain.Size = New Size(664, 312)
        LayoutControlGroupMain.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = BSimpleButtonPupcek
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(332, 32)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(0, 32)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(664, 280)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem2
        ' 
        EmptySpaceItem2.AllowHotTrack = False
        EmptySpaceItem2.Location = New Point(332, 0)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(332, 32)
        EmptySpaceItem2.TextSize = New Size(0, 0)
        ' 
        ' VyvojarFenrevel
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(664, 312)
        Controls.Add(BLayoutControlMain)
        Name = "VyvojarFenrevel"
        Text = "Vývojár FENREVEL"
        CType(BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControlMain.ResumeLayout(False)
        CType(LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub


    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonPupcek As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem


End Class
End Namespace
