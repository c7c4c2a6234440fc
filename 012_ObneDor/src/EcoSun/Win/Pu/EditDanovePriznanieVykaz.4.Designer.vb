Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz
    Inherits Fw.Win._frmEditDetail

    'NOTE: Nasledovný kód procedúry je vyžadovaný Návrhárom formulárov systému Windows
    'Môže sa upraviť pomocou Návrhára formulárov systému Windows.  
    'Neupravovať pomocou editora kódu.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz))
        DirectCast(Me.BCs10par17Fr16s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr16s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr16s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr16s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr15s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr15s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr15s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr15s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr14s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr14s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr14s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr14s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr13.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr13.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr12.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr11.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr10.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr09.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr08.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr07.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr06s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr06s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr06s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr06s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr05s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr05s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr05s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr05s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr04s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr04s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr04s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr04s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr03s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr03s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr03s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr03s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr02s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr02s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17fr02s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17fr02s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr01s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr01s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs10par17Fr01s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr01s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr01s1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs10dic, "BTs10dic")
        Me.BTs10dic.EnterIndex = 0
        Me.BTs10dic.EnterStop = False
        Me.BTs10dic.HodnotaAutomatickyPamatat = False
        Me.BTs10dic.MenuManager = Me.BarManagerEdit
        Me.BTs10dic.Name = "BTs10dic"
        Me.BTs10dic.NoUpAndDown = True
        Me.BTs10dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox10.Image = My.Resources.Resources.dppo20_10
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
        DirectCast(Me.BCs09tabKr05s05.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr05s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs09tabKr05s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr05s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs09tabKr04s05.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr04s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs09tabKr04s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr04s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs09tabKr04s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr04s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs09tabKr04s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr04s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr04s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs09tabKr04s01do, "BDs09tabKr04s01do")
        Me.BDs09tabKr04s01do.EnterIndex = 0
        Me.BDs09tabKr04s01do.EnterStop = False
        Me.BDs09tabKr04s01do.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr04s01do.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr04s01do.Name = "BDs09tabKr04s01do"
        Me.BDs09tabKr04s01do.NoUpAndDown = True
        DirectCast(Me.BDs09tabKr04s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr04s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs09tabKr04s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr04s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr04s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr04s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs09tabKr04s01od, "BDs09tabKr04s01od")
        Me.BDs09tabKr04s01od.EnterIndex = 0
        Me.BDs09tabKr04s01od.EnterStop = False
        Me.BDs09tabKr04s01od.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr04s01od.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr04s01od.Name = "BDs09tabKr04s01od"
        Me.BDs09tabKr04s01od.NoUpAndDown = True
        DirectCast(Me.BDs09tabKr04s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr04s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs09tabKr04s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr04s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs09tabKr03s05.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr03s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs09tabKr03s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr03s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs09tabKr03s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr03s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs09tabKr03s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr03s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr03s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs09tabKr03s01do, "BDs09tabKr03s01do")
        Me.BDs09tabKr03s01do.EnterIndex = 0
        Me.BDs09tabKr03s01do.EnterStop = False
        Me.BDs09tabKr03s01do.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr03s01do.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr03s01do.Name = "BDs09tabKr03s01do"
        Me.BDs09tabKr03s01do.NoUpAndDown = True
        DirectCast(Me.BDs09tabKr03s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr03s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs09tabKr03s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr03s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr03s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr03s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs09tabKr03s01od, "BDs09tabKr03s01od")
        Me.BDs09tabKr03s01od.EnterIndex = 0
        Me.BDs09tabKr03s01od.EnterStop = False
        Me.BDs09tabKr03s01od.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr03s01od.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr03s01od.Name = "BDs09tabKr03s01od"
        Me.BDs09tabKr03s01od.NoUpAndDown = True
        DirectCast(Me.BDs09tabKr03s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr03s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs09tabKr03s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr03s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs09tabKr02s05.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs09tabKr02s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs09tabKr02s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    End Sub

End Class
End Namespace
