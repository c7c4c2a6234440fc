Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelEditKartaBase
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(744, 169, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(476, 167)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(476, 167)
        '
        'uPanelEditKartaBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "uPanelEditKartaBase"
        Me.Size = New System.Drawing.Size(476, 167)
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Public WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
End Class
End Namespace
