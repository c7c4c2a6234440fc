<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKampan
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridKampan))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.PanelGridPrilohy = New uPanelGridFileEcoSun()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.UPanelListViewMiestoVysielania = New ObneDor.EcoSun.Win.uPanelListViewMiestoVysielania()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridKampane = New ObneDor.EcoSun.Win.uPanelGridKampane()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupMiestoVysielania = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemMiestoVysielania = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMiestoVysielania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMiestoVysielania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.PanelGridPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelListViewMiestoVysielania)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKampane)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(589, 333, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 562)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'PanelGridPrilohy
        '
        Me.PanelGridPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridPrilohy.DataSource = Nothing
        Me.PanelGridPrilohy.Location = New System.Drawing.Point(7, 372)
        Me.PanelGridPrilohy.Name = "PanelGridPrilohy"
        Me.PanelGridPrilohy.NazovPracovnehoPrvku = Nothing
        Me.PanelGridPrilohy.NechcemNacitavatPohlady = False
        Me.PanelGridPrilohy.NechcemSpravuFiltrov = False
        Me.PanelGridPrilohy.NotSaveRestore = False
        Me.PanelGridPrilohy.oAplikaciaData = Nothing
        Me.PanelGridPrilohy.oAplikaciaWin = Nothing
        Me.PanelGridPrilohy.ParentForm1 = Me
        Me.PanelGridPrilohy.PivotForm = Nothing
        Me.PanelGridPrilohy.PovolDragDropNaPaneli = False
        Me.PanelGridPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.PanelGridPrilohy.RiadkovaEditacia = False
        Me.PanelGridPrilohy.RokVisible = False
        Me.PanelGridPrilohy.SchovavatTooBar = False
        Me.PanelGridPrilohy.SchovavatZalozku = False
        Me.PanelGridPrilohy.Size = New System.Drawing.Size(766, 179)
        Me.PanelGridPrilohy.TabIndex = 7
        Me.PanelGridPrilohy.Uow = Nothing
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.AutoHeight = False
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'UPanelListViewMiestoVysielania
        '
        Me.UPanelListViewMiestoVysielania.Location = New System.Drawing.Point(7, 372)
        Me.UPanelListViewMiestoVysielania.Name = "UPanelListViewMiestoVysielania"
        Me.UPanelListViewMiestoVysielania.ParentObject = Nothing
        Me.UPanelListViewMiestoVysielania.Size = New System.Drawing.Size(766, 179)
        Me.UPanelListViewMiestoVysielania.TabIndex = 6
        '
        'RtFpanelPoznamka
        '
        Me.RtFpanelPoznamka.Location = New System.Drawing.Point(7, 372)
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        Me.RtFpanelPoznamka.Size = New System.Drawing.Size(766, 179)
        Me.RtFpanelPoznamka.TabIndex = 5
        '
        'UPanelGridKampane
        '
        Me.UPanelGridKampane.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKampane.DataSource = Nothing
        Me.UPanelGridKampane.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridKampane.Name = "UPanelGridKampane"
        Me.UPanelGridKampane.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKampane.NechcemNacitavatPohlady = False
        Me.UPanelGridKampane.NechcemSpravuFiltrov = False
        Me.UPanelGridKampane.NotSaveRestore = False
        Me.UPanelGridKampane.oAplikaciaData = Nothing
        Me.UPanelGridKampane.oAplikaciaWin = Nothing
        Me.UPanelGridKampane.PivotForm = Nothing
        Me.UPanelGridKampane.PovolDragDropNaPaneli = False
        Me.UPanelGridKampane.RiadkovaEditacia = False
        Me.UPanelGridKampane.RokVisible = False
        Me.UPanelGridKampane.SchovavatTooBar = False
        Me.UPanelGridKampane.SchovavatZalozku = True
        Me.UPanelGridKampane.Size = New System.Drawing.Size(774, 325)
        Me.UPanelGridKampane.TabIndex = 4
        Me.UPanelGridKampane.Typ = ObneDor.EcoSun.Data.eTypPripadu.Kampan
        Me.UPanelGridKampane.Uow = Nothing
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.SplitterItem1})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(784, 562)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKampane
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 335)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 340)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupMiestoVysielania
        Me.TabbedControlGroup1.SelectedTabPageIndex = 1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(784, 222)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroupMiestoVysielania, Me.LayoutControlGroup3})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'LayoutControlGroupMiestoVysielania
        '
        Me.LayoutControlGroupMiestoVysielania.CaptionImage = My.Resources.Resources.MedialnyPanel
        Me.LayoutControlGroupMiestoVysielania.CustomizationFormText = "Miesto vysielania"
        Me.LayoutControlGroupMiestoVysielania.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemMiestoVysielania})
        Me.LayoutControlGroupMiestoVysielania.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupMiestoVysielania.Name = "LayoutControlGroupMiestoVysielania"
        Me.LayoutControlGroupMiestoVysielania.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMiestoVysielania.Size = New System.Drawing.Size(776, 189)
        Me.LayoutControlGroupMiestoVysielania.Text = resources.GetString("LayoutControlGroupMiestoVysielania.Text")
        '
        'LayoutControlItemMiestoVysielania
        '
        Me.LayoutControlItemMiestoVysielania.Control = Me.UPanelListViewMiestoVysielania
        Me.LayoutControlItemMiestoVysielania.CustomizationFormText = "LayoutControlItemMiestoVysielania"
        Me.LayoutControlItemMiestoVysielania.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemMiestoVysielania.Name = "LayoutControlItemMiestoVysielania"
        Me.LayoutControlItemMiestoVysielania.Size = New System.Drawing.Size(776, 189)
        Me.LayoutControlItemMiestoVysielania.Text = "LayoutControlItemMiestoVysielania"
        Me.LayoutControlItemMiestoVysielania.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemMiestoVysielania.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CaptionImage = My.Resources.Resources.BO_Note
        Me.LayoutControlGroup1.CustomizationFormText = "Poznámka"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(776, 189)
        Me.LayoutControlGroup1.Text = resources.GetString("LayoutControlGroup1.Text")
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.RtFpanelPoznamka
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(776, 189)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = My.Resources.Resources.Paper_Clip
        Me.LayoutControlGroup3.CustomizationFormText = "Prílohy"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(776, 189)
        Me.LayoutControlGroup3.Text = resources.GetString("LayoutControlGroup3.Text")
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.PanelGridPrilohy
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(776, 189)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 335)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 5)
        '
        'GridKampan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKampan"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMiestoVysielania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMiestoVysielania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridKampane As ObneDor.EcoSun.Win.uPanelGridKampane
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlGroupMiestoVysielania As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents RtFpanelPoznamka As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelListViewMiestoVysielania As ObneDor.EcoSun.Win.uPanelListViewMiestoVysielania
    Friend WithEvents LayoutControlItemMiestoVysielania As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PanelGridPrilohy As uPanelGridFileEcoSun
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
