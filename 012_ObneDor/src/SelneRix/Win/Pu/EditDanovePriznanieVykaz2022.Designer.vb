Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2022
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2022))
        Me.BCs11podielyR05s2.NezobrazovatKalkulacku = True
        Me.BCs11podielyR05s2.NezobrazovatNulu = False
        CType(Me.BCs11podielyR05s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR05s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11podielyR05s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR05s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11podielyR04s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR04s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11podielyR04s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR04s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11podielyR03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11podielyR02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11podielyR01.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11par17Fr31.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr31.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11par17Fr30.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr30.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11par17Fr29.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr29.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11par17Fr28.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr28.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11par17Fr27.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr27.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11par17Fr26.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr26.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11par17Fr25.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr25.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs11par17Fr24.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11par17Fr24.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11par17Fr24.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs11dic, "BTs11dic")
        Me.BTs11dic.EnterIndex = 0
        Me.BTs11dic.EnterStop = False
        Me.BTs11dic.HodnotaAutomatickyPamatat = False
        Me.BTs11dic.MenuManager = Me.BarManagerEdit
        Me.BTs11dic.Name = "BTs11dic"
        Me.BTs11dic.NoUpAndDown = True
        Me.BTs11dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox11.Image = My.Resources.Resources.dppo22_11
        resources.ApplyResources(Me.PictureBox11, "PictureBox11")
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabStop = False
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
        Me.BCs10par17Fr23.EnterIndex = 0
        Me.BCs10par17Fr23.EnterStop = False
        Me.BCs10par17Fr23.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr23, "BCs10par17Fr23")
        Me.BCs10par17Fr23.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr23.Name = "BCs10par17Fr23"
        Me.BCs10par17Fr23.NemenitDisabledColor = False
        Me.BCs10par17Fr23.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr23.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr23.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr23.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr23.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr22.EnterIndex = 0
        Me.BCs10par17Fr22.EnterStop = False
        Me.BCs10par17Fr22.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr22, "BCs10par17Fr22")
        Me.BCs10par17Fr22.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr22.Name = "BCs10par17Fr22"
        Me.BCs10par17Fr22.NemenitDisabledColor = False
        Me.BCs10par17Fr22.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr22.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr22.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr22.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr22.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr21.EnterIndex = 0
        Me.BCs10par17Fr21.EnterStop = False
        Me.BCs10par17Fr21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr21, "BCs10par17Fr21")
        Me.BCs10par17Fr21.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr21.Name = "BCs10par17Fr21"
        Me.BCs10par17Fr21.NemenitDisabledColor = False
        Me.BCs10par17Fr21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr21.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr21.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr20.EnterIndex = 0
        Me.BCs10par17Fr20.EnterStop = False
        Me.BCs10par17Fr20.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr20, "BCs10par17Fr20")
        Me.BCs10par17Fr20.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr20.Name = "BCs10par17Fr20"
        Me.BCs10par17Fr20.NemenitDisabledColor = False
        Me.BCs10par17Fr20.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr20.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr20.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr20.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr20.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr19s2.EnterIndex = 0
        Me.BCs10par17Fr19s2.EnterStop = False
        Me.BCs10par17Fr19s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr19s2, "BCs10par17Fr19s2")
        Me.BCs10par17Fr19s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr19s2.Name = "BCs10par17Fr19s2"
        Me.BCs10par17Fr19s2.NemenitDisabledColor = False
        Me.BCs10par17Fr19s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr19s2.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr19s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr19s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr19s2.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr19s1, "BCs10par17Fr19s1")
        Me.BCs10par17Fr19s1.EnterIndex = 0
        Me.BCs10par17Fr19s1.EnterStop = False
        Me.BCs10par17Fr19s1.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr19s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr19s1.Name = "BCs10par17Fr19s1"
        Me.BCs10par17Fr19s1.NemenitDisabledColor = False
        Me.BCs10par17Fr19s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr19s1.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr19s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr19s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr19s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr18s2.EnterIndex = 0
        Me.BCs10par17Fr18s2.EnterStop = False
        Me.BCs10par17Fr18s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr18s2, "BCs10par17Fr18s2")
        Me.BCs10par17Fr18s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr18s2.Name = "BCs10par17Fr18s2"
        Me.BCs10par17Fr18s2.NemenitDisabledColor = False
        Me.BCs10par17Fr18s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr18s2.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr18s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr18s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr18s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr18s1.EnterIndex = 0
        Me.BCs10par17Fr18s1.EnterStop = False
        Me.BCs10par17Fr18s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr18s1, "BCs10par17Fr18s1")
        Me.BCs10par17Fr18s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr18s1.Name = "BCs10par17Fr18s1"
        Me.BCs10par17Fr18s1.NemenitDisabledColor = False
        Me.BCs10par17Fr18s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr18s1.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr18s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr18s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr18s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr17s2.EnterIndex = 0
        Me.BCs10par17Fr17s2.EnterStop = False
        Me.BCs10par17Fr17s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr17s2, "BCs10par17Fr17s2")
        Me.BCs10par17Fr17s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr17s2.Name = "BCs10par17Fr17s2"
        Me.BCs10par17Fr17s2.NemenitDisabledColor = False
        Me.BCs10par17Fr17s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr17s2.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr17s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr17s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr17s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr17s1.EnterIndex = 0
        Me.BCs10par17Fr17s1.EnterStop = False
        Me.BCs10par17Fr17s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr17s1, "BCs10par17Fr17s1")
        Me.BCs10par17Fr17s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr17s1.Name = "BCs10par17Fr17s1"
        Me.BCs10par17Fr17s1.NemenitDisabledColor = False
        Me.BCs10par17Fr17s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr17s1.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr17s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr17s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr17s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr16s2.EnterIndex = 0
        Me.BCs10par17Fr16s2.EnterStop = False
        Me.BCs10par17Fr16s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr16s2, "BCs10par17Fr16s2")
        Me.BCs10par17Fr16s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr16s2.Name = "BCs10par17Fr16s2"
        Me.BCs10par17Fr16s2.NemenitDisabledColor = False
        Me.BCs10par17Fr16s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr16s2.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr16s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr16s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr16s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr16s1.EnterIndex = 0
        Me.BCs10par17Fr16s1.EnterStop = False
        Me.BCs10par17Fr16s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr16s1, "BCs10par17Fr16s1")
        Me.BCs10par17Fr16s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr16s1.Name = "BCs10par17Fr16s1"
        Me.BCs10par17Fr16s1.NemenitDisabledColor = False
        Me.BCs10par17Fr16s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr16s1.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr16s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr16s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr16s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr15s2.EnterIndex = 0
        Me.BCs10par17Fr15s2.EnterStop = False
        Me.BCs10par17Fr15s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr15s2, "BCs10par17Fr15s2")
        Me.BCs10par17Fr15s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr15s2.Name = "BCs10par17Fr15s2"
        Me.BCs10par17Fr15s2.NemenitDisabledColor = False
        Me.BCs10par17Fr15s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr15s2.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr15s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr15s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr15s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr15s1.EnterIndex = 0
        Me.BCs10par17Fr15s1.EnterStop = False
        Me.BCs10par17Fr15s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr15s1, "BCs10par17Fr15s1")
        Me.BCs10par17Fr15s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr15s1.Name = "BCs10par17Fr15s1"
        Me.BCs10par17Fr15s1.NemenitDisabledColor = False
        Me.BCs10par17Fr15s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr15s1.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr15s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr15s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr15s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr14s2.EnterIndex = 0
        Me.BCs10par17Fr14s2.EnterStop = False
        Me.BCs10par17Fr14s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr14s2, "BCs10par17Fr14s2")
        Me.BCs10par17Fr14s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr14s2.Name = "BCs10par17Fr14s2"
        Me.BCs10par17Fr14s2.NemenitDisabledColor = False
        Me.BCs10par17Fr14s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr14s2.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr14s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr14s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr14s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr14s1.EnterIndex = 0
        Me.BCs10par17Fr14s1.EnterStop = False
        Me.BCs10par17Fr14s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr14s1, "BCs10par17Fr14s1")
        Me.BCs10par17Fr14s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr14s1.Name = "BCs10par17Fr14s1"
        Me.BCs10par17Fr14s1.NemenitDisabledColor = False
        Me.BCs10par17Fr14s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr14s1.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr14s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr14s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr14s1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr13, "BCs10par17Fr13")
        Me.BCs10par17Fr13.EnterIndex = 0
        Me.BCs10par17Fr13.EnterStop = False
        Me.BCs10par17Fr13.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr13.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr13.Name = "BCs10par17Fr13"
        Me.BCs10par17Fr13.NemenitDisabledColor = False
        Me.BCs10par17Fr13.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr13.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr13.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr13.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr13.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr12, "BCs10par17Fr12")
        Me.BCs10par17Fr12.EnterIndex = 0
        Me.BCs10par17Fr12.EnterStop = False
        Me.BCs10par17Fr12.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr12.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr12.Name = "BCs10par17Fr12"
        Me.BCs10par17Fr12.NemenitDisabledColor = False
        Me.BCs10par17Fr12.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr12.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr12.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr12.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr11.EnterIndex = 0
        Me.BCs10par17Fr11.EnterStop = False
        Me.BCs10par17Fr11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr11, "BCs10par17Fr11")
        Me.BCs10par17Fr11.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr11.Name = "BCs10par17Fr11"
        Me.BCs10par17Fr11.NemenitDisabledColor = False
        Me.BCs10par17Fr11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr11.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr11.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr10.EnterIndex = 0
        Me.BCs10par17Fr10.EnterStop = False
        Me.BCs10par17Fr10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr10, "BCs10par17Fr10")
        Me.BCs10par17Fr10.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr10.Name = "BCs10par17Fr10"
        Me.BCs10par17Fr10.NemenitDisabledColor = False
        Me.BCs10par17Fr10.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr10.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr10.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr10.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr09.EnterIndex = 0
        Me.BCs10par17Fr09.EnterStop = False
        Me.BCs10par17Fr09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr09, "BCs10par17Fr09")
        Me.BCs10par17Fr09.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr09.Name = "BCs10par17Fr09"
        Me.BCs10par17Fr09.NemenitDisabledColor = False
        Me.BCs10par17Fr09.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr09.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr09.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr09.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr08.EnterIndex = 0
        Me.BCs10par17Fr08.EnterStop = False
        Me.BCs10par17Fr08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr08, "BCs10par17Fr08")
        Me.BCs10par17Fr08.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr08.Name = "BCs10par17Fr08"
        Me.BCs10par17Fr08.NemenitDisabledColor = False
        Me.BCs10par17Fr08.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr08.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr08.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr08.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr07.EnterIndex = 0
        Me.BCs10par17Fr07.EnterStop = False
        Me.BCs10par17Fr07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr07, "BCs10par17Fr07")
        Me.BCs10par17Fr07.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr07.Name = "BCs10par17Fr07"
        Me.BCs10par17Fr07.NemenitDisabledColor = False
        Me.BCs10par17Fr07.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr07.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr07.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr07.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr06s2, "BCs10par17Fr06s2")
        Me.BCs10par17Fr06s2.EnterIndex = 0
        Me.BCs10par17Fr06s2.EnterStop = False
        Me.BCs10par17Fr06s2.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr06s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr06s2.Name = "BCs10par17Fr06s2"
        Me.BCs10par17Fr06s2.NemenitDisabledColor = False
        Me.BCs10par17Fr06s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr06s2.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr06s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr06s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr06s2.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr06s1, "BCs10par17Fr06s1")
        Me.BCs10par17Fr06s1.EnterIndex = 0
        Me.BCs10par17Fr06s1.EnterStop = False
        Me.BCs10par17Fr06s1.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr06s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr06s1.Name = "BCs10par17Fr06s1"
        Me.BCs10par17Fr06s1.NemenitDisabledColor = False
        Me.BCs10par17Fr06s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr06s1.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr06s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr06s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr06s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr05s2.EnterIndex = 0
        Me.BCs10par17Fr05s2.EnterStop = False
        Me.BCs10par17Fr05s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr05s2, "BCs10par17Fr05s2")
        Me.BCs10par17Fr05s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr05s2.Name = "BCs10par17Fr05s2"
        Me.BCs10par17Fr05s2.NemenitDisabledColor = False
        Me.BCs10par17Fr05s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr05s2.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr05s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr05s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr05s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr05s1.EnterIndex = 0
        Me.BCs10par17Fr05s1.EnterStop = False
        Me.BCs10par17Fr05s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr05s1, "BCs10par17Fr05s1")
        Me.BCs10par17Fr05s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr05s1.Name = "BCs10par17Fr05s1"
        Me.BCs10par17Fr05s1.NemenitDisabledColor = False
        Me.BCs10par17Fr05s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr05s1.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr05s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr05s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr05s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr04s2.EnterIndex = 0
        Me.BCs10par17Fr04s2.EnterStop = False
        Me.BCs10par17Fr04s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr04s2, "BCs10par17Fr04s2")
        Me.BCs10par17Fr04s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr04s2.Name = "BCs10par17Fr04s2"
        Me.BCs10par17Fr04s2.NemenitDisabledColor = False
        Me.BCs10par17Fr04s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr04s2.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr04s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr04s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr04s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr04s1.EnterIndex = 0
        Me.BCs10par17Fr04s1.EnterStop = False
        Me.BCs10par17Fr04s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr04s1, "BCs10par17Fr04s1")
        Me.BCs10par17Fr04s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr04s1.Name = "BCs10par17Fr04s1"
        Me.BCs10par17Fr04s1.NemenitDisabledColor = False
        Me.BCs10par17Fr04s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr04s1.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr04s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr04s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr04s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr03s2.EnterIndex = 0
        Me.BCs10par17Fr03s2.EnterStop = False
        Me.BCs10par17Fr03s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr03s2, "BCs10par17Fr03s2")
        Me.BCs10par17Fr03s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr03s2.Name = "BCs10par17Fr03s2"
        Me.BCs10par17Fr03s2.NemenitDisabledColor = False
        Me.BCs10par17Fr03s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr03s2.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr03s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr03s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr03s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr03s1.EnterIndex = 0
        Me.BCs10par17Fr03s1.EnterStop = False
        Me.BCs10par17Fr03s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr03s1, "BCs10par17Fr03s1")
        Me.BCs10par17Fr03s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr03s1.Name = "BCs10par17Fr03s1"
        Me.BCs10par17Fr03s1.NemenitDisabledColor = False
        Me.BCs10par17Fr03s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr03s1.NezobrazovatNulu = False

    End Sub

End Class

End Namespace
