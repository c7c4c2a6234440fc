Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart19()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
        resources.ApplyResources(Me.BLayoutControlItem17, "BLayoutControlItem17")
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(143, 13)
        Me.Strana2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.Strana2.Location = New System.Drawing.Point(0, 0)
        Me.Strana2.Name = "Strana2"
        Me.Strana2.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.Strana2, "Strana2")
        Me.BLayoutControlItem2.Control = Me.XtraScrollableControl2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem2.TextVisible = False
        Me.Strana4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.Strana4.Location = New System.Drawing.Point(0, 0)
        Me.Strana4.Name = "Strana4"
        Me.Strana4.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.Strana4, "Strana4")
        Me.BLayoutControlItem3.Control = Me.XtraScrollableControl3
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem3.TextVisible = False
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        Me.BLayoutControlItem4.Control = Me.XtraScrollableControl4
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem4.TextVisible = False
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup3, "BLayoutControlGroup3")
        Me.BLayoutControlItem5.Control = Me.XtraScrollableControl5
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem5.TextVisible = False
        Me.BLayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem6})
        Me.BLayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup4.Name = "BLayoutControlGroup4"
        Me.BLayoutControlGroup4.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup4, "BLayoutControlGroup4")
        Me.BLayoutControlItem6.Control = Me.XtraScrollableControl6
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem6.TextVisible = False
        Me.BLayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem7})
        Me.BLayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup5.Name = "BLayoutControlGroup5"
        Me.BLayoutControlGroup5.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup5, "BLayoutControlGroup5")
        Me.BLayoutControlItem7.Control = Me.XtraScrollableControl7
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem7.TextVisible = False
        Me.BLayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem8})
        Me.BLayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup6.Name = "BLayoutControlGroup6"
        Me.BLayoutControlGroup6.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup6, "BLayoutControlGroup6")
        Me.BLayoutControlItem8.Control = Me.XtraScrollableControl8
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem8.TextVisible = False
        Me.BLayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem9})
        Me.BLayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup7.Name = "BLayoutControlGroup7"
        Me.BLayoutControlGroup7.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup7, "BLayoutControlGroup7")
        Me.BLayoutControlItem9.Control = Me.XtraScrollableControl9
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem9.TextVisible = False
        Me.BLayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem10})
        Me.BLayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup8.Name = "BLayoutControlGroup8"
        Me.BLayoutControlGroup8.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup8, "BLayoutControlGroup8")
        Me.BLayoutControlItem10.Control = Me.XtraScrollableControl10
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem10.TextVisible = False
        Me.BLayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup18})
        Me.BLayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup16.Name = "BLayoutControlGroup16"
        Me.BLayoutControlGroup16.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup16, "BLayoutControlGroup16")
        resources.ApplyResources(Me.BLayoutControlGroup18, "BLayoutControlGroup18")
        Me.BLayoutControlGroup18.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem19})
        Me.BLayoutControlGroup18.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup18.Name = "BLayoutControlGroup18"
        Me.BLayoutControlGroup18.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlGroup18.TextVisible = False
        Me.BLayoutControlItem19.Control = Me.XtraScrollableControl101
        resources.ApplyResources(Me.BLayoutControlItem19, "BLayoutControlItem19")
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(1040, 556)
        Me.BLayoutControlItem19.TextVisible = False
        Me.BLayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem11})
        Me.BLayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup9.Name = "BLayoutControlGroup9"
        Me.BLayoutControlGroup9.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup9, "BLayoutControlGroup9")
        Me.BLayoutControlItem11.Control = Me.XtraScrollableControl11
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem11.TextVisible = False
        Me.BLayoutControlGroup17.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem20})
        Me.BLayoutControlGroup17.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup17.Name = "BLayoutControlGroup17"
        Me.BLayoutControlGroup17.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup17, "BLayoutControlGroup17")
        Me.BLayoutControlItem20.Control = Me.XtraScrollableControl18
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem20.TextVisible = False
        Me.BLayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem12})
        Me.BLayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup10.Name = "BLayoutControlGroup10"
        Me.BLayoutControlGroup10.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup10, "BLayoutControlGroup10")
        Me.BLayoutControlItem12.Control = Me.XtraScrollableControl12
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem12.TextVisible = False
        Me.BLayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem13})
        Me.BLayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup11.Name = "BLayoutControlGroup11"
        Me.BLayoutControlGroup11.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup11, "BLayoutControlGroup11")
        Me.BLayoutControlItem13.Control = Me.XtraScrollableControl13
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem13.TextVisible = False
        Me.BLayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem14})
        Me.BLayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup12.Name = "BLayoutControlGroup12"
        Me.BLayoutControlGroup12.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup12, "BLayoutControlGroup12")
        Me.BLayoutControlItem14.Control = Me.XtraScrollableControl14
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem14.TextVisible = False
        Me.BLayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem15})
        Me.BLayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup13.Name = "BLayoutControlGroup13"
        Me.BLayoutControlGroup13.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup13, "BLayoutControlGroup13")
        Me.BLayoutControlItem15.Control = Me.XtraScrollableControl15
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem15.TextVisible = False
        Me.BLayoutControlGroup19.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem21})
        Me.BLayoutControlGroup19.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup19.Name = "BLayoutControlGroup19"
        Me.BLayoutControlGroup19.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup19, "BLayoutControlGroup19")
        Me.BLayoutControlItem21.Control = Me.XtraScrollableControl19
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem21.TextVisible = False
        Me.BLayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem16})
        Me.BLayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup14.Name = "BLayoutControlGroup14"
        Me.BLayoutControlGroup14.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup14, "BLayoutControlGroup14")
        Me.BLayoutControlItem16.Control = Me.XtraScrollableControl16
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem16.TextVisible = False
        Me.BLayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem18})
        Me.BLayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup15.Name = "BLayoutControlGroup15"
        Me.BLayoutControlGroup15.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup15, "BLayoutControlGroup15")
        Me.BLayoutControlItem18.Control = Me.XtraScrollableControl17
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem18.TextVisible = False
        resources.ApplyResources(Me.BarButtonItemNapocetzHK, "BarButtonItemNapocetzHK")
        Me.BarButtonItemNapocetzHK.Id = 19
        Me.BarButtonItemNapocetzHK.ImageOptions.Image = My.Resources.Resources.autosum_16x16
        Me.BarButtonItemNapocetzHK.Name = "BarButtonItemNapocetzHK"
        resources.ApplyResources(Me.BarButtonItemNapocetVlOrg, "BarButtonItemNapocetVlOrg")
        Me.BarButtonItemNapocetVlOrg.Id = 20
        Me.BarButtonItemNapocetVlOrg.ImageOptions.Image = My.Resources.Resources.BO_Organization
        Me.BarButtonItemNapocetVlOrg.Name = "BarButtonItemNapocetVlOrg"
        resources.ApplyResources(Me.BarButtonItemNapocetzHK1, "BarButtonItemNapocetzHK1")
        Me.BarButtonItemNapocetzHK1.Id = 19
        Me.BarButtonItemNapocetzHK1.Name = "BarButtonItemNapocetzHK1"
        resources.ApplyResources(Me.BarButtonItemNapocetVlOrg1, "BarButtonItemNapocetVlOrg1")
        Me.BarButtonItemNapocetVlOrg1.Id = 20
        Me.BarButtonItemNapocetVlOrg1.Name = "BarButtonItemNapocetVlOrg1"
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDanovePriznanieVykaz2025"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        Me.XtraScrollableControl19.ResumeLayout(False)
        CType(Me.BCs18r8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r5s3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r4s3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r3s3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r2s3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r1s3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r5s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r4s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r3s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r2s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs18r1s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r5Do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r5Do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r5Od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r5Od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r4Do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r4Do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r4Od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r4Od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r3Do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r3Do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r3Od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r3Od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r2Do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r2Do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r2Od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r2Od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r1Do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r1Do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r1Od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs18r1Od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl18.ResumeLayout(False)
        CType(Me.BCr9s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr14s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr13s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr12s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr14s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr13s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr12s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr11s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr11s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr10s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr10s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr9s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr8s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr8s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr7s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr7s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr6s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr6s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr5s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr5s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr3s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr3s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr2s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr2s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr1s2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCr1s1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl17.ResumeLayout(False)
        CType(Me.BTs17dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3meno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3cislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3obec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3psc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3forma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel3ico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16prijimatel3suma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16prijimatel3poradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2obec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2psc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2cislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2meno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2forma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel2ico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16prijimatel2suma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16prijimatel2poradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1obec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1psc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1cislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1meno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1forma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16prijimatel1ico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16prijimatel1suma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16prijimatel1poradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditCestaNaUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl16.ResumeLayout(False)
        CType(Me.BCs16r12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r10s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r10s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r10s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r09s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r09s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r09s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r08s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r08s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r08s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r07s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r07s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r07s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r06s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r06s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r06s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r05s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r05s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r05s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r04s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r04s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r04s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r03s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r03s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r03s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r02s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r02s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r02s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r01s04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r01s03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs16r01s02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr09s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr09s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr09s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr09s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr08s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr08s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr08s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr08s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr07s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr07s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr07s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr07s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr06s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr06s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr06s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr06s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr05s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr05s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr05s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr05s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr04s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr04s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr04s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr04s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr03s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr03s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr03s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr03s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr02s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr02s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr02s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr02s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr01s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr01s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr01s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr01s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs16dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl15.ResumeLayout(False)
        CType(Me.BTs15cieleProjektu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs15ciele.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15R09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15R08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15R07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15R06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15R05s03odpocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15R05s02narok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR05s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR05s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR05s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR05s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15R04s03odpocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15R04s02narok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR04s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR04s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR04s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR04s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15r03s03odpocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15r03s02narok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR03s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR03s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR03s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR03s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15r02s03odpocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15r02s02narok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumr02s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumr02s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumr02s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumr02s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15r01s03odpocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15r01s02narok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR01s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR01s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR01s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumR01s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumRealizacie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs15datumRealizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15pocetProjektov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs15projektCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs15dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl14.ResumeLayout(False)
        CType(Me.BCs14par13r03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs14par13cislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs14par13r02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs14par13softver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs14par13r01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs14dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl13.ResumeLayout(False)
        CType(Me.BTs13iban.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BChs13ziadamUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BChs13ziadamPoukazkou.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BChs13ziadamPreplatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BChs13ziadam17g.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs13datumstatutar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs13datumstatutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
