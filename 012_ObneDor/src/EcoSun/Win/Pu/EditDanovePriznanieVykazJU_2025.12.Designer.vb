Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2025
    Inherits _frmEditDetail


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        Me.BCs03tab1r12vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r12vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r12vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r11vydavky
        '
        Me.BCs03tab1r11vydavky.EnterIndex = 0
        Me.BCs03tab1r11vydavky.EnterStop = False
        Me.BCs03tab1r11vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r11vydavky, "BCs03tab1r11vydavky")
        Me.BCs03tab1r11vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r11vydavky.Name = "BCs03tab1r11vydavky"
        Me.BCs03tab1r11vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r11vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r11vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r11vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r11vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r11vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r10vydavky
        '
        Me.BCs03tab1r10vydavky.EnterIndex = 0
        Me.BCs03tab1r10vydavky.EnterStop = False
        Me.BCs03tab1r10vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r10vydavky, "BCs03tab1r10vydavky")
        Me.BCs03tab1r10vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r10vydavky.Name = "BCs03tab1r10vydavky"
        Me.BCs03tab1r10vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r10vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r10vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r10vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r10vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r10vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r09vydavky
        '
        Me.BCs03tab1r09vydavky.EnterIndex = 0
        Me.BCs03tab1r09vydavky.EnterStop = False
        Me.BCs03tab1r09vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r09vydavky, "BCs03tab1r09vydavky")
        Me.BCs03tab1r09vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r09vydavky.Name = "BCs03tab1r09vydavky"
        Me.BCs03tab1r09vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r09vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r09vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r09vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r09vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r09vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r08vydavky
        '
        Me.BCs03tab1r08vydavky.EnterIndex = 0
        Me.BCs03tab1r08vydavky.EnterStop = False
        Me.BCs03tab1r08vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r08vydavky, "BCs03tab1r08vydavky")
        Me.BCs03tab1r08vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r08vydavky.Name = "BCs03tab1r08vydavky"
        Me.BCs03tab1r08vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r08vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r08vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r08vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r08vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r08vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r13prijmy
        '
        Me.BCs03tab1r13prijmy.EnterIndex = 0
        Me.BCs03tab1r13prijmy.EnterStop = False
        Me.BCs03tab1r13prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r13prijmy, "BCs03tab1r13prijmy")
        Me.BCs03tab1r13prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r13prijmy.Name = "BCs03tab1r13prijmy"
        Me.BCs03tab1r13prijmy.NemenitDisabledColor = False
        Me.BCs03tab1r13prijmy.NezobrazovatKalkulacku = True
        Me.BCs03tab1r13prijmy.NezobrazovatNulu = False
        Me.BCs03tab1r13prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r13prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r13prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r12prijmy
        '
        Me.BCs03tab1r12prijmy.EnterIndex = 0
        Me.BCs03tab1r12prijmy.EnterStop = False
        Me.BCs03tab1r12prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r12prijmy, "BCs03tab1r12prijmy")
        Me.BCs03tab1r12prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r12prijmy.Name = "BCs03tab1r12prijmy"
        Me.BCs03tab1r12prijmy.NemenitDisabledColor = False
        Me.BCs03tab1r12prijmy.NezobrazovatKalkulacku = True
        Me.BCs03tab1r12prijmy.NezobrazovatNulu = False
        Me.BCs03tab1r12prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r12prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r12prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r11prijmy
        '
        Me.BCs03tab1r11prijmy.EnterIndex = 0
        Me.BCs03tab1r11prijmy.EnterStop = False
        Me.BCs03tab1r11prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r11prijmy, "BCs03tab1r11prijmy")
        Me.BCs03tab1r11prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r11prijmy.Name = "BCs03tab1r11prijmy"
        Me.BCs03tab1r11prijmy.NemenitDisabledColor = False
        Me.BCs03tab1r11prijmy.NezobrazovatKalkulacku = True
        Me.BCs03tab1r11prijmy.NezobrazovatNulu = False
        Me.BCs03tab1r11prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r11prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r11prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r10prijmy
        '
        Me.BCs03tab1r10prijmy.EnterIndex = 0
        Me.BCs03tab1r10prijmy.EnterStop = False
        Me.BCs03tab1r10prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r10prijmy, "BCs03tab1r10prijmy")
        Me.BCs03tab1r10prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r10prijmy.Name = "BCs03tab1r10prijmy"
        Me.BCs03tab1r10prijmy.NemenitDisabledColor = False
        Me.BCs03tab1r10prijmy.NezobrazovatKalkulacku = True
        Me.BCs03tab1r10prijmy.NezobrazovatNulu = False
        Me.BCs03tab1r10prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r10prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r10prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r09prijmy
        '
        Me.BCs03tab1r09prijmy.EnterIndex = 0
        Me.BCs03tab1r09prijmy.EnterStop = False
        Me.BCs03tab1r09prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r09prijmy, "BCs03tab1r09prijmy")
        Me.BCs03tab1r09prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r09prijmy.Name = "BCs03tab1r09prijmy"
        Me.BCs03tab1r09prijmy.NemenitDisabledColor = False
        Me.BCs03tab1r09prijmy.NezobrazovatKalkulacku = True
        Me.BCs03tab1r09prijmy.NezobrazovatNulu = False
        Me.BCs03tab1r09prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r09prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r09prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r08prijmy
        '
        Me.BCs03tab1r08prijmy.EnterIndex = 0
        Me.BCs03tab1r08prijmy.EnterStop = False
        Me.BCs03tab1r08prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r08prijmy, "BCs03tab1r08prijmy")
        Me.BCs03tab1r08prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r08prijmy.Name = "BCs03tab1r08prijmy"
        Me.BCs03tab1r08prijmy.NemenitDisabledColor = False
        Me.BCs03tab1r08prijmy.NezobrazovatKalkulacku = True
        Me.BCs03tab1r08prijmy.NezobrazovatNulu = False
        Me.BCs03tab1r08prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r08prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r08prijmy.ZobrazovatNulyZaDesCiarkou = False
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
        Me.PictureBox4.Image = My.Resources.Resources.dpfob25_041
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.BDs03r35datumZmluvaUver)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03tab1r06vydavky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03tab1r05vydavky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03tab1r04vydavky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03tab1r03vydavky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03tab1r02vydavky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r35danovyBonus)
        Me.XtraScrollableControl3.Controls.Add(Me.BDs03r35datumUrocenieUveru)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r35mesiace)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03tab1r06prijmy)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03tab1r05prijmy)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03tab1r04prijmy)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03tab1r03prijmy)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03tab1r02prijmy)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03tab1r01prijmy)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03tab1r01vydavky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r38)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r37)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r36a)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r36)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r35zaplateneUroky)
        Me.XtraScrollableControl3.Controls.Add(Me.BTs03dic)
        Me.XtraScrollableControl3.Controls.Add(Me.PictureBox3)
        resources.ApplyResources(Me.XtraScrollableControl3, "XtraScrollableControl3")
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        '
        'BDs03r35datumZmluvaUver
        '
        resources.ApplyResources(Me.BDs03r35datumZmluvaUver, "BDs03r35datumZmluvaUver")
        Me.BDs03r35datumZmluvaUver.EnterIndex = 0
        Me.BDs03r35datumZmluvaUver.EnterStop = False
        Me.BDs03r35datumZmluvaUver.HodnotaAutomatickyPamatat = False
        Me.BDs03r35datumZmluvaUver.MenuManager = Me.BarManagerEdit
        Me.BDs03r35datumZmluvaUver.Name = "BDs03r35datumZmluvaUver"
        Me.BDs03r35datumZmluvaUver.NoUpAndDown = True
        Me.BDs03r35datumZmluvaUver.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs03r35datumZmluvaUver.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs03r35datumZmluvaUver.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs03r35datumZmluvaUver.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs03r35datumZmluvaUver.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs03r35datumZmluvaUver.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs03tab1r06vydavky
        '
        Me.BCs03tab1r06vydavky.EnterIndex = 0
        Me.BCs03tab1r06vydavky.EnterStop = False
        Me.BCs03tab1r06vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r06vydavky, "BCs03tab1r06vydavky")
        Me.BCs03tab1r06vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r06vydavky.Name = "BCs03tab1r06vydavky"
        Me.BCs03tab1r06vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r06vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r06vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r06vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r06vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r06vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r05vydavky
        '
        Me.BCs03tab1r05vydavky.EnterIndex = 0
        Me.BCs03tab1r05vydavky.EnterStop = False
        Me.BCs03tab1r05vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r05vydavky, "BCs03tab1r05vydavky")
        Me.BCs03tab1r05vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r05vydavky.Name = "BCs03tab1r05vydavky"
        Me.BCs03tab1r05vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r05vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r05vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r05vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r05vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r05vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r04vydavky
        '
        Me.BCs03tab1r04vydavky.EnterIndex = 0
        Me.BCs03tab1r04vydavky.EnterStop = False
        Me.BCs03tab1r04vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r04vydavky, "BCs03tab1r04vydavky")
        Me.BCs03tab1r04vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r04vydavky.Name = "BCs03tab1r04vydavky"
        Me.BCs03tab1r04vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r04vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r04vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r04vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r04vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r04vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r03vydavky
        '
        Me.BCs03tab1r03vydavky.EnterIndex = 0
        Me.BCs03tab1r03vydavky.EnterStop = False
        Me.BCs03tab1r03vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r03vydavky, "BCs03tab1r03vydavky")
        Me.BCs03tab1r03vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r03vydavky.Name = "BCs03tab1r03vydavky"
        Me.BCs03tab1r03vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r03vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r03vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r03vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r03vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r03vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r02vydavky
        '
        Me.BCs03tab1r02vydavky.EnterIndex = 0
        Me.BCs03tab1r02vydavky.EnterStop = False
        Me.BCs03tab1r02vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r02vydavky, "BCs03tab1r02vydavky")
        Me.BCs03tab1r02vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r02vydavky.Name = "BCs03tab1r02vydavky"
        Me.BCs03tab1r02vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r02vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r02vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r02vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r02vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r02vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r35danovyBonus
        '
        Me.BCs03r35danovyBonus.EnterIndex = 0
        Me.BCs03r35danovyBonus.EnterStop = False
        Me.BCs03r35danovyBonus.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r35danovyBonus, "BCs03r35danovyBonus")
        Me.BCs03r35danovyBonus.MenuManager = Me.BarManagerEdit
        Me.BCs03r35danovyBonus.Name = "BCs03r35danovyBonus"
        Me.BCs03r35danovyBonus.Properties.Caption = resources.GetString("BCs03r35danovyBonus.Properties.Caption")
        '
        'BDs03r35datumUrocenieUveru
        '
        resources.ApplyResources(Me.BDs03r35datumUrocenieUveru, "BDs03r35datumUrocenieUveru")
        Me.BDs03r35datumUrocenieUveru.EnterIndex = 0
        Me.BDs03r35datumUrocenieUveru.EnterStop = False
        Me.BDs03r35datumUrocenieUveru.HodnotaAutomatickyPamatat = False
        Me.BDs03r35datumUrocenieUveru.MenuManager = Me.BarManagerEdit
        Me.BDs03r35datumUrocenieUveru.Name = "BDs03r35datumUrocenieUveru"
        Me.BDs03r35datumUrocenieUveru.NoUpAndDown = True
        Me.BDs03r35datumUrocenieUveru.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs03r35datumUrocenieUveru.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs03r35datumUrocenieUveru.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs03r35datumUrocenieUveru.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs03r35datumUrocenieUveru.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs03r35datumUrocenieUveru.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs03r35mesiace
        '
        Me.BCs03r35mesiace.EnterIndex = 0
        Me.BCs03r35mesiace.EnterStop = False
        Me.BCs03r35mesiace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r35mesiace, "BCs03r35mesiace")
        Me.BCs03r35mesiace.MenuManager = Me.BarManagerEdit
        Me.BCs03r35mesiace.Name = "BCs03r35mesiace"
        Me.BCs03r35mesiace.NemenitDisabledColor = False
        Me.BCs03r35mesiace.NezobrazovatKalkulacku = True
        Me.BCs03r35mesiace.NezobrazovatNulu = False
        Me.BCs03r35mesiace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r35mesiace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r35mesiace.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r06prijmy
        '
        Me.BCs03tab1r06prijmy.EnterIndex = 0
        Me.BCs03tab1r06prijmy.EnterStop = False
        Me.BCs03tab1r06prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r06prijmy, "BCs03tab1r06prijmy")
        Me.BCs03tab1r06prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r06prijmy.Name = "BCs03tab1r06prijmy"
        Me.BCs03tab1r06prijmy.NemenitDisabledColor = False
        Me.BCs03tab1r06prijmy.NezobrazovatKalkulacku = True
        Me.BCs03tab1r06prijmy.NezobrazovatNulu = False
        Me.BCs03tab1r06prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r06prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r06prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r05prijmy
        '
        Me.BCs03tab1r05prijmy.EnterIndex = 0
        Me.BCs03tab1r05prijmy.EnterStop = False
        Me.BCs03tab1r05prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r05prijmy, "BCs03tab1r05prijmy")
        Me.BCs03tab1r05prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r05prijmy.Name = "BCs03tab1r05prijmy"
        Me.BCs03tab1r05prijmy.NemenitDisabledColor = False
        Me.BCs03tab1r05prijmy.NezobrazovatKalkulacku = True
        Me.BCs03tab1r05prijmy.NezobrazovatNulu = False
        Me.BCs03tab1r05prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r05prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r05prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r04prijmy
        '
        Me.BCs03tab1r04prijmy.EnterIndex = 0
        Me.BCs03tab1r04prijmy.EnterStop = False
        Me.BCs03tab1r04prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r04prijmy, "BCs03tab1r04prijmy")
        Me.BCs03tab1r04prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r04prijmy.Name = "BCs03tab1r04prijmy"
        Me.BCs03tab1r04prijmy.NemenitDisabledColor = False
        Me.BCs03tab1r04prijmy.NezobrazovatKalkulacku = True
        Me.BCs03tab1r04prijmy.NezobrazovatNulu = False
        Me.BCs03tab1r04prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r04prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r04prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r03prijmy
        '
        Me.BCs03tab1r03prijmy.EnterIndex = 0
        Me.BCs03tab1r03prijmy.EnterStop = False
        Me.BCs03tab1r03prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r03prijmy, "BCs03tab1r03prijmy")
        Me.BCs03tab1r03prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r03prijmy.Name = "BCs03tab1r03prijmy"
        Me.BCs03tab1r03prijmy.NemenitDisabledColor = False
        Me.BCs03tab1r03prijmy.NezobrazovatKalkulacku = True
        Me.BCs03tab1r03prijmy.NezobrazovatNulu = False
        Me.BCs03tab1r03prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r03prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r03prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r02prijmy
        '
        Me.BCs03tab1r02prijmy.EnterIndex = 0
        Me.BCs03tab1r02prijmy.EnterStop = False
        Me.BCs03tab1r02prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r02prijmy, "BCs03tab1r02prijmy")
        Me.BCs03tab1r02prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r02prijmy.Name = "BCs03tab1r02prijmy"
        Me.BCs03tab1r02prijmy.NemenitDisabledColor = False
        Me.BCs03tab1r02prijmy.NezobrazovatKalkulacku = True
        Me.BCs03tab1r02prijmy.NezobrazovatNulu = False
        Me.BCs03tab1r02prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r02prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r02prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r01prijmy
        '
        Me.BCs03tab1r01prijmy.EnterIndex = 0
        Me.BCs03tab1r01prijmy.EnterStop = False
        Me.BCs03tab1r01prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r01prijmy, "BCs03tab1r01prijmy")
        Me.BCs03tab1r01prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r01prijmy.Name = "BCs03tab1r01prijmy"
        Me.BCs03tab1r01prijmy.NemenitDisabledColor = False
        Me.BCs03tab1r01prijmy.NezobrazovatKalkulacku = True
        Me.BCs03tab1r01prijmy.NezobrazovatNulu = False
        Me.BCs03tab1r01prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r01prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r01prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03tab1r01vydavky
        '
        Me.BCs03tab1r01vydavky.EnterIndex = 0
        Me.BCs03tab1r01vydavky.EnterStop = False
        Me.BCs03tab1r01vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r01vydavky, "BCs03tab1r01vydavky")
        Me.BCs03tab1r01vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r01vydavky.Name = "BCs03tab1r01vydavky"
        Me.BCs03tab1r01vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r01vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r01vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r01vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r01vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r01vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r38
        '
        Me.BCs03r38.EnterIndex = 0
        Me.BCs03r38.EnterStop = False
        Me.BCs03r38.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r38, "BCs03r38")
        Me.BCs03r38.MenuManager = Me.BarManagerEdit
        Me.BCs03r38.Name = "BCs03r38"
        Me.BCs03r38.NemenitDisabledColor = False
        Me.BCs03r38.NezobrazovatKalkulacku = True
        Me.BCs03r38.NezobrazovatNulu = False
        Me.BCs03r38.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r38.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r38.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r37
        '
        Me.BCs03r37.EnterIndex = 0
        Me.BCs03r37.EnterStop = False
        Me.BCs03r37.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r37, "BCs03r37")
        Me.BCs03r37.MenuManager = Me.BarManagerEdit
        Me.BCs03r37.Name = "BCs03r37"
        Me.BCs03r37.NemenitDisabledColor = False
        Me.BCs03r37.NezobrazovatKalkulacku = True
        Me.BCs03r37.NezobrazovatNulu = False
        Me.BCs03r37.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r37.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r37.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r36a
        '
        Me.BCs03r36a.EnterIndex = 0
        Me.BCs03r36a.EnterStop = False
        Me.BCs03r36a.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r36a, "BCs03r36a")
        Me.BCs03r36a.MenuManager = Me.BarManagerEdit
        Me.BCs03r36a.Name = "BCs03r36a"
        Me.BCs03r36a.NemenitDisabledColor = False
        Me.BCs03r36a.NezobrazovatKalkulacku = True
        Me.BCs03r36a.NezobrazovatNulu = False
        Me.BCs03r36a.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r36a.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r36a.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r36
        '
        Me.BCs03r36.EnterIndex = 0
        Me.BCs03r36.EnterStop = False
        Me.BCs03r36.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r36, "BCs03r36")
        Me.BCs03r36.MenuManager = Me.BarManagerEdit
        Me.BCs03r36.Name = "BCs03r36"
        Me.BCs03r36.NemenitDisabledColor = False
        Me.BCs03r36.NezobrazovatKalkulacku = True
        Me.BCs03r36.NezobrazovatNulu = False
        Me.BCs03r36.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r36.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r36.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r35zaplateneUroky
        '
        Me.BCs03r35zaplateneUroky.EnterIndex = 0
        Me.BCs03r35zaplateneUroky.EnterStop = False
        Me.BCs03r35zaplateneUroky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r35zaplateneUroky, "BCs03r35zaplateneUroky")
        Me.BCs03r35zaplateneUroky.MenuManager = Me.BarManagerEdit
        Me.BCs03r35zaplateneUroky.Name = "BCs03r35zaplateneUroky"
        Me.BCs03r35zaplateneUroky.NemenitDisabledColor = False
        Me.BCs03r35zaplateneUroky.NezobrazovatKalkulacku = True
        Me.BCs03r35zaplateneUroky.NezobrazovatNulu = False
        Me.BCs03r35zaplateneUroky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r35zaplateneUroky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r35zaplateneUroky.ZobrazovatNulyZaDesCiarkou = False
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
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.dpfob25_031
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r28email)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r27telefon)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34zakladDane)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34rocneZuctovanie)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34podalaDP)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34r12)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34r11)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34r10)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34r09)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34r08)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34r07)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34r06)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34r05)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34r04)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34r03)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34r02)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34r01)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34Rok)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r34meno)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r34RcZa)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r34RcPred)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_uplatnujem)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_a)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4r12)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4r11)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4r10)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4r09)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4r08)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4r07)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4r06)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4r05)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4r04)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4r03)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4r02)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4R01)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_4rok)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r33_4meno)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r33_4RcZa)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r33_4RcPred)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3r12)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3r11)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3r10)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3r09)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3r08)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3r07)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3r06)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3r05)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3r04)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3r03)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3r02)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3r01)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_3rok)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r33_3meno)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r33_3RcZa)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r33_3RcPred)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2r12)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2r11)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2r10)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2r09)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2r08)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2r07)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2r06)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2r05)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2r04)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2r03)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2r02)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2R01)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_2rok)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r33_2meno)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r33_2RcZa)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r33_2RcPred)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1r12)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1r11)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1r10)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1r09)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1r08)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1r07)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1r06)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1r05)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1r04)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1r03)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1r02)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1R01)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r33_1rok)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r33_1meno)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r33_1RcZa)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r33_1RcPred)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r31manzelRCza)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r31manzelRC)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02r31manzelMeno)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r32manzelUplatnujem)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r29poberalDochodok)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r30sumaDochodku)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r34azakladDane)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r32manzelMesiace)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r32manzelPrijmy)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02dic)
        Me.XtraScrollableControl2.Controls.Add(Me.PictureBox2)
        resources.ApplyResources(Me.XtraScrollableControl2, "XtraScrollableControl2")
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        '
        'BTs02r28email
        '
        Me.BTs02r28email.EnterIndex = 0
        Me.BTs02r28email.EnterStop = False
        Me.BTs02r28email.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r28email, "BTs02r28email")
        Me.BTs02r28email.MenuManager = Me.BarManagerEdit
        Me.BTs02r28email.Name = "BTs02r28email"
        Me.BTs02r28email.NoUpAndDown = True
        Me.BTs02r28email.ReadOnlyKeepNormalColors = True
        '
        'BTs02r27telefon
        '
        Me.BTs02r27telefon.EnterIndex = 0
        Me.BTs02r27telefon.EnterStop = False
        Me.BTs02r27telefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r27telefon, "BTs02r27telefon")
        Me.BTs02r27telefon.MenuManager = Me.BarManagerEdit
        Me.BTs02r27telefon.Name = "BTs02r27telefon"
        Me.BTs02r27telefon.NoUpAndDown = True
        Me.BTs02r27telefon.ReadOnlyKeepNormalColors = True
        '
        'BCs02r34zakladDane
        '
        Me.BCs02r34zakladDane.EnterIndex = 0
        Me.BCs02r34zakladDane.EnterStop = False
        Me.BCs02r34zakladDane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34zakladDane, "BCs02r34zakladDane")
        Me.BCs02r34zakladDane.MenuManager = Me.BarManagerEdit
        Me.BCs02r34zakladDane.Name = "BCs02r34zakladDane"
        Me.BCs02r34zakladDane.Properties.Caption = resources.GetString("BCs02r34zakladDane.Properties.Caption")
        '
        'BCs02r34rocneZuctovanie
        '
        Me.BCs02r34rocneZuctovanie.EnterIndex = 0
        Me.BCs02r34rocneZuctovanie.EnterStop = False
        Me.BCs02r34rocneZuctovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34rocneZuctovanie, "BCs02r34rocneZuctovanie")
        Me.BCs02r34rocneZuctovanie.MenuManager = Me.BarManagerEdit
    End Sub
End Class
End Namespace
