Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data.Fenrevel
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
        '
        'BCs10par17Fr12
        '
        CType(Me.BCs10par17Fr12.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr12.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr11
        '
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
        '
        'BCs10par17Fr10
        '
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
        '
        'BCs10par17Fr09
        '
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
        '
        'BCs10par17Fr08
        '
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
        '
        'BCs10par17Fr07
        '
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
        '
        'BCs10par17Fr06s2
        '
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
        '
        'BCs10par17Fr06s1
        '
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
        '
        'BCs10par17Fr05s2
        '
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
        '
        'BCs10par17Fr05s1
        '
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
        '
        'BCs10par17Fr04s2
        '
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
        '
        'BCs10par17Fr04s1
        '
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
        '
        'BCs10par17Fr03s2
        '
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
        '
        'BCs10par17Fr03s1
        '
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
        '
        'BCs10par17Fr02s2
        '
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
        '
        'BCs10par17fr02s1
        '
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
        '
        'BCs10par17Fr01s2
        '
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
        '
        'BCs10par17Fr01s1
        '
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
        '
        'BTs10dic
        '
        resources.ApplyResources(Me.BTs10dic, "BTs10dic")
        Me.BTs10dic.EnterIndex = 0
        Me.BTs10dic.EnterStop = False
        Me.BTs10dic.HodnotaAutomatickyPamatat = False
        Me.BTs10dic.MenuManager = Me.BarManagerEdit
        Me.BTs10dic.Name = "BTs10dic"
        Me.BTs10dic.NoUpAndDown = True
        Me.BTs10dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.PO2025_10
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr10Stat)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr09Stat)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr08Stat)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr07Stat)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr06Stat)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr05Stat)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr04Stat)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr03Stat)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr02Stat)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr01Stat)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr10nazov)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr09nazov)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr08nazov)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr07nazov)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr06nazov)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr05nazov)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr04nazov)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr03nazov)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr02nazov)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr01nazov)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr10druh)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr09druh)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr08druh)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr07druh)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr06druh)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr05druh)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr04druh)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr03druh)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr02druh)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09tabIr01druh)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr10vplyv)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr09vplyv)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr08vplyv)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr07vplyv)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr06vplyv)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr05vplyv)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr04vplyv)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr03vplyv)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr02vplyv)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09tabIr01vplyv)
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
        '
        'BTs09tabIr10Stat
        '
        Me.BTs09tabIr10Stat.EnterIndex = 0
        Me.BTs09tabIr10Stat.EnterStop = False
        Me.BTs09tabIr10Stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr10Stat, "BTs09tabIr10Stat")
        Me.BTs09tabIr10Stat.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr10Stat.Name = "BTs09tabIr10Stat"
        Me.BTs09tabIr10Stat.NoUpAndDown = True
        Me.BTs09tabIr10Stat.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr09Stat
        '
        Me.BTs09tabIr09Stat.EnterIndex = 0
        Me.BTs09tabIr09Stat.EnterStop = False
        Me.BTs09tabIr09Stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr09Stat, "BTs09tabIr09Stat")
        Me.BTs09tabIr09Stat.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr09Stat.Name = "BTs09tabIr09Stat"
        Me.BTs09tabIr09Stat.NoUpAndDown = True
        Me.BTs09tabIr09Stat.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr08Stat
        '
        Me.BTs09tabIr08Stat.EnterIndex = 0
        Me.BTs09tabIr08Stat.EnterStop = False
        Me.BTs09tabIr08Stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr08Stat, "BTs09tabIr08Stat")
        Me.BTs09tabIr08Stat.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr08Stat.Name = "BTs09tabIr08Stat"
        Me.BTs09tabIr08Stat.NoUpAndDown = True
        Me.BTs09tabIr08Stat.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr07Stat
        '
        Me.BTs09tabIr07Stat.EnterIndex = 0
        Me.BTs09tabIr07Stat.EnterStop = False
        Me.BTs09tabIr07Stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr07Stat, "BTs09tabIr07Stat")
        Me.BTs09tabIr07Stat.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr07Stat.Name = "BTs09tabIr07Stat"
        Me.BTs09tabIr07Stat.NoUpAndDown = True
        Me.BTs09tabIr07Stat.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr06Stat
        '
        Me.BTs09tabIr06Stat.EnterIndex = 0
        Me.BTs09tabIr06Stat.EnterStop = False
        Me.BTs09tabIr06Stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr06Stat, "BTs09tabIr06Stat")
        Me.BTs09tabIr06Stat.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr06Stat.Name = "BTs09tabIr06Stat"
        Me.BTs09tabIr06Stat.NoUpAndDown = True
        Me.BTs09tabIr06Stat.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr05Stat
        '
        Me.BTs09tabIr05Stat.EnterIndex = 0
        Me.BTs09tabIr05Stat.EnterStop = False
        Me.BTs09tabIr05Stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr05Stat, "BTs09tabIr05Stat")
        Me.BTs09tabIr05Stat.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr05Stat.Name = "BTs09tabIr05Stat"
        Me.BTs09tabIr05Stat.NoUpAndDown = True
        Me.BTs09tabIr05Stat.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr04Stat
        '
        Me.BTs09tabIr04Stat.EnterIndex = 0
        Me.BTs09tabIr04Stat.EnterStop = False
        Me.BTs09tabIr04Stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr04Stat, "BTs09tabIr04Stat")
        Me.BTs09tabIr04Stat.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr04Stat.Name = "BTs09tabIr04Stat"
        Me.BTs09tabIr04Stat.NoUpAndDown = True
        Me.BTs09tabIr04Stat.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr03Stat
        '
        Me.BTs09tabIr03Stat.EnterIndex = 0
        Me.BTs09tabIr03Stat.EnterStop = False
        Me.BTs09tabIr03Stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr03Stat, "BTs09tabIr03Stat")
        Me.BTs09tabIr03Stat.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr03Stat.Name = "BTs09tabIr03Stat"
        Me.BTs09tabIr03Stat.NoUpAndDown = True
        Me.BTs09tabIr03Stat.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr02Stat
        '
        Me.BTs09tabIr02Stat.EnterIndex = 0
        Me.BTs09tabIr02Stat.EnterStop = False
        Me.BTs09tabIr02Stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr02Stat, "BTs09tabIr02Stat")
        Me.BTs09tabIr02Stat.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr02Stat.Name = "BTs09tabIr02Stat"
        Me.BTs09tabIr02Stat.NoUpAndDown = True
        Me.BTs09tabIr02Stat.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr01Stat
        '
        Me.BTs09tabIr01Stat.EnterIndex = 0
        Me.BTs09tabIr01Stat.EnterStop = False
        Me.BTs09tabIr01Stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr01Stat, "BTs09tabIr01Stat")
        Me.BTs09tabIr01Stat.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr01Stat.Name = "BTs09tabIr01Stat"
        Me.BTs09tabIr01Stat.NoUpAndDown = True
        Me.BTs09tabIr01Stat.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr10nazov
        '
        Me.BTs09tabIr10nazov.EnterIndex = 0
        Me.BTs09tabIr10nazov.EnterStop = False
        Me.BTs09tabIr10nazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr10nazov, "BTs09tabIr10nazov")
        Me.BTs09tabIr10nazov.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr10nazov.Name = "BTs09tabIr10nazov"
        Me.BTs09tabIr10nazov.NoUpAndDown = True
        Me.BTs09tabIr10nazov.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr09nazov
        '
        Me.BTs09tabIr09nazov.EnterIndex = 0
        Me.BTs09tabIr09nazov.EnterStop = False
        Me.BTs09tabIr09nazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr09nazov, "BTs09tabIr09nazov")
        Me.BTs09tabIr09nazov.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr09nazov.Name = "BTs09tabIr09nazov"
        Me.BTs09tabIr09nazov.NoUpAndDown = True
        Me.BTs09tabIr09nazov.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr08nazov
        '
        Me.BTs09tabIr08nazov.EnterIndex = 0
        Me.BTs09tabIr08nazov.EnterStop = False
        Me.BTs09tabIr08nazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr08nazov, "BTs09tabIr08nazov")
        Me.BTs09tabIr08nazov.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr08nazov.Name = "BTs09tabIr08nazov"
        Me.BTs09tabIr08nazov.NoUpAndDown = True
        Me.BTs09tabIr08nazov.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr07nazov
        '
        Me.BTs09tabIr07nazov.EnterIndex = 0
        Me.BTs09tabIr07nazov.EnterStop = False
        Me.BTs09tabIr07nazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr07nazov, "BTs09tabIr07nazov")
        Me.BTs09tabIr07nazov.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr07nazov.Name = "BTs09tabIr07nazov"
        Me.BTs09tabIr07nazov.NoUpAndDown = True
        Me.BTs09tabIr07nazov.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr06nazov
        '
        Me.BTs09tabIr06nazov.EnterIndex = 0
        Me.BTs09tabIr06nazov.EnterStop = False
        Me.BTs09tabIr06nazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr06nazov, "BTs09tabIr06nazov")
        Me.BTs09tabIr06nazov.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr06nazov.Name = "BTs09tabIr06nazov"
        Me.BTs09tabIr06nazov.NoUpAndDown = True
        Me.BTs09tabIr06nazov.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr05nazov
        '
        Me.BTs09tabIr05nazov.EnterIndex = 0
        Me.BTs09tabIr05nazov.EnterStop = False
        Me.BTs09tabIr05nazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr05nazov, "BTs09tabIr05nazov")
        Me.BTs09tabIr05nazov.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr05nazov.Name = "BTs09tabIr05nazov"
        Me.BTs09tabIr05nazov.NoUpAndDown = True
        Me.BTs09tabIr05nazov.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr04nazov
        '
        Me.BTs09tabIr04nazov.EnterIndex = 0
        Me.BTs09tabIr04nazov.EnterStop = False
        Me.BTs09tabIr04nazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr04nazov, "BTs09tabIr04nazov")
        Me.BTs09tabIr04nazov.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr04nazov.Name = "BTs09tabIr04nazov"
        Me.BTs09tabIr04nazov.NoUpAndDown = True
        Me.BTs09tabIr04nazov.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr03nazov
        '
        Me.BTs09tabIr03nazov.EnterIndex = 0
        Me.BTs09tabIr03nazov.EnterStop = False
        Me.BTs09tabIr03nazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr03nazov, "BTs09tabIr03nazov")
        Me.BTs09tabIr03nazov.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr03nazov.Name = "BTs09tabIr03nazov"
        Me.BTs09tabIr03nazov.NoUpAndDown = True
        Me.BTs09tabIr03nazov.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr02nazov
        '
        Me.BTs09tabIr02nazov.EnterIndex = 0
        Me.BTs09tabIr02nazov.EnterStop = False
        Me.BTs09tabIr02nazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr02nazov, "BTs09tabIr02nazov")
        Me.BTs09tabIr02nazov.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr02nazov.Name = "BTs09tabIr02nazov"
        Me.BTs09tabIr02nazov.NoUpAndDown = True
        Me.BTs09tabIr02nazov.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr01nazov
        '
        Me.BTs09tabIr01nazov.EnterIndex = 0
        Me.BTs09tabIr01nazov.EnterStop = False
        Me.BTs09tabIr01nazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr01nazov, "BTs09tabIr01nazov")
        Me.BTs09tabIr01nazov.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr01nazov.Name = "BTs09tabIr01nazov"
        Me.BTs09tabIr01nazov.NoUpAndDown = True
        Me.BTs09tabIr01nazov.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr10druh
        '
        Me.BTs09tabIr10druh.EnterIndex = 0
        Me.BTs09tabIr10druh.EnterStop = False
        Me.BTs09tabIr10druh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr10druh, "BTs09tabIr10druh")
        Me.BTs09tabIr10druh.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr10druh.Name = "BTs09tabIr10druh"
        Me.BTs09tabIr10druh.NoUpAndDown = True
        Me.BTs09tabIr10druh.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr09druh
        '
        Me.BTs09tabIr09druh.EnterIndex = 0
        Me.BTs09tabIr09druh.EnterStop = False
        Me.BTs09tabIr09druh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr09druh, "BTs09tabIr09druh")
        Me.BTs09tabIr09druh.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr09druh.Name = "BTs09tabIr09druh"
        Me.BTs09tabIr09druh.NoUpAndDown = True
        Me.BTs09tabIr09druh.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr08druh
        '
        Me.BTs09tabIr08druh.EnterIndex = 0
        Me.BTs09tabIr08druh.EnterStop = False
        Me.BTs09tabIr08druh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr08druh, "BTs09tabIr08druh")
        Me.BTs09tabIr08druh.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr08druh.Name = "BTs09tabIr08druh"
        Me.BTs09tabIr08druh.NoUpAndDown = True
        Me.BTs09tabIr08druh.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr07druh
        '
        Me.BTs09tabIr07druh.EnterIndex = 0
        Me.BTs09tabIr07druh.EnterStop = False
        Me.BTs09tabIr07druh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr07druh, "BTs09tabIr07druh")
        Me.BTs09tabIr07druh.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr07druh.Name = "BTs09tabIr07druh"
        Me.BTs09tabIr07druh.NoUpAndDown = True
        Me.BTs09tabIr07druh.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr06druh
        '
        Me.BTs09tabIr06druh.EnterIndex = 0
        Me.BTs09tabIr06druh.EnterStop = False
        Me.BTs09tabIr06druh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr06druh, "BTs09tabIr06druh")
        Me.BTs09tabIr06druh.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr06druh.Name = "BTs09tabIr06druh"
        Me.BTs09tabIr06druh.NoUpAndDown = True
        Me.BTs09tabIr06druh.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr05druh
        '
        Me.BTs09tabIr05druh.EnterIndex = 0
        Me.BTs09tabIr05druh.EnterStop = False
        Me.BTs09tabIr05druh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr05druh, "BTs09tabIr05druh")
        Me.BTs09tabIr05druh.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr05druh.Name = "BTs09tabIr05druh"
        Me.BTs09tabIr05druh.NoUpAndDown = True
        Me.BTs09tabIr05druh.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr04druh
        '
        Me.BTs09tabIr04druh.EnterIndex = 0
        Me.BTs09tabIr04druh.EnterStop = False
        Me.BTs09tabIr04druh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr04druh, "BTs09tabIr04druh")
        Me.BTs09tabIr04druh.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr04druh.Name = "BTs09tabIr04druh"
        Me.BTs09tabIr04druh.NoUpAndDown = True
        Me.BTs09tabIr04druh.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr03druh
        '
        Me.BTs09tabIr03druh.EnterIndex = 0
        Me.BTs09tabIr03druh.EnterStop = False
        Me.BTs09tabIr03druh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr03druh, "BTs09tabIr03druh")
        Me.BTs09tabIr03druh.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr03druh.Name = "BTs09tabIr03druh"
        Me.BTs09tabIr03druh.NoUpAndDown = True
        Me.BTs09tabIr03druh.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr02druh
        '
        Me.BTs09tabIr02druh.EnterIndex = 0
        Me.BTs09tabIr02druh.EnterStop = False
        Me.BTs09tabIr02druh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr02druh, "BTs09tabIr02druh")
        Me.BTs09tabIr02druh.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr02druh.Name = "BTs09tabIr02druh"
        Me.BTs09tabIr02druh.NoUpAndDown = True
        Me.BTs09tabIr02druh.ReadOnlyKeepNormalColors = True
        '
        'BTs09tabIr01druh
        '
        Me.BTs09tabIr01druh.EnterIndex = 0
        Me.BTs09tabIr01druh.EnterStop = False
        Me.BTs09tabIr01druh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs09tabIr01druh, "BTs09tabIr01druh")
        Me.BTs09tabIr01druh.MenuManager = Me.BarManagerEdit
        Me.BTs09tabIr01druh.Name = "BTs09tabIr01druh"
        Me.BTs09tabIr01druh.NoUpAndDown = True
        Me.BTs09tabIr01druh.ReadOnlyKeepNormalColors = True
        '
        'BCs09tabIr10vplyv
        '
        Me.BCs09tabIr10vplyv.EnterIndex = 0
        Me.BCs09tabIr10vplyv.EnterStop = False
        Me.BCs09tabIr10vplyv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr10vplyv, "BCs09tabIr10vplyv")
        Me.BCs09tabIr10vplyv.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr10vplyv.Name = "BCs09tabIr10vplyv"
        Me.BCs09tabIr10vplyv.NemenitDisabledColor = False
        Me.BCs09tabIr10vplyv.NezobrazovatKalkulacku = True
        Me.BCs09tabIr10vplyv.NezobrazovatNulu = False
        CType(Me.BCs09tabIr10vplyv.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr10vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr10vplyv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabIr09vplyv
        '
        Me.BCs09tabIr09vplyv.EnterIndex = 0
        Me.BCs09tabIr09vplyv.EnterStop = False
        Me.BCs09tabIr09vplyv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr09vplyv, "BCs09tabIr09vplyv")
        Me.BCs09tabIr09vplyv.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr09vplyv.Name = "BCs09tabIr09vplyv"
        Me.BCs09tabIr09vplyv.NemenitDisabledColor = False
        Me.BCs09tabIr09vplyv.NezobrazovatKalkulacku = True
        Me.BCs09tabIr09vplyv.NezobrazovatNulu = False
        CType(Me.BCs09tabIr09vplyv.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr09vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr09vplyv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabIr08vplyv
        '
        Me.BCs09tabIr08vplyv.EnterIndex = 0
        Me.BCs09tabIr08vplyv.EnterStop = False
        Me.BCs09tabIr08vplyv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr08vplyv, "BCs09tabIr08vplyv")
        Me.BCs09tabIr08vplyv.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr08vplyv.Name = "BCs09tabIr08vplyv"
        Me.BCs09tabIr08vplyv.NemenitDisabledColor = False
        Me.BCs09tabIr08vplyv.NezobrazovatKalkulacku = True
        Me.BCs09tabIr08vplyv.NezobrazovatNulu = False
        CType(Me.BCs09tabIr08vplyv.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr08vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr08vplyv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabIr07vplyv
        '
        Me.BCs09tabIr07vplyv.EnterIndex = 0
        Me.BCs09tabIr07vplyv.EnterStop = False
        Me.BCs09tabIr07vplyv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr07vplyv, "BCs09tabIr07vplyv")
        Me.BCs09tabIr07vplyv.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr07vplyv.Name = "BCs09tabIr07vplyv"
        Me.BCs09tabIr07vplyv.NemenitDisabledColor = False
        Me.BCs09tabIr07vplyv.NezobrazovatKalkulacku = True
        Me.BCs09tabIr07vplyv.NezobrazovatNulu = False
        CType(Me.BCs09tabIr07vplyv.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr07vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr07vplyv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabIr06vplyv
        '
        Me.BCs09tabIr06vplyv.EnterIndex = 0
        Me.BCs09tabIr06vplyv.EnterStop = False
        Me.BCs09tabIr06vplyv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr06vplyv, "BCs09tabIr06vplyv")
    End Sub
End Class
End Namespace
