Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2024

    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Môže sa upravovať pomocou programu Windows Form Designer.  
    'Nepokúšajte sa upravovať pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2024))
        Me.BCs10par17Fr02s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr02s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr02s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17fr02s11.EnterIndex = 0
        Me.BCs10par17fr02s11.EnterStop = False
        Me.BCs10par17fr02s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17fr02s11, "BCs10par17fr02s11")
        Me.BCs10par17fr02s11.Name = "BCs10par17fr02s11"
        Me.BCs10par17fr02s11.NemenitDisabledColor = False
        Me.BCs10par17fr02s11.NezobrazovatKalkulacku = True
        Me.BCs10par17fr02s11.NezobrazovatNulu = False
        Me.BCs10par17fr02s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17fr02s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17fr02s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr01s21.EnterIndex = 0
        Me.BCs10par17Fr01s21.EnterStop = False
        Me.BCs10par17Fr01s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr01s21, "BCs10par17Fr01s21")
        Me.BCs10par17Fr01s21.Name = "BCs10par17Fr01s21"
        Me.BCs10par17Fr01s21.NemenitDisabledColor = False
        Me.BCs10par17Fr01s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr01s21.NezobrazovatNulu = False
        Me.BCs10par17Fr01s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr01s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr01s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr01s11.EnterIndex = 0
        Me.BCs10par17Fr01s11.EnterStop = False
        Me.BCs10par17Fr01s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr01s11, "BCs10par17Fr01s11")
        Me.BCs10par17Fr01s11.Name = "BCs10par17Fr01s11"
        Me.BCs10par17Fr01s11.NemenitDisabledColor = False
        Me.BCs10par17Fr01s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr01s11.NezobrazovatNulu = False
        Me.BCs10par17Fr01s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr01s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr01s11.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs10dic1, "BTs10dic1")
        Me.BTs10dic1.EnterIndex = 0
        Me.BTs10dic1.EnterStop = False
        Me.BTs10dic1.HodnotaAutomatickyPamatat = False
        Me.BTs10dic1.Name = "BTs10dic1"
        Me.BTs10dic1.NoUpAndDown = True
        Me.BTs10dic1.ReadOnlyKeepNormalColors = True
        Me.PictureBox101.Image = My.Resources.Resources.P11
        resources.ApplyResources(Me.PictureBox101, "PictureBox101")
        Me.PictureBox101.Name = "PictureBox101"
        Me.PictureBox101.TabStop = False
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1108, 647)
        Me.LayoutControlGroup1.TextVisible = False
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.Strana1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(1088, 627)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.Strana1, Me.Strana2, Me.Strana4, Me.BLayoutControlGroup2, Me.BLayoutControlGroup3, Me.BLayoutControlGroup4, Me.BLayoutControlGroup5, Me.BLayoutControlGroup6, Me.BLayoutControlGroup7, Me.BLayoutControlGroup8, Me.BLayoutControlGroup16, Me.BLayoutControlGroup9, Me.BLayoutControlGroup10, Me.BLayoutControlGroup11, Me.BLayoutControlGroup12, Me.BLayoutControlGroup13, Me.BLayoutControlGroup14, Me.BLayoutControlGroup15})
        Me.BLayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem12})
        Me.BLayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup10.Name = "BLayoutControlGroup10"
        Me.BLayoutControlGroup10.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup10, "BLayoutControlGroup10")
        Me.BLayoutControlItem12.Control = Me.XtraScrollableControl12
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem12.TextVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleLabelItem1, Me.LayoutControlItem6, Me.BLayoutControlItem17})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        Me.LayoutControlItem1.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1064, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(1064, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(70, 13)
        Me.SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutControlItem6.Control = Me.BCheckEditZamknuty
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1064, 504)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BLayoutControlItem17.Control = Me.ButtonEditCestaNaUlozenieXML
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(1064, 24)
        resources.ApplyResources(Me.BLayoutControlItem17, "BLayoutControlItem17")
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(143, 13)
        Me.Strana1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Strana1.Location = New System.Drawing.Point(0, 0)
        Me.Strana1.Name = "Strana1"
        Me.Strana1.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.Strana1, "Strana1")
        Me.BLayoutControlItem1.Control = Me.XtraScrollableControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        Me.Strana2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.Strana2.Location = New System.Drawing.Point(0, 0)
        Me.Strana2.Name = "Strana2"
        Me.Strana2.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.Strana2, "Strana2")
        Me.BLayoutControlItem2.Control = Me.XtraScrollableControl2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        Me.BLayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem13})
        Me.BLayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup11.Name = "BLayoutControlGroup11"
        Me.BLayoutControlGroup11.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup11, "BLayoutControlGroup11")
        Me.BLayoutControlItem13.Control = Me.XtraScrollableControl13
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem15.TextVisible = False
        Me.BLayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem16})
        Me.BLayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup14.Name = "BLayoutControlGroup14"
        Me.BLayoutControlGroup14.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup14, "BLayoutControlGroup14")
        Me.BLayoutControlItem16.Control = Me.XtraScrollableControl16
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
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
        Me.Name = "EditDanovePriznanieVykaz2024"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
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
    End Sub

End Class
End Namespace
