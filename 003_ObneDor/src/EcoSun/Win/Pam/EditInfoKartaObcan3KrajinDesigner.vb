Namespace EcoSun.Win.Pam
Partial Public Class EditInfoKartaObcan3Krajin
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Window Form Designer
    'It can be modified using the Window Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.BCheckEditPismAC.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAC.Name = "BCheckEditPismAC"
        Me.BCheckEditPismAC.Properties.Caption = "§ 23a ods. 1 písm. ac)"
        Me.BCheckEditPismAC.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAC.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAC.TabIndex = 112
        '
        'BCheckEditPismAB
        '
        Me.BCheckEditPismAB.EnterIndex = 0
        Me.BCheckEditPismAB.EnterStop = False
        Me.BCheckEditPismAB.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAB.Location = New System.Drawing.Point(492, 579)
        Me.BCheckEditPismAB.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAB.Name = "BCheckEditPismAB"
        Me.BCheckEditPismAB.Properties.Caption = "§ 23a ods. 1 písm. ab)"
        Me.BCheckEditPismAB.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAB.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAB.TabIndex = 111
        '
        'BCheckEditPismAA2
        '
        Me.BCheckEditPismAA2.EnterIndex = 0
        Me.BCheckEditPismAA2.EnterStop = False
        Me.BCheckEditPismAA2.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAA2.Location = New System.Drawing.Point(492, 559)
        Me.BCheckEditPismAA2.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAA2.Name = "BCheckEditPismAA2"
        Me.BCheckEditPismAA2.Properties.Caption = "§ 23a ods. 1 písm. aa)"
        Me.BCheckEditPismAA2.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAA2.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAA2.TabIndex = 110
        '
        'BCheckEditPismAA1
        '
        Me.BCheckEditPismAA1.EnterIndex = 0
        Me.BCheckEditPismAA1.EnterStop = False
        Me.BCheckEditPismAA1.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAA1.Location = New System.Drawing.Point(492, 539)
        Me.BCheckEditPismAA1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAA1.Name = "BCheckEditPismAA1"
        Me.BCheckEditPismAA1.Properties.Caption = "§ 23a ods. 1 písm. z) 2."
        Me.BCheckEditPismAA1.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAA1.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAA1.TabIndex = 109
        '
        'BCheckEditPismZ
        '
        Me.BCheckEditPismZ.EnterIndex = 0
        Me.BCheckEditPismZ.EnterStop = False
        Me.BCheckEditPismZ.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismZ.Location = New System.Drawing.Point(492, 519)
        Me.BCheckEditPismZ.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismZ.Name = "BCheckEditPismZ"
        Me.BCheckEditPismZ.Properties.Caption = "§ 23a ods. 1 písm. z) 1."
        Me.BCheckEditPismZ.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismZ.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismZ.TabIndex = 108
        '
        'BCheckEditPismY
        '
        Me.BCheckEditPismY.EnterIndex = 0
        Me.BCheckEditPismY.EnterStop = False
        Me.BCheckEditPismY.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismY.Location = New System.Drawing.Point(492, 499)
        Me.BCheckEditPismY.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismY.Name = "BCheckEditPismY"
        Me.BCheckEditPismY.Properties.Caption = "§ 23a ods. 1 písm. y)"
        Me.BCheckEditPismY.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismY.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismY.TabIndex = 107
        '
        'BCheckEditPismX
        '
        Me.BCheckEditPismX.EnterIndex = 0
        Me.BCheckEditPismX.EnterStop = False
        Me.BCheckEditPismX.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismX.Location = New System.Drawing.Point(492, 479)
        Me.BCheckEditPismX.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismX.Name = "BCheckEditPismX"
        Me.BCheckEditPismX.Properties.Caption = "§ 23a ods. 1 písm. x)"
        Me.BCheckEditPismX.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismX.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismX.TabIndex = 106
        '
        'BCheckEditPismW
        '
        Me.BCheckEditPismW.EnterIndex = 0
        Me.BCheckEditPismW.EnterStop = False
        Me.BCheckEditPismW.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismW.Location = New System.Drawing.Point(336, 639)
        Me.BCheckEditPismW.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismW.Name = "BCheckEditPismW"
        Me.BCheckEditPismW.Properties.Caption = "§ 23a ods. 1 písm. w)"
        Me.BCheckEditPismW.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismW.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismW.TabIndex = 105
        '
        'BCheckEditPismV
        '
        Me.BCheckEditPismV.EnterIndex = 0
        Me.BCheckEditPismV.EnterStop = False
        Me.BCheckEditPismV.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismV.Location = New System.Drawing.Point(336, 619)
        Me.BCheckEditPismV.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismV.Name = "BCheckEditPismV"
        Me.BCheckEditPismV.Properties.Caption = "§ 23a ods. 1 písm. v)"
        Me.BCheckEditPismV.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismV.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismV.TabIndex = 104
        '
        'BCheckEditPismU
        '
        Me.BCheckEditPismU.EnterIndex = 0
        Me.BCheckEditPismU.EnterStop = False
        Me.BCheckEditPismU.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismU.Location = New System.Drawing.Point(336, 599)
        Me.BCheckEditPismU.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismU.Name = "BCheckEditPismU"
        Me.BCheckEditPismU.Properties.Caption = "§ 23a ods. 1 písm. u)"
        Me.BCheckEditPismU.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismU.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismU.TabIndex = 103
        '
        'BCheckEditPismT
        '
        Me.BCheckEditPismT.EnterIndex = 0
        Me.BCheckEditPismT.EnterStop = False
        Me.BCheckEditPismT.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismT.Location = New System.Drawing.Point(336, 579)
        Me.BCheckEditPismT.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismT.Name = "BCheckEditPismT"
        Me.BCheckEditPismT.Properties.Caption = "§ 23a ods. 1 písm. t)"
        Me.BCheckEditPismT.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismT.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismT.TabIndex = 102
        '
        'BCheckEditPismS
        '
        Me.BCheckEditPismS.EnterIndex = 0
        Me.BCheckEditPismS.EnterStop = False
        Me.BCheckEditPismS.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismS.Location = New System.Drawing.Point(336, 559)
        Me.BCheckEditPismS.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismS.Name = "BCheckEditPismS"
        Me.BCheckEditPismS.Properties.Caption = "§ 23a ods. 1 písm. s)"
        Me.BCheckEditPismS.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismS.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismS.TabIndex = 101
        '
        'BCheckEditPismR
        '
        Me.BCheckEditPismR.EnterIndex = 0
        Me.BCheckEditPismR.EnterStop = False
        Me.BCheckEditPismR.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismR.Location = New System.Drawing.Point(336, 539)
        Me.BCheckEditPismR.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismR.Name = "BCheckEditPismR"
        Me.BCheckEditPismR.Properties.Caption = "§ 23a ods. 1 písm. r)"
        Me.BCheckEditPismR.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismR.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismR.TabIndex = 100
        '
        'BCheckEditPismP
        '
        Me.BCheckEditPismP.EnterIndex = 0
        Me.BCheckEditPismP.EnterStop = False
        Me.BCheckEditPismP.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismP.Location = New System.Drawing.Point(336, 519)
        Me.BCheckEditPismP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismP.Name = "BCheckEditPismP"
        Me.BCheckEditPismP.Properties.Caption = "§ 23a ods. 1 písm. p)"
        Me.BCheckEditPismP.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismP.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismP.TabIndex = 99
        '
        'BCheckEditPismO
        '
        Me.BCheckEditPismO.EnterIndex = 0
        Me.BCheckEditPismO.EnterStop = False
        Me.BCheckEditPismO.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismO.Location = New System.Drawing.Point(336, 499)
        Me.BCheckEditPismO.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismO.Name = "BCheckEditPismO"
        Me.BCheckEditPismO.Properties.Caption = "§ 23a ods. 1 písm. o)"
        Me.BCheckEditPismO.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismO.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismO.TabIndex = 98
        '
        'BCheckEditPismN
        '
        Me.BCheckEditPismN.EnterIndex = 0
        Me.BCheckEditPismN.EnterStop = False
        Me.BCheckEditPismN.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismN.Location = New System.Drawing.Point(336, 479)
        Me.BCheckEditPismN.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismN.Name = "BCheckEditPismN"
        Me.BCheckEditPismN.Properties.Caption = "§ 23a ods. 1 písm. n)"
        Me.BCheckEditPismN.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismN.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismN.TabIndex = 97
        '
        'BCheckEditPismM
        '
        Me.BCheckEditPismM.EnterIndex = 0
        Me.BCheckEditPismM.EnterStop = False
        Me.BCheckEditPismM.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismM.Location = New System.Drawing.Point(180, 639)
        Me.BCheckEditPismM.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismM.Name = "BCheckEditPismM"
        Me.BCheckEditPismM.Properties.Caption = "§ 23a ods. 1 písm. m)"
        Me.BCheckEditPismM.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismM.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismM.TabIndex = 96
        '
        'BCheckEditPismL2
        '
        Me.BCheckEditPismL2.EnterIndex = 0
        Me.BCheckEditPismL2.EnterStop = False
        Me.BCheckEditPismL2.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismL2.Location = New System.Drawing.Point(180, 619)
        Me.BCheckEditPismL2.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismL2.Name = "BCheckEditPismL2"
        Me.BCheckEditPismL2.Properties.Caption = "§ 23a ods. 1 písm. l) 2."
        Me.BCheckEditPismL2.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismL2.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismL2.TabIndex = 95
        '
        'BCheckEditPismL1
        '
        Me.BCheckEditPismL1.EnterIndex = 0
        Me.BCheckEditPismL1.EnterStop = False
        Me.BCheckEditPismL1.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismL1.Location = New System.Drawing.Point(180, 599)
        Me.BCheckEditPismL1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismL1.Name = "BCheckEditPismL1"
        Me.BCheckEditPismL1.Properties.Caption = "§ 23a ods. 1 písm. l) 1."
        Me.BCheckEditPismL1.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismL1.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismL1.TabIndex = 94
        '
        'BCheckEditPismK
        '
        Me.BCheckEditPismK.EnterIndex = 0
        Me.BCheckEditPismK.EnterStop = False
        Me.BCheckEditPismK.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismK.Location = New System.Drawing.Point(180, 579)
        Me.BCheckEditPismK.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismK.Name = "BCheckEditPismK"
        Me.BCheckEditPismK.Properties.Caption = "§ 23a ods. 1 písm. k)"
        Me.BCheckEditPismK.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismK.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismK.TabIndex = 93
        '
        'BCheckEditPismJ
        '
        Me.BCheckEditPismJ.EnterIndex = 0
        Me.BCheckEditPismJ.EnterStop = False
        Me.BCheckEditPismJ.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismJ.Location = New System.Drawing.Point(180, 559)
        Me.BCheckEditPismJ.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismJ.Name = "BCheckEditPismJ"
        Me.BCheckEditPismJ.Properties.Caption = "§ 23a ods. 1 písm. j)"
        Me.BCheckEditPismJ.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismJ.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismJ.TabIndex = 92
        '
        'BCheckEditPismI
        '
        Me.BCheckEditPismI.EnterIndex = 0
        Me.BCheckEditPismI.EnterStop = False
        Me.BCheckEditPismI.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismI.Location = New System.Drawing.Point(180, 539)
        Me.BCheckEditPismI.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismI.Name = "BCheckEditPismI"
        Me.BCheckEditPismI.Properties.Caption = "§ 23a ods. 1 písm. i)"
        Me.BCheckEditPismI.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismI.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismI.TabIndex = 91
        '
        'BCheckEditPismH
        '
        Me.BCheckEditPismH.EnterIndex = 0
        Me.BCheckEditPismH.EnterStop = False
        Me.BCheckEditPismH.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismH.Location = New System.Drawing.Point(180, 519)
        Me.BCheckEditPismH.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismH.Name = "BCheckEditPismH"
        Me.BCheckEditPismH.Properties.Caption = "§ 23a ods. 1 písm. h)"
        Me.BCheckEditPismH.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismH.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismH.TabIndex = 90
        '
        'BCheckEditPismG
        '
        Me.BCheckEditPismG.EnterIndex = 0
        Me.BCheckEditPismG.EnterStop = False
        Me.BCheckEditPismG.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismG.Location = New System.Drawing.Point(180, 499)
        Me.BCheckEditPismG.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismG.Name = "BCheckEditPismG"
        Me.BCheckEditPismG.Properties.Caption = "§ 23a ods. 1 písm. g)"
        Me.BCheckEditPismG.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismG.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismG.TabIndex = 89
        '
        'BCheckEditPismF2
        '
        Me.BCheckEditPismF2.EnterIndex = 0
        Me.BCheckEditPismF2.EnterStop = False
        Me.BCheckEditPismF2.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismF2.Location = New System.Drawing.Point(180, 479)
        Me.BCheckEditPismF2.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismF2.Name = "BCheckEditPismF2"
        Me.BCheckEditPismF2.Properties.Caption = "§ 23a ods. 1 písm. f) 2."
        Me.BCheckEditPismF2.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismF2.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismF2.TabIndex = 88
        '
        'BCheckEditPismF1
        '
        Me.BCheckEditPismF1.EnterIndex = 0
        Me.BCheckEditPismF1.EnterStop = False
        Me.BCheckEditPismF1.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismF1.Location = New System.Drawing.Point(24, 639)
        Me.BCheckEditPismF1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismF1.Name = "BCheckEditPismF1"
        Me.BCheckEditPismF1.Properties.Caption = "§ 23a ods. 1 písm. f) 1."
        Me.BCheckEditPismF1.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismF1.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismF1.TabIndex = 87
        '
        'BCheckEditPismE
        '
        Me.BCheckEditPismE.EnterIndex = 0
        Me.BCheckEditPismE.EnterStop = False
        Me.BCheckEditPismE.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismE.Location = New System.Drawing.Point(24, 619)
        Me.BCheckEditPismE.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismE.Name = "BCheckEditPismE"
        Me.BCheckEditPismE.Properties.Caption = "§ 23a ods. 1 písm. e)"
        Me.BCheckEditPismE.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismE.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismE.TabIndex = 86
        '
        'BCheckEditPismD
        '
        Me.BCheckEditPismD.EnterIndex = 0
        Me.BCheckEditPismD.EnterStop = False
        Me.BCheckEditPismD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismD.Location = New System.Drawing.Point(24, 599)
        Me.BCheckEditPismD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismD.Name = "BCheckEditPismD"
        Me.BCheckEditPismD.Properties.Caption = "§ 23a ods. 1 písm. d)"
        Me.BCheckEditPismD.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismD.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismD.TabIndex = 85
        '
        'BCheckEditPismC4
        '
        Me.BCheckEditPismC4.EnterIndex = 0
        Me.BCheckEditPismC4.EnterStop = False
        Me.BCheckEditPismC4.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismC4.Location = New System.Drawing.Point(24, 579)
        Me.BCheckEditPismC4.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismC4.Name = "BCheckEditPismC4"
        Me.BCheckEditPismC4.Properties.Caption = "§ 23a ods. 1 písm. c) 4."
        Me.BCheckEditPismC4.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismC4.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismC4.TabIndex = 84
        '
        'BCheckEditPismC3
        '
        Me.BCheckEditPismC3.EnterIndex = 0
        Me.BCheckEditPismC3.EnterStop = False
        Me.BCheckEditPismC3.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismC3.Location = New System.Drawing.Point(24, 559)
        Me.BCheckEditPismC3.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismC3.Name = "BCheckEditPismC3"
        Me.BCheckEditPismC3.Properties.Caption = "§ 23a ods. 1 písm. c) 3."
        Me.BCheckEditPismC3.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismC3.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismC3.TabIndex = 83
        '
        'BCheckEditPismC2
        '
        Me.BCheckEditPismC2.EnterIndex = 0
        Me.BCheckEditPismC2.EnterStop = False
        Me.BCheckEditPismC2.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismC2.Location = New System.Drawing.Point(24, 539)
        Me.BCheckEditPismC2.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismC2.Name = "BCheckEditPismC2"
        Me.BCheckEditPismC2.Properties.Caption = "§ 23a ods. 1 písm. c) 2."
        Me.BCheckEditPismC2.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismC2.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismC2.TabIndex = 82
        '
        'BCheckEditPismC1
        '
        Me.BCheckEditPismC1.EnterIndex = 0
        Me.BCheckEditPismC1.EnterStop = False
        Me.BCheckEditPismC1.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismC1.Location = New System.Drawing.Point(24, 519)
        Me.BCheckEditPismC1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismC1.Name = "BCheckEditPismC1"
        Me.BCheckEditPismC1.Properties.Caption = "§ 23a ods. 1 písm. c) 1."
        Me.BCheckEditPismC1.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismC1.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismC1.TabIndex = 81
        '
        'BCheckEditPismB
        '
        Me.BCheckEditPismB.EnterIndex = 0
        Me.BCheckEditPismB.EnterStop = False
        Me.BCheckEditPismB.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismB.Location = New System.Drawing.Point(24, 499)
        Me.BCheckEditPismB.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismB.Name = "BCheckEditPismB"
        Me.BCheckEditPismB.Properties.Caption = "§ 23a ods. 1 písm. b)"
        Me.BCheckEditPismB.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismB.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismB.TabIndex = 80
        '
        'BCheckEditPismA
        '
        Me.BCheckEditPismA.EnterIndex = 0
        Me.BCheckEditPismA.EnterStop = False
        Me.BCheckEditPismA.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismA.Location = New System.Drawing.Point(24, 479)
        Me.BCheckEditPismA.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismA.Name = "BCheckEditPismA"
        Me.BCheckEditPismA.Properties.Caption = "§ 23a ods. 1 písm. a)"
        Me.BCheckEditPismA.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismA.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismA.TabIndex = 79
        '
        'BSearchLookUpEditXnoVydanyVstate
        '
        Me.BSearchLookUpEditXnoVydanyVstate.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoVydanyVstate.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoVydanyVstate.DetailMember = Nothing
        Me.BSearchLookUpEditXnoVydanyVstate.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoVydanyVstate.EnterIndex = 0
        Me.BSearchLookUpEditXnoVydanyVstate.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoVydanyVstate.EnterStop = False
        Me.BSearchLookUpEditXnoVydanyVstate.Funkcie = Nothing
        Me.BSearchLookUpEditXnoVydanyVstate.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoVydanyVstate.Location = New System.Drawing.Point(418, 56)
        Me.BSearchLookUpEditXnoVydanyVstate.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoVydanyVstate.Name = "BSearchLookUpEditXnoVydanyVstate"
        Me.BSearchLookUpEditXnoVydanyVstate.NoUpAndDown = True
        Me.BSearchLookUpEditXnoVydanyVstate.OknoZVonka = False
        Me.BSearchLookUpEditXnoVydanyVstate.ParentObject = Nothing
        Me.BSearchLookUpEditXnoVydanyVstate.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoVydanyVstate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BSearchLookUpEditXnoVydanyVstate.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoVydanyVstate.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoVydanyVstate.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoVydanyVstate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoVydanyVstate.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoVydanyVstate.Properties.PopupView = Me.GridView3
        Me.BSearchLookUpEditXnoVydanyVstate.Size = New System.Drawing.Size(404, 20)
        Me.BSearchLookUpEditXnoVydanyVstate.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoVydanyVstate.TabIndex = 33
        Me.BSearchLookUpEditXnoVydanyVstate.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoVydanyVstate.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoVydanyVstate.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BTextEditDovodSkoncenia
        '
        Me.BTextEditDovodSkoncenia.EnterIndex = 0
        Me.BTextEditDovodSkoncenia.EnterStop = False
        Me.BTextEditDovodSkoncenia.HodnotaAutomatickyPamatat = False
        Me.BTextEditDovodSkoncenia.Location = New System.Drawing.Point(572, 781)
        Me.BTextEditDovodSkoncenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditDovodSkoncenia.Name = "BTextEditDovodSkoncenia"
        Me.BTextEditDovodSkoncenia.NoUpAndDown = True
        Me.BTextEditDovodSkoncenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditDovodSkoncenia.Size = New System.Drawing.Size(245, 20)
        Me.BTextEditDovodSkoncenia.StyleController = Me.BLayoutControl1
        Me.BTextEditDovodSkoncenia.TabIndex = 31
        '
        'BTextEditCisloKarty
        '
        Me.BTextEditCisloKarty.EnterIndex = 0
        Me.BTextEditCisloKarty.EnterStop = False
        Me.BTextEditCisloKarty.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloKarty.Location = New System.Drawing.Point(137, 12)
        Me.BTextEditCisloKarty.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloKarty.Name = "BTextEditCisloKarty"
        Me.BTextEditCisloKarty.NoUpAndDown = True
        Me.BTextEditCisloKarty.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloKarty.Size = New System.Drawing.Size(142, 20)
        Me.BTextEditCisloKarty.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloKarty.TabIndex = 30
        '
        'BTextEditDoplInfoMiestVykonu
        '
        Me.BTextEditDoplInfoMiestVykonu.EnterIndex = 0
        Me.BTextEditDoplInfoMiestVykonu.EnterStop = False
        Me.BTextEditDoplInfoMiestVykonu.HodnotaAutomatickyPamatat = False
        Me.BTextEditDoplInfoMiestVykonu.Location = New System.Drawing.Point(17, 1131)
        Me.BTextEditDoplInfoMiestVykonu.MenuManager = Me.BarManagerEdit
        Me.BTextEditDoplInfoMiestVykonu.Name = "BTextEditDoplInfoMiestVykonu"
        Me.BTextEditDoplInfoMiestVykonu.NoUpAndDown = True
        Me.BTextEditDoplInfoMiestVykonu.ReadOnlyKeepNormalColors = True
        Me.BTextEditDoplInfoMiestVykonu.Size = New System.Drawing.Size(800, 20)
        Me.BTextEditDoplInfoMiestVykonu.StyleController = Me.BLayoutControl1
        Me.BTextEditDoplInfoMiestVykonu.TabIndex = 29
        '
        'BSearchLookUpEditXnoKontaktnaOsoba
        '
        Me.BSearchLookUpEditXnoKontaktnaOsoba.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.DetailMember = Nothing
        Me.BSearchLookUpEditXnoKontaktnaOsoba.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoKontaktnaOsoba.EnterIndex = 0
        Me.BSearchLookUpEditXnoKontaktnaOsoba.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoKontaktnaOsoba.EnterStop = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Funkcie = Nothing
        Me.BSearchLookUpEditXnoKontaktnaOsoba.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Location = New System.Drawing.Point(18, 1402)
        Me.BSearchLookUpEditXnoKontaktnaOsoba.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Name = "BSearchLookUpEditXnoKontaktnaOsoba"
        Me.BSearchLookUpEditXnoKontaktnaOsoba.NoUpAndDown = True
        Me.BSearchLookUpEditXnoKontaktnaOsoba.OknoZVonka = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.ParentObject = Nothing
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Size = New System.Drawing.Size(801, 20)
        Me.BSearchLookUpEditXnoKontaktnaOsoba.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoKontaktnaOsoba.TabIndex = 28
        Me.BSearchLookUpEditXnoKontaktnaOsoba.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BTextEditInfoVykonVyslanie
        '
        Me.BTextEditInfoVykonVyslanie.EnterIndex = 0
        Me.BTextEditInfoVykonVyslanie.EnterStop = False
        Me.BTextEditInfoVykonVyslanie.HodnotaAutomatickyPamatat = False
        Me.BTextEditInfoVykonVyslanie.Location = New System.Drawing.Point(17, 1357)
        Me.BTextEditInfoVykonVyslanie.MenuManager = Me.BarManagerEdit
        Me.BTextEditInfoVykonVyslanie.Name = "BTextEditInfoVykonVyslanie"
        Me.BTextEditInfoVykonVyslanie.NoUpAndDown = True
        Me.BTextEditInfoVykonVyslanie.ReadOnlyKeepNormalColors = True
        Me.BTextEditInfoVykonVyslanie.Size = New System.Drawing.Size(800, 20)
        Me.BTextEditInfoVykonVyslanie.StyleController = Me.BLayoutControl1
        Me.BTextEditInfoVykonVyslanie.TabIndex = 27
        '
        'BTextEditVykonSidlo
        '
        Me.BTextEditVykonSidlo.EnterIndex = 0
        Me.BTextEditVykonSidlo.EnterStop = False
        Me.BTextEditVykonSidlo.HodnotaAutomatickyPamatat = False
        Me.BTextEditVykonSidlo.Location = New System.Drawing.Point(72, 1234)
        Me.BTextEditVykonSidlo.MenuManager = Me.BarManagerEdit
        Me.BTextEditVykonSidlo.Name = "BTextEditVykonSidlo"
        Me.BTextEditVykonSidlo.NoUpAndDown = True
        Me.BTextEditVykonSidlo.Properties.ReadOnly = True
        Me.BTextEditVykonSidlo.ReadOnlyKeepNormalColors = True
        Me.BTextEditVykonSidlo.Size = New System.Drawing.Size(745, 20)
        Me.BTextEditVykonSidlo.StyleController = Me.BLayoutControl1
        Me.BTextEditVykonSidlo.TabIndex = 26
        '
        'PanelAdresaPamVykonAdresaMiesta
        '
        Me.PanelAdresaPamVykonAdresaMiesta.Adresa = Nothing
        Me.PanelAdresaPamVykonAdresaMiesta.Location = New System.Drawing.Point(17, 1274)
        Me.PanelAdresaPamVykonAdresaMiesta.MinimumSize = New System.Drawing.Size(150, 63)
        Me.PanelAdresaPamVykonAdresaMiesta.Name = "PanelAdresaPamVykonAdresaMiesta"
        Me.PanelAdresaPamVykonAdresaMiesta.Size = New System.Drawing.Size(800, 63)
        Me.PanelAdresaPamVykonAdresaMiesta.TabIndex = 25
        Me.PanelAdresaPamVykonAdresaMiesta.ZobrazitSupisneOrientacne = False
        '
        'BSearchLookUpEditXnoVykonZamtel
        '
        Me.BSearchLookUpEditXnoVykonZamtel.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoVykonZamtel.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoVykonZamtel.DetailMember = Nothing
        Me.BSearchLookUpEditXnoVykonZamtel.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoVykonZamtel.EnterIndex = 0
        Me.BSearchLookUpEditXnoVykonZamtel.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoVykonZamtel.EnterStop = False
        Me.BSearchLookUpEditXnoVykonZamtel.Funkcie = Nothing
        Me.BSearchLookUpEditXnoVykonZamtel.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoVykonZamtel.Location = New System.Drawing.Point(290, 1186)
        Me.BSearchLookUpEditXnoVykonZamtel.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoVykonZamtel.Name = "BSearchLookUpEditXnoVykonZamtel"
        Me.BSearchLookUpEditXnoVykonZamtel.NoUpAndDown = True
        Me.BSearchLookUpEditXnoVykonZamtel.OknoZVonka = False
        Me.BSearchLookUpEditXnoVykonZamtel.ParentObject = Nothing
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditXnoVykonZamtel.Size = New System.Drawing.Size(527, 20)
        Me.BSearchLookUpEditXnoVykonZamtel.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoVykonZamtel.TabIndex = 24
        Me.BSearchLookUpEditXnoVykonZamtel.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoVykonZamtel.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoVykonZamtel.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoVykonSkNace
        '
        Me.BSearchLookUpEditXnoVykonSkNace.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoVykonSkNace.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoVykonSkNace.DetailMember = Nothing
        Me.BSearchLookUpEditXnoVykonSkNace.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoVykonSkNace.EnterIndex = 0
        Me.BSearchLookUpEditXnoVykonSkNace.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoVykonSkNace.EnterStop = False
        Me.BSearchLookUpEditXnoVykonSkNace.Funkcie = Nothing
        Me.BSearchLookUpEditXnoVykonSkNace.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoVykonSkNace.Location = New System.Drawing.Point(72, 1210)
        Me.BSearchLookUpEditXnoVykonSkNace.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoVykonSkNace.Name = "BSearchLookUpEditXnoVykonSkNace"
        Me.BSearchLookUpEditXnoVykonSkNace.NoUpAndDown = True
        Me.BSearchLookUpEditXnoVykonSkNace.OknoZVonka = False
        Me.BSearchLookUpEditXnoVykonSkNace.ParentObject = Nothing
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoVykonSkNace.Size = New System.Drawing.Size(745, 20)
        Me.BSearchLookUpEditXnoVykonSkNace.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoVykonSkNace.TabIndex = 23
        Me.BSearchLookUpEditXnoVykonSkNace.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoVykonSkNace.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoVykonSkNace.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditVykonIcoZamtel
        '
        Me.BTextEditVykonIcoZamtel.EnterIndex = 0
        Me.BTextEditVykonIcoZamtel.EnterStop = False
        Me.BTextEditVykonIcoZamtel.HodnotaAutomatickyPamatat = False
        Me.BTextEditVykonIcoZamtel.Location = New System.Drawing.Point(72, 1186)
        Me.BTextEditVykonIcoZamtel.MenuManager = Me.BarManagerEdit
        Me.BTextEditVykonIcoZamtel.Name = "BTextEditVykonIcoZamtel"
        Me.BTextEditVykonIcoZamtel.NoUpAndDown = True
        Me.BTextEditVykonIcoZamtel.Properties.ReadOnly = True
        Me.BTextEditVykonIcoZamtel.ReadOnlyKeepNormalColors = True
        Me.BTextEditVykonIcoZamtel.Size = New System.Drawing.Size(123, 20)
        Me.BTextEditVykonIcoZamtel.StyleController = Me.BLayoutControl1
        Me.BTextEditVykonIcoZamtel.TabIndex = 21
        '
        'panelAdresaPamAdresaMiestaVykonu
        '
        Me.panelAdresaPamAdresaMiestaVykonu.Adresa = Nothing
        Me.panelAdresaPamAdresaMiestaVykonu.Location = New System.Drawing.Point(17, 1048)
        Me.panelAdresaPamAdresaMiestaVykonu.MinimumSize = New System.Drawing.Size(150, 63)
        Me.panelAdresaPamAdresaMiestaVykonu.Name = "panelAdresaPamAdresaMiestaVykonu"

    End Sub

End Class
End Namespace
