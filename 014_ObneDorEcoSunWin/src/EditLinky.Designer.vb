<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditLinky
    Inherits ObneDor.Fw.Win._frmEditDetail
    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditLinky))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTimeSpanEditTrvanie = New ObneDor.Fw.Win.bTimeSpanEdit()
        Me.BTextEditOdkial = New ObneDor.Fw.Win.bTextEdit()
        Me.PanelMapaBing = New ObneDor.Fw.Win.uPanelMapaAzure()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKam = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVzdialenost = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRepositoryItemCalcEdit1 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BRepositoryItemCalcEdit2 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.pBGridLookUpEditXnoAdresaDorucenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutAdresaDorucenia = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTimeSpanEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOdkial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVzdialenost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBGridLookUpEditXnoAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutAdresaDorucenia, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTimeSpanEditTrvanie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOdkial)
        Me.BLayoutControl1.Controls.Add(Me.PanelMapaBing)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKam)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVzdialenost)
        Me.BLayoutControl1.Controls.Add(Me.pBGridLookUpEditXnoAdresaDorucenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(960, 216, 369, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTimeSpanEditTrvanie
        '
        resources.ApplyResources(Me.BTimeSpanEditTrvanie, "BTimeSpanEditTrvanie")
        Me.BTimeSpanEditTrvanie.EditValueHours = 0.0R
        Me.BTimeSpanEditTrvanie.MenuManager = Me.BarManagerEdit
        Me.BTimeSpanEditTrvanie.Name = "BTimeSpanEditTrvanie"
        Me.BTimeSpanEditTrvanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeSpanEditTrvanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeSpanEditTrvanie.Properties.DisplayFormat.FormatString = "t"
        Me.BTimeSpanEditTrvanie.Properties.EditFormat.FormatString = "t"
        Me.BTimeSpanEditTrvanie.Properties.Mask.EditMask = resources.GetString("BTimeSpanEditTrvanie.Properties.Mask.EditMask")
        Me.BTimeSpanEditTrvanie.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTimeSpanEditTrvanie.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTimeSpanEditTrvanie.Properties.ReadOnly = True
        Me.BTimeSpanEditTrvanie.StyleController = Me.BLayoutControl1
        '
        'BTextEditOdkial
        '
        Me.BTextEditOdkial.EnterMoveNextControl = True
        Me.BTextEditOdkial.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOdkial, "BTextEditOdkial")
        Me.BTextEditOdkial.MenuManager = Me.BarManagerEdit
        Me.BTextEditOdkial.Name = "BTextEditOdkial"
        Me.BTextEditOdkial.NoUpAndDown = True
        Me.BTextEditOdkial.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOdkial.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditOdkial.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOdkial.Properties.ReadOnly = True
        Me.BTextEditOdkial.StyleController = Me.BLayoutControl1
        '
        'PanelMapaBing
        '
        resources.ApplyResources(Me.PanelMapaBing, "PanelMapaBing")
        Me.PanelMapaBing.MapaTyp = ObneDor.Fw.Base.eTypMapa.Road
        Me.PanelMapaBing.Name = "PanelMapaBing"
        Me.PanelMapaBing.ReadOnly = False
        Me.PanelMapaBing.TrasaDatumCasZaciatok = New Date(2015, 9, 16, 10, 47, 37, 332)
        Me.PanelMapaBing.VypnutyZoomFitRefresh = False
        Me.PanelMapaBing.VypocetDopravaTyp = ObneDor.Fw.Base.eTypVypocetDoprava.AutoBezPremavky
        Me.PanelMapaBing.VypocetOptimalizaciaTyp = ObneDor.Fw.Base.eTypVypocetOptimalizacia.Vzdialenost
        Me.PanelMapaBing.ZobrazitPlanovanieTrasy = True
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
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
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        '
        'BTextEditKam
        '
        Me.BTextEditKam.EnterMoveNextControl = True
        Me.BTextEditKam.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKam, "BTextEditKam")
        Me.BTextEditKam.Name = "BTextEditKam"
        Me.BTextEditKam.NoUpAndDown = True
        Me.BTextEditKam.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKam.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKam.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKam.Properties.ReadOnly = True
        Me.BTextEditKam.StyleController = Me.BLayoutControl1
        '
        'BTextEditVzdialenost
        '
        Me.BTextEditVzdialenost.EnterMoveNextControl = True
        Me.BTextEditVzdialenost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVzdialenost, "BTextEditVzdialenost")
        Me.BTextEditVzdialenost.Name = "BTextEditVzdialenost"
        Me.BTextEditVzdialenost.NoUpAndDown = True
        Me.BTextEditVzdialenost.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVzdialenost.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVzdialenost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVzdialenost.Properties.ReadOnly = True
        Me.BTextEditVzdialenost.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem7, Me.LayoutAdresaDorucenia, Me.LayoutControlItem8, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(903, 589)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(101, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(36, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(101, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(802, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(451, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(36, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelMapaBing
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(903, 499)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditOdkial
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(318, 30)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(36, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditKam
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(318, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(353, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(36, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditVzdialenost
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(788, 60)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(115, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(36, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTimeSpanEditTrvanie
        Me.LayoutControlItem8.Location = New System.Drawing.Point(671, 60)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(117, 30)
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(36, 13)
        '
        'BRepositoryItemCalcEdit1
        '
        Me.BRepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BRepositoryItemCalcEdit1.Name = "BRepositoryItemCalcEdit1"
        '
        'BRepositoryItemCalcEdit2
        '
        Me.BRepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BRepositoryItemCalcEdit2.Name = "BRepositoryItemCalcEdit2"
        '
        'pBGridLookUpEditXnoAdresaDorucenia
        '
        Me.pBGridLookUpEditXnoAdresaDorucenia.DetailMember = Nothing
        resources.ApplyResources(Me.pBGridLookUpEditXnoAdresaDorucenia, "pBGridLookUpEditXnoAdresaDorucenia")
        Me.pBGridLookUpEditXnoAdresaDorucenia.EditValueObject = Nothing
        Me.pBGridLookUpEditXnoAdresaDorucenia.EnterMoveNextControl = True
        Me.pBGridLookUpEditXnoAdresaDorucenia.Funkcie = Nothing
        Me.pBGridLookUpEditXnoAdresaDorucenia.HodnotaAutomatickyPamatat = True
        Me.pBGridLookUpEditXnoAdresaDorucenia.Name = "pBGridLookUpEditXnoAdresaDorucenia"
        Me.pBGridLookUpEditXnoAdresaDorucenia.NoUpAndDown = True
        Me.pBGridLookUpEditXnoAdresaDorucenia.ParentObject = Nothing
        Me.pBGridLookUpEditXnoAdresaDorucenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.pBGridLookUpEditXnoAdresaDorucenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXno1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.pBGridLookUpEditXnoAdresaDorucenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pBGridLookUpEditXnoAdresaDorucenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXno1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.pBGridLookUpEditXnoAdresaDorucenia.Properties.ImmediatePopup = True
        Me.pBGridLookUpEditXnoAdresaDorucenia.Properties.NullText = resources.GetString("BLookUpEditXno1.Properties.NullText")
        Me.pBGridLookUpEditXnoAdresaDorucenia.StyleController = Me.BLayoutControl1
        Me.pBGridLookUpEditXnoAdresaDorucenia.VypniEditTlacitka = False
        Me.pBGridLookUpEditXnoAdresaDorucenia.VypniGridTlacitko = False
        Me.pBGridLookUpEditXnoAdresaDorucenia.VypniTriBodkyTlacitka = True
        '
        'LayoutAdresaDorucenia
        '
        Me.LayoutAdresaDorucenia.Control = Me.pBGridLookUpEditXnoAdresaDorucenia
        resources.ApplyResources(Me.LayoutAdresaDorucenia, "LayoutAdresaDorucenia")
        Me.LayoutAdresaDorucenia.Location = New System.Drawing.Point(451, 30)
        Me.LayoutAdresaDorucenia.Name = "LayoutAdresaDorucenia"
        Me.LayoutAdresaDorucenia.Size = New System.Drawing.Size(452, 30)
        Me.LayoutAdresaDorucenia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutAdresaDorucenia.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutAdresaDorucenia.TextToControlDistance = 5
        '
        'EditLinky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditLinky"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTimeSpanEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOdkial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVzdialenost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBGridLookUpEditXnoAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutAdresaDorucenia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BRepositoryItemCalcEdit1 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents BRepositoryItemCalcEdit2 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PanelMapaBing As ObneDor.Fw.Win.uPanelMapaAzure
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditOdkial As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKam As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVzdialenost As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTimeSpanEditTrvanie As ObneDor.Fw.Win.bTimeSpanEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents pBGridLookUpEditXnoAdresaDorucenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutAdresaDorucenia As ObneDor.Fw.Win.bLayoutControlItem
End Class
