Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Win.Enums
Imports DevExpress.Utils
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2021
    Inherits _frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> 
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2021))
        CType(Me.BCs05tabBr3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabBr2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabBr1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs05tabAr01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs05dic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.BDs04ddpDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs04ddpDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1190.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1180.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1170.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1160.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1150.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1140.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1130.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1120.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1110.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1101.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1100.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1090.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1080.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1070.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1062.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1061.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1060.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1050.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1040.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1030.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1020.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs04r1010.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs04DIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.BTs03r610text.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r1000.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r920.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BCs05tabBr3
        '
        Me.BCs05tabBr3.EnterIndex = 0
        Me.BCs05tabBr3.EnterStop = False
        Me.BCs05tabBr3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabBr3, "BCs05tabBr3")
        Me.BCs05tabBr3.MenuManager = Me.BarManagerEdit
        Me.BCs05tabBr3.Name = "BCs05tabBr3"
        Me.BCs05tabBr3.NemenitDisabledColor = False
        Me.BCs05tabBr3.NezobrazovatKalkulacku = True
        Me.BCs05tabBr3.NezobrazovatNulu = False
        Me.BCs05tabBr3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabBr3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabBr3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05tabBr2
        '
        Me.BCs05tabBr2.EnterIndex = 0
        Me.BCs05tabBr2.EnterStop = False
        Me.BCs05tabBr2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabBr2, "BCs05tabBr2")
        Me.BCs05tabBr2.MenuManager = Me.BarManagerEdit
        Me.BCs05tabBr2.Name = "BCs05tabBr2"
        Me.BCs05tabBr2.NemenitDisabledColor = False
        Me.BCs05tabBr2.NezobrazovatKalkulacku = True
        Me.BCs05tabBr2.NezobrazovatNulu = False
        Me.BCs05tabBr2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabBr2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabBr2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05tabBr1
        '
        Me.BCs05tabBr1.EnterIndex = 0
        Me.BCs05tabBr1.EnterStop = False
        Me.BCs05tabBr1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabBr1, "BCs05tabBr1")
        Me.BCs05tabBr1.MenuManager = Me.BarManagerEdit
        Me.BCs05tabBr1.Name = "BCs05tabBr1"
        Me.BCs05tabBr1.NemenitDisabledColor = False
        Me.BCs05tabBr1.NezobrazovatKalkulacku = True
        Me.BCs05tabBr1.NezobrazovatNulu = False
        Me.BCs05tabBr1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabBr1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabBr1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05tabAr17
        '
        resources.ApplyResources(Me.BCs05tabAr17, "BCs05tabAr17")
        Me.BCs05tabAr17.EnterIndex = 0
        Me.BCs05tabAr17.EnterStop = False
        Me.BCs05tabAr17.HodnotaAutomatickyPamatat = False
        Me.BCs05tabAr17.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr17.Name = "BCs05tabAr17"
        Me.BCs05tabAr17.NemenitDisabledColor = False
        Me.BCs05tabAr17.NezobrazovatKalkulacku = True
        Me.BCs05tabAr17.NezobrazovatNulu = False
        Me.BCs05tabAr17.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr17.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr17.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05tabAr16
        '
        Me.BCs05tabAr16.EnterIndex = 0
        Me.BCs05tabAr16.EnterStop = False
        Me.BCs05tabAr16.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr16, "BCs05tabAr16")
        Me.BCs05tabAr16.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr16.Name = "BCs05tabAr16"
        Me.BCs05tabAr16.NemenitDisabledColor = False
        Me.BCs05tabAr16.NezobrazovatKalkulacku = True
        Me.BCs05tabAr16.NezobrazovatNulu = False
        Me.BCs05tabAr16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr16.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr16.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05tabAr15
        '
        Me.BCs05tabAr15.EnterIndex = 0
        Me.BCs05tabAr15.EnterStop = False
        Me.BCs05tabAr15.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr15, "BCs05tabAr15")
        Me.BCs05tabAr15.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr15.Name = "BCs05tabAr15"
        Me.BCs05tabAr15.NemenitDisabledColor = False
        Me.BCs05tabAr15.NezobrazovatKalkulacku = True
        Me.BCs05tabAr15.NezobrazovatNulu = False
        Me.BCs05tabAr15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr15.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr15.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05tabAr14
        '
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
        '
        'BCs05tabAr13
        '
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
        '
        'BCs05tabAr12
        '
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
        '
        'BCs05tabAr11
        '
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
        '
        'BCs05tabAr10
        '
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
        '
        'BCs05tabAr09
        '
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
        '
        'BCs05tabAr08
        '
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
        '
        'BCs05tabAr07
        '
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
        '
        'BCs05tabAr06
        '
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
        '
        'BCs05tabAr05
        '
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
        '
        'BCs05tabAr04
        '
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
        '
        'BCs05tabAr03
        '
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
        '
        'BCs05tabAr02
        '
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
        '
        'BCs05tabAr01
        '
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
        '
        'BTs05dic
        '
        resources.ApplyResources(Me.BTs05dic, "BTs05dic")
        Me.BTs05dic.EnterIndex = 0
        Me.BTs05dic.EnterStop = False
        Me.BTs05dic.HodnotaAutomatickyPamatat = False
        Me.BTs05dic.MenuManager = Me.BarManagerEdit
        Me.BTs05dic.Name = "BTs05dic"
        Me.BTs05dic.NoUpAndDown = True
        Me.BTs05dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.dppo21_05
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Controls.Add(Me.BDs04ddpDatum)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1190)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1180)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1170)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1160)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1150)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1140)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1130)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1120)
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
        '
        'BDs04ddpDatum
        '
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
        '
        'BCs04r1190
        '
        Me.BCs04r1190.EnterIndex = 0
        Me.BCs04r1190.EnterStop = False
        Me.BCs04r1190.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1190, "BCs04r1190")
        Me.BCs04r1190.MenuManager = Me.BarManagerEdit
        Me.BCs04r1190.Name = "BCs04r1190"
        Me.BCs04r1190.NemenitDisabledColor = False
        Me.BCs04r1190.NezobrazovatKalkulacku = True
        Me.BCs04r1190.NezobrazovatNulu = False
        Me.BCs04r1190.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1190.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1190.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs04r1180
        '
        Me.BCs04r1180.EnterIndex = 0
        Me.BCs04r1180.EnterStop = False
        Me.BCs04r1180.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1180, "BCs04r1180")
        Me.BCs04r1180.MenuManager = Me.BarManagerEdit
        Me.BCs04r1180.Name = "BCs04r1180"
        Me.BCs04r1180.NemenitDisabledColor = False
        Me.BCs04r1180.NezobrazovatKalkulacku = True
        Me.BCs04r1180.NezobrazovatNulu = False
        Me.BCs04r1180.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1180.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1180.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs04r1170
        '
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
        '
        'BCs04r1160
        '
        Me.BCs04r1160.EnterIndex = 0
        Me.BCs04r1160.EnterStop = False
        Me.BCs04r1160.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1160, "BCs04r1160")
        Me.BCs04r1160.MenuManager = Me.BarManagerEdit
        Me.BCs04r1160.Name = "BCs04r1160"
        Me.BCs04r1160.NemenitDisabledColor = False
        Me.BCs04r1160.NezobrazovatKalkulacku = True
        Me.BCs04r1160.NezobrazovatNulu = False
        Me.BCs04r1160.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1160.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1160.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs04r1150
        '
        Me.BCs04r1150.EnterIndex = 0
        Me.BCs04r1150.EnterStop = False
        Me.BCs04r1150.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1150, "BCs04r1150")
        Me.BCs04r1150.MenuManager = Me.BarManagerEdit
        Me.BCs04r1150.Name = "BCs04r1150"
        Me.BCs04r1150.NemenitDisabledColor = False
        Me.BCs04r1150.NezobrazovatKalkulacku = True
        Me.BCs04r1150.NezobrazovatNulu = False
        Me.BCs04r1150.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1150.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1150.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs04r1140
        '
        Me.BCs04r1140.EnterIndex = 0
        Me.BCs04r1140.EnterStop = False
        Me.BCs04r1140.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1140, "BCs04r1140")
        Me.BCs04r1140.MenuManager = Me.BarManagerEdit
        Me.BCs04r1140.Name = "BCs04r1140"
        Me.BCs04r1140.NemenitDisabledColor = False
        Me.BCs04r1140.NezobrazovatKalkulacku = True
        Me.BCs04r1140.NezobrazovatNulu = False
        Me.BCs04r1140.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1140.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1140.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs04r1130
        '
        Me.BCs04r1130.EnterIndex = 0
        Me.BCs04r1130.EnterStop = False
        Me.BCs04r1130.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1130, "BCs04r1130")
        Me.BCs04r1130.MenuManager = Me.BarManagerEdit
        Me.BCs04r1130.Name = "BCs04r1130"
        Me.BCs04r1130.NemenitDisabledColor = False
        Me.BCs04r1130.NezobrazovatKalkulacku = True
        Me.BCs04r1130.NezobrazovatNulu = False
        Me.BCs04r1130.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1130.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1130.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs04r1120
        '
        Me.BCs04r1120.EnterIndex = 0
        Me.BCs04r1120.EnterStop = False
        Me.BCs04r1120.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1120, "BCs04r1120")
        Me.BCs04r1120.MenuManager = Me.BarManagerEdit
        Me.BCs04r1120.Name = "BCs04r1120"
        Me.BCs04r1120.NemenitDisabledColor = False
        Me.BCs04r1120.NezobrazovatKalkulacku = True
        Me.BCs04r1120.NezobrazovatNulu = False
        Me.BCs04r1120.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1120.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1120.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs04r1110
        '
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
        '
        'BCs04r1101
        '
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
        '
        'BCs04r1100
        '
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
        '
        'BCs04r1090
        '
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
        '
        'BCs04r1080
        '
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
        '
        'BCs04r1070
        '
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
        '
        'BCs04r1062
        '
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
        '
        'BCs04r1061
        '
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
        '
        'BCs04r1060
        '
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
        '
        'BCs04r1050
        '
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
        '
        'BCs04r1040
        '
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
        '
        'BCs04r1030
        '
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
        '
        'BCs04r1020
        '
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
        '
        'BCs04r1010
        '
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
        '
        'BTs04DIC
        '
        resources.ApplyResources(Me.BTs04DIC, "BTs04DIC")
        Me.BTs04DIC.EnterIndex = 0
        Me.BTs04DIC.EnterStop = False
        Me.BTs04DIC.HodnotaAutomatickyPamatat = False
        Me.BTs04DIC.MenuManager = Me.BarManagerEdit
        Me.BTs04DIC.Name = "BTs04DIC"
        Me.BTs04DIC.NoUpAndDown = True
        Me.BTs04DIC.ReadOnlyKeepNormalColors = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.dppo21_04
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'XtraScrollableControl3
        '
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
        '
        'BTs03r610text
        '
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
        Me.BTs03r610text.StyleController = Me.BLayoutControl1
        '
        'BCs03r1000
        '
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
        '
        'BCs03r920
        '
        Me.BCs03r920.EnterIndex = 0
        Me.BCs03r920.EnterStop = False
        Me.BCs03r920.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r920, "BCs03r920")
        Me.BCs03r920.MenuManager = Me.BarManagerEdit
        Me.BCs03r920.Name = "BCs03r920"
        Me.BCs03r920.NemenitDisabledColor = False
        Me.BCs03r920.NezobrazovatKalkulacku = True
        Me.BCs03r920.NezobrazovatNulu = False
    End Sub
End Class
End Namespace
