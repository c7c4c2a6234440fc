Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelInfoOsoba
    Inherits ObneDor.EcoSun.Win.Melvavel.uPanelInfo

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditROdCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatKonfirm = New ObneDor.Fw.Win.bDateEdit()
        Me.BSearchLookUpEditXnoZamestnavatel = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditZosnuly = New ObneDor.Fw.Win.bCheckEdit()
        Me.BEnumGridLookUpEditStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BGridLookUpEditMiestoNarodenia = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumNarodenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextMobil = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTelefon = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMail = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpZamestnanie = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditMeno2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcCirkZbor = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BEnumGridLookUpEditPohlavie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXpcVierovyz = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditTitulZa = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditTitul = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditRodnePriezvisko = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPriezvisko = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemZosnuly = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditROdCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatKonfirm.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatKonfirm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZosnuly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextMobil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpZamestnanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMeno2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcCirkZbor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPohlavie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcVierovyz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTitulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTitul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRodnePriezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZosnuly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditROdCislo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatKonfirm)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoZamestnavatel)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZosnuly)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditMiestoNarodenia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumNarodenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextMobil)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTelefon)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMail)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpZamestnanie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMeno2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcCirkZbor)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPohlavie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcVierovyz)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTitulZa)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTitul)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRodnePriezvisko)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPriezvisko)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMeno)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(882, 185)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditROdCislo
        '
        Me.BTextEditROdCislo.EnterMoveNextControl = True
        Me.BTextEditROdCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditROdCislo.Location = New System.Drawing.Point(336, 155)
        Me.BTextEditROdCislo.Name = "BTextEditROdCislo"
        Me.BTextEditROdCislo.NoUpAndDown = True
        Me.BTextEditROdCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditROdCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditROdCislo.Size = New System.Drawing.Size(155, 20)
        Me.BTextEditROdCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditROdCislo.TabIndex = 144
        '
        'BDateEditDatKonfirm
        '
        Me.BDateEditDatKonfirm.EditValue = Nothing
        Me.BDateEditDatKonfirm.EnterMoveNextControl = True
        Me.BDateEditDatKonfirm.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatKonfirm.Location = New System.Drawing.Point(80, 155)
        Me.BDateEditDatKonfirm.Name = "BDateEditDatKonfirm"
        Me.BDateEditDatKonfirm.NoUpAndDown = True
        Me.BDateEditDatKonfirm.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatKonfirm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatKonfirm.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatKonfirm.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatKonfirm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatKonfirm.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatKonfirm.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatKonfirm.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatKonfirm.Properties.ShowWeekNumbers = True
        Me.BDateEditDatKonfirm.Size = New System.Drawing.Size(181, 20)
        Me.BDateEditDatKonfirm.StyleController = Me.BLayoutControl1
        Me.BDateEditDatKonfirm.TabIndex = 140
        '
        'BSearchLookUpEditXnoZamestnavatel
        '
        Me.BSearchLookUpEditXnoZamestnavatel.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoZamestnavatel.DetailMember = Nothing
        Me.BSearchLookUpEditXnoZamestnavatel.EditValue = "-"
        Me.BSearchLookUpEditXnoZamestnavatel.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoZamestnavatel.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoZamestnavatel.Funkcie = Nothing
        Me.BSearchLookUpEditXnoZamestnavatel.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoZamestnavatel.Location = New System.Drawing.Point(586, 95)
        Me.BSearchLookUpEditXnoZamestnavatel.Name = "BSearchLookUpEditXnoZamestnavatel"
        Me.BSearchLookUpEditXnoZamestnavatel.NoUpAndDown = True
        Me.BSearchLookUpEditXnoZamestnavatel.ParentObject = Nothing
        Me.BSearchLookUpEditXnoZamestnavatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoZamestnavatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoZamestnavatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoZamestnavatel.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoZamestnavatel.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoZamestnavatel.Properties.View = Me.GridView1
        Me.BSearchLookUpEditXnoZamestnavatel.Size = New System.Drawing.Size(291, 20)
        Me.BSearchLookUpEditXnoZamestnavatel.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoZamestnavatel.TabIndex = 143
        Me.BSearchLookUpEditXnoZamestnavatel.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoZamestnavatel.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoZamestnavatel.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditZosnuly
        '
        Me.BCheckEditZosnuly.EnterMoveNextControl = True
        Me.BCheckEditZosnuly.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZosnuly.Location = New System.Drawing.Point(192, 35)
        Me.BCheckEditZosnuly.Name = "BCheckEditZosnuly"
        Me.BCheckEditZosnuly.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZosnuly.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZosnuly.Properties.Caption = "Zosnulý/á"
        Me.BCheckEditZosnuly.Size = New System.Drawing.Size(69, 19)
        Me.BCheckEditZosnuly.StyleController = Me.BLayoutControl1
        Me.BCheckEditZosnuly.TabIndex = 140
        '
        'BEnumGridLookUpEditStav
        '
        Me.BEnumGridLookUpEditStav.EditValue = "-"
        Me.BEnumGridLookUpEditStav.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditStav.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditStav.Location = New System.Drawing.Point(776, 35)
        Me.BEnumGridLookUpEditStav.Name = "BEnumGridLookUpEditStav"
        Me.BEnumGridLookUpEditStav.NoUpAndDown = True
        Me.BEnumGridLookUpEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditStav.Properties.NullText = "-"
        Me.BEnumGridLookUpEditStav.Size = New System.Drawing.Size(101, 20)
        Me.BEnumGridLookUpEditStav.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditStav.TabIndex = 96
        '
        'BGridLookUpEditMiestoNarodenia
        '
        Me.BGridLookUpEditMiestoNarodenia.CriteriaIgnorovat = False
        Me.BGridLookUpEditMiestoNarodenia.DetailMember = Nothing
        Me.BGridLookUpEditMiestoNarodenia.EditValueObject = Nothing
        Me.BGridLookUpEditMiestoNarodenia.EnterMoveNextControl = True
        Me.BGridLookUpEditMiestoNarodenia.Funkcie = Nothing
        Me.BGridLookUpEditMiestoNarodenia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditMiestoNarodenia.Location = New System.Drawing.Point(336, 35)
        Me.BGridLookUpEditMiestoNarodenia.Name = "BGridLookUpEditMiestoNarodenia"
        Me.BGridLookUpEditMiestoNarodenia.NoUpAndDown = True
        Me.BGridLookUpEditMiestoNarodenia.ParentObject = Nothing
        Me.BGridLookUpEditMiestoNarodenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditMiestoNarodenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditMiestoNarodenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditMiestoNarodenia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditMiestoNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditMiestoNarodenia.Properties.NullText = "-"
        Me.BGridLookUpEditMiestoNarodenia.Properties.View = Me.GridView4
        Me.BGridLookUpEditMiestoNarodenia.Size = New System.Drawing.Size(155, 20)
        Me.BGridLookUpEditMiestoNarodenia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditMiestoNarodenia.TabIndex = 140
        Me.BGridLookUpEditMiestoNarodenia.VypniEditTlacitka = False
        Me.BGridLookUpEditMiestoNarodenia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditMiestoNarodenia.ZapniPictureButtons = False
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumNarodenia
        '
        Me.BDateEditDatumNarodenia.EditValue = Nothing
        Me.BDateEditDatumNarodenia.EnterMoveNextControl = True
        Me.BDateEditDatumNarodenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumNarodenia.Location = New System.Drawing.Point(80, 35)
        Me.BDateEditDatumNarodenia.Name = "BDateEditDatumNarodenia"
        Me.BDateEditDatumNarodenia.NoUpAndDown = True
        Me.BDateEditDatumNarodenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumNarodenia.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumNarodenia.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumNarodenia.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumNarodenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumNarodenia.Size = New System.Drawing.Size(102, 20)
        Me.BDateEditDatumNarodenia.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumNarodenia.TabIndex = 139
        '
        'BTextMobil
        '
        Me.BTextMobil.EnterMoveNextControl = True
        Me.BTextMobil.HodnotaAutomatickyPamatat = False
        Me.BTextMobil.Location = New System.Drawing.Point(586, 125)
        Me.BTextMobil.Name = "BTextMobil"
        Me.BTextMobil.NoUpAndDown = True
        Me.BTextMobil.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextMobil.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextMobil.Size = New System.Drawing.Size(291, 20)
        Me.BTextMobil.StyleController = Me.BLayoutControl1
        Me.BTextMobil.TabIndex = 142
        '
        'BTextEditTelefon
        '
        Me.BTextEditTelefon.EnterMoveNextControl = True
        Me.BTextEditTelefon.HodnotaAutomatickyPamatat = False
        Me.BTextEditTelefon.Location = New System.Drawing.Point(336, 125)
        Me.BTextEditTelefon.Name = "BTextEditTelefon"
        Me.BTextEditTelefon.NoUpAndDown = True
        Me.BTextEditTelefon.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTelefon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTelefon.Size = New System.Drawing.Size(155, 20)
        Me.BTextEditTelefon.StyleController = Me.BLayoutControl1
        Me.BTextEditTelefon.TabIndex = 141
        '
        'BTextEditMail
        '
        Me.BTextEditMail.EnterMoveNextControl = True
        Me.BTextEditMail.HodnotaAutomatickyPamatat = False
        Me.BTextEditMail.Location = New System.Drawing.Point(80, 125)
        Me.BTextEditMail.Name = "BTextEditMail"
        Me.BTextEditMail.NoUpAndDown = True
        Me.BTextEditMail.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMail.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMail.Size = New System.Drawing.Size(181, 20)
        Me.BTextEditMail.StyleController = Me.BLayoutControl1
        Me.BTextEditMail.TabIndex = 140
        '
        'BSearchLookUpZamestnanie
        '
        Me.BSearchLookUpZamestnanie.CriteriaIgnorovat = False
        Me.BSearchLookUpZamestnanie.DetailMember = Nothing
        Me.BSearchLookUpZamestnanie.EditValue = "-"
        Me.BSearchLookUpZamestnanie.EditValueObject = Nothing
        Me.BSearchLookUpZamestnanie.EnterMoveNextControl = True
        Me.BSearchLookUpZamestnanie.Funkcie = Nothing
        Me.BSearchLookUpZamestnanie.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpZamestnanie.Location = New System.Drawing.Point(336, 95)
        Me.BSearchLookUpZamestnanie.Name = "BSearchLookUpZamestnanie"
        Me.BSearchLookUpZamestnanie.NoUpAndDown = True
        Me.BSearchLookUpZamestnanie.ParentObject = Nothing
        Me.BSearchLookUpZamestnanie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpZamestnanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpZamestnanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpZamestnanie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpZamestnanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpZamestnanie.Properties.NullText = "-"
        Me.BSearchLookUpZamestnanie.Properties.View = Me.GridView3
        Me.BSearchLookUpZamestnanie.Size = New System.Drawing.Size(155, 20)
        Me.BSearchLookUpZamestnanie.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpZamestnanie.TabIndex = 15
        Me.BSearchLookUpZamestnanie.VypniEditTlacitka = False
        Me.BSearchLookUpZamestnanie.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpZamestnanie.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BTextEditMeno2
        '
        Me.BTextEditMeno2.EnterMoveNextControl = True
        Me.BTextEditMeno2.HodnotaAutomatickyPamatat = False
        Me.BTextEditMeno2.Location = New System.Drawing.Point(776, 5)
        Me.BTextEditMeno2.Name = "BTextEditMeno2"
        Me.BTextEditMeno2.NoUpAndDown = True
        Me.BTextEditMeno2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMeno2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMeno2.Size = New System.Drawing.Size(101, 20)
        Me.BTextEditMeno2.StyleController = Me.BLayoutControl1
        Me.BTextEditMeno2.TabIndex = 139
        '
        'BLookUpEditXpcCirkZbor
        '
        Me.BLookUpEditXpcCirkZbor.EditValueObject = Nothing
        Me.BLookUpEditXpcCirkZbor.EnterMoveNextControl = True
        Me.BLookUpEditXpcCirkZbor.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcCirkZbor.Location = New System.Drawing.Point(80, 95)
        Me.BLookUpEditXpcCirkZbor.Name = "BLookUpEditXpcCirkZbor"
        Me.BLookUpEditXpcCirkZbor.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcCirkZbor.NoUpAndDown = True
        Me.BLookUpEditXpcCirkZbor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcCirkZbor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcCirkZbor.Properties.NullText = "-"
        Me.BLookUpEditXpcCirkZbor.Size = New System.Drawing.Size(181, 20)
        Me.BLookUpEditXpcCirkZbor.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcCirkZbor.TabIndex = 138
        Me.BLookUpEditXpcCirkZbor.VypniTriBodkyTlacitka = False
        '
        'BEnumGridLookUpEditPohlavie
        '
        Me.BEnumGridLookUpEditPohlavie.EditValue = "-"
        Me.BEnumGridLookUpEditPohlavie.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPohlavie.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditPohlavie.Location = New System.Drawing.Point(586, 35)
        Me.BEnumGridLookUpEditPohlavie.Name = "BEnumGridLookUpEditPohlavie"
        Me.BEnumGridLookUpEditPohlavie.NoUpAndDown = True
        Me.BEnumGridLookUpEditPohlavie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditPohlavie.Properties.NullText = "-"
        Me.BEnumGridLookUpEditPohlavie.Size = New System.Drawing.Size(120, 20)
        Me.BEnumGridLookUpEditPohlavie.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditPohlavie.TabIndex = 93
        '
        'BLookUpEditXpcVierovyz
        '
        Me.BLookUpEditXpcVierovyz.EditValueObject = Nothing
        Me.BLookUpEditXpcVierovyz.EnterMoveNextControl = True
        Me.BLookUpEditXpcVierovyz.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcVierovyz.Location = New System.Drawing.Point(80, 65)
        Me.BLookUpEditXpcVierovyz.Name = "BLookUpEditXpcVierovyz"
        Me.BLookUpEditXpcVierovyz.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcVierovyz.NoUpAndDown = True
        Me.BLookUpEditXpcVierovyz.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcVierovyz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcVierovyz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcVierovyz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcVierovyz.Properties.NullText = "-"
        Me.BLookUpEditXpcVierovyz.Size = New System.Drawing.Size(181, 20)
        Me.BLookUpEditXpcVierovyz.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcVierovyz.TabIndex = 24
        Me.BLookUpEditXpcVierovyz.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTitulZa
        '
        Me.BLookUpEditTitulZa.EditValueObject = Nothing
        Me.BLookUpEditTitulZa.EnterMoveNextControl = True
        Me.BLookUpEditTitulZa.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTitulZa.Location = New System.Drawing.Point(586, 65)
        Me.BLookUpEditTitulZa.Name = "BLookUpEditTitulZa"
        Me.BLookUpEditTitulZa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTitulZa.NoUpAndDown = True
        Me.BLookUpEditTitulZa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTitulZa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTitulZa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTitulZa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTitulZa.Properties.NullText = "-"
        Me.BLookUpEditTitulZa.Size = New System.Drawing.Size(291, 20)
        Me.BLookUpEditTitulZa.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTitulZa.TabIndex = 17
        Me.BLookUpEditTitulZa.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTitul
        '
        Me.BLookUpEditTitul.EditValueObject = Nothing
        Me.BLookUpEditTitul.EnterMoveNextControl = True
        Me.BLookUpEditTitul.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTitul.Location = New System.Drawing.Point(336, 65)
        Me.BLookUpEditTitul.Name = "BLookUpEditTitul"
        Me.BLookUpEditTitul.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTitul.NoUpAndDown = True
        Me.BLookUpEditTitul.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTitul.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTitul.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTitul.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTitul.Properties.NullText = "-"
        Me.BLookUpEditTitul.Size = New System.Drawing.Size(155, 20)
        Me.BLookUpEditTitul.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTitul.TabIndex = 10
        Me.BLookUpEditTitul.VypniTriBodkyTlacitka = False
        '
        'BTextEditRodnePriezvisko
        '
        Me.BTextEditRodnePriezvisko.EnterMoveNextControl = True
        Me.BTextEditRodnePriezvisko.HodnotaAutomatickyPamatat = False
        Me.BTextEditRodnePriezvisko.Location = New System.Drawing.Point(586, 5)
        Me.BTextEditRodnePriezvisko.Name = "BTextEditRodnePriezvisko"
        Me.BTextEditRodnePriezvisko.NoUpAndDown = True
        Me.BTextEditRodnePriezvisko.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditRodnePriezvisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRodnePriezvisko.Size = New System.Drawing.Size(120, 20)
        Me.BTextEditRodnePriezvisko.StyleController = Me.BLayoutControl1
        Me.BTextEditRodnePriezvisko.TabIndex = 13
        '
        'BTextEditPriezvisko
        '
        Me.BTextEditPriezvisko.EnterMoveNextControl = True
        Me.BTextEditPriezvisko.HodnotaAutomatickyPamatat = False
        Me.BTextEditPriezvisko.Location = New System.Drawing.Point(80, 5)
        Me.BTextEditPriezvisko.Name = "BTextEditPriezvisko"
        Me.BTextEditPriezvisko.NoUpAndDown = True
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPriezvisko.Size = New System.Drawing.Size(181, 20)
        Me.BTextEditPriezvisko.StyleController = Me.BLayoutControl1
        Me.BTextEditPriezvisko.TabIndex = 8
        '
        'BTextEditMeno
        '
        Me.BTextEditMeno.EnterMoveNextControl = True
        Me.BTextEditMeno.HodnotaAutomatickyPamatat = False
        Me.BTextEditMeno.Location = New System.Drawing.Point(336, 5)
        Me.BTextEditMeno.Name = "BTextEditMeno"
        Me.BTextEditMeno.NoUpAndDown = True
        Me.BTextEditMeno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMeno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMeno.Size = New System.Drawing.Size(155, 20)
        Me.BTextEditMeno.StyleController = Me.BLayoutControl1
        Me.BTextEditMeno.TabIndex = 7
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem6, Me.LayoutControlItem15, Me.LayoutControlItem14, Me.LayoutControlItem17, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem8, Me.LayoutControlItem19, Me.LayoutControlItem11, Me.LayoutControlItem20, Me.EmptySpaceItem1, Me.LayoutControlItemZosnuly, Me.LayoutControlItem18})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(882, 185)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditMeno
        Me.LayoutControlItem1.CustomizationFormText = "Meno"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(266, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(230, 30)
        Me.LayoutControlItem1.Text = "Meno"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditTitul
        Me.LayoutControlItem4.CustomizationFormText = "Titul pred menom"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(266, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(230, 30)
        Me.LayoutControlItem4.Text = "Titul pred"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditTitulZa
        Me.LayoutControlItem5.CustomizationFormText = "Titul za priezviskom"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(496, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(386, 30)
        Me.LayoutControlItem5.Text = "Titul za"
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditMeno2
        Me.LayoutControlItem9.CustomizationFormText = "Meno2"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(711, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(171, 30)
        Me.LayoutControlItem9.Text = "Meno2"
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(55, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXpcVierovyz
        Me.LayoutControlItem6.CustomizationFormText = "Vierovyznanie"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(266, 30)
        Me.LayoutControlItem6.Text = "Vierovyznanie"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditMail
        Me.LayoutControlItem15.CustomizationFormText = "E-mail"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(266, 30)
        Me.LayoutControlItem15.Text = "E-mail"
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditTelefon
        Me.LayoutControlItem14.CustomizationFormText = "Telefón"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(266, 120)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(230, 30)
        Me.LayoutControlItem14.Text = "Telefón"
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextMobil
        Me.LayoutControlItem17.CustomizationFormText = "Mobil"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(496, 120)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(386, 30)
        Me.LayoutControlItem17.Text = "Mobil"
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BDateEditDatumNarodenia
        Me.LayoutControlItem12.CustomizationFormText = "Dátum nar."
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem12.Text = "Dátum nar."
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BGridLookUpEditMiestoNarodenia
        Me.LayoutControlItem13.CustomizationFormText = "Miesto nar."
        Me.LayoutControlItem13.Location = New System.Drawing.Point(266, 30)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(230, 30)
        Me.LayoutControlItem13.Text = "Miesto nar."
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditRodnePriezvisko
        Me.LayoutControlItem3.CustomizationFormText = "Rodné priezvisko"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(496, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(215, 30)
        Me.LayoutControlItem3.Text = "Rodné priezvisko"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPriezvisko
        Me.LayoutControlItem2.CustomizationFormText = "Priezvisko"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(266, 30)
        Me.LayoutControlItem2.Text = "Priezvisko"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BEnumGridLookUpEditPohlavie
        Me.LayoutControlItem7.CustomizationFormText = "Pohlavie"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(496, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(215, 30)
        Me.LayoutControlItem7.Text = "Pohlavie"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BEnumGridLookUpEditStav
        Me.LayoutControlItem18.CustomizationFormText = "Stav osoby"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(711, 30)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(171, 30)
        Me.LayoutControlItem18.Text = "Stav osoby"
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(55, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSearchLookUpZamestnanie
        Me.LayoutControlItem10.CustomizationFormText = "Zamestnanie"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(266, 90)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(230, 30)
        Me.LayoutControlItem10.Text = "Zamestnanie"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXpcCirkZbor
        Me.LayoutControlItem8.CustomizationFormText = "CirkZbor"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(266, 30)
        Me.LayoutControlItem8.Text = "Cirkevný zbor"
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BSearchLookUpEditXnoZamestnavatel
        Me.LayoutControlItem19.CustomizationFormText = "Zamestnávateľ"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(496, 90)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(386, 30)
        Me.LayoutControlItem19.Text = "Zamestnávateľ"
        Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItemZosnuly
        '
        Me.LayoutControlItemZosnuly.Control = Me.BCheckEditZosnuly
        Me.LayoutControlItemZosnuly.CustomizationFormText = "LayoutControlItemZosnuly"
        Me.LayoutControlItemZosnuly.Location = New System.Drawing.Point(187, 30)
        Me.LayoutControlItemZosnuly.Name = "LayoutControlItemZosnuly"
        Me.LayoutControlItemZosnuly.Size = New System.Drawing.Size(79, 30)
        Me.LayoutControlItemZosnuly.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZosnuly.TextVisible = False
        Me.LayoutControlItemZosnuly.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BDateEditDatKonfirm
        Me.LayoutControlItem11.CustomizationFormText = "Dat.konfirm"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(266, 35)
        Me.LayoutControlItem11.Text = "Dátum konfir."
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        Me.LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditROdCislo
        Me.LayoutControlItem20.CustomizationFormText = "Rodné číslo"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(266, 150)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(230, 35)
        Me.LayoutControlItem20.Text = "Rodné číslo"
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        Me.LayoutControlItem20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(496, 150)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(386, 35)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditTelefon
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(236, 120)
        Me.LayoutControlItem16.Name = "LayoutControlItem14"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(310, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'uPanelInfoOsoba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelInfoOsoba"
        Me.Size = New System.Drawing.Size(882, 185)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditROdCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatKonfirm.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatKonfirm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZosnuly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextMobil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpZamestnanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMeno2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcCirkZbor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPohlavie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcVierovyz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTitulZa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTitul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRodnePriezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZosnuly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BTextEditMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditPriezvisko As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditRodnePriezvisko As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTitul As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTitulZa As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXpcVierovyz As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEnumGridLookUpEditPohlavie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpEditXpcCirkZbor As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditMeno2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpZamestnanie As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextMobil As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditTelefon As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMail As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BGridLookUpEditMiestoNarodenia As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BDateEditDatumNarodenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEnumGridLookUpEditStav As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditZosnuly As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemZosnuly As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoZamestnavatel As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditROdCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatKonfirm As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
