Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2025
Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        '
        'SimpleLabelItemSS023
        '
        Me.SimpleLabelItemSS023.Name = "SimpleLabelItemSS023"
        Me.SimpleLabelItemSS023.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemSS023, "SimpleLabelItemSS023")
        Me.SimpleLabelItemSS023.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSSprijmy
        '
        Me.SimpleLabelItemSSprijmy.Location = New System.Drawing.Point(728, 81)
        Me.SimpleLabelItemSSprijmy.Name = "SimpleLabelItemSSprijmy"
        Me.SimpleLabelItemSSprijmy.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemSSprijmy, "SimpleLabelItemSSprijmy")
        Me.SimpleLabelItemSSprijmy.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSSvydavky
        '
        Me.SimpleLabelItemSSvydavky.Location = New System.Drawing.Point(728, 200)
        Me.SimpleLabelItemSSvydavky.Name = "SimpleLabelItemSSvydavky"
        Me.SimpleLabelItemSSvydavky.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(Me.SimpleLabelItemSSvydavky, "SimpleLabelItemSSvydavky")
        Me.SimpleLabelItemSSvydavky.TextSize = New System.Drawing.Size(143, 13)
        '
        'Strana4
        '
        Me.Strana4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.Strana4.Location = New System.Drawing.Point(0, 0)
        Me.Strana4.Name = "Strana4"
        Me.Strana4.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.Strana4, "Strana4")
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.XtraScrollableControl3
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.XtraScrollableControl4
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlGroup3
        '
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup3, "BLayoutControlGroup3")
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.XtraScrollableControl5
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlGroup4
        '
        Me.BLayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem6})
        Me.BLayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup4.Name = "BLayoutControlGroup4"
        Me.BLayoutControlGroup4.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup4, "BLayoutControlGroup4")
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.XtraScrollableControl6
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlGroup5
        '
        Me.BLayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem7})
        Me.BLayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup5.Name = "BLayoutControlGroup5"
        Me.BLayoutControlGroup5.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup5, "BLayoutControlGroup5")
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.XtraScrollableControl7
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlGroup6
        '
        Me.BLayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem8})
        Me.BLayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup6.Name = "BLayoutControlGroup6"
        Me.BLayoutControlGroup6.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup6, "BLayoutControlGroup6")
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.XtraScrollableControl8
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlGroup7
        '
        Me.BLayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem9})
        Me.BLayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup7.Name = "BLayoutControlGroup7"
        Me.BLayoutControlGroup7.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup7, "BLayoutControlGroup7")
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.XtraScrollableControl9
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlGroup8
        '
        Me.BLayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem10})
        Me.BLayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup8.Name = "BLayoutControlGroup8"
        Me.BLayoutControlGroup8.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup8, "BLayoutControlGroup8")
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.XtraScrollableControl10
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlGroup9
        '
        Me.BLayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem11})
        Me.BLayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup9.Name = "BLayoutControlGroup9"
        Me.BLayoutControlGroup9.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup9, "BLayoutControlGroup9")
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.XtraScrollableControl11
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlGroup10
        '
        Me.BLayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem12})
        Me.BLayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup10.Name = "BLayoutControlGroup10"
        Me.BLayoutControlGroup10.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup10, "BLayoutControlGroup10")
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.XtraScrollableControl12
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'BLayoutControlGroup11
        '
        Me.BLayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem13})
        Me.BLayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup11.Name = "BLayoutControlGroup11"
        Me.BLayoutControlGroup11.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup11, "BLayoutControlGroup11")
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.XtraScrollableControl13
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BLayoutControlGroup12
        '
        Me.BLayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem14})
        Me.BLayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup12.Name = "BLayoutControlGroup12"
        Me.BLayoutControlGroup12.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup12, "BLayoutControlGroup12")
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.XtraScrollableControl14
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'BLayoutControlGroup13
        '
        Me.BLayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem15})
        Me.BLayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup13.Name = "BLayoutControlGroup13"
        Me.BLayoutControlGroup13.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup13, "BLayoutControlGroup13")
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.XtraScrollableControl15
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem15.TextVisible = False
        '
        'BLayoutControlGroup14
        '
        Me.BLayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem16})
        Me.BLayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup14.Name = "BLayoutControlGroup14"
        Me.BLayoutControlGroup14.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup14, "BLayoutControlGroup14")
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.XtraScrollableControl16
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem16.TextVisible = False
        '
        'BLayoutControlGroup15
        '
        Me.BLayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem18})
        Me.BLayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup15.Name = "BLayoutControlGroup15"
        Me.BLayoutControlGroup15.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup15, "BLayoutControlGroup15")
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.XtraScrollableControl17
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem18.TextVisible = False
        '
        'BLayoutControlGroup18
        '
        Me.BLayoutControlGroup18.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem21})
        Me.BLayoutControlGroup18.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup18.Name = "BLayoutControlGroup18"
        Me.BLayoutControlGroup18.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup18, "BLayoutControlGroup18")
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.XtraScrollableControl20
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem21.TextVisible = False
        '
        'BLayoutControlGroup16
        '
        Me.BLayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem19})
        Me.BLayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup16.Name = "BLayoutControlGroup16"
        Me.BLayoutControlGroup16.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Me.BLayoutControlGroup16, "BLayoutControlGroup16")
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.XtraScrollableControl18
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(992, 595)
        Me.BLayoutControlItem19.TextVisible = False
        '
        'BarButtonItemNapocetzHK
        '
        resources.ApplyResources(Me.BarButtonItemNapocetzHK, "BarButtonItemNapocetzHK")
        Me.BarButtonItemNapocetzHK.Id = 19
        Me.BarButtonItemNapocetzHK.ImageOptions.Image = My.Resources.Resources.autosum_16x16
        Me.BarButtonItemNapocetzHK.Name = "BarButtonItemNapocetzHK"
        '
        'BarButtonItemNapocetVlOrg
        '
        resources.ApplyResources(Me.BarButtonItemNapocetVlOrg, "BarButtonItemNapocetVlOrg")
        Me.BarButtonItemNapocetVlOrg.Id = 20
        Me.BarButtonItemNapocetVlOrg.ImageOptions.Image = My.Resources.Resources.BO_Organization
        Me.BarButtonItemNapocetVlOrg.Name = "BarButtonItemNapocetVlOrg"
        '
        'EditDanovePriznanieVykazJU_2025
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDanovePriznanieVykazJU_2025"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        Me.XtraScrollableControl20.ResumeLayout(False)
        CType(Me.BCs19r14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs19r1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs19dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl19.ResumeLayout(False)
        CType(Me.BCs16r8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r5s3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r4s3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r3s3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r2s3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r1s3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r5s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r4s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r3s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r2s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r1s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r5do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r5do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r5od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r5od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r4do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r4do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r4od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r4od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r3do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r3do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r3od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r3od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r2do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r2do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r2od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r2od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r1do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r1do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r1od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16r1od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16p1Cdic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl11.ResumeLayout(False)
        Me.XtraScrollableControl11.PerformLayout()
        CType(Me.BCs11r144.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs11r143.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs11r142.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs11r141.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs11r138.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs11r140.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs11r137.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs11r139.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs11r136.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs11r135.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs11r134.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs11r133.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs11r132.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs11dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl8.ResumeLayout(False)
        Me.XtraScrollableControl8.PerformLayout()
        CType(Me.BCs07tab3r19vydavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r17vydavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r16vydavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r15vydavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r14vydavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r13vydavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r12vydavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r11vydavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r10vydavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r19prijmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs08r080.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs08r079.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs08r078.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs08r077.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs08r075.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs08r074.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs08r073.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs08r072.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs08r071.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs08r070.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs08r069.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r18prijmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r17prijmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r16prijmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r15prijmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r14prijmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r13prijmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r12prijmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r11prijmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tab3r10prijmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs08dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl18.ResumeLayout(False)
        Me.XtraScrollableControl18.PerformLayout()
        CType(Me.BCs18vediemPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18datum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18datum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r01naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs18dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r01vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl17.ResumeLayout(False)
        Me.XtraScrollableControl17.PerformLayout()
        CType(Me.BCs17r28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r24naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r24vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r23naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r23vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r22naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r22vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r21vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r20vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r19vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs17dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditCestaNaUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl16.ResumeLayout(False)
        Me.XtraScrollableControl16.PerformLayout()
        CType(Me.BCs17r08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r06naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r06vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r05naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r05vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r04naklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r04vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r03vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r02vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16DIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs17r01vynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl15.ResumeLayout(False)
        Me.XtraScrollableControl15.PerformLayout()
        CType(Me.BCs16r10s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r10s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r09s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r09s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr09s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr09s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr09s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr09s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r09s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r08s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r08s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr08s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr08s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr08s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr08s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r08s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r07s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r07s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr07s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr07s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr07s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr07s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r07s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r06s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r06s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr06s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr06s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr06s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr06s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r05s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r04s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r03s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r02s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r01s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16R12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16R11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16R10s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16R06s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16R05s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16R05s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR05s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR05s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR05s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR05s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16R04s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16R04s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR04s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR04s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR04s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR04s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r03s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r03s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR03s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR03s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR03s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR03s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r02s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r02s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr02s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr02s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr02s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr02s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r01s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r01s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR01s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR01s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR01s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumR01s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs15dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl14.ResumeLayout(False)
        Me.XtraScrollableControl14.PerformLayout()
        CType(Me.BDs14datumr04s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs14datumr04s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs14datumr04s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs14datumr04s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs14r04s02narok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs14r04s03odpocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs14datumr03s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs14datumr03s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs14datumr03s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs14datumr03s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
End Namespace
