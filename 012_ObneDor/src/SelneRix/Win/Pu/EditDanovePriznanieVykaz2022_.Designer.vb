Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.DataUtilites
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Pu
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2022
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2022))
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
        Me.PictureBox4.Image = My.Resources.Resources.dppo22_04
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'XtraScrollableControl3
        '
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
        '
        'BCs03r502
        '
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
        Me.BCs03r920.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r920.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r920.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r910
        '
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
        '
        'BCs03r900
        '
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
        '
        'BCs03r800
        '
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
        '
        'BCs03r710
        '
        Me.BCs03r710.EnterIndex = 0
        Me.BCs03r710.EnterStop = False
        Me.BCs03r710.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r710, "BCs03r710")
        Me.BCs03r710.MenuManager = Me.BarManagerEdit
        Me.BCs03r710.Name = "BCs03r710"
        Me.BCs03r710.NemenitDisabledColor = False
        Me.BCs03r710.NezobrazovatKalkulacku = True
        Me.BCs03r710.NezobrazovatNulu = False
        Me.BCs03r710.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r710.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r710.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r700
        '
        Me.BCs03r700.EnterIndex = 0
        Me.BCs03r700.EnterStop = False
        Me.BCs03r700.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r700, "BCs03r700")
        Me.BCs03r700.MenuManager = Me.BarManagerEdit
        Me.BCs03r700.Name = "BCs03r700"
        Me.BCs03r700.NemenitDisabledColor = False
        Me.BCs03r700.NezobrazovatKalkulacku = True
        Me.BCs03r700.NezobrazovatNulu = False
        Me.BCs03r700.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r700.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r700.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r610
        '
        Me.BCs03r610.EnterIndex = 0
        Me.BCs03r610.EnterStop = False
        Me.BCs03r610.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r610, "BCs03r610")
        Me.BCs03r610.MenuManager = Me.BarManagerEdit
        Me.BCs03r610.Name = "BCs03r610"
        Me.BCs03r610.NemenitDisabledColor = False
        Me.BCs03r610.NezobrazovatKalkulacku = True
        Me.BCs03r610.NezobrazovatNulu = False
        Me.BCs03r610.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r610.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r610.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r600
        '
        Me.BCs03r600.EnterIndex = 0
        Me.BCs03r600.EnterStop = False
        Me.BCs03r600.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r600, "BCs03r600")
        Me.BCs03r600.MenuManager = Me.BarManagerEdit
        Me.BCs03r600.Name = "BCs03r600"
        Me.BCs03r600.NemenitDisabledColor = False
        Me.BCs03r600.NezobrazovatKalkulacku = True
        Me.BCs03r600.NezobrazovatNulu = False
        Me.BCs03r600.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r600.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r600.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r560
        '
        Me.BCs03r560.EnterIndex = 0
        Me.BCs03r560.EnterStop = False
        Me.BCs03r560.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r560, "BCs03r560")
        Me.BCs03r560.MenuManager = Me.BarManagerEdit
        Me.BCs03r560.Name = "BCs03r560"
        Me.BCs03r560.NemenitDisabledColor = False
        Me.BCs03r560.NezobrazovatKalkulacku = True
        Me.BCs03r560.NezobrazovatNulu = False
        Me.BCs03r560.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r560.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r560.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r550
        '
        Me.BCs03r550.EnterIndex = 0
        Me.BCs03r550.EnterStop = False
        Me.BCs03r550.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r550, "BCs03r550")
        Me.BCs03r550.MenuManager = Me.BarManagerEdit
        Me.BCs03r550.Name = "BCs03r550"
        Me.BCs03r550.NemenitDisabledColor = False
        Me.BCs03r550.NezobrazovatKalkulacku = True
        Me.BCs03r550.NezobrazovatNulu = False
        Me.BCs03r550.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r550.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r550.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r510
        '
        Me.BCs03r510.EnterIndex = 0
        Me.BCs03r510.EnterStop = False
        Me.BCs03r510.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r510, "BCs03r510")
        Me.BCs03r510.MenuManager = Me.BarManagerEdit
        Me.BCs03r510.Name = "BCs03r510"
        Me.BCs03r510.NemenitDisabledColor = False
        Me.BCs03r510.NezobrazovatKalkulacku = True
        Me.BCs03r510.NezobrazovatNulu = False
        Me.BCs03r510.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r510.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r510.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r501
        '
        Me.BCs03r501.EnterIndex = 0
        Me.BCs03r501.EnterStop = False
        Me.BCs03r501.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r501, "BCs03r501")
        Me.BCs03r501.MenuManager = Me.BarManagerEdit
        Me.BCs03r501.Name = "BCs03r501"
        Me.BCs03r501.NemenitDisabledColor = False
        Me.BCs03r501.NezobrazovatKalkulacku = True
        Me.BCs03r501.NezobrazovatNulu = False
        Me.BCs03r501.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r501.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r501.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r500
        '
        Me.BCs03r500.EnterIndex = 0
        Me.BCs03r500.EnterStop = False
        Me.BCs03r500.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r500, "BCs03r500")
        Me.BCs03r500.MenuManager = Me.BarManagerEdit
        Me.BCs03r500.Name = "BCs03r500"
        Me.BCs03r500.NemenitDisabledColor = False
        Me.BCs03r500.NezobrazovatKalkulacku = True
        Me.BCs03r500.NezobrazovatNulu = False
        Me.BCs03r500.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r500.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r500.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r410
        '
        Me.BCs03r410.EnterIndex = 0
        Me.BCs03r410.EnterStop = False
        Me.BCs03r410.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r410, "BCs03r410")
        Me.BCs03r410.MenuManager = Me.BarManagerEdit
        Me.BCs03r410.Name = "BCs03r410"
        Me.BCs03r410.NemenitDisabledColor = False
        Me.BCs03r410.NezobrazovatKalkulacku = True
        Me.BCs03r410.NezobrazovatNulu = False
        Me.BCs03r410.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r410.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r410.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r400
        '
        Me.BCs03r400.EnterIndex = 0
        Me.BCs03r400.EnterStop = False
        Me.BCs03r400.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r400, "BCs03r400")
        Me.BCs03r400.MenuManager = Me.BarManagerEdit
        Me.BCs03r400.Name = "BCs03r400"
        Me.BCs03r400.NemenitDisabledColor = False
        Me.BCs03r400.NezobrazovatKalkulacku = True
        Me.BCs03r400.NezobrazovatNulu = False
        Me.BCs03r400.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r400.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r400.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r330
        '
        Me.BCs03r330.EnterIndex = 0
        Me.BCs03r330.EnterStop = False
        Me.BCs03r330.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r330, "BCs03r330")
        Me.BCs03r330.MenuManager = Me.BarManagerEdit
        Me.BCs03r330.Name = "BCs03r330"
        Me.BCs03r330.NemenitDisabledColor = False
        Me.BCs03r330.NezobrazovatKalkulacku = True
        Me.BCs03r330.NezobrazovatNulu = False
        Me.BCs03r330.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r330.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r330.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r320
        '
        Me.BCs03r320.EnterIndex = 0
        Me.BCs03r320.EnterStop = False
        Me.BCs03r320.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r320, "BCs03r320")
        Me.BCs03r320.MenuManager = Me.BarManagerEdit
        Me.BCs03r320.Name = "BCs03r320"
        Me.BCs03r320.NemenitDisabledColor = False
        Me.BCs03r320.NezobrazovatKalkulacku = True
        Me.BCs03r320.NezobrazovatNulu = False
        Me.BCs03r320.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r320.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r320.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r310
        '
        Me.BCs03r310.EnterIndex = 0
        Me.BCs03r310.EnterStop = False
        Me.BCs03r310.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r310, "BCs03r310")
        Me.BCs03r310.MenuManager = Me.BarManagerEdit
        Me.BCs03r310.Name = "BCs03r310"
        Me.BCs03r310.NemenitDisabledColor = False
        Me.BCs03r310.NezobrazovatKalkulacku = True
        Me.BCs03r310.NezobrazovatNulu = False
        Me.BCs03r310.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r310.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r310.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r308
        '
        Me.BCs03r308.EnterIndex = 0
        Me.BCs03r308.EnterStop = False
        Me.BCs03r308.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r308, "BCs03r308")
        Me.BCs03r308.MenuManager = Me.BarManagerEdit
        Me.BCs03r308.Name = "BCs03r308"
        Me.BCs03r308.NemenitDisabledColor = False
        Me.BCs03r308.NezobrazovatKalkulacku = True
        Me.BCs03r308.NezobrazovatNulu = False
        Me.BCs03r308.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r308.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r308.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r307
        '
        Me.BCs03r307.EnterIndex = 0
        Me.BCs03r307.EnterStop = False
        Me.BCs03r307.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r307, "BCs03r307")
        Me.BCs03r307.MenuManager = Me.BarManagerEdit
        Me.BCs03r307.Name = "BCs03r307"
        Me.BCs03r307.NemenitDisabledColor = False
        Me.BCs03r307.NezobrazovatKalkulacku = True
        Me.BCs03r307.NezobrazovatNulu = False
        Me.BCs03r307.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r307.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r307.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r306
        '
        Me.BCs03r306.EnterIndex = 0
        Me.BCs03r306.EnterStop = False
        Me.BCs03r306.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r306, "BCs03r306")
        Me.BCs03r306.MenuManager = Me.BarManagerEdit
        Me.BCs03r306.Name = "BCs03r306"
        Me.BCs03r306.NemenitDisabledColor = False
        Me.BCs03r306.NezobrazovatKalkulacku = True
        Me.BCs03r306.NezobrazovatNulu = False
        Me.BCs03r306.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r306.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r306.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs03dic
        '
        resources.ApplyResources(Me.BTs03dic, "BTs03dic")
        Me.BTs03dic.EnterIndex = 0
        Me.BTs03dic.EnterStop = False
        Me.BTs03dic.HodnotaAutomatickyPamatat = False
        Me.BTs03dic.MenuManager = Me.BarManagerEdit
        Me.BTs03dic.Name = "BTs03dic"
        Me.BTs03dic.NoUpAndDown = True
        Me.BTs03dic.ReadOnlyKeepNormalColors = True
        '
        'BCs03r305
        '
        Me.BCs03r305.EnterIndex = 0
        Me.BCs03r305.EnterStop = False
    End Sub

End Class
End Namespace
