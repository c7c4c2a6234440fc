Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        Me.BCs09r105.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r105.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r105.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r104.EnterIndex = 0
        Me.BCs09r104.EnterStop = False
        Me.BCs09r104.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r104, "BCs09r104")
        Me.BCs09r104.MenuManager = Me.BarManagerEdit
        Me.BCs09r104.Name = "BCs09r104"
        Me.BCs09r104.NemenitDisabledColor = False
        Me.BCs09r104.NezobrazovatKalkulacku = True
        Me.BCs09r104.NezobrazovatNulu = False
        Me.BCs09r104.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r104.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r104.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r103.EnterIndex = 0
        Me.BCs09r103.EnterStop = False
        Me.BCs09r103.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r103, "BCs09r103")
        Me.BCs09r103.MenuManager = Me.BarManagerEdit
        Me.BCs09r103.Name = "BCs09r103"
        Me.BCs09r103.NemenitDisabledColor = False
        Me.BCs09r103.NezobrazovatKalkulacku = True
        Me.BCs09r103.NezobrazovatNulu = False
        Me.BCs09r103.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r103.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r103.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r102.EnterIndex = 0
        Me.BCs09r102.EnterStop = False
        Me.BCs09r102.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r102, "BCs09r102")
        Me.BCs09r102.MenuManager = Me.BarManagerEdit
        Me.BCs09r102.Name = "BCs09r102"
        Me.BCs09r102.NemenitDisabledColor = False
        Me.BCs09r102.NezobrazovatKalkulacku = True
        Me.BCs09r102.NezobrazovatNulu = False
        Me.BCs09r102.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r102.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r102.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r101.EnterIndex = 0
        Me.BCs09r101.EnterStop = False
        Me.BCs09r101.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r101, "BCs09r101")
        Me.BCs09r101.MenuManager = Me.BarManagerEdit
        Me.BCs09r101.Name = "BCs09r101"
        Me.BCs09r101.NemenitDisabledColor = False
        Me.BCs09r101.NezobrazovatKalkulacku = True
        Me.BCs09r101.NezobrazovatNulu = False
        Me.BCs09r101.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r101.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r101.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r097.EnterIndex = 0
        Me.BCs09r097.EnterStop = False
        Me.BCs09r097.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r097, "BCs09r097")
        Me.BCs09r097.MenuManager = Me.BarManagerEdit
        Me.BCs09r097.Name = "BCs09r097"
        Me.BCs09r097.NemenitDisabledColor = False
        Me.BCs09r097.NezobrazovatKalkulacku = True
        Me.BCs09r097.NezobrazovatNulu = False
        Me.BCs09r097.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r097.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r097.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r100.EnterIndex = 0
        Me.BCs09r100.EnterStop = False
        Me.BCs09r100.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r100, "BCs09r100")
        Me.BCs09r100.MenuManager = Me.BarManagerEdit
        Me.BCs09r100.Name = "BCs09r100"
        Me.BCs09r100.NemenitDisabledColor = False
        Me.BCs09r100.NezobrazovatKalkulacku = True
        Me.BCs09r100.NezobrazovatNulu = False
        Me.BCs09r100.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r100.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r100.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r096.EnterIndex = 0
        Me.BCs09r096.EnterStop = False
        Me.BCs09r096.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r096, "BCs09r096")
        Me.BCs09r096.MenuManager = Me.BarManagerEdit
        Me.BCs09r096.Name = "BCs09r096"
        Me.BCs09r096.NemenitDisabledColor = False
        Me.BCs09r096.NezobrazovatKalkulacku = True
        Me.BCs09r096.NezobrazovatNulu = False
        Me.BCs09r096.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r096.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r096.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r099.EnterIndex = 0
        Me.BCs09r099.EnterStop = False
        Me.BCs09r099.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r099, "BCs09r099")
        Me.BCs09r099.MenuManager = Me.BarManagerEdit
        Me.BCs09r099.Name = "BCs09r099"
        Me.BCs09r099.NemenitDisabledColor = False
        Me.BCs09r099.NezobrazovatKalkulacku = True
        Me.BCs09r099.NezobrazovatNulu = False
        Me.BCs09r099.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r099.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r099.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r095.EnterIndex = 0
        Me.BCs09r095.EnterStop = False
        Me.BCs09r095.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r095, "BCs09r095")
        Me.BCs09r095.MenuManager = Me.BarManagerEdit
        Me.BCs09r095.Name = "BCs09r095"
        Me.BCs09r095.NemenitDisabledColor = False
        Me.BCs09r095.NezobrazovatKalkulacku = True
        Me.BCs09r095.NezobrazovatNulu = False
        Me.BCs09r095.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r095.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r095.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r098.EnterIndex = 0
        Me.BCs09r098.EnterStop = False
        Me.BCs09r098.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r098, "BCs09r098")
        Me.BCs09r098.MenuManager = Me.BarManagerEdit
        Me.BCs09r098.Name = "BCs09r098"
        Me.BCs09r098.NemenitDisabledColor = False
        Me.BCs09r098.NezobrazovatKalkulacku = True
        Me.BCs09r098.NezobrazovatNulu = False
        Me.BCs09r098.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r098.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r098.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r094.EnterIndex = 0
        Me.BCs09r094.EnterStop = False
        Me.BCs09r094.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r094, "BCs09r094")
        Me.BCs09r094.MenuManager = Me.BarManagerEdit
        Me.BCs09r094.Name = "BCs09r094"
        Me.BCs09r094.NemenitDisabledColor = False
        Me.BCs09r094.NezobrazovatKalkulacku = True
        Me.BCs09r094.NezobrazovatNulu = False
        Me.BCs09r094.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r094.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r094.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r093.EnterIndex = 0
        Me.BCs09r093.EnterStop = False
        Me.BCs09r093.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r093, "BCs09r093")
        Me.BCs09r093.MenuManager = Me.BarManagerEdit
        Me.BCs09r093.Name = "BCs09r093"
        Me.BCs09r093.NemenitDisabledColor = False
        Me.BCs09r093.NezobrazovatKalkulacku = True
        Me.BCs09r093.NezobrazovatNulu = False
        Me.BCs09r093.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r093.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r093.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r090.EnterIndex = 0
        Me.BCs09r090.EnterStop = False
        Me.BCs09r090.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r090, "BCs09r090")
        Me.BCs09r090.MenuManager = Me.BarManagerEdit
        Me.BCs09r090.Name = "BCs09r090"
        Me.BCs09r090.NemenitDisabledColor = False
        Me.BCs09r090.NezobrazovatKalkulacku = True
        Me.BCs09r090.NezobrazovatNulu = False
        Me.BCs09r090.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r090.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r090.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r092.EnterIndex = 0
        Me.BCs09r092.EnterStop = False
        Me.BCs09r092.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r092, "BCs09r092")
        Me.BCs09r092.MenuManager = Me.BarManagerEdit
        Me.BCs09r092.Name = "BCs09r092"
        Me.BCs09r092.NemenitDisabledColor = False
        Me.BCs09r092.NezobrazovatKalkulacku = True
        Me.BCs09r092.NezobrazovatNulu = False
        Me.BCs09r092.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r092.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r092.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r089.EnterIndex = 0
        Me.BCs09r089.EnterStop = False
        Me.BCs09r089.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r089, "BCs09r089")
        Me.BCs09r089.MenuManager = Me.BarManagerEdit
        Me.BCs09r089.Name = "BCs09r089"
        Me.BCs09r089.NemenitDisabledColor = False
        Me.BCs09r089.NezobrazovatKalkulacku = True
        Me.BCs09r089.NezobrazovatNulu = False
        Me.BCs09r089.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r089.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r089.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r091.EnterIndex = 0
        Me.BCs09r091.EnterStop = False
        Me.BCs09r091.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r091, "BCs09r091")
        Me.BCs09r091.MenuManager = Me.BarManagerEdit
        Me.BCs09r091.Name = "BCs09r091"
        Me.BCs09r091.NemenitDisabledColor = False
        Me.BCs09r091.NezobrazovatKalkulacku = True
        Me.BCs09r091.NezobrazovatNulu = False
        Me.BCs09r091.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r091.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r091.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r088.EnterIndex = 0
        Me.BCs09r088.EnterStop = False
        Me.BCs09r088.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r088, "BCs09r088")
        Me.BCs09r088.MenuManager = Me.BarManagerEdit
        Me.BCs09r088.Name = "BCs09r088"
        Me.BCs09r088.NemenitDisabledColor = False
        Me.BCs09r088.NezobrazovatKalkulacku = True
        Me.BCs09r088.NezobrazovatNulu = False
        Me.BCs09r088.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r088.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r088.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs09r087, "BCs09r087")
        Me.BCs09r087.EnterIndex = 0
        Me.BCs09r087.EnterStop = False
        Me.BCs09r087.HodnotaAutomatickyPamatat = False
        Me.BCs09r087.MenuManager = Me.BarManagerEdit
        Me.BCs09r087.Name = "BCs09r087"
        Me.BCs09r087.NemenitDisabledColor = False
        Me.BCs09r087.NezobrazovatKalkulacku = True
        Me.BCs09r087.NezobrazovatNulu = False
        Me.BCs09r087.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r087.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r087.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r086.EnterIndex = 0
        Me.BCs09r086.EnterStop = False
        Me.BCs09r086.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r086, "BCs09r086")
        Me.BCs09r086.MenuManager = Me.BarManagerEdit
        Me.BCs09r086.Name = "BCs09r086"
        Me.BCs09r086.NemenitDisabledColor = False
        Me.BCs09r086.NezobrazovatKalkulacku = True
        Me.BCs09r086.NezobrazovatNulu = False
        Me.BCs09r086.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r086.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r086.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09s083.EnterIndex = 0
        Me.BCs09s083.EnterStop = False
        Me.BCs09s083.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09s083, "BCs09s083")
        Me.BCs09s083.MenuManager = Me.BarManagerEdit
        Me.BCs09s083.Name = "BCs09s083"
        Me.BCs09s083.NemenitDisabledColor = False
        Me.BCs09s083.NezobrazovatKalkulacku = True
        Me.BCs09s083.NezobrazovatNulu = False
        Me.BCs09s083.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09s083.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09s083.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r085.EnterIndex = 0
        Me.BCs09r085.EnterStop = False
        Me.BCs09r085.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r085, "BCs09r085")
        Me.BCs09r085.MenuManager = Me.BarManagerEdit
        Me.BCs09r085.Name = "BCs09r085"
        Me.BCs09r085.NemenitDisabledColor = False
        Me.BCs09r085.NezobrazovatKalkulacku = True
        Me.BCs09r085.NezobrazovatNulu = False
        Me.BCs09r085.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r085.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r085.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r082.EnterIndex = 0
        Me.BCs09r082.EnterStop = False
        Me.BCs09r082.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r082, "BCs09r082")
        Me.BCs09r082.MenuManager = Me.BarManagerEdit
        Me.BCs09r082.Name = "BCs09r082"
        Me.BCs09r082.NemenitDisabledColor = False
        Me.BCs09r082.NezobrazovatKalkulacku = True
        Me.BCs09r082.NezobrazovatNulu = False
        Me.BCs09r082.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r082.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r082.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r084.EnterIndex = 0
        Me.BCs09r084.EnterStop = False
        Me.BCs09r084.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r084, "BCs09r084")
        Me.BCs09r084.MenuManager = Me.BarManagerEdit
        Me.BCs09r084.Name = "BCs09r084"
        Me.BCs09r084.NemenitDisabledColor = False
        Me.BCs09r084.NezobrazovatKalkulacku = True
        Me.BCs09r084.NezobrazovatNulu = False
        Me.BCs09r084.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r084.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r084.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r081.EnterIndex = 0
        Me.BCs09r081.EnterStop = False
        Me.BCs09r081.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r081, "BCs09r081")
        Me.BCs09r081.MenuManager = Me.BarManagerEdit
        Me.BCs09r081.Name = "BCs09r081"
        Me.BCs09r081.NemenitDisabledColor = False
        Me.BCs09r081.NezobrazovatKalkulacku = True
        Me.BCs09r081.NezobrazovatNulu = False
        Me.BCs09r081.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r081.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r081.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs09dic, "BTs09dic")
        Me.BTs09dic.EnterIndex = 0
        Me.BTs09dic.EnterStop = False
        Me.BTs09dic.HodnotaAutomatickyPamatat = False
        Me.BTs09dic.MenuManager = Me.BarManagerEdit
        Me.BTs09dic.Name = "BTs09dic"
        Me.BTs09dic.NoUpAndDown = True
        Me.BTs09dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox9.Image = My.Resources.Resources.dpfob25_091
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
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
        Me.BCs07tab3r09vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r09vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r08vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r08vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r07vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r07vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r06vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r06vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r05vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r05vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r04vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r04vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r03vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r03vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r02vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r02vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs06tab2r12prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r12prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r09prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r09prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r08prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r08prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r07prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r07prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r06prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r06prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r05prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r05prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r04prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r04prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r03prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r03prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r02prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r02prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r01prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r01prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r01vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r01vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs06r068.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r068.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs06s067.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06s067.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs06r066.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r066.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r066.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tab2r11vydavky.EnterIndex = 0
        Me.BCs06tab2r11vydavky.EnterStop = False
        Me.BCs06tab2r11vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r11vydavky, "BCs06tab2r11vydavky")
    End Sub

End Class
End Namespace
