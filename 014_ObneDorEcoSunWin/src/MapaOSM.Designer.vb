<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MapaOSM
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MapaOSM))
        Me.bLayoutControlMapaBingMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.PanelMapaBing = New ObneDor.Fw.Win.uPanelMapaOSM()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPanel = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.bLayoutControlMapaBingMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControlMapaBingMain.SuspendLayout()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControlMapaBingMain
        '
        Me.bLayoutControlMapaBingMain.Controls.Add(Me.PanelMapaBing)
        Me.bLayoutControlMapaBingMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControlMapaBingMain.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControlMapaBingMain.Name = "bLayoutControlMapaBingMain"
        Me.bLayoutControlMapaBingMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(750, 283, 350, 510)
        Me.bLayoutControlMapaBingMain.OptionsFocus.AllowFocusGroups = False
        Me.bLayoutControlMapaBingMain.OptionsView.UseSkinIndents = False
        Me.bLayoutControlMapaBingMain.Root = Me.LayoutControlGroupMain
        Me.bLayoutControlMapaBingMain.Size = New System.Drawing.Size(930, 569)
        Me.bLayoutControlMapaBingMain.TabIndex = 0
        Me.bLayoutControlMapaBingMain.Text = "BLayoutControl1"
        '
        'PanelMapaBing
        '
        Me.PanelMapaBing.Location = New System.Drawing.Point(2, 2)
        Me.PanelMapaBing.MapaTyp = ObneDor.Fw.Base.eTypMapa.BingMap
        Me.PanelMapaBing.Name = "PanelMapaOSM"
        Me.PanelMapaBing.NazovPracovnehoPrvku = Nothing
        Me.PanelMapaBing.oAplikaciaData = Nothing
        Me.PanelMapaBing.oAplikaciaWin = Nothing
        Me.PanelMapaBing.ReadOnly = False
        Me.PanelMapaBing.ReadOnlyPushPins = False
        Me.PanelMapaBing.Size = New System.Drawing.Size(926, 565)
        Me.PanelMapaBing.TabIndex = 4
        Me.PanelMapaBing.TrasaDatumCasZaciatok = New Date(2024, 2, 16, 10, 8, 24, 924)
        Me.PanelMapaBing.VypnutyZoomFitRefresh = False
        Me.PanelMapaBing.ZobrazitPlanovanieTrasy = True
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPanel})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(930, 569)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItemPanel
        '
        Me.LayoutControlItemPanel.Control = Me.PanelMapaBing
        Me.LayoutControlItemPanel.CustomizationFormText = "Mapa"
        Me.LayoutControlItemPanel.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPanel.Name = "LayoutControlItemPanel"
        Me.LayoutControlItemPanel.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemPanel.Size = New System.Drawing.Size(930, 569)
        Me.LayoutControlItemPanel.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPanel.TextVisible = False
        '
        'MapaBing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(930, 569)
        Me.Controls.Add(Me.bLayoutControlMapaBingMain)
        Me.Name = "MapaBing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = resources.GetString("$this.Text")
        CType(Me.bLayoutControlMapaBingMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControlMapaBingMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bLayoutControlMapaBingMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents PanelMapaBing As ObneDor.Fw.Win.uPanelMapaOSM
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemPanel As ObneDor.Fw.Win.bLayoutControlItem

End Class
