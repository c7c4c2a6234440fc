Namespace EcoSun.Win.Fenrevel
Partial Class uPanelPredkontacie
    Inherits ObneDor.Fw.Win.bXtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.btnPkDoklad = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnKarta = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnObnovitPk = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditCisloKarty = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSklad = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypKarty = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypPoh = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypDokladu = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditTypPredkontacie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLabelControl2 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl4 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLookUpEditUcetSklMD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetSklDL = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditHSSklMD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditHSSklDL = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetFaPolMD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditHSFaPolMD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetFaPolDL = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditHSFaPolDL = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLabelControl3 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControlFaMD = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControlFaDL = New ObneDor.Fw.Win.bLabelControl()
        Me.BSearchLookUpEditZakazka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.emptyFASKL = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.grpFA = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layFaPolMD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layFaPolHSMD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layFaPolDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layFaPolHSDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator5 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator6 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItemDoklMD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDoklDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.item0 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpSklad = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetSklMD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetSklDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHSSklMD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHSSklDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.item3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layBtnPkDoklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu = New ObneDor.Fw.Win.bCheckEdit()
        Me.layAktualizovatDruhUctDoklPodlaTypu = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditCisloKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypPoh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypPredkontacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetSklMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetSklDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHSSklMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHSSklDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetFaPolMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHSFaPolMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetFaPolDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHSFaPolDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emptyFASKL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFaPolMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFaPolHSMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFaPolDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFaPolHSDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDoklMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDoklDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetSklMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetSklDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHSSklMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHSSklDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBtnPkDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAktualizovatDruhUctDoklPodlaTypu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'BLayoutControl1
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu)
        Me.BLayoutControl1.Controls.Add(Me.btnPkDoklad)
        Me.BLayoutControl1.Controls.Add(Me.btnKarta)
        Me.BLayoutControl1.Controls.Add(Me.btnObnovitPk)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloKarty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypKarty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypPoh)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypPredkontacie)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl4)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetSklMD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetSklDL)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHSSklMD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHSSklDL)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetFaPolMD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHSFaPolMD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetFaPolDL)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHSFaPolDL)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlFaMD)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlFaDL)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(548, 432, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(578, 317)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        'btnPkDoklad
        Me.btnPkDoklad.EnterIndex = 0
        Me.btnPkDoklad.EnterMoveNextControl = False
        Me.btnPkDoklad.EnterStop = False
        Me.btnPkDoklad.Location = New System.Drawing.Point(454, 12)
        Me.btnPkDoklad.Name = "btnPkDoklad"
        Me.btnPkDoklad.PaintDisabledAsEnabled = False
        Me.btnPkDoklad.Size = New System.Drawing.Size(112, 22)
        Me.btnPkDoklad.StyleController = Me.BLayoutControl1
        Me.btnPkDoklad.TabIndex = 236
        Me.btnPkDoklad.Text = "Predkontovať doklad"
        'btnKarta
        Me.btnKarta.EnterIndex = 0
        Me.btnKarta.EnterMoveNextControl = False
        Me.btnKarta.EnterStop = False
        Me.btnKarta.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.btnKarta.Location = New System.Drawing.Point(542, 38)
        Me.btnKarta.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.btnKarta.Name = "btnKarta"
        Me.btnKarta.PaintDisabledAsEnabled = False
        Me.btnKarta.Size = New System.Drawing.Size(24, 22)
        Me.btnKarta.StyleController = Me.BLayoutControl1
        Me.btnKarta.TabIndex = 235
        'btnObnovitPk
        Me.btnObnovitPk.EnterIndex = 0
        Me.btnObnovitPk.EnterMoveNextControl = False
        Me.btnObnovitPk.EnterStop = False
        Me.btnObnovitPk.Location = New System.Drawing.Point(381, 64)
        Me.btnObnovitPk.Name = "btnObnovitPk"
        Me.btnObnovitPk.PaintDisabledAsEnabled = False
        Me.btnObnovitPk.Size = New System.Drawing.Size(185, 22)
        Me.btnObnovitPk.StyleController = Me.BLayoutControl1
        Me.btnObnovitPk.TabIndex = 234
        Me.btnObnovitPk.Text = "Obnoviť predkontáciu položky"
        'BTextEditCisloKarty
        Me.BTextEditCisloKarty.EnterIndex = 0
        Me.BTextEditCisloKarty.EnterMoveNextControl = True
        Me.BTextEditCisloKarty.EnterStop = False
        Me.BTextEditCisloKarty.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloKarty.Location = New System.Drawing.Point(99, 38)
        Me.BTextEditCisloKarty.Name = "BTextEditCisloKarty"
        Me.BTextEditCisloKarty.NoUpAndDown = True
        Me.BTextEditCisloKarty.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloKarty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloKarty.Properties.ReadOnly = True
        Me.BTextEditCisloKarty.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloKarty.Size = New System.Drawing.Size(275, 20)
        Me.BTextEditCisloKarty.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloKarty.TabIndex = 227
        Me.BTextEditCisloKarty.TabStop = False
        'BTextEditSklad
        Me.BTextEditSklad.EnterIndex = 0
        Me.BTextEditSklad.EnterMoveNextControl = True
        Me.BTextEditSklad.EnterStop = False
        Me.BTextEditSklad.HodnotaAutomatickyPamatat = False
        Me.BTextEditSklad.Location = New System.Drawing.Point(378, 38)
        Me.BTextEditSklad.Name = "BTextEditSklad"
        Me.BTextEditSklad.NoUpAndDown = True
        Me.BTextEditSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSklad.Properties.ReadOnly = True
        Me.BTextEditSklad.ReadOnlyKeepNormalColors = True
        Me.BTextEditSklad.Size = New System.Drawing.Size(69, 20)
        Me.BTextEditSklad.StyleController = Me.BLayoutControl1
        Me.BTextEditSklad.TabIndex = 227
        Me.BTextEditSklad.TabStop = False
        'BTextEditTypKarty
        Me.BTextEditTypKarty.EnterIndex = 0
        Me.BTextEditTypKarty.EnterMoveNextControl = True
        Me.BTextEditTypKarty.EnterStop = False
        Me.BTextEditTypKarty.HodnotaAutomatickyPamatat = True
        Me.BTextEditTypKarty.Location = New System.Drawing.Point(454, 38)
        Me.BTextEditTypKarty.Name = "BTextEditTypKarty"
        Me.BTextEditTypKarty.NoUpAndDown = True
        Me.BTextEditTypKarty.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BTextEditTypKarty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypKarty.Properties.ReadOnly = True
        Me.BTextEditTypKarty.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypKarty.Size = New System.Drawing.Size(84, 20)
        Me.BTextEditTypKarty.StyleController = Me.BLayoutControl1
        Me.BTextEditTypKarty.TabIndex = 230
        'BTextEditTypPoh
        Me.BTextEditTypPoh.EnterIndex = 0
        Me.BTextEditTypPoh.EnterStop = False
        Me.BTextEditTypPoh.HodnotaAutomatickyPamatat = False
        Me.BTextEditTypPoh.Location = New System.Drawing.Point(378, 12)
        Me.BTextEditTypPoh.Name = "BTextEditTypPoh"
        Me.BTextEditTypPoh.NoUpAndDown = True
        Me.BTextEditTypPoh.Properties.ReadOnly = True
        Me.BTextEditTypPoh.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypPoh.Size = New System.Drawing.Size(69, 20)
        Me.BTextEditTypPoh.StyleController = Me.BLayoutControl1
        Me.BTextEditTypPoh.TabIndex = 226
        Me.BTextEditTypPoh.TabStop = False
        'BTextEditTypDokladu
        Me.BTextEditTypDokladu.EnterIndex = 0
        Me.BTextEditTypDokladu.EnterMoveNextControl = True
        Me.BTextEditTypDokladu.EnterStop = False
        Me.BTextEditTypDokladu.HodnotaAutomatickyPamatat = False
        Me.BTextEditTypDokladu.Location = New System.Drawing.Point(99, 12)
        Me.BTextEditTypDokladu.Name = "BTextEditTypDokladu"
        Me.BTextEditTypDokladu.NoUpAndDown = True
        Me.BTextEditTypDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypDokladu.Properties.ReadOnly = True
        Me.BTextEditTypDokladu.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypDokladu.Size = New System.Drawing.Size(275, 20)
        Me.BTextEditTypDokladu.StyleController = Me.BLayoutControl1
        Me.BTextEditTypDokladu.TabIndex = 231
        'BLookUpEditTypPredkontacie
        Me.BLookUpEditTypPredkontacie.DajLenPrezeranie = False
        Me.BLookUpEditTypPredkontacie.EditValueObject = Nothing
        Me.BLookUpEditTypPredkontacie.EnterIndex = 0
        Me.BLookUpEditTypPredkontacie.EnterMoveNextControl = True
        Me.BLookUpEditTypPredkontacie.EnterStop = False
        Me.BLookUpEditTypPredkontacie.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypPredkontacie.Location = New System.Drawing.Point(99, 64)
        Me.BLookUpEditTypPredkontacie.Name = "BLookUpEditTypPredkontacie"
        Me.BLookUpEditTypPredkontacie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypPredkontacie.NoUpAndDown = True
        Me.BLookUpEditTypPredkontacie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypPredkontacie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypPredkontacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.BLookUpEditTypPredkontacie.Properties.NullText = "-"
        Me.BLookUpEditTypPredkontacie.Size = New System.Drawing.Size(275, 20)
        Me.BLookUpEditTypPredkontacie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypPredkontacie.TabIndex = 4
        Me.BLookUpEditTypPredkontacie.VypniTriBodkyTlacitka = False
        'BLabelControl2
        Me.BLabelControl2.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLabelControl2.Appearance.Options.UseFont = True
        Me.BLabelControl2.Appearance.Options.UseTextOptions = True
        Me.BLabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControl2.FontAutoSize = False
        Me.BLabelControl2.Location = New System.Drawing.Point(426, 133)
        Me.BLabelControl2.Name = "BLabelControl2"
        Me.BLabelControl2.Size = New System.Drawing.Size(117, 22)
        Me.BLabelControl2.StyleController = Me.BLayoutControl1
        Me.BLabelControl2.TabIndex = 199
        Me.BLabelControl2.Text = "D"
        'BLabelControl4
        Me.BLabelControl4.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLabelControl4.Appearance.Options.UseFont = True
        Me.BLabelControl4.Appearance.Options.UseTextOptions = True
        Me.BLabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControl4.FontAutoSize = False
        Me.BLabelControl4.Location = New System.Drawing.Point(304, 133)
        Me.BLabelControl4.Name = "BLabelControl4"
        Me.BLabelControl4.Size = New System.Drawing.Size(117, 22)
        Me.BLabelControl4.StyleController = Me.BLayoutControl1
        Me.BLabelControl4.TabIndex = 198
        Me.BLabelControl4.Text = "MD"
        'BLookUpEditUcetSklMD
        Me.BLookUpEditUcetSklMD.DajLenPrezeranie = False
        Me.BLookUpEditUcetSklMD.EditValueObject = Nothing
        Me.BLookUpEditUcetSklMD.EnterIndex = 0
        Me.BLookUpEditUcetSklMD.EnterMoveNextControl = True
        Me.BLookUpEditUcetSklMD.EnterStop = False
        Me.BLookUpEditUcetSklMD.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUcetSklMD.Location = New System.Drawing.Point(304, 184)
        Me.BLookUpEditUcetSklMD.Name = "BLookUpEditUcetSklMD"
        Me.BLookUpEditUcetSklMD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetSklMD.NoUpAndDown = True
        Me.BLookUpEditUcetSklMD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetSklMD.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetSklMD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetSklMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.BLookUpEditUcetSklMD.Properties.NullText = "-"
        Me.BLookUpEditUcetSklMD.Size = New System.Drawing.Size(117, 20)
        Me.BLookUpEditUcetSklMD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetSklMD.TabIndex = 7
        Me.BLookUpEditUcetSklMD.VypniTriBodkyTlacitka = True
        'BLookUpEditUcetSklDL
        Me.BLookUpEditUcetSklDL.DajLenPrezeranie = False
        Me.BLookUpEditUcetSklDL.EditValueObject = Nothing
        Me.BLookUpEditUcetSklDL.EnterIndex = 0
        Me.BLookUpEditUcetSklDL.EnterMoveNextControl = True
        Me.BLookUpEditUcetSklDL.EnterStop = False
        Me.BLookUpEditUcetSklDL.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUcetSklDL.Location = New System.Drawing.Point(426, 184)
        Me.BLookUpEditUcetSklDL.Name = "BLookUpEditUcetSklDL"
        Me.BLookUpEditUcetSklDL.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetSklDL.NoUpAndDown = True
        Me.BLookUpEditUcetSklDL.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetSklDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetSklDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetSklDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.BLookUpEditUcetSklDL.Properties.NullText = "-"
        Me.BLookUpEditUcetSklDL.Size = New System.Drawing.Size(117, 20)
        Me.BLookUpEditUcetSklDL.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetSklDL.TabIndex = 6
        Me.BLookUpEditUcetSklDL.VypniTriBodkyTlacitka = True
        'BLookUpEditHSSklMD
        Me.BLookUpEditHSSklMD.DajLenPrezeranie = False
        Me.BLookUpEditHSSklMD.EditValueObject = Nothing
        Me.BLookUpEditHSSklMD.EnterIndex = 0
        Me.BLookUpEditHSSklMD.EnterMoveNextControl = True
        Me.BLookUpEditHSSklMD.EnterStop = False
        Me.BLookUpEditHSSklMD.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditHSSklMD.Location = New System.Drawing.Point(322, 208)
        Me.BLookUpEditHSSklMD.Name = "BLookUpEditHSSklMD"
        Me.BLookUpEditHSSklMD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHSSklMD.NoUpAndDown = True
        Me.BLookUpEditHSSklMD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHSSklMD.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditHSSklMD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHSSklMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.BLookUpEditHSSklMD.Properties.NullText = "-"
        Me.BLookUpEditHSSklMD.Size = New System.Drawing.Size(99, 20)
        Me.BLookUpEditHSSklMD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHSSklMD.TabIndex = 5
        Me.BLookUpEditHSSklMD.VypniTriBodkyTlacitka = True
        'BLookUpEditHSSklDL
        Me.BLookUpEditHSSklDL.DajLenPrezeranie = False
        Me.BLookUpEditHSSklDL.EditValueObject = Nothing
        Me.BLookUpEditHSSklDL.EnterIndex = 0
        Me.BLookUpEditHSSklDL.EnterMoveNextControl = True
        Me.BLookUpEditHSSklDL.EnterStop = False
        Me.BLookUpEditHSSklDL.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditHSSklDL.Location = New System.Drawing.Point(444, 208)
        Me.BLookUpEditHSSklDL.Name = "BLookUpEditHSSklDL"
        Me.BLookUpEditHSSklDL.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHSSklDL.NoUpAndDown = True
        Me.BLookUpEditHSSklDL.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHSSklDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditHSSklDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHSSklDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.BLookUpEditHSSklDL.Properties.NullText = "-"
        Me.BLookUpEditHSSklDL.Size = New System.Drawing.Size(99, 20)
        Me.BLookUpEditHSSklDL.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHSSklDL.TabIndex = 4
        Me.BLookUpEditHSSklDL.VypniTriBodkyTlacitka = True
        'BLookUpEditUcetFaPolMD
        Me.BLookUpEditUcetFaPolMD.DajLenPrezeranie = False
        Me.BLookUpEditUcetFaPolMD.EditValueObject = Nothing
        Me.BLookUpEditUcetFaPolMD.EnterIndex = 0
        Me.BLookUpEditUcetFaPolMD.EnterMoveNextControl = True
        Me.BLookUpEditUcetFaPolMD.EnterStop = False
        Me.BLookUpEditUcetFaPolMD.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUcetFaPolMD.Location = New System.Drawing.Point(24, 184)
        Me.BLookUpEditUcetFaPolMD.Name = "BLookUpEditUcetFaPolMD"
        Me.BLookUpEditUcetFaPolMD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetFaPolMD.NoUpAndDown = True
        Me.BLookUpEditUcetFaPolMD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetFaPolMD.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetFaPolMD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetFaPolMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.BLookUpEditUcetFaPolMD.Properties.NullText = "-"
        Me.BLookUpEditUcetFaPolMD.Size = New System.Drawing.Size(117, 20)
        Me.BLookUpEditUcetFaPolMD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetFaPolMD.TabIndex = 187
        Me.BLookUpEditUcetFaPolMD.VypniTriBodkyTlacitka = True
        'BLookUpEditHSFaPolMD
        Me.BLookUpEditHSFaPolMD.DajLenPrezeranie = False
        Me.BLookUpEditHSFaPolMD.EditValueObject = Nothing
        Me.BLookUpEditHSFaPolMD.EnterIndex = 0
        Me.BLookUpEditHSFaPolMD.EnterMoveNextControl = True
        Me.BLookUpEditHSFaPolMD.EnterStop = False
        Me.BLookUpEditHSFaPolMD.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditHSFaPolMD.Location = New System.Drawing.Point(42, 208)
        Me.BLookUpEditHSFaPolMD.Name = "BLookUpEditHSFaPolMD"
        Me.BLookUpEditHSFaPolMD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHSFaPolMD.NoUpAndDown = True
        Me.BLookUpEditHSFaPolMD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHSFaPolMD.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditHSFaPolMD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHSFaPolMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.BLookUpEditHSFaPolMD.Properties.NullText = "-"
        Me.BLookUpEditHSFaPolMD.Size = New System.Drawing.Size(99, 20)
        Me.BLookUpEditHSFaPolMD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHSFaPolMD.TabIndex = 190
        Me.BLookUpEditHSFaPolMD.VypniTriBodkyTlacitka = True
        'BLookUpEditUcetFaPolDL
        Me.BLookUpEditUcetFaPolDL.DajLenPrezeranie = False
        Me.BLookUpEditUcetFaPolDL.EditValueObject = Nothing
        Me.BLookUpEditUcetFaPolDL.EnterIndex = 0
        Me.BLookUpEditUcetFaPolDL.EnterMoveNextControl = True
        Me.BLookUpEditUcetFaPolDL.EnterStop = False
        Me.BLookUpEditUcetFaPolDL.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUcetFaPolDL.Location = New System.Drawing.Point(146, 184)
        Me.BLookUpEditUcetFaPolDL.Name = "BLookUpEditUcetFaPolDL"
        Me.BLookUpEditUcetFaPolDL.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetFaPolDL.NoUpAndDown = True
        Me.BLookUpEditUcetFaPolDL.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetFaPolDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetFaPolDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetFaPolDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.BLookUpEditUcetFaPolDL.Properties.NullText = "-"
        Me.BLookUpEditUcetFaPolDL.Size = New System.Drawing.Size(117, 20)
        Me.BLookUpEditUcetFaPolDL.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetFaPolDL.TabIndex = 187
        Me.BLookUpEditUcetFaPolDL.VypniTriBodkyTlacitka = True
        'BLookUpEditHSFaPolDL
        Me.BLookUpEditHSFaPolDL.DajLenPrezeranie = False
        Me.BLookUpEditHSFaPolDL.EditValueObject = Nothing
        Me.BLookUpEditHSFaPolDL.EnterIndex = 0
        Me.BLookUpEditHSFaPolDL.EnterMoveNextControl = True
        Me.BLookUpEditHSFaPolDL.EnterStop = False
        Me.BLookUpEditHSFaPolDL.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditHSFaPolDL.Location = New System.Drawing.Point(164, 208)
        Me.BLookUpEditHSFaPolDL.Name = "BLookUpEditHSFaPolDL"
        Me.BLookUpEditHSFaPolDL.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHSFaPolDL.NoUpAndDown = True
        Me.BLookUpEditHSFaPolDL.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHSFaPolDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditHSFaPolDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHSFaPolDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.BLookUpEditHSFaPolDL.Properties.NullText = "-"
        Me.BLookUpEditHSFaPolDL.Size = New System.Drawing.Size(99, 20)
        Me.BLookUpEditHSFaPolDL.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHSFaPolDL.TabIndex = 190
        Me.BLookUpEditHSFaPolDL.VypniTriBodkyTlacitka = True
        'BLabelControl3
        Me.BLabelControl3.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLabelControl3.Appearance.Options.UseFont = True
        Me.BLabelControl3.Appearance.Options.UseTextOptions = True
        Me.BLabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControl3.FontAutoSize = False
        Me.BLabelControl3.Location = New System.Drawing.Point(24, 133)
        Me.BLabelControl3.Name = "BLabelControl3"
        Me.BLabelControl3.Size = New System.Drawing.Size(117, 22)
        Me.BLabelControl3.StyleController = Me.BLayoutControl1
        Me.BLabelControl3.TabIndex = 194
        Me.BLabelControl3.Text = "MD"
        'BLabelControl1
        Me.BLabelControl1.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLabelControl1.Appearance.Options.UseFont = True
        Me.BLabelControl1.Appearance.Options.UseTextOptions = True
        Me.BLabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Location = New System.Drawing.Point(146, 133)
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.Size = New System.Drawing.Size(117, 22)
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        Me.BLabelControl1.TabIndex = 195
        Me.BLabelControl1.Text = "D"
        'BLabelControlFaMD
        Me.BLabelControlFaMD.Appearance.Options.UseTextOptions = True
        Me.BLabelControlFaMD.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControlFaMD.FontAutoSize = False
        Me.BLabelControlFaMD.Location = New System.Drawing.Point(24, 160)
        Me.BLabelControlFaMD.Name = "BLabelControlFaMD"
        Me.BLabelControlFaMD.Size = New System.Drawing.Size(117, 20)
        Me.BLabelControlFaMD.StyleController = Me.BLayoutControl1
        Me.BLabelControlFaMD.TabIndex = 5
        Me.BLabelControlFaMD.Text = "..."
        'BLabelControlFaDL
        Me.BLabelControlFaDL.Appearance.Options.UseTextOptions = True
        Me.BLabelControlFaDL.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControlFaDL.FontAutoSize = False
        Me.BLabelControlFaDL.Location = New System.Drawing.Point(146, 160)
        Me.BLabelControlFaDL.Name = "BLabelControlFaDL"
        Me.BLabelControlFaDL.Size = New System.Drawing.Size(117, 20)
        Me.BLabelControlFaDL.StyleController = Me.BLayoutControl1
        Me.BLabelControlFaDL.TabIndex = 4
        Me.BLabelControlFaDL.Text = "..."
        'BSearchLookUpEditZakazka
        Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditZakazka.EnterIndex = 0
        Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditZakazka.EnterStop = False
        Me.BSearchLookUpEditZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = True
        Me.BSearchLookUpEditZakazka.LinqIFSource = Nothing
        Me.BSearchLookUpEditZakazka.Location = New System.Drawing.Point(56, 249)
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditZakazka.OknoZVonka = False
        Me.BSearchLookUpEditZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.BSearchLookUpEditZakazka.Properties.NullText = "-"
        Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditZakazka.Size = New System.Drawing.Size(499, 20)
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.TabIndex = 233
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
        'GridView1
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        'LayoutControlGroup1
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.emptyFASKL, Me.grpFA, Me.EmptySpaceItem2, Me.item0, Me.grpSklad, Me.LayoutControlItem9, Me.LayoutControlItem12, Me.LayoutControlItem1, Me.item3, Me.EmptySpaceItem4, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.layBtnPkDoklad, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.layAktualizovatDruhUctDoklPodlaTypu})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(578, 317)
        Me.LayoutControlGroup1.TextVisible = False
        'emptyFASKL
        Me.emptyFASKL.AllowHotTrack = False
        Me.emptyFASKL.CustomizationFormText = "EmptySpaceItem7"
        Me.emptyFASKL.Location = New System.Drawing.Point(267, 88)
        Me.emptyFASKL.MaxSize = New System.Drawing.Size(13, 142)
        Me.emptyFASKL.MinSize = New System.Drawing.Size(13, 142)
        Me.emptyFASKL.Name = "emptyFASKL"
        Me.emptyFASKL.Size = New System.Drawing.Size(13, 144)
        Me.emptyFASKL.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.emptyFASKL.TextSize = New System.Drawing.Size(0, 0)
        'grpFA
        Me.grpFA.CustomizationFormText = "Účtovanie faktúry"
        Me.grpFA.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layFaPolMD, Me.layFaPolHSMD, Me.layFaPolDL, Me.layFaPolHSDL, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.SimpleSeparator1, Me.SimpleSeparator5, Me.SimpleSeparator6, Me.LayoutControlItemDoklMD, Me.LayoutControlItemDoklDL})
        Me.grpFA.Location = New System.Drawing.Point(0, 88)
        Me.grpFA.Name = "grpFA"
        Me.grpFA.OptionsItemText.TextToControlDistance = 5
        Me.grpFA.Size = New System.Drawing.Size(267, 144)
        Me.grpFA.Text = "Účtovanie faktúry"
        'layFaPolMD
        Me.layFaPolMD.Control = Me.BLookUpEditUcetFaPolMD
        Me.layFaPolMD.CustomizationFormText = "LayoutControlItemFaPolMD"
        Me.layFaPolMD.Location = New System.Drawing.Point(0, 51)
        Me.layFaPolMD.MaxSize = New System.Drawing.Size(121, 24)
        Me.layFaPolMD.MinSize = New System.Drawing.Size(121, 24)
        Me.layFaPolMD.Name = "LayoutControlItemFaPolMD"
        Me.layFaPolMD.Size = New System.Drawing.Size(121, 24)
        Me.layFaPolMD.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layFaPolMD.TextSize = New System.Drawing.Size(0, 0)
        Me.layFaPolMD.TextVisible = False
        'layFaPolHSMD
        Me.layFaPolHSMD.Control = Me.BLookUpEditHSFaPolMD
        Me.layFaPolHSMD.CustomizationFormText = "HS"
        Me.layFaPolHSMD.Location = New System.Drawing.Point(0, 75)
        Me.layFaPolHSMD.MaxSize = New System.Drawing.Size(0, 24)
        Me.layFaPolHSMD.MinSize = New System.Drawing.Size(78, 24)
        Me.layFaPolHSMD.Name = "LayoutControlItemHSFaPolMD"
        Me.layFaPolHSMD.Size = New System.Drawing.Size(121, 24)
        Me.layFaPolHSMD.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layFaPolHSMD.Text = "HS"
        Me.layFaPolHSMD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layFaPolHSMD.TextSize = New System.Drawing.Size(13, 13)
        Me.layFaPolHSMD.TextToControlDistance = 5
        'layFaPolDL
        Me.layFaPolDL.Control = Me.BLookUpEditUcetFaPolDL
        Me.layFaPolDL.CustomizationFormText = "LayoutControlItem6"
        Me.layFaPolDL.Location = New System.Drawing.Point(122, 51)
        Me.layFaPolDL.MaxSize = New System.Drawing.Size(121, 24)
        Me.layFaPolDL.MinSize = New System.Drawing.Size(121, 24)
        Me.layFaPolDL.Name = "LayoutControlItemFaPolDL"
        Me.layFaPolDL.Size = New System.Drawing.Size(121, 24)
        Me.layFaPolDL.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layFaPolDL.Text = "LayoutControlItem6"
        Me.layFaPolDL.TextSize = New System.Drawing.Size(0, 0)
        Me.layFaPolDL.TextVisible = False
        'layFaPolHSDL
        Me.layFaPolHSDL.Control = Me.BLookUpEditHSFaPolDL
        Me.layFaPolHSDL.CustomizationFormText = "LayoutControlItem9"
        Me.layFaPolHSDL.Location = New System.Drawing.Point(122, 75)
        Me.layFaPolHSDL.MaxSize = New System.Drawing.Size(0, 24)
        Me.layFaPolHSDL.MinSize = New System.Drawing.Size(78, 24)
        Me.layFaPolHSDL.Name = "LayoutControlItemHSFaPolDL"
        Me.layFaPolHSDL.Size = New System.Drawing.Size(121, 24)
        Me.layFaPolHSDL.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layFaPolHSDL.Text = "HS"
        Me.layFaPolHSDL.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layFaPolHSDL.TextSize = New System.Drawing.Size(13, 13)
        Me.layFaPolHSDL.TextToControlDistance = 5
        'LayoutControlItem7
        Me.LayoutControlItem7.Control = Me.BLabelControl3
        Me.LayoutControlItem7.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(28, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(121, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        'LayoutControlItem8
        Me.LayoutControlItem8.Control = Me.BLabelControl1
        Me.LayoutControlItem8.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(122, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(18, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(121, 26)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        'SimpleSeparator1
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(121, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(1, 99)
        'SimpleSeparator5
        Me.SimpleSeparator5.AllowHotTrack = False
        Me.SimpleSeparator5.CustomizationFormText = "SimpleSeparator5"
        Me.SimpleSeparator5.Location = New System.Drawing.Point(0, 26)
        Me.SimpleSeparator5.Name = "SimpleSeparator5"
        Me.SimpleSeparator5.Size = New System.Drawing.Size(121, 1)
        'SimpleSeparator6
        Me.SimpleSeparator6.AllowHotTrack = False
        Me.SimpleSeparator6.CustomizationFormText = "SimpleSeparator6"
        Me.SimpleSeparator6.Location = New System.Drawing.Point(122, 26)
        Me.SimpleSeparator6.Name = "SimpleSeparator6"
        Me.SimpleSeparator6.Size = New System.Drawing.Size(121, 1)
        'LayoutControlItemDoklMD
        Me.LayoutControlItemDoklMD.Control = Me.BLabelControlFaMD
        Me.LayoutControlItemDoklMD.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItemDoklMD.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItemDoklMD.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItemDoklMD.MinSize = New System.Drawing.Size(28, 24)
        Me.LayoutControlItemDoklMD.Name = "LayoutControlItemDoklMD"
        Me.LayoutControlItemDoklMD.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItemDoklMD.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDoklMD.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDoklMD.TextVisible = False
        'LayoutControlItemDoklDL
        Me.LayoutControlItemDoklDL.Control = Me.BLabelControlFaDL
        Me.LayoutControlItemDoklDL.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItemDoklDL.Location = New System.Drawing.Point(122, 27)
        Me.LayoutControlItemDoklDL.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItemDoklDL.MinSize = New System.Drawing.Size(18, 24)
        Me.LayoutControlItemDoklDL.Name = "LayoutControlItemDoklDL"
        Me.LayoutControlItemDoklDL.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItemDoklDL.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDoklDL.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDoklDL.TextVisible = False
        'EmptySpaceItem2
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 285)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(547, 12)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        'item0
        Me.item0.Control = Me.BTextEditCisloKarty
        Me.item0.CustomizationFormText = "Číslo"
        Me.item0.Location = New System.Drawing.Point(0, 26)
        Me.item0.Name = "item0"
        Me.item0.Size = New System.Drawing.Size(366, 26)
        Me.item0.Text = "Položka (karta)"
        Me.item0.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.item0.TextSize = New System.Drawing.Size(82, 13)
        Me.item0.TextToControlDistance = 5
        'grpSklad
        Me.grpSklad.CustomizationFormText = "Účtovanie skladového pohybu"
        Me.grpSklad.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem16, Me.LayoutControlItemUcetSklMD, Me.LayoutControlItemUcetSklDL, Me.LayoutControlItemHSSklMD, Me.LayoutControlItemHSSklDL, Me.SimpleSeparator2, Me.SimpleSeparator3, Me.SimpleSeparator4, Me.EmptySpaceItem3, Me.EmptySpaceItem5})
        Me.grpSklad.Location = New System.Drawing.Point(280, 88)
        Me.grpSklad.Name = "grpSklad"
        Me.grpSklad.OptionsItemText.TextToControlDistance = 5
        Me.grpSklad.Size = New System.Drawing.Size(267, 144)
        Me.grpSklad.Text = "Účtovanie skladového pohybu"
        'LayoutControlItem17
        Me.LayoutControlItem17.Control = Me.BLabelControl2
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(122, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(18, 26)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(121, 26)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        'LayoutControlItem16
        Me.LayoutControlItem16.Control = Me.BLabelControl4
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(121, 26)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        'LayoutControlItemUcetSklMD
        Me.LayoutControlItemUcetSklMD.Control = Me.BLookUpEditUcetSklMD
        Me.LayoutControlItemUcetSklMD.CustomizationFormText = "LayoutControlItemUcetSklMD"
        Me.LayoutControlItemUcetSklMD.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItemUcetSklMD.MaxSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItemUcetSklMD.MinSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItemUcetSklMD.Name = "LayoutControlItemUcetSklMD"
        Me.LayoutControlItemUcetSklMD.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItemUcetSklMD.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemUcetSklMD.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemUcetSklMD.TextVisible = False
        'LayoutControlItemUcetSklDL
        Me.LayoutControlItemUcetSklDL.Control = Me.BLookUpEditUcetSklDL
        Me.LayoutControlItemUcetSklDL.CustomizationFormText = "LayoutControlItemUcetSklDL"
        Me.LayoutControlItemUcetSklDL.Location = New System.Drawing.Point(122, 51)
        Me.LayoutControlItemUcetSklDL.MaxSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItemUcetSklDL.MinSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItemUcetSklDL.Name = "LayoutControlItemUcetSklDL"
        Me.LayoutControlItemUcetSklDL.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItemUcetSklDL.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemUcetSklDL.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemUcetSklDL.TextVisible = False
        'LayoutControlItemHSSklMD
        Me.LayoutControlItemHSSklMD.Control = Me.BLookUpEditHSSklMD
        Me.LayoutControlItemHSSklMD.CustomizationFormText = "HS"
        Me.LayoutControlItemHSSklMD.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItemHSSklMD.Name = "LayoutControlItemHSSklMD"
        Me.LayoutControlItemHSSklMD.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItemHSSklMD.Text = "HS"
        Me.LayoutControlItemHSSklMD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemHSSklMD.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutControlItemHSSklMD.TextToControlDistance = 5
        'LayoutControlItemHSSklDL
        Me.LayoutControlItemHSSklDL.Control = Me.BLookUpEditHSSklDL
        Me.LayoutControlItemHSSklDL.CustomizationFormText = "HS"
        Me.LayoutControlItemHSSklDL.Location = New System.Drawing.Point(122, 75)
        Me.LayoutControlItemHSSklDL.Name = "LayoutControlItemHSSklDL"
        Me.LayoutControlItemHSSklDL.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItemHSSklDL.Text = "HS"
        Me.LayoutControlItemHSSklDL.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemHSSklDL.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutControlItemHSSklDL.TextToControlDistance = 5
        'SimpleSeparator2
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(121, 0)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(1, 99)
        'SimpleSeparator3
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.CustomizationFormText = "SimpleSeparator3"
        Me.SimpleSeparator3.Location = New System.Drawing.Point(0, 26)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(121, 1)
        'SimpleSeparator4
        Me.SimpleSeparator4.AllowHotTrack = False
        Me.SimpleSeparator4.CustomizationFormText = "SimpleSeparator4"
        Me.SimpleSeparator4.Location = New System.Drawing.Point(122, 26)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(121, 1)
        'EmptySpaceItem3
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 27)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(121, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem5
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(122, 27)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(121, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem9
        Me.LayoutControlItem9.Control = Me.BLookUpEditTypPredkontacie
        Me.LayoutControlItem9.CustomizationFormText = "Predkontácia"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(366, 26)
        Me.LayoutControlItem9.Text = "Predkontácia"
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        'LayoutControlItem12
        Me.LayoutControlItem12.Control = Me.BSearchLookUpEditZakazka
        Me.LayoutControlItem12.CustomizationFormText = "Zákazka"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 232)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 7, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(547, 29)
        Me.LayoutControlItem12.Text = "Zákazka"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(39, 13)
        'LayoutControlItem1
        Me.LayoutControlItem1.Control = Me.BTextEditTypDokladu
        Me.LayoutControlItem1.CustomizationFormText = "Typ dokladu (FA)"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(366, 26)
        Me.LayoutControlItem1.Text = "Typ dokladu (FA)"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        'item3
        Me.item3.Control = Me.BTextEditSklad
        Me.item3.CustomizationFormText = "Číslo"
        Me.item3.Location = New System.Drawing.Point(366, 26)
        Me.item3.Name = "item3"
        Me.item3.Size = New System.Drawing.Size(73, 26)
        Me.item3.Text = "Sklad"
        Me.item3.TextSize = New System.Drawing.Size(0, 0)
        Me.item3.TextVisible = False
        'EmptySpaceItem4
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 78)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(558, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem2
        Me.LayoutControlItem2.Control = Me.btnObnovitPk
        Me.LayoutControlItem2.Location = New System.Drawing.Point(366, 52)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(192, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        'LayoutControlItem4
        Me.LayoutControlItem4.Control = Me.BTextEditTypKarty
        Me.LayoutControlItem4.CustomizationFormText = "Typ položky"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(439, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(91, 26)
        Me.LayoutControlItem4.Text = "Typ"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        'EmptySpaceItem1
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(547, 88)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(11, 209)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        'layBtnPkDoklad
        Me.layBtnPkDoklad.Control = Me.btnPkDoklad
        Me.layBtnPkDoklad.Location = New System.Drawing.Point(439, 0)
        Me.layBtnPkDoklad.Name = "layBtnPkDoklad"
        Me.layBtnPkDoklad.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.layBtnPkDoklad.Size = New System.Drawing.Size(119, 26)
        Me.layBtnPkDoklad.TextSize = New System.Drawing.Size(0, 0)
        Me.layBtnPkDoklad.TextVisible = False
        'LayoutControlItem3
        Me.LayoutControlItem3.Control = Me.BTextEditTypPoh
        Me.LayoutControlItem3.CustomizationFormText = "Typ pohybu"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(366, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(73, 26)
        Me.LayoutControlItem3.Text = "Typ pohybu"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        'LayoutControlItem5
        Me.LayoutControlItem5.Control = Me.btnKarta
        Me.LayoutControlItem5.Location = New System.Drawing.Point(530, 26)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        'BCheckEditAktualizovatDruhUctDoklPodlaTypu
        Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu.EnterIndex = 0
        Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu.EnterStop = False
        Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu.HodnotaAutomatickyPamatat = True
        Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu.Location = New System.Drawing.Point(12, 273)
        Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu.Name = "BCheckEditAktualizovatDruhUctDoklPodlaTypu"
        Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu.Properties.Caption = "Aktualizovať dokladom druh účtovného dokladu podľa typu dokladu"
        Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu.Size = New System.Drawing.Size(543, 20)
        Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu.StyleController = Me.BLayoutControl1
        Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu.TabIndex = 237
        'layAktualizovatDruhUctDoklPodlaTypu
        Me.layAktualizovatDruhUctDoklPodlaTypu.Control = Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu
        Me.layAktualizovatDruhUctDoklPodlaTypu.Location = New System.Drawing.Point(0, 261)
        Me.layAktualizovatDruhUctDoklPodlaTypu.Name = "layAktualizovatDruhUctDoklPodlaTypu"
        Me.layAktualizovatDruhUctDoklPodlaTypu.Size = New System.Drawing.Size(547, 24)
        Me.layAktualizovatDruhUctDoklPodlaTypu.Text = "Aktualizovať dokladom druh účtovného dokladu podľa typu dokladu"
        Me.layAktualizovatDruhUctDoklPodlaTypu.TextSize = New System.Drawing.Size(0, 0)
        Me.layAktualizovatDruhUctDoklPodlaTypu.TextVisible = False
        'uPanelPredkontacie
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelPredkontacie"
        Me.Size = New System.Drawing.Size(578, 317)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditCisloKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypPoh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypPredkontacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetSklMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetSklDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHSSklMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHSSklDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetFaPolMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHSFaPolMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetFaPolDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHSFaPolDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emptyFASKL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFaPolMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFaPolHSMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFaPolDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFaPolHSDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDoklMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDoklDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetSklMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetSklDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHSSklMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHSSklDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBtnPkDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktualizovatDruhUctDoklPodlaTypu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAktualizovatDruhUctDoklPodlaTypu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
