Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGenerujSpodnyLimit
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditAjDobropis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditDoporZasobPercenta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSpodLimitPercenta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditZaokruhlit = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDelitelDoporZasob = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDelitelSpodLimit = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditOdDatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditNemenPriNulovomObrate = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAjVI = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPocetDni = New ObneDor.Fw.Win.bCalcEdit()
        Me.btnCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnPrepocitaj = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditTypVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcSposobVyberu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcPocetDni = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcAjVI = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcNemenNulovyPohyb = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditAjDobropis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDoporZasobPercenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpodLimitPercenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZaokruhlit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDelitelDoporZasob.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDelitelSpodLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNemenPriNulovomObrate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAjVI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcSposobVyberu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPocetDni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcAjVI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcNemenNulovyPohyb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAjDobropis)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDoporZasobPercenta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSpodLimitPercenta)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZaokruhlit)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDelitelDoporZasob)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDelitelSpodLimit)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOdDatumu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNemenPriNulovomObrate)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAjVI)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetDni)
        Me.BLayoutControl1.Controls.Add(Me.btnCancel)
        Me.BLayoutControl1.Controls.Add(Me.btnPrepocitaj)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypVyberu)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1051, 45, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(647, 377)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditAjDobropis
        '
        Me.BCheckEditAjDobropis.EnterIndex = 0
        Me.BCheckEditAjDobropis.EnterStop = False
        Me.BCheckEditAjDobropis.HodnotaAutomatickyPamatat = False
        Me.BCheckEditAjDobropis.Location = New System.Drawing.Point(12, 84)
        Me.BCheckEditAjDobropis.Name = "BCheckEditAjDobropis"
        Me.BCheckEditAjDobropis.Properties.Caption = "Zaradiť do pohybov aj dobropisy"
        Me.BCheckEditAjDobropis.Size = New System.Drawing.Size(623, 20)
        Me.BCheckEditAjDobropis.StyleController = Me.BLayoutControl1
        Me.BCheckEditAjDobropis.TabIndex = 62
        '
        'BCalcEditDoporZasobPercenta
        '
        Me.BCalcEditDoporZasobPercenta.EnterIndex = 0
        Me.BCalcEditDoporZasobPercenta.EnterStop = False
        Me.BCalcEditDoporZasobPercenta.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDoporZasobPercenta.Location = New System.Drawing.Point(323, 156)
        Me.BCalcEditDoporZasobPercenta.Name = "BCalcEditDoporZasobPercenta"
        Me.BCalcEditDoporZasobPercenta.NemenitDisabledColor = False
        Me.BCalcEditDoporZasobPercenta.NezobrazovatKalkulacku = True
        Me.BCalcEditDoporZasobPercenta.NezobrazovatNulu = False
        Me.BCalcEditDoporZasobPercenta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDoporZasobPercenta.Size = New System.Drawing.Size(80, 20)
        Me.BCalcEditDoporZasobPercenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditDoporZasobPercenta.TabIndex = 61
        Me.BCalcEditDoporZasobPercenta.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSpodLimitPercenta
        '
        Me.BCalcEditSpodLimitPercenta.EnterIndex = 0
        Me.BCalcEditSpodLimitPercenta.EnterStop = False
        Me.BCalcEditSpodLimitPercenta.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSpodLimitPercenta.Location = New System.Drawing.Point(323, 132)
        Me.BCalcEditSpodLimitPercenta.Name = "BCalcEditSpodLimitPercenta"
        Me.BCalcEditSpodLimitPercenta.NemenitDisabledColor = False
        Me.BCalcEditSpodLimitPercenta.NezobrazovatKalkulacku = True
        Me.BCalcEditSpodLimitPercenta.NezobrazovatNulu = False
        Me.BCalcEditSpodLimitPercenta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSpodLimitPercenta.Size = New System.Drawing.Size(80, 20)
        Me.BCalcEditSpodLimitPercenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditSpodLimitPercenta.TabIndex = 60
        Me.BCalcEditSpodLimitPercenta.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditZaokruhlit
        '
        Me.BCheckEditZaokruhlit.EnterIndex = 0
        Me.BCheckEditZaokruhlit.EnterStop = False
        Me.BCheckEditZaokruhlit.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZaokruhlit.Location = New System.Drawing.Point(12, 180)
        Me.BCheckEditZaokruhlit.Name = "BCheckEditZaokruhlit"
        Me.BCheckEditZaokruhlit.Properties.Caption = "Zaokrúhliť na celé čísla nahor"
        Me.BCheckEditZaokruhlit.Size = New System.Drawing.Size(623, 20)
        Me.BCheckEditZaokruhlit.StyleController = Me.BLayoutControl1
        Me.BCheckEditZaokruhlit.TabIndex = 59
        '
        'BCheckEditDelitelDoporZasob
        '
        Me.BCheckEditDelitelDoporZasob.EnterIndex = 0
        Me.BCheckEditDelitelDoporZasob.EnterStop = False
        Me.BCheckEditDelitelDoporZasob.HodnotaAutomatickyPamatat = False
        Me.BCheckEditDelitelDoporZasob.Location = New System.Drawing.Point(12, 156)
        Me.BCheckEditDelitelDoporZasob.Name = "BCheckEditDelitelDoporZasob"
        Me.BCheckEditDelitelDoporZasob.Properties.Caption = "Deliteľ pre výpočet doporučenej zásoby v %"
        Me.BCheckEditDelitelDoporZasob.Size = New System.Drawing.Size(307, 20)
        Me.BCheckEditDelitelDoporZasob.StyleController = Me.BLayoutControl1
        Me.BCheckEditDelitelDoporZasob.TabIndex = 58
        '
        'BCheckEditDelitelSpodLimit
        '
        Me.BCheckEditDelitelSpodLimit.EnterIndex = 0
        Me.BCheckEditDelitelSpodLimit.EnterStop = False
        Me.BCheckEditDelitelSpodLimit.HodnotaAutomatickyPamatat = False
        Me.BCheckEditDelitelSpodLimit.Location = New System.Drawing.Point(12, 132)
        Me.BCheckEditDelitelSpodLimit.Name = "BCheckEditDelitelSpodLimit"
        Me.BCheckEditDelitelSpodLimit.Properties.Caption = "Deliteľ pre výpočet spodného limitu v %"
        Me.BCheckEditDelitelSpodLimit.Size = New System.Drawing.Size(307, 20)
        Me.BCheckEditDelitelSpodLimit.StyleController = Me.BLayoutControl1
        Me.BCheckEditDelitelSpodLimit.TabIndex = 57
        '
        'BDateEditOdDatumu
        '
        Me.BDateEditOdDatumu.EditValue = Nothing
        Me.BDateEditOdDatumu.EnterIndex = 0
        Me.BDateEditOdDatumu.EnterStop = False
        Me.BDateEditOdDatumu.HodnotaAutomatickyPamatat = True
        Me.BDateEditOdDatumu.Location = New System.Drawing.Point(367, 36)
        Me.BDateEditOdDatumu.Name = "BDateEditOdDatumu"
        Me.BDateEditOdDatumu.NoUpAndDown = True
        Me.BDateEditOdDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOdDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOdDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOdDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOdDatumu.Size = New System.Drawing.Size(135, 20)
        Me.BDateEditOdDatumu.StyleController = Me.BLayoutControl1
        Me.BDateEditOdDatumu.TabIndex = 56
        '
        'BCheckEditNemenPriNulovomObrate
        '
        Me.BCheckEditNemenPriNulovomObrate.EnterIndex = 0
        Me.BCheckEditNemenPriNulovomObrate.EnterStop = False
        Me.BCheckEditNemenPriNulovomObrate.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNemenPriNulovomObrate.Location = New System.Drawing.Point(12, 108)
        Me.BCheckEditNemenPriNulovomObrate.Name = "BCheckEditNemenPriNulovomObrate"
        Me.BCheckEditNemenPriNulovomObrate.Properties.Caption = "Pri nulovom obrate nemeniť spodný limit na karte"
        Me.BCheckEditNemenPriNulovomObrate.Size = New System.Drawing.Size(623, 20)
        Me.BCheckEditNemenPriNulovomObrate.StyleController = Me.BLayoutControl1
        Me.BCheckEditNemenPriNulovomObrate.TabIndex = 55
        '
        'BCheckEditAjVI
        '
        Me.BCheckEditAjVI.EnterIndex = 0
        Me.BCheckEditAjVI.EnterStop = False
        Me.BCheckEditAjVI.HodnotaAutomatickyPamatat = True
        Me.BCheckEditAjVI.Location = New System.Drawing.Point(12, 60)
        Me.BCheckEditAjVI.Name = "BCheckEditAjVI"
        Me.BCheckEditAjVI.Properties.Caption = "Zaradiť do pohybov aj výdaj interný (VI)"
        Me.BCheckEditAjVI.Size = New System.Drawing.Size(623, 20)
        Me.BCheckEditAjVI.StyleController = Me.BLayoutControl1
        Me.BCheckEditAjVI.TabIndex = 54
        '
        'BCalcEditPocetDni
        '
        Me.BCalcEditPocetDni.EnterIndex = 0
        Me.BCalcEditPocetDni.EnterStop = False
        Me.BCalcEditPocetDni.HodnotaAutomatickyPamatat = True
        Me.BCalcEditPocetDni.Location = New System.Drawing.Point(165, 36)
        Me.BCalcEditPocetDni.Name = "BCalcEditPocetDni"
        Me.BCalcEditPocetDni.NemenitDisabledColor = False
        Me.BCalcEditPocetDni.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetDni.NezobrazovatNulu = False
        Me.BCalcEditPocetDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetDni.Size = New System.Drawing.Size(125, 20)
        Me.BCalcEditPocetDni.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetDni.TabIndex = 53
        Me.BCalcEditPocetDni.ZobrazovatNulyZaDesCiarkou = False
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.EnterIndex = 0
        Me.btnCancel.EnterMoveNextControl = False
        Me.btnCancel.EnterStop = False
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.btnCancel.Location = New System.Drawing.Point(498, 343)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PaintDisabledAsEnabled = False
        Me.btnCancel.Size = New System.Drawing.Size(137, 22)
        Me.btnCancel.StyleController = Me.BLayoutControl1
        Me.btnCancel.TabIndex = 52
        Me.btnCancel.Text = "Zrušiť"
        '
        'btnPrepocitaj
        '
        Me.btnPrepocitaj.EnterIndex = 0
        Me.btnPrepocitaj.EnterMoveNextControl = False
        Me.btnPrepocitaj.EnterStop = False
        Me.btnPrepocitaj.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.btnPrepocitaj.Location = New System.Drawing.Point(317, 343)
        Me.btnPrepocitaj.Name = "btnPrepocitaj"
        Me.btnPrepocitaj.PaintDisabledAsEnabled = False
        Me.btnPrepocitaj.Size = New System.Drawing.Size(177, 22)
        Me.btnPrepocitaj.StyleController = Me.BLayoutControl1
        Me.btnPrepocitaj.TabIndex = 51
        Me.btnPrepocitaj.Text = "Generuj spodný limit"
        '
        'BLookUpEditTypVyberu
        '
        Me.BLookUpEditTypVyberu.EnterIndex = 0
        Me.BLookUpEditTypVyberu.EnterMoveNextControl = True
        Me.BLookUpEditTypVyberu.EnterStop = False
        Me.BLookUpEditTypVyberu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypVyberu.Location = New System.Drawing.Point(165, 12)
        Me.BLookUpEditTypVyberu.Name = "BLookUpEditTypVyberu"
        Me.BLookUpEditTypVyberu.NoUpAndDown = True
        Me.BLookUpEditTypVyberu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypVyberu.Properties.NullText = "-"
        Me.BLookUpEditTypVyberu.Size = New System.Drawing.Size(273, 20)
        Me.BLookUpEditTypVyberu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypVyberu.TabIndex = 50
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem1, Me.lcSposobVyberu, Me.lcPocetDni, Me.lcAjVI, Me.lcNemenNulovyPohyb, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem4, Me.BLayoutControlItem3, Me.EmptySpaceItem7, Me.BLayoutControlItem9})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(647, 377)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 192)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(627, 139)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.btnCancel
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(486, 331)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(141, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.btnPrepocitaj
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(305, 331)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(181, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 331)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(305, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcSposobVyberu
        '
        Me.lcSposobVyberu.Control = Me.BLookUpEditTypVyberu
        Me.lcSposobVyberu.CustomizationFormText = "Spôsob výberu"
        Me.lcSposobVyberu.Location = New System.Drawing.Point(0, 0)
        Me.lcSposobVyberu.Name = "lcSposobVyberu"
        Me.lcSposobVyberu.Size = New System.Drawing.Size(430, 24)
        Me.lcSposobVyberu.Text = "Spôsob výberu"
        Me.lcSposobVyberu.TextSize = New System.Drawing.Size(141, 13)
        '
        'lcPocetDni
        '
        Me.lcPocetDni.Control = Me.BCalcEditPocetDni
        Me.lcPocetDni.Location = New System.Drawing.Point(0, 24)
        Me.lcPocetDni.Name = "lcPocetDni"
        Me.lcPocetDni.Size = New System.Drawing.Size(282, 24)
        Me.lcPocetDni.Text = "Výdaj na karte za posledných"
        Me.lcPocetDni.TextSize = New System.Drawing.Size(141, 13)
        '
        'lcAjVI
        '
        Me.lcAjVI.Control = Me.BCheckEditAjVI
        Me.lcAjVI.Location = New System.Drawing.Point(0, 48)
        Me.lcAjVI.Name = "lcAjVI"
        Me.lcAjVI.Size = New System.Drawing.Size(627, 24)
        Me.lcAjVI.TextSize = New System.Drawing.Size(0, 0)
        Me.lcAjVI.TextVisible = False
        '
        'lcNemenNulovyPohyb
        '
        Me.lcNemenNulovyPohyb.Control = Me.BCheckEditNemenPriNulovomObrate
        Me.lcNemenNulovyPohyb.Location = New System.Drawing.Point(0, 96)
        Me.lcNemenNulovyPohyb.Name = "lcNemenNulovyPohyb"
        Me.lcNemenNulovyPohyb.Size = New System.Drawing.Size(627, 24)
        Me.lcNemenNulovyPohyb.TextSize = New System.Drawing.Size(0, 0)
        Me.lcNemenNulovyPohyb.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditDelitelSpodLimit
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(311, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditDelitelDoporZasob
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(311, 24)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditZaokruhlit
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 168)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(627, 24)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditSpodLimitPercenta
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(311, 120)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(84, 24)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditDoporZasobPercenta
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(311, 144)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(84, 24)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(395, 120)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(232, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(395, 144)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(232, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(430, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(197, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BDateEditOdDatumu
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(282, 24)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(212, 24)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(212, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(212, 24)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.Text = "dní od dátumu"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(68, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(494, 24)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(133, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditAjDobropis
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(627, 24)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'FormGenerujSpodnyLimit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(647, 377)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormGenerujSpodnyLimit"
        Me.Text = "Generovanie spodného limitu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditAjDobropis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDoporZasobPercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpodLimitPercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZaokruhlit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDelitelDoporZasob.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDelitelSpodLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNemenPriNulovomObrate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAjVI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcSposobVyberu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPocetDni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcAjVI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcNemenNulovyPohyb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditTypVyberu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents lcSposobVyberu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnCancel As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnPrepocitaj As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocetDni As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lcPocetDni As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditAjVI As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents lcAjVI As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNemenPriNulovomObrate As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents lcNemenNulovyPohyb As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditOdDatumu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZaokruhlit As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDelitelDoporZasob As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDelitelSpodLimit As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDoporZasobPercenta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSpodLimitPercenta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditAjDobropis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
