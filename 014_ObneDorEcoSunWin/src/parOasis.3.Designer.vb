Partial Class parOasis
    Inherits ObneDor.EcoSun.Win._parEcoSun

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasis))
        CType(Me.BCheckedComboBoxEditPovoleneTypyPI.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = resources.GetString("BCheckedComboBoxEditPovoleneTypyPI.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditPovoleneTypyPI.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPovoleneTypyODPFV.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPovoleneTypyODPFV.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckedComboBoxEditPovoleneTypyODPFV, "BCheckedComboBoxEditPovoleneTypyODPFV")
        Me.BCheckedComboBoxEditPovoleneTypyODPFV.Name = "BCheckedComboBoxEditPovoleneTypyODPFV"
        Me.BCheckedComboBoxEditPovoleneTypyODPFV.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPovoleneTypyODPFV.NoUpAndDown = True
        CType(Me.BCheckedComboBoxEditPovoleneTypyODPFV.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BCheckedComboBoxEditPovoleneTypyODPFV.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BCheckedComboBoxEditPovoleneTypyODPFV.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BCheckedComboBoxEditPovoleneTypyODPFV.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPovoleneTypyODPFV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCheckedComboBoxEditPovoleneTypyODPFV.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BCheckedComboBoxEditPovoleneTypyODPFV.Properties.NullText")
        CType(Me.BCheckedComboBoxEditPovoleneTypyODPFV.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = resources.GetString("BCheckedComboBoxEditPovoleneTypyODPFV.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditPovoleneTypyODPFV.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPovoleneTypyOVPFD.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPovoleneTypyOVPFD.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckedComboBoxEditPovoleneTypyOVPFD, "BCheckedComboBoxEditPovoleneTypyOVPFD")
        Me.BCheckedComboBoxEditPovoleneTypyOVPFD.Name = "BCheckedComboBoxEditPovoleneTypyOVPFD"
        Me.BCheckedComboBoxEditPovoleneTypyOVPFD.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPovoleneTypyOVPFD.NoUpAndDown = True
        CType(Me.BCheckedComboBoxEditPovoleneTypyOVPFD.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BCheckedComboBoxEditPovoleneTypyOVPFD.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BCheckedComboBoxEditPovoleneTypyOVPFD.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BCheckedComboBoxEditPovoleneTypyOVPFD.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPovoleneTypyOVPFD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCheckedComboBoxEditPovoleneTypyOVPFD.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BCheckedComboBoxEditPovoleneTypyOVPFD.Properties.NullText")
        CType(Me.BCheckedComboBoxEditPovoleneTypyOVPFD.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = resources.GetString("BCheckedComboBoxEditPovoleneTypyOVPFD.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditPovoleneTypyOVPFD.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPovoleneTypyCP.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPovoleneTypyCP.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckedComboBoxEditPovoleneTypyCP, "BCheckedComboBoxEditPovoleneTypyCP")
        Me.BCheckedComboBoxEditPovoleneTypyCP.Name = "BCheckedComboBoxEditPovoleneTypyCP"
        Me.BCheckedComboBoxEditPovoleneTypyCP.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPovoleneTypyCP.NoUpAndDown = True
        CType(Me.BCheckedComboBoxEditPovoleneTypyCP.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BCheckedComboBoxEditPovoleneTypyCP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BCheckedComboBoxEditPovoleneTypyCP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BCheckedComboBoxEditPovoleneTypyCP.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPovoleneTypyCP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCheckedComboBoxEditPovoleneTypyCP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BCheckedComboBoxEditPovoleneTypyCP.Properties.NullText")
        CType(Me.BCheckedComboBoxEditPovoleneTypyCP.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = resources.GetString("BCheckedComboBoxEditPovoleneTypyCP.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditPovoleneTypyCP.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPovoleneTypyCD.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPovoleneTypyCD.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckedComboBoxEditPovoleneTypyCD, "BCheckedComboBoxEditPovoleneTypyCD")
        Me.BCheckedComboBoxEditPovoleneTypyCD.Name = "BCheckedComboBoxEditPovoleneTypyCD"
        Me.BCheckedComboBoxEditPovoleneTypyCD.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPovoleneTypyCD.NoUpAndDown = True
        CType(Me.BCheckedComboBoxEditPovoleneTypyCD.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BCheckedComboBoxEditPovoleneTypyCD.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BCheckedComboBoxEditPovoleneTypyCD.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BCheckedComboBoxEditPovoleneTypyCD.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPovoleneTypyCD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCheckedComboBoxEditPovoleneTypyCD.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BCheckedComboBoxEditPovoleneTypyCD.Properties.NullText")
        CType(Me.BCheckedComboBoxEditPovoleneTypyCD.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = resources.GetString("BCheckedComboBoxEditPovoleneTypyCD.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditPovoleneTypyCD.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPovoleneTypyVE.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPovoleneTypyVE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditPovoleneTypyVE, "BCheckedComboBoxEditPovoleneTypyVE")
        Me.BCheckedComboBoxEditPovoleneTypyVE.Name = "BCheckedComboBoxEditPovoleneTypyVE"
        Me.BCheckedComboBoxEditPovoleneTypyVE.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPovoleneTypyVE.NoUpAndDown = False
        CType(Me.BCheckedComboBoxEditPovoleneTypyVE.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BCheckedComboBoxEditPovoleneTypyVE.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BCheckedComboBoxEditPovoleneTypyVE.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BCheckedComboBoxEditPovoleneTypyVE.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPovoleneTypyVE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCheckedComboBoxEditPovoleneTypyVE.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BCheckedComboBoxEditPovoleneTypyVE.Properties.NullText")
        CType(Me.BCheckedComboBoxEditPovoleneTypyVE.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = resources.GetString("BCheckedComboBoxEditPovoleneTypyVE.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditPovoleneTypyVE.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPovoleneTypyPE.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPovoleneTypyPE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditPovoleneTypyPE, "BCheckedComboBoxEditPovoleneTypyPE")
        Me.BCheckedComboBoxEditPovoleneTypyPE.Name = "BCheckedComboBoxEditPovoleneTypyPE"
        Me.BCheckedComboBoxEditPovoleneTypyPE.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPovoleneTypyPE.NoUpAndDown = False
        CType(Me.BCheckedComboBoxEditPovoleneTypyPE.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BCheckedComboBoxEditPovoleneTypyPE.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BCheckedComboBoxEditPovoleneTypyPE.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BCheckedComboBoxEditPovoleneTypyPE.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPovoleneTypyPE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCheckedComboBoxEditPovoleneTypyPE.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BCheckedComboBoxEditPovoleneTypyPE.Properties.NullText")
        CType(Me.BCheckedComboBoxEditPovoleneTypyPE.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = resources.GetString("BCheckedComboBoxEditPovoleneTypyPE.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditPovoleneTypyPE.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem13, Me.LayoutControlItemViacEAN, Me.LayoutControlTypCeny1, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.SimpleLabelItem2, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.SimpleLabelItem3, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.EmptySpaceItem2, Me.LayoutControlItem7, Me.LayoutControlItem35, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.EmptySpaceItem6, Me.SimpleLabelItem4, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.SimpleLabelItem1, Me.EmptySpaceItem4, Me.EmptySpaceItem10, Me.SimpleLabelItem5, Me.EmptySpaceItem11, Me.BLayoutControlItem1, Me.BLayoutControlItemObjDoOkstavu, Me.BLayoutControlItem4, Me.EmptySpaceItem12, Me.SimpleLabelItem6, Me.EmptySpaceItem14, Me.EmptySpaceItem3, Me.BLayoutControlItem2, Me.EmptySpaceItem5, Me.LayoutControlItemViacEAN1, Me.BLayoutControlItem3, Me.EmptySpaceItem16, Me.layKusyPocetDesMiest, Me.LayoutControlItem11, Me.EmptySpaceItem15, Me.BLayoutControlItemKartaSuvisiace, Me.BLayoutControlItemKartaSuvisiaceDoklady, Me.EmptySpaceItem9, Me.EmptySpaceItem13, Me.LayoutPovoleneTypyVE, Me.LayoutPovoleneTypyPE, Me.LayoutPovoleneTypyVI, Me.LayoutPovoleneTypyPI, Me.LayoutPovoleneTypyODPFV, Me.LayoutPovoleneTypyOVPFD, Me.LayoutPovoleneTypyCP, Me.LayoutPovoleneTypyCD, Me.SimpleLabelItem7, Me.EmptySpaceItem17, Me.BLayoutControlItem5, Me.SimpleLabelItemMasovyroba})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(553, 878)
        Me.LayoutControlGroup1.TextVisible = False
        Me.LayoutControlItem1.Control = Me.BEnumGridLookUpEditMetodaOcenovania
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(167, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(167, 17)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(366, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.Control = Me.BCheckEditViacMJ
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(533, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        Me.LayoutControlItemViacEAN.Control = Me.BCheckEditViacEAN
        Me.LayoutControlItemViacEAN.Location = New System.Drawing.Point(0, 113)
        Me.LayoutControlItemViacEAN.Name = "LayoutControlItemViacEAN"
        Me.LayoutControlItemViacEAN.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItemViacEAN.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemViacEAN.TextVisible = False
        Me.LayoutControlTypCeny1.Control = Me.BEnumGridLookUpEditCharakterCeny1
        resources.ApplyResources(Me.LayoutControlTypCeny1, "LayoutControlTypCeny1")
        Me.LayoutControlTypCeny1.Location = New System.Drawing.Point(0, 188)
        Me.LayoutControlTypCeny1.Name = "LayoutControlTypCeny1"
        Me.LayoutControlTypCeny1.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlTypCeny1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlTypCeny1.TextSize = New System.Drawing.Size(34, 13)
        Me.LayoutControlTypCeny1.TextToControlDistance = 5
        Me.LayoutControlItem4.Control = Me.BEnumGridLookUpEditCharakterCeny4
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 260)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(34, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        Me.LayoutControlItem2.Control = Me.BEnumGridLookUpEditCharakterCeny2
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 212)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(34, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        Me.LayoutControlItem3.Control = Me.BEnumGridLookUpEditCharakterCeny3
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 236)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(34, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        Me.LayoutControlItem5.Control = Me.BEnumGridLookUpEditCharakterCeny5
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 284)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(34, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        Me.LayoutControlItem6.Control = Me.BEnumGridLookUpEditCharakterCeny6
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 308)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(34, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        Me.LayoutControlItem14.Control = Me.BEnumGridLookUpEditCharakterCeny7
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 332)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(34, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        Me.LayoutControlItem15.Control = Me.BEnumGridLookUpEditCharakterCeny8
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 356)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(34, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        Me.SimpleLabelItem2.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(207, 171)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(142, 17)
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(138, 13)
        Me.LayoutControlItem19.Control = Me.BEnumGridLookUpEditPrirazkaC1
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(207, 188)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(142, 24)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        Me.LayoutControlItem20.Control = Me.BEnumGridLookUpEditPrirazkaC2
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(207, 212)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(142, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        Me.LayoutControlItem21.Control = Me.BEnumGridLookUpEditPrirazkaC3
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(207, 236)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(142, 24)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        Me.LayoutControlItem22.Control = Me.BEnumGridLookUpEditPrirazkaC4
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(207, 260)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(142, 24)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        Me.LayoutControlItem23.Control = Me.BEnumGridLookUpEditPrirazkaC5
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(207, 284)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(142, 24)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        Me.LayoutControlItem24.Control = Me.BEnumGridLookUpEditPrirazkaC6
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(207, 308)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(142, 24)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        Me.LayoutControlItem25.Control = Me.BEnumGridLookUpEditPrirazkaC7
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(207, 332)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(142, 24)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        Me.LayoutControlItem26.Control = Me.BEnumGridLookUpEditPrirazkaC8
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(207, 356)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(142, 24)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        Me.SimpleLabelItem3.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(349, 171)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(174, 17)
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(170, 13)
        Me.LayoutControlItem27.Control = Me.BLookUpEditXpcMenaCeny1
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(349, 188)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        Me.LayoutControlItem28.Control = Me.BLookUpEditXpcMenaCeny2
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(349, 212)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        Me.LayoutControlItem29.Control = Me.BLookUpEditXpcMenaCeny3
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(349, 236)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        Me.LayoutControlItem30.Control = Me.BLookUpEditXpcMenaCeny4
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(349, 260)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        Me.LayoutControlItem31.Control = Me.BLookUpEditXpcMenaCeny5
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(349, 284)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        Me.LayoutControlItem32.Control = Me.BLookUpEditXpcMenaCeny6
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(349, 308)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        Me.LayoutControlItem33.Control = Me.BLookUpEditXpcMenaCeny7
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(349, 332)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        Me.LayoutControlItem34.Control = Me.BLookUpEditXpcMenaCeny8
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(349, 356)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(523, 171)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 209)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.Control = Me.BEnumLookUpEditZaokruhlovaniePredajnychCien
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 407)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(285, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(170, 13)
        Me.LayoutControlItem35.Control = Me.BEnumLookUpEditZaokruhlovanieNakupnychCien
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 431)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(285, 24)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(170, 13)
        Me.LayoutControlItem8.Control = Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(295, 407)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(228, 24)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        Me.LayoutControlItem9.Control = Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(295, 431)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(228, 48)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        Me.LayoutControlItem10.Control = Me.CheckEditKorekciaCM
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 489)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(533, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 380)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(533, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 390)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(533, 17)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(170, 13)
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 479)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(523, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(285, 407)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 171)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(207, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(170, 13)
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 161)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(533, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(523, 407)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 82)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(533, 17)
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(170, 13)
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(228, 41)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(305, 24)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.Control = Me.BCheckEditVydatViacAkoDispStav
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(228, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        Me.BLayoutControlItemObjDoOkstavu.Control = Me.BCheckEditObjDoOkstavu
        Me.BLayoutControlItemObjDoOkstavu.Location = New System.Drawing.Point(225, 65)
        Me.BLayoutControlItemObjDoOkstavu.Name = "BLayoutControlItemObjDoOkstavu"
        Me.BLayoutControlItemObjDoOkstavu.Size = New System.Drawing.Size(308, 24)
        Me.BLayoutControlItemObjDoOkstavu.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObjDoOkstavu.TextVisible = False
        Me.BLayoutControlItem4.Control = Me.BCheckEditZapornyOkstav
    End Sub

End Class
