Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPresunDoPoloziek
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPresunDoPoloziek))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditKopirovatZalozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVymazat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPresunOznacene = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPresunVsetky = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelGridZariadenieVTZ1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZariadenieVTZ()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditKopirovatZalozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVymazat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKopirovatZalozky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVymazat)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPresunOznacene)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPresunVsetky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieVTZ1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditKopirovatZalozky
        '
        Me.BCheckEditKopirovatZalozky.EnterMoveNextControl = True
        Me.BCheckEditKopirovatZalozky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKopirovatZalozky, "BCheckEditKopirovatZalozky")
        Me.BCheckEditKopirovatZalozky.Name = "BCheckEditKopirovatZalozky"
        Me.BCheckEditKopirovatZalozky.Properties.Appearance.Font = CType(resources.GetObject("BCheckEditKopirovatZalozky.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCheckEditKopirovatZalozky.Properties.Appearance.Options.UseFont = True
        Me.BCheckEditKopirovatZalozky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditKopirovatZalozky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditKopirovatZalozky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditKopirovatZalozky.Properties.Caption = resources.GetString("BCheckEditKopirovatZalozky.Properties.Caption")
        Me.BCheckEditKopirovatZalozky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVymazat
        '
        Me.BCheckEditVymazat.EnterMoveNextControl = True
        Me.BCheckEditVymazat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVymazat, "BCheckEditVymazat")
        Me.BCheckEditVymazat.Name = "BCheckEditVymazat"
        Me.BCheckEditVymazat.Properties.Appearance.Font = CType(resources.GetObject("BCheckEditVymazat.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCheckEditVymazat.Properties.Appearance.Options.UseFont = True
        Me.BCheckEditVymazat.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVymazat.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVymazat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVymazat.Properties.Caption = resources.GetString("BCheckEditVymazat.Properties.Caption")
        Me.BCheckEditVymazat.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.Image = My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.BSimpleButtonZrusit, "BSimpleButtonZrusit")
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonPresunOznacene
        '
        Me.BSimpleButtonPresunOznacene.Image = CType(resources.GetObject("BSimpleButtonPresunOznacene.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonPresunOznacene, "BSimpleButtonPresunOznacene")
        Me.BSimpleButtonPresunOznacene.Name = "BSimpleButtonPresunOznacene"
        Me.BSimpleButtonPresunOznacene.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonPresunVsetky
        '
        Me.BSimpleButtonPresunVsetky.Image = CType(resources.GetObject("BSimpleButtonPresunVsetky.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonPresunVsetky, "BSimpleButtonPresunVsetky")
        Me.BSimpleButtonPresunVsetky.Name = "BSimpleButtonPresunVsetky"
        Me.BSimpleButtonPresunVsetky.StyleController = Me.BLayoutControl1
        '
        'UPanelGridZariadenieVTZ1
        '
        Me.UPanelGridZariadenieVTZ1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieVTZ1.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadenieVTZ1, "UPanelGridZariadenieVTZ1")
        Me.UPanelGridZariadenieVTZ1.Name = "UPanelGridZariadenieVTZ1"
        Me.UPanelGridZariadenieVTZ1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieVTZ1.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieVTZ1.NotSaveRestore = False
        Me.UPanelGridZariadenieVTZ1.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieVTZ1.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieVTZ1.PivotForm = Nothing
        Me.UPanelGridZariadenieVTZ1.RokVisible = False
        Me.UPanelGridZariadenieVTZ1.SchovavatTooBar = False
        Me.UPanelGridZariadenieVTZ1.SchovavatZalozku = False
        Me.UPanelGridZariadenieVTZ1.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(709, 432)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem1.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.UPanelGridZariadenieVTZ1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(709, 342)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(274, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonPresunVsetky
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(177, 400)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(178, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonPresunOznacene
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(355, 400)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(176, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonZrusit
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(531, 400)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(178, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 400)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(177, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditVymazat
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 342)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(709, 29)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditKopirovatZalozky
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 371)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(709, 29)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'EditPresunDoPoloziek
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPresunDoPoloziek"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditKopirovatZalozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVymazat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonPresunOznacene As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonPresunVsetky As Fw.Win.bSimpleButton
    Friend WithEvents UPanelGridZariadenieVTZ1 As uPanelGridZariadenieVTZ
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditVymazat As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKopirovatZalozky As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
End Class
End Namespace
