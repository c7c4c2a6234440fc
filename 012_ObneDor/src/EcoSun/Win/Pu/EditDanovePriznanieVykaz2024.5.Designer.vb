Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2024
    Inherits Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2024))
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
        CType(Me.BCs10par17Fr03s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr03s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr03s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr02s2.EnterIndex = 0
        Me.BCs10par17Fr02s2.EnterStop = False
        Me.BCs10par17Fr02s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr02s2, "BCs10par17Fr02s2")
        Me.BCs10par17Fr02s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr02s2.Name = "BCs10par17Fr02s2"
        Me.BCs10par17Fr02s2.NemenitDisabledColor = False
        Me.BCs10par17Fr02s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr02s2.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr02s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr02s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr02s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17fr02s1.EnterIndex = 0
        Me.BCs10par17fr02s1.EnterStop = False
        Me.BCs10par17fr02s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17fr02s1, "BCs10par17fr02s1")
        Me.BCs10par17fr02s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17fr02s1.Name = "BCs10par17fr02s1"
        Me.BCs10par17fr02s1.NemenitDisabledColor = False
        Me.BCs10par17fr02s1.NezobrazovatKalkulacku = True
        Me.BCs10par17fr02s1.NezobrazovatNulu = False
        CType(Me.BCs10par17fr02s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17fr02s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17fr02s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr01s2.EnterIndex = 0
        Me.BCs10par17Fr01s2.EnterStop = False
        Me.BCs10par17Fr01s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr01s2, "BCs10par17Fr01s2")
        Me.BCs10par17Fr01s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr01s2.Name = "BCs10par17Fr01s2"
        Me.BCs10par17Fr01s2.NemenitDisabledColor = False
        Me.BCs10par17Fr01s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr01s2.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr01s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr01s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr01s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr01s1.EnterIndex = 0
        Me.BCs10par17Fr01s1.EnterStop = False
        Me.BCs10par17Fr01s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr01s1, "BCs10par17Fr01s1")
        Me.BCs10par17Fr01s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr01s1.Name = "BCs10par17Fr01s1"
        Me.BCs10par17Fr01s1.NemenitDisabledColor = False
        Me.BCs10par17Fr01s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr01s1.NezobrazovatNulu = False
        CType(Me.BCs10par17Fr01s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr01s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr01s1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs10dic, "BTs10dic")
        Me.BTs10dic.EnterIndex = 0
        Me.BTs10dic.EnterStop = False
        Me.BTs10dic.HodnotaAutomatickyPamatat = False
        Me.BTs10dic.MenuManager = Me.BarManagerEdit
        Me.BTs10dic.Name = "BTs10dic"
        Me.BTs10dic.NoUpAndDown = True
        Me.BTs10dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox10.Image = My.Resources.Resources.P10
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabJtin)
        Me.XtraScrollableControl9.Controls.Add(Me.BDs09tabJdatumDo)
        Me.XtraScrollableControl9.Controls.Add(Me.BDs09tabJdatumOd)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr07vydavky)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr07prijmy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr06vydavky)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr06prijmy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr05vydavky)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr05prijmy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr04vydavky)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr04prijmy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr03vydavky)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr03prijmy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr02vydavky)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr02prijmy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs08tabHr01)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr05s05)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr05s04)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr04s05)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr04s04)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr04s03)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr04s02)
        Me.XtraScrollableControl9.Controls.Add(Me.BDs09tabKr04s01do)
        Me.XtraScrollableControl9.Controls.Add(Me.BDs09tabKr04s01od)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr03s05)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr03s04)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr03s03)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr03s02)
        Me.XtraScrollableControl9.Controls.Add(Me.BDs09tabKr03s01do)
        Me.XtraScrollableControl9.Controls.Add(Me.BDs09tabKr03s01od)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr02s05)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr02s04)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr02s03)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr02s02)
        Me.XtraScrollableControl9.Controls.Add(Me.BDs09tabKr02s01do)
        Me.XtraScrollableControl9.Controls.Add(Me.BDs09tabKr02s01od)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr01s05)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr01s04)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr01s03)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabKr01s02)
        Me.XtraScrollableControl9.Controls.Add(Me.BDs09tabKr01s01do)
        Me.XtraScrollableControl9.Controls.Add(Me.BDs09tabKr01s01od)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabJr2)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabJr1)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr07obstaranie)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr07vynosy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr06obstaranie)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr06vynosy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr05obstaranie)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr05vynosy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr04obstaranie)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr04vynosy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr03naklady)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr03vynosy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr02naklady)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr02vynosy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr01naklady)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr01vynosy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabHr11)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabHr10vydavky)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabHr10prijmy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabHr09vydavky)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabHr09prijmy)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabHr08vydavky)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabHr08prijmy)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09dic)
        Me.XtraScrollableControl9.Controls.Add(Me.PictureBox9)
        resources.ApplyResources(Me.XtraScrollableControl9, "XtraScrollableControl9")
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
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
        CType(Me.BDs09tabJdatumDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabJdatumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs09tabJdatumDo.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabJdatumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabJdatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabJdatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs09tabJdatumOd, "BDs09tabJdatumOd")
        Me.BDs09tabJdatumOd.EnterIndex = 0
        Me.BDs09tabJdatumOd.EnterStop = False
        Me.BDs09tabJdatumOd.HodnotaAutomatickyPamatat = False
        Me.BDs09tabJdatumOd.MenuManager = Me.BarManagerEdit
        Me.BDs09tabJdatumOd.Name = "BDs09tabJdatumOd"
        Me.BDs09tabJdatumOd.NoUpAndDown = True
        CType(Me.BDs09tabJdatumOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabJdatumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs09tabJdatumOd.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabJdatumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabJdatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabJdatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs08tabHr07vydavky.EnterIndex = 0
        Me.BCs08tabHr07vydavky.EnterStop = False
        Me.BCs08tabHr07vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr07vydavky, "BCs08tabHr07vydavky")
        Me.BCs08tabHr07vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr07vydavky.Name = "BCs08tabHr07vydavky"
        Me.BCs08tabHr07vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr07vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr07vydavky.NezobrazovatNulu = False
        CType(Me.BCs08tabHr07vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr07vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr07vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr07prijmy.EnterIndex = 0
        Me.BCs08tabHr07prijmy.EnterStop = False
        Me.BCs08tabHr07prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr07prijmy, "BCs08tabHr07prijmy")
        Me.BCs08tabHr07prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr07prijmy.Name = "BCs08tabHr07prijmy"
        Me.BCs08tabHr07prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr07prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr07prijmy.NezobrazovatNulu = False
        CType(Me.BCs08tabHr07prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr07prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr07prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr06vydavky.EnterIndex = 0
        Me.BCs08tabHr06vydavky.EnterStop = False
        Me.BCs08tabHr06vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr06vydavky, "BCs08tabHr06vydavky")
        Me.BCs08tabHr06vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr06vydavky.Name = "BCs08tabHr06vydavky"
        Me.BCs08tabHr06vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr06vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr06vydavky.NezobrazovatNulu = False
        CType(Me.BCs08tabHr06vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr06vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr06vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr06prijmy.EnterIndex = 0
        Me.BCs08tabHr06prijmy.EnterStop = False
        Me.BCs08tabHr06prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr06prijmy, "BCs08tabHr06prijmy")
        Me.BCs08tabHr06prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr06prijmy.Name = "BCs08tabHr06prijmy"
        Me.BCs08tabHr06prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr06prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr06prijmy.NezobrazovatNulu = False
        CType(Me.BCs08tabHr06prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr06prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr06prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr05vydavky.EnterIndex = 0
        Me.BCs08tabHr05vydavky.EnterStop = False
        Me.BCs08tabHr05vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr05vydavky, "BCs08tabHr05vydavky")
        Me.BCs08tabHr05vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr05vydavky.Name = "BCs08tabHr05vydavky"
        Me.BCs08tabHr05vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr05vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr05vydavky.NezobrazovatNulu = False
        CType(Me.BCs08tabHr05vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr05vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr05vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr05prijmy.EnterIndex = 0
        Me.BCs08tabHr05prijmy.EnterStop = False
        Me.BCs08tabHr05prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr05prijmy, "BCs08tabHr05prijmy")
        Me.BCs08tabHr05prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr05prijmy.Name = "BCs08tabHr05prijmy"
        Me.BCs08tabHr05prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr05prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr05prijmy.NezobrazovatNulu = False
        CType(Me.BCs08tabHr05prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr05prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr05prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr04vydavky.EnterIndex = 0
        Me.BCs08tabHr04vydavky.EnterStop = False
        Me.BCs08tabHr04vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr04vydavky, "BCs08tabHr04vydavky")
        Me.BCs08tabHr04vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr04vydavky.Name = "BCs08tabHr04vydavky"
        Me.BCs08tabHr04vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr04vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr04vydavky.NezobrazovatNulu = False
        CType(Me.BCs08tabHr04vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr04vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr04vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr04prijmy.EnterIndex = 0
        Me.BCs08tabHr04prijmy.EnterStop = False
        Me.BCs08tabHr04prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr04prijmy, "BCs08tabHr04prijmy")
        Me.BCs08tabHr04prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr04prijmy.Name = "BCs08tabHr04prijmy"
        Me.BCs08tabHr04prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr04prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr04prijmy.NezobrazovatNulu = False
        CType(Me.BCs08tabHr04prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr04prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr04prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr03vydavky.EnterIndex = 0
        Me.BCs08tabHr03vydavky.EnterStop = False
        Me.BCs08tabHr03vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr03vydavky, "BCs08tabHr03vydavky")
        Me.BCs08tabHr03vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr03vydavky.Name = "BCs08tabHr03vydavky"
        Me.BCs08tabHr03vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr03vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr03vydavky.NezobrazovatNulu = False
        CType(Me.BCs08tabHr03vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr03vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr03vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr03prijmy.EnterIndex = 0
        Me.BCs08tabHr03prijmy.EnterStop = False
        Me.BCs08tabHr03prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr03prijmy, "BCs08tabHr03prijmy")
        Me.BCs08tabHr03prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr03prijmy.Name = "BCs08tabHr03prijmy"
        Me.BCs08tabHr03prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr03prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr03prijmy.NezobrazovatNulu = False
        CType(Me.BCs08tabHr03prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr03prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr03prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr02vydavky.EnterIndex = 0
        Me.BCs08tabHr02vydavky.EnterStop = False
        Me.BCs08tabHr02vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr02vydavky, "BCs08tabHr02vydavky")
        Me.BCs08tabHr02vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr02vydavky.Name = "BCs08tabHr02vydavky"
        Me.BCs08tabHr02vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr02vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr02vydavky.NezobrazovatNulu = False
        CType(Me.BCs08tabHr02vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr02vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr02vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr02prijmy.EnterIndex = 0
        Me.BCs08tabHr02prijmy.EnterStop = False
        Me.BCs08tabHr02prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr02prijmy, "BCs08tabHr02prijmy")
        Me.BCs08tabHr02prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr02prijmy.Name = "BCs08tabHr02prijmy"
        Me.BCs08tabHr02prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr02prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr02prijmy.NezobrazovatNulu = False
        CType(Me.BCs08tabHr02prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr02prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr02prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr01.EnterIndex = 0
        Me.BCs08tabHr01.EnterStop = False
        Me.BCs08tabHr01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr01, "BCs08tabHr01")
        Me.BCs08tabHr01.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr01.Name = "BCs08tabHr01"
        Me.BCs08tabHr01.NemenitDisabledColor = False
        Me.BCs08tabHr01.NezobrazovatKalkulacku = True
        Me.BCs08tabHr01.NezobrazovatNulu = False
        CType(Me.BCs08tabHr01.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr01.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr05s05.EnterIndex = 0
        Me.BCs09tabKr05s05.EnterStop = False
        Me.BCs09tabKr05s05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr05s05, "BCs09tabKr05s05")
        Me.BCs09tabKr05s05.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr05s05.Name = "BCs09tabKr05s05"
        Me.BCs09tabKr05s05.NemenitDisabledColor = False
        Me.BCs09tabKr05s05.NezobrazovatKalkulacku = True
        Me.BCs09tabKr05s05.NezobrazovatNulu = False
        CType(Me.BCs09tabKr05s05.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr05s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr05s05.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr05s04.EnterIndex = 0
        Me.BCs09tabKr05s04.EnterStop = False
        Me.BCs09tabKr05s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr05s04, "BCs09tabKr05s04")
        Me.BCs09tabKr05s04.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr05s04.Name = "BCs09tabKr05s04"
        Me.BCs09tabKr05s04.NemenitDisabledColor = False
        Me.BCs09tabKr05s04.NezobrazovatKalkulacku = True
        Me.BCs09tabKr05s04.NezobrazovatNulu = False
        CType(Me.BCs09tabKr05s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr05s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr05s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr04s05.EnterIndex = 0
        Me.BCs09tabKr04s05.EnterStop = False
        Me.BCs09tabKr04s05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr04s05, "BCs09tabKr04s05")
        Me.BCs09tabKr04s05.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr04s05.Name = "BCs09tabKr04s05"
        Me.BCs09tabKr04s05.NemenitDisabledColor = False
        Me.BCs09tabKr04s05.NezobrazovatKalkulacku = True
        Me.BCs09tabKr04s05.NezobrazovatNulu = False
        CType(Me.BCs09tabKr04s05.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr04s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr04s05.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr04s04.EnterIndex = 0
        Me.BCs09tabKr04s04.EnterStop = False
        Me.BCs09tabKr04s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr04s04, "BCs09tabKr04s04")
        Me.BCs09tabKr04s04.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr04s04.Name = "BCs09tabKr04s04"
        Me.BCs09tabKr04s04.NemenitDisabledColor = False
        Me.BCs09tabKr04s04.NezobrazovatKalkulacku = True
        Me.BCs09tabKr04s04.NezobrazovatNulu = False
        CType(Me.BCs09tabKr04s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr04s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr04s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr04s03.EnterIndex = 0
        Me.BCs09tabKr04s03.EnterStop = False
        Me.BCs09tabKr04s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr04s03, "BCs09tabKr04s03")
        Me.BCs09tabKr04s03.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr04s03.Name = "BCs09tabKr04s03"
        Me.BCs09tabKr04s03.NemenitDisabledColor = False
        Me.BCs09tabKr04s03.NezobrazovatKalkulacku = True
        Me.BCs09tabKr04s03.NezobrazovatNulu = False
        CType(Me.BCs09tabKr04s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr04s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr04s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr04s02.EnterIndex = 0
        Me.BCs09tabKr04s02.EnterStop = False
        Me.BCs09tabKr04s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr04s02, "BCs09tabKr04s02")
        Me.BCs09tabKr04s02.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr04s02.Name = "BCs09tabKr04s02"
        Me.BCs09tabKr04s02.NemenitDisabledColor = False
        Me.BCs09tabKr04s02.NezobrazovatKalkulacku = True
        Me.BCs09tabKr04s02.NezobrazovatNulu = False
        CType(Me.BCs09tabKr04s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr04s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr04s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs09tabKr04s01do, "BDs09tabKr04s01do")
        Me.BDs09tabKr04s01do.EnterIndex = 0
        Me.BDs09tabKr04s01do.EnterStop = False
        Me.BDs09tabKr04s01do.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr04s01do.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr04s01do.Name = "BDs09tabKr04s01do"
        Me.BDs09tabKr04s01do.NoUpAndDown = True
        CType(Me.BDs09tabKr04s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr04s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs09tabKr04s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr04s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr04s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr04s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs09tabKr04s01od, "BDs09tabKr04s01od")
        Me.BDs09tabKr04s01od.EnterIndex = 0
        Me.BDs09tabKr04s01od.EnterStop = False
        Me.BDs09tabKr04s01od.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr04s01od.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr04s01od.Name = "BDs09tabKr04s01od"
        Me.BDs09tabKr04s01od.NoUpAndDown = True
        CType(Me.BDs09tabKr04s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr04s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs09tabKr04s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr04s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr04s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr04s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs09tabKr03s05.EnterIndex = 0
        Me.BCs09tabKr03s05.EnterStop = False
        Me.BCs09tabKr03s05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr03s05, "BCs09tabKr03s05")
        Me.BCs09tabKr03s05.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr03s05.Name = "BCs09tabKr03s05"
        Me.BCs09tabKr03s05.NemenitDisabledColor = False
        Me.BCs09tabKr03s05.NezobrazovatKalkulacku = True
        Me.BCs09tabKr03s05.NezobrazovatNulu = False
        CType(Me.BCs09tabKr03s05.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr03s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr03s05.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr03s04.EnterIndex = 0
        Me.BCs09tabKr03s04.EnterStop = False
        Me.BCs09tabKr03s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr03s04, "BCs09tabKr03s04")
        Me.BCs09tabKr03s04.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr03s04.Name = "BCs09tabKr03s04"
        Me.BCs09tabKr03s04.NemenitDisabledColor = False
        Me.BCs09tabKr03s04.NezobrazovatKalkulacku = True
        Me.BCs09tabKr03s04.NezobrazovatNulu = False
        CType(Me.BCs09tabKr03s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr03s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr03s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr03s03.EnterIndex = 0
        Me.BCs09tabKr03s03.EnterStop = False
        Me.BCs09tabKr03s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr03s03, "BCs09tabKr03s03")
        Me.BCs09tabKr03s03.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr03s03.Name = "BCs09tabKr03s03"
        Me.BCs09tabKr03s03.NemenitDisabledColor = False
        Me.BCs09tabKr03s03.NezobrazovatKalkulacku = True
        Me.BCs09tabKr03s03.NezobrazovatNulu = False
        CType(Me.BCs09tabKr03s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr03s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr03s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr03s02.EnterIndex = 0
        Me.BCs09tabKr03s02.EnterStop = False
        Me.BCs09tabKr03s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr03s02, "BCs09tabKr03s02")
        Me.BCs09tabKr03s02.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr03s02.Name = "BCs09tabKr03s02"
        Me.BCs09tabKr03s02.NemenitDisabledColor = False
        Me.BCs09tabKr03s02.NezobrazovatKalkulacku = True
        Me.BCs09tabKr03s02.NezobrazovatNulu = False
        CType(Me.BCs09tabKr03s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr03s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr03s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs09tabKr03s01do, "BDs09tabKr03s01do")
        Me.BDs09tabKr03s01do.EnterIndex = 0
        Me.BDs09tabKr03s01do.EnterStop = False
        Me.BDs09tabKr03s01do.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr03s01do.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr03s01do.Name = "BDs09tabKr03s01do"
        Me.BDs09tabKr03s01do.NoUpAndDown = True
        CType(Me.BDs09tabKr03s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr03s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs09tabKr03s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr03s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr03s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr03s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs09tabKr03s01od, "BDs09tabKr03s01od")
        Me.BDs09tabKr03s01od.EnterIndex = 0
        Me.BDs09tabKr03s01od.EnterStop = False
        Me.BDs09tabKr03s01od.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr03s01od.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr03s01od.Name = "BDs09tabKr03s01od"
        Me.BDs09tabKr03s01od.NoUpAndDown = True
        CType(Me.BDs09tabKr03s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr03s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs09tabKr03s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr03s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr03s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr03s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs09tabKr02s05.EnterIndex = 0
        Me.BCs09tabKr02s05.EnterStop = False
        Me.BCs09tabKr02s05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr02s05, "BCs09tabKr02s05")
        Me.BCs09tabKr02s05.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr02s05.Name = "BCs09tabKr02s05"
        Me.BCs09tabKr02s05.NemenitDisabledColor = False
        Me.BCs09tabKr02s05.NezobrazovatKalkulacku = True
        Me.BCs09tabKr02s05.NezobrazovatNulu = False
        CType(Me.BCs09tabKr02s05.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr02s05.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr02s04.EnterIndex = 0
    End Sub

End Class
End Namespace
