Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer 
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU))
        Me.BCs07tab3r14prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r14prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r14prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r14prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r13prijmy.EnterIndex = 0
        Me.BCs07tab3r13prijmy.EnterStop = False
        Me.BCs07tab3r13prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r13prijmy, "BCs07tab3r13prijmy")
        Me.BCs07tab3r13prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r13prijmy.Name = "BCs07tab3r13prijmy"
        Me.BCs07tab3r13prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r13prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r13prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r13prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r13prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r13prijmy.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs07tab3r12prijmy, "BCs07tab3r12prijmy")
        Me.BCs07tab3r12prijmy.EnterIndex = 0
        Me.BCs07tab3r12prijmy.EnterStop = False
        Me.BCs07tab3r12prijmy.HodnotaAutomatickyPamatat = False
        Me.BCs07tab3r12prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r12prijmy.Name = "BCs07tab3r12prijmy"
        Me.BCs07tab3r12prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r12prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r12prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r12prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r12prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r12prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r11prijmy.EnterIndex = 0
        Me.BCs07tab3r11prijmy.EnterStop = False
        Me.BCs07tab3r11prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r11prijmy, "BCs07tab3r11prijmy")
        Me.BCs07tab3r11prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r11prijmy.Name = "BCs07tab3r11prijmy"
        Me.BCs07tab3r11prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r11prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r11prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r11prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r11prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r11prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r10prijmy.EnterIndex = 0
        Me.BCs07tab3r10prijmy.EnterStop = False
        Me.BCs07tab3r10prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r10prijmy, "BCs07tab3r10prijmy")
        Me.BCs07tab3r10prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r10prijmy.Name = "BCs07tab3r10prijmy"
        Me.BCs07tab3r10prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r10prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r10prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r10prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r10prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r10prijmy.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs08dic, "BTs08dic")
        Me.BTs08dic.EnterIndex = 0
        Me.BTs08dic.EnterStop = False
        Me.BTs08dic.HodnotaAutomatickyPamatat = False
        Me.BTs08dic.MenuManager = Me.BarManagerEdit
        Me.BTs08dic.Name = "BTs08dic"
        Me.BTs08dic.NoUpAndDown = True
        Me.BTs08dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox8.Image = My.Resources.Resources.dpfob23_08
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r09vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r08vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r07vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r06vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r05vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r04vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r03vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r02vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r12prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r09prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r08prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r07prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r06prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r05prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r04prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r03prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r02prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r01prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tab3r01vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06r068)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06s067)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06r066)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r11vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r10vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r09vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r11prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r10prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r09prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r08vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r07vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r06vydavky)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r08prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r07prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tab2r06prijmy)
        Me.XtraScrollableControl7.Controls.Add(Me.BTs07dic)
        Me.XtraScrollableControl7.Controls.Add(Me.PictureBox7)
        resources.ApplyResources(Me.XtraScrollableControl7, "XtraScrollableControl7")
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.BCs07tab3r09vydavky.EnterIndex = 0
        Me.BCs07tab3r09vydavky.EnterStop = False
        Me.BCs07tab3r09vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r09vydavky, "BCs07tab3r09vydavky")
        Me.BCs07tab3r09vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r09vydavky.Name = "BCs07tab3r09vydavky"
        Me.BCs07tab3r09vydavky.NemenitDisabledColor = False
        Me.BCs07tab3r09vydavky.NezobrazovatKalkulacku = True
        Me.BCs07tab3r09vydavky.NezobrazovatNulu = False
        CType(Me.BCs07tab3r09vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r09vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r09vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r08vydavky.EnterIndex = 0
        Me.BCs07tab3r08vydavky.EnterStop = False
        Me.BCs07tab3r08vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r08vydavky, "BCs07tab3r08vydavky")
        Me.BCs07tab3r08vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r08vydavky.Name = "BCs07tab3r08vydavky"
        Me.BCs07tab3r08vydavky.NemenitDisabledColor = False
        Me.BCs07tab3r08vydavky.NezobrazovatKalkulacku = True
        Me.BCs07tab3r08vydavky.NezobrazovatNulu = False
        CType(Me.BCs07tab3r08vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r08vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r08vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r07vydavky.EnterIndex = 0
        Me.BCs07tab3r07vydavky.EnterStop = False
        Me.BCs07tab3r07vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r07vydavky, "BCs07tab3r07vydavky")
        Me.BCs07tab3r07vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r07vydavky.Name = "BCs07tab3r07vydavky"
        Me.BCs07tab3r07vydavky.NemenitDisabledColor = False
        Me.BCs07tab3r07vydavky.NezobrazovatKalkulacku = True
        Me.BCs07tab3r07vydavky.NezobrazovatNulu = False
        CType(Me.BCs07tab3r07vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r07vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r07vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r06vydavky.EnterIndex = 0
        Me.BCs07tab3r06vydavky.EnterStop = False
        Me.BCs07tab3r06vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r06vydavky, "BCs07tab3r06vydavky")
        Me.BCs07tab3r06vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r06vydavky.Name = "BCs07tab3r06vydavky"
        Me.BCs07tab3r06vydavky.NemenitDisabledColor = False
        Me.BCs07tab3r06vydavky.NezobrazovatKalkulacku = True
        Me.BCs07tab3r06vydavky.NezobrazovatNulu = False
        CType(Me.BCs07tab3r06vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r06vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r06vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r05vydavky.EnterIndex = 0
        Me.BCs07tab3r05vydavky.EnterStop = False
        Me.BCs07tab3r05vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r05vydavky, "BCs07tab3r05vydavky")
        Me.BCs07tab3r05vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r05vydavky.Name = "BCs07tab3r05vydavky"
        Me.BCs07tab3r05vydavky.NemenitDisabledColor = False
        Me.BCs07tab3r05vydavky.NezobrazovatKalkulacku = True
        Me.BCs07tab3r05vydavky.NezobrazovatNulu = False
        CType(Me.BCs07tab3r05vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r05vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r05vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r04vydavky.EnterIndex = 0
        Me.BCs07tab3r04vydavky.EnterStop = False
        Me.BCs07tab3r04vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r04vydavky, "BCs07tab3r04vydavky")
        Me.BCs07tab3r04vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r04vydavky.Name = "BCs07tab3r04vydavky"
        Me.BCs07tab3r04vydavky.NemenitDisabledColor = False
        Me.BCs07tab3r04vydavky.NezobrazovatKalkulacku = True
        Me.BCs07tab3r04vydavky.NezobrazovatNulu = False
        CType(Me.BCs07tab3r04vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r04vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r04vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r03vydavky.EnterIndex = 0
        Me.BCs07tab3r03vydavky.EnterStop = False
        Me.BCs07tab3r03vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r03vydavky, "BCs07tab3r03vydavky")
        Me.BCs07tab3r03vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r03vydavky.Name = "BCs07tab3r03vydavky"
        Me.BCs07tab3r03vydavky.NemenitDisabledColor = False
        Me.BCs07tab3r03vydavky.NezobrazovatKalkulacku = True
        Me.BCs07tab3r03vydavky.NezobrazovatNulu = False
        CType(Me.BCs07tab3r03vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r03vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r03vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r02vydavky.EnterIndex = 0
        Me.BCs07tab3r02vydavky.EnterStop = False
        Me.BCs07tab3r02vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r02vydavky, "BCs07tab3r02vydavky")
        Me.BCs07tab3r02vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r02vydavky.Name = "BCs07tab3r02vydavky"
        Me.BCs07tab3r02vydavky.NemenitDisabledColor = False
        Me.BCs07tab3r02vydavky.NezobrazovatKalkulacku = True
        Me.BCs07tab3r02vydavky.NezobrazovatNulu = False
        CType(Me.BCs07tab3r02vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r02vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r02vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r12prijmy.EnterIndex = 0
        Me.BCs06tab2r12prijmy.EnterStop = False
        Me.BCs06tab2r12prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r12prijmy, "BCs06tab2r12prijmy")
        Me.BCs06tab2r12prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r12prijmy.Name = "BCs06tab2r12prijmy"
        Me.BCs06tab2r12prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r12prijmy.NezobrazovatKalkulacku = True
        Me.BCs06tab2r12prijmy.NezobrazovatNulu = False
        CType(Me.BCs06tab2r12prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r12prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r12prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r09prijmy.EnterIndex = 0
        Me.BCs07tab3r09prijmy.EnterStop = False
        Me.BCs07tab3r09prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r09prijmy, "BCs07tab3r09prijmy")
        Me.BCs07tab3r09prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r09prijmy.Name = "BCs07tab3r09prijmy"
        Me.BCs07tab3r09prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r09prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r09prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r09prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r09prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r09prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r08prijmy.EnterIndex = 0
        Me.BCs07tab3r08prijmy.EnterStop = False
        Me.BCs07tab3r08prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r08prijmy, "BCs07tab3r08prijmy")
        Me.BCs07tab3r08prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r08prijmy.Name = "BCs07tab3r08prijmy"
        Me.BCs07tab3r08prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r08prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r08prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r08prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r08prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r08prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r07prijmy.EnterIndex = 0
        Me.BCs07tab3r07prijmy.EnterStop = False
        Me.BCs07tab3r07prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r07prijmy, "BCs07tab3r07prijmy")
        Me.BCs07tab3r07prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r07prijmy.Name = "BCs07tab3r07prijmy"
        Me.BCs07tab3r07prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r07prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r07prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r07prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r07prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r07prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r06prijmy.EnterIndex = 0
        Me.BCs07tab3r06prijmy.EnterStop = False
        Me.BCs07tab3r06prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r06prijmy, "BCs07tab3r06prijmy")
        Me.BCs07tab3r06prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r06prijmy.Name = "BCs07tab3r06prijmy"
        Me.BCs07tab3r06prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r06prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r06prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r06prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r06prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r06prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r05prijmy.EnterIndex = 0
        Me.BCs07tab3r05prijmy.EnterStop = False
        Me.BCs07tab3r05prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r05prijmy, "BCs07tab3r05prijmy")
        Me.BCs07tab3r05prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r05prijmy.Name = "BCs07tab3r05prijmy"
        Me.BCs07tab3r05prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r05prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r05prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r05prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r05prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r05prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r04prijmy.EnterIndex = 0
        Me.BCs07tab3r04prijmy.EnterStop = False
        Me.BCs07tab3r04prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r04prijmy, "BCs07tab3r04prijmy")
        Me.BCs07tab3r04prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r04prijmy.Name = "BCs07tab3r04prijmy"
        Me.BCs07tab3r04prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r04prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r04prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r04prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r04prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r04prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r03prijmy.EnterIndex = 0
        Me.BCs07tab3r03prijmy.EnterStop = False
        Me.BCs07tab3r03prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r03prijmy, "BCs07tab3r03prijmy")
        Me.BCs07tab3r03prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r03prijmy.Name = "BCs07tab3r03prijmy"
        Me.BCs07tab3r03prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r03prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r03prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r03prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r03prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r03prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r02prijmy.EnterIndex = 0
        Me.BCs07tab3r02prijmy.EnterStop = False
        Me.BCs07tab3r02prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r02prijmy, "BCs07tab3r02prijmy")
        Me.BCs07tab3r02prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r02prijmy.Name = "BCs07tab3r02prijmy"
        Me.BCs07tab3r02prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r02prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r02prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r02prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r02prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r02prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r01prijmy.EnterIndex = 0
        Me.BCs07tab3r01prijmy.EnterStop = False
        Me.BCs07tab3r01prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r01prijmy, "BCs07tab3r01prijmy")
        Me.BCs07tab3r01prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r01prijmy.Name = "BCs07tab3r01prijmy"
        Me.BCs07tab3r01prijmy.NemenitDisabledColor = False
        Me.BCs07tab3r01prijmy.NezobrazovatKalkulacku = True
        Me.BCs07tab3r01prijmy.NezobrazovatNulu = False
        CType(Me.BCs07tab3r01prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r01prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r01prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tab3r01vydavky.EnterIndex = 0
        Me.BCs07tab3r01vydavky.EnterStop = False
        Me.BCs07tab3r01vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r01vydavky, "BCs07tab3r01vydavky")
        Me.BCs07tab3r01vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r01vydavky.Name = "BCs07tab3r01vydavky"
        Me.BCs07tab3r01vydavky.NemenitDisabledColor = False
        Me.BCs07tab3r01vydavky.NezobrazovatKalkulacku = True
        Me.BCs07tab3r01vydavky.NezobrazovatNulu = False
        CType(Me.BCs07tab3r01vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r01vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r01vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06r068.EnterIndex = 0
        Me.BCs06r068.EnterStop = False
        Me.BCs06r068.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06r068, "BCs06r068")
        Me.BCs06r068.MenuManager = Me.BarManagerEdit
        Me.BCs06r068.Name = "BCs06r068"
        Me.BCs06r068.NemenitDisabledColor = False
        Me.BCs06r068.NezobrazovatKalkulacku = True
        Me.BCs06r068.NezobrazovatNulu = False
        CType(Me.BCs06r068.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r068.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r068.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06s067.EnterIndex = 0
        Me.BCs06s067.EnterStop = False
        Me.BCs06s067.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06s067, "BCs06s067")
        Me.BCs06s067.MenuManager = Me.BarManagerEdit
        Me.BCs06s067.Name = "BCs06s067"
        Me.BCs06s067.NemenitDisabledColor = False
        Me.BCs06s067.NezobrazovatKalkulacku = True
        Me.BCs06s067.NezobrazovatNulu = False
        CType(Me.BCs06s067.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06s067.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06s067.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06r066.EnterIndex = 0
        Me.BCs06r066.EnterStop = False
        Me.BCs06r066.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06r066, "BCs06r066")
        Me.BCs06r066.MenuManager = Me.BarManagerEdit
        Me.BCs06r066.Name = "BCs06r066"
        Me.BCs06r066.NemenitDisabledColor = False
        Me.BCs06r066.NezobrazovatKalkulacku = True
        Me.BCs06r066.NezobrazovatNulu = False
        CType(Me.BCs06r066.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r066.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r066.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r11vydavky.EnterIndex = 0
        Me.BCs06tab2r11vydavky.EnterStop = False
        Me.BCs06tab2r11vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r11vydavky, "BCs06tab2r11vydavky")
        Me.BCs06tab2r11vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r11vydavky.Name = "BCs06tab2r11vydavky"
        Me.BCs06tab2r11vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r11vydavky.NezobrazovatKalkulacku = True
        Me.BCs06tab2r11vydavky.NezobrazovatNulu = False
        CType(Me.BCs06tab2r11vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r11vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r11vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r10vydavky.EnterIndex = 0
        Me.BCs06tab2r10vydavky.EnterStop = False
        Me.BCs06tab2r10vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r10vydavky, "BCs06tab2r10vydavky")
        Me.BCs06tab2r10vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r10vydavky.Name = "BCs06tab2r10vydavky"
        Me.BCs06tab2r10vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r10vydavky.NezobrazovatKalkulacku = True
        Me.BCs06tab2r10vydavky.NezobrazovatNulu = False
        CType(Me.BCs06tab2r10vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r10vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r10vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r09vydavky.EnterIndex = 0
        Me.BCs06tab2r09vydavky.EnterStop = False
        Me.BCs06tab2r09vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r09vydavky, "BCs06tab2r09vydavky")
        Me.BCs06tab2r09vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r09vydavky.Name = "BCs06tab2r09vydavky"
        Me.BCs06tab2r09vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r09vydavky.NezobrazovatKalkulacku = True
        Me.BCs06tab2r09vydavky.NezobrazovatNulu = False
        CType(Me.BCs06tab2r09vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r09vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r09vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r11prijmy.EnterIndex = 0
        Me.BCs06tab2r11prijmy.EnterStop = False
        Me.BCs06tab2r11prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r11prijmy, "BCs06tab2r11prijmy")
        Me.BCs06tab2r11prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r11prijmy.Name = "BCs06tab2r11prijmy"
        Me.BCs06tab2r11prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r11prijmy.NezobrazovatKalkulacku = True
        Me.BCs06tab2r11prijmy.NezobrazovatNulu = False
        CType(Me.BCs06tab2r11prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r11prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r11prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r10prijmy.EnterIndex = 0
        Me.BCs06tab2r10prijmy.EnterStop = False
        Me.BCs06tab2r10prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r10prijmy, "BCs06tab2r10prijmy")
        Me.BCs06tab2r10prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r10prijmy.Name = "BCs06tab2r10prijmy"
        Me.BCs06tab2r10prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r10prijmy.NezobrazovatKalkulacku = True
        Me.BCs06tab2r10prijmy.NezobrazovatNulu = False
        CType(Me.BCs06tab2r10prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r10prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r10prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r09prijmy.EnterIndex = 0
        Me.BCs06tab2r09prijmy.EnterStop = False
        Me.BCs06tab2r09prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r09prijmy, "BCs06tab2r09prijmy")
        Me.BCs06tab2r09prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r09prijmy.Name = "BCs06tab2r09prijmy"
        Me.BCs06tab2r09prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r09prijmy.NezobrazovatKalkulacku = True
        Me.BCs06tab2r09prijmy.NezobrazovatNulu = False
        CType(Me.BCs06tab2r09prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r09prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r09prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r08vydavky.EnterIndex = 0
        Me.BCs06tab2r08vydavky.EnterStop = False
        Me.BCs06tab2r08vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r08vydavky, "BCs06tab2r08vydavky")
        Me.BCs06tab2r08vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r08vydavky.Name = "BCs06tab2r08vydavky"
        Me.BCs06tab2r08vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r08vydavky.NezobrazovatKalkulacku = True
        Me.BCs06tab2r08vydavky.NezobrazovatNulu = False
        CType(Me.BCs06tab2r08vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r08vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r08vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r07vydavky.EnterIndex = 0
        Me.BCs06tab2r07vydavky.EnterStop = False
        Me.BCs06tab2r07vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r07vydavky, "BCs06tab2r07vydavky")
        Me.BCs06tab2r07vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r07vydavky.Name = "BCs06tab2r07vydavky"
        Me.BCs06tab2r07vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r07vydavky.NezobrazovatKalkulacku = True
        Me.BCs06tab2r07vydavky.NezobrazovatNulu = False
        CType(Me.BCs06tab2r07vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r07vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r07vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r06vydavky.EnterIndex = 0
        Me.BCs06tab2r06vydavky.EnterStop = False
        Me.BCs06tab2r06vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r06vydavky, "BCs06tab2r06vydavky")
        Me.BCs06tab2r06vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r06vydavky.Name = "BCs06tab2r06vydavky"
        Me.BCs06tab2r06vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r06vydavky.NezobrazovatKalkulacku = True
        Me.BCs06tab2r06vydavky.NezobrazovatNulu = False
        CType(Me.BCs06tab2r06vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r06vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r06vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r08prijmy.EnterIndex = 0
        Me.BCs06tab2r08prijmy.EnterStop = False
        Me.BCs06tab2r08prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r08prijmy, "BCs06tab2r08prijmy")
        Me.BCs06tab2r08prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r08prijmy.Name = "BCs06tab2r08prijmy"
        Me.BCs06tab2r08prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r08prijmy.NezobrazovatKalkulacku = True
        Me.BCs06tab2r08prijmy.NezobrazovatNulu = False
        CType(Me.BCs06tab2r08prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r08prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r08prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r07prijmy.EnterIndex = 0
        Me.BCs06tab2r07prijmy.EnterStop = False
        Me.BCs06tab2r07prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r07prijmy, "BCs06tab2r07prijmy")
        Me.BCs06tab2r07prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r07prijmy.Name = "BCs06tab2r07prijmy"
        Me.BCs06tab2r07prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r07prijmy.NezobrazovatKalkulacku = True
        Me.BCs06tab2r07prijmy.NezobrazovatNulu = False
        CType(Me.BCs06tab2r07prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r07prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r07prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r06prijmy.EnterIndex = 0
        Me.BCs06tab2r06prijmy.EnterStop = False
        Me.BCs06tab2r06prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r06prijmy, "BCs06tab2r06prijmy")
        Me.BCs06tab2r06prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r06prijmy.Name = "BCs06tab2r06prijmy"
        Me.BCs06tab2r06prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r06prijmy.NezobrazovatKalkulacku = True
        Me.BCs06tab2r06prijmy.NezobrazovatNulu = False
        CType(Me.BCs06tab2r06prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r06prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r06prijmy.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs07dic, "BTs07dic")
        Me.BTs07dic.EnterIndex = 0
        Me.BTs07dic.EnterStop = False
        Me.BTs07dic.HodnotaAutomatickyPamatat = False
        Me.BTs07dic.MenuManager = Me.BarManagerEdit
        Me.BTs07dic.Name = "BTs07dic"
        Me.BTs07dic.NoUpAndDown = True
        Me.BTs07dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox7.Image = My.Resources.Resources.dpfob23_07
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r01vydavky)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r01prijmy)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r02vydavky)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r02prijmy)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r05vydavky)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r04vydavky)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r03vydavky)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r05prijmy)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r04prijmy)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r03prijmy)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r065)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r064)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r063)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r062)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r061)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r060)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r059)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r058)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r057)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r056)
        Me.XtraScrollableControl6.Controls.Add(Me.BTs06DIC)
        Me.XtraScrollableControl6.Controls.Add(Me.PictureBox6)
        resources.ApplyResources(Me.XtraScrollableControl6, "XtraScrollableControl6")
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.BCs06tab2r01vydavky.EnterIndex = 0
        Me.BCs06tab2r01vydavky.EnterStop = False
        Me.BCs06tab2r01vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r01vydavky, "BCs06tab2r01vydavky")
        Me.BCs06tab2r01vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r01vydavky.Name = "BCs06tab2r01vydavky"
        Me.BCs06tab2r01vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r01vydavky.NezobrazovatKalkulacku = True
        Me.BCs06tab2r01vydavky.NezobrazovatNulu = False
        CType(Me.BCs06tab2r01vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r01vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r01vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r01prijmy.EnterIndex = 0
        Me.BCs06tab2r01prijmy.EnterStop = False
        Me.BCs06tab2r01prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r01prijmy, "BCs06tab2r01prijmy")
        Me.BCs06tab2r01prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r01prijmy.Name = "BCs06tab2r01prijmy"
        Me.BCs06tab2r01prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r01prijmy.NezobrazovatKalkulacku = True
        Me.BCs06tab2r01prijmy.NezobrazovatNulu = False
        CType(Me.BCs06tab2r01prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r01prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r01prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r02vydavky.EnterIndex = 0
        Me.BCs06tab2r02vydavky.EnterStop = False
        Me.BCs06tab2r02vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r02vydavky, "BCs06tab2r02vydavky")
    End Sub

End Class
End Namespace
