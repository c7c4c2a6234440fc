Namespace EcoSun.Win.Pu
    Partial Public Class EditDanovePriznanieVykazJU
        Inherits ObneDor.Fw.Win._frmEditDetail

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart9()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU))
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
            Me.PictureBox9.Image = Global.ObneDor.My.Resources.Resources.dpfob23_09
            resources.ApplyResources(Me.PictureBox9, "PictureBox9")
            Me.PictureBox9.Name = "PictureBox9"
            Me.PictureBox9.TabStop = False
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r19vydavky)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r17vydavky)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r16vydavky)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r15vydavky)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r14vydavky)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r13vydavky)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r12vydavky)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r11vydavky)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r10vydavky)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r19prijmy)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08r080)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08r079)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08r078)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08r077)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08r075)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08r074)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08r073)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08r072)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08r071)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08r070)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08r069)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r18prijmy)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r17prijmy)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r16prijmy)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r15prijmy)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r14prijmy)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r13prijmy)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r12prijmy)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r11prijmy)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r10prijmy)
            Me.XtraScrollableControl8.Controls.Add(Me.BTs08dic)
            Me.XtraScrollableControl8.Controls.Add(Me.PictureBox8)
            resources.ApplyResources(Me.XtraScrollableControl8, "XtraScrollableControl8")
            Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
            Me.BCs07tab3r19vydavky.EnterIndex = 0
            Me.BCs07tab3r19vydavky.EnterStop = False
            Me.BCs07tab3r19vydavky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r19vydavky, "BCs07tab3r19vydavky")
            Me.BCs07tab3r19vydavky.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r19vydavky.Name = "BCs07tab3r19vydavky"
            Me.BCs07tab3r19vydavky.NemenitDisabledColor = False
            Me.BCs07tab3r19vydavky.NezobrazovatKalkulacku = True
            Me.BCs07tab3r19vydavky.NezobrazovatNulu = False
            Me.BCs07tab3r19vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r19vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r19vydavky.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r17vydavky.EnterIndex = 0
            Me.BCs07tab3r17vydavky.EnterStop = False
            Me.BCs07tab3r17vydavky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r17vydavky, "BCs07tab3r17vydavky")
            Me.BCs07tab3r17vydavky.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r17vydavky.Name = "BCs07tab3r17vydavky"
            Me.BCs07tab3r17vydavky.NemenitDisabledColor = False
            Me.BCs07tab3r17vydavky.NezobrazovatKalkulacku = True
            Me.BCs07tab3r17vydavky.NezobrazovatNulu = False
            Me.BCs07tab3r17vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r17vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r17vydavky.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r16vydavky.EnterIndex = 0
            Me.BCs07tab3r16vydavky.EnterStop = False
            Me.BCs07tab3r16vydavky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r16vydavky, "BCs07tab3r16vydavky")
            Me.BCs07tab3r16vydavky.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r16vydavky.Name = "BCs07tab3r16vydavky"
            Me.BCs07tab3r16vydavky.NemenitDisabledColor = False
            Me.BCs07tab3r16vydavky.NezobrazovatKalkulacku = True
            Me.BCs07tab3r16vydavky.NezobrazovatNulu = False
            Me.BCs07tab3r16vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r16vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r16vydavky.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r15vydavky.EnterIndex = 0
            Me.BCs07tab3r15vydavky.EnterStop = False
            Me.BCs07tab3r15vydavky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r15vydavky, "BCs07tab3r15vydavky")
            Me.BCs07tab3r15vydavky.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r15vydavky.Name = "BCs07tab3r15vydavky"
            Me.BCs07tab3r15vydavky.NemenitDisabledColor = False
            Me.BCs07tab3r15vydavky.NezobrazovatKalkulacku = True
            Me.BCs07tab3r15vydavky.NezobrazovatNulu = False
            Me.BCs07tab3r15vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r15vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r15vydavky.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r14vydavky.EnterIndex = 0
            Me.BCs07tab3r14vydavky.EnterStop = False
            Me.BCs07tab3r14vydavky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r14vydavky, "BCs07tab3r14vydavky")
            Me.BCs07tab3r14vydavky.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r14vydavky.Name = "BCs07tab3r14vydavky"
            Me.BCs07tab3r14vydavky.NemenitDisabledColor = False
            Me.BCs07tab3r14vydavky.NezobrazovatKalkulacku = True
            Me.BCs07tab3r14vydavky.NezobrazovatNulu = False
            Me.BCs07tab3r14vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r14vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r14vydavky.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r13vydavky.EnterIndex = 0
            Me.BCs07tab3r13vydavky.EnterStop = False
            Me.BCs07tab3r13vydavky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r13vydavky, "BCs07tab3r13vydavky")
            Me.BCs07tab3r13vydavky.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r13vydavky.Name = "BCs07tab3r13vydavky"
            Me.BCs07tab3r13vydavky.NemenitDisabledColor = False
            Me.BCs07tab3r13vydavky.NezobrazovatKalkulacku = True
            Me.BCs07tab3r13vydavky.NezobrazovatNulu = False
            Me.BCs07tab3r13vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r13vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r13vydavky.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r12vydavky.EnterIndex = 0
            Me.BCs07tab3r12vydavky.EnterStop = False
            Me.BCs07tab3r12vydavky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r12vydavky, "BCs07tab3r12vydavky")
            Me.BCs07tab3r12vydavky.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r12vydavky.Name = "BCs07tab3r12vydavky"
            Me.BCs07tab3r12vydavky.NemenitDisabledColor = False
            Me.BCs07tab3r12vydavky.NezobrazovatKalkulacku = True
            Me.BCs07tab3r12vydavky.NezobrazovatNulu = False
            Me.BCs07tab3r12vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r12vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r12vydavky.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r11vydavky.EnterIndex = 0
            Me.BCs07tab3r11vydavky.EnterStop = False
            Me.BCs07tab3r11vydavky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r11vydavky, "BCs07tab3r11vydavky")
            Me.BCs07tab3r11vydavky.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r11vydavky.Name = "BCs07tab3r11vydavky"
            Me.BCs07tab3r11vydavky.NemenitDisabledColor = False
            Me.BCs07tab3r11vydavky.NezobrazovatKalkulacku = True
            Me.BCs07tab3r11vydavky.NezobrazovatNulu = False
            Me.BCs07tab3r11vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r11vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r11vydavky.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r10vydavky.EnterIndex = 0
            Me.BCs07tab3r10vydavky.EnterStop = False
            Me.BCs07tab3r10vydavky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r10vydavky, "BCs07tab3r10vydavky")
            Me.BCs07tab3r10vydavky.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r10vydavky.Name = "BCs07tab3r10vydavky"
            Me.BCs07tab3r10vydavky.NemenitDisabledColor = False
            Me.BCs07tab3r10vydavky.NezobrazovatKalkulacku = True
            Me.BCs07tab3r10vydavky.NezobrazovatNulu = False
            Me.BCs07tab3r10vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r10vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r10vydavky.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r19prijmy.EnterIndex = 0
            Me.BCs07tab3r19prijmy.EnterStop = False
            Me.BCs07tab3r19prijmy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r19prijmy, "BCs07tab3r19prijmy")
            Me.BCs07tab3r19prijmy.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r19prijmy.Name = "BCs07tab3r19prijmy"
            Me.BCs07tab3r19prijmy.NemenitDisabledColor = False
            Me.BCs07tab3r19prijmy.NezobrazovatKalkulacku = True
            Me.BCs07tab3r19prijmy.NezobrazovatNulu = False
            Me.BCs07tab3r19prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r19prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r19prijmy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs08r080.EnterIndex = 0
            Me.BCs08r080.EnterStop = False
            Me.BCs08r080.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs08r080, "BCs08r080")
            Me.BCs08r080.MenuManager = Me.BarManagerEdit
            Me.BCs08r080.Name = "BCs08r080"
            Me.BCs08r080.NemenitDisabledColor = False
            Me.BCs08r080.NezobrazovatKalkulacku = True
            Me.BCs08r080.NezobrazovatNulu = False
            Me.BCs08r080.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08r080.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs08r080.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs08r079.EnterIndex = 0
            Me.BCs08r079.EnterStop = False
            Me.BCs08r079.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs08r079, "BCs08r079")
            Me.BCs08r079.MenuManager = Me.BarManagerEdit
            Me.BCs08r079.Name = "BCs08r079"
            Me.BCs08r079.NemenitDisabledColor = False
            Me.BCs08r079.NezobrazovatKalkulacku = True
            Me.BCs08r079.NezobrazovatNulu = False
            Me.BCs08r079.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08r079.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs08r079.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs08r078.EnterIndex = 0
            Me.BCs08r078.EnterStop = False
            Me.BCs08r078.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs08r078, "BCs08r078")
            Me.BCs08r078.MenuManager = Me.BarManagerEdit
            Me.BCs08r078.Name = "BCs08r078"
            Me.BCs08r078.NemenitDisabledColor = False
            Me.BCs08r078.NezobrazovatKalkulacku = True
            Me.BCs08r078.NezobrazovatNulu = False
            Me.BCs08r078.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08r078.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs08r078.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs08r077.EnterIndex = 0
            Me.BCs08r077.EnterStop = False
            Me.BCs08r077.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs08r077, "BCs08r077")
            Me.BCs08r077.MenuManager = Me.BarManagerEdit
            Me.BCs08r077.Name = "BCs08r077"
            Me.BCs08r077.NemenitDisabledColor = False
            Me.BCs08r077.NezobrazovatKalkulacku = True
            Me.BCs08r077.NezobrazovatNulu = False
            Me.BCs08r077.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08r077.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs08r077.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs08r075.EnterIndex = 0
            Me.BCs08r075.EnterStop = False
            Me.BCs08r075.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs08r075, "BCs08r075")
            Me.BCs08r075.MenuManager = Me.BarManagerEdit
            Me.BCs08r075.Name = "BCs08r075"
            Me.BCs08r075.NemenitDisabledColor = False
            Me.BCs08r075.NezobrazovatKalkulacku = True
            Me.BCs08r075.NezobrazovatNulu = False
            Me.BCs08r075.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08r075.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs08r075.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs08r074.EnterIndex = 0
            Me.BCs08r074.EnterStop = False
            Me.BCs08r074.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs08r074, "BCs08r074")
            Me.BCs08r074.MenuManager = Me.BarManagerEdit
            Me.BCs08r074.Name = "BCs08r074"
            Me.BCs08r074.NemenitDisabledColor = False
            Me.BCs08r074.NezobrazovatKalkulacku = True
            Me.BCs08r074.NezobrazovatNulu = False
            Me.BCs08r074.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08r074.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs08r074.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs08r073.EnterIndex = 0
            Me.BCs08r073.EnterStop = False
            Me.BCs08r073.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs08r073, "BCs08r073")
            Me.BCs08r073.MenuManager = Me.BarManagerEdit
            Me.BCs08r073.Name = "BCs08r073"
            Me.BCs08r073.NemenitDisabledColor = False
            Me.BCs08r073.NezobrazovatKalkulacku = True
            Me.BCs08r073.NezobrazovatNulu = False
            Me.BCs08r073.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08r073.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs08r073.ZobrazovatNulyZaDesCiarkou = False
            resources.ApplyResources(Me.BCs08r072, "BCs08r072")
            Me.BCs08r072.EnterIndex = 0
            Me.BCs08r072.EnterStop = False
            Me.BCs08r072.HodnotaAutomatickyPamatat = False
            Me.BCs08r072.MenuManager = Me.BarManagerEdit
            Me.BCs08r072.Name = "BCs08r072"
            Me.BCs08r072.NemenitDisabledColor = False
            Me.BCs08r072.NezobrazovatKalkulacku = True
            Me.BCs08r072.NezobrazovatNulu = False
            Me.BCs08r072.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08r072.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs08r072.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs08r071.EnterIndex = 0
            Me.BCs08r071.EnterStop = False
            Me.BCs08r071.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs08r071, "BCs08r071")
            Me.BCs08r071.MenuManager = Me.BarManagerEdit
            Me.BCs08r071.Name = "BCs08r071"
            Me.BCs08r071.NemenitDisabledColor = False
            Me.BCs08r071.NezobrazovatKalkulacku = True
            Me.BCs08r071.NezobrazovatNulu = False
            Me.BCs08r071.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08r071.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs08r071.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs08r070.EnterIndex = 0
            Me.BCs08r070.EnterStop = False
            Me.BCs08r070.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs08r070, "BCs08r070")
            Me.BCs08r070.MenuManager = Me.BarManagerEdit
            Me.BCs08r070.Name = "BCs08r070"
            Me.BCs08r070.NemenitDisabledColor = False
            Me.BCs08r070.NezobrazovatKalkulacku = True
            Me.BCs08r070.NezobrazovatNulu = False
            Me.BCs08r070.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08r070.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs08r070.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs08r069.EnterIndex = 0
            Me.BCs08r069.EnterStop = False
            Me.BCs08r069.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs08r069, "BCs08r069")
            Me.BCs08r069.MenuManager = Me.BarManagerEdit
            Me.BCs08r069.Name = "BCs08r069"
            Me.BCs08r069.NemenitDisabledColor = False
            Me.BCs08r069.NezobrazovatKalkulacku = True
            Me.BCs08r069.NezobrazovatNulu = False
            Me.BCs08r069.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08r069.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs08r069.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r18prijmy.EnterIndex = 0
            Me.BCs07tab3r18prijmy.EnterStop = False
            Me.BCs07tab3r18prijmy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r18prijmy, "BCs07tab3r18prijmy")
            Me.BCs07tab3r18prijmy.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r18prijmy.Name = "BCs07tab3r18prijmy"
            Me.BCs07tab3r18prijmy.NemenitDisabledColor = False
            Me.BCs07tab3r18prijmy.NezobrazovatKalkulacku = True
            Me.BCs07tab3r18prijmy.NezobrazovatNulu = False
            Me.BCs07tab3r18prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r18prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r18prijmy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r17prijmy.EnterIndex = 0
            Me.BCs07tab3r17prijmy.EnterStop = False
            Me.BCs07tab3r17prijmy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r17prijmy, "BCs07tab3r17prijmy")
            Me.BCs07tab3r17prijmy.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r17prijmy.Name = "BCs07tab3r17prijmy"
            Me.BCs07tab3r17prijmy.NemenitDisabledColor = False
            Me.BCs07tab3r17prijmy.NezobrazovatKalkulacku = True
            Me.BCs07tab3r17prijmy.NezobrazovatNulu = False
            Me.BCs07tab3r17prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r17prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r17prijmy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r16prijmy.EnterIndex = 0
            Me.BCs07tab3r16prijmy.EnterStop = False
            Me.BCs07tab3r16prijmy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r16prijmy, "BCs07tab3r16prijmy")
            Me.BCs07tab3r16prijmy.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r16prijmy.Name = "BCs07tab3r16prijmy"
            Me.BCs07tab3r16prijmy.NemenitDisabledColor = False
            Me.BCs07tab3r16prijmy.NezobrazovatKalkulacku = True
            Me.BCs07tab3r16prijmy.NezobrazovatNulu = False
            Me.BCs07tab3r16prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r16prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r16prijmy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r15prijmy.EnterIndex = 0
            Me.BCs07tab3r15prijmy.EnterStop = False
            Me.BCs07tab3r15prijmy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r15prijmy, "BCs07tab3r15prijmy")
            Me.BCs07tab3r15prijmy.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r15prijmy.Name = "BCs07tab3r15prijmy"
            Me.BCs07tab3r15prijmy.NemenitDisabledColor = False
            Me.BCs07tab3r15prijmy.NezobrazovatKalkulacku = True
            Me.BCs07tab3r15prijmy.NezobrazovatNulu = False
            Me.BCs07tab3r15prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r15prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tab3r15prijmy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tab3r14prijmy.EnterIndex = 0
            Me.BCs07tab3r14prijmy.EnterStop = False
            Me.BCs07tab3r14prijmy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tab3r14prijmy, "BCs07tab3r14prijmy")
            Me.BCs07tab3r14prijmy.MenuManager = Me.BarManagerEdit
            Me.BCs07tab3r14prijmy.Name = "BCs07tab3r14prijmy"
            Me.BCs07tab3r14prijmy.NemenitDisabledColor = False
            Me.BCs07tab3r14prijmy.NezobrazovatKalkulacku = True
        End Sub

    End Class
End Namespace
