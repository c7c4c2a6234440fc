Imports ObneDor.EcoSun.Win
Namespace EcoSun.Win.Pu

    Partial Class TlacakPuMajetok
        Inherits TlacakEcoSun

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.EditZaJednoObdobie = New ObneDor.Fw.Win.bCheckEdit()
            Me.LayoutZaJednoObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EditVRozsahuObdobi = New ObneDor.Fw.Win.bCheckEdit()
            Me.LayoutVRozsahuObdobi = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.SpaceOdDoObdobia = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.EditVyberZaJednoObdobie = New ObneDor.Fw.Win.bLookUpEdit()
            Me.LayoutVyberZaJednoObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EditVyberObdobieOd = New ObneDor.Fw.Win.bLookUpEdit()
            Me.LayoutVyberObdobieOd = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EditVyberObdobieDo = New ObneDor.Fw.Win.bLookUpEdit()
            Me.LayoutVyberObdobieDo = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EditZahrnutVyradenyMajetok = New ObneDor.Fw.Win.bCheckEdit()
            Me.LayoutZahrnutVyradenyMajetok = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EditRokObdobia = New ObneDor.Fw.Win.bLookUpEdit()
            Me.LayoutRokObdobia = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EditRokObdobi = New ObneDor.Fw.Win.bLookUpEdit()
            Me.LayoutRokObdobi = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.LayoutGroupObdobie = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.LookUpEditRocne = New ObneDor.Fw.Win.bLookUpEdit()
            Me.LayouyLookUpRocne = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.LayoutGroupRocne = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.BRadioGroupData = New ObneDor.Fw.Win.bRadioGroup()
            Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BLayoutControlGroupZoskupenie = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.BLayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCheckedComboBoxEditHs = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
            Me.BLayoutControlItemSkupina = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCheckedComboBoxEditSkupina = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
            Me.BLayoutControlItemUcet = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCheckedComboBoxEditUcet = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
            Me.BLayoutControlGroupVyber = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.BLayoutControlItemKategoria1 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCheckedComboBoxEditKategoria1 = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
            Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
            CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.BLayoutControl1.SuspendLayout()
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EditZaJednoObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutZaJednoObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EditVRozsahuObdobi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutVRozsahuObdobi, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.SpaceOdDoObdobia, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EditVyberZaJednoObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutVyberZaJednoObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EditVyberObdobieOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutVyberObdobieOd, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EditVyberObdobieDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutVyberObdobieDo, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EditZahrnutVyradenyMajetok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutZahrnutVyradenyMajetok, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EditRokObdobia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutRokObdobia, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EditRokObdobi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutRokObdobi, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutGroupObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LookUpEditRocne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayouyLookUpRocne, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutGroupRocne, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BRadioGroupData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlGroupZoskupenie, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckedComboBoxEditHs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckedComboBoxEditSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemUcet, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckedComboBoxEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlGroupVyber, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemKategoria1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckedComboBoxEditKategoria1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'BLayoutControl1
            '
            Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditHs)
            Me.BLayoutControl1.Controls.Add(Me.BRadioGroupData)
            Me.BLayoutControl1.Controls.Add(Me.LookUpEditRocne)
            Me.BLayoutControl1.Controls.Add(Me.EditRokObdobi)
            Me.BLayoutControl1.Controls.Add(Me.EditRokObdobia)
            Me.BLayoutControl1.Controls.Add(Me.EditZahrnutVyradenyMajetok)
            Me.BLayoutControl1.Controls.Add(Me.EditVyberObdobieDo)
            Me.BLayoutControl1.Controls.Add(Me.EditVyberObdobieOd)
            Me.BLayoutControl1.Controls.Add(Me.EditVyberZaJednoObdobie)
            Me.BLayoutControl1.Controls.Add(Me.EditVRozsahuObdobi)
            Me.BLayoutControl1.Controls.Add(Me.EditZaJednoObdobie)
            Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSkupina)
            Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditUcet)
            Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditKategoria1)
            Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1037, 254, 650, 400)
            Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
            Me.BLayoutControl1.OptionsView.UseSkinIndents = False
            '
            'LayoutControlGroup1
            '
            Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutGroupObdobie, Me.LayoutGroupRocne, Me.LayoutZahrnutVyradenyMajetok, Me.BLayoutControlGroupZoskupenie, Me.BLayoutControlGroupVyber, Me.BEmptySpaceItem1})
            Me.LayoutControlGroup1.Name = "Root"
            Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
            '
            'EmptySpaceItem1
            '
            Me.EmptySpaceItem1.AllowHotTrack = False
            Me.EmptySpaceItem1.Location = New System.Drawing.Point(258, 0)
            Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
            Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 30)
            Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
            '
            'EditZaJednoObdobie
            '
            Me.EditZaJednoObdobie.EnterIndex = 0
            Me.EditZaJednoObdobie.EnterStop = False
            Me.EditZaJednoObdobie.HodnotaAutomatickyPamatat = True
            Me.EditZaJednoObdobie.Location = New System.Drawing.Point(8, 29)
            Me.EditZaJednoObdobie.Name = "EditZaJednoObdobie"
            Me.EditZaJednoObdobie.Properties.Caption = "K obdobiu:"
            Me.EditZaJednoObdobie.Size = New System.Drawing.Size(107, 20)
            Me.EditZaJednoObdobie.StyleController = Me.BLayoutControl1
            Me.EditZaJednoObdobie.TabIndex = 6
            '
            'LayoutZaJednoObdobie
            '
            Me.LayoutZaJednoObdobie.Control = Me.EditZaJednoObdobie
            Me.LayoutZaJednoObdobie.Location = New System.Drawing.Point(0, 0)
            Me.LayoutZaJednoObdobie.Name = "LayoutZaJednoObdobie"
            Me.LayoutZaJednoObdobie.Size = New System.Drawing.Size(117, 30)
            Me.LayoutZaJednoObdobie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.LayoutZaJednoObdobie.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutZaJednoObdobie.TextToControlDistance = 0
            Me.LayoutZaJednoObdobie.TextVisible = False
            '
            'EditVRozsahuObdobi
            '
            Me.EditVRozsahuObdobi.EnterIndex = 0
            Me.EditVRozsahuObdobi.EnterStop = False
            Me.EditVRozsahuObdobi.HodnotaAutomatickyPamatat = True
            Me.EditVRozsahuObdobi.Location = New System.Drawing.Point(8, 59)
            Me.EditVRozsahuObdobi.Name = "EditVRozsahuObdobi"
            Me.EditVRozsahuObdobi.Properties.Caption = "Od - do:"
            Me.EditVRozsahuObdobi.Size = New System.Drawing.Size(107, 20)
            Me.EditVRozsahuObdobi.StyleController = Me.BLayoutControl1
            Me.EditVRozsahuObdobi.TabIndex = 7
            '
            'LayoutVRozsahuObdobi
            '
            Me.LayoutVRozsahuObdobi.Control = Me.EditVRozsahuObdobi
            Me.LayoutVRozsahuObdobi.Location = New System.Drawing.Point(0, 30)
            Me.LayoutVRozsahuObdobi.Name = "LayoutVRozsahuObdobi"
            Me.LayoutVRozsahuObdobi.Size = New System.Drawing.Size(117, 30)
            Me.LayoutVRozsahuObdobi.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.LayoutVRozsahuObdobi.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutVRozsahuObdobi.TextToControlDistance = 0
            Me.LayoutVRozsahuObdobi.TextVisible = False
            '
            'SpaceOdDoObdobia
            '
            Me.SpaceOdDoObdobia.AllowHotTrack = False
            Me.SpaceOdDoObdobia.Location = New System.Drawing.Point(388, 0)
            Me.SpaceOdDoObdobia.Name = "SpaceOdDoObdobia"
            Me.SpaceOdDoObdobia.Size = New System.Drawing.Size(207, 60)
            Me.SpaceOdDoObdobia.TextSize = New System.Drawing.Size(0, 0)
            '
            'EditVyberZaJednoObdobie
            '
            Me.EditVyberZaJednoObdobie.DajLenPrezeranie = False
            Me.EditVyberZaJednoObdobie.EditValueObject = Nothing
            Me.EditVyberZaJednoObdobie.EnterIndex = 0
            Me.EditVyberZaJednoObdobie.EnterStop = False
            Me.EditVyberZaJednoObdobie.HodnotaAutomatickyPamatat = True
            Me.EditVyberZaJednoObdobie.Location = New System.Drawing.Point(125, 29)
            Me.EditVyberZaJednoObdobie.Name = "EditVyberZaJednoObdobie"
            Me.EditVyberZaJednoObdobie.NoCriteriaAutoHodnota = False
            Me.EditVyberZaJednoObdobie.NoUpAndDown = True
            Me.EditVyberZaJednoObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
            Me.EditVyberZaJednoObdobie.Size = New System.Drawing.Size(57, 20)
            Me.EditVyberZaJednoObdobie.StyleController = Me.BLayoutControl1
            Me.EditVyberZaJednoObdobie.TabIndex = 9
            Me.EditVyberZaJednoObdobie.VypniTriBodkyTlacitka = False
            '
            'LayoutVyberZaJednoObdobie
            '
            Me.LayoutVyberZaJednoObdobie.Control = Me.EditVyberZaJednoObdobie
            Me.LayoutVyberZaJednoObdobie.Location = New System.Drawing.Point(117, 0)
            Me.LayoutVyberZaJednoObdobie.Name = "LayoutVyberZaJednoObdobie"
            Me.LayoutVyberZaJednoObdobie.Size = New System.Drawing.Size(67, 30)
            Me.LayoutVyberZaJednoObdobie.Text = "JednoObdobie"
            Me.LayoutVyberZaJednoObdobie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.LayoutVyberZaJednoObdobie.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutVyberZaJednoObdobie.TextToControlDistance = 0
            Me.LayoutVyberZaJednoObdobie.TextVisible = False
            '
            'EditVyberObdobieOd
            '
            Me.EditVyberObdobieOd.DajLenPrezeranie = False
            Me.EditVyberObdobieOd.EditValueObject = Nothing
            Me.EditVyberObdobieOd.EnterIndex = 0
            Me.EditVyberObdobieOd.EnterStop = False
            Me.EditVyberObdobieOd.HodnotaAutomatickyPamatat = True
            Me.EditVyberObdobieOd.Location = New System.Drawing.Point(125, 59)
            Me.EditVyberObdobieOd.Name = "EditVyberObdobieOd"
            Me.EditVyberObdobieOd.NoCriteriaAutoHodnota = False
            Me.EditVyberObdobieOd.NoUpAndDown = True
            Me.EditVyberObdobieOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
            Me.EditVyberObdobieOd.Size = New System.Drawing.Size(57, 20)
            Me.EditVyberObdobieOd.StyleController = Me.BLayoutControl1
            Me.EditVyberObdobieOd.TabIndex = 10
            Me.EditVyberObdobieOd.VypniTriBodkyTlacitka = False
            '
            'LayoutVyberObdobieOd
            '
            Me.LayoutVyberObdobieOd.Control = Me.EditVyberObdobieOd
            Me.LayoutVyberObdobieOd.Location = New System.Drawing.Point(117, 30)
            Me.LayoutVyberObdobieOd.Name = "LayoutVyberObdobieOd"
            Me.LayoutVyberObdobieOd.Size = New System.Drawing.Size(67, 30)
            Me.LayoutVyberObdobieOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.LayoutVyberObdobieOd.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutVyberObdobieOd.TextToControlDistance = 0
            Me.LayoutVyberObdobieOd.TextVisible = False
            '
            'EditVyberObdobieDo
            '
            Me.EditVyberObdobieDo.DajLenPrezeranie = False
            Me.EditVyberObdobieDo.EditValueObject = Nothing
            Me.EditVyberObdobieDo.EnterIndex = 0
            Me.EditVyberObdobieDo.EnterStop = False
            Me.EditVyberObdobieDo.HodnotaAutomatickyPamatat = True
            Me.EditVyberObdobieDo.Location = New System.Drawing.Point(211, 59)
            Me.EditVyberObdobieDo.Name = "EditVyberObdobieDo"
            Me.EditVyberObdobieDo.NoCriteriaAutoHodnota = False
            Me.EditVyberObdobieDo.NoUpAndDown = True
            Me.EditVyberObdobieDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
            Me.EditVyberObdobieDo.Size = New System.Drawing.Size(62, 20)
            Me.EditVyberObdobieDo.StyleController = Me.BLayoutControl1
            Me.EditVyberObdobieDo.TabIndex = 11
            Me.EditVyberObdobieDo.VypniTriBodkyTlacitka = False
            '
            'LayoutVyberObdobieDo
            '
            Me.LayoutVyberObdobieDo.Control = Me.EditVyberObdobieDo
            Me.LayoutVyberObdobieDo.Location = New System.Drawing.Point(203, 30)
            Me.LayoutVyberObdobieDo.Name = "LayoutVyberObdobieDo"
            Me.LayoutVyberObdobieDo.Size = New System.Drawing.Size(72, 30)
            Me.LayoutVyberObdobieDo.Text = "Do"
            Me.LayoutVyberObdobieDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.LayoutVyberObdobieDo.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutVyberObdobieDo.TextToControlDistance = 0
            Me.LayoutVyberObdobieDo.TextVisible = False
            '
            'EditZahrnutVyradenyMajetok
            '
            Me.EditZahrnutVyradenyMajetok.EnterIndex = 0
            Me.EditZahrnutVyradenyMajetok.EnterStop = False
            Me.EditZahrnutVyradenyMajetok.HodnotaAutomatickyPamatat = True
            Me.EditZahrnutVyradenyMajetok.Location = New System.Drawing.Point(5, 296)
            Me.EditZahrnutVyradenyMajetok.Name = "EditZahrnutVyradenyMajetok"
            Me.EditZahrnutVyradenyMajetok.Properties.Caption = "Zahrnúť vyradený majetok"
            Me.EditZahrnutVyradenyMajetok.Size = New System.Drawing.Size(591, 20)
            Me.EditZahrnutVyradenyMajetok.StyleController = Me.BLayoutControl1
            Me.EditZahrnutVyradenyMajetok.TabIndex = 12
            '
            'LayoutZahrnutVyradenyMajetok
            '
            Me.LayoutZahrnutVyradenyMajetok.Control = Me.EditZahrnutVyradenyMajetok
            Me.LayoutZahrnutVyradenyMajetok.Location = New System.Drawing.Point(0, 291)
            Me.LayoutZahrnutVyradenyMajetok.Name = "LayoutZahrnutVyradenyMajetok"
            Me.LayoutZahrnutVyradenyMajetok.Size = New System.Drawing.Size(601, 30)
            Me.LayoutZahrnutVyradenyMajetok.Text = "Zahrnúť vyradený majetok"
            Me.LayoutZahrnutVyradenyMajetok.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutZahrnutVyradenyMajetok.TextVisible = False
            '
            'EditRokObdobia
            '
            Me.EditRokObdobia.DajLenPrezeranie = False
            Me.EditRokObdobia.EditValueObject = Nothing
            Me.EditRokObdobia.EnterIndex = 0
            Me.EditRokObdobia.EnterStop = False
            Me.EditRokObdobia.HodnotaAutomatickyPamatat = True
            Me.EditRokObdobia.Location = New System.Drawing.Point(211, 29)
            Me.EditRokObdobia.Name = "EditRokObdobia"
            Me.EditRokObdobia.NoCriteriaAutoHodnota = False
            Me.EditRokObdobia.NoUpAndDown = True
            Me.EditRokObdobia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
            Me.EditRokObdobia.Size = New System.Drawing.Size(84, 20)
            Me.EditRokObdobia.StyleController = Me.BLayoutControl1
            Me.EditRokObdobia.TabIndex = 13
            Me.EditRokObdobia.VypniTriBodkyTlacitka = False
            '
            'LayoutRokObdobia
            '
            Me.LayoutRokObdobia.Control = Me.EditRokObdobia
            Me.LayoutRokObdobia.Location = New System.Drawing.Point(184, 0)
            Me.LayoutRokObdobia.Name = "LayoutRokObdobia"
            Me.LayoutRokObdobia.Size = New System.Drawing.Size(113, 30)
            Me.LayoutRokObdobia.Text = "/"
            Me.LayoutRokObdobia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.LayoutRokObdobia.TextSize = New System.Drawing.Size(14, 13)
            Me.LayoutRokObdobia.TextToControlDistance = 5
            '
            'EditRokObdobi
            '
            Me.EditRokObdobi.DajLenPrezeranie = False
            Me.EditRokObdobi.EditValueObject = Nothing
            Me.EditRokObdobi.EnterIndex = 0
            Me.EditRokObdobi.EnterStop = False
            Me.EditRokObdobi.HodnotaAutomatickyPamatat = True
            Me.EditRokObdobi.Location = New System.Drawing.Point(302, 59)
            Me.EditRokObdobi.Name = "EditRokObdobi"
            Me.EditRokObdobi.NoCriteriaAutoHodnota = False
            Me.EditRokObdobi.NoUpAndDown = True
            Me.EditRokObdobi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
            Me.EditRokObdobi.Size = New System.Drawing.Size(84, 20)
            Me.EditRokObdobi.StyleController = Me.BLayoutControl1
            Me.EditRokObdobi.TabIndex = 14
            Me.EditRokObdobi.VypniTriBodkyTlacitka = False
            '
            'LayoutRokObdobi
            '
            Me.LayoutRokObdobi.Control = Me.EditRokObdobi
            Me.LayoutRokObdobi.Location = New System.Drawing.Point(275, 30)
            Me.LayoutRokObdobi.Name = "LayoutRokObdobi"
            Me.LayoutRokObdobi.Size = New System.Drawing.Size(113, 30)
            Me.LayoutRokObdobi.Text = "/"
            Me.LayoutRokObdobi.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.LayoutRokObdobi.TextSize = New System.Drawing.Size(14, 13)
            Me.LayoutRokObdobi.TextToControlDistance = 5
            '
            'EmptySpaceItem2
            '
            Me.EmptySpaceItem2.AllowHotTrack = False
            Me.EmptySpaceItem2.Location = New System.Drawing.Point(297, 0)
            Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
            Me.EmptySpaceItem2.Size = New System.Drawing.Size(91, 30)
            Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
            '
            'EmptySpaceItem3
            '
            Me.EmptySpaceItem3.AllowHotTrack = False
            Me.EmptySpaceItem3.Location = New System.Drawing.Point(184, 30)
            Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
            Me.EmptySpaceItem3.Size = New System.Drawing.Size(19, 30)
            Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
            '
            'LayoutGroupObdobie
            '
            Me.LayoutGroupObdobie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutZaJednoObdobie, Me.LayoutVyberZaJednoObdobie, Me.EmptySpaceItem2, Me.SpaceOdDoObdobia, Me.LayoutRokObdobi, Me.LayoutVyberObdobieDo, Me.EmptySpaceItem3, Me.LayoutVyberObdobieOd, Me.LayoutVRozsahuObdobi, Me.LayoutRokObdobia})
            Me.LayoutGroupObdobie.Location = New System.Drawing.Point(0, 0)
            Me.LayoutGroupObdobie.Name = "LayoutGroupObdobie"
            Me.LayoutGroupObdobie.OptionsItemText.TextToControlDistance = 5
            Me.LayoutGroupObdobie.Size = New System.Drawing.Size(601, 87)
            Me.LayoutGroupObdobie.Text = "Obdobie:"
            '
            'LookUpEditRocne
            '
            Me.LookUpEditRocne.DajLenPrezeranie = False
            Me.LookUpEditRocne.EditValueObject = Nothing
            Me.LookUpEditRocne.EnterIndex = 0
            Me.LookUpEditRocne.EnterStop = False
            Me.LookUpEditRocne.HodnotaAutomatickyPamatat = True
            Me.LookUpEditRocne.Location = New System.Drawing.Point(8, 116)
            Me.LookUpEditRocne.Name = "LookUpEditRocne"
            Me.LookUpEditRocne.NoCriteriaAutoHodnota = False
            Me.LookUpEditRocne.NoUpAndDown = True
            Me.LookUpEditRocne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
            Me.LookUpEditRocne.Size = New System.Drawing.Size(107, 20)
            Me.LookUpEditRocne.StyleController = Me.BLayoutControl1
            Me.LookUpEditRocne.TabIndex = 16
            Me.LookUpEditRocne.VypniTriBodkyTlacitka = False
            '
            'LayouyLookUpRocne
            '
            Me.LayouyLookUpRocne.Control = Me.LookUpEditRocne
            Me.LayouyLookUpRocne.Location = New System.Drawing.Point(0, 0)
            Me.LayouyLookUpRocne.Name = "LayouyLookUpRocne"
            Me.LayouyLookUpRocne.Size = New System.Drawing.Size(117, 30)
            Me.LayouyLookUpRocne.TextSize = New System.Drawing.Size(0, 0)
            Me.LayouyLookUpRocne.TextVisible = False
            '
            'EmptySpaceItem4
            '
            Me.EmptySpaceItem4.AllowHotTrack = False
            Me.EmptySpaceItem4.Location = New System.Drawing.Point(117, 0)
            Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
            Me.EmptySpaceItem4.Size = New System.Drawing.Size(478, 30)
            Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
            '
            'LayoutGroupRocne
            '
            Me.LayoutGroupRocne.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayouyLookUpRocne, Me.EmptySpaceItem4})
            Me.LayoutGroupRocne.Location = New System.Drawing.Point(0, 87)
            Me.LayoutGroupRocne.Name = "LayoutGroupRocne"
            Me.LayoutGroupRocne.OptionsItemText.TextToControlDistance = 5
            Me.LayoutGroupRocne.Size = New System.Drawing.Size(601, 57)
            Me.LayoutGroupRocne.Text = "Rok:"
            '
            'BRadioGroupData
            '
            Me.BRadioGroupData.HodnotaAutomatickyPamatat = False
            Me.BRadioGroupData.Location = New System.Drawing.Point(282, 173)
            Me.BRadioGroupData.Name = "BRadioGroupData"
            Me.BRadioGroupData.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
            Me.BRadioGroupData.Properties.Appearance.Options.UseBackColor = True
            Me.BRadioGroupData.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            Me.BRadioGroupData.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Žiadne"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Skupina"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Účet"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "HS"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Kategória 1")})
            Me.BRadioGroupData.Size = New System.Drawing.Size(311, 110)
            Me.BRadioGroupData.StyleController = Me.BLayoutControl1
            Me.BRadioGroupData.TabIndex = 1
            '
            'BLayoutControlItem4
            '
            Me.BLayoutControlItem4.Control = Me.BRadioGroupData
            Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
            Me.BLayoutControlItem4.Size = New System.Drawing.Size(321, 120)
            Me.BLayoutControlItem4.Text = "Zoskupenie"
            Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
            Me.BLayoutControlItem4.TextVisible = False
            '
            'BLayoutControlGroupZoskupenie
            '
            Me.BLayoutControlGroupZoskupenie.CustomizationFormText = "Zoskupenie"
            Me.BLayoutControlGroupZoskupenie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
            Me.BLayoutControlGroupZoskupenie.Location = New System.Drawing.Point(274, 144)
            Me.BLayoutControlGroupZoskupenie.Name = "BLayoutControlGroupZoskupenie"
            Me.BLayoutControlGroupZoskupenie.Size = New System.Drawing.Size(327, 147)
            Me.BLayoutControlGroupZoskupenie.Text = "Zoskupenie"
            '
            'BLayoutControlItemHS
            '
            Me.BLayoutControlItemHS.Control = Me.BCheckedComboBoxEditHs
            Me.BLayoutControlItemHS.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControlItemHS.MaxSize = New System.Drawing.Size(258, 30)
            Me.BLayoutControlItemHS.MinSize = New System.Drawing.Size(258, 30)
            Me.BLayoutControlItemHS.Name = "BLayoutControlItemHS"
            Me.BLayoutControlItemHS.Size = New System.Drawing.Size(258, 30)
            Me.BLayoutControlItemHS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.BLayoutControlItemHS.Text = "HS"
            Me.BLayoutControlItemHS.TextSize = New System.Drawing.Size(55, 13)
            '
            'BCheckedComboBoxEditHs
            '
            Me.BCheckedComboBoxEditHs.EnterMoveNextControl = True
            Me.BCheckedComboBoxEditHs.HodnotaAutomatickyPamatat = False
            Me.BCheckedComboBoxEditHs.Location = New System.Drawing.Point(68, 173)
            Me.BCheckedComboBoxEditHs.Name = "BCheckedComboBoxEditHs"
            Me.BCheckedComboBoxEditHs.NoCriteriaAutoHodnota = False
            Me.BCheckedComboBoxEditHs.NoUpAndDown = False
            Me.BCheckedComboBoxEditHs.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
            Me.BCheckedComboBoxEditHs.Properties.AppearanceFocused.Options.UseBackColor = True
            Me.BCheckedComboBoxEditHs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
            Me.BCheckedComboBoxEditHs.Properties.IncrementalSearch = True
            Me.BCheckedComboBoxEditHs.Size = New System.Drawing.Size(188, 20)
            Me.BCheckedComboBoxEditHs.StyleController = Me.BLayoutControl1
            Me.BCheckedComboBoxEditHs.TabIndex = 17
            '
            'BLayoutControlItemSkupina
            '
            Me.BLayoutControlItemSkupina.Control = Me.BCheckedComboBoxEditSkupina
            Me.BLayoutControlItemSkupina.CustomizationFormText = "Skupina"
            Me.BLayoutControlItemSkupina.Location = New System.Drawing.Point(0, 30)
            Me.BLayoutControlItemSkupina.Name = "BLayoutControlItemSkupina"
            Me.BLayoutControlItemSkupina.Size = New System.Drawing.Size(258, 30)
            Me.BLayoutControlItemSkupina.Text = "Skupina"
            Me.BLayoutControlItemSkupina.TextSize = New System.Drawing.Size(55, 13)
            '
            'BCheckedComboBoxEditSkupina
            '
            Me.BCheckedComboBoxEditSkupina.EnterMoveNextControl = True
            Me.BCheckedComboBoxEditSkupina.HodnotaAutomatickyPamatat = False
            Me.BCheckedComboBoxEditSkupina.Location = New System.Drawing.Point(68, 203)
            Me.BCheckedComboBoxEditSkupina.Name = "BCheckedComboBoxEditSkupina"
            Me.BCheckedComboBoxEditSkupina.NoCriteriaAutoHodnota = False
            Me.BCheckedComboBoxEditSkupina.NoUpAndDown = False
            Me.BCheckedComboBoxEditSkupina.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
            Me.BCheckedComboBoxEditSkupina.Properties.AppearanceFocused.Options.UseBackColor = True
            Me.BCheckedComboBoxEditSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
            Me.BCheckedComboBoxEditSkupina.Properties.IncrementalSearch = True
            Me.BCheckedComboBoxEditSkupina.Size = New System.Drawing.Size(188, 20)
            Me.BCheckedComboBoxEditSkupina.StyleController = Me.BLayoutControl1
            Me.BCheckedComboBoxEditSkupina.TabIndex = 17
            '
            'BLayoutControlItemUcet
            '
            Me.BLayoutControlItemUcet.Control = Me.BCheckedComboBoxEditUcet
            Me.BLayoutControlItemUcet.CustomizationFormText = "Účet"
            Me.BLayoutControlItemUcet.Location = New System.Drawing.Point(0, 60)
            Me.BLayoutControlItemUcet.Name = "BLayoutControlItemUcet"
            Me.BLayoutControlItemUcet.Size = New System.Drawing.Size(258, 30)
            Me.BLayoutControlItemUcet.Text = "Účet"
            Me.BLayoutControlItemUcet.TextSize = New System.Drawing.Size(55, 13)
            '
            'BCheckedComboBoxEditUcet
            '
            Me.BCheckedComboBoxEditUcet.EnterMoveNextControl = True
            Me.BCheckedComboBoxEditUcet.HodnotaAutomatickyPamatat = False
            Me.BCheckedComboBoxEditUcet.Location = New System.Drawing.Point(68, 233)
            Me.BCheckedComboBoxEditUcet.Name = "BCheckedComboBoxEditUcet"
            Me.BCheckedComboBoxEditUcet.NoCriteriaAutoHodnota = False
            Me.BCheckedComboBoxEditUcet.NoUpAndDown = False
            Me.BCheckedComboBoxEditUcet.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
            Me.BCheckedComboBoxEditUcet.Properties.AppearanceFocused.Options.UseBackColor = True
            Me.BCheckedComboBoxEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
            Me.BCheckedComboBoxEditUcet.Properties.IncrementalSearch = True
            Me.BCheckedComboBoxEditUcet.Size = New System.Drawing.Size(188, 20)
            Me.BCheckedComboBoxEditUcet.StyleController = Me.BLayoutControl1
            Me.BCheckedComboBoxEditUcet.TabIndex = 17
            '
            'BLayoutControlGroupVyber
            '
            Me.BLayoutControlGroupVyber.CustomizationFormText = "Výberové polia:"
            Me.BLayoutControlGroupVyber.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemHS, Me.BLayoutControlItemSkupina, Me.BLayoutControlItemUcet, Me.EmptySpaceItem1, Me.BEmptySpaceItem3, Me.BLayoutControlItemKategoria1})
            Me.BLayoutControlGroupVyber.Location = New System.Drawing.Point(0, 144)
            Me.BLayoutControlGroupVyber.Name = "BLayoutControlGroupVyber"
            Me.BLayoutControlGroupVyber.Size = New System.Drawing.Size(274, 147)
            Me.BLayoutControlGroupVyber.Text = "Výberové polia"
            '
            'BEmptySpaceItem3
            '
            Me.BEmptySpaceItem3.AllowHotTrack = False
            Me.BEmptySpaceItem3.Location = New System.Drawing.Point(258, 30)
            Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
            Me.BEmptySpaceItem3.Size = New System.Drawing.Size(10, 90)
            Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
            '
            'BLayoutControlItemKategoria1
            '
            Me.BLayoutControlItemKategoria1.Control = Me.BCheckedComboBoxEditKategoria1
            Me.BLayoutControlItemKategoria1.CustomizationFormText = "Účet"
            Me.BLayoutControlItemKategoria1.Location = New System.Drawing.Point(0, 90)
            Me.BLayoutControlItemKategoria1.Name = "BLayoutControlItemKategoria1"
            Me.BLayoutControlItemKategoria1.Size = New System.Drawing.Size(258, 30)
            Me.BLayoutControlItemKategoria1.Text = "Kategória 1"
            Me.BLayoutControlItemKategoria1.TextSize = New System.Drawing.Size(55, 13)
            '
            'BCheckedComboBoxEditKategoria1
            '
            Me.BCheckedComboBoxEditKategoria1.EnterMoveNextControl = True
            Me.BCheckedComboBoxEditKategoria1.HodnotaAutomatickyPamatat = False
            Me.BCheckedComboBoxEditKategoria1.Location = New System.Drawing.Point(68, 263)
            Me.BCheckedComboBoxEditKategoria1.Name = "BCheckedComboBoxEditKategoria1"
            Me.BCheckedComboBoxEditKategoria1.NoCriteriaAutoHodnota = False
            Me.BCheckedComboBoxEditKategoria1.NoUpAndDown = False
            Me.BCheckedComboBoxEditKategoria1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
            Me.BCheckedComboBoxEditKategoria1.Properties.AppearanceFocused.Options.UseBackColor = True
            Me.BCheckedComboBoxEditKategoria1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
            Me.BCheckedComboBoxEditKategoria1.Properties.IncrementalSearch = True
            Me.BCheckedComboBoxEditKategoria1.Size = New System.Drawing.Size(188, 20)
            Me.BCheckedComboBoxEditKategoria1.StyleController = Me.BLayoutControl1
            Me.BCheckedComboBoxEditKategoria1.TabIndex = 17
            '
            'BEmptySpaceItem1
            '
            Me.BEmptySpaceItem1.AllowHotTrack = False
            Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 321)
            Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
            Me.BEmptySpaceItem1.Size = New System.Drawing.Size(601, 62)
            Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
            '
            'TlacakPuMajetok
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.Name = "TlacakPuMajetok"
            CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.BLayoutControl1.ResumeLayout(False)
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EditZaJednoObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutZaJednoObdobie, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EditVRozsahuObdobi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutVRozsahuObdobi, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.SpaceOdDoObdobia, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EditVyberZaJednoObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutVyberZaJednoObdobie, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EditVyberObdobieOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutVyberObdobieOd, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EditVyberObdobieDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutVyberObdobieDo, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EditZahrnutVyradenyMajetok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutZahrnutVyradenyMajetok, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EditRokObdobia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutRokObdobia, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EditRokObdobi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutRokObdobi, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutGroupObdobie, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LookUpEditRocne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayouyLookUpRocne, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutGroupRocne, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BRadioGroupData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlGroupZoskupenie, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckedComboBoxEditHs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemSkupina, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckedComboBoxEditSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemUcet, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckedComboBoxEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlGroupVyber, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemKategoria1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckedComboBoxEditKategoria1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class


End Namespace
