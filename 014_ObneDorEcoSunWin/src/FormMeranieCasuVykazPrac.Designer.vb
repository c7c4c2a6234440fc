<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormMeranieCasuVykazPrac
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMeranieCasuVykazPrac))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditLinqUloha = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonVymazatKlientSpis = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditPopis = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSearchLookUpEditLinqSpis = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonSkryt = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonUlozit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditHistoria = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditLinqKlient = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BRadioGroupRezim = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonStartStop = New ObneDor.Fw.Win.bSimpleButton()
        Me.ImageCollectionObrazky = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BTimeEditTrvanie = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditCasZaciatok = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditCasKoniec = New ObneDor.Fw.Win.bTimeEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemCasZaciatok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemDatumCas = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemCasKoniec = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemTrvanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemRezim = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPriradenie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemKlient = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemUlozit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZatvorit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHistoria = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSpis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemPopis = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemStartStop = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVymazatKlientSpis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUloha = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.NotifyIconMeranieCasu = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStripMeranieCasu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemZobrazit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemKoniec = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTimerPrekreslitVsetko = New ObneDor.Fw.Win.bTimer()
        Me.BTimerTlacitko = New ObneDor.Fw.Win.bTimer()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BSearchLookUpEditLinqUloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqSpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditHistoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqKlient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupRezim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionObrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditCasZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditCasKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCasZaciatok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDatumCas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCasKoniec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTrvanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRezim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPriradenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKlient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUlozit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZatvorit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHistoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStartStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVymazatKlientSpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUloha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripMeranieCasu.SuspendLayout()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditLinqUloha)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonVymazatKlientSpis)
        Me.BLayoutControlMain.Controls.Add(Me.BMemoEditPopis)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditLinqSpis)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonSkryt)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonUlozit)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditHistoria)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditLinqKlient)
        Me.BLayoutControlMain.Controls.Add(Me.BRadioGroupRezim)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonStartStop)
        Me.BLayoutControlMain.Controls.Add(Me.BTimeEditTrvanie)
        Me.BLayoutControlMain.Controls.Add(Me.BTimeEditCasZaciatok)
        Me.BLayoutControlMain.Controls.Add(Me.BTimeEditCasKoniec)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "5"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(700, 423, 650, 400)
        Me.BLayoutControlMain.OptionsFocus.EnableAutoTabOrder = False
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(553, 258)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSearchLookUpEditLinqUloha
        '
        Me.BSearchLookUpEditLinqUloha.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqUloha.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqUloha.DetailMember = Nothing
        Me.BSearchLookUpEditLinqUloha.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqUloha.EnterIndex = 0
        Me.BSearchLookUpEditLinqUloha.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqUloha.EnterStop = False
        Me.BSearchLookUpEditLinqUloha.Funkcie = Nothing
        Me.BSearchLookUpEditLinqUloha.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqUloha.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqUloha.Location = New System.Drawing.Point(84, 152)
        Me.BSearchLookUpEditLinqUloha.Name = "BSearchLookUpEditLinqUloha"
        Me.BSearchLookUpEditLinqUloha.NoUpAndDown = True
        Me.BSearchLookUpEditLinqUloha.OknoZVonka = False
        Me.BSearchLookUpEditLinqUloha.ParentObject = Nothing
        Me.BSearchLookUpEditLinqUloha.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqUloha.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqUloha.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqUloha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqUloha.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqUloha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqUloha.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqUloha.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditLinqUloha.Size = New System.Drawing.Size(180, 20)
        Me.BSearchLookUpEditLinqUloha.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditLinqUloha.TabIndex = 12
        Me.BSearchLookUpEditLinqUloha.View = Nothing
        Me.BSearchLookUpEditLinqUloha.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqUloha.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqUloha.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonVymazatKlientSpis
        '
        Me.BSimpleButtonVymazatKlientSpis.EnterIndex = 0
        Me.BSimpleButtonVymazatKlientSpis.EnterMoveNextControl = False
        Me.BSimpleButtonVymazatKlientSpis.EnterStop = False
        Me.BSimpleButtonVymazatKlientSpis.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVymazatKlientSpis.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVymazatKlientSpis.Location = New System.Drawing.Point(239, 176)
        Me.BSimpleButtonVymazatKlientSpis.Name = "BSimpleButtonVymazatKlientSpis"
        Me.BSimpleButtonVymazatKlientSpis.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVymazatKlientSpis.Size = New System.Drawing.Size(25, 22)
        Me.BSimpleButtonVymazatKlientSpis.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonVymazatKlientSpis.TabIndex = 11
        Me.BSimpleButtonVymazatKlientSpis.TabStop = False
        Me.BSimpleButtonVymazatKlientSpis.ToolTip = resources.GetString("BSimpleButtonVymazatKlientSpis.ToolTip")
        '
        'BMemoEditPopis
        '
        Me.BMemoEditPopis.Location = New System.Drawing.Point(278, 104)
        Me.BMemoEditPopis.Name = "BMemoEditPopis"
        Me.BMemoEditPopis.NoUpAndDown = False
        Me.BMemoEditPopis.Size = New System.Drawing.Size(263, 106)
        Me.BMemoEditPopis.StyleController = Me.BLayoutControlMain
        Me.BMemoEditPopis.TabIndex = 6
        '
        'BSearchLookUpEditLinqSpis
        '
        Me.BSearchLookUpEditLinqSpis.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqSpis.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqSpis.DetailMember = Nothing
        Me.BSearchLookUpEditLinqSpis.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqSpis.EnterIndex = 0
        Me.BSearchLookUpEditLinqSpis.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqSpis.EnterStop = False
        Me.BSearchLookUpEditLinqSpis.Funkcie = Nothing
        Me.BSearchLookUpEditLinqSpis.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqSpis.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqSpis.Location = New System.Drawing.Point(84, 128)
        Me.BSearchLookUpEditLinqSpis.Name = "BSearchLookUpEditLinqSpis"
        Me.BSearchLookUpEditLinqSpis.NoUpAndDown = True
        Me.BSearchLookUpEditLinqSpis.OknoZVonka = False
        Me.BSearchLookUpEditLinqSpis.ParentObject = Nothing
        Me.BSearchLookUpEditLinqSpis.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqSpis.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqSpis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqSpis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqSpis.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqSpis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqSpis.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqSpis.Properties.PopupView = Me.BSearchLookUpEditLinq2View
        Me.BSearchLookUpEditLinqSpis.Size = New System.Drawing.Size(180, 20)
        Me.BSearchLookUpEditLinqSpis.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditLinqSpis.TabIndex = 5
        Me.BSearchLookUpEditLinqSpis.View = Nothing
        Me.BSearchLookUpEditLinqSpis.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqSpis.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqSpis.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq2View
        '
        Me.BSearchLookUpEditLinq2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq2View.Name = "BSearchLookUpEditLinq2View"
        Me.BSearchLookUpEditLinq2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq2View.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonSkryt
        '
        Me.BSimpleButtonSkryt.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonSkryt.EnterIndex = 0
        Me.BSimpleButtonSkryt.EnterMoveNextControl = False
        Me.BSimpleButtonSkryt.EnterStop = False
        Me.BSimpleButtonSkryt.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonSkryt.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonSkryt.Location = New System.Drawing.Point(456, 224)
        Me.BSimpleButtonSkryt.Name = "BSimpleButtonSkryt"
        Me.BSimpleButtonSkryt.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSkryt.Size = New System.Drawing.Size(85, 22)
        Me.BSimpleButtonSkryt.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonSkryt.TabIndex = 9
        Me.BSimpleButtonSkryt.Text = resources.GetString("BSimpleButtonSkryt.Text")
        Me.BSimpleButtonSkryt.ToolTip = resources.GetString("BSimpleButtonSkryt.ToolTip")
        '
        'BSimpleButtonUlozit
        '
        Me.BSimpleButtonUlozit.EnterIndex = 0
        Me.BSimpleButtonUlozit.EnterMoveNextControl = False
        Me.BSimpleButtonUlozit.EnterStop = False
        Me.BSimpleButtonUlozit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonUlozit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonUlozit.Location = New System.Drawing.Point(300, 224)
        Me.BSimpleButtonUlozit.Name = "BSimpleButtonUlozit"
        Me.BSimpleButtonUlozit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUlozit.Size = New System.Drawing.Size(152, 22)
        Me.BSimpleButtonUlozit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonUlozit.TabIndex = 8
        Me.BSimpleButtonUlozit.Text = resources.GetString("BSimpleButtonUlozit.Text")
        Me.BSimpleButtonUlozit.ToolTip = resources.GetString("BSimpleButtonUlozit.ToolTip")
        '
        'BCheckEditHistoria
        '
        Me.BCheckEditHistoria.EnterIndex = 0
        Me.BCheckEditHistoria.EnterStop = False
        Me.BCheckEditHistoria.HodnotaAutomatickyPamatat = False
        Me.BCheckEditHistoria.Location = New System.Drawing.Point(12, 176)
        Me.BCheckEditHistoria.Name = "BCheckEditHistoria"
        Me.BCheckEditHistoria.Properties.Caption = resources.GetString("BCheckEditHistoria.Properties.Caption")
        Me.BCheckEditHistoria.Size = New System.Drawing.Size(223, 20)
        Me.BCheckEditHistoria.StyleController = Me.BLayoutControlMain
        Me.BCheckEditHistoria.TabIndex = 10
        Me.BCheckEditHistoria.TabStop = False
        Me.BCheckEditHistoria.ToolTip = resources.GetString("BCheckEditHistoria.ToolTip")
        '
        'BSearchLookUpEditLinqKlient
        '
        Me.BSearchLookUpEditLinqKlient.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqKlient.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqKlient.DetailMember = Nothing
        Me.BSearchLookUpEditLinqKlient.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqKlient.EnterIndex = 0
        Me.BSearchLookUpEditLinqKlient.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqKlient.EnterStop = False
        Me.BSearchLookUpEditLinqKlient.Funkcie = Nothing
        Me.BSearchLookUpEditLinqKlient.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqKlient.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqKlient.Location = New System.Drawing.Point(84, 104)
        Me.BSearchLookUpEditLinqKlient.Name = "BSearchLookUpEditLinqKlient"
        Me.BSearchLookUpEditLinqKlient.NoUpAndDown = True
        Me.BSearchLookUpEditLinqKlient.OknoZVonka = False
        Me.BSearchLookUpEditLinqKlient.ParentObject = Nothing
        Me.BSearchLookUpEditLinqKlient.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqKlient.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqKlient.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqKlient.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqKlient.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqKlient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqKlient.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqKlient.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqKlient.Size = New System.Drawing.Size(180, 20)
        Me.BSearchLookUpEditLinqKlient.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditLinqKlient.TabIndex = 4
        Me.BSearchLookUpEditLinqKlient.View = Nothing
        Me.BSearchLookUpEditLinqKlient.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqKlient.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqKlient.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BRadioGroupRezim
        '
        Me.BRadioGroupRezim.EditValue = 0
        Me.BRadioGroupRezim.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupRezim.Location = New System.Drawing.Point(12, 29)
        Me.BRadioGroupRezim.Name = "BRadioGroupRezim"
        Me.BRadioGroupRezim.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupRezim.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupRezim.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupRezim.Properties.Columns = 1
        Me.BRadioGroupRezim.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Object), "Meranie času"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Object), "Manuálne zadanie")})
        Me.BRadioGroupRezim.Size = New System.Drawing.Size(169, 44)
        Me.BRadioGroupRezim.StyleController = Me.BLayoutControlMain
        Me.BRadioGroupRezim.TabIndex = 0
        '
        'BSimpleButtonStartStop
        '
        Me.BSimpleButtonStartStop.EnterIndex = 0
        Me.BSimpleButtonStartStop.EnterMoveNextControl = False
        Me.BSimpleButtonStartStop.EnterStop = False
        Me.BSimpleButtonStartStop.ImageOptions.ImageIndex = 0
        Me.BSimpleButtonStartStop.ImageOptions.ImageList = Me.ImageCollectionObrazky
        Me.BSimpleButtonStartStop.Location = New System.Drawing.Point(145, 224)
        Me.BSimpleButtonStartStop.Name = "BSimpleButtonStartStop"
        Me.BSimpleButtonStartStop.PaintDisabledAsEnabled = False
        Me.BSimpleButtonStartStop.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.BSimpleButtonStartStop.Size = New System.Drawing.Size(151, 22)
        Me.BSimpleButtonStartStop.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonStartStop.TabIndex = 7
        Me.BSimpleButtonStartStop.Text = resources.GetString("BSimpleButtonStartStop.Text")
        Me.BSimpleButtonStartStop.ToolTip = resources.GetString("BSimpleButtonStartStop.ToolTip")
        '
        'ImageCollectionObrazky
        '
        Me.ImageCollectionObrazky.ImageStream = CType(resources.GetObject("ImageCollectionObrazky.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionObrazky.Images.SetKeyName(0, "play_16x16.png")
        Me.ImageCollectionObrazky.Images.SetKeyName(1, "stop_16x16.png")
        Me.ImageCollectionObrazky.Images.SetKeyName(2, "reset2_16x16.png")
        Me.ImageCollectionObrazky.Images.SetKeyName(3, "pause_16x16.png")
        '
        'BTimeEditTrvanie
        '
        Me.BTimeEditTrvanie.EditValue = New Date(2020, 3, 10, 0, 0, 0, 0)
        Me.BTimeEditTrvanie.Location = New System.Drawing.Point(462, 29)
        Me.BTimeEditTrvanie.Name = "BTimeEditTrvanie"
        Me.BTimeEditTrvanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Zadanie trvania", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BTimeEditTrvanie.Properties.Mask.EditMask = "HH:mm:ss"
        Me.BTimeEditTrvanie.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BTimeEditTrvanie.Properties.ReadOnly = True
        Me.BTimeEditTrvanie.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BTimeEditTrvanie.Size = New System.Drawing.Size(79, 20)
        Me.BTimeEditTrvanie.StyleController = Me.BLayoutControlMain
        Me.BTimeEditTrvanie.TabIndex = 3
        '
        'BTimeEditCasZaciatok
        '
        Me.BTimeEditCasZaciatok.EditValue = New Date(2020, 3, 10, 0, 0, 0, 0)
        Me.BTimeEditCasZaciatok.Location = New System.Drawing.Point(267, 29)
        Me.BTimeEditCasZaciatok.Name = "BTimeEditCasZaciatok"
        Me.BTimeEditCasZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "Zadanie času", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Left, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "Aktuálny čas", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, False, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "Prepnúť režim času", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BTimeEditCasZaciatok.Properties.Mask.EditMask = "HH:mm:ss"
        Me.BTimeEditCasZaciatok.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BTimeEditCasZaciatok.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BTimeEditCasZaciatok.Size = New System.Drawing.Size(109, 20)
        Me.BTimeEditCasZaciatok.StyleController = Me.BLayoutControlMain
        Me.BTimeEditCasZaciatok.TabIndex = 1
        '
        'BTimeEditCasKoniec
        '
        Me.BTimeEditCasKoniec.EditValue = New Date(2020, 3, 10, 0, 0, 0, 0)
        Me.BTimeEditCasKoniec.Location = New System.Drawing.Point(267, 53)
        Me.BTimeEditCasKoniec.Name = "BTimeEditCasKoniec"
        Me.BTimeEditCasKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "Zadanie času", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Left, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "Aktuálny čas", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "Prepnúť režim času", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BTimeEditCasKoniec.Properties.Mask.EditMask = "HH:mm:ss"
        Me.BTimeEditCasKoniec.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BTimeEditCasKoniec.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BTimeEditCasKoniec.Size = New System.Drawing.Size(109, 20)
        Me.BTimeEditCasKoniec.StyleController = Me.BLayoutControlMain
        Me.BTimeEditCasKoniec.TabIndex = 2
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemCasZaciatok, Me.SimpleLabelItemDatumCas, Me.EmptySpaceItem5, Me.EmptySpaceItem4, Me.BLayoutControlItemCasKoniec, Me.BLayoutControlItemTrvanie, Me.BLayoutControlItemRezim, Me.EmptySpaceItem6, Me.EmptySpaceItem10, Me.SimpleLabelItemPriradenie, Me.BLayoutControlItemKlient, Me.EmptySpaceItem14, Me.BLayoutControlItemUlozit, Me.BLayoutControlItemZatvorit, Me.BLayoutControlItemHistoria, Me.BLayoutControlItemSpis, Me.BLayoutControlItemPopis, Me.SimpleLabelItemPopis, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.BLayoutControlItemStartStop, Me.BLayoutControlItemVymazatKlientSpis, Me.BLayoutControlItemUloha})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(553, 258)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemCasZaciatok
        '
        Me.BLayoutControlItemCasZaciatok.Control = Me.BTimeEditCasZaciatok
        Me.BLayoutControlItemCasZaciatok.Location = New System.Drawing.Point(183, 17)
        Me.BLayoutControlItemCasZaciatok.MaxSize = New System.Drawing.Size(185, 0)
        Me.BLayoutControlItemCasZaciatok.MinSize = New System.Drawing.Size(185, 24)
        Me.BLayoutControlItemCasZaciatok.Name = "BLayoutControlItemCasZaciatok"
        Me.BLayoutControlItemCasZaciatok.Size = New System.Drawing.Size(185, 24)
        Me.BLayoutControlItemCasZaciatok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemCasZaciatok.Text = resources.GetString("BLayoutControlItemCasZaciatok.Text")
        Me.BLayoutControlItemCasZaciatok.TextSize = New System.Drawing.Size(60, 13)
        '
        'SimpleLabelItemDatumCas
        '
        Me.SimpleLabelItemDatumCas.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemDatumCas.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemDatumCas.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemDatumCas.Name = "SimpleLabelItemDatumCas"
        Me.SimpleLabelItemDatumCas.Size = New System.Drawing.Size(533, 17)
        Me.SimpleLabelItemDatumCas.Text = resources.GetString("SimpleLabelItemDatumCas.Text")
        Me.SimpleLabelItemDatumCas.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemDatumCas.TextSize = New System.Drawing.Size(117, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(368, 17)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(378, 41)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(155, 24)
        '
        'BLayoutControlItemCasKoniec
        '
        Me.BLayoutControlItemCasKoniec.Control = Me.BTimeEditCasKoniec
        Me.BLayoutControlItemCasKoniec.CustomizationFormText = "Čas začiatku"
        Me.BLayoutControlItemCasKoniec.Location = New System.Drawing.Point(183, 41)
        Me.BLayoutControlItemCasKoniec.Name = "BLayoutControlItemCasKoniec"
        Me.BLayoutControlItemCasKoniec.Size = New System.Drawing.Size(185, 24)
        Me.BLayoutControlItemCasKoniec.Text = resources.GetString("BLayoutControlItemCasKoniec.Text")
        Me.BLayoutControlItemCasKoniec.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItemTrvanie
        '
        Me.BLayoutControlItemTrvanie.Control = Me.BTimeEditTrvanie
        Me.BLayoutControlItemTrvanie.Location = New System.Drawing.Point(378, 17)
        Me.BLayoutControlItemTrvanie.MaxSize = New System.Drawing.Size(155, 24)
        Me.BLayoutControlItemTrvanie.MinSize = New System.Drawing.Size(155, 24)
        Me.BLayoutControlItemTrvanie.Name = "BLayoutControlItemTrvanie"
        Me.BLayoutControlItemTrvanie.Size = New System.Drawing.Size(155, 24)
        Me.BLayoutControlItemTrvanie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemTrvanie.Text = resources.GetString("BLayoutControlItemTrvanie.Text")
        Me.BLayoutControlItemTrvanie.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItemRezim
        '
        Me.BLayoutControlItemRezim.Control = Me.BRadioGroupRezim
        Me.BLayoutControlItemRezim.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemRezim.MinSize = New System.Drawing.Size(54, 24)
        Me.BLayoutControlItemRezim.Name = "BLayoutControlItemRezim"
        Me.BLayoutControlItemRezim.Size = New System.Drawing.Size(173, 48)
        Me.BLayoutControlItemRezim.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemRezim.Text = resources.GetString("BLayoutControlItemRezim.Text")
        Me.BLayoutControlItemRezim.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(173, 17)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(533, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemPriradenie
        '
        Me.SimpleLabelItemPriradenie.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemPriradenie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPriradenie.Location = New System.Drawing.Point(0, 75)
        Me.SimpleLabelItemPriradenie.Name = "SimpleLabelItemPriradenie"
        Me.SimpleLabelItemPriradenie.Size = New System.Drawing.Size(256, 17)
        Me.SimpleLabelItemPriradenie.Text = resources.GetString("SimpleLabelItemPriradenie.Text")
        Me.SimpleLabelItemPriradenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPriradenie.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItemKlient
        '
        Me.BLayoutControlItemKlient.Control = Me.BSearchLookUpEditLinqKlient
        Me.BLayoutControlItemKlient.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItemKlient.Name = "BLayoutControlItemKlient"
        Me.BLayoutControlItemKlient.Size = New System.Drawing.Size(256, 24)
        Me.BLayoutControlItemKlient.Text = resources.GetString("BLayoutControlItemKlient.Text")
        Me.BLayoutControlItemKlient.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 212)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(133, 26)
        '
        'BLayoutControlItemUlozit
        '
        Me.BLayoutControlItemUlozit.Control = Me.BSimpleButtonUlozit
        Me.BLayoutControlItemUlozit.Location = New System.Drawing.Point(288, 212)
        Me.BLayoutControlItemUlozit.Name = "BLayoutControlItemUlozit"
        Me.BLayoutControlItemUlozit.Size = New System.Drawing.Size(156, 26)
        Me.BLayoutControlItemUlozit.TextVisible = False
        '
        'BLayoutControlItemZatvorit
        '
        Me.BLayoutControlItemZatvorit.Control = Me.BSimpleButtonSkryt
        Me.BLayoutControlItemZatvorit.Location = New System.Drawing.Point(444, 212)
        Me.BLayoutControlItemZatvorit.Name = "BLayoutControlItemZatvorit"
        Me.BLayoutControlItemZatvorit.Size = New System.Drawing.Size(89, 26)
        Me.BLayoutControlItemZatvorit.TextVisible = False
        '
        'BLayoutControlItemHistoria
        '
        Me.BLayoutControlItemHistoria.Control = Me.BCheckEditHistoria
        Me.BLayoutControlItemHistoria.Location = New System.Drawing.Point(0, 164)
        Me.BLayoutControlItemHistoria.Name = "BLayoutControlItemHistoria"
        Me.BLayoutControlItemHistoria.Size = New System.Drawing.Size(227, 26)
        Me.BLayoutControlItemHistoria.TextVisible = False
        '
        'BLayoutControlItemSpis
        '
        Me.BLayoutControlItemSpis.Control = Me.BSearchLookUpEditLinqSpis
        Me.BLayoutControlItemSpis.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItemSpis.Name = "BLayoutControlItemSpis"
        Me.BLayoutControlItemSpis.Size = New System.Drawing.Size(256, 24)
        Me.BLayoutControlItemSpis.Text = resources.GetString("BLayoutControlItemSpis.Text")
        Me.BLayoutControlItemSpis.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItemPopis
        '
        Me.BLayoutControlItemPopis.Control = Me.BMemoEditPopis
        Me.BLayoutControlItemPopis.Location = New System.Drawing.Point(266, 92)
        Me.BLayoutControlItemPopis.Name = "BLayoutControlItemPopis"
        Me.BLayoutControlItemPopis.Size = New System.Drawing.Size(267, 110)
        Me.BLayoutControlItemPopis.Text = resources.GetString("BLayoutControlItemPopis.Text")
        Me.BLayoutControlItemPopis.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItemPopis.TextVisible = False
        '
        'SimpleLabelItemPopis
        '
        Me.SimpleLabelItemPopis.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemPopis.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPopis.Location = New System.Drawing.Point(266, 75)
        Me.SimpleLabelItemPopis.Name = "SimpleLabelItemPopis"
        Me.SimpleLabelItemPopis.Size = New System.Drawing.Size(267, 17)
        Me.SimpleLabelItemPopis.Text = resources.GetString("SimpleLabelItemPopis.Text")
        Me.SimpleLabelItemPopis.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPopis.TextSize = New System.Drawing.Size(30, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(256, 75)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 127)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 202)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(533, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 190)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(256, 12)
        '
        'BLayoutControlItemStartStop
        '
        Me.BLayoutControlItemStartStop.Control = Me.BSimpleButtonStartStop
        Me.BLayoutControlItemStartStop.Location = New System.Drawing.Point(133, 212)
        Me.BLayoutControlItemStartStop.Name = "BLayoutControlItemStartStop"
        Me.BLayoutControlItemStartStop.Size = New System.Drawing.Size(155, 26)
        Me.BLayoutControlItemStartStop.TextVisible = False
        '
        'BLayoutControlItemVymazatKlientSpis
        '
        Me.BLayoutControlItemVymazatKlientSpis.Control = Me.BSimpleButtonVymazatKlientSpis
        Me.BLayoutControlItemVymazatKlientSpis.Location = New System.Drawing.Point(227, 164)
        Me.BLayoutControlItemVymazatKlientSpis.Name = "BLayoutControlItemVymazatKlientSpis"
        Me.BLayoutControlItemVymazatKlientSpis.Size = New System.Drawing.Size(29, 26)
        Me.BLayoutControlItemVymazatKlientSpis.TextVisible = False
        '
        'BLayoutControlItemUloha
        '
        Me.BLayoutControlItemUloha.ContentVisible = False
        Me.BLayoutControlItemUloha.Control = Me.BSearchLookUpEditLinqUloha
        Me.BLayoutControlItemUloha.Location = New System.Drawing.Point(0, 140)
        Me.BLayoutControlItemUloha.Name = "BLayoutControlItemUloha"
        Me.BLayoutControlItemUloha.Size = New System.Drawing.Size(256, 24)
        Me.BLayoutControlItemUloha.Text = resources.GetString("BLayoutControlItemUloha.Text")
        Me.BLayoutControlItemUloha.TextSize = New System.Drawing.Size(60, 13)
        '
        'NotifyIconMeranieCasu
        '
        Me.NotifyIconMeranieCasu.ContextMenuStrip = Me.ContextMenuStripMeranieCasu
        Me.NotifyIconMeranieCasu.Icon = CType(resources.GetObject("NotifyIconMeranieCasu.Icon"), System.Drawing.Icon)
        Me.NotifyIconMeranieCasu.Text = resources.GetString("NotifyIconMeranieCasu.Text")
        Me.NotifyIconMeranieCasu.Visible = True
        '
        'ContextMenuStripMeranieCasu
        '
        Me.ContextMenuStripMeranieCasu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemZobrazit, Me.ToolStripSeparator1, Me.ToolStripMenuItemKoniec})
        Me.ContextMenuStripMeranieCasu.Name = "ContextMenuStripMeranieCasu"
        Me.ContextMenuStripMeranieCasu.Size = New System.Drawing.Size(219, 54)
        '
        'ToolStripMenuItemZobrazit
        '
        Me.ToolStripMenuItemZobrazit.Name = "ToolStripMenuItemZobrazit"
        Me.ToolStripMenuItemZobrazit.ShortcutKeyDisplayString = "Ctrl+Shift+J"
        Me.ToolStripMenuItemZobrazit.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItemZobrazit.Text = resources.GetString("ToolStripMenuItemZobrazit.Text")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(215, 6)
        '
        'ToolStripMenuItemKoniec
        '
        Me.ToolStripMenuItemKoniec.Name = "ToolStripMenuItemKoniec"
        Me.ToolStripMenuItemKoniec.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItemKoniec.Text = resources.GetString("ToolStripMenuItemKoniec.Text")
        '
        'BTimerPrekreslitVsetko
        '
        Me.BTimerPrekreslitVsetko.Interval = 200
        '
        'BTimerTlacitko
        '
        Me.BTimerTlacitko.Interval = 3000
        '
        'FormMeranieCasuVykazPrac
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonSkryt
        Me.ClientSize = New System.Drawing.Size(553, 258)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormMeranieCasuVykazPrac"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = resources.GetString("$this.Text")
        Me.TopMost = True
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BSearchLookUpEditLinqUloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqSpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditHistoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqKlient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupRezim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionObrazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditCasZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditCasKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCasZaciatok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDatumCas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCasKoniec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTrvanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRezim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPriradenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKlient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUlozit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZatvorit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHistoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStartStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVymazatKlientSpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUloha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripMeranieCasu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents NotifyIconMeranieCasu As NotifyIcon
    Friend WithEvents ContextMenuStripMeranieCasu As ContextMenuStrip
    Friend WithEvents ToolStripMenuItemZobrazit As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItemKoniec As ToolStripMenuItem
    Friend WithEvents BTimeEditCasZaciatok As ObneDor.Fw.Win.bTimeEdit
    Friend WithEvents BLayoutControlItemCasZaciatok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTimeEditTrvanie As ObneDor.Fw.Win.bTimeEdit
    Friend WithEvents BLayoutControlItemTrvanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonStartStop As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents SimpleLabelItemDatumCas As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemStartStop As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ImageCollectionObrazky As DevExpress.Utils.ImageCollection
    Friend WithEvents BTimerPrekreslitVsetko As ObneDor.Fw.Win.bTimer
    Friend WithEvents BTimeEditCasKoniec As ObneDor.Fw.Win.bTimeEdit
    Friend WithEvents BLayoutControlItemCasKoniec As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BRadioGroupRezim As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItemRezim As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPriradenie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditHistoria As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BSearchLookUpEditLinqKlient As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemKlient As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemHistoria As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonSkryt As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonUlozit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemUlozit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZatvorit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTimerTlacitko As ObneDor.Fw.Win.bTimer
    Friend WithEvents BSearchLookUpEditLinqSpis As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemSpis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPopis As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItemPopis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemPopis As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonVymazatKlientSpis As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemVymazatKlientSpis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqUloha As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemUloha As ObneDor.Fw.Win.bLayoutControlItem
End Class
