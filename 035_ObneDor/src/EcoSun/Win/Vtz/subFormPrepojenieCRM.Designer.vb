Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class subFormPrepojenieCRM
    Inherits ObneDor.Fw.Win.bPanelData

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
        Me.BLayoutControlPrepojenieCRM = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditLinqPripadProjekt = New bSearchLookUpEditLinqPripad()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqPripadReklamacia = New bSearchLookUpEditLinqPripad()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqPripadServis = New bSearchLookUpEditLinqPripad()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqPripadObchod = New bSearchLookUpEditLinqPripad()
        Me.BSearchLookUpEditLinqPripad1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroupPrepojenieCRM = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlPrepojenieCRM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlPrepojenieCRM.SuspendLayout()
        CType(Me.BSearchLookUpEditLinqPripadProjekt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqPripadReklamacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqPripadServis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqPripadObchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqPripad1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPrepojenieCRM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlPrepojenieCRM
        '
        Me.BLayoutControlPrepojenieCRM.Controls.Add(Me.BSearchLookUpEditLinqPripadProjekt)
        Me.BLayoutControlPrepojenieCRM.Controls.Add(Me.BSearchLookUpEditLinqPripadReklamacia)
        Me.BLayoutControlPrepojenieCRM.Controls.Add(Me.BSearchLookUpEditLinqPripadServis)
        Me.BLayoutControlPrepojenieCRM.Controls.Add(Me.BSearchLookUpEditLinqPripadObchod)
        Me.BLayoutControlPrepojenieCRM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlPrepojenieCRM.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlPrepojenieCRM.Name = "BLayoutControlPrepojenieCRM"
        Me.BLayoutControlPrepojenieCRM.Root = Me.LayoutControlGroupPrepojenieCRM
        Me.BLayoutControlPrepojenieCRM.Size = New System.Drawing.Size(800, 117)
        Me.BLayoutControlPrepojenieCRM.TabIndex = 0
        Me.BLayoutControlPrepojenieCRM.Text = "BLayoutControl1"
        '
        'BSearchLookUpEditLinqPripadProjekt
        '
        Me.BSearchLookUpEditLinqPripadProjekt.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqPripadProjekt.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqPripadProjekt.DetailMember = Nothing
        Me.BSearchLookUpEditLinqPripadProjekt.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqPripadProjekt.EnterIndex = 0
        Me.BSearchLookUpEditLinqPripadProjekt.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqPripadProjekt.EnterStop = False
        Me.BSearchLookUpEditLinqPripadProjekt.Funkcie = Nothing
        Me.BSearchLookUpEditLinqPripadProjekt.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqPripadProjekt.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqPripadProjekt.Location = New System.Drawing.Point(97, 36)
        Me.BSearchLookUpEditLinqPripadProjekt.Name = "BSearchLookUpEditLinqPripadProjekt"
        Me.BSearchLookUpEditLinqPripadProjekt.NoUpAndDown = True
        Me.BSearchLookUpEditLinqPripadProjekt.OknoZVonka = False
        Me.BSearchLookUpEditLinqPripadProjekt.ParentObject = Nothing
        Me.BSearchLookUpEditLinqPripadProjekt.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqPripadProjekt.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqPripadProjekt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqPripadProjekt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqPripadProjekt.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqPripadProjekt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqPripadProjekt.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqPripadProjekt.Properties.PopupView = Me.GridView3
        Me.BSearchLookUpEditLinqPripadProjekt.Size = New System.Drawing.Size(311, 20)
        Me.BSearchLookUpEditLinqPripadProjekt.StyleController = Me.BLayoutControlPrepojenieCRM
        Me.BSearchLookUpEditLinqPripadProjekt.TabIndex = 10
        Me.BSearchLookUpEditLinqPripadProjekt.View = Nothing
        Me.BSearchLookUpEditLinqPripadProjekt.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqPripadProjekt.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqPripadProjekt.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqPripadReklamacia
        '
        Me.BSearchLookUpEditLinqPripadReklamacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqPripadReklamacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqPripadReklamacia.DetailMember = Nothing
        Me.BSearchLookUpEditLinqPripadReklamacia.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqPripadReklamacia.EnterIndex = 0
        Me.BSearchLookUpEditLinqPripadReklamacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqPripadReklamacia.EnterStop = False
        Me.BSearchLookUpEditLinqPripadReklamacia.Funkcie = Nothing
        Me.BSearchLookUpEditLinqPripadReklamacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqPripadReklamacia.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqPripadReklamacia.Location = New System.Drawing.Point(97, 84)
        Me.BSearchLookUpEditLinqPripadReklamacia.Name = "BSearchLookUpEditLinqPripadReklamacia"
        Me.BSearchLookUpEditLinqPripadReklamacia.NoUpAndDown = True
        Me.BSearchLookUpEditLinqPripadReklamacia.OknoZVonka = False
        Me.BSearchLookUpEditLinqPripadReklamacia.ParentObject = Nothing
        Me.BSearchLookUpEditLinqPripadReklamacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqPripadReklamacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqPripadReklamacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqPripadReklamacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqPripadReklamacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqPripadReklamacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqPripadReklamacia.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqPripadReklamacia.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpEditLinqPripadReklamacia.Size = New System.Drawing.Size(311, 20)
        Me.BSearchLookUpEditLinqPripadReklamacia.StyleController = Me.BLayoutControlPrepojenieCRM
        Me.BSearchLookUpEditLinqPripadReklamacia.TabIndex = 9
        Me.BSearchLookUpEditLinqPripadReklamacia.View = Nothing
        Me.BSearchLookUpEditLinqPripadReklamacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqPripadReklamacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqPripadReklamacia.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqPripadServis
        '
        Me.BSearchLookUpEditLinqPripadServis.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqPripadServis.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqPripadServis.DetailMember = Nothing
        Me.BSearchLookUpEditLinqPripadServis.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqPripadServis.EnterIndex = 0
        Me.BSearchLookUpEditLinqPripadServis.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqPripadServis.EnterStop = False
        Me.BSearchLookUpEditLinqPripadServis.Funkcie = Nothing
        Me.BSearchLookUpEditLinqPripadServis.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqPripadServis.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqPripadServis.Location = New System.Drawing.Point(97, 60)
        Me.BSearchLookUpEditLinqPripadServis.Name = "BSearchLookUpEditLinqPripadServis"
        Me.BSearchLookUpEditLinqPripadServis.NoUpAndDown = True
        Me.BSearchLookUpEditLinqPripadServis.OknoZVonka = False
        Me.BSearchLookUpEditLinqPripadServis.ParentObject = Nothing
        Me.BSearchLookUpEditLinqPripadServis.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqPripadServis.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqPripadServis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqPripadServis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqPripadServis.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqPripadServis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqPripadServis.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqPripadServis.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditLinqPripadServis.Size = New System.Drawing.Size(311, 20)
        Me.BSearchLookUpEditLinqPripadServis.StyleController = Me.BLayoutControlPrepojenieCRM
        Me.BSearchLookUpEditLinqPripadServis.TabIndex = 8
        Me.BSearchLookUpEditLinqPripadServis.View = Nothing
        Me.BSearchLookUpEditLinqPripadServis.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqPripadServis.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqPripadServis.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqPripadObchod
        '
        Me.BSearchLookUpEditLinqPripadObchod.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqPripadObchod.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqPripadObchod.DetailMember = Nothing
        Me.BSearchLookUpEditLinqPripadObchod.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqPripadObchod.EnterIndex = 0
        Me.BSearchLookUpEditLinqPripadObchod.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqPripadObchod.EnterStop = False
        Me.BSearchLookUpEditLinqPripadObchod.Funkcie = Nothing
        Me.BSearchLookUpEditLinqPripadObchod.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqPripadObchod.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqPripadObchod.Location = New System.Drawing.Point(97, 12)
        Me.BSearchLookUpEditLinqPripadObchod.Name = "BSearchLookUpEditLinqPripadObchod"
        Me.BSearchLookUpEditLinqPripadObchod.NoUpAndDown = True
        Me.BSearchLookUpEditLinqPripadObchod.OknoZVonka = False
        Me.BSearchLookUpEditLinqPripadObchod.ParentObject = Nothing
        Me.BSearchLookUpEditLinqPripadObchod.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqPripadObchod.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqPripadObchod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqPripadObchod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqPripadObchod.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqPripadObchod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqPripadObchod.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqPripadObchod.Properties.PopupView = Me.BSearchLookUpEditLinqPripad1View
        Me.BSearchLookUpEditLinqPripadObchod.Size = New System.Drawing.Size(311, 20)
        Me.BSearchLookUpEditLinqPripadObchod.StyleController = Me.BLayoutControlPrepojenieCRM
        Me.BSearchLookUpEditLinqPripadObchod.TabIndex = 7
        Me.BSearchLookUpEditLinqPripadObchod.View = Nothing
        Me.BSearchLookUpEditLinqPripadObchod.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqPripadObchod.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqPripadObchod.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinqPripad1View
        '
        Me.BSearchLookUpEditLinqPripad1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinqPripad1View.Name = "BSearchLookUpEditLinqPripad1View"
        Me.BSearchLookUpEditLinqPripad1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinqPripad1View.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroupPrepojenieCRM
        '
        Me.LayoutControlGroupPrepojenieCRM.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupPrepojenieCRM.GroupBordersVisible = False
        Me.LayoutControlGroupPrepojenieCRM.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroupPrepojenieCRM.Name = "LayoutControlGroupPrepojenieCRM"
        Me.LayoutControlGroupPrepojenieCRM.Size = New System.Drawing.Size(800, 117)
        Me.LayoutControlGroupPrepojenieCRM.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(400, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(380, 97)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSearchLookUpEditLinqPripadObchod
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(400, 24)
        Me.BLayoutControlItem4.Text = "Obchodný prípad"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BSearchLookUpEditLinqPripadServis
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(400, 24)
        Me.BLayoutControlItem5.Text = "Servisný prípad"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSearchLookUpEditLinqPripadReklamacia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(400, 25)
        Me.BLayoutControlItem1.Text = "Reklamácia"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSearchLookUpEditLinqPripadProjekt
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(400, 24)
        Me.BLayoutControlItem2.Text = "Projekt"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(82, 13)
        '
        'subFormPrepojenieCRM
        '
        Me.Controls.Add(Me.BLayoutControlPrepojenieCRM)
        Me.Name = "subFormPrepojenieCRM"
        Me.Size = New System.Drawing.Size(800, 117)
        CType(Me.BLayoutControlPrepojenieCRM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlPrepojenieCRM.ResumeLayout(False)
        CType(Me.BSearchLookUpEditLinqPripadProjekt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPripadReklamacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPripadServis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPripadObchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPripad1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPrepojenieCRM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlPrepojenieCRM As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupPrepojenieCRM As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSearchLookUpEditLinqPripadProjekt As bSearchLookUpEditLinqPripad
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditLinqPripadReklamacia As bSearchLookUpEditLinqPripad
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditLinqPripadServis As bSearchLookUpEditLinqPripad
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditLinqPripadObchod As bSearchLookUpEditLinqPripad
    Friend WithEvents BSearchLookUpEditLinqPripad1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
