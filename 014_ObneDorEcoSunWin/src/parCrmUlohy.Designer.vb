<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parCrmUlohy
    Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parCrmUlohy))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.chkPripomienkyAjZadavatelovi = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcDefaultAktivita = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.chkZadanieDoAktivity = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPlavInfoOkno = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkZobrazovatPripomienky = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkUlohaNova = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkUlohaDokoncena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNefiltrovatZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.chkPripomienkyAjZadavatelovi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDefaultAktivita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZadanieDoAktivity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPlavInfoOkno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZobrazovatPripomienky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUlohaNova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUlohaDokoncena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNefiltrovatZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.chkPripomienkyAjZadavatelovi)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDefaultAktivita)
        Me.BLayoutControl1.Controls.Add(Me.chkZadanieDoAktivity)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPlavInfoOkno)
        Me.BLayoutControl1.Controls.Add(Me.chkZobrazovatPripomienky)
        Me.BLayoutControl1.Controls.Add(Me.chkUlohaNova)
        Me.BLayoutControl1.Controls.Add(Me.chkUlohaDokoncena)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNefiltrovatZariadenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(860, 166, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'chkPripomienkyAjZadavatelovi
        '
        Me.chkPripomienkyAjZadavatelovi.EnterIndex = 0
        Me.chkPripomienkyAjZadavatelovi.EnterMoveNextControl = True
        Me.chkPripomienkyAjZadavatelovi.EnterStop = False
        Me.chkPripomienkyAjZadavatelovi.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkPripomienkyAjZadavatelovi, "chkPripomienkyAjZadavatelovi")
        Me.chkPripomienkyAjZadavatelovi.Name = "chkPripomienkyAjZadavatelovi"
        Me.chkPripomienkyAjZadavatelovi.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkPripomienkyAjZadavatelovi.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkPripomienkyAjZadavatelovi.Properties.Caption = resources.GetString("BCheckEditPripomienkyAjZadavatelovi.Properties.Caption")
        Me.chkPripomienkyAjZadavatelovi.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcDefaultAktivita
        '
        Me.BLookUpEditXpcDefaultAktivita.DajLenPrezeranie = False
        Me.BLookUpEditXpcDefaultAktivita.EditValueObject = Nothing
        Me.BLookUpEditXpcDefaultAktivita.EnterIndex = 0
        Me.BLookUpEditXpcDefaultAktivita.EnterStop = False
        Me.BLookUpEditXpcDefaultAktivita.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDefaultAktivita, "BLookUpEditXpcDefaultAktivita")
        Me.BLookUpEditXpcDefaultAktivita.Name = "BLookUpEditXpcDefaultAktivita"
        Me.BLookUpEditXpcDefaultAktivita.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDefaultAktivita.NoUpAndDown = True
        Me.BLookUpEditXpcDefaultAktivita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDefaultAktivita.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDefaultAktivita.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDefaultAktivita.VypniTriBodkyTlacitka = False
        '
        'chkZadanieDoAktivity
        '
        Me.chkZadanieDoAktivity.EnterIndex = 0
        Me.chkZadanieDoAktivity.EnterMoveNextControl = True
        Me.chkZadanieDoAktivity.EnterStop = False
        Me.chkZadanieDoAktivity.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkZadanieDoAktivity, "chkZadanieDoAktivity")
        Me.chkZadanieDoAktivity.Name = "chkZadanieDoAktivity"
        Me.chkZadanieDoAktivity.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkZadanieDoAktivity.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkZadanieDoAktivity.Properties.Caption = resources.GetString("chkZadanieDoAktivity.Properties.Caption")
        Me.chkZadanieDoAktivity.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPlavInfoOkno
        '
        Me.BCheckEditPlavInfoOkno.EnterIndex = 0
        Me.BCheckEditPlavInfoOkno.EnterMoveNextControl = True
        Me.BCheckEditPlavInfoOkno.EnterStop = False
        Me.BCheckEditPlavInfoOkno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPlavInfoOkno, "BCheckEditPlavInfoOkno")
        Me.BCheckEditPlavInfoOkno.Name = "BCheckEditPlavInfoOkno"
        Me.BCheckEditPlavInfoOkno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPlavInfoOkno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPlavInfoOkno.Properties.Caption = resources.GetString("BCheckEditPlavInfoOkno.Properties.Caption")
        Me.BCheckEditPlavInfoOkno.StyleController = Me.BLayoutControl1
        '
        'chkZobrazovatPripomienky
        '
        Me.chkZobrazovatPripomienky.EnterIndex = 0
        Me.chkZobrazovatPripomienky.EnterMoveNextControl = True
        Me.chkZobrazovatPripomienky.EnterStop = False
        Me.chkZobrazovatPripomienky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkZobrazovatPripomienky, "chkZobrazovatPripomienky")
        Me.chkZobrazovatPripomienky.Name = "chkZobrazovatPripomienky"
        Me.chkZobrazovatPripomienky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkZobrazovatPripomienky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkZobrazovatPripomienky.Properties.Caption = resources.GetString("chkZobrazovatPripomienky.Properties.Caption")
        Me.chkZobrazovatPripomienky.StyleController = Me.BLayoutControl1
        '
        'chkUlohaNova
        '
        Me.chkUlohaNova.EnterIndex = 0
        Me.chkUlohaNova.EnterMoveNextControl = True
        Me.chkUlohaNova.EnterStop = False
        Me.chkUlohaNova.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUlohaNova, "chkUlohaNova")
        Me.chkUlohaNova.Name = "chkUlohaNova"
        Me.chkUlohaNova.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkUlohaNova.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkUlohaNova.Properties.Caption = resources.GetString("chkUlohaNova.Properties.Caption")
        Me.chkUlohaNova.StyleController = Me.BLayoutControl1
        '
        'chkUlohaDokoncena
        '
        Me.chkUlohaDokoncena.EnterIndex = 0
        Me.chkUlohaDokoncena.EnterMoveNextControl = True
        Me.chkUlohaDokoncena.EnterStop = False
        Me.chkUlohaDokoncena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUlohaDokoncena, "chkUlohaDokoncena")
        Me.chkUlohaDokoncena.Name = "chkUlohaDokoncena"
        Me.chkUlohaDokoncena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkUlohaDokoncena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkUlohaDokoncena.Properties.Caption = resources.GetString("chkUlohaDokoncena.Properties.Caption")
        Me.chkUlohaDokoncena.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNefiltrovatZariadenia
        '
        Me.BCheckEditNefiltrovatZariadenia.EnterIndex = 0
        Me.BCheckEditNefiltrovatZariadenia.EnterMoveNextControl = True
        Me.BCheckEditNefiltrovatZariadenia.EnterStop = False
        Me.BCheckEditNefiltrovatZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNefiltrovatZariadenia, "BCheckEditNefiltrovatZariadenia")
        Me.BCheckEditNefiltrovatZariadenia.Name = "BCheckEditNefiltrovatZariadenia"
        Me.BCheckEditNefiltrovatZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNefiltrovatZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNefiltrovatZariadenia.Properties.Caption = resources.GetString("BCheckEditNefiltrovatZariadenia.Properties.Caption")
        Me.BCheckEditNefiltrovatZariadenia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.SimpleLabelItem1, Me.LayoutControlItem5, Me.LayoutControlItem4, Me.SimpleLabelItem2, Me.LayoutControlItem3, Me.SimpleLabelItem3, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.BLayoutControlItem1, Me.EmptySpaceItem4, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 233)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 67)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkZadanieDoAktivity
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(500, 23)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditPlavInfoOkno
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(500, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 120)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkZobrazovatPripomienky
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 137)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(168, 23)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 170)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(59, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkUlohaNova
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 187)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(500, 23)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkUlohaDokoncena
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(500, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 110)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 160)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditNefiltrovatZariadenia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 63)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(500, 23)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcDefaultAktivita
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 86)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(301, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(153, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(301, 86)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(199, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.chkPripomienkyAjZadavatelovi
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(168, 137)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(332, 23)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'parCrmUlohy
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parCrmUlohy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.chkPripomienkyAjZadavatelovi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDefaultAktivita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZadanieDoAktivity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPlavInfoOkno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZobrazovatPripomienky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUlohaNova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUlohaDokoncena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNefiltrovatZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents chkUlohaNova As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkUlohaDokoncena As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents chkZobrazovatPripomienky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPlavInfoOkno As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkZadanieDoAktivity As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNefiltrovatZariadenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXpcDefaultAktivita As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkPripomienkyAjZadavatelovi As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem

End Class
