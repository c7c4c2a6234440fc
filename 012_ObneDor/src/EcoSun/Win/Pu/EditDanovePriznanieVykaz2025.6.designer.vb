Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025
  Inherits ObneDor.Fw.Win._frmEditDetail

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponentPart9()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
    Me.BCs11podielyR04s1.NemenitDisabledColor = False
    Me.BCs11podielyR04s1.NezobrazovatKalkulacku = True
    Me.BCs11podielyR04s1.NezobrazovatNulu = False
    Me.BCs11podielyR04s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR04s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs11podielyR04s1.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs11podielyR03.EnterIndex = 0
    Me.BCs11podielyR03.EnterStop = False
    Me.BCs11podielyR03.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs11podielyR03, "BCs11podielyR03")
    Me.BCs11podielyR03.MenuManager = Me.BarManagerEdit
    Me.BCs11podielyR03.Name = "BCs11podielyR03"
    Me.BCs11podielyR03.NemenitDisabledColor = False
    Me.BCs11podielyR03.NezobrazovatKalkulacku = True
    Me.BCs11podielyR03.NezobrazovatNulu = False
    Me.BCs11podielyR03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs11podielyR03.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs11podielyR02.EnterIndex = 0
    Me.BCs11podielyR02.EnterStop = False
    Me.BCs11podielyR02.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs11podielyR02, "BCs11podielyR02")
    Me.BCs11podielyR02.MenuManager = Me.BarManagerEdit
    Me.BCs11podielyR02.Name = "BCs11podielyR02"
    Me.BCs11podielyR02.NemenitDisabledColor = False
    Me.BCs11podielyR02.NezobrazovatKalkulacku = True
    Me.BCs11podielyR02.NezobrazovatNulu = False
    Me.BCs11podielyR02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs11podielyR02.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs11podielyR01.EnterIndex = 0
    Me.BCs11podielyR01.EnterStop = False
    Me.BCs11podielyR01.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs11podielyR01, "BCs11podielyR01")
    Me.BCs11podielyR01.MenuManager = Me.BarManagerEdit
    Me.BCs11podielyR01.Name = "BCs11podielyR01"
    Me.BCs11podielyR01.NemenitDisabledColor = False
    Me.BCs11podielyR01.NezobrazovatKalkulacku = True
    Me.BCs11podielyR01.NezobrazovatNulu = False
    Me.BCs11podielyR01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs11podielyR01.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs11par17Fr31.EnterIndex = 0
    Me.BCs11par17Fr31.EnterStop = False
    Me.BCs11par17Fr31.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs11par17Fr31, "BCs11par17Fr31")
    Me.BCs11par17Fr31.MenuManager = Me.BarManagerEdit
    Me.BCs11par17Fr31.Name = "BCs11par17Fr31"
    Me.BCs11par17Fr31.NemenitDisabledColor = False
    Me.BCs11par17Fr31.NezobrazovatKalkulacku = True
    Me.BCs11par17Fr31.NezobrazovatNulu = False
    Me.BCs11par17Fr31.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr31.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs11par17Fr31.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs11par17Fr30.EnterIndex = 0
    Me.BCs11par17Fr30.EnterStop = False
    Me.BCs11par17Fr30.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs11par17Fr30, "BCs11par17Fr30")
    Me.BCs11par17Fr30.MenuManager = Me.BarManagerEdit
    Me.BCs11par17Fr30.Name = "BCs11par17Fr30"
    Me.BCs11par17Fr30.NemenitDisabledColor = False
    Me.BCs11par17Fr30.NezobrazovatKalkulacku = True
    Me.BCs11par17Fr30.NezobrazovatNulu = False
    Me.BCs11par17Fr30.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr30.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs11par17Fr30.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs11par17Fr29.EnterIndex = 0
    Me.BCs11par17Fr29.EnterStop = False
    Me.BCs11par17Fr29.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs11par17Fr29, "BCs11par17Fr29")
    Me.BCs11par17Fr29.MenuManager = Me.BarManagerEdit
    Me.BCs11par17Fr29.Name = "BCs11par17Fr29"
    Me.BCs11par17Fr29.NemenitDisabledColor = False
    Me.BCs11par17Fr29.NezobrazovatKalkulacku = True
    Me.BCs11par17Fr29.NezobrazovatNulu = False
    Me.BCs11par17Fr29.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr29.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs11par17Fr29.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs11par17Fr28.EnterIndex = 0
    Me.BCs11par17Fr28.EnterStop = False
    Me.BCs11par17Fr28.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs11par17Fr28, "BCs11par17Fr28")
    Me.BCs11par17Fr28.MenuManager = Me.BarManagerEdit
    Me.BCs11par17Fr28.Name = "BCs11par17Fr28"
    Me.BCs11par17Fr28.NemenitDisabledColor = False
    Me.BCs11par17Fr28.NezobrazovatKalkulacku = True
    Me.BCs11par17Fr28.NezobrazovatNulu = False
    Me.BCs11par17Fr28.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr28.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs11par17Fr28.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs11par17Fr27.EnterIndex = 0
    Me.BCs11par17Fr27.EnterStop = False
    Me.BCs11par17Fr27.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs11par17Fr27, "BCs11par17Fr27")
    Me.BCs11par17Fr27.MenuManager = Me.BarManagerEdit
    Me.BCs11par17Fr27.Name = "BCs11par17Fr27"
    Me.BCs11par17Fr27.NemenitDisabledColor = False
    Me.BCs11par17Fr27.NezobrazovatKalkulacku = True
    Me.BCs11par17Fr27.NezobrazovatNulu = False
    Me.BCs11par17Fr27.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr27.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs11par17Fr27.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs11par17Fr26.EnterIndex = 0
    Me.BCs11par17Fr26.EnterStop = False
    Me.BCs11par17Fr26.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs11par17Fr26, "BCs11par17Fr26")
    Me.BCs11par17Fr26.MenuManager = Me.BarManagerEdit
    Me.BCs11par17Fr26.Name = "BCs11par17Fr26"
    Me.BCs11par17Fr26.NemenitDisabledColor = False
    Me.BCs11par17Fr26.NezobrazovatKalkulacku = True
    Me.BCs11par17Fr26.NezobrazovatNulu = False
    Me.BCs11par17Fr26.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr26.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs11par17Fr26.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs11par17Fr25.EnterIndex = 0
    Me.BCs11par17Fr25.EnterStop = False
    Me.BCs11par17Fr25.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs11par17Fr25, "BCs11par17Fr25")
    Me.BCs11par17Fr25.MenuManager = Me.BarManagerEdit
    Me.BCs11par17Fr25.Name = "BCs11par17Fr25"
    Me.BCs11par17Fr25.NemenitDisabledColor = False
    Me.BCs11par17Fr25.NezobrazovatKalkulacku = True
    Me.BCs11par17Fr25.NezobrazovatNulu = False
    Me.BCs11par17Fr25.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr25.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs11par17Fr25.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs11par17Fr24.EnterIndex = 0
    Me.BCs11par17Fr24.EnterStop = False
    Me.BCs11par17Fr24.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs11par17Fr24, "BCs11par17Fr24")
    Me.BCs11par17Fr24.MenuManager = Me.BarManagerEdit
    Me.BCs11par17Fr24.Name = "BCs11par17Fr24"
    Me.BCs11par17Fr24.NemenitDisabledColor = False
    Me.BCs11par17Fr24.NezobrazovatKalkulacku = True
    Me.BCs11par17Fr24.NezobrazovatNulu = False
    Me.BCs11par17Fr24.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr24.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs11par17Fr24.ZobrazovatNulyZaDesCiarkou = False
    resources.ApplyResources(Me.BTs11dic, "BTs11dic")
    Me.BTs11dic.EnterIndex = 0
    Me.BTs11dic.EnterStop = False
    Me.BTs11dic.HodnotaAutomatickyPamatat = False
    Me.BTs11dic.MenuManager = Me.BarManagerEdit
    Me.BTs11dic.Name = "BTs11dic"
    Me.BTs11dic.NoUpAndDown = True
    Me.BTs11dic.ReadOnlyKeepNormalColors = True
    Me.PictureBox11.Image = My.Resources.Resources.PO2025_12
    resources.ApplyResources(Me.PictureBox11, "PictureBox11")
    Me.PictureBox11.Name = "PictureBox11"
    Me.PictureBox11.TabStop = False
    Me.XtraScrollableControl10.Controls.Add(Me.BCs09tabIr18vplyv)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs09tabIr17vplyv)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs09tabIr16vplyv)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs09tabIr15vplyv)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs09tabIr14vplyv)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs09tabIr13vplyv)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs09tabIr12vplyv)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs09tabIr11vplyv)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr18Stat)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr17Stat)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr16Stat)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr15Stat)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr14Stat)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr13Stat)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr12Stat)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr11Stat)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr18nazov)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr17nazov)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr16nazov)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr15nazov)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr14nazov)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr13nazov)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr12nazov)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr11nazov)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr18druh)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr17druh)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr16druh)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr15druh)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr14druh)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr13druh)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr12druh)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabIr11druh)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs09tabJtin)
    Me.XtraScrollableControl10.Controls.Add(Me.BDs09tabJdatumDo)
    Me.XtraScrollableControl10.Controls.Add(Me.BDs09tabJdatumOd)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs09tabJr2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs09tabJr1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10lr4)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10lr3)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10lr2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10lr1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr5s5)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr5s4)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr1s5)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr1s4)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr1s3)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr4s5)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr3s5)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr2s5)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr4s4)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr3s4)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr2s4)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr4s3)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr3s3)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr2s3)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr4s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr3s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr2s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10kr1s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BDs10kr4s1do)
    Me.XtraScrollableControl10.Controls.Add(Me.BDs10kr4s1od)
    Me.XtraScrollableControl10.Controls.Add(Me.BDs10kr3s1do)
    Me.XtraScrollableControl10.Controls.Add(Me.BDs10kr3s1od)
    Me.XtraScrollableControl10.Controls.Add(Me.BDs10kr2s1do)
    Me.XtraScrollableControl10.Controls.Add(Me.BDs10kr2s1od)
    Me.XtraScrollableControl10.Controls.Add(Me.BDs10kr1s1do)
    Me.XtraScrollableControl10.Controls.Add(Me.BDs10kr1s1od)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr23)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr22)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr21)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr20)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr19s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr19s1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr18s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr18s1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr17s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr17s1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr16s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr16s1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr15s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr15s1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr14s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr14s1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr13)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr12)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr11)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr10)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr09)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr08)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr07)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr06s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr06s1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr05s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr05s1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr04s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr04s1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr03s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr03s1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr02s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17fr02s1)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr01s2)
    Me.XtraScrollableControl10.Controls.Add(Me.BCs10par17Fr01s1)
    Me.XtraScrollableControl10.Controls.Add(Me.BTs10dic)
    Me.XtraScrollableControl10.Controls.Add(Me.PictureBox10)
    resources.ApplyResources(Me.XtraScrollableControl10, "XtraScrollableControl10")
    Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
    Me.BCs09tabIr18vplyv.EnterIndex = 0
    Me.BCs09tabIr18vplyv.EnterStop = False
    Me.BCs09tabIr18vplyv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs09tabIr18vplyv, "BCs09tabIr18vplyv")
    Me.BCs09tabIr18vplyv.MenuManager = Me.BarManagerEdit
    Me.BCs09tabIr18vplyv.Name = "BCs09tabIr18vplyv"
    Me.BCs09tabIr18vplyv.NemenitDisabledColor = False
    Me.BCs09tabIr18vplyv.NezobrazovatKalkulacku = True
    Me.BCs09tabIr18vplyv.NezobrazovatNulu = False
    Me.BCs09tabIr18vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr18vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs09tabIr18vplyv.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs09tabIr17vplyv.EnterIndex = 0
    Me.BCs09tabIr17vplyv.EnterStop = False
    Me.BCs09tabIr17vplyv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs09tabIr17vplyv, "BCs09tabIr17vplyv")
    Me.BCs09tabIr17vplyv.MenuManager = Me.BarManagerEdit
    Me.BCs09tabIr17vplyv.Name = "BCs09tabIr17vplyv"
    Me.BCs09tabIr17vplyv.NemenitDisabledColor = False
    Me.BCs09tabIr17vplyv.NezobrazovatKalkulacku = True
    Me.BCs09tabIr17vplyv.NezobrazovatNulu = False
    Me.BCs09tabIr17vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr17vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs09tabIr17vplyv.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs09tabIr16vplyv.EnterIndex = 0
    Me.BCs09tabIr16vplyv.EnterStop = False
    Me.BCs09tabIr16vplyv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs09tabIr16vplyv, "BCs09tabIr16vplyv")
    Me.BCs09tabIr16vplyv.MenuManager = Me.BarManagerEdit
    Me.BCs09tabIr16vplyv.Name = "BCs09tabIr16vplyv"
    Me.BCs09tabIr16vplyv.NemenitDisabledColor = False
    Me.BCs09tabIr16vplyv.NezobrazovatKalkulacku = True
    Me.BCs09tabIr16vplyv.NezobrazovatNulu = False
    Me.BCs09tabIr16vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr16vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs09tabIr16vplyv.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs09tabIr15vplyv.EnterIndex = 0
    Me.BCs09tabIr15vplyv.EnterStop = False
    Me.BCs09tabIr15vplyv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs09tabIr15vplyv, "BCs09tabIr15vplyv")
    Me.BCs09tabIr15vplyv.MenuManager = Me.BarManagerEdit
    Me.BCs09tabIr15vplyv.Name = "BCs09tabIr15vplyv"
    Me.BCs09tabIr15vplyv.NemenitDisabledColor = False
    Me.BCs09tabIr15vplyv.NezobrazovatKalkulacku = True
    Me.BCs09tabIr15vplyv.NezobrazovatNulu = False
    Me.BCs09tabIr15vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr15vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs09tabIr15vplyv.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs09tabIr14vplyv.EnterIndex = 0
    Me.BCs09tabIr14vplyv.EnterStop = False
    Me.BCs09tabIr14vplyv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs09tabIr14vplyv, "BCs09tabIr14vplyv")
    Me.BCs09tabIr14vplyv.MenuManager = Me.BarManagerEdit
    Me.BCs09tabIr14vplyv.Name = "BCs09tabIr14vplyv"
    Me.BCs09tabIr14vplyv.NemenitDisabledColor = False
    Me.BCs09tabIr14vplyv.NezobrazovatKalkulacku = True
    Me.BCs09tabIr14vplyv.NezobrazovatNulu = False
    Me.BCs09tabIr14vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr14vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs09tabIr14vplyv.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs09tabIr13vplyv.EnterIndex = 0
    Me.BCs09tabIr13vplyv.EnterStop = False
    Me.BCs09tabIr13vplyv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs09tabIr13vplyv, "BCs09tabIr13vplyv")
    Me.BCs09tabIr13vplyv.MenuManager = Me.BarManagerEdit
    Me.BCs09tabIr13vplyv.Name = "BCs09tabIr13vplyv"
    Me.BCs09tabIr13vplyv.NemenitDisabledColor = False
    Me.BCs09tabIr13vplyv.NezobrazovatKalkulacku = True
    Me.BCs09tabIr13vplyv.NezobrazovatNulu = False
    Me.BCs09tabIr13vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr13vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs09tabIr13vplyv.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs09tabIr12vplyv.EnterIndex = 0
    Me.BCs09tabIr12vplyv.EnterStop = False
    Me.BCs09tabIr12vplyv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs09tabIr12vplyv, "BCs09tabIr12vplyv")
    Me.BCs09tabIr12vplyv.MenuManager = Me.BarManagerEdit
    Me.BCs09tabIr12vplyv.Name = "BCs09tabIr12vplyv"
    Me.BCs09tabIr12vplyv.NemenitDisabledColor = False
    Me.BCs09tabIr12vplyv.NezobrazovatKalkulacku = True
    Me.BCs09tabIr12vplyv.NezobrazovatNulu = False
    Me.BCs09tabIr12vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr12vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs09tabIr12vplyv.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs09tabIr11vplyv.EnterIndex = 0
    Me.BCs09tabIr11vplyv.EnterStop = False
    Me.BCs09tabIr11vplyv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs09tabIr11vplyv, "BCs09tabIr11vplyv")
    Me.BCs09tabIr11vplyv.MenuManager = Me.BarManagerEdit
    Me.BCs09tabIr11vplyv.Name = "BCs09tabIr11vplyv"
    Me.BCs09tabIr11vplyv.NemenitDisabledColor = False
    Me.BCs09tabIr11vplyv.NezobrazovatKalkulacku = True
    Me.BCs09tabIr11vplyv.NezobrazovatNulu = False
    Me.BCs09tabIr11vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr11vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs09tabIr11vplyv.ZobrazovatNulyZaDesCiarkou = False
    Me.BTs09tabIr18Stat.EnterIndex = 0
    Me.BTs09tabIr18Stat.EnterStop = False
    Me.BTs09tabIr18Stat.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr18Stat, "BTs09tabIr18Stat")
    Me.BTs09tabIr18Stat.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr18Stat.Name = "BTs09tabIr18Stat"
    Me.BTs09tabIr18Stat.NoUpAndDown = True
    Me.BTs09tabIr18Stat.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr17Stat.EnterIndex = 0
    Me.BTs09tabIr17Stat.EnterStop = False
    Me.BTs09tabIr17Stat.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr17Stat, "BTs09tabIr17Stat")
    Me.BTs09tabIr17Stat.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr17Stat.Name = "BTs09tabIr17Stat"
    Me.BTs09tabIr17Stat.NoUpAndDown = True
    Me.BTs09tabIr17Stat.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr16Stat.EnterIndex = 0
    Me.BTs09tabIr16Stat.EnterStop = False
    Me.BTs09tabIr16Stat.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr16Stat, "BTs09tabIr16Stat")
    Me.BTs09tabIr16Stat.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr16Stat.Name = "BTs09tabIr16Stat"
    Me.BTs09tabIr16Stat.NoUpAndDown = True
    Me.BTs09tabIr16Stat.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr15Stat.EnterIndex = 0
    Me.BTs09tabIr15Stat.EnterStop = False
    Me.BTs09tabIr15Stat.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr15Stat, "BTs09tabIr15Stat")
    Me.BTs09tabIr15Stat.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr15Stat.Name = "BTs09tabIr15Stat"
    Me.BTs09tabIr15Stat.NoUpAndDown = True
    Me.BTs09tabIr15Stat.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr14Stat.EnterIndex = 0
    Me.BTs09tabIr14Stat.EnterStop = False
    Me.BTs09tabIr14Stat.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr14Stat, "BTs09tabIr14Stat")
    Me.BTs09tabIr14Stat.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr14Stat.Name = "BTs09tabIr14Stat"
    Me.BTs09tabIr14Stat.NoUpAndDown = True
    Me.BTs09tabIr14Stat.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr13Stat.EnterIndex = 0
    Me.BTs09tabIr13Stat.EnterStop = False
    Me.BTs09tabIr13Stat.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr13Stat, "BTs09tabIr13Stat")
    Me.BTs09tabIr13Stat.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr13Stat.Name = "BTs09tabIr13Stat"
    Me.BTs09tabIr13Stat.NoUpAndDown = True
    Me.BTs09tabIr13Stat.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr12Stat.EnterIndex = 0
    Me.BTs09tabIr12Stat.EnterStop = False
    Me.BTs09tabIr12Stat.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr12Stat, "BTs09tabIr12Stat")
    Me.BTs09tabIr12Stat.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr12Stat.Name = "BTs09tabIr12Stat"
    Me.BTs09tabIr12Stat.NoUpAndDown = True
    Me.BTs09tabIr12Stat.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr11Stat.EnterIndex = 0
    Me.BTs09tabIr11Stat.EnterStop = False
    Me.BTs09tabIr11Stat.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr11Stat, "BTs09tabIr11Stat")
    Me.BTs09tabIr11Stat.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr11Stat.Name = "BTs09tabIr11Stat"
    Me.BTs09tabIr11Stat.NoUpAndDown = True
    Me.BTs09tabIr11Stat.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr18nazov.EnterIndex = 0
    Me.BTs09tabIr18nazov.EnterStop = False
    Me.BTs09tabIr18nazov.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr18nazov, "BTs09tabIr18nazov")
    Me.BTs09tabIr18nazov.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr18nazov.Name = "BTs09tabIr18nazov"
    Me.BTs09tabIr18nazov.NoUpAndDown = True
    Me.BTs09tabIr18nazov.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr17nazov.EnterIndex = 0
    Me.BTs09tabIr17nazov.EnterStop = False
    Me.BTs09tabIr17nazov.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr17nazov, "BTs09tabIr17nazov")
    Me.BTs09tabIr17nazov.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr17nazov.Name = "BTs09tabIr17nazov"
    Me.BTs09tabIr17nazov.NoUpAndDown = True
    Me.BTs09tabIr17nazov.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr16nazov.EnterIndex = 0
    Me.BTs09tabIr16nazov.EnterStop = False
    Me.BTs09tabIr16nazov.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr16nazov, "BTs09tabIr16nazov")
    Me.BTs09tabIr16nazov.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr16nazov.Name = "BTs09tabIr16nazov"
    Me.BTs09tabIr16nazov.NoUpAndDown = True
    Me.BTs09tabIr16nazov.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr15nazov.EnterIndex = 0
    Me.BTs09tabIr15nazov.EnterStop = False
    Me.BTs09tabIr15nazov.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr15nazov, "BTs09tabIr15nazov")
    Me.BTs09tabIr15nazov.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr15nazov.Name = "BTs09tabIr15nazov"
    Me.BTs09tabIr15nazov.NoUpAndDown = True
    Me.BTs09tabIr15nazov.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr14nazov.EnterIndex = 0
    Me.BTs09tabIr14nazov.EnterStop = False
    Me.BTs09tabIr14nazov.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr14nazov, "BTs09tabIr14nazov")
    Me.BTs09tabIr14nazov.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr14nazov.Name = "BTs09tabIr14nazov"
    Me.BTs09tabIr14nazov.NoUpAndDown = True
    Me.BTs09tabIr14nazov.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr13nazov.EnterIndex = 0
    Me.BTs09tabIr13nazov.EnterStop = False
    Me.BTs09tabIr13nazov.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr13nazov, "BTs09tabIr13nazov")
    Me.BTs09tabIr13nazov.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr13nazov.Name = "BTs09tabIr13nazov"
    Me.BTs09tabIr13nazov.NoUpAndDown = True
    Me.BTs09tabIr13nazov.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr12nazov.EnterIndex = 0
    Me.BTs09tabIr12nazov.EnterStop = False
    Me.BTs09tabIr12nazov.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr12nazov, "BTs09tabIr12nazov")
    Me.BTs09tabIr12nazov.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr12nazov.Name = "BTs09tabIr12nazov"
    Me.BTs09tabIr12nazov.NoUpAndDown = True
    Me.BTs09tabIr12nazov.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr11nazov.EnterIndex = 0
    Me.BTs09tabIr11nazov.EnterStop = False
    Me.BTs09tabIr11nazov.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr11nazov, "BTs09tabIr11nazov")
    Me.BTs09tabIr11nazov.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr11nazov.Name = "BTs09tabIr11nazov"
    Me.BTs09tabIr11nazov.NoUpAndDown = True
    Me.BTs09tabIr11nazov.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr18druh.EnterIndex = 0
    Me.BTs09tabIr18druh.EnterStop = False
    Me.BTs09tabIr18druh.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr18druh, "BTs09tabIr18druh")
    Me.BTs09tabIr18druh.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr18druh.Name = "BTs09tabIr18druh"
    Me.BTs09tabIr18druh.NoUpAndDown = True
    Me.BTs09tabIr18druh.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr17druh.EnterIndex = 0
    Me.BTs09tabIr17druh.EnterStop = False
    Me.BTs09tabIr17druh.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr17druh, "BTs09tabIr17druh")
    Me.BTs09tabIr17druh.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr17druh.Name = "BTs09tabIr17druh"
    Me.BTs09tabIr17druh.NoUpAndDown = True
    Me.BTs09tabIr17druh.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr16druh.EnterIndex = 0
    Me.BTs09tabIr16druh.EnterStop = False
    Me.BTs09tabIr16druh.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr16druh, "BTs09tabIr16druh")
    Me.BTs09tabIr16druh.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr16druh.Name = "BTs09tabIr16druh"
    Me.BTs09tabIr16druh.NoUpAndDown = True
    Me.BTs09tabIr16druh.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr15druh.EnterIndex = 0
    Me.BTs09tabIr15druh.EnterStop = False
    Me.BTs09tabIr15druh.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr15druh, "BTs09tabIr15druh")
    Me.BTs09tabIr15druh.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr15druh.Name = "BTs09tabIr15druh"
    Me.BTs09tabIr15druh.NoUpAndDown = True
    Me.BTs09tabIr15druh.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr14druh.EnterIndex = 0
    Me.BTs09tabIr14druh.EnterStop = False
    Me.BTs09tabIr14druh.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr14druh, "BTs09tabIr14druh")
    Me.BTs09tabIr14druh.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr14druh.Name = "BTs09tabIr14druh"
    Me.BTs09tabIr14druh.NoUpAndDown = True
    Me.BTs09tabIr14druh.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr13druh.EnterIndex = 0
    Me.BTs09tabIr13druh.EnterStop = False
    Me.BTs09tabIr13druh.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr13druh, "BTs09tabIr13druh")
    Me.BTs09tabIr13druh.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr13druh.Name = "BTs09tabIr13druh"
    Me.BTs09tabIr13druh.NoUpAndDown = True
    Me.BTs09tabIr13druh.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr12druh.EnterIndex = 0
    Me.BTs09tabIr12druh.EnterStop = False
    Me.BTs09tabIr12druh.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr12druh, "BTs09tabIr12druh")
    Me.BTs09tabIr12druh.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr12druh.Name = "BTs09tabIr12druh"
    Me.BTs09tabIr12druh.NoUpAndDown = True
    Me.BTs09tabIr12druh.ReadOnlyKeepNormalColors = True
    Me.BTs09tabIr11druh.EnterIndex = 0
    Me.BTs09tabIr11druh.EnterStop = False
    Me.BTs09tabIr11druh.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabIr11druh, "BTs09tabIr11druh")
    Me.BTs09tabIr11druh.MenuManager = Me.BarManagerEdit
    Me.BTs09tabIr11druh.Name = "BTs09tabIr11druh"
    Me.BTs09tabIr11druh.NoUpAndDown = True
    Me.BTs09tabIr11druh.ReadOnlyKeepNormalColors = True
    Me.BTs09tabJtin.EnterIndex = 0
    Me.BTs09tabJtin.EnterStop = False
    Me.BTs09tabJtin.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTs09tabJtin, "BTs09tabJtin")
    Me.BTs09tabJtin.MenuManager = Me.BarManagerEdit
    Me.BTs09tabJtin.Name = "BTs09tabJtin"
    Me.BTs09tabJtin.NoUpAndDown = True
    Me.BTs09tabJtin.ReadOnlyKeepNormalColors = True
    resources.ApplyResources(Me.BDs09tabJdatumDo, "BDs09tabJdatumDo")
    Me.BDs09tabJdatumDo.EnterIndex = 0
    Me.BDs09tabJdatumDo.EnterStop = False
    Me.BDs09tabJdatumDo.HodnotaAutomatickyPamatat = False
    Me.BDs09tabJdatumDo.MenuManager = Me.BarManagerEdit
    Me.BDs09tabJdatumDo.Name = "BDs09tabJdatumDo"
    Me.BDs09tabJdatumDo.NoUpAndDown = True
    Me.BDs09tabJdatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabJdatumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BDs09tabJdatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabJdatumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BDs09tabJdatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
    Me.BDs09tabJdatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
    resources.ApplyResources(Me.BDs09tabJdatumOd, "BDs09tabJdatumOd")
    Me.BDs09tabJdatumOd.EnterIndex = 0
    Me.BDs09tabJdatumOd.EnterStop = False
    Me.BDs09tabJdatumOd.HodnotaAutomatickyPamatat = False
    Me.BDs09tabJdatumOd.MenuManager = Me.BarManagerEdit
    Me.BDs09tabJdatumOd.Name = "BDs09tabJdatumOd"
    Me.BDs09tabJdatumOd.NoUpAndDown = True
    Me.BDs09tabJdatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabJdatumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BDs09tabJdatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabJdatumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BDs09tabJdatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
    Me.BDs09tabJdatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
    Me.BCs09tabJr2.EnterIndex = 0
    Me.BCs09tabJr2.EnterStop = False
    Me.BCs09tabJr2.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs09tabJr2, "BCs09tabJr2")
    Me.BCs09tabJr2.MenuManager = Me.BarManagerEdit
    Me.BCs09tabJr2.Name = "BCs09tabJr2"
    Me.BCs09tabJr2.NemenitDisabledColor = False
    Me.BCs09tabJr2.NezobrazovatKalkulacku = True
    Me.BCs09tabJr2.NezobrazovatNulu = False
    Me.BCs09tabJr2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabJr2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCs09tabJr2.ZobrazovatNulyZaDesCiarkou = False
    Me.BCs09tabJr1.EnterIndex = 0
    Me.BCs09tabJr1.EnterStop = False
    Me.BCs09tabJr1.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCs09tabJr1, "BCs09tabJr1")
    Me.BCs09tabJr1.MenuManager = Me.BarManagerEdit
    Me.BCs09tabJr1.Name = "BCs09tabJr1"
    Me.BCs09tabJr1.NemenitDisabledColor = False
    Me.BCs09tabJr1.NezobrazovatKalkulacku = True
    Me.BCs09tabJr1.NezobrazovatNulu = False
  End Sub

End Class

End Namespace
