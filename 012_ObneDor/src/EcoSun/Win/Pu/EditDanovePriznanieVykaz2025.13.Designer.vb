Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Dim resources As system.ComponentModel.ComponentResourceManager = New system.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
        CType(Me.BCs05tabAr03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr03.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr03.Name = "BCs05tabAr03"
        Me.BCs05tabAr03.NemenitDisabledColor = false
        Me.BCs05tabAr03.NezobrazovatKalkulacku = true
        Me.BCs05tabAr03.NezobrazovatNulu = false
        Me.BCs05tabAr03.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs05tabAr02.EnterIndex = 0
        Me.BCs05tabAr02.EnterStop = false
        Me.BCs05tabAr02.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs05tabAr02, "BCs05tabAr02")
        CType(Me.BCs05tabAr02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr02.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr02.Name = "BCs05tabAr02"
        Me.BCs05tabAr02.NemenitDisabledColor = false
        Me.BCs05tabAr02.NezobrazovatKalkulacku = true
        Me.BCs05tabAr02.NezobrazovatNulu = false
        Me.BCs05tabAr02.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs05tabAr01.EnterIndex = 0
        Me.BCs05tabAr01.EnterStop = false
        Me.BCs05tabAr01.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs05tabAr01, "BCs05tabAr01")
        CType(Me.BCs05tabAr01.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr01.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr01.Name = "BCs05tabAr01"
        Me.BCs05tabAr01.NemenitDisabledColor = false
        Me.BCs05tabAr01.NezobrazovatKalkulacku = true
        Me.BCs05tabAr01.NezobrazovatNulu = false
        Me.BCs05tabAr01.ZobrazovatNulyZaDesCiarkou = false
        resources.ApplyResources(Me.BTs05dic, "BTs05dic")
        Me.BTs05dic.EnterIndex = 0
        Me.BTs05dic.EnterStop = false
        Me.BTs05dic.HodnotaAutomatickyPamatat = false
        Me.BTs05dic.MenuManager = Me.BarManagerEdit
        Me.BTs05dic.Name = "BTs05dic"
        Me.BTs05dic.NoUpAndDown = true
        Me.BTs05dic.ReadOnlyKeepNormalColors = true
        Me.PictureBox5.Image = My.Resources.Resources.PO2025_5
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = false
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1071)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1000)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r920)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r910)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r900)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r840)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r830)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r820)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r810)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1110)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1101)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1100)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1090)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1080)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1070)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1062)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1061)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1060)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1050)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1040)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1030)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1020)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1010)
        Me.XtraScrollableControl4.Controls.Add(Me.BTs04DIC)
        Me.XtraScrollableControl4.Controls.Add(Me.PictureBox4)
        resources.ApplyResources(Me.XtraScrollableControl4, "XtraScrollableControl4")
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.BCs04r1071.EnterIndex = 0
        Me.BCs04r1071.EnterStop = false
        Me.BCs04r1071.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1071, "BCs04r1071")
        CType(Me.BCs04r1071.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1071.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1071.MenuManager = Me.BarManagerEdit
        Me.BCs04r1071.Name = "BCs04r1071"
        Me.BCs04r1071.NemenitDisabledColor = false
        Me.BCs04r1071.NezobrazovatKalkulacku = true
        Me.BCs04r1071.NezobrazovatNulu = false
        Me.BCs04r1071.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1000.EnterIndex = 0
        Me.BCs04r1000.EnterStop = false
        Me.BCs04r1000.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1000, "BCs04r1000")
        CType(Me.BCs04r1000.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1000.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1000.MenuManager = Me.BarManagerEdit
        Me.BCs04r1000.Name = "BCs04r1000"
        Me.BCs04r1000.NemenitDisabledColor = false
        Me.BCs04r1000.NezobrazovatKalkulacku = true
        Me.BCs04r1000.NezobrazovatNulu = false
        Me.BCs04r1000.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r920.EnterIndex = 0
        Me.BCs04r920.EnterStop = false
        Me.BCs04r920.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r920, "BCs04r920")
        CType(Me.BCs04r920.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r920.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r920.MenuManager = Me.BarManagerEdit
        Me.BCs04r920.Name = "BCs04r920"
        Me.BCs04r920.NemenitDisabledColor = false
        Me.BCs04r920.NezobrazovatKalkulacku = true
        Me.BCs04r920.NezobrazovatNulu = false
        Me.BCs04r920.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r910.EnterIndex = 0
        Me.BCs04r910.EnterStop = false
        Me.BCs04r910.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r910, "BCs04r910")
        CType(Me.BCs04r910.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r910.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r910.MenuManager = Me.BarManagerEdit
        Me.BCs04r910.Name = "BCs04r910"
        Me.BCs04r910.NemenitDisabledColor = false
        Me.BCs04r910.NezobrazovatKalkulacku = true
        Me.BCs04r910.NezobrazovatNulu = false
        Me.BCs04r910.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r900.EnterIndex = 0
        Me.BCs04r900.EnterStop = false
        Me.BCs04r900.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r900, "BCs04r900")
        CType(Me.BCs04r900.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r900.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r900.MenuManager = Me.BarManagerEdit
        Me.BCs04r900.Name = "BCs04r900"
        Me.BCs04r900.NemenitDisabledColor = false
        Me.BCs04r900.NezobrazovatKalkulacku = true
        Me.BCs04r900.NezobrazovatNulu = false
        Me.BCs04r900.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r840.EnterIndex = 0
        Me.BCs04r840.EnterStop = false
        Me.BCs04r840.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r840, "BCs04r840")
        CType(Me.BCs04r840.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r840.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r840.MenuManager = Me.BarManagerEdit
        Me.BCs04r840.Name = "BCs04r840"
        Me.BCs04r840.NemenitDisabledColor = false
        Me.BCs04r840.NezobrazovatKalkulacku = true
        Me.BCs04r840.NezobrazovatNulu = false
        Me.BCs04r840.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r830.EnterIndex = 0
        Me.BCs04r830.EnterStop = false
        Me.BCs04r830.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r830, "BCs04r830")
        CType(Me.BCs04r830.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r830.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r830.MenuManager = Me.BarManagerEdit
        Me.BCs04r830.Name = "BCs04r830"
        Me.BCs04r830.NemenitDisabledColor = false
        Me.BCs04r830.NezobrazovatKalkulacku = true
        Me.BCs04r830.NezobrazovatNulu = false
        Me.BCs04r830.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r820.EnterIndex = 0
        Me.BCs04r820.EnterStop = false
        Me.BCs04r820.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r820, "BCs04r820")
        CType(Me.BCs04r820.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r820.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r820.MenuManager = Me.BarManagerEdit
        Me.BCs04r820.Name = "BCs04r820"
        Me.BCs04r820.NemenitDisabledColor = false
        Me.BCs04r820.NezobrazovatKalkulacku = true
        Me.BCs04r820.NezobrazovatNulu = false
        Me.BCs04r820.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r810.EnterIndex = 0
        Me.BCs04r810.EnterStop = false
        Me.BCs04r810.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r810, "BCs04r810")
        CType(Me.BCs04r810.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r810.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r810.MenuManager = Me.BarManagerEdit
        Me.BCs04r810.Name = "BCs04r810"
        Me.BCs04r810.NemenitDisabledColor = false
        Me.BCs04r810.NezobrazovatKalkulacku = true
        Me.BCs04r810.NezobrazovatNulu = false
        Me.BCs04r810.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1110.EnterIndex = 0
        Me.BCs04r1110.EnterStop = false
        Me.BCs04r1110.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1110, "BCs04r1110")
        CType(Me.BCs04r1110.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1110.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1110.MenuManager = Me.BarManagerEdit
        Me.BCs04r1110.Name = "BCs04r1110"
        Me.BCs04r1110.NemenitDisabledColor = false
        Me.BCs04r1110.NezobrazovatKalkulacku = true
        Me.BCs04r1110.NezobrazovatNulu = false
        Me.BCs04r1110.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1101.EnterIndex = 0
        Me.BCs04r1101.EnterStop = false
        Me.BCs04r1101.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1101, "BCs04r1101")
        CType(Me.BCs04r1101.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1101.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1101.MenuManager = Me.BarManagerEdit
        Me.BCs04r1101.Name = "BCs04r1101"
        Me.BCs04r1101.NemenitDisabledColor = false
        Me.BCs04r1101.NezobrazovatKalkulacku = true
        Me.BCs04r1101.NezobrazovatNulu = false
        Me.BCs04r1101.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1100.EnterIndex = 0
        Me.BCs04r1100.EnterStop = false
        Me.BCs04r1100.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1100, "BCs04r1100")
        CType(Me.BCs04r1100.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1100.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1100.MenuManager = Me.BarManagerEdit
        Me.BCs04r1100.Name = "BCs04r1100"
        Me.BCs04r1100.NemenitDisabledColor = false
        Me.BCs04r1100.NezobrazovatKalkulacku = true
        Me.BCs04r1100.NezobrazovatNulu = false
        Me.BCs04r1100.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1090.EnterIndex = 0
        Me.BCs04r1090.EnterStop = false
        Me.BCs04r1090.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1090, "BCs04r1090")
        CType(Me.BCs04r1090.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1090.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1090.MenuManager = Me.BarManagerEdit
        Me.BCs04r1090.Name = "BCs04r1090"
        Me.BCs04r1090.NemenitDisabledColor = false
        Me.BCs04r1090.NezobrazovatKalkulacku = true
        Me.BCs04r1090.NezobrazovatNulu = false
        Me.BCs04r1090.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1080.EnterIndex = 0
        Me.BCs04r1080.EnterStop = false
        Me.BCs04r1080.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1080, "BCs04r1080")
        CType(Me.BCs04r1080.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1080.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1080.MenuManager = Me.BarManagerEdit
        Me.BCs04r1080.Name = "BCs04r1080"
        Me.BCs04r1080.NemenitDisabledColor = false
        Me.BCs04r1080.NezobrazovatKalkulacku = true
        Me.BCs04r1080.NezobrazovatNulu = false
        Me.BCs04r1080.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1070.EnterIndex = 0
        Me.BCs04r1070.EnterStop = false
        Me.BCs04r1070.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1070, "BCs04r1070")
        CType(Me.BCs04r1070.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1070.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1070.MenuManager = Me.BarManagerEdit
        Me.BCs04r1070.Name = "BCs04r1070"
        Me.BCs04r1070.NemenitDisabledColor = false
        Me.BCs04r1070.NezobrazovatKalkulacku = true
        Me.BCs04r1070.NezobrazovatNulu = false
        Me.BCs04r1070.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1062.EnterIndex = 0
        Me.BCs04r1062.EnterStop = false
        Me.BCs04r1062.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1062, "BCs04r1062")
        CType(Me.BCs04r1062.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1062.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1062.MenuManager = Me.BarManagerEdit
        Me.BCs04r1062.Name = "BCs04r1062"
        Me.BCs04r1062.NemenitDisabledColor = false
        Me.BCs04r1062.NezobrazovatKalkulacku = true
        Me.BCs04r1062.NezobrazovatNulu = false
        Me.BCs04r1062.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1061.EnterIndex = 0
        Me.BCs04r1061.EnterStop = false
        Me.BCs04r1061.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1061, "BCs04r1061")
        CType(Me.BCs04r1061.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1061.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1061.MenuManager = Me.BarManagerEdit
        Me.BCs04r1061.Name = "BCs04r1061"
        Me.BCs04r1061.NemenitDisabledColor = false
        Me.BCs04r1061.NezobrazovatKalkulacku = true
        Me.BCs04r1061.NezobrazovatNulu = false
        Me.BCs04r1061.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1060.EnterIndex = 0
        Me.BCs04r1060.EnterStop = false
        Me.BCs04r1060.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1060, "BCs04r1060")
        CType(Me.BCs04r1060.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1060.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1060.MenuManager = Me.BarManagerEdit
        Me.BCs04r1060.Name = "BCs04r1060"
        Me.BCs04r1060.NemenitDisabledColor = false
        Me.BCs04r1060.NezobrazovatKalkulacku = true
        Me.BCs04r1060.NezobrazovatNulu = false
        Me.BCs04r1060.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1050.EnterIndex = 0
        Me.BCs04r1050.EnterStop = false
        Me.BCs04r1050.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1050, "BCs04r1050")
        CType(Me.BCs04r1050.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1050.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1050.MenuManager = Me.BarManagerEdit
        Me.BCs04r1050.Name = "BCs04r1050"
        Me.BCs04r1050.NemenitDisabledColor = false
        Me.BCs04r1050.NezobrazovatKalkulacku = true
        Me.BCs04r1050.NezobrazovatNulu = false
        Me.BCs04r1050.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1040.EnterIndex = 0
        Me.BCs04r1040.EnterStop = false
        Me.BCs04r1040.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1040, "BCs04r1040")
        CType(Me.BCs04r1040.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1040.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1040.MenuManager = Me.BarManagerEdit
        Me.BCs04r1040.Name = "BCs04r1040"
        Me.BCs04r1040.NemenitDisabledColor = false
        Me.BCs04r1040.NezobrazovatKalkulacku = true
        Me.BCs04r1040.NezobrazovatNulu = false
        Me.BCs04r1040.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1030.EnterIndex = 0
        Me.BCs04r1030.EnterStop = false
        Me.BCs04r1030.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1030, "BCs04r1030")
        CType(Me.BCs04r1030.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1030.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1030.MenuManager = Me.BarManagerEdit
        Me.BCs04r1030.Name = "BCs04r1030"
        Me.BCs04r1030.NemenitDisabledColor = false
        Me.BCs04r1030.NezobrazovatKalkulacku = true
        Me.BCs04r1030.NezobrazovatNulu = false
        Me.BCs04r1030.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1020.EnterIndex = 0
        Me.BCs04r1020.EnterStop = false
        Me.BCs04r1020.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1020, "BCs04r1020")
        CType(Me.BCs04r1020.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1020.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1020.MenuManager = Me.BarManagerEdit
        Me.BCs04r1020.Name = "BCs04r1020"
        Me.BCs04r1020.NemenitDisabledColor = false
        Me.BCs04r1020.NezobrazovatKalkulacku = true
        Me.BCs04r1020.NezobrazovatNulu = false
        Me.BCs04r1020.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs04r1010.EnterIndex = 0
        Me.BCs04r1010.EnterStop = false
        Me.BCs04r1010.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs04r1010, "BCs04r1010")
        CType(Me.BCs04r1010.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1010.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1010.MenuManager = Me.BarManagerEdit
        Me.BCs04r1010.Name = "BCs04r1010"
        Me.BCs04r1010.NemenitDisabledColor = false
        Me.BCs04r1010.NezobrazovatKalkulacku = true
        Me.BCs04r1010.NezobrazovatNulu = false
        Me.BCs04r1010.ZobrazovatNulyZaDesCiarkou = false
        resources.ApplyResources(Me.BTs04DIC, "BTs04DIC")
        Me.BTs04DIC.EnterIndex = 0
        Me.BTs04DIC.EnterStop = false
        Me.BTs04DIC.HodnotaAutomatickyPamatat = false
        Me.BTs04DIC.MenuManager = Me.BarManagerEdit
        Me.BTs04DIC.Name = "BTs04DIC"
        Me.BTs04DIC.NoUpAndDown = true
        Me.BTs04DIC.ReadOnlyKeepNormalColors = true
        Me.PictureBox4.Image = My.Resources.Resources.PO2025_4
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = false
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r503)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r502)
        Me.XtraScrollableControl3.Controls.Add(Me.BTs03r610text)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r1000)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r920)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r910)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r900)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r800)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r710)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r700)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r610)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r600)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r560)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r550)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r510)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r501)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r500)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r410)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r400)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r330)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r320)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r310)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r308)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r307)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r306)
        Me.XtraScrollableControl3.Controls.Add(Me.BTs03dic)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r305)
        Me.XtraScrollableControl3.Controls.Add(Me.PictureBox3)
        resources.ApplyResources(Me.XtraScrollableControl3, "XtraScrollableControl3")
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.BCs03r503.EnterIndex = 0
        Me.BCs03r503.EnterStop = false
        Me.BCs03r503.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r503, "BCs03r503")
        CType(Me.BCs03r503.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r503.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r503.MenuManager = Me.BarManagerEdit
        Me.BCs03r503.Name = "BCs03r503"
        Me.BCs03r503.NemenitDisabledColor = false
        Me.BCs03r503.NezobrazovatKalkulacku = true
        Me.BCs03r503.NezobrazovatNulu = false
        Me.BCs03r503.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r502.EnterIndex = 0
        Me.BCs03r502.EnterStop = false
        Me.BCs03r502.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r502, "BCs03r502")
        CType(Me.BCs03r502.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r502.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r502.MenuManager = Me.BarManagerEdit
        Me.BCs03r502.Name = "BCs03r502"
        Me.BCs03r502.NemenitDisabledColor = false
        Me.BCs03r502.NezobrazovatKalkulacku = true
        Me.BCs03r502.NezobrazovatNulu = false
        Me.BCs03r502.ZobrazovatNulyZaDesCiarkou = false
        Me.BTs03r610text.EnterIndex = 0
        Me.BTs03r610text.EnterMoveNextControl = true
        Me.BTs03r610text.EnterStop = false
        Me.BTs03r610text.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTs03r610text, "BTs03r610text")
        Me.BTs03r610text.MenuManager = Me.BarManagerEdit
        Me.BTs03r610text.Name = "BTs03r610text"
        Me.BTs03r610text.NoUpAndDown = true
        Me.BTs03r610text.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BTs03r610text.ReadOnlyKeepNormalColors = true
        Me.BCs03r1000.EnterIndex = 0
        Me.BCs03r1000.EnterStop = false
        Me.BCs03r1000.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r1000, "BCs03r1000")
        CType(Me.BCs03r1000.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r1000.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r1000.MenuManager = Me.BarManagerEdit
        Me.BCs03r1000.Name = "BCs03r1000"
        Me.BCs03r1000.NemenitDisabledColor = false
        Me.BCs03r1000.NezobrazovatKalkulacku = true
        Me.BCs03r1000.NezobrazovatNulu = false
        Me.BCs03r1000.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r920.EnterIndex = 0
        Me.BCs03r920.EnterStop = false
        Me.BCs03r920.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r920, "BCs03r920")
        CType(Me.BCs03r920.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r920.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r920.MenuManager = Me.BarManagerEdit
        Me.BCs03r920.Name = "BCs03r920"
        Me.BCs03r920.NemenitDisabledColor = false
        Me.BCs03r920.NezobrazovatKalkulacku = true
        Me.BCs03r920.NezobrazovatNulu = false
        Me.BCs03r920.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r910.EnterIndex = 0
        Me.BCs03r910.EnterStop = false
        Me.BCs03r910.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r910, "BCs03r910")
        CType(Me.BCs03r910.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r910.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r910.MenuManager = Me.BarManagerEdit
        Me.BCs03r910.Name = "BCs03r910"
        Me.BCs03r910.NemenitDisabledColor = false
        Me.BCs03r910.NezobrazovatKalkulacku = true
        Me.BCs03r910.NezobrazovatNulu = false
        Me.BCs03r910.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r900.EnterIndex = 0
        Me.BCs03r900.EnterStop = false
        Me.BCs03r900.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r900, "BCs03r900")
        CType(Me.BCs03r900.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r900.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r900.MenuManager = Me.BarManagerEdit
        Me.BCs03r900.Name = "BCs03r900"
        Me.BCs03r900.NemenitDisabledColor = false
        Me.BCs03r900.NezobrazovatKalkulacku = true
        Me.BCs03r900.NezobrazovatNulu = false
        Me.BCs03r900.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r800.EnterIndex = 0
        Me.BCs03r800.EnterStop = false
        Me.BCs03r800.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r800, "BCs03r800")
        CType(Me.BCs03r800.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r800.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r800.MenuManager = Me.BarManagerEdit
        Me.BCs03r800.Name = "BCs03r800"
        Me.BCs03r800.NemenitDisabledColor = false
        Me.BCs03r800.NezobrazovatKalkulacku = true
        Me.BCs03r800.NezobrazovatNulu = false
        Me.BCs03r800.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r710.EnterIndex = 0
        Me.BCs03r710.EnterStop = false
        Me.BCs03r710.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r710, "BCs03r710")
        CType(Me.BCs03r710.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r710.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r710.MenuManager = Me.BarManagerEdit
        Me.BCs03r710.Name = "BCs03r710"
        Me.BCs03r710.NemenitDisabledColor = false
        Me.BCs03r710.NezobrazovatKalkulacku = true
        Me.BCs03r710.NezobrazovatNulu = false
        Me.BCs03r710.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r700.EnterIndex = 0
        Me.BCs03r700.EnterStop = false
        Me.BCs03r700.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r700, "BCs03r700")
        CType(Me.BCs03r700.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r700.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r700.MenuManager = Me.BarManagerEdit
        Me.BCs03r700.Name = "BCs03r700"
        Me.BCs03r700.NemenitDisabledColor = false
        Me.BCs03r700.NezobrazovatKalkulacku = true
        Me.BCs03r700.NezobrazovatNulu = false
        Me.BCs03r700.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r610.EnterIndex = 0
        Me.BCs03r610.EnterStop = false
        Me.BCs03r610.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r610, "BCs03r610")
        CType(Me.BCs03r610.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r610.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r610.MenuManager = Me.BarManagerEdit
        Me.BCs03r610.Name = "BCs03r610"
        Me.BCs03r610.NemenitDisabledColor = false
        Me.BCs03r610.NezobrazovatKalkulacku = true
        Me.BCs03r610.NezobrazovatNulu = false
        Me.BCs03r610.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r600.EnterIndex = 0
        Me.BCs03r600.EnterStop = false
        Me.BCs03r600.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r600, "BCs03r600")
        CType(Me.BCs03r600.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r600.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r600.MenuManager = Me.BarManagerEdit
        Me.BCs03r600.Name = "BCs03r600"
        Me.BCs03r600.NemenitDisabledColor = false
        Me.BCs03r600.NezobrazovatKalkulacku = true
        Me.BCs03r600.NezobrazovatNulu = false
        Me.BCs03r600.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r560.EnterIndex = 0
        Me.BCs03r560.EnterStop = false
        Me.BCs03r560.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r560, "BCs03r560")
        CType(Me.BCs03r560.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r560.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r560.MenuManager = Me.BarManagerEdit
        Me.BCs03r560.Name = "BCs03r560"
        Me.BCs03r560.NemenitDisabledColor = false
        Me.BCs03r560.NezobrazovatKalkulacku = true
        Me.BCs03r560.NezobrazovatNulu = false
        Me.BCs03r560.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r550.EnterIndex = 0
        Me.BCs03r550.EnterStop = false
        Me.BCs03r550.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r550, "BCs03r550")
        CType(Me.BCs03r550.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r550.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r550.MenuManager = Me.BarManagerEdit
        Me.BCs03r550.Name = "BCs03r550"
        Me.BCs03r550.NemenitDisabledColor = false
        Me.BCs03r550.NezobrazovatKalkulacku = true
        Me.BCs03r550.NezobrazovatNulu = false
        Me.BCs03r550.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r510.EnterIndex = 0
        Me.BCs03r510.EnterStop = false
        Me.BCs03r510.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r510, "BCs03r510")
        CType(Me.BCs03r510.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r510.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r510.MenuManager = Me.BarManagerEdit
        Me.BCs03r510.Name = "BCs03r510"
        Me.BCs03r510.NemenitDisabledColor = false
        Me.BCs03r510.NezobrazovatKalkulacku = true
        Me.BCs03r510.NezobrazovatNulu = false
        Me.BCs03r510.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r501.EnterIndex = 0
        Me.BCs03r501.EnterStop = false
        Me.BCs03r501.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r501, "BCs03r501")
        CType(Me.BCs03r501.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r501.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r501.MenuManager = Me.BarManagerEdit
        Me.BCs03r501.Name = "BCs03r501"
        Me.BCs03r501.NemenitDisabledColor = false
        Me.BCs03r501.NezobrazovatKalkulacku = true
        Me.BCs03r501.NezobrazovatNulu = false
        Me.BCs03r501.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r500.EnterIndex = 0
        Me.BCs03r500.EnterStop = false
        Me.BCs03r500.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r500, "BCs03r500")
        CType(Me.BCs03r500.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r500.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r500.MenuManager = Me.BarManagerEdit
        Me.BCs03r500.Name = "BCs03r500"
        Me.BCs03r500.NemenitDisabledColor = false
        Me.BCs03r500.NezobrazovatKalkulacku = true
        Me.BCs03r500.NezobrazovatNulu = false
        Me.BCs03r500.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r410.EnterIndex = 0
        Me.BCs03r410.EnterStop = false
        Me.BCs03r410.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r410, "BCs03r410")
        CType(Me.BCs03r410.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r410.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r410.MenuManager = Me.BarManagerEdit
        Me.BCs03r410.Name = "BCs03r410"
        Me.BCs03r410.NemenitDisabledColor = false
        Me.BCs03r410.NezobrazovatKalkulacku = true
        Me.BCs03r410.NezobrazovatNulu = false
        Me.BCs03r410.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r400.EnterIndex = 0
        Me.BCs03r400.EnterStop = false
        Me.BCs03r400.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r400, "BCs03r400")
        CType(Me.BCs03r400.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r400.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r400.MenuManager = Me.BarManagerEdit
        Me.BCs03r400.Name = "BCs03r400"
        Me.BCs03r400.NemenitDisabledColor = false
        Me.BCs03r400.NezobrazovatKalkulacku = true
        Me.BCs03r400.NezobrazovatNulu = false
        Me.BCs03r400.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r330.EnterIndex = 0
        Me.BCs03r330.EnterStop = false
        Me.BCs03r330.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r330, "BCs03r330")
        CType(Me.BCs03r330.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r330.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r330.MenuManager = Me.BarManagerEdit
        Me.BCs03r330.Name = "BCs03r330"
        Me.BCs03r330.NemenitDisabledColor = false
        Me.BCs03r330.NezobrazovatKalkulacku = true
        Me.BCs03r330.NezobrazovatNulu = false
        Me.BCs03r330.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs03r320.EnterIndex = 0
        Me.BCs03r320.EnterStop = false
        Me.BCs03r320.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs03r320, "BCs03r320")
        CType(Me.BCs03r320.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r320.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r320.MenuManager = Me.BarManagerEdit
    End Sub
End Class
End Namespace
