Namespace EcoSun.Win.Pam
Partial Class TlacakELDP
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakELDP))
        Me.D10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D10, "D10")
        Me.D10.Name = "D10"
        Me.D10.Properties.Caption = resources.GetString("D10.Properties.Caption")
        Me.D10.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem3.Control = Me.D12
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(495, 0)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.TextVisible = False
        Me.D12.EnterIndex = 0
        Me.D12.EnterStop = False
        Me.D12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D12, "D12")
        Me.D12.Name = "D12"
        Me.D12.Properties.Caption = resources.GetString("D12.Properties.Caption")
        Me.D12.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem4.Control = Me.D07
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(270, 0)
        Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem4.TextVisible = False
        Me.D07.EnterIndex = 0
        Me.D07.EnterStop = False
        Me.D07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D07, "D07")
        Me.D07.Name = "D07"
        Me.D07.Properties.Caption = resources.GetString("D07.Properties.Caption")
        Me.D07.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem5.Control = Me.D03
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(90, 0)
        Me.BLayoutControlItem5.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem5.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem5.TextVisible = False
        Me.D03.EnterIndex = 0
        Me.D03.EnterStop = False
        Me.D03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D03, "D03")
        Me.D03.Name = "D03"
        Me.D03.Properties.Caption = resources.GetString("D03.Properties.Caption")
        Me.D03.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem6.Control = Me.D09
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(360, 0)
        Me.BLayoutControlItem6.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem6.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem6.TextVisible = False
        Me.D09.EnterIndex = 0
        Me.D09.EnterStop = False
        Me.D09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D09, "D09")
        Me.D09.Name = "D09"
        Me.D09.Properties.Caption = resources.GetString("D09.Properties.Caption")
        Me.D09.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem7.Control = Me.D11
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(450, 0)
        Me.BLayoutControlItem7.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem7.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem7.TextVisible = False
        Me.D11.EnterIndex = 0
        Me.D11.EnterStop = False
        Me.D11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D11, "D11")
        Me.D11.Name = "D11"
        Me.D11.Properties.Caption = resources.GetString("D11.Properties.Caption")
        Me.D11.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem11.Control = Me.D13
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(540, 0)
        Me.BLayoutControlItem11.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem11.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem11.TextVisible = False
        Me.D13.EnterIndex = 0
        Me.D13.EnterStop = False
        Me.D13.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D13, "D13")
        Me.D13.Name = "D13"
        Me.D13.Properties.Caption = resources.GetString("D13.Properties.Caption")
        Me.D13.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem12.Control = Me.D02
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(45, 0)
        Me.BLayoutControlItem12.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem12.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem12.TextVisible = False
        Me.D02.EnterIndex = 0
        Me.D02.EnterStop = False
        Me.D02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D02, "D02")
        Me.D02.Name = "D02"
        Me.D02.Properties.Caption = resources.GetString("D02.Properties.Caption")
        Me.D02.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem13.Control = Me.D06
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(225, 0)
        Me.BLayoutControlItem13.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem13.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem13.TextVisible = False
        Me.D06.EnterIndex = 0
        Me.D06.EnterStop = False
        Me.D06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D06, "D06")
        Me.D06.Name = "D06"
        Me.D06.Properties.Caption = resources.GetString("D06.Properties.Caption")
        Me.D06.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem14.Control = Me.D04
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(135, 0)
        Me.BLayoutControlItem14.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem14.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem14.TextVisible = False
        Me.D04.EnterIndex = 0
        Me.D04.EnterStop = False
        Me.D04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D04, "D04")
        Me.D04.Name = "D04"
        Me.D04.Properties.Caption = resources.GetString("D04.Properties.Caption")
        Me.D04.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem15.Control = Me.D05
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(180, 0)
        Me.BLayoutControlItem15.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem15.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem15.TextVisible = False
        Me.D05.EnterIndex = 0
        Me.D05.EnterStop = False
        Me.D05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D05, "D05")
        Me.D05.Name = "D05"
        Me.D05.Properties.Caption = resources.GetString("D05.Properties.Caption")
        Me.D05.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem16.Control = Me.D08
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(315, 0)
        Me.BLayoutControlItem16.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem16.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem16.TextVisible = False
        Me.D08.EnterIndex = 0
        Me.D08.EnterStop = False
        Me.D08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D08, "D08")
        Me.D08.Name = "D08"
        Me.D08.Properties.Caption = resources.GetString("D08.Properties.Caption")
        Me.D08.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem17.Control = Me.D14
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(585, 0)
        Me.BLayoutControlItem17.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem17.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem17.TextVisible = False
        Me.D14.EnterIndex = 0
        Me.D14.EnterStop = False
        Me.D14.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D14, "D14")
        Me.D14.Name = "D14"
        Me.D14.Properties.Caption = resources.GetString("D14.Properties.Caption")
        Me.D14.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem18.Control = Me.D15
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(630, 0)
        Me.BLayoutControlItem18.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem18.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem18.TextVisible = False
        Me.D15.EnterIndex = 0
        Me.D15.EnterStop = False
        Me.D15.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D15, "D15")
        Me.D15.Name = "D15"
        Me.D15.Properties.Caption = resources.GetString("D15.Properties.Caption")
        Me.D15.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem19.Control = Me.D16
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(675, 0)
        Me.BLayoutControlItem19.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem19.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem19.TextVisible = False
        Me.D16.EnterIndex = 0
        Me.D16.EnterStop = False
        Me.D16.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D16, "D16")
        Me.D16.Name = "D16"
        Me.D16.Properties.Caption = resources.GetString("D16.Properties.Caption")
        Me.D16.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem36.Control = Me.D17
        Me.BLayoutControlItem36.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem36.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem36.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem36.Name = "BLayoutControlItem36"
        Me.BLayoutControlItem36.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem36.TextVisible = False
        Me.D17.EnterIndex = 0
        Me.D17.EnterStop = False
        Me.D17.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D17, "D17")
        Me.D17.Name = "D17"
        Me.D17.Properties.Caption = resources.GetString("D17.Properties.Caption")
        Me.D17.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem37.Control = Me.D18
        Me.BLayoutControlItem37.Location = New System.Drawing.Point(45, 30)
        Me.BLayoutControlItem37.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem37.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem37.Name = "BLayoutControlItem37"
        Me.BLayoutControlItem37.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem37.TextVisible = False
        Me.D18.EnterIndex = 0
        Me.D18.EnterStop = False
        Me.D18.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D18, "D18")
        Me.D18.Name = "D18"
        Me.D18.Properties.Caption = resources.GetString("D18.Properties.Caption")
        Me.D18.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem38.Control = Me.D19
        Me.BLayoutControlItem38.Location = New System.Drawing.Point(90, 30)
        Me.BLayoutControlItem38.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem38.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem38.Name = "BLayoutControlItem38"
        Me.BLayoutControlItem38.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem38.TextVisible = False
        Me.D19.EnterIndex = 0
        Me.D19.EnterStop = False
        Me.D19.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D19, "D19")
        Me.D19.Name = "D19"
        Me.D19.Properties.Caption = resources.GetString("D19.Properties.Caption")
        Me.D19.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem39.Control = Me.D20
        Me.BLayoutControlItem39.Location = New System.Drawing.Point(135, 30)
        Me.BLayoutControlItem39.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem39.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem39.Name = "BLayoutControlItem39"
        Me.BLayoutControlItem39.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem39.TextVisible = False
        Me.D20.EnterIndex = 0
        Me.D20.EnterStop = False
        Me.D20.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D20, "D20")
        Me.D20.Name = "D20"
        Me.D20.Properties.Caption = resources.GetString("D20.Properties.Caption")
        Me.D20.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem40.Control = Me.D21
        Me.BLayoutControlItem40.Location = New System.Drawing.Point(180, 30)
        Me.BLayoutControlItem40.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem40.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem40.Name = "BLayoutControlItem40"
        Me.BLayoutControlItem40.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem40.TextVisible = False
        Me.D21.EnterIndex = 0
        Me.D21.EnterStop = False
        Me.D21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D21, "D21")
        Me.D21.Name = "D21"
        Me.D21.Properties.Caption = resources.GetString("D21.Properties.Caption")
        Me.D21.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem41.Control = Me.D22
        Me.BLayoutControlItem41.Location = New System.Drawing.Point(225, 30)
        Me.BLayoutControlItem41.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem41.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem41.Name = "BLayoutControlItem41"
        Me.BLayoutControlItem41.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem41.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem41.TextVisible = False
        Me.D22.EnterIndex = 0
        Me.D22.EnterStop = False
        Me.D22.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D22, "D22")
        Me.D22.Name = "D22"
        Me.D22.Properties.Caption = resources.GetString("D22.Properties.Caption")
        Me.D22.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem42.Control = Me.D23
        Me.BLayoutControlItem42.Location = New System.Drawing.Point(270, 30)
        Me.BLayoutControlItem42.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem42.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem42.Name = "BLayoutControlItem42"
        Me.BLayoutControlItem42.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem42.TextVisible = False
        Me.D23.EnterIndex = 0
        Me.D23.EnterStop = False
        Me.D23.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D23, "D23")
        Me.D23.Name = "D23"
        Me.D23.Properties.Caption = resources.GetString("D23.Properties.Caption")
        Me.D23.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem43.Control = Me.D24
        Me.BLayoutControlItem43.Location = New System.Drawing.Point(315, 30)
        Me.BLayoutControlItem43.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem43.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem43.Name = "BLayoutControlItem43"
        Me.BLayoutControlItem43.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem43.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem43.TextVisible = False
        Me.D24.EnterIndex = 0
        Me.D24.EnterStop = False
        Me.D24.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D24, "D24")
        Me.D24.Name = "D24"
        Me.D24.Properties.Caption = resources.GetString("D24.Properties.Caption")
        Me.D24.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem44.Control = Me.D25
        Me.BLayoutControlItem44.Location = New System.Drawing.Point(360, 30)
        Me.BLayoutControlItem44.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem44.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem44.Name = "BLayoutControlItem44"
        Me.BLayoutControlItem44.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem44.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem44.TextVisible = False
        Me.D25.EnterIndex = 0
        Me.D25.EnterStop = False
        Me.D25.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D25, "D25")
        Me.D25.Name = "D25"
        Me.D25.Properties.Caption = resources.GetString("D25.Properties.Caption")
        Me.D25.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem45.Control = Me.D26
        Me.BLayoutControlItem45.Location = New System.Drawing.Point(405, 30)
        Me.BLayoutControlItem45.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem45.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem45.Name = "BLayoutControlItem45"
        Me.BLayoutControlItem45.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem45.TextVisible = False
        Me.D26.EnterIndex = 0
        Me.D26.EnterStop = False
        Me.D26.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D26, "D26")
        Me.D26.Name = "D26"
        Me.D26.Properties.Caption = resources.GetString("D26.Properties.Caption")
        Me.D26.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem46.Control = Me.D27
        Me.BLayoutControlItem46.Location = New System.Drawing.Point(450, 30)
        Me.BLayoutControlItem46.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem46.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem46.Name = "BLayoutControlItem46"
        Me.BLayoutControlItem46.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem46.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem46.TextVisible = False
        Me.D27.EnterIndex = 0
        Me.D27.EnterStop = False
        Me.D27.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D27, "D27")
        Me.D27.Name = "D27"
        Me.D27.Properties.Caption = resources.GetString("D27.Properties.Caption")
        Me.D27.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem47.Control = Me.D28
        Me.BLayoutControlItem47.Location = New System.Drawing.Point(495, 30)
        Me.BLayoutControlItem47.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem47.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem47.Name = "BLayoutControlItem47"
        Me.BLayoutControlItem47.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem47.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem47.TextVisible = False
        Me.D28.EnterIndex = 0
        Me.D28.EnterStop = False
        Me.D28.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D28, "D28")
        Me.D28.Name = "D28"
        Me.D28.Properties.Caption = resources.GetString("D28.Properties.Caption")
        Me.D28.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem48.Control = Me.D29
        Me.BLayoutControlItem48.Location = New System.Drawing.Point(540, 30)
        Me.BLayoutControlItem48.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem48.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem48.Name = "BLayoutControlItem48"
        Me.BLayoutControlItem48.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem48.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem48.TextVisible = False
        Me.D29.EnterIndex = 0
        Me.D29.EnterStop = False
        Me.D29.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D29, "D29")
        Me.D29.Name = "D29"
        Me.D29.Properties.Caption = resources.GetString("D29.Properties.Caption")
        Me.D29.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem49.Control = Me.D30
        Me.BLayoutControlItem49.Location = New System.Drawing.Point(585, 30)
        Me.BLayoutControlItem49.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem49.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem49.Name = "BLayoutControlItem49"
        Me.BLayoutControlItem49.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem49.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem49.TextVisible = False
        Me.D30.EnterIndex = 0
        Me.D30.EnterStop = False
        Me.D30.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D30, "D30")
        Me.D30.Name = "D30"
        Me.D30.Properties.Caption = resources.GetString("D30.Properties.Caption")
        Me.D30.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem50.Control = Me.D31
        Me.BLayoutControlItem50.Location = New System.Drawing.Point(630, 30)
        Me.BLayoutControlItem50.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem50.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem50.Name = "BLayoutControlItem50"
        Me.BLayoutControlItem50.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem50.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem50.TextVisible = False
        Me.D31.EnterIndex = 0
        Me.D31.EnterStop = False
        Me.D31.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D31, "D31")
        Me.D31.Name = "D31"
        Me.D31.Properties.Caption = resources.GetString("D31.Properties.Caption")
        Me.D31.StyleController = Me.BLayoutControl1
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(675, 30)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(86, 30)
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(720, 0)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(41, 30)
        Me.BLayoutControlItem51.Control = Me.BCalcEditOdpracVoFirme
        Me.BLayoutControlItem51.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItem51.MaxSize = New System.Drawing.Size(422, 30)
        Me.BLayoutControlItem51.MinSize = New System.Drawing.Size(422, 30)
        Me.BLayoutControlItem51.Name = "BLayoutControlItem51"
        Me.BLayoutControlItem51.Size = New System.Drawing.Size(422, 30)
        Me.BLayoutControlItem51.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem51, "BLayoutControlItem51")
        Me.BLayoutControlItem51.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem51.TextSize = New System.Drawing.Size(300, 20)
        Me.BLayoutControlItem51.TextToControlDistance = 5
        Me.BCalcEditOdpracVoFirme.EnterIndex = 0
        Me.BCalcEditOdpracVoFirme.EnterStop = False
        Me.BCalcEditOdpracVoFirme.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOdpracVoFirme, "BCalcEditOdpracVoFirme")
        Me.BCalcEditOdpracVoFirme.Name = "BCalcEditOdpracVoFirme"
        Me.BCalcEditOdpracVoFirme.NemenitDisabledColor = False
        Me.BCalcEditOdpracVoFirme.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpracVoFirme.NezobrazovatNulu = False
        Me.BCalcEditOdpracVoFirme.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdpracVoFirme.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdpracVoFirme.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpracVoFirme.ZobrazovatNulyZaDesCiarkou = False
        Me.BLayoutControlItem52.Control = Me.BCalcEditOdpracMimoFirmu
        Me.BLayoutControlItem52.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItem52.MaxSize = New System.Drawing.Size(422, 30)
        Me.BLayoutControlItem52.MinSize = New System.Drawing.Size(422, 30)
        Me.BLayoutControlItem52.Name = "BLayoutControlItem52"
        Me.BLayoutControlItem52.Size = New System.Drawing.Size(422, 30)
        Me.BLayoutControlItem52.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem52, "BLayoutControlItem52")
        Me.BLayoutControlItem52.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem52.TextSize = New System.Drawing.Size(300, 20)
        Me.BLayoutControlItem52.TextToControlDistance = 5
        Me.BCalcEditOdpracMimoFirmu.EnterIndex = 0
        Me.BCalcEditOdpracMimoFirmu.EnterStop = False
        Me.BCalcEditOdpracMimoFirmu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOdpracMimoFirmu, "BCalcEditOdpracMimoFirmu")
        Me.BCalcEditOdpracMimoFirmu.Name = "BCalcEditOdpracMimoFirmu"
        Me.BCalcEditOdpracMimoFirmu.NemenitDisabledColor = False
        Me.BCalcEditOdpracMimoFirmu.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpracMimoFirmu.NezobrazovatNulu = False
        Me.BCalcEditOdpracMimoFirmu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdpracMimoFirmu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdpracMimoFirmu.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpracMimoFirmu.ZobrazovatNulyZaDesCiarkou = False
        Me.BLayoutControlItem53.Control = Me.BCalcEditNeodpracvoval
        Me.BLayoutControlItem53.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem53.MaxSize = New System.Drawing.Size(422, 30)
        Me.BLayoutControlItem53.MinSize = New System.Drawing.Size(422, 30)
        Me.BLayoutControlItem53.Name = "BLayoutControlItem53"
        Me.BLayoutControlItem53.Size = New System.Drawing.Size(422, 30)
        Me.BLayoutControlItem53.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem53, "BLayoutControlItem53")
        Me.BLayoutControlItem53.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem53.TextSize = New System.Drawing.Size(300, 20)
        Me.BLayoutControlItem53.TextToControlDistance = 5
        Me.BCalcEditNeodpracvoval.EnterIndex = 0
        Me.BCalcEditNeodpracvoval.EnterStop = False
        Me.BCalcEditNeodpracvoval.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNeodpracvoval, "BCalcEditNeodpracvoval")
        Me.BCalcEditNeodpracvoval.Name = "BCalcEditNeodpracvoval"
        Me.BCalcEditNeodpracvoval.NemenitDisabledColor = False
        Me.BCalcEditNeodpracvoval.NezobrazovatKalkulacku = True
        Me.BCalcEditNeodpracvoval.NezobrazovatNulu = False
        Me.BCalcEditNeodpracvoval.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNeodpracvoval.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNeodpracvoval.StyleController = Me.BLayoutControl1
        Me.BCalcEditNeodpracvoval.ZobrazovatNulyZaDesCiarkou = False
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(422, 60)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(339, 180)
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(0, 240)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(761, 80)
        Me.BLayoutControlItem54.Control = Me.BCalcEditSUbytovanim
        Me.BLayoutControlItem54.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem54.Name = "BLayoutControlItem54"
        Me.BLayoutControlItem54.Size = New System.Drawing.Size(422, 30)
        resources.ApplyResources(Me.BLayoutControlItem54, "BLayoutControlItem54")
        Me.BLayoutControlItem54.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem54.TextSize = New System.Drawing.Size(300, 20)
        Me.BLayoutControlItem54.TextToControlDistance = 5
        Me.BCalcEditSUbytovanim.EnterIndex = 0
        Me.BCalcEditSUbytovanim.EnterStop = False
        Me.BCalcEditSUbytovanim.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSUbytovanim, "BCalcEditSUbytovanim")
        Me.BCalcEditSUbytovanim.Name = "BCalcEditSUbytovanim"
        Me.BCalcEditSUbytovanim.NemenitDisabledColor = False
        Me.BCalcEditSUbytovanim.NezobrazovatKalkulacku = True
        Me.BCalcEditSUbytovanim.NezobrazovatNulu = False
        Me.BCalcEditSUbytovanim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSUbytovanim.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSUbytovanim.StyleController = Me.BLayoutControl1
        Me.BCalcEditSUbytovanim.ZobrazovatNulyZaDesCiarkou = False
        Me.BLayoutControlItem55.Control = Me.BDateEditDoPrace
        Me.BLayoutControlItem55.Location = New System.Drawing.Point(0, 180)
        Me.BLayoutControlItem55.Name = "BLayoutControlItem55"
        Me.BLayoutControlItem55.Size = New System.Drawing.Size(422, 30)
        resources.ApplyResources(Me.BLayoutControlItem55, "BLayoutControlItem55")
        Me.BLayoutControlItem55.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem55.TextSize = New System.Drawing.Size(300, 20)
        Me.BLayoutControlItem55.TextToControlDistance = 5
        resources.ApplyResources(Me.BDateEditDoPrace, "BDateEditDoPrace")
        Me.BDateEditDoPrace.EnterIndex = 0
        Me.BDateEditDoPrace.EnterStop = False
        Me.BDateEditDoPrace.HodnotaAutomatickyPamatat = False
        Me.BDateEditDoPrace.Name = "BDateEditDoPrace"
        Me.BDateEditDoPrace.NoUpAndDown = True
        Me.BDateEditDoPrace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDoPrace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDoPrace.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDoPrace.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDoPrace.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDoPrace.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDoPrace.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItem56.Control = Me.BDateEditDomov
        Me.BLayoutControlItem56.Location = New System.Drawing.Point(0, 210)
        Me.BLayoutControlItem56.Name = "BLayoutControlItem56"
        Me.BLayoutControlItem56.Size = New System.Drawing.Size(422, 30)
        resources.ApplyResources(Me.BLayoutControlItem56, "BLayoutControlItem56")
        Me.BLayoutControlItem56.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem56.TextSize = New System.Drawing.Size(300, 20)
        Me.BLayoutControlItem56.TextToControlDistance = 5
        resources.ApplyResources(Me.BDateEditDomov, "BDateEditDomov")
        Me.BDateEditDomov.EnterIndex = 0
        Me.BDateEditDomov.EnterStop = False
        Me.BDateEditDomov.HodnotaAutomatickyPamatat = False
        Me.BDateEditDomov.Name = "BDateEditDomov"
        Me.BDateEditDomov.NoUpAndDown = True
        Me.BDateEditDomov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDomov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    End Sub

End Class
End Namespace
