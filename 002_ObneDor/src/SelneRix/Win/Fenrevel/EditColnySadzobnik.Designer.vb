Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditColnySadzobnik
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditColnySadzobnik))
        barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        BLayoutControl1 = New Fw.Win.bLayoutControl()
        CheckEditNeplatny = New DevExpress.XtraEditors.CheckEdit()
        BTextEditNazov = New Fw.Win.bTextEdit()
        BTextEditCislo = New Fw.Win.bTextEdit()
        BCheckEditKomodita = New Fw.Win.bCheckEdit()
        LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        LayoutControlKodColSadzobnik = New Fw.Win.bLayoutControlItem()
        LayoutControlNazovColSadzobnik = New Fw.Win.bLayoutControlItem()
        EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        BEmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        CType(BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(CheckEditNeplatny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditKomodita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlKodColSadzobnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlNazovColSadzobnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BarButtonItemNovy
        ' 
        BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), Drawing.Image)
        ' 
        ' BarButtonItemUlozZavri
        ' 
        BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), Drawing.Image)
        ' 
        ' UcStyriEditTlacitka1
        ' 
        resources.ApplyResources(UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        ' 
        ' BarButtonItemStromObjektu
        ' 
        BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), Drawing.Image)
        ' 
        ' BarHlavny
        ' 
        BarHlavny.OptionsBar.AllowQuickCustomization = False
        BarHlavny.OptionsBar.DisableClose = True
        BarHlavny.OptionsBar.DisableCustomization = True
        BarHlavny.OptionsBar.DrawDragBorder = False
        BarHlavny.OptionsBar.UseWholeRow = True
        ' 
        ' BarButtonItemTlacUni
        ' 
        BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), Drawing.Image)
        ' 
        ' BarSubItemFnc
        ' 
        BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), Drawing.Image)
        ' 
        ' BarStaticItemNadpis
        ' 
        BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), FontStyle)
        BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        ' 
        ' BarButtonItemUloz
        ' 
        BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), Drawing.Image)
        ' 
        ' barDockControlTop
        ' 
        barDockControlTop.CausesValidation = False
        resources.ApplyResources(barDockControlTop, "barDockControlTop")
        barDockControlTop.Manager = Nothing
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(CheckEditNeplatny)
        BLayoutControl1.Controls.Add(BTextEditNazov)
        BLayoutControl1.Controls.Add(BTextEditCislo)
        BLayoutControl1.Controls.Add(BCheckEditKomodita)
        resources.ApplyResources(BLayoutControl1, "BLayoutControl1")
        BLayoutControl1.LayoutVersion = "1"
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(773, 264, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.Root = LayoutControlGroup1
        ' 
        ' CheckEditNeplatny
        ' 
        resources.ApplyResources(CheckEditNeplatny, "CheckEditNeplatny")
        CheckEditNeplatny.MenuManager = BarManagerEdit
        CheckEditNeplatny.Name = "CheckEditNeplatny"
        CheckEditNeplatny.Properties.Caption = resources.GetString("CheckEditNeplatny.Properties.Caption")
        CheckEditNeplatny.StyleController = BLayoutControl1
        ' 
        ' BTextEditNazov
        ' 
        BTextEditNazov.EnterIndex = 0
        BTextEditNazov.EnterMoveNextControl = True
        BTextEditNazov.EnterStop = False
        BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditNazov, "BTextEditNazov")
        BTextEditNazov.MenuManager = BarManagerEdit
        BTextEditNazov.Name = "BTextEditNazov"
        BTextEditNazov.NoUpAndDown = True
        BTextEditNazov.Properties.AppearanceDisabled.ForeColor = Color.Black
        BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        BTextEditNazov.ReadOnlyKeepNormalColors = True
        BTextEditNazov.StyleController = BLayoutControl1
        ' 
        ' BTextEditCislo
        ' 
        BTextEditCislo.EnterIndex = 0
        BTextEditCislo.EnterMoveNextControl = True
        BTextEditCislo.EnterStop = False
        BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditCislo, "BTextEditCislo")
        BTextEditCislo.MenuManager = BarManagerEdit
        BTextEditCislo.Name = "BTextEditCislo"
        BTextEditCislo.NoUpAndDown = True
        BTextEditCislo.Properties.AppearanceDisabled.ForeColor = Color.Black
        BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        BTextEditCislo.ReadOnlyKeepNormalColors = True
        BTextEditCislo.StyleController = BLayoutControl1
        ' 
        ' BCheckEditKomodita
        ' 
        BCheckEditKomodita.EnterIndex = 0
        BCheckEditKomodita.EnterMoveNextControl = True
        BCheckEditKomodita.EnterStop = False
        BCheckEditKomodita.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditKomodita, "BCheckEditKomodita")
        BCheckEditKomodita.Name = "BCheckEditKomodita"
        BCheckEditKomodita.Properties.Caption = resources.GetString("BCheckEditKomodita.Properties.Caption")
        BCheckEditKomodita.StyleController = BLayoutControl1
        ' 
        ' LayoutControlGroup1
        ' 
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlKodColSadzobnik, LayoutControlNazovColSadzobnik, EmptySpaceItem2, LayoutControlItem4, EmptySpaceItem1, BLayoutControlItem1})
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(457, 231)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlKodColSadzobnik
        ' 
        LayoutControlKodColSadzobnik.Control = BTextEditCislo
        resources.ApplyResources(LayoutControlKodColSadzobnik, "LayoutControlKodColSadzobnik")
        LayoutControlKodColSadzobnik.Location = New Point(0, 0)
        LayoutControlKodColSadzobnik.Name = "LayoutControlKodColSadzobnik"
        LayoutControlKodColSadzobnik.Size = New Size(136, 24)
        LayoutControlKodColSadzobnik.TextSize = New Size(30, 13)
        ' 
        ' LayoutControlNazovColSadzobnik
        ' 
        LayoutControlNazovColSadzobnik.Control = BTextEditNazov
        resources.ApplyResources(LayoutControlNazovColSadzobnik, "LayoutControlNazovColSadzobnik")
        LayoutControlNazovColSadzobnik.Location = New Point(0, 24)
        LayoutControlNazovColSadzobnik.Name = "LayoutControlNazovColSadzobnik"
        LayoutControlNazovColSadzobnik.Size = New Size(437, 24)
        LayoutControlNazovColSadzobnik.TextSize = New Size(30, 13)
        ' 
        ' EmptySpaceItem2
        ' 
        EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem2, "EmptySpaceItem2")
        EmptySpaceItem2.Location = New Point(136, 0)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(301, 24)
        EmptySpaceItem2.TextSize = New Size(0, 0)
        ' 
        ' LayoutControlItem4
        ' 
        LayoutControlItem4.Control = BCheckEditKomodita
        resources.ApplyResources(LayoutControlItem4, "LayoutControlItem4")
        LayoutControlItem4.Location = New Point(0, 48)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Size = New Size(217, 24)
        LayoutControlItem4.TextSize = New Size(0, 0)
        LayoutControlItem4.TextVisible = False
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(217, 48)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(220, 163)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = CheckEditNeplatny
        BLayoutControlItem1.Location = New Point(0, 72)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(217, 139)
        BLayoutControlItem1.TextSize = New Size(0, 0)
        BLayoutControlItem1.TextVisible = False
        ' 
        ' BEmptySpaceItem1
        ' 
        BEmptySpaceItem1.AllowHotTrack = False
        BEmptySpaceItem1.Location = New Point(0, 96)
        BEmptySpaceItem1.MinSize = New Size(104, 24)
        BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        BEmptySpaceItem1.Size = New Size(205, 58)
        BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        BEmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' EditColnySadzobnik
        ' 
        resources.ApplyResources(Me, "$this")
        Controls.Add(BLayoutControl1)
        Name = "EditColnySadzobnik"
        Controls.SetChildIndex(UcStyriEditTlacitka1, 0)
        Controls.SetChildIndex(BLayoutControl1, 0)
        CType(BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(CheckEditNeplatny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditKomodita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlKodColSadzobnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlNazovColSadzobnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCislo As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlKodColSadzobnik As Fw.Win.bLayoutControlItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlNazovColSadzobnik As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditKomodita As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditNeplatny As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem

End Class
End Namespace
