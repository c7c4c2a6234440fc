<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPodPodKategoriaProjektu
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPodPodKategoriaProjektu))
        Me.LayoutControlKatAktivity = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlKatAktivity.SuspendLayout()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'LayoutControlKatAktivity
        '
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditKod)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BCalcEditCislo)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditNazov)
        resources.ApplyResources(Me.LayoutControlKatAktivity, "LayoutControlKatAktivity")
        Me.LayoutControlKatAktivity.LayoutVersion = "2"
        Me.LayoutControlKatAktivity.Name = "LayoutControlKatAktivity"
        Me.LayoutControlKatAktivity.Root = Me.LayoutControlGroup1
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKod.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.StyleController = Me.LayoutControlKatAktivity
        '
        'BCalcEditCislo
        '
        Me.BCalcEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCislo, "BCalcEditCislo")
        Me.BCalcEditCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCislo.Name = "BCalcEditCislo"
        Me.BCalcEditCislo.NezobrazovatNulu = False
        Me.BCalcEditCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCislo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCislo.StyleController = Me.LayoutControlKatAktivity
        Me.BCalcEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.StyleController = Me.LayoutControlKatAktivity
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCislo, Me.LayoutControlItemKod, Me.LayoutControlItemNazov, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(502, 84)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemCislo
        '
        Me.LayoutControlItemCislo.Control = Me.BCalcEditCislo
        resources.ApplyResources(Me.LayoutControlItemCislo, "LayoutControlItemCislo")
        Me.LayoutControlItemCislo.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemCislo.Name = "LayoutControlItemCislo"
        Me.LayoutControlItemCislo.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItemCislo.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItemKod
        '
        Me.LayoutControlItemKod.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItemKod, "LayoutControlItemKod")
        Me.LayoutControlItemKod.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemKod.Name = "LayoutControlItemKod"
        Me.LayoutControlItemKod.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItemKod.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItemNazov
        '
        Me.LayoutControlItemNazov.AllowHotTrack = False
        Me.LayoutControlItemNazov.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItemNazov, "LayoutControlItemNazov")
        Me.LayoutControlItemNazov.Location = New System.Drawing.Point(192, 24)
        Me.LayoutControlItemNazov.MinSize = New System.Drawing.Size(175, 24)
        Me.LayoutControlItemNazov.Name = "LayoutControlItemNazov"
        Me.LayoutControlItemNazov.Size = New System.Drawing.Size(290, 24)
        Me.LayoutControlItemNazov.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemNazov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemNazov.TextSize = New System.Drawing.Size(30, 13)
        Me.LayoutControlItemNazov.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(192, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(290, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(482, 16)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPodPodKategoriaProjektu
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlKatAktivity)
        Me.Name = "EditPodPodKategoriaProjektu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControlKatAktivity, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlKatAktivity.ResumeLayout(False)
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlKatAktivity As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKod As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
