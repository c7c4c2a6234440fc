Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakPuObdobie
    Inherits TlacakEcoSun

    'Form overrides dispose to clean up the component list.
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
        Me.UPanelVyberObdobia1 = New ObneDor.EcoSun.Win.uPanelObdobiaPreDennik()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditOrgVPoznamke = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditUcty = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutUcty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditHospodarskeStrediska = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutHospodarskeStrediska = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPoHS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemPoHS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BComboBoxEditUcet = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BLayoutControlItemUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupObdobieAU = New ObneDor.Fw.Win.bRadioGroup()
        Me.BLookUpEdit1 = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupObdobieAK = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOrgVPoznamke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditUcty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutUcty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditHospodarskeStrediska.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutHospodarskeStrediska, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPoHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupObdobieAU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupObdobieAK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupObdobieAU)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditUcet)
        Me.BLayoutControl1.Controls.Add(Me.EditHospodarskeStrediska)
        Me.BLayoutControl1.Controls.Add(Me.EditUcty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOrgVPoznamke)
        Me.BLayoutControl1.Controls.Add(Me.UPanelVyberObdobia1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPoHS)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(537, 178, 650, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(490, 426)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItem1, Me.LayoutUcty, Me.LayoutHospodarskeStrediska, Me.BLayoutControlItemPoHS, Me.BLayoutControlItemUcet, Me.BLayoutControlGroupObdobieAK, Me.BEmptySpaceItem3, Me.BEmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(490, 426)
        '
        'UPanelVyberObdobia1
        '
        Me.UPanelVyberObdobia1.Location = New System.Drawing.Point(5, 95)
        Me.UPanelVyberObdobia1.MinimumSize = New System.Drawing.Size(439, 155)
        Me.UPanelVyberObdobia1.Name = "UPanelVyberObdobia1"
        Me.UPanelVyberObdobia1.Size = New System.Drawing.Size(455, 155)
        Me.UPanelVyberObdobia1.TabIndex = 4
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelVyberObdobia1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 165)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(449, 165)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(465, 165)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 399)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(490, 27)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(465, 90)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(25, 165)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditOrgVPoznamke
        '
        Me.BCheckEditOrgVPoznamke.EnterIndex = 0
        Me.BCheckEditOrgVPoznamke.EnterStop = False
        Me.BCheckEditOrgVPoznamke.HodnotaAutomatickyPamatat = True
        Me.BCheckEditOrgVPoznamke.Location = New System.Drawing.Point(5, 344)
        Me.BCheckEditOrgVPoznamke.Name = "BCheckEditOrgVPoznamke"
        Me.BCheckEditOrgVPoznamke.Properties.Caption = "V poznámke zobraziť organizáciu"
        Me.BCheckEditOrgVPoznamke.Size = New System.Drawing.Size(181, 20)
        Me.BCheckEditOrgVPoznamke.StyleController = Me.BLayoutControl1
        Me.BCheckEditOrgVPoznamke.TabIndex = 6
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditOrgVPoznamke
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 339)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(191, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EditUcty
        '
        Me.EditUcty.EnterMoveNextControl = True
        Me.EditUcty.HodnotaAutomatickyPamatat = True
        Me.EditUcty.Location = New System.Drawing.Point(50, 5)
        Me.EditUcty.Name = "EditUcty"
        Me.EditUcty.NoCriteriaAutoHodnota = False
        Me.EditUcty.NoUpAndDown = False
        Me.EditUcty.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.EditUcty.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.EditUcty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditUcty.Properties.IncrementalSearch = True
        Me.EditUcty.Size = New System.Drawing.Size(435, 20)
        Me.EditUcty.StyleController = Me.BLayoutControl1
        Me.EditUcty.TabIndex = 7
        '
        'LayoutUcty
        '
        Me.LayoutUcty.Control = Me.EditUcty
        Me.LayoutUcty.Location = New System.Drawing.Point(0, 0)
        Me.LayoutUcty.Name = "LayoutUcty"
        Me.LayoutUcty.Size = New System.Drawing.Size(490, 30)
        Me.LayoutUcty.Text = "Účty"
        Me.LayoutUcty.TextSize = New System.Drawing.Size(40, 13)
        '
        'EditHospodarskeStrediska
        '
        Me.EditHospodarskeStrediska.EnterMoveNextControl = True
        Me.EditHospodarskeStrediska.HodnotaAutomatickyPamatat = True
        Me.EditHospodarskeStrediska.Location = New System.Drawing.Point(50, 65)
        Me.EditHospodarskeStrediska.Name = "EditHospodarskeStrediska"
        Me.EditHospodarskeStrediska.NoCriteriaAutoHodnota = False
        Me.EditHospodarskeStrediska.NoUpAndDown = False
        Me.EditHospodarskeStrediska.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.EditHospodarskeStrediska.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.EditHospodarskeStrediska.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditHospodarskeStrediska.Properties.IncrementalSearch = True
        Me.EditHospodarskeStrediska.Size = New System.Drawing.Size(435, 20)
        Me.EditHospodarskeStrediska.StyleController = Me.BLayoutControl1
        Me.EditHospodarskeStrediska.TabIndex = 8
        '
        'LayoutHospodarskeStrediska
        '
        Me.LayoutHospodarskeStrediska.Control = Me.EditHospodarskeStrediska
        Me.LayoutHospodarskeStrediska.Location = New System.Drawing.Point(0, 60)
        Me.LayoutHospodarskeStrediska.Name = "LayoutHospodarskeStrediska"
        Me.LayoutHospodarskeStrediska.Size = New System.Drawing.Size(490, 30)
        Me.LayoutHospodarskeStrediska.Text = "HS"
        Me.LayoutHospodarskeStrediska.TextSize = New System.Drawing.Size(40, 13)
        '
        'BCheckEditPoHS
        '
        Me.BCheckEditPoHS.EnterIndex = 0
        Me.BCheckEditPoHS.EnterStop = False
        Me.BCheckEditPoHS.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPoHS.Location = New System.Drawing.Point(5, 374)
        Me.BCheckEditPoHS.Name = "BCheckEditPoHS"
        Me.BCheckEditPoHS.Properties.Caption = "Medzisúčty po HS"
        Me.BCheckEditPoHS.Size = New System.Drawing.Size(107, 20)
        Me.BCheckEditPoHS.StyleController = Me.BLayoutControl1
        Me.BCheckEditPoHS.TabIndex = 6
        '
        'BLayoutControlItemPoHS
        '
        Me.BLayoutControlItemPoHS.Control = Me.BCheckEditPoHS
        Me.BLayoutControlItemPoHS.CustomizationFormText = "BLayoutControlItemPoHS"
        Me.BLayoutControlItemPoHS.Location = New System.Drawing.Point(0, 369)
        Me.BLayoutControlItemPoHS.Name = "BLayoutControlItemPoHS"
        Me.BLayoutControlItemPoHS.Size = New System.Drawing.Size(117, 30)
        Me.BLayoutControlItemPoHS.Text = "Medzisúčty po HS"
        Me.BLayoutControlItemPoHS.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPoHS.TextVisible = False
        '
        'BComboBoxEditUcet
        '
        Me.BComboBoxEditUcet.EnterIndex = 0
        Me.BComboBoxEditUcet.EnterStop = False
        Me.BComboBoxEditUcet.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditUcet.Location = New System.Drawing.Point(50, 35)
        Me.BComboBoxEditUcet.Name = "BComboBoxEditUcet"
        Me.BComboBoxEditUcet.NoUpAndDown = False
        Me.BComboBoxEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditUcet.Size = New System.Drawing.Size(435, 20)
        Me.BComboBoxEditUcet.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditUcet.TabIndex = 9
        '
        'BLayoutControlItemUcet
        '
        Me.BLayoutControlItemUcet.Control = Me.BComboBoxEditUcet
        Me.BLayoutControlItemUcet.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItemUcet.Name = "BLayoutControlItemUcet"
        Me.BLayoutControlItemUcet.Size = New System.Drawing.Size(490, 30)
        Me.BLayoutControlItemUcet.Text = "Účet"
        Me.BLayoutControlItemUcet.TextSize = New System.Drawing.Size(40, 13)
        '
        'BRadioGroupObdobieAU
        '
        Me.BRadioGroupObdobieAU.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupObdobieAU.Location = New System.Drawing.Point(5, 278)
        Me.BRadioGroupObdobieAU.Name = "BRadioGroupObdobieAU"
        Me.BRadioGroupObdobieAU.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupObdobieAU.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupObdobieAU.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupObdobieAU.Properties.Columns = 1
        Me.BRadioGroupObdobieAU.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Od-do"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Všetky")})
        Me.BRadioGroupObdobieAU.Size = New System.Drawing.Size(74, 56)
        Me.BRadioGroupObdobieAU.StyleController = Me.BLayoutControl1
        Me.BRadioGroupObdobieAU.TabIndex = 10
        '
        'BLookUpEdit1
        '
        Me.BLookUpEdit1.DajLenPrezeranie = False
        Me.BLookUpEdit1.EditValueObject = Nothing
        Me.BLookUpEdit1.EnterIndex = 0
        Me.BLookUpEdit1.EnterStop = False
        Me.BLookUpEdit1.HodnotaAutomatickyPamatat = False
        Me.BLookUpEdit1.Location = New System.Drawing.Point(339, 270)
        Me.BLookUpEdit1.Name = "BLookUpEdit1"
        Me.BLookUpEdit1.NoCriteriaAutoHodnota = False
        Me.BLookUpEdit1.NoUpAndDown = True
        Me.BLookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEdit1.Size = New System.Drawing.Size(146, 20)
        Me.BLookUpEdit1.StyleController = Me.BLayoutControl1
        Me.BLookUpEdit1.TabIndex = 11
        Me.BLookUpEdit1.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEdit1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(289, 10)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(201, 30)
        Me.BLayoutControlItem3.Text = "Do"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(40, 13)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(459, 40)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(31, 44)
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BRadioGroupObdobieAU
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(84, 84)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(84, 84)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(84, 84)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.Text = "Obdobie"
        Me.BLayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(40, 13)
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EditValue = "1"
        Me.BTextEdit1.Enabled = False
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.Location = New System.Drawing.Point(134, 270)
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.Size = New System.Drawing.Size(150, 20)
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabIndex = 12
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEdit1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(84, 10)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(205, 30)
        Me.BLayoutControlItem4.Text = "Od"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(40, 13)
        '
        'BLayoutControlGroupObdobieAK
        '
        Me.BLayoutControlGroupObdobieAK.CustomizationFormText = "BLayoutControlGroupObdobieAK"
        Me.BLayoutControlGroupObdobieAK.GroupBordersVisible = False
        Me.BLayoutControlGroupObdobieAK.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BEmptySpaceItem7, Me.BEmptySpaceItem8, Me.BEmptySpaceItem5})
        Me.BLayoutControlGroupObdobieAK.Location = New System.Drawing.Point(0, 255)
        Me.BLayoutControlGroupObdobieAK.Name = "BLayoutControlGroupObdobieAK"
        Me.BLayoutControlGroupObdobieAK.Size = New System.Drawing.Size(490, 84)
        Me.BLayoutControlGroupObdobieAK.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(84, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(194, 10)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(278, 0)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(212, 10)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.AllowHotTrack = False
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(84, 40)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(194, 44)
        Me.BEmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem8
        '
        Me.BEmptySpaceItem8.AllowHotTrack = False
        Me.BEmptySpaceItem8.Location = New System.Drawing.Point(278, 40)
        Me.BEmptySpaceItem8.Name = "BEmptySpaceItem8"
        Me.BEmptySpaceItem8.Size = New System.Drawing.Size(181, 44)
        Me.BEmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(117, 369)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(373, 30)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(191, 339)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(299, 30)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakPuObdobie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakPuObdobie"
        Me.Size = New System.Drawing.Size(490, 426)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOrgVPoznamke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditUcty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutUcty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditHospodarskeStrediska.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutHospodarskeStrediska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPoHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupObdobieAU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupObdobieAK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UPanelVyberObdobia1 As uPanelObdobiaPreDennik
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditOrgVPoznamke As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditUcty As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutUcty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditHospodarskeStrediska As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutHospodarskeStrediska As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPoHS As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemPoHS As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BComboBoxEditUcet As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BLayoutControlItemUcet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupObdobieAU As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BLookUpEdit1 As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroupObdobieAK As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
