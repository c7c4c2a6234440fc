Partial Class parPeriferiaDorraTix
    Inherits _parEcoSun

    'Poznámka: nasledujúci postup je vyžadovaný programom Win Form Designer
    'Môže sa upravovať v programe Windows Form Designer.  
    'Neupravovať v editore kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPeriferiaDorraTix))
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 367)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 89)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPrijem
        '
        Me.SimpleLabelItemPrijem.AllowHotTrack = False
        Me.SimpleLabelItemPrijem.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPrijem.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPrijem.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPrijem.Location = New System.Drawing.Point(0, 466)
        Me.SimpleLabelItemPrijem.Name = "SimpleLabelItemPrijem"
        Me.SimpleLabelItemPrijem.Size = New System.Drawing.Size(510, 17)
        resources.ApplyResources(Me.SimpleLabelItemPrijem, "SimpleLabelItemPrijem")
        Me.SimpleLabelItemPrijem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPrijem.TextSize = New System.Drawing.Size(189, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 456)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(510, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPrijemTypDokladu
        '
        Me.BLayoutControlItemPrijemTypDokladu.Control = Me.BLookUpEditPrijemTypDokladu
        Me.BLayoutControlItemPrijemTypDokladu.Location = New System.Drawing.Point(0, 483)
        Me.BLayoutControlItemPrijemTypDokladu.Name = "BLayoutControlItemPrijemTypDokladu"
        Me.BLayoutControlItemPrijemTypDokladu.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrijemTypDokladu, "BLayoutControlItemPrijemTypDokladu")
        Me.BLayoutControlItemPrijemTypDokladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPrijemTypDokladu.TextSize = New System.Drawing.Size(70, 13)
        Me.BLayoutControlItemPrijemTypDokladu.TextToControlDistance = 5
        '
        'SimpleLabelItemPrijemPolia
        '
        Me.SimpleLabelItemPrijemPolia.AllowHotTrack = False
        Me.SimpleLabelItemPrijemPolia.Location = New System.Drawing.Point(10, 517)
        Me.SimpleLabelItemPrijemPolia.Name = "SimpleLabelItemPrijemPolia"
        Me.SimpleLabelItemPrijemPolia.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemPrijemPolia, "SimpleLabelItemPrijemPolia")
        Me.SimpleLabelItemPrijemPolia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPrijemPolia.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 507)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(510, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPrijemVPH1
        '
        Me.BLayoutControlItemPrijemVPH1.Control = Me.BImageComboBoxEditPrijemVPH1
        Me.BLayoutControlItemPrijemVPH1.Location = New System.Drawing.Point(10, 534)
        Me.BLayoutControlItemPrijemVPH1.Name = "BLayoutControlItemPrijemVPH1"
        Me.BLayoutControlItemPrijemVPH1.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrijemVPH1, "BLayoutControlItemPrijemVPH1")
        Me.BLayoutControlItemPrijemVPH1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPrijemVPH1.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemPrijemVPH1.TextToControlDistance = 5
        '
        'BLayoutControlItemPrijemVPH2
        '
        Me.BLayoutControlItemPrijemVPH2.Control = Me.BImageComboBoxEditPrijemVPH2
        Me.BLayoutControlItemPrijemVPH2.Location = New System.Drawing.Point(264, 534)
        Me.BLayoutControlItemPrijemVPH2.Name = "BLayoutControlItemPrijemVPH2"
        Me.BLayoutControlItemPrijemVPH2.Size = New System.Drawing.Size(246, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrijemVPH2, "BLayoutControlItemPrijemVPH2")
        Me.BLayoutControlItemPrijemVPH2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPrijemVPH2.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemPrijemVPH2.TextToControlDistance = 5
        '
        'BLayoutControlItemPrijemVPP1
        '
        Me.BLayoutControlItemPrijemVPP1.Control = Me.BImageComboBoxEditPrijemVPP1
        Me.BLayoutControlItemPrijemVPP1.Location = New System.Drawing.Point(10, 558)
        Me.BLayoutControlItemPrijemVPP1.Name = "BLayoutControlItemPrijemVPP1"
        Me.BLayoutControlItemPrijemVPP1.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrijemVPP1, "BLayoutControlItemPrijemVPP1")
        Me.BLayoutControlItemPrijemVPP1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPrijemVPP1.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemPrijemVPP1.TextToControlDistance = 5
        '
        'BLayoutControlItemPrijemVPP2
        '
        Me.BLayoutControlItemPrijemVPP2.Control = Me.BImageComboBoxEditPrijemVPP2
        Me.BLayoutControlItemPrijemVPP2.Location = New System.Drawing.Point(264, 558)
        Me.BLayoutControlItemPrijemVPP2.Name = "BLayoutControlItemPrijemVPP2"
        Me.BLayoutControlItemPrijemVPP2.Size = New System.Drawing.Size(246, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrijemVPP2, "BLayoutControlItemPrijemVPP2")
        Me.BLayoutControlItemPrijemVPP2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPrijemVPP2.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemPrijemVPP2.TextToControlDistance = 5
        '
        'BLayoutControlItemPrijemVPP3
        '
        Me.BLayoutControlItemPrijemVPP3.Control = Me.BImageComboBoxEditPrijemVPP3
        Me.BLayoutControlItemPrijemVPP3.Location = New System.Drawing.Point(10, 582)
        Me.BLayoutControlItemPrijemVPP3.Name = "BLayoutControlItemPrijemVPP3"
        Me.BLayoutControlItemPrijemVPP3.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrijemVPP3, "BLayoutControlItemPrijemVPP3")
        Me.BLayoutControlItemPrijemVPP3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPrijemVPP3.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemPrijemVPP3.TextToControlDistance = 5
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 517)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 89)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(264, 582)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(246, 24)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(254, 534)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemObj
        '
        Me.SimpleLabelItemObj.AllowHotTrack = False
        Me.SimpleLabelItemObj.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemObj.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemObj.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemObj.Location = New System.Drawing.Point(0, 616)
        Me.SimpleLabelItemObj.Name = "SimpleLabelItemObj"
        Me.SimpleLabelItemObj.Size = New System.Drawing.Size(510, 17)
        resources.ApplyResources(Me.SimpleLabelItemObj, "SimpleLabelItemObj")
        Me.SimpleLabelItemObj.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemObj.TextSize = New System.Drawing.Size(220, 13)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 606)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(510, 10)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemObjTypDokladu
        '
        Me.BLayoutControlItemObjTypDokladu.Control = Me.BLookUpEditObjTypDokladu
        Me.BLayoutControlItemObjTypDokladu.Location = New System.Drawing.Point(0, 633)
        Me.BLayoutControlItemObjTypDokladu.Name = "BLayoutControlItemObjTypDokladu"
        Me.BLayoutControlItemObjTypDokladu.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(Me.BLayoutControlItemObjTypDokladu, "BLayoutControlItemObjTypDokladu")
        Me.BLayoutControlItemObjTypDokladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemObjTypDokladu.TextSize = New System.Drawing.Size(70, 13)
        Me.BLayoutControlItemObjTypDokladu.TextToControlDistance = 5
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 681)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(510, 10)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(0, 691)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(10, 89)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPoliaObj
        '
        Me.SimpleLabelItemPoliaObj.AllowHotTrack = False
        Me.SimpleLabelItemPoliaObj.Location = New System.Drawing.Point(10, 691)
        Me.SimpleLabelItemPoliaObj.Name = "SimpleLabelItemPoliaObj"
        Me.SimpleLabelItemPoliaObj.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemPoliaObj, "SimpleLabelItemPoliaObj")
        Me.SimpleLabelItemPoliaObj.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPoliaObj.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItemObjVPH1
        '
        Me.BLayoutControlItemObjVPH1.Control = Me.BImageComboBoxEditObjVPH1
        Me.BLayoutControlItemObjVPH1.Location = New System.Drawing.Point(10, 708)
        Me.BLayoutControlItemObjVPH1.Name = "BLayoutControlItemObjVPH1"
        Me.BLayoutControlItemObjVPH1.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemObjVPH1, "BLayoutControlItemObjVPH1")
        Me.BLayoutControlItemObjVPH1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemObjVPH1.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemObjVPH1.TextToControlDistance = 5
        '
        'BLayoutControlItemObjVPP1
        '
        Me.BLayoutControlItemObjVPP1.Control = Me.BImageComboBoxEditObjVPP1
        Me.BLayoutControlItemObjVPP1.Location = New System.Drawing.Point(10, 732)
        Me.BLayoutControlItemObjVPP1.Name = "BLayoutControlItemObjVPP1"
        Me.BLayoutControlItemObjVPP1.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemObjVPP1, "BLayoutControlItemObjVPP1")
        Me.BLayoutControlItemObjVPP1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemObjVPP1.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemObjVPP1.TextToControlDistance = 5
        '
        'BLayoutControlItemObjVPP3
        '
        Me.BLayoutControlItemObjVPP3.Control = Me.BImageComboBoxEditObjVPP3
        Me.BLayoutControlItemObjVPP3.Location = New System.Drawing.Point(10, 756)
        Me.BLayoutControlItemObjVPP3.Name = "BLayoutControlItemObjVPP3"
        Me.BLayoutControlItemObjVPP3.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemObjVPP3, "BLayoutControlItemObjVPP3")
        Me.BLayoutControlItemObjVPP3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemObjVPP3.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemObjVPP3.TextToControlDistance = 5
        '
        'BLayoutControlItemObjVPH2
        '
        Me.BLayoutControlItemObjVPH2.Control = Me.BImageComboBoxEditObjVPH2
        Me.BLayoutControlItemObjVPH2.Location = New System.Drawing.Point(264, 708)
        Me.BLayoutControlItemObjVPH2.Name = "BLayoutControlItemObjVPH2"
        Me.BLayoutControlItemObjVPH2.Size = New System.Drawing.Size(246, 24)
        resources.ApplyResources(Me.BLayoutControlItemObjVPH2, "BLayoutControlItemObjVPH2")
        Me.BLayoutControlItemObjVPH2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemObjVPH2.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemObjVPH2.TextToControlDistance = 5
        '
        'BLayoutControlItemObjVPP2
        '
        Me.BLayoutControlItemObjVPP2.Control = Me.BImageComboBoxEditObjVPP2
        Me.BLayoutControlItemObjVPP2.Location = New System.Drawing.Point(264, 732)
        Me.BLayoutControlItemObjVPP2.Name = "BLayoutControlItemObjVPP2"
        Me.BLayoutControlItemObjVPP2.Size = New System.Drawing.Size(246, 24)
        resources.ApplyResources(Me.BLayoutControlItemObjVPP2, "BLayoutControlItemObjVPP2")
        Me.BLayoutControlItemObjVPP2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemObjVPP2.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemObjVPP2.TextToControlDistance = 5
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(264, 756)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(246, 24)
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(254, 708)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemInv
        '
        Me.SimpleLabelItemInv.AllowHotTrack = False
        Me.SimpleLabelItemInv.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemInv.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemInv.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemInv.Location = New System.Drawing.Point(0, 940)
        Me.SimpleLabelItemInv.Name = "SimpleLabelItemInv"
        Me.SimpleLabelItemInv.Size = New System.Drawing.Size(510, 17)
        resources.ApplyResources(Me.SimpleLabelItemInv, "SimpleLabelItemInv")
        Me.SimpleLabelItemInv.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemInv.TextSize = New System.Drawing.Size(209, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 780)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(510, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemInvTypDokladu
        '
        Me.BLayoutControlItemInvTypDokladu.Control = Me.BLookUpEditInvTypDokladu
        Me.BLayoutControlItemInvTypDokladu.Location = New System.Drawing.Point(0, 957)
        Me.BLayoutControlItemInvTypDokladu.Name = "BLayoutControlItemInvTypDokladu"
        Me.BLayoutControlItemInvTypDokladu.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(Me.BLayoutControlItemInvTypDokladu, "BLayoutControlItemInvTypDokladu")
        Me.BLayoutControlItemInvTypDokladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemInvTypDokladu.TextSize = New System.Drawing.Size(70, 13)
        Me.BLayoutControlItemInvTypDokladu.TextToControlDistance = 5
        '
        'BLayoutControlItemInvVPH1
        '
        Me.BLayoutControlItemInvVPH1.Control = Me.BImageComboBoxEditInvVPH1
        Me.BLayoutControlItemInvVPH1.Location = New System.Drawing.Point(10, 1008)
        Me.BLayoutControlItemInvVPH1.Name = "BLayoutControlItemInvVPH1"
        Me.BLayoutControlItemInvVPH1.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemInvVPH1, "BLayoutControlItemInvVPH1")
        Me.BLayoutControlItemInvVPH1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemInvVPH1.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemInvVPH1.TextToControlDistance = 5
        '
        'BLayoutControlItemInvVPP1
        '
        Me.BLayoutControlItemInvVPP1.Control = Me.BImageComboBoxEditInvVPP1
        Me.BLayoutControlItemInvVPP1.Location = New System.Drawing.Point(10, 1032)
        Me.BLayoutControlItemInvVPP1.Name = "BLayoutControlItemInvVPP1"
        Me.BLayoutControlItemInvVPP1.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemInvVPP1, "BLayoutControlItemInvVPP1")
        Me.BLayoutControlItemInvVPP1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemInvVPP1.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemInvVPP1.TextToControlDistance = 5
        '
        'BLayoutControlItemInvVPP3
        '
        Me.BLayoutControlItemInvVPP3.Control = Me.BImageComboBoxEditInvVPP3
        Me.BLayoutControlItemInvVPP3.Location = New System.Drawing.Point(10, 1056)
        Me.BLayoutControlItemInvVPP3.Name = "BLayoutControlItemInvVPP3"
        Me.BLayoutControlItemInvVPP3.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemInvVPP3, "BLayoutControlItemInvVPP3")
        Me.BLayoutControlItemInvVPP3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemInvVPP3.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemInvVPP3.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(254, 957)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(256, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(0, 981)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(510, 10)
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPoliaInv
        '
        Me.SimpleLabelItemPoliaInv.AllowHotTrack = False
        Me.SimpleLabelItemPoliaInv.Location = New System.Drawing.Point(10, 991)
        Me.SimpleLabelItemPoliaInv.Name = "SimpleLabelItemPoliaInv"
        Me.SimpleLabelItemPoliaInv.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemPoliaInv, "SimpleLabelItemPoliaInv")
        Me.SimpleLabelItemPoliaInv.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPoliaInv.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItemInvVPH2
        '
        Me.BLayoutControlItemInvVPH2.Control = Me.BImageComboBoxEditInvVPH2
        Me.BLayoutControlItemInvVPH2.Location = New System.Drawing.Point(264, 1008)
        Me.BLayoutControlItemInvVPH2.Name = "BLayoutControlItemInvVPH2"
        Me.BLayoutControlItemInvVPH2.Size = New System.Drawing.Size(246, 24)
        resources.ApplyResources(Me.BLayoutControlItemInvVPH2, "BLayoutControlItemInvVPH2")
        Me.BLayoutControlItemInvVPH2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemInvVPH2.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemInvVPH2.TextToControlDistance = 5
        '
        'BLayoutControlItemInvVPP2
        '
        Me.BLayoutControlItemInvVPP2.Control = Me.BImageComboBoxEditInvVPP2
        Me.BLayoutControlItemInvVPP2.Location = New System.Drawing.Point(264, 1032)
        Me.BLayoutControlItemInvVPP2.Name = "BLayoutControlItemInvVPP2"
        Me.BLayoutControlItemInvVPP2.Size = New System.Drawing.Size(246, 24)
        resources.ApplyResources(Me.BLayoutControlItemInvVPP2, "BLayoutControlItemInvVPP2")
        Me.BLayoutControlItemInvVPP2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemInvVPP2.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemInvVPP2.TextToControlDistance = 5
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.AllowHotTrack = False
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(264, 1056)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(246, 24)
        Me.EmptySpaceItem23.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.AllowHotTrack = False
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(254, 1008)
        Me.EmptySpaceItem24.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem24.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem24.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.AllowHotTrack = False
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(0, 991)
        Me.EmptySpaceItem25.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem25.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(10, 89)
        Me.EmptySpaceItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem25.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPrev
        '
        Me.SimpleLabelItemPrev.AllowHotTrack = False
        Me.SimpleLabelItemPrev.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPrev.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPrev.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPrev.Location = New System.Drawing.Point(0, 790)
        Me.SimpleLabelItemPrev.Name = "SimpleLabelItemPrev"
        Me.SimpleLabelItemPrev.Size = New System.Drawing.Size(510, 17)
        resources.ApplyResources(Me.SimpleLabelItemPrev, "SimpleLabelItemPrev")
        Me.SimpleLabelItemPrev.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPrev.TextSize = New System.Drawing.Size(206, 13)
        '
        'BLayoutControlItemPrevTypDokladu
        '
        Me.BLayoutControlItemPrevTypDokladu.Control = Me.BLookUpEditPrevTypDokladu
        Me.BLayoutControlItemPrevTypDokladu.Location = New System.Drawing.Point(0, 807)
        Me.BLayoutControlItemPrevTypDokladu.Name = "BLayoutControlItemPrevTypDokladu"
        Me.BLayoutControlItemPrevTypDokladu.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrevTypDokladu, "BLayoutControlItemPrevTypDokladu")
        Me.BLayoutControlItemPrevTypDokladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPrevTypDokladu.TextSize = New System.Drawing.Size(70, 13)
        Me.BLayoutControlItemPrevTypDokladu.TextToControlDistance = 5
        '
        'BLayoutControlItemPrevVPH1
        '
        Me.BLayoutControlItemPrevVPH1.Control = Me.BImageComboBoxEditPrevVPH1
        Me.BLayoutControlItemPrevVPH1.Location = New System.Drawing.Point(10, 858)
        Me.BLayoutControlItemPrevVPH1.Name = "BLayoutControlItemPrevVPH1"
        Me.BLayoutControlItemPrevVPH1.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrevVPH1, "BLayoutControlItemPrevVPH1")
        Me.BLayoutControlItemPrevVPH1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPrevVPH1.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemPrevVPH1.TextToControlDistance = 5
        '
        'BLayoutControlItemPrevVPH2
        '
        Me.BLayoutControlItemPrevVPH2.Control = Me.BImageComboBoxEditPrevVPH2
        Me.BLayoutControlItemPrevVPH2.Location = New System.Drawing.Point(264, 858)
        Me.BLayoutControlItemPrevVPH2.Name = "BLayoutControlItemPrevVPH2"
        Me.BLayoutControlItemPrevVPH2.Size = New System.Drawing.Size(246, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrevVPH2, "BLayoutControlItemPrevVPH2")
        Me.BLayoutControlItemPrevVPH2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPrevVPH2.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemPrevVPH2.TextToControlDistance = 5
        '
        'BLayoutControlItemPrevVPP1
        '
        Me.BLayoutControlItemPrevVPP1.Control = Me.BImageComboBoxEditPrevVPP1
        Me.BLayoutControlItemPrevVPP1.Location = New System.Drawing.Point(10, 882)
        Me.BLayoutControlItemPrevVPP1.Name = "BLayoutControlItemPrevVPP1"
        Me.BLayoutControlItemPrevVPP1.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrevVPP1, "BLayoutControlItemPrevVPP1")
        Me.BLayoutControlItemPrevVPP1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPrevVPP1.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemPrevVPP1.TextToControlDistance = 5
        '
        'BLayoutControlItemPrevVPP2
        '
        Me.BLayoutControlItemPrevVPP2.Control = Me.BImageComboBoxEditPrevVPP2
        Me.BLayoutControlItemPrevVPP2.Location = New System.Drawing.Point(264, 882)
        Me.BLayoutControlItemPrevVPP2.Name = "BLayoutControlItemPrevVPP2"
        Me.BLayoutControlItemPrevVPP2.Size = New System.Drawing.Size(246, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrevVPP2, "BLayoutControlItemPrevVPP2")
        Me.BLayoutControlItemPrevVPP2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPrevVPP2.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemPrevVPP2.TextToControlDistance = 5
        '
        'BLayoutControlItemPrevVPP3
        '
        Me.BLayoutControlItemPrevVPP3.Control = Me.BImageComboBoxEditPrevVPP3
        Me.BLayoutControlItemPrevVPP3.Location = New System.Drawing.Point(10, 906)
        Me.BLayoutControlItemPrevVPP3.Name = "BLayoutControlItemPrevVPP3"
        Me.BLayoutControlItemPrevVPP3.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrevVPP3, "BLayoutControlItemPrevVPP3")
        Me.BLayoutControlItemPrevVPP3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPrevVPP3.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemPrevVPP3.TextToControlDistance = 5
        '
        'SimpleLabelItemPoliaPrev
        '
        Me.SimpleLabelItemPoliaPrev.AllowHotTrack = False
        Me.SimpleLabelItemPoliaPrev.Location = New System.Drawing.Point(10, 841)
        Me.SimpleLabelItemPoliaPrev.Name = "SimpleLabelItemPoliaPrev"
        Me.SimpleLabelItemPoliaPrev.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemPoliaPrev, "SimpleLabelItemPoliaPrev")
        Me.SimpleLabelItemPoliaPrev.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPoliaPrev.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem27
        '
        Me.EmptySpaceItem27.AllowHotTrack = False
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(0, 831)
        Me.EmptySpaceItem27.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem27.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(510, 10)
        Me.EmptySpaceItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem27.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem28
        '
        Me.EmptySpaceItem28.AllowHotTrack = False
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(0, 841)
        Me.EmptySpaceItem28.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem28.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(10, 89)
        Me.EmptySpaceItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem28.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem26
        '
        Me.EmptySpaceItem26.AllowHotTrack = False
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(0, 930)
        Me.EmptySpaceItem26.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem26.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(510, 10)
        Me.EmptySpaceItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem26.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem30
        '
        Me.EmptySpaceItem30.AllowHotTrack = False
        Me.EmptySpaceItem30.Location = New System.Drawing.Point(264, 906)
        Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Size = New System.Drawing.Size(246, 24)
        Me.EmptySpaceItem30.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem29
        '
        Me.EmptySpaceItem29.AllowHotTrack = False
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(254, 858)
        Me.EmptySpaceItem29.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem29.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem29.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem31
        '
        Me.EmptySpaceItem31.AllowHotTrack = False
        Me.EmptySpaceItem31.Location = New System.Drawing.Point(254, 807)
        Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Size = New System.Drawing.Size(256, 24)
        Me.EmptySpaceItem31.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemCena
        '
        Me.BLayoutControlItemCena.Control = Me.BImageComboBoxEditCena
        Me.BLayoutControlItemCena.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemCena.Name = "BLayoutControlItemCena"
        Me.BLayoutControlItemCena.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(Me.BLayoutControlItemCena, "BLayoutControlItemCena")
        Me.BLayoutControlItemCena.TextSize = New System.Drawing.Size(137, 13)
        '
        'BLayoutControlItemVydajTypDokladuFa
        '
        Me.BLayoutControlItemVydajTypDokladuFa.Control = Me.BCheckEditVydajTypDokladuFa
        Me.BLayoutControlItemVydajTypDokladuFa.Location = New System.Drawing.Point(265, 333)
        Me.BLayoutControlItemVydajTypDokladuFa.Name = "BLayoutControlItemVydajTypDokladuFa"
        Me.BLayoutControlItemVydajTypDokladuFa.Size = New System.Drawing.Size(245, 24)
        Me.BLayoutControlItemVydajTypDokladuFa.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVydajTypDokladuFa.TextVisible = False
        '
        'BLayoutControlItemPrijemTypDokladuFa
        '
        Me.BLayoutControlItemPrijemTypDokladuFa.Control = Me.BCheckEditPrijemTypDokladuFa
        Me.BLayoutControlItemPrijemTypDokladuFa.Location = New System.Drawing.Point(264, 483)
        Me.BLayoutControlItemPrijemTypDokladuFa.Name = "BLayoutControlItemPrijemTypDokladuFa"
        Me.BLayoutControlItemPrijemTypDokladuFa.Size = New System.Drawing.Size(246, 24)
        Me.BLayoutControlItemPrijemTypDokladuFa.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPrijemTypDokladuFa.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(254, 483)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(255, 333)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemObjTypDokladuPFa
        '
        Me.BLayoutControlItemObjTypDokladuPFa.Control = Me.BCheckEditObjTypDokladuPFa
        Me.BLayoutControlItemObjTypDokladuPFa.Location = New System.Drawing.Point(264, 633)
        Me.BLayoutControlItemObjTypDokladuPFa.Name = "BLayoutControlItemObjTypDokladuPFa"
        Me.BLayoutControlItemObjTypDokladuPFa.Size = New System.Drawing.Size(246, 24)
        Me.BLayoutControlItemObjTypDokladuPFa.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObjTypDokladuPFa.TextVisible = False
        '
        'BLayoutControlItemObjSklad
        '
        Me.BLayoutControlItemObjSklad.Control = Me.BLookUpEditObjSklad
        Me.BLayoutControlItemObjSklad.Location = New System.Drawing.Point(0, 657)
        Me.BLayoutControlItemObjSklad.Name = "BLayoutControlItemObjSklad"
        Me.BLayoutControlItemObjSklad.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(Me.BLayoutControlItemObjSklad, "BLayoutControlItemObjSklad")
        Me.BLayoutControlItemObjSklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemObjSklad.TextSize = New System.Drawing.Size(70, 13)
        Me.BLayoutControlItemObjSklad.TextToControlDistance = 5
        '
        'EmptySpaceItem33
        '
        Me.EmptySpaceItem33.AllowHotTrack = False
        Me.EmptySpaceItem33.Location = New System.Drawing.Point(264, 657)
        Me.EmptySpaceItem33.Name = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Size = New System.Drawing.Size(246, 24)
        Me.EmptySpaceItem33.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(254, 633)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemExport
        '
        Me.SimpleLabelItemExport.AllowHotTrack = False
        Me.SimpleLabelItemExport.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemExport.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemExport.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemExport.Location = New System.Drawing.Point(0, 224)
        Me.SimpleLabelItemExport.Name = "SimpleLabelItemExport"

    End Sub

End Class
