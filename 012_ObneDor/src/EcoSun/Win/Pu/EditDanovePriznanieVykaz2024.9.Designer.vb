Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2024))
        Me.BCs04r1120.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs04ddpDatum, "BDs04ddpDatum")
        Me.BDs04ddpDatum.EnterIndex = 0
        Me.BDs04ddpDatum.EnterStop = False
        Me.BDs04ddpDatum.HodnotaAutomatickyPamatat = False
        Me.BDs04ddpDatum.MenuManager = Me.BarManagerEdit
        Me.BDs04ddpDatum.Name = "BDs04ddpDatum"
        Me.BDs04ddpDatum.NoUpAndDown = True
        Me.BDs04ddpDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs04ddpDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs04ddpDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs04ddpDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs04ddpDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs04ddpDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs05tabAr14.EnterIndex = 0
        Me.BCs05tabAr14.EnterStop = False
        Me.BCs05tabAr14.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr14, "BCs05tabAr14")
        Me.BCs05tabAr14.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr14.Name = "BCs05tabAr14"
        Me.BCs05tabAr14.NemenitDisabledColor = False
        Me.BCs05tabAr14.NezobrazovatKalkulacku = True
        Me.BCs05tabAr14.NezobrazovatNulu = False
        Me.BCs05tabAr14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr14.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr14.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr13.EnterIndex = 0
        Me.BCs05tabAr13.EnterStop = False
        Me.BCs05tabAr13.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr13, "BCs05tabAr13")
        Me.BCs05tabAr13.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr13.Name = "BCs05tabAr13"
        Me.BCs05tabAr13.NemenitDisabledColor = False
        Me.BCs05tabAr13.NezobrazovatKalkulacku = True
        Me.BCs05tabAr13.NezobrazovatNulu = False
        Me.BCs05tabAr13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr13.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr13.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr12.EnterIndex = 0
        Me.BCs05tabAr12.EnterStop = False
        Me.BCs05tabAr12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr12, "BCs05tabAr12")
        Me.BCs05tabAr12.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr12.Name = "BCs05tabAr12"
        Me.BCs05tabAr12.NemenitDisabledColor = False
        Me.BCs05tabAr12.NezobrazovatKalkulacku = True
        Me.BCs05tabAr12.NezobrazovatNulu = False
        Me.BCs05tabAr12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr12.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr11.EnterIndex = 0
        Me.BCs05tabAr11.EnterStop = False
        Me.BCs05tabAr11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr11, "BCs05tabAr11")
        Me.BCs05tabAr11.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr11.Name = "BCs05tabAr11"
        Me.BCs05tabAr11.NemenitDisabledColor = False
        Me.BCs05tabAr11.NezobrazovatKalkulacku = True
        Me.BCs05tabAr11.NezobrazovatNulu = False
        Me.BCs05tabAr11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr10.EnterIndex = 0
        Me.BCs05tabAr10.EnterStop = False
        Me.BCs05tabAr10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr10, "BCs05tabAr10")
        Me.BCs05tabAr10.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr10.Name = "BCs05tabAr10"
        Me.BCs05tabAr10.NemenitDisabledColor = False
        Me.BCs05tabAr10.NezobrazovatKalkulacku = True
        Me.BCs05tabAr10.NezobrazovatNulu = False
        Me.BCs05tabAr10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr10.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr09.EnterIndex = 0
        Me.BCs05tabAr09.EnterStop = False
        Me.BCs05tabAr09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr09, "BCs05tabAr09")
        Me.BCs05tabAr09.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr09.Name = "BCs05tabAr09"
        Me.BCs05tabAr09.NemenitDisabledColor = False
        Me.BCs05tabAr09.NezobrazovatKalkulacku = True
        Me.BCs05tabAr09.NezobrazovatNulu = False
        Me.BCs05tabAr09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr09.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr08.EnterIndex = 0
        Me.BCs05tabAr08.EnterStop = False
        Me.BCs05tabAr08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr08, "BCs05tabAr08")
        Me.BCs05tabAr08.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr08.Name = "BCs05tabAr08"
        Me.BCs05tabAr08.NemenitDisabledColor = False
        Me.BCs05tabAr08.NezobrazovatKalkulacku = True
        Me.BCs05tabAr08.NezobrazovatNulu = False
        Me.BCs05tabAr08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr08.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr07.EnterIndex = 0
        Me.BCs05tabAr07.EnterStop = False
        Me.BCs05tabAr07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr07, "BCs05tabAr07")
        Me.BCs05tabAr07.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr07.Name = "BCs05tabAr07"
        Me.BCs05tabAr07.NemenitDisabledColor = False
        Me.BCs05tabAr07.NezobrazovatKalkulacku = True
        Me.BCs05tabAr07.NezobrazovatNulu = False
        Me.BCs05tabAr07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr07.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr06.EnterIndex = 0
        Me.BCs05tabAr06.EnterStop = False
        Me.BCs05tabAr06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr06, "BCs05tabAr06")
        Me.BCs05tabAr06.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr06.Name = "BCs05tabAr06"
        Me.BCs05tabAr06.NemenitDisabledColor = False
        Me.BCs05tabAr06.NezobrazovatKalkulacku = True
        Me.BCs05tabAr06.NezobrazovatNulu = False
        Me.BCs05tabAr06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr06.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr05.EnterIndex = 0
        Me.BCs05tabAr05.EnterStop = False
        Me.BCs05tabAr05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr05, "BCs05tabAr05")
        Me.BCs05tabAr05.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr05.Name = "BCs05tabAr05"
        Me.BCs05tabAr05.NemenitDisabledColor = False
        Me.BCs05tabAr05.NezobrazovatKalkulacku = True
        Me.BCs05tabAr05.NezobrazovatNulu = False
        Me.BCs05tabAr05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr05.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1170.EnterIndex = 0
        Me.BCs04r1170.EnterStop = False
        Me.BCs04r1170.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1170, "BCs04r1170")
        Me.BCs04r1170.MenuManager = Me.BarManagerEdit
        Me.BCs04r1170.Name = "BCs04r1170"
        Me.BCs04r1170.NemenitDisabledColor = False
        Me.BCs04r1170.NezobrazovatKalkulacku = True
        Me.BCs04r1170.NezobrazovatNulu = False
        Me.BCs04r1170.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1170.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1170.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr04.EnterIndex = 0
        Me.BCs05tabAr04.EnterStop = False
        Me.BCs05tabAr04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr04, "BCs05tabAr04")
        Me.BCs05tabAr04.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr04.Name = "BCs05tabAr04"
        Me.BCs05tabAr04.NemenitDisabledColor = False
        Me.BCs05tabAr04.NezobrazovatKalkulacku = True
        Me.BCs05tabAr04.NezobrazovatNulu = False
        Me.BCs05tabAr04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr03.EnterIndex = 0
        Me.BCs05tabAr03.EnterStop = False
        Me.BCs05tabAr03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr03, "BCs05tabAr03")
        Me.BCs05tabAr03.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr03.Name = "BCs05tabAr03"
        Me.BCs05tabAr03.NemenitDisabledColor = False
        Me.BCs05tabAr03.NezobrazovatKalkulacku = True
        Me.BCs05tabAr03.NezobrazovatNulu = False
        Me.BCs05tabAr03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr02.EnterIndex = 0
        Me.BCs05tabAr02.EnterStop = False
        Me.BCs05tabAr02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr02, "BCs05tabAr02")
        Me.BCs05tabAr02.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr02.Name = "BCs05tabAr02"
        Me.BCs05tabAr02.NemenitDisabledColor = False
        Me.BCs05tabAr02.NezobrazovatKalkulacku = True
        Me.BCs05tabAr02.NezobrazovatNulu = False
        Me.BCs05tabAr02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr01.EnterIndex = 0
        Me.BCs05tabAr01.EnterStop = False
        Me.BCs05tabAr01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr01, "BCs05tabAr01")
        Me.BCs05tabAr01.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr01.Name = "BCs05tabAr01"
        Me.BCs05tabAr01.NemenitDisabledColor = False
        Me.BCs05tabAr01.NezobrazovatKalkulacku = True
        Me.BCs05tabAr01.NezobrazovatNulu = False
        Me.BCs05tabAr01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr01.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs05dic, "BTs05dic")
        Me.BTs05dic.EnterIndex = 0
        Me.BTs05dic.EnterStop = False
        Me.BTs05dic.HodnotaAutomatickyPamatat = False
        Me.BTs05dic.MenuManager = Me.BarManagerEdit
        Me.BTs05dic.Name = "BTs05dic"
        Me.BTs05dic.NoUpAndDown = True
        Me.BTs05dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox5.Image = My.Resources.Resources.P5
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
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
        Me.BCs04r1000.EnterIndex = 0
        Me.BCs04r1000.EnterStop = False
        Me.BCs04r1000.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1000, "BCs04r1000")
        Me.BCs04r1000.MenuManager = Me.BarManagerEdit
        Me.BCs04r1000.Name = "BCs04r1000"
        Me.BCs04r1000.NemenitDisabledColor = False
        Me.BCs04r1000.NezobrazovatKalkulacku = True
        Me.BCs04r1000.NezobrazovatNulu = False
        Me.BCs04r1000.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1000.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1000.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r920.EnterIndex = 0
        Me.BCs04r920.EnterStop = False
        Me.BCs04r920.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r920, "BCs04r920")
        Me.BCs04r920.MenuManager = Me.BarManagerEdit
        Me.BCs04r920.Name = "BCs04r920"
        Me.BCs04r920.NemenitDisabledColor = False
        Me.BCs04r920.NezobrazovatKalkulacku = True
        Me.BCs04r920.NezobrazovatNulu = False
        Me.BCs04r920.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r920.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r920.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r910.EnterIndex = 0
        Me.BCs04r910.EnterStop = False
        Me.BCs04r910.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r910, "BCs04r910")
        Me.BCs04r910.MenuManager = Me.BarManagerEdit
        Me.BCs04r910.Name = "BCs04r910"
        Me.BCs04r910.NemenitDisabledColor = False
        Me.BCs04r910.NezobrazovatKalkulacku = True
        Me.BCs04r910.NezobrazovatNulu = False
        Me.BCs04r910.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r910.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r910.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r900.EnterIndex = 0
        Me.BCs04r900.EnterStop = False
        Me.BCs04r900.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r900, "BCs04r900")
        Me.BCs04r900.MenuManager = Me.BarManagerEdit
        Me.BCs04r900.Name = "BCs04r900"
        Me.BCs04r900.NemenitDisabledColor = False
        Me.BCs04r900.NezobrazovatKalkulacku = True
        Me.BCs04r900.NezobrazovatNulu = False
        Me.BCs04r900.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r900.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r900.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r840.EnterIndex = 0
        Me.BCs04r840.EnterStop = False
        Me.BCs04r840.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r840, "BCs04r840")
        Me.BCs04r840.MenuManager = Me.BarManagerEdit
        Me.BCs04r840.Name = "BCs04r840"
        Me.BCs04r840.NemenitDisabledColor = False
        Me.BCs04r840.NezobrazovatKalkulacku = True
        Me.BCs04r840.NezobrazovatNulu = False
        Me.BCs04r840.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r840.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r840.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r830.EnterIndex = 0
        Me.BCs04r830.EnterStop = False
        Me.BCs04r830.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r830, "BCs04r830")
        Me.BCs04r830.MenuManager = Me.BarManagerEdit
        Me.BCs04r830.Name = "BCs04r830"
        Me.BCs04r830.NemenitDisabledColor = False
        Me.BCs04r830.NezobrazovatKalkulacku = True
        Me.BCs04r830.NezobrazovatNulu = False
        Me.BCs04r830.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r830.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r830.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r820.EnterIndex = 0
        Me.BCs04r820.EnterStop = False
        Me.BCs04r820.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r820, "BCs04r820")
        Me.BCs04r820.MenuManager = Me.BarManagerEdit
        Me.BCs04r820.Name = "BCs04r820"
        Me.BCs04r820.NemenitDisabledColor = False
        Me.BCs04r820.NezobrazovatKalkulacku = True
        Me.BCs04r820.NezobrazovatNulu = False
        Me.BCs04r820.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r820.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r820.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r810.EnterIndex = 0
        Me.BCs04r810.EnterStop = False
        Me.BCs04r810.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r810, "BCs04r810")
        Me.BCs04r810.MenuManager = Me.BarManagerEdit
        Me.BCs04r810.Name = "BCs04r810"
        Me.BCs04r810.NemenitDisabledColor = False
        Me.BCs04r810.NezobrazovatKalkulacku = True
        Me.BCs04r810.NezobrazovatNulu = False
        Me.BCs04r810.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r810.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r810.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1110.EnterIndex = 0
        Me.BCs04r1110.EnterStop = False
        Me.BCs04r1110.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1110, "BCs04r1110")
        Me.BCs04r1110.MenuManager = Me.BarManagerEdit
        Me.BCs04r1110.Name = "BCs04r1110"
        Me.BCs04r1110.NemenitDisabledColor = False
        Me.BCs04r1110.NezobrazovatKalkulacku = True
        Me.BCs04r1110.NezobrazovatNulu = False
        Me.BCs04r1110.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1110.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1110.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1101.EnterIndex = 0
        Me.BCs04r1101.EnterStop = False
        Me.BCs04r1101.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1101, "BCs04r1101")
        Me.BCs04r1101.MenuManager = Me.BarManagerEdit
        Me.BCs04r1101.Name = "BCs04r1101"
        Me.BCs04r1101.NemenitDisabledColor = False
        Me.BCs04r1101.NezobrazovatKalkulacku = True
        Me.BCs04r1101.NezobrazovatNulu = False
        Me.BCs04r1101.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1101.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1101.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1100.EnterIndex = 0
        Me.BCs04r1100.EnterStop = False
        Me.BCs04r1100.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1100, "BCs04r1100")
        Me.BCs04r1100.MenuManager = Me.BarManagerEdit
        Me.BCs04r1100.Name = "BCs04r1100"
        Me.BCs04r1100.NemenitDisabledColor = False
        Me.BCs04r1100.NezobrazovatKalkulacku = True
        Me.BCs04r1100.NezobrazovatNulu = False
        Me.BCs04r1100.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1100.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1100.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1090.EnterIndex = 0
        Me.BCs04r1090.EnterStop = False
        Me.BCs04r1090.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1090, "BCs04r1090")
        Me.BCs04r1090.MenuManager = Me.BarManagerEdit
        Me.BCs04r1090.Name = "BCs04r1090"
        Me.BCs04r1090.NemenitDisabledColor = False
        Me.BCs04r1090.NezobrazovatKalkulacku = True
        Me.BCs04r1090.NezobrazovatNulu = False
        Me.BCs04r1090.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1090.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1090.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1080.EnterIndex = 0
        Me.BCs04r1080.EnterStop = False
        Me.BCs04r1080.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1080, "BCs04r1080")
        Me.BCs04r1080.MenuManager = Me.BarManagerEdit
        Me.BCs04r1080.Name = "BCs04r1080"
        Me.BCs04r1080.NemenitDisabledColor = False
        Me.BCs04r1080.NezobrazovatKalkulacku = True
        Me.BCs04r1080.NezobrazovatNulu = False
        Me.BCs04r1080.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1080.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1080.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1070.EnterIndex = 0
        Me.BCs04r1070.EnterStop = False
        Me.BCs04r1070.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1070, "BCs04r1070")
        Me.BCs04r1070.MenuManager = Me.BarManagerEdit
        Me.BCs04r1070.Name = "BCs04r1070"
        Me.BCs04r1070.NemenitDisabledColor = False
        Me.BCs04r1070.NezobrazovatKalkulacku = True
        Me.BCs04r1070.NezobrazovatNulu = False
        Me.BCs04r1070.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1070.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1070.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1062.EnterIndex = 0
        Me.BCs04r1062.EnterStop = False
        Me.BCs04r1062.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1062, "BCs04r1062")
        Me.BCs04r1062.MenuManager = Me.BarManagerEdit
        Me.BCs04r1062.Name = "BCs04r1062"
        Me.BCs04r1062.NemenitDisabledColor = False
        Me.BCs04r1062.NezobrazovatKalkulacku = True
        Me.BCs04r1062.NezobrazovatNulu = False
        Me.BCs04r1062.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1062.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1062.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1061.EnterIndex = 0
        Me.BCs04r1061.EnterStop = False
        Me.BCs04r1061.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1061, "BCs04r1061")
        Me.BCs04r1061.MenuManager = Me.BarManagerEdit
        Me.BCs04r1061.Name = "BCs04r1061"
        Me.BCs04r1061.NemenitDisabledColor = False
        Me.BCs04r1061.NezobrazovatKalkulacku = True
        Me.BCs04r1061.NezobrazovatNulu = False
        Me.BCs04r1061.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1061.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1061.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1060.EnterIndex = 0
        Me.BCs04r1060.EnterStop = False
        Me.BCs04r1060.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1060, "BCs04r1060")
        Me.BCs04r1060.MenuManager = Me.BarManagerEdit
        Me.BCs04r1060.Name = "BCs04r1060"
        Me.BCs04r1060.NemenitDisabledColor = False
        Me.BCs04r1060.NezobrazovatKalkulacku = True
        Me.BCs04r1060.NezobrazovatNulu = False
        Me.BCs04r1060.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1060.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1060.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1050.EnterIndex = 0
        Me.BCs04r1050.EnterStop = False
        Me.BCs04r1050.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1050, "BCs04r1050")
        Me.BCs04r1050.MenuManager = Me.BarManagerEdit
        Me.BCs04r1050.Name = "BCs04r1050"
        Me.BCs04r1050.NemenitDisabledColor = False
        Me.BCs04r1050.NezobrazovatKalkulacku = True
        Me.BCs04r1050.NezobrazovatNulu = False
        Me.BCs04r1050.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1050.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1050.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1040.EnterIndex = 0
        Me.BCs04r1040.EnterStop = False
        Me.BCs04r1040.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1040, "BCs04r1040")
        Me.BCs04r1040.MenuManager = Me.BarManagerEdit
        Me.BCs04r1040.Name = "BCs04r1040"
        Me.BCs04r1040.NemenitDisabledColor = False
        Me.BCs04r1040.NezobrazovatKalkulacku = True
        Me.BCs04r1040.NezobrazovatNulu = False
        Me.BCs04r1040.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1040.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1040.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1030.EnterIndex = 0
        Me.BCs04r1030.EnterStop = False
        Me.BCs04r1030.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1030, "BCs04r1030")
        Me.BCs04r1030.MenuManager = Me.BarManagerEdit
        Me.BCs04r1030.Name = "BCs04r1030"
        Me.BCs04r1030.NemenitDisabledColor = False
        Me.BCs04r1030.NezobrazovatKalkulacku = True
        Me.BCs04r1030.NezobrazovatNulu = False
        Me.BCs04r1030.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1030.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1030.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1020.EnterIndex = 0
        Me.BCs04r1020.EnterStop = False
        Me.BCs04r1020.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1020, "BCs04r1020")
        Me.BCs04r1020.MenuManager = Me.BarManagerEdit
        Me.BCs04r1020.Name = "BCs04r1020"
        Me.BCs04r1020.NemenitDisabledColor = False
        Me.BCs04r1020.NezobrazovatKalkulacku = True
        Me.BCs04r1020.NezobrazovatNulu = False
        Me.BCs04r1020.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1020.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1020.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1010.EnterIndex = 0
        Me.BCs04r1010.EnterStop = False
        Me.BCs04r1010.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1010, "BCs04r1010")
        Me.BCs04r1010.MenuManager = Me.BarManagerEdit
        Me.BCs04r1010.Name = "BCs04r1010"
        Me.BCs04r1010.NemenitDisabledColor = False
        Me.BCs04r1010.NezobrazovatKalkulacku = True
        Me.BCs04r1010.NezobrazovatNulu = False
        Me.BCs04r1010.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1010.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1010.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs04DIC, "BTs04DIC")
        Me.BTs04DIC.EnterIndex = 0
        Me.BTs04DIC.EnterStop = False
        Me.BTs04DIC.HodnotaAutomatickyPamatat = False
        Me.BTs04DIC.MenuManager = Me.BarManagerEdit
        Me.BTs04DIC.Name = "BTs04DIC"
        Me.BTs04DIC.NoUpAndDown = True
        Me.BTs04DIC.ReadOnlyKeepNormalColors = True
        Me.PictureBox4.Image = My.Resources.Resources.P4
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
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
        Me.BCs03r502.EnterIndex = 0
        Me.BCs03r502.EnterStop = False
        Me.BCs03r502.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r502, "BCs03r502")
        Me.BCs03r502.MenuManager = Me.BarManagerEdit
        Me.BCs03r502.Name = "BCs03r502"
        Me.BCs03r502.NemenitDisabledColor = False
        Me.BCs03r502.NezobrazovatKalkulacku = True
        Me.BCs03r502.NezobrazovatNulu = False
        Me.BCs03r502.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r502.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r502.ZobrazovatNulyZaDesCiarkou = False
        Me.BTs03r610text.EnterIndex = 0
        Me.BTs03r610text.EnterMoveNextControl = True
        Me.BTs03r610text.EnterStop = False
        Me.BTs03r610text.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs03r610text, "BTs03r610text")
        Me.BTs03r610text.MenuManager = Me.BarManagerEdit
        Me.BTs03r610text.Name = "BTs03r610text"
        Me.BTs03r610text.NoUpAndDown = True
        Me.BTs03r610text.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTs03r610text.ReadOnlyKeepNormalColors = True
        Me.BCs03r1000.EnterIndex = 0
        Me.BCs03r1000.EnterStop = False
        Me.BCs03r1000.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r1000, "BCs03r1000")
        Me.BCs03r1000.MenuManager = Me.BarManagerEdit
        Me.BCs03r1000.Name = "BCs03r1000"
        Me.BCs03r1000.NemenitDisabledColor = False
        Me.BCs03r1000.NezobrazovatKalkulacku = True
        Me.BCs03r1000.NezobrazovatNulu = False
        Me.BCs03r1000.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r1000.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r1000.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r920.EnterIndex = 0
        Me.BCs03r920.EnterStop = False
        Me.BCs03r920.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r920, "BCs03r920")
        Me.BCs03r920.MenuManager = Me.BarManagerEdit
        Me.BCs03r920.Name = "BCs03r920"
        Me.BCs03r920.NemenitDisabledColor = False
        Me.BCs03r920.NezobrazovatKalkulacku = True
        Me.BCs03r920.NezobrazovatNulu = False
        Me.BCs03r920.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r920.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r920.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r910.EnterIndex = 0
        Me.BCs03r910.EnterStop = False
        Me.BCs03r910.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r910, "BCs03r910")
        Me.BCs03r910.MenuManager = Me.BarManagerEdit
        Me.BCs03r910.Name = "BCs03r910"
        Me.BCs03r910.NemenitDisabledColor = False
        Me.BCs03r910.NezobrazovatKalkulacku = True
        Me.BCs03r910.NezobrazovatNulu = False
        Me.BCs03r910.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r910.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r910.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r900.EnterIndex = 0
        Me.BCs03r900.EnterStop = False
        Me.BCs03r900.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r900, "BCs03r900")
        Me.BCs03r900.MenuManager = Me.BarManagerEdit
        Me.BCs03r900.Name = "BCs03r900"
        Me.BCs03r900.NemenitDisabledColor = False
        Me.BCs03r900.NezobrazovatKalkulacku = True
        Me.BCs03r900.NezobrazovatNulu = False
        Me.BCs03r900.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r900.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r900.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r800.EnterIndex = 0
        Me.BCs03r800.EnterStop = False
        Me.BCs03r800.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r800, "BCs03r800")
        Me.BCs03r800.MenuManager = Me.BarManagerEdit
        Me.BCs03r800.Name = "BCs03r800"
        Me.BCs03r800.NemenitDisabledColor = False
        Me.BCs03r800.NezobrazovatKalkulacku = True
        Me.BCs03r800.NezobrazovatNulu = False
        Me.BCs03r800.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r800.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r800.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r710.EnterIndex = 0
        Me.BCs03r710.EnterStop = False
        Me.BCs03r710.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r710, "BCs03r710")
        Me.BCs03r710.MenuManager = Me.BarManagerEdit
        Me.BCs03r710.Name = "BCs03r710"
    End Sub

End Class
End Namespace
