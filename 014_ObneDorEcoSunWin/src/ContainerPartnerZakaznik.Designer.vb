<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContainerPartnerZakaznik
    Inherits ObneDor.Fw.Win.ContainerGridov

    'Form overrides Dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContainerPartnerZakaznik))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControlZP = New ObneDor.Fw.Win.bLayoutControl()
        Me.UpanelPartneri1 = New ObneDor.EcoSun.Win.upanelDealer()
        Me.UpanelZakaznici1 = New ObneDor.EcoSun.Win.upanelDealer()
        Me.LayoutControlGroupZP = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemZP1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZP2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControlZP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlZP.SuspendLayout()
        CType(Me.LayoutControlGroupZP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlZP
        '
        Me.BLayoutControlZP.Controls.Add(Me.UpanelPartneri1)
        Me.BLayoutControlZP.Controls.Add(Me.UpanelZakaznici1)
        Me.BLayoutControlZP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlZP.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlZP.Name = "BLayoutControlZP"
        Me.BLayoutControlZP.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(984, 387, 250, 350)
        Me.BLayoutControlZP.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlZP.OptionsView.UseSkinIndents = False
        Me.BLayoutControlZP.Root = Me.LayoutControlGroupZP
        Me.BLayoutControlZP.Size = New System.Drawing.Size(596, 214)
        Me.BLayoutControlZP.TabIndex = 0
        Me.BLayoutControlZP.Text = "BLayoutControl1"
        '
        'UpanelPartneri1
        '
        Me.UpanelPartneri1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelPartneri1.DataSource = Nothing
        Me.UpanelPartneri1.Location = New System.Drawing.Point(303, 23)
        Me.UpanelPartneri1.Name = "UpanelPartneri1"
        Me.UpanelPartneri1.NazovPracovnehoPrvku = Nothing
        Me.UpanelPartneri1.NechcemNacitavatPohlady = False
        Me.UpanelPartneri1.NotSaveRestore = False
        Me.UpanelPartneri1.oAplikaciaData = Nothing
        Me.UpanelPartneri1.oAplikaciaWin = Nothing
        Me.UpanelPartneri1.PivotForm = Nothing
        Me.UpanelPartneri1.RokVisible = False
        Me.UpanelPartneri1.SchovavatTooBar = True
        Me.UpanelPartneri1.SchovavatZalozku = False
        Me.UpanelPartneri1.Size = New System.Drawing.Size(288, 186)
        Me.UpanelPartneri1.TabIndex = 5
        Me.UpanelPartneri1.Typ = ObneDor.EcoSun.Data.eTypDealZakaz.Partner
        Me.UpanelPartneri1.Uow = Nothing
        '
        'UpanelZakaznici1
        '
        Me.UpanelZakaznici1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelZakaznici1.DataSource = Nothing
        Me.UpanelZakaznici1.Location = New System.Drawing.Point(5, 23)
        Me.UpanelZakaznici1.Name = "UpanelZakaznici1"
        Me.UpanelZakaznici1.NazovPracovnehoPrvku = Nothing
        Me.UpanelZakaznici1.NechcemNacitavatPohlady = False
        Me.UpanelZakaznici1.NotSaveRestore = False
        Me.UpanelZakaznici1.oAplikaciaData = Nothing
        Me.UpanelZakaznici1.oAplikaciaWin = Nothing
        Me.UpanelZakaznici1.PivotForm = Nothing
        Me.UpanelZakaznici1.RokVisible = False
        Me.UpanelZakaznici1.SchovavatTooBar = True
        Me.UpanelZakaznici1.SchovavatZalozku = False
        Me.UpanelZakaznici1.Size = New System.Drawing.Size(283, 186)
        Me.UpanelZakaznici1.TabIndex = 4
        Me.UpanelZakaznici1.Typ = ObneDor.EcoSun.Data.eTypDealZakaz.Partner
        Me.UpanelZakaznici1.Uow = Nothing
        '
        'LayoutControlGroupZP
        '
        Me.LayoutControlGroupZP.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroupZP.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupZP.GroupBordersVisible = False
        Me.LayoutControlGroupZP.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemZP1, Me.LayoutControlItemZP2, Me.SplitterItem1})
        Me.LayoutControlGroupZP.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupZP.Name = "Root"
        Me.LayoutControlGroupZP.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupZP.Size = New System.Drawing.Size(596, 214)
        Me.LayoutControlGroupZP.Text = "Root"
        Me.LayoutControlGroupZP.TextVisible = False
        '
        'LayoutControlItemZP1
        '
        Me.LayoutControlItemZP1.Control = Me.UpanelZakaznici1
        Me.LayoutControlItemZP1.CustomizationFormText = "Zákazníci"
        Me.LayoutControlItemZP1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemZP1.Name = "LayoutControlItemZP1"
        Me.LayoutControlItemZP1.Size = New System.Drawing.Size(293, 214)
        Me.LayoutControlItemZP1.Text = resources.GetString("LayoutControlItemZP1.Text")
        Me.LayoutControlItemZP1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemZP1.TextSize = New System.Drawing.Size(43, 13)
        Me.LayoutControlItemZP1.TextToControlDistance = 5
        '
        'LayoutControlItemZP2
        '
        Me.LayoutControlItemZP2.Control = Me.UpanelPartneri1
        Me.LayoutControlItemZP2.CustomizationFormText = "Dealeri"
        Me.LayoutControlItemZP2.Location = New System.Drawing.Point(298, 0)
        Me.LayoutControlItemZP2.Name = "LayoutControlItemZP2"
        Me.LayoutControlItemZP2.Size = New System.Drawing.Size(298, 214)
        Me.LayoutControlItemZP2.Text = resources.GetString("LayoutControlItemZP2.Text")
        Me.LayoutControlItemZP2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemZP2.TextSize = New System.Drawing.Size(43, 13)
        Me.LayoutControlItemZP2.TextToControlDistance = 5
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(293, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 214)
        '
        'ContainerPartnerZakaznik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.BLayoutControlZP)
        Me.Name = "ContainerPartnerZakaznik"
        Me.Size = New System.Drawing.Size(596, 214)
        CType(Me.BLayoutControlZP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlZP.ResumeLayout(False)
        CType(Me.LayoutControlGroupZP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlZP As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupZP As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemZP1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZP2 As ObneDor.Fw.Win.bLayoutControlItem
    Public WithEvents UpanelPartneri1 As upanelDealer
    Public WithEvents UpanelZakaznici1 As upanelDealer
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
