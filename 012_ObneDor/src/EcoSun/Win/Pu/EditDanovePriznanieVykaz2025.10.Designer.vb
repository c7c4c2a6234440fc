Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025

    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
        CType(Me.BCs09tabIr07obstaranie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr07obstaranie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr07obstaranie.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr07vynosy.EnterIndex = 0
        Me.BCs09tabIr07vynosy.EnterStop = False
        Me.BCs09tabIr07vynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr07vynosy, "BCs09tabIr07vynosy")
        CType(Me.BCs09tabIr07vynosy, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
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
        CType(Me.BCs09tabIr06obstaranie, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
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
        CType(Me.BCs09tabIr06vynosy, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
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
        CType(Me.BCs09tabIr05obstaranie, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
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
        CType(Me.BCs09tabIr05vynosy, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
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
        CType(Me.BCs09tabIr04obstaranie, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr04obstaranie.Name = "BCs09tabIr04obstaranie"
        Me.BCs09tabIr04obstaranie.NemenitDisabledColor = False
        Me.BCs09tabIr04obstaranie.NezobrazovatKalkulacku = True
        Me.BCs09tabIr04obstaranie.NezobrazovatNulu = False
        CType(Me.BCs09tabIr04obstaranie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr04obstaranie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr04obstaranie.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr04vynosy.EnterIndex = 0
        Me.BCs09tabIr04vynosy.EnterStop = False
        Me.BCs09tabIr04vynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr04vynosy, "BCs09tabIr04vynosy")
        CType(Me.BCs09tabIr04vynosy, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr04vynosy.Name = "BCs09tabIr04vynosy"
        Me.BCs09tabIr04vynosy.NemenitDisabledColor = False
        Me.BCs09tabIr04vynosy.NezobrazovatKalkulacku = True
        Me.BCs09tabIr04vynosy.NezobrazovatNulu = False
        CType(Me.BCs09tabIr04vynosy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr04vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr04vynosy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr03naklady.EnterIndex = 0
        Me.BCs09tabIr03naklady.EnterStop = False
        Me.BCs09tabIr03naklady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr03naklady, "BCs09tabIr03naklady")
        CType(Me.BCs09tabIr03naklady, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr03naklady.Name = "BCs09tabIr03naklady"
        Me.BCs09tabIr03naklady.NemenitDisabledColor = False
        Me.BCs09tabIr03naklady.NezobrazovatKalkulacku = True
        Me.BCs09tabIr03naklady.NezobrazovatNulu = False
        CType(Me.BCs09tabIr03naklady.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr03naklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr03naklady.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr03vynosy.EnterIndex = 0
        Me.BCs09tabIr03vynosy.EnterStop = False
        Me.BCs09tabIr03vynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr03vynosy, "BCs09tabIr03vynosy")
        CType(Me.BCs09tabIr03vynosy, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr03vynosy.Name = "BCs09tabIr03vynosy"
        Me.BCs09tabIr03vynosy.NemenitDisabledColor = False
        Me.BCs09tabIr03vynosy.NezobrazovatKalkulacku = True
        Me.BCs09tabIr03vynosy.NezobrazovatNulu = False
        CType(Me.BCs09tabIr03vynosy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr03vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr03vynosy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr02naklady.EnterIndex = 0
        Me.BCs09tabIr02naklady.EnterStop = False
        Me.BCs09tabIr02naklady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr02naklady, "BCs09tabIr02naklady")
        CType(Me.BCs09tabIr02naklady, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr02naklady.Name = "BCs09tabIr02naklady"
        Me.BCs09tabIr02naklady.NemenitDisabledColor = False
        Me.BCs09tabIr02naklady.NezobrazovatKalkulacku = True
        Me.BCs09tabIr02naklady.NezobrazovatNulu = False
        CType(Me.BCs09tabIr02naklady.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr02naklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr02naklady.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr02vynosy.EnterIndex = 0
        Me.BCs09tabIr02vynosy.EnterStop = False
        Me.BCs09tabIr02vynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr02vynosy, "BCs09tabIr02vynosy")
        CType(Me.BCs09tabIr02vynosy, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr02vynosy.Name = "BCs09tabIr02vynosy"
        Me.BCs09tabIr02vynosy.NemenitDisabledColor = False
        Me.BCs09tabIr02vynosy.NezobrazovatKalkulacku = True
        Me.BCs09tabIr02vynosy.NezobrazovatNulu = False
        CType(Me.BCs09tabIr02vynosy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr02vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr02vynosy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr01naklady.EnterIndex = 0
        Me.BCs09tabIr01naklady.EnterStop = False
        Me.BCs09tabIr01naklady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr01naklady, "BCs09tabIr01naklady")
        CType(Me.BCs09tabIr01naklady, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr01naklady.Name = "BCs09tabIr01naklady"
        Me.BCs09tabIr01naklady.NemenitDisabledColor = False
        Me.BCs09tabIr01naklady.NezobrazovatKalkulacku = True
        Me.BCs09tabIr01naklady.NezobrazovatNulu = False
        CType(Me.BCs09tabIr01naklady.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr01naklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr01naklady.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr01vynosy.EnterIndex = 0
        Me.BCs09tabIr01vynosy.EnterStop = False
        Me.BCs09tabIr01vynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr01vynosy, "BCs09tabIr01vynosy")
        CType(Me.BCs09tabIr01vynosy, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr01vynosy.Name = "BCs09tabIr01vynosy"
        Me.BCs09tabIr01vynosy.NemenitDisabledColor = False
        Me.BCs09tabIr01vynosy.NezobrazovatKalkulacku = True
        Me.BCs09tabIr01vynosy.NezobrazovatNulu = False
        CType(Me.BCs09tabIr01vynosy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr01vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr01vynosy.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs09tabHr11, "BCs09tabHr11")
        Me.BCs09tabHr11.EnterIndex = 0
        Me.BCs09tabHr11.EnterStop = False
        Me.BCs09tabHr11.HodnotaAutomatickyPamatat = False
        CType(Me.BCs09tabHr11, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr11.Name = "BCs09tabHr11"
        Me.BCs09tabHr11.NemenitDisabledColor = False
        Me.BCs09tabHr11.NezobrazovatKalkulacku = True
        Me.BCs09tabHr11.NezobrazovatNulu = False
        CType(Me.BCs09tabHr11.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabHr10vydavky.EnterIndex = 0
        Me.BCs09tabHr10vydavky.EnterStop = False
        Me.BCs09tabHr10vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabHr10vydavky, "BCs09tabHr10vydavky")
        CType(Me.BCs09tabHr10vydavky, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr10vydavky.Name = "BCs09tabHr10vydavky"
        Me.BCs09tabHr10vydavky.NemenitDisabledColor = False
        Me.BCs09tabHr10vydavky.NezobrazovatKalkulacku = True
        Me.BCs09tabHr10vydavky.NezobrazovatNulu = False
        CType(Me.BCs09tabHr10vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr10vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr10vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabHr10prijmy.EnterIndex = 0
        Me.BCs09tabHr10prijmy.EnterStop = False
        Me.BCs09tabHr10prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabHr10prijmy, "BCs09tabHr10prijmy")
        CType(Me.BCs09tabHr10prijmy, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr10prijmy.Name = "BCs09tabHr10prijmy"
        Me.BCs09tabHr10prijmy.NemenitDisabledColor = False
        Me.BCs09tabHr10prijmy.NezobrazovatKalkulacku = True
        Me.BCs09tabHr10prijmy.NezobrazovatNulu = False
        CType(Me.BCs09tabHr10prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr10prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr10prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabHr09vydavky.EnterIndex = 0
        Me.BCs09tabHr09vydavky.EnterStop = False
        Me.BCs09tabHr09vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabHr09vydavky, "BCs09tabHr09vydavky")
        CType(Me.BCs09tabHr09vydavky, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr09vydavky.Name = "BCs09tabHr09vydavky"
        Me.BCs09tabHr09vydavky.NemenitDisabledColor = False
        Me.BCs09tabHr09vydavky.NezobrazovatKalkulacku = True
        Me.BCs09tabHr09vydavky.NezobrazovatNulu = False
        CType(Me.BCs09tabHr09vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr09vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr09vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabHr09prijmy.EnterIndex = 0
        Me.BCs09tabHr09prijmy.EnterStop = False
        Me.BCs09tabHr09prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabHr09prijmy, "BCs09tabHr09prijmy")
        CType(Me.BCs09tabHr09prijmy, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr09prijmy.Name = "BCs09tabHr09prijmy"
        Me.BCs09tabHr09prijmy.NemenitDisabledColor = False
        Me.BCs09tabHr09prijmy.NezobrazovatKalkulacku = True
        Me.BCs09tabHr09prijmy.NezobrazovatNulu = False
        CType(Me.BCs09tabHr09prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr09prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr09prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabHr08vydavky.EnterIndex = 0
        Me.BCs09tabHr08vydavky.EnterStop = False
        Me.BCs09tabHr08vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabHr08vydavky, "BCs09tabHr08vydavky")
        CType(Me.BCs09tabHr08vydavky, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr08vydavky.Name = "BCs09tabHr08vydavky"
        Me.BCs09tabHr08vydavky.NemenitDisabledColor = False
        Me.BCs09tabHr08vydavky.NezobrazovatKalkulacku = True
        Me.BCs09tabHr08vydavky.NezobrazovatNulu = False
        CType(Me.BCs09tabHr08vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr08vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr08vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabHr08prijmy.EnterIndex = 0
        Me.BCs09tabHr08prijmy.EnterStop = False
        Me.BCs09tabHr08prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabHr08prijmy, "BCs09tabHr08prijmy")
        CType(Me.BCs09tabHr08prijmy, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr08prijmy.Name = "BCs09tabHr08prijmy"
        Me.BCs09tabHr08prijmy.NemenitDisabledColor = False
        Me.BCs09tabHr08prijmy.NezobrazovatKalkulacku = True
        Me.BCs09tabHr08prijmy.NezobrazovatNulu = False
        CType(Me.BCs09tabHr08prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr08prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr08prijmy.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs09dic, "BTs09dic")
        Me.BTs09dic.EnterIndex = 0
        Me.BTs09dic.EnterStop = False
        Me.BTs09dic.HodnotaAutomatickyPamatat = False
        CType(Me.BTs09dic, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BTs09dic.Name = "BTs09dic"
        Me.BTs09dic.NoUpAndDown = True
        Me.BTs09dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox9.Image = My.Resources.Resources.PO2025_9
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        Me.XtraScrollableControl8.Controls.Add(Me.BChs01_polLicencieE)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr10)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr09)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr08)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr07)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr06)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr05)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr04)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr03)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr02)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr01)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG3r4)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG3r3)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG3r2)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG3r1)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG2r3)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG2r2)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG2r1)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG1r3)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG1r2)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG1r1)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabFr3)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabFr2)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabFr1)
        Me.XtraScrollableControl8.Controls.Add(Me.BTs08dic)
        Me.XtraScrollableControl8.Controls.Add(Me.PictureBox8)
        resources.ApplyResources(Me.XtraScrollableControl8, "XtraScrollableControl8")
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.BChs01_polLicencieE.EnterIndex = 0
        Me.BChs01_polLicencieE.EnterStop = False
        Me.BChs01_polLicencieE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_polLicencieE, "BChs01_polLicencieE")
        CType(Me.BChs01_polLicencieE, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BChs01_polLicencieE.Name = "BChs01_polLicencieE"
        CType(Me.BChs01_polLicencieE.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.ForeColor = System.Drawing.Color.Black
        CType(Me.BChs01_polLicencieE.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseForeColor = True
        Me.BChs01_polLicencieE.Properties.Caption = resources.GetString("BChs01_polLicencieE.Properties.Caption")
        Me.BCs07tabEr10.EnterIndex = 0
        Me.BCs07tabEr10.EnterStop = False
        Me.BCs07tabEr10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr10, "BCs07tabEr10")
        CType(Me.BCs07tabEr10, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr10.Name = "BCs07tabEr10"
        Me.BCs07tabEr10.NemenitDisabledColor = False
        Me.BCs07tabEr10.NezobrazovatKalkulacku = True
        Me.BCs07tabEr10.NezobrazovatNulu = False
        CType(Me.BCs07tabEr10.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr10.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabEr09.EnterIndex = 0
        Me.BCs07tabEr09.EnterStop = False
        Me.BCs07tabEr09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr09, "BCs07tabEr09")
        CType(Me.BCs07tabEr09, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr09.Name = "BCs07tabEr09"
        Me.BCs07tabEr09.NemenitDisabledColor = False
        Me.BCs07tabEr09.NezobrazovatKalkulacku = True
        Me.BCs07tabEr09.NezobrazovatNulu = False
        CType(Me.BCs07tabEr09.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr09.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabEr08.EnterIndex = 0
        Me.BCs07tabEr08.EnterStop = False
        Me.BCs07tabEr08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr08, "BCs07tabEr08")
        CType(Me.BCs07tabEr08, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr08.Name = "BCs07tabEr08"
        Me.BCs07tabEr08.NemenitDisabledColor = False
        Me.BCs07tabEr08.NezobrazovatKalkulacku = True
        Me.BCs07tabEr08.NezobrazovatNulu = False
        CType(Me.BCs07tabEr08.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr08.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabEr07.EnterIndex = 0
        Me.BCs07tabEr07.EnterStop = False
        Me.BCs07tabEr07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr07, "BCs07tabEr07")
        CType(Me.BCs07tabEr07, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr07.Name = "BCs07tabEr07"
        Me.BCs07tabEr07.NemenitDisabledColor = False
        Me.BCs07tabEr07.NezobrazovatKalkulacku = True
        Me.BCs07tabEr07.NezobrazovatNulu = False
        CType(Me.BCs07tabEr07.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr07.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabEr06.EnterIndex = 0
        Me.BCs07tabEr06.EnterStop = False
        Me.BCs07tabEr06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr06, "BCs07tabEr06")
        CType(Me.BCs07tabEr06, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr06.Name = "BCs07tabEr06"
        Me.BCs07tabEr06.NemenitDisabledColor = False
        Me.BCs07tabEr06.NezobrazovatKalkulacku = True
        Me.BCs07tabEr06.NezobrazovatNulu = False
        CType(Me.BCs07tabEr06.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr06.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabEr05.EnterIndex = 0
        Me.BCs07tabEr05.EnterStop = False
        Me.BCs07tabEr05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr05, "BCs07tabEr05")
        CType(Me.BCs07tabEr05, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr05.Name = "BCs07tabEr05"
        Me.BCs07tabEr05.NemenitDisabledColor = False
        Me.BCs07tabEr05.NezobrazovatKalkulacku = True
        Me.BCs07tabEr05.NezobrazovatNulu = False
        CType(Me.BCs07tabEr05.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr05.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabEr04.EnterIndex = 0
        Me.BCs07tabEr04.EnterStop = False
        Me.BCs07tabEr04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr04, "BCs07tabEr04")
        CType(Me.BCs07tabEr04, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr04.Name = "BCs07tabEr04"
        Me.BCs07tabEr04.NemenitDisabledColor = False
        Me.BCs07tabEr04.NezobrazovatKalkulacku = True
        Me.BCs07tabEr04.NezobrazovatNulu = False
        CType(Me.BCs07tabEr04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabEr03.EnterIndex = 0
        Me.BCs07tabEr03.EnterStop = False
        Me.BCs07tabEr03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr03, "BCs07tabEr03")
        CType(Me.BCs07tabEr03, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr03.Name = "BCs07tabEr03"
        Me.BCs07tabEr03.NemenitDisabledColor = False
        Me.BCs07tabEr03.NezobrazovatKalkulacku = True
        Me.BCs07tabEr03.NezobrazovatNulu = False
        CType(Me.BCs07tabEr03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabEr02.EnterIndex = 0
        Me.BCs07tabEr02.EnterStop = False
        Me.BCs07tabEr02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr02, "BCs07tabEr02")
        CType(Me.BCs07tabEr02, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr02.Name = "BCs07tabEr02"
        Me.BCs07tabEr02.NemenitDisabledColor = False
        Me.BCs07tabEr02.NezobrazovatKalkulacku = True
        Me.BCs07tabEr02.NezobrazovatNulu = False
        CType(Me.BCs07tabEr02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabEr01.EnterIndex = 0
        Me.BCs07tabEr01.EnterStop = False
        Me.BCs07tabEr01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr01, "BCs07tabEr01")
        CType(Me.BCs07tabEr01, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr01.Name = "BCs07tabEr01"
        Me.BCs07tabEr01.NemenitDisabledColor = False
        Me.BCs07tabEr01.NezobrazovatKalkulacku = True
        Me.BCs07tabEr01.NezobrazovatNulu = False
        CType(Me.BCs07tabEr01.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr01.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs08tabG3r4, "BCs08tabG3r4")
        Me.BCs08tabG3r4.EnterIndex = 0
        Me.BCs08tabG3r4.EnterStop = False
        Me.BCs08tabG3r4.HodnotaAutomatickyPamatat = False
        CType(Me.BCs08tabG3r4, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabG3r4.Name = "BCs08tabG3r4"
        Me.BCs08tabG3r4.NemenitDisabledColor = False
        Me.BCs08tabG3r4.NezobrazovatKalkulacku = True
        Me.BCs08tabG3r4.NezobrazovatNulu = False
        CType(Me.BCs08tabG3r4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG3r4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG3r3.EnterIndex = 0
        Me.BCs08tabG3r3.EnterStop = False
        Me.BCs08tabG3r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG3r3, "BCs08tabG3r3")
        CType(Me.BCs08tabG3r3, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabG3r3.Name = "BCs08tabG3r3"
        Me.BCs08tabG3r3.NemenitDisabledColor = False
        Me.BCs08tabG3r3.NezobrazovatKalkulacku = True
        Me.BCs08tabG3r3.NezobrazovatNulu = False
        CType(Me.BCs08tabG3r3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG3r3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG3r2.EnterIndex = 0
        Me.BCs08tabG3r2.EnterStop = False
        Me.BCs08tabG3r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG3r2, "BCs08tabG3r2")
        CType(Me.BCs08tabG3r2, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabG3r2.Name = "BCs08tabG3r2"
        Me.BCs08tabG3r2.NemenitDisabledColor = False
        Me.BCs08tabG3r2.NezobrazovatKalkulacku = True
        Me.BCs08tabG3r2.NezobrazovatNulu = False
        CType(Me.BCs08tabG3r2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG3r2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG3r1.EnterIndex = 0
        Me.BCs08tabG3r1.EnterStop = False
        Me.BCs08tabG3r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG3r1, "BCs08tabG3r1")
        CType(Me.BCs08tabG3r1, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabG3r1.Name = "BCs08tabG3r1"
        Me.BCs08tabG3r1.NemenitDisabledColor = False
        Me.BCs08tabG3r1.NezobrazovatKalkulacku = True
        Me.BCs08tabG3r1.NezobrazovatNulu = False
        CType(Me.BCs08tabG3r1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG3r1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG2r3.EnterIndex = 0
        Me.BCs08tabG2r3.EnterStop = False
        Me.BCs08tabG2r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG2r3, "BCs08tabG2r3")
        CType(Me.BCs08tabG2r3, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabG2r3.Name = "BCs08tabG2r3"
        Me.BCs08tabG2r3.NemenitDisabledColor = False
        Me.BCs08tabG2r3.NezobrazovatKalkulacku = True
        Me.BCs08tabG2r3.NezobrazovatNulu = False
        CType(Me.BCs08tabG2r3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG2r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG2r3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG2r2.EnterIndex = 0
        Me.BCs08tabG2r2.EnterStop = False
        Me.BCs08tabG2r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG2r2, "BCs08tabG2r2")
        CType(Me.BCs08tabG2r2, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabG2r2.Name = "BCs08tabG2r2"
        Me.BCs08tabG2r2.NemenitDisabledColor = False
        Me.BCs08tabG2r2.NezobrazovatKalkulacku = True
        Me.BCs08tabG2r2.NezobrazovatNulu = False
        CType(Me.BCs08tabG2r2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG2r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG2r2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG2r1.EnterIndex = 0
        Me.BCs08tabG2r1.EnterStop = False
        Me.BCs08tabG2r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG2r1, "BCs08tabG2r1")
        CType(Me.BCs08tabG2r1, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabG2r1.Name = "BCs08tabG2r1"
        Me.BCs08tabG2r1.NemenitDisabledColor = False
        Me.BCs08tabG2r1.NezobrazovatKalkulacku = True
        Me.BCs08tabG2r1.NezobrazovatNulu = False
        CType(Me.BCs08tabG2r1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG2r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG2r1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG1r3.EnterIndex = 0
        Me.BCs08tabG1r3.EnterStop = False
        Me.BCs08tabG1r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG1r3, "BCs08tabG1r3")
        CType(Me.BCs08tabG1r3, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabG1r3.Name = "BCs08tabG1r3"
        Me.BCs08tabG1r3.NemenitDisabledColor = False
        Me.BCs08tabG1r3.NezobrazovatKalkulacku = True
        Me.BCs08tabG1r3.NezobrazovatNulu = False
        CType(Me.BCs08tabG1r3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG1r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG1r3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG1r2.EnterIndex = 0
        Me.BCs08tabG1r2.EnterStop = False
        Me.BCs08tabG1r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG1r2, "BCs08tabG1r2")
        CType(Me.BCs08tabG1r2, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabG1r2.Name = "BCs08tabG1r2"
        Me.BCs08tabG1r2.NemenitDisabledColor = False
        Me.BCs08tabG1r2.NezobrazovatKalkulacku = True
        Me.BCs08tabG1r2.NezobrazovatNulu = False
        CType(Me.BCs08tabG1r2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG1r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG1r2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG1r1.EnterIndex = 0
        Me.BCs08tabG1r1.EnterStop = False
        Me.BCs08tabG1r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG1r1, "BCs08tabG1r1")
        CType(Me.BCs08tabG1r1, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabG1r1.Name = "BCs08tabG1r1"
        Me.BCs08tabG1r1.NemenitDisabledColor = False
        Me.BCs08tabG1r1.NezobrazovatKalkulacku = True
        Me.BCs08tabG1r1.NezobrazovatNulu = False
        CType(Me.BCs08tabG1r1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG1r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG1r1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs08tabFr3, "BCs08tabFr3")
        Me.BCs08tabFr3.EnterIndex = 0
        Me.BCs08tabFr3.EnterStop = False
        Me.BCs08tabFr3.HodnotaAutomatickyPamatat = False
        CType(Me.BCs08tabFr3, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabFr3.Name = "BCs08tabFr3"
        Me.BCs08tabFr3.NemenitDisabledColor = False
        Me.BCs08tabFr3.NezobrazovatKalkulacku = True
        Me.BCs08tabFr3.NezobrazovatNulu = False
        CType(Me.BCs08tabFr3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabFr3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabFr3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabFr2.EnterIndex = 0
        Me.BCs08tabFr2.EnterStop = False
        Me.BCs08tabFr2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabFr2, "BCs08tabFr2")
        CType(Me.BCs08tabFr2, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabFr2.Name = "BCs08tabFr2"
        Me.BCs08tabFr2.NemenitDisabledColor = False
        Me.BCs08tabFr2.NezobrazovatKalkulacku = True
        Me.BCs08tabFr2.NezobrazovatNulu = False
        CType(Me.BCs08tabFr2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabFr2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabFr2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabFr1.EnterIndex = 0
        Me.BCs08tabFr1.EnterStop = False
        Me.BCs08tabFr1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabFr1, "BCs08tabFr1")
        CType(Me.BCs08tabFr1, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BCs08tabFr1.Name = "BCs08tabFr1"
        Me.BCs08tabFr1.NemenitDisabledColor = False
        Me.BCs08tabFr1.NezobrazovatKalkulacku = True
        Me.BCs08tabFr1.NezobrazovatNulu = False
        CType(Me.BCs08tabFr1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabFr1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabFr1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs08dic, "BTs08dic")
        Me.BTs08dic.EnterIndex = 0
        Me.BTs08dic.EnterStop = False
        Me.BTs08dic.HodnotaAutomatickyPamatat = False
        CType(Me.BTs08dic, DevExpress.XtraEditors.BaseEdit).MenuManager = Me.BarManagerEdit
        Me.BTs08dic.Name = "BTs08dic"
        Me.BTs08dic.NoUpAndDown = True
        Me.BTs08dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox8.Image = My.Resources.Resources.PO2025_8
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr2s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr2s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr2s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs06tabDr2datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs06tabDr2datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs06tabDr3datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs06tabDr3datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr3s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr3s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr3s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr1s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr1s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr1s1)
    End Sub
End Class
End Namespace
