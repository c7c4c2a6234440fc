Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2024))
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
        Me.BCs07tab3r14prijmy.NezobrazovatNulu = False
        Me.BCs07tab3r14prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r14prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r13prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r13prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r12prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r12prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r11prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r11prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs07tab3r10prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r10prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r10prijmy.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs08dic, "BTs08dic")
        Me.BTs08dic.EnterIndex = 0
        Me.BTs08dic.EnterStop = False
        Me.BTs08dic.HodnotaAutomatickyPamatat = False
        Me.BTs08dic.MenuManager = Me.BarManagerEdit
        Me.BTs08dic.Name = "BTs08dic"
        Me.BTs08dic.NoUpAndDown = True
        Me.BTs08dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox8.Image = My.Resources.Resources._8
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18vediemPU)
        Me.XtraScrollableControl18.Controls.Add(Me.BDs18datum)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r15)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r14)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r13)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r12)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r11)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r10)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r09)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r08)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r07)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r06)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r05)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r04)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r03)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r02)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r01naklad)
        Me.XtraScrollableControl18.Controls.Add(Me.BTs18dic)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r01vynos)
        Me.XtraScrollableControl18.Controls.Add(Me.PictureBox18)
        resources.ApplyResources(Me.XtraScrollableControl18, "XtraScrollableControl18")
        Me.XtraScrollableControl18.Name = "XtraScrollableControl18"
        Me.BCs18vediemPU.EnterIndex = 0
        Me.BCs18vediemPU.EnterStop = False
        Me.BCs18vediemPU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18vediemPU, "BCs18vediemPU")
        Me.BCs18vediemPU.MenuManager = Me.BarManagerEdit
        Me.BCs18vediemPU.Name = "BCs18vediemPU"
        Me.BCs18vediemPU.Properties.Caption = resources.GetString("BCs18vediemPU.Properties.Caption")
        resources.ApplyResources(Me.BDs18datum, "BDs18datum")
        Me.BDs18datum.EnterIndex = 0
        Me.BDs18datum.EnterStop = False
        Me.BDs18datum.HodnotaAutomatickyPamatat = False
        Me.BDs18datum.MenuManager = Me.BarManagerEdit
        Me.BDs18datum.Name = "BDs18datum"
        Me.BDs18datum.NoUpAndDown = True
        Me.BDs18datum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18datum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18datum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18datum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18datum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs18datum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs18r15.EnterIndex = 0
        Me.BCs18r15.EnterStop = False
        Me.BCs18r15.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r15, "BCs18r15")
        Me.BCs18r15.MenuManager = Me.BarManagerEdit
        Me.BCs18r15.Name = "BCs18r15"
        Me.BCs18r15.NemenitDisabledColor = False
        Me.BCs18r15.NezobrazovatKalkulacku = True
        Me.BCs18r15.NezobrazovatNulu = False
        Me.BCs18r15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r15.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r15.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r14.EnterIndex = 0
        Me.BCs18r14.EnterStop = False
        Me.BCs18r14.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r14, "BCs18r14")
        Me.BCs18r14.MenuManager = Me.BarManagerEdit
        Me.BCs18r14.Name = "BCs18r14"
        Me.BCs18r14.NemenitDisabledColor = False
        Me.BCs18r14.NezobrazovatKalkulacku = True
        Me.BCs18r14.NezobrazovatNulu = False
        Me.BCs18r14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r14.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r14.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r13.EnterIndex = 0
        Me.BCs18r13.EnterStop = False
        Me.BCs18r13.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r13, "BCs18r13")
        Me.BCs18r13.MenuManager = Me.BarManagerEdit
        Me.BCs18r13.Name = "BCs18r13"
        Me.BCs18r13.NemenitDisabledColor = False
        Me.BCs18r13.NezobrazovatKalkulacku = True
        Me.BCs18r13.NezobrazovatNulu = False
        Me.BCs18r13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r13.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r13.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r12.EnterIndex = 0
        Me.BCs18r12.EnterStop = False
        Me.BCs18r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r12, "BCs18r12")
        Me.BCs18r12.MenuManager = Me.BarManagerEdit
        Me.BCs18r12.Name = "BCs18r12"
        Me.BCs18r12.NemenitDisabledColor = False
        Me.BCs18r12.NezobrazovatKalkulacku = True
        Me.BCs18r12.NezobrazovatNulu = False
        Me.BCs18r12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r12.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r11.EnterIndex = 0
        Me.BCs18r11.EnterStop = False
        Me.BCs18r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r11, "BCs18r11")
        Me.BCs18r11.MenuManager = Me.BarManagerEdit
        Me.BCs18r11.Name = "BCs18r11"
        Me.BCs18r11.NemenitDisabledColor = False
        Me.BCs18r11.NezobrazovatKalkulacku = True
        Me.BCs18r11.NezobrazovatNulu = False
        Me.BCs18r11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r10.EnterIndex = 0
        Me.BCs18r10.EnterStop = False
        Me.BCs18r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r10, "BCs18r10")
        Me.BCs18r10.MenuManager = Me.BarManagerEdit
        Me.BCs18r10.Name = "BCs18r10"
        Me.BCs18r10.NemenitDisabledColor = False
        Me.BCs18r10.NezobrazovatKalkulacku = True
        Me.BCs18r10.NezobrazovatNulu = False
        Me.BCs18r10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r10.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r09.EnterIndex = 0
        Me.BCs18r09.EnterStop = False
        Me.BCs18r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r09, "BCs18r09")
        Me.BCs18r09.MenuManager = Me.BarManagerEdit
        Me.BCs18r09.Name = "BCs18r09"
        Me.BCs18r09.NemenitDisabledColor = False
        Me.BCs18r09.NezobrazovatKalkulacku = True
        Me.BCs18r09.NezobrazovatNulu = False
        Me.BCs18r09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r09.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r08.EnterIndex = 0
        Me.BCs18r08.EnterStop = False
        Me.BCs18r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r08, "BCs18r08")
        Me.BCs18r08.MenuManager = Me.BarManagerEdit
        Me.BCs18r08.Name = "BCs18r08"
        Me.BCs18r08.NemenitDisabledColor = False
        Me.BCs18r08.NezobrazovatKalkulacku = True
        Me.BCs18r08.NezobrazovatNulu = False
        Me.BCs18r08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r08.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r07.EnterIndex = 0
        Me.BCs18r07.EnterStop = False
        Me.BCs18r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r07, "BCs18r07")
        Me.BCs18r07.MenuManager = Me.BarManagerEdit
        Me.BCs18r07.Name = "BCs18r07"
        Me.BCs18r07.NemenitDisabledColor = False
        Me.BCs18r07.NezobrazovatKalkulacku = True
        Me.BCs18r07.NezobrazovatNulu = False
        Me.BCs18r07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r07.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r06.EnterIndex = 0
        Me.BCs18r06.EnterStop = False
        Me.BCs18r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r06, "BCs18r06")
        Me.BCs18r06.MenuManager = Me.BarManagerEdit
        Me.BCs18r06.Name = "BCs18r06"
        Me.BCs18r06.NemenitDisabledColor = False
        Me.BCs18r06.NezobrazovatKalkulacku = True
        Me.BCs18r06.NezobrazovatNulu = False
        Me.BCs18r06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r06.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r05.EnterIndex = 0
        Me.BCs18r05.EnterStop = False
        Me.BCs18r05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r05, "BCs18r05")
        Me.BCs18r05.MenuManager = Me.BarManagerEdit
        Me.BCs18r05.Name = "BCs18r05"
        Me.BCs18r05.NemenitDisabledColor = False
        Me.BCs18r05.NezobrazovatKalkulacku = True
        Me.BCs18r05.NezobrazovatNulu = False
        Me.BCs18r05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r05.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r04.EnterIndex = 0
        Me.BCs18r04.EnterStop = False
        Me.BCs18r04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r04, "BCs18r04")
        Me.BCs18r04.MenuManager = Me.BarManagerEdit
        Me.BCs18r04.Name = "BCs18r04"
        Me.BCs18r04.NemenitDisabledColor = False
        Me.BCs18r04.NezobrazovatKalkulacku = True
        Me.BCs18r04.NezobrazovatNulu = False
        Me.BCs18r04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r03.EnterIndex = 0
        Me.BCs18r03.EnterStop = False
        Me.BCs18r03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r03, "BCs18r03")
        Me.BCs18r03.MenuManager = Me.BarManagerEdit
        Me.BCs18r03.Name = "BCs18r03"
        Me.BCs18r03.NemenitDisabledColor = False
        Me.BCs18r03.NezobrazovatKalkulacku = True
        Me.BCs18r03.NezobrazovatNulu = False
        Me.BCs18r03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r02.EnterIndex = 0
        Me.BCs18r02.EnterStop = False
        Me.BCs18r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r02, "BCs18r02")
        Me.BCs18r02.MenuManager = Me.BarManagerEdit
        Me.BCs18r02.Name = "BCs18r02"
        Me.BCs18r02.NemenitDisabledColor = False
        Me.BCs18r02.NezobrazovatKalkulacku = True
        Me.BCs18r02.NezobrazovatNulu = False
        Me.BCs18r02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r01naklad.EnterIndex = 0
        Me.BCs18r01naklad.EnterStop = False
        Me.BCs18r01naklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r01naklad, "BCs18r01naklad")
        Me.BCs18r01naklad.MenuManager = Me.BarManagerEdit
        Me.BCs18r01naklad.Name = "BCs18r01naklad"
        Me.BCs18r01naklad.NemenitDisabledColor = False
        Me.BCs18r01naklad.NezobrazovatKalkulacku = True
        Me.BCs18r01naklad.NezobrazovatNulu = False
        Me.BCs18r01naklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r01naklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r01naklad.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs18dic, "BTs18dic")
        Me.BTs18dic.EnterIndex = 0
        Me.BTs18dic.EnterStop = False
        Me.BTs18dic.HodnotaAutomatickyPamatat = False
        Me.BTs18dic.MenuManager = Me.BarManagerEdit
        Me.BTs18dic.Name = "BTs18dic"
        Me.BTs18dic.NoUpAndDown = True
        Me.BTs18dic.ReadOnlyKeepNormalColors = True
        Me.BCs18r01vynos.EnterIndex = 0
        Me.BCs18r01vynos.EnterStop = False
        Me.BCs18r01vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r01vynos, "BCs18r01vynos")
        Me.BCs18r01vynos.MenuManager = Me.BarManagerEdit
        Me.BCs18r01vynos.Name = "BCs18r01vynos"
        Me.BCs18r01vynos.NemenitDisabledColor = False
        Me.BCs18r01vynos.NezobrazovatKalkulacku = True
        Me.BCs18r01vynos.NezobrazovatNulu = False
        Me.BCs18r01vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r01vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r01vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.PictureBox18.Image = My.Resources.Resources._18
        resources.ApplyResources(Me.PictureBox18, "PictureBox18")
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.TabStop = False
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r28)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r27)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r25)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r24naklad)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r24vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r23naklad)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r23vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r22naklad)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r22vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r21vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r20vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r19vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r18)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs17dic)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r17)
        Me.XtraScrollableControl17.Controls.Add(Me.PictureBox17)
    End Sub

#End Region

End Class
End Namespace
