Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2024))
        Me.BTs12prijimatelPravna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelPravna, "BTs12prijimatelPravna")
        Me.BTs12prijimatelPravna.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelPravna.Name = "BTs12prijimatelPravna"
        Me.BTs12prijimatelPravna.NoUpAndDown = True
        Me.BTs12prijimatelPravna.ReadOnlyKeepNormalColors = True
        Me.BTs12prijimatelICO.EnterIndex = 0
        Me.BTs12prijimatelICO.EnterStop = False
        Me.BTs12prijimatelICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelICO, "BTs12prijimatelICO")
        Me.BTs12prijimatelICO.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelICO.Name = "BTs12prijimatelICO"
        Me.BTs12prijimatelICO.NoUpAndDown = True
        Me.BTs12prijimatelICO.ReadOnlyKeepNormalColors = True
        Me.BCs12prijimatel1suma.EnterIndex = 0
        Me.BCs12prijimatel1suma.EnterStop = False
        Me.BCs12prijimatel1suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12prijimatel1suma, "BCs12prijimatel1suma")
        Me.BCs12prijimatel1suma.MenuManager = Me.BarManagerEdit
        Me.BCs12prijimatel1suma.Name = "BCs12prijimatel1suma"
        Me.BCs12prijimatel1suma.NemenitDisabledColor = False
        Me.BCs12prijimatel1suma.NezobrazovatKalkulacku = True
        Me.BCs12prijimatel1suma.NezobrazovatNulu = False
        Me.BCs12prijimatel1suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12prijimatel1suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12prijimatel1suma.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12c4r5.EnterIndex = 0
        Me.BCs12c4r5.EnterStop = False
        Me.BCs12c4r5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r5, "BCs12c4r5")
        Me.BCs12c4r5.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r5.Name = "BCs12c4r5"
        Me.BCs12c4r5.NemenitDisabledColor = False
        Me.BCs12c4r5.NezobrazovatKalkulacku = True
        Me.BCs12c4r5.NezobrazovatNulu = False
        Me.BCs12c4r5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12c4r4.EnterIndex = 0
        Me.BCs12c4r4.EnterStop = False
        Me.BCs12c4r4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r4, "BCs12c4r4")
        Me.BCs12c4r4.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r4.Name = "BCs12c4r4"
        Me.BCs12c4r4.NemenitDisabledColor = False
        Me.BCs12c4r4.NezobrazovatKalkulacku = True
        Me.BCs12c4r4.NezobrazovatNulu = False
        Me.BCs12c4r4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12c4r3.EnterIndex = 0
        Me.BCs12c4r3.EnterStop = False
        Me.BCs12c4r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r3, "BCs12c4r3")
        Me.BCs12c4r3.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r3.Name = "BCs12c4r3"
        Me.BCs12c4r3.NemenitDisabledColor = False
        Me.BCs12c4r3.NezobrazovatKalkulacku = True
        Me.BCs12c4r3.NezobrazovatNulu = False
        Me.BCs12c4r3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12c4r2.EnterIndex = 0
        Me.BCs12c4r2.EnterStop = False
        Me.BCs12c4r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r2, "BCs12c4r2")
        Me.BCs12c4r2.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r2.Name = "BCs12c4r2"
        Me.BCs12c4r2.NemenitDisabledColor = False
        Me.BCs12c4r2.NezobrazovatKalkulacku = True
        Me.BCs12c4r2.NezobrazovatNulu = False
        Me.BCs12c4r2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12c4r1.EnterIndex = 0
        Me.BCs12c4r1.EnterStop = False
        Me.BCs12c4r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r1, "BCs12c4r1")
        Me.BCs12c4r1.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r1.Name = "BCs12c4r1"
        Me.BCs12c4r1.NemenitDisabledColor = False
        Me.BCs12c4r1.NezobrazovatKalkulacku = True
        Me.BCs12c4r1.NezobrazovatNulu = False
        Me.BCs12c4r1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r1.ZobrazovatNulyZaDesCiarkou = False
        Me.BChs12c4suhlas.EnterIndex = 0
        Me.BChs12c4suhlas.EnterStop = False
        Me.BChs12c4suhlas.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs12c4suhlas, "BChs12c4suhlas")
        Me.BChs12c4suhlas.MenuManager = Me.BarManagerEdit
        Me.BChs12c4suhlas.Name = "BChs12c4suhlas"
        Me.BChs12c4suhlas.Properties.Caption = resources.GetString("BChs12c4suhlas.Properties.Caption")
        Me.BChs12c4par50.EnterIndex = 0
        Me.BChs12c4par50.EnterStop = False
        Me.BChs12c4par50.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs12c4par50, "BChs12c4par50")
        Me.BChs12c4par50.MenuManager = Me.BarManagerEdit
        Me.BChs12c4par50.Name = "BChs12c4par50"
        Me.BChs12c4par50.Properties.Caption = resources.GetString("BChs12c4par50.Properties.Caption")
        resources.ApplyResources(Me.BTs12dic, "BTs12dic")
        Me.BTs12dic.EnterIndex = 0
        Me.BTs12dic.EnterStop = False
        Me.BTs12dic.HodnotaAutomatickyPamatat = False
        Me.BTs12dic.MenuManager = Me.BarManagerEdit
        Me.BTs12dic.Name = "BTs12dic"
        Me.BTs12dic.NoUpAndDown = True
        Me.BTs12dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox12.Image = My.Resources.Resources.P13
        resources.ApplyResources(Me.PictureBox12, "PictureBox12")
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabStop = False
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR09)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR08)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR07)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR06s2)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR06s1)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR05s2)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR05s1)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR04s2)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR04s1)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR03)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR02)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR01)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr31)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr30)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr29)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr28)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr27)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr26)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr25)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr24)
        Me.XtraScrollableControl11.Controls.Add(Me.BTs11dic)
        Me.XtraScrollableControl11.Controls.Add(Me.PictureBox11)
        resources.ApplyResources(Me.XtraScrollableControl11, "XtraScrollableControl11")
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.BCs11podielyR09.EnterIndex = 0
        Me.BCs11podielyR09.EnterStop = False
        Me.BCs11podielyR09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR09, "BCs11podielyR09")
        Me.BCs11podielyR09.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR09.Name = "BCs11podielyR09"
        Me.BCs11podielyR09.NemenitDisabledColor = False
        Me.BCs11podielyR09.NezobrazovatKalkulacku = True
        Me.BCs11podielyR09.NezobrazovatNulu = False
        Me.BCs11podielyR09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR09.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs11podielyR08.EnterIndex = 0
        Me.BCs11podielyR08.EnterStop = False
        Me.BCs11podielyR08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR08, "BCs11podielyR08")
        Me.BCs11podielyR08.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR08.Name = "BCs11podielyR08"
        Me.BCs11podielyR08.NemenitDisabledColor = False
        Me.BCs11podielyR08.NezobrazovatKalkulacku = True
        Me.BCs11podielyR08.NezobrazovatNulu = False
        Me.BCs11podielyR08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR08.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs11podielyR07.EnterIndex = 0
        Me.BCs11podielyR07.EnterStop = False
        Me.BCs11podielyR07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR07, "BCs11podielyR07")
        Me.BCs11podielyR07.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR07.Name = "BCs11podielyR07"
        Me.BCs11podielyR07.NemenitDisabledColor = False
        Me.BCs11podielyR07.NezobrazovatKalkulacku = True
        Me.BCs11podielyR07.NezobrazovatNulu = False
        Me.BCs11podielyR07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR07.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs11podielyR06s2.EnterIndex = 0
        Me.BCs11podielyR06s2.EnterStop = False
        Me.BCs11podielyR06s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR06s2, "BCs11podielyR06s2")
        Me.BCs11podielyR06s2.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR06s2.Name = "BCs11podielyR06s2"
        Me.BCs11podielyR06s2.NemenitDisabledColor = False
        Me.BCs11podielyR06s2.NezobrazovatKalkulacku = True
        Me.BCs11podielyR06s2.NezobrazovatNulu = False
        Me.BCs11podielyR06s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR06s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR06s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs11podielyR06s1.EnterIndex = 0
        Me.BCs11podielyR06s1.EnterStop = False
        Me.BCs11podielyR06s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR06s1, "BCs11podielyR06s1")
        Me.BCs11podielyR06s1.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR06s1.Name = "BCs11podielyR06s1"
        Me.BCs11podielyR06s1.NemenitDisabledColor = False
        Me.BCs11podielyR06s1.NezobrazovatKalkulacku = True
        Me.BCs11podielyR06s1.NezobrazovatNulu = False
        Me.BCs11podielyR06s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR06s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR06s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs11podielyR05s2.EnterIndex = 0
        Me.BCs11podielyR05s2.EnterStop = False
        Me.BCs11podielyR05s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR05s2, "BCs11podielyR05s2")
        Me.BCs11podielyR05s2.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR05s2.Name = "BCs11podielyR05s2"
        Me.BCs11podielyR05s2.NemenitDisabledColor = False
        Me.BCs11podielyR05s2.NezobrazovatKalkulacku = True
        Me.BCs11podielyR05s2.NezobrazovatNulu = False
        Me.BCs11podielyR05s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR05s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR05s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs11podielyR05s1.EnterIndex = 0
        Me.BCs11podielyR05s1.EnterStop = False
        Me.BCs11podielyR05s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR05s1, "BCs11podielyR05s1")
        Me.BCs11podielyR05s1.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR05s1.Name = "BCs11podielyR05s1"
        Me.BCs11podielyR05s1.NemenitDisabledColor = False
        Me.BCs11podielyR05s1.NezobrazovatKalkulacku = True
        Me.BCs11podielyR05s1.NezobrazovatNulu = False
        Me.BCs11podielyR05s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR05s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR05s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs11podielyR04s2.EnterIndex = 0
        Me.BCs11podielyR04s2.EnterStop = False
        Me.BCs11podielyR04s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR04s2, "BCs11podielyR04s2")
        Me.BCs11podielyR04s2.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR04s2.Name = "BCs11podielyR04s2"
        Me.BCs11podielyR04s2.NemenitDisabledColor = False
        Me.BCs11podielyR04s2.NezobrazovatKalkulacku = True
        Me.BCs11podielyR04s2.NezobrazovatNulu = False
        Me.BCs11podielyR04s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR04s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR04s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs11podielyR04s1.EnterIndex = 0
        Me.BCs11podielyR04s1.EnterStop = False
        Me.BCs11podielyR04s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR04s1, "BCs11podielyR04s1")
        Me.BCs11podielyR04s1.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR04s1.Name = "BCs11podielyR04s1"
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
        Me.PictureBox11.Image = My.Resources.Resources.P12
        resources.ApplyResources(Me.PictureBox11, "PictureBox11")
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabStop = False
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10lr5)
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
        Me.BCs10lr5.EnterIndex = 0
        Me.BCs10lr5.EnterStop = False
        Me.BCs10lr5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10lr5, "BCs10lr5")
        Me.BCs10lr5.MenuManager = Me.BarManagerEdit
        Me.BCs10lr5.Name = "BCs10lr5"
        Me.BCs10lr5.NemenitDisabledColor = False
        Me.BCs10lr5.NezobrazovatKalkulacku = True
        Me.BCs10lr5.NezobrazovatNulu = False
        Me.BCs10lr5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10lr5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10lr5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10lr4.EnterIndex = 0
        Me.BCs10lr4.EnterStop = False
        Me.BCs10lr4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10lr4, "BCs10lr4")
        Me.BCs10lr4.MenuManager = Me.BarManagerEdit
        Me.BCs10lr4.Name = "BCs10lr4"
        Me.BCs10lr4.NemenitDisabledColor = False
        Me.BCs10lr4.NezobrazovatKalkulacku = True
        Me.BCs10lr4.NezobrazovatNulu = False
        Me.BCs10lr4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10lr4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10lr4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10lr3.EnterIndex = 0
        Me.BCs10lr3.EnterStop = False
        Me.BCs10lr3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10lr3, "BCs10lr3")
        Me.BCs10lr3.MenuManager = Me.BarManagerEdit
        Me.BCs10lr3.Name = "BCs10lr3"
        Me.BCs10lr3.NemenitDisabledColor = False
        Me.BCs10lr3.NezobrazovatKalkulacku = True
        Me.BCs10lr3.NezobrazovatNulu = False
        Me.BCs10lr3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10lr3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10lr3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10lr2.EnterIndex = 0
        Me.BCs10lr2.EnterStop = False
        Me.BCs10lr2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10lr2, "BCs10lr2")
        Me.BCs10lr2.MenuManager = Me.BarManagerEdit
        Me.BCs10lr2.Name = "BCs10lr2"
        Me.BCs10lr2.NemenitDisabledColor = False
        Me.BCs10lr2.NezobrazovatKalkulacku = True
        Me.BCs10lr2.NezobrazovatNulu = False
        Me.BCs10lr2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10lr2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10lr2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10lr1.EnterIndex = 0
        Me.BCs10lr1.EnterStop = False
        Me.BCs10lr1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10lr1, "BCs10lr1")
        Me.BCs10lr1.MenuManager = Me.BarManagerEdit
        Me.BCs10lr1.Name = "BCs10lr1"
        Me.BCs10lr1.NemenitDisabledColor = False
        Me.BCs10lr1.NezobrazovatKalkulacku = True
        Me.BCs10lr1.NezobrazovatNulu = False
        Me.BCs10lr1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10lr1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10lr1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr5s5.EnterIndex = 0
        Me.BCs10kr5s5.EnterStop = False
        Me.BCs10kr5s5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr5s5, "BCs10kr5s5")
        Me.BCs10kr5s5.MenuManager = Me.BarManagerEdit
        Me.BCs10kr5s5.Name = "BCs10kr5s5"
        Me.BCs10kr5s5.NemenitDisabledColor = False
        Me.BCs10kr5s5.NezobrazovatKalkulacku = True
        Me.BCs10kr5s5.NezobrazovatNulu = False
        Me.BCs10kr5s5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr5s5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr5s5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr5s4.EnterIndex = 0
        Me.BCs10kr5s4.EnterStop = False
        Me.BCs10kr5s4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr5s4, "BCs10kr5s4")
        Me.BCs10kr5s4.MenuManager = Me.BarManagerEdit
        Me.BCs10kr5s4.Name = "BCs10kr5s4"
        Me.BCs10kr5s4.NemenitDisabledColor = False
        Me.BCs10kr5s4.NezobrazovatKalkulacku = True
        Me.BCs10kr5s4.NezobrazovatNulu = False
        Me.BCs10kr5s4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr5s4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr5s4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr1s5.EnterIndex = 0
        Me.BCs10kr1s5.EnterStop = False
        Me.BCs10kr1s5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr1s5, "BCs10kr1s5")
        Me.BCs10kr1s5.MenuManager = Me.BarManagerEdit
        Me.BCs10kr1s5.Name = "BCs10kr1s5"
        Me.BCs10kr1s5.NemenitDisabledColor = False
        Me.BCs10kr1s5.NezobrazovatKalkulacku = True
        Me.BCs10kr1s5.NezobrazovatNulu = False
        Me.BCs10kr1s5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr1s5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr1s5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr1s4.EnterIndex = 0
        Me.BCs10kr1s4.EnterStop = False
        Me.BCs10kr1s4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr1s4, "BCs10kr1s4")
        Me.BCs10kr1s4.MenuManager = Me.BarManagerEdit
        Me.BCs10kr1s4.Name = "BCs10kr1s4"
        Me.BCs10kr1s4.NemenitDisabledColor = False
        Me.BCs10kr1s4.NezobrazovatKalkulacku = True
        Me.BCs10kr1s4.NezobrazovatNulu = False
        Me.BCs10kr1s4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr1s4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr1s4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr1s3.EnterIndex = 0
        Me.BCs10kr1s3.EnterStop = False
        Me.BCs10kr1s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr1s3, "BCs10kr1s3")
        Me.BCs10kr1s3.MenuManager = Me.BarManagerEdit
        Me.BCs10kr1s3.Name = "BCs10kr1s3"
        Me.BCs10kr1s3.NemenitDisabledColor = False
        Me.BCs10kr1s3.NezobrazovatKalkulacku = True
        Me.BCs10kr1s3.NezobrazovatNulu = False
        Me.BCs10kr1s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr1s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr1s3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr4s5.EnterIndex = 0
        Me.BCs10kr4s5.EnterStop = False
        Me.BCs10kr4s5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr4s5, "BCs10kr4s5")
        Me.BCs10kr4s5.MenuManager = Me.BarManagerEdit
        Me.BCs10kr4s5.Name = "BCs10kr4s5"
        Me.BCs10kr4s5.NemenitDisabledColor = False
        Me.BCs10kr4s5.NezobrazovatKalkulacku = True
        Me.BCs10kr4s5.NezobrazovatNulu = False
        Me.BCs10kr4s5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr4s5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr4s5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr3s5.EnterIndex = 0
        Me.BCs10kr3s5.EnterStop = False
        Me.BCs10kr3s5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr3s5, "BCs10kr3s5")
        Me.BCs10kr3s5.MenuManager = Me.BarManagerEdit
        Me.BCs10kr3s5.Name = "BCs10kr3s5"
    End Sub

End Class
End Namespace
