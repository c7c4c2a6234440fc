Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2022
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2022))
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
        Me.PictureBox10.Image = My.Resources.Resources.dppo22_10
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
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
        Me.BDs09tabKr04s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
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
        Me.BDs09tabKr04s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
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
        Me.BDs09tabKr03s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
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
        Me.BDs09tabKr03s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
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
        Me.BCs09tabKr02s04.EnterStop = False
        Me.BCs09tabKr02s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr02s04, "BCs09tabKr02s04")
        Me.BCs09tabKr02s04.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr02s04.Name = "BCs09tabKr02s04"
        Me.BCs09tabKr02s04.NemenitDisabledColor = False
        Me.BCs09tabKr02s04.NezobrazovatKalkulacku = True
        Me.BCs09tabKr02s04.NezobrazovatNulu = False
        CType(Me.BCs09tabKr02s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr02s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr02s03.EnterIndex = 0
        Me.BCs09tabKr02s03.EnterStop = False
        Me.BCs09tabKr02s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr02s03, "BCs09tabKr02s03")
        Me.BCs09tabKr02s03.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr02s03.Name = "BCs09tabKr02s03"
        Me.BCs09tabKr02s03.NemenitDisabledColor = False
        Me.BCs09tabKr02s03.NezobrazovatKalkulacku = True
        Me.BCs09tabKr02s03.NezobrazovatNulu = False
        CType(Me.BCs09tabKr02s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr02s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr02s02.EnterIndex = 0
        Me.BCs09tabKr02s02.EnterStop = False
        Me.BCs09tabKr02s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr02s02, "BCs09tabKr02s02")
        Me.BCs09tabKr02s02.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr02s02.Name = "BCs09tabKr02s02"
        Me.BCs09tabKr02s02.NemenitDisabledColor = False
        Me.BCs09tabKr02s02.NezobrazovatKalkulacku = True
        Me.BCs09tabKr02s02.NezobrazovatNulu = False
        CType(Me.BCs09tabKr02s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr02s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs09tabKr02s01do, "BDs09tabKr02s01do")
        Me.BDs09tabKr02s01do.EnterIndex = 0
        Me.BDs09tabKr02s01do.EnterStop = False
        Me.BDs09tabKr02s01do.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr02s01do.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr02s01do.Name = "BDs09tabKr02s01do"
        Me.BDs09tabKr02s01do.NoUpAndDown = True
        CType(Me.BDs09tabKr02s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs09tabKr02s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr02s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr02s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        resources.ApplyResources(Me.BDs09tabKr02s01od, "BDs09tabKr02s01od")
        Me.BDs09tabKr02s01od.EnterIndex = 0
        Me.BDs09tabKr02s01od.EnterStop = False
        Me.BDs09tabKr02s01od.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr02s01od.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr02s01od.Name = "BDs09tabKr02s01od"
        Me.BDs09tabKr02s01od.NoUpAndDown = True
        CType(Me.BDs09tabKr02s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs09tabKr02s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr02s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr02s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        Me.BCs09tabKr01s05.EnterIndex = 0
        Me.BCs09tabKr01s05.EnterStop = False
        Me.BCs09tabKr01s05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr01s05, "BCs09tabKr01s05")
        Me.BCs09tabKr01s05.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr01s05.Name = "BCs09tabKr01s05"
        Me.BCs09tabKr01s05.NemenitDisabledColor = False
        Me.BCs09tabKr01s05.NezobrazovatKalkulacku = True
        Me.BCs09tabKr01s05.NezobrazovatNulu = False
        CType(Me.BCs09tabKr01s05.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr01s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr01s05.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr01s04.EnterIndex = 0
        Me.BCs09tabKr01s04.EnterStop = False
        Me.BCs09tabKr01s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr01s04, "BCs09tabKr01s04")
        Me.BCs09tabKr01s04.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr01s04.Name = "BCs09tabKr01s04"
        Me.BCs09tabKr01s04.NemenitDisabledColor = False
        Me.BCs09tabKr01s04.NezobrazovatKalkulacku = True
        Me.BCs09tabKr01s04.NezobrazovatNulu = False
        CType(Me.BCs09tabKr01s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr01s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr01s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr01s03.EnterIndex = 0
        Me.BCs09tabKr01s03.EnterStop = False
        Me.BCs09tabKr01s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr01s03, "BCs09tabKr01s03")
        Me.BCs09tabKr01s03.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr01s03.Name = "BCs09tabKr01s03"
        Me.BCs09tabKr01s03.NemenitDisabledColor = False
        Me.BCs09tabKr01s03.NezobrazovatKalkulacku = True
        Me.BCs09tabKr01s03.NezobrazovatNulu = False
        CType(Me.BCs09tabKr01s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr01s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr01s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabKr01s02.EnterIndex = 0
        Me.BCs09tabKr01s02.EnterStop = False
        Me.BCs09tabKr01s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr01s02, "BCs09tabKr01s02")
        Me.BCs09tabKr01s02.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr01s02.Name = "BCs09tabKr01s02"
        Me.BCs09tabKr01s02.NemenitDisabledColor = False
        Me.BCs09tabKr01s02.NezobrazovatKalkulacku = True
        Me.BCs09tabKr01s02.NezobrazovatNulu = False
        CType(Me.BCs09tabKr01s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr01s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr01s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs09tabKr01s01do, "BDs09tabKr01s01do")
        Me.BDs09tabKr01s01do.EnterIndex = 0
        Me.BDs09tabKr01s01do.EnterStop = False
        Me.BDs09tabKr01s01do.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr01s01do.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr01s01do.Name = "BDs09tabKr01s01do"
        Me.BDs09tabKr01s01do.NoUpAndDown = True
        CType(Me.BDs09tabKr01s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs09tabKr01s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr01s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr01s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        resources.ApplyResources(Me.BDs09tabKr01s01od, "BDs09tabKr01s01od")
        Me.BDs09tabKr01s01od.EnterIndex = 0
        Me.BDs09tabKr01s01od.EnterStop = False
        Me.BDs09tabKr01s01od.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr01s01od.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr01s01od.Name = "BDs09tabKr01s01od"
        Me.BDs09tabKr01s01od.NoUpAndDown = True
        CType(Me.BDs09tabKr01s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs09tabKr01s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr01s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr01s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        Me.BCs09tabJr2.EnterIndex = 0
        Me.BCs09tabJr2.EnterStop = False
        Me.BCs09tabJr2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabJr2, "BCs09tabJr2")
        Me.BCs09tabJr2.MenuManager = Me.BarManagerEdit
        Me.BCs09tabJr2.Name = "BCs09tabJr2"
        Me.BCs09tabJr2.NemenitDisabledColor = False
        Me.BCs09tabJr2.NezobrazovatKalkulacku = True
        Me.BCs09tabJr2.NezobrazovatNulu = False
        CType(Me.BCs09tabJr2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabJr2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs09tabJr1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabJr1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabJr1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr07obstaranie.EnterIndex = 0
        Me.BCs09tabIr07obstaranie.EnterStop = False
        Me.BCs09tabIr07obstaranie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr07obstaranie, "BCs09tabIr07obstaranie")
        Me.BCs09tabIr07obstaranie.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr07obstaranie.Name = "BCs09tabIr07obstaranie"
        Me.BCs09tabIr07obstaranie.NemenitDisabledColor = False
        Me.BCs09tabIr07obstaranie.NezobrazovatKalkulacku = True
        Me.BCs09tabIr07obstaranie.NezobrazovatNulu = False
        CType(Me.BCs09tabIr07obstaranie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr07obstaranie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr07obstaranie.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr07vynosy.EnterIndex = 0
        Me.BCs09tabIr07vynosy.EnterStop = False
        Me.BCs09tabIr07vynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr07vynosy, "BCs09tabIr07vynosy")
        Me.BCs09tabIr07vynosy.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr07vynosy.Name = "BCs09tabIr07vynosy"
        Me.BCs09tabIr07vynosy.NemenitDisabledColor = False
        Me.BCs09tabIr07vynosy.NezobrazovatKalkulacku = True
        Me.BCs09tabIr07vynosy.NezobrazovatNulu = False
        CType(Me.BCs09tabIr07vynosy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr07vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr07vynosy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr06obstaranie.EnterIndex = 0
        Me.BCs09tabIr06obstaranie.EnterStop = False
        Me.BCs09tabIr06obstaranie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr06obstaranie, "BCs09tabIr06obstaranie")
        Me.BCs09tabIr06obstaranie.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr06obstaranie.Name = "BCs09tabIr06obstaranie"
        Me.BCs09tabIr06obstaranie.NemenitDisabledColor = False
        Me.BCs09tabIr06obstaranie.NezobrazovatKalkulacku = True
        Me.BCs09tabIr06obstaranie.NezobrazovatNulu = False
        CType(Me.BCs09tabIr06obstaranie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr06obstaranie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr06obstaranie.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr06vynosy.EnterIndex = 0
        Me.BCs09tabIr06vynosy.EnterStop = False
        Me.BCs09tabIr06vynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr06vynosy, "BCs09tabIr06vynosy")
        Me.BCs09tabIr06vynosy.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr06vynosy.Name = "BCs09tabIr06vynosy"
        Me.BCs09tabIr06vynosy.NemenitDisabledColor = False
        Me.BCs09tabIr06vynosy.NezobrazovatKalkulacku = True
        Me.BCs09tabIr06vynosy.NezobrazovatNulu = False
        CType(Me.BCs09tabIr06vynosy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr06vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr06vynosy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr05obstaranie.EnterIndex = 0
        Me.BCs09tabIr05obstaranie.EnterStop = False
        Me.BCs09tabIr05obstaranie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr05obstaranie, "BCs09tabIr05obstaranie")
        Me.BCs09tabIr05obstaranie.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr05obstaranie.Name = "BCs09tabIr05obstaranie"
        Me.BCs09tabIr05obstaranie.NemenitDisabledColor = False
        Me.BCs09tabIr05obstaranie.NezobrazovatKalkulacku = True
        Me.BCs09tabIr05obstaranie.NezobrazovatNulu = False
        CType(Me.BCs09tabIr05obstaranie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr05obstaranie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr05obstaranie.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr05vynosy.EnterIndex = 0
        Me.BCs09tabIr05vynosy.EnterStop = False
        Me.BCs09tabIr05vynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr05vynosy, "BCs09tabIr05vynosy")
        Me.BCs09tabIr05vynosy.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr05vynosy.Name = "BCs09tabIr05vynosy"
        Me.BCs09tabIr05vynosy.NemenitDisabledColor = False
        Me.BCs09tabIr05vynosy.NezobrazovatKalkulacku = True
        Me.BCs09tabIr05vynosy.NezobrazovatNulu = False
        CType(Me.BCs09tabIr05vynosy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr05vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr05vynosy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr04obstaranie.EnterIndex = 0
        Me.BCs09tabIr04obstaranie.EnterStop = False
        Me.BCs09tabIr04obstaranie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr04obstaranie, "BCs09tabIr04obstaranie")
        Me.BCs09tabIr04obstaranie.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr04obstaranie.Name = "BCs09tabIr04obstaranie"
        Me.BCs09tabIr04obstaranie.NemenitDisabledColor = False
        Me.BCs09tabIr04obstaranie.NezobrazovatKalkulacku = True
        Me.BCs09tabIr04obstaranie.NezobrazovatNulu = False
    End Sub

End Class
End Namespace
