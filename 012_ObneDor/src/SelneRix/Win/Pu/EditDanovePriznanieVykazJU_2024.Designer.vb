Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data.Pu
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Win.Pu

Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraEditors.Repository

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2024

    Inherits _frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2024))
        Me.BCs03tab1r04vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r04vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r04vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r04vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r04vydavky.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCs03r35danovyBonus.EnterIndex = 0
        Me.BCs03r35danovyBonus.EnterStop = False
        Me.BCs03r35danovyBonus.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r35danovyBonus, "BCs03r35danovyBonus")
        Me.BCs03r35danovyBonus.MenuManager = Me.BarManagerEdit
        Me.BCs03r35danovyBonus.Name = "BCs03r35danovyBonus"
        Me.BCs03r35danovyBonus.Properties.Caption = resources.GetString("BCs03r35danovyBonus.Properties.Caption")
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
        Me.BDs03r35datumUrocenieUveru.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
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
        resources.ApplyResources(Me.BTs03dic, "BTs03dic")
        Me.BTs03dic.EnterIndex = 0
        Me.BTs03dic.EnterStop = False
        Me.BTs03dic.HodnotaAutomatickyPamatat = False
        Me.BTs03dic.MenuManager = Me.BarManagerEdit
        Me.BTs03dic.Name = "BTs03dic"
        Me.BTs03dic.NoUpAndDown = True
        Me.BTs03dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox3.Image = My.Resources.Resources._3
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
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
        Me.BTs02r28email.EnterIndex = 0
        Me.BTs02r28email.EnterStop = False
        Me.BTs02r28email.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r28email, "BTs02r28email")
        Me.BTs02r28email.MenuManager = Me.BarManagerEdit
        Me.BTs02r28email.Name = "BTs02r28email"
        Me.BTs02r28email.NoUpAndDown = True
        Me.BTs02r28email.ReadOnlyKeepNormalColors = True
        Me.BTs02r27telefon.EnterIndex = 0
        Me.BTs02r27telefon.EnterStop = False
        Me.BTs02r27telefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r27telefon, "BTs02r27telefon")
        Me.BTs02r27telefon.MenuManager = Me.BarManagerEdit
        Me.BTs02r27telefon.Name = "BTs02r27telefon"
        Me.BTs02r27telefon.NoUpAndDown = True
        Me.BTs02r27telefon.ReadOnlyKeepNormalColors = True
        Me.BCs02r34zakladDane.EnterIndex = 0
        Me.BCs02r34zakladDane.EnterStop = False
        Me.BCs02r34zakladDane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34zakladDane, "BCs02r34zakladDane")
        Me.BCs02r34zakladDane.MenuManager = Me.BarManagerEdit
        Me.BCs02r34zakladDane.Name = "BCs02r34zakladDane"
        Me.BCs02r34zakladDane.Properties.Caption = resources.GetString("BCs02r34zakladDane.Properties.Caption")
        Me.BCs02r34rocneZuctovanie.EnterIndex = 0
        Me.BCs02r34rocneZuctovanie.EnterStop = False
        Me.BCs02r34rocneZuctovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34rocneZuctovanie, "BCs02r34rocneZuctovanie")
        Me.BCs02r34rocneZuctovanie.MenuManager = Me.BarManagerEdit
        Me.BCs02r34rocneZuctovanie.Name = "BCs02r34rocneZuctovanie"
        Me.BCs02r34rocneZuctovanie.Properties.Caption = resources.GetString("BCs02r34rocneZuctovanie.Properties.Caption")
        Me.BCs02r34podalaDP.EnterIndex = 0
        Me.BCs02r34podalaDP.EnterStop = False
        Me.BCs02r34podalaDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34podalaDP, "BCs02r34podalaDP")
        Me.BCs02r34podalaDP.MenuManager = Me.BarManagerEdit
        Me.BCs02r34podalaDP.Name = "BCs02r34podalaDP"
        Me.BCs02r34podalaDP.Properties.Caption = resources.GetString("BCs02r34podalaDP.Properties.Caption")
        Me.BCs02r34r12.EnterIndex = 0
        Me.BCs02r34r12.EnterStop = False
        Me.BCs02r34r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r12, "BCs02r34r12")
        Me.BCs02r34r12.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r12.Name = "BCs02r34r12"
        Me.BCs02r34r12.Properties.Caption = resources.GetString("BCs02r34r12.Properties.Caption")
        Me.BCs02r34r11.EnterIndex = 0
        Me.BCs02r34r11.EnterStop = False
        Me.BCs02r34r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r11, "BCs02r34r11")
        Me.BCs02r34r11.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r11.Name = "BCs02r34r11"
        Me.BCs02r34r11.Properties.Caption = resources.GetString("BCs02r34r11.Properties.Caption")
        Me.BCs02r34r10.EnterIndex = 0
        Me.BCs02r34r10.EnterStop = False
        Me.BCs02r34r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r10, "BCs02r34r10")
        Me.BCs02r34r10.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r10.Name = "BCs02r34r10"
        Me.BCs02r34r10.Properties.Caption = resources.GetString("BCs02r34r10.Properties.Caption")
        Me.BCs02r34r09.EnterIndex = 0
        Me.BCs02r34r09.EnterStop = False
        Me.BCs02r34r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r09, "BCs02r34r09")
        Me.BCs02r34r09.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r09.Name = "BCs02r34r09"
        Me.BCs02r34r09.Properties.Caption = resources.GetString("BCs02r34r09.Properties.Caption")
        Me.BCs02r34r08.EnterIndex = 0
        Me.BCs02r34r08.EnterStop = False
        Me.BCs02r34r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r08, "BCs02r34r08")
        Me.BCs02r34r08.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r08.Name = "BCs02r34r08"
        Me.BCs02r34r08.Properties.Caption = resources.GetString("BCs02r34r08.Properties.Caption")
        Me.BCs02r34r07.EnterIndex = 0
        Me.BCs02r34r07.EnterStop = False
        Me.BCs02r34r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r07, "BCs02r34r07")
        Me.BCs02r34r07.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r07.Name = "BCs02r34r07"
        Me.BCs02r34r07.Properties.Caption = resources.GetString("BCs02r34r07.Properties.Caption")
        Me.BCs02r34r06.EnterIndex = 0
        Me.BCs02r34r06.EnterStop = False
        Me.BCs02r34r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r06, "BCs02r34r06")
        Me.BCs02r34r06.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r06.Name = "BCs02r34r06"
        Me.BCs02r34r06.Properties.Caption = resources.GetString("BCs02r34r06.Properties.Caption")
        Me.BCs02r34r05.EnterIndex = 0
        Me.BCs02r34r05.EnterStop = False
        Me.BCs02r34r05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r05, "BCs02r34r05")
        Me.BCs02r34r05.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r05.Name = "BCs02r34r05"
        Me.BCs02r34r05.Properties.Caption = resources.GetString("BCs02r34r05.Properties.Caption")
        Me.BCs02r34r04.EnterIndex = 0
        Me.BCs02r34r04.EnterStop = False
        Me.BCs02r34r04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r04, "BCs02r34r04")
        Me.BCs02r34r04.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r04.Name = "BCs02r34r04"
        Me.BCs02r34r04.Properties.Caption = resources.GetString("BCs02r34r04.Properties.Caption")
        Me.BCs02r34r03.EnterIndex = 0
        Me.BCs02r34r03.EnterStop = False
        Me.BCs02r34r03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r03, "BCs02r34r03")
        Me.BCs02r34r03.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r03.Name = "BCs02r34r03"
        Me.BCs02r34r03.Properties.Caption = resources.GetString("BCs02r34r03.Properties.Caption")
        Me.BCs02r34r02.EnterIndex = 0
        Me.BCs02r34r02.EnterStop = False
        Me.BCs02r34r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r02, "BCs02r34r02")
        Me.BCs02r34r02.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r02.Name = "BCs02r34r02"
        Me.BCs02r34r02.Properties.Caption = resources.GetString("BCs02r34r02.Properties.Caption")
        Me.BCs02r34r01.EnterIndex = 0
        Me.BCs02r34r01.EnterStop = False
        Me.BCs02r34r01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r01, "BCs02r34r01")
        Me.BCs02r34r01.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r01.Name = "BCs02r34r01"
        Me.BCs02r34r01.Properties.Caption = resources.GetString("BCs02r34r01.Properties.Caption")
        Me.BCs02r34Rok.EnterIndex = 0
        Me.BCs02r34Rok.EnterStop = False
        Me.BCs02r34Rok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34Rok, "BCs02r34Rok")
        Me.BCs02r34Rok.MenuManager = Me.BarManagerEdit
        Me.BCs02r34Rok.Name = "BCs02r34Rok"
        Me.BCs02r34Rok.Properties.Caption = resources.GetString("BCs02r34Rok.Properties.Caption")
        Me.BTs02r34meno.EnterIndex = 0
        Me.BTs02r34meno.EnterStop = False
        Me.BTs02r34meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r34meno, "BTs02r34meno")
        Me.BTs02r34meno.MenuManager = Me.BarManagerEdit
        Me.BTs02r34meno.Name = "BTs02r34meno"
        Me.BTs02r34meno.NoUpAndDown = True
        Me.BTs02r34meno.ReadOnlyKeepNormalColors = True
        Me.BTs02r34RcZa.EnterIndex = 0
        Me.BTs02r34RcZa.EnterStop = False
        Me.BTs02r34RcZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r34RcZa, "BTs02r34RcZa")
        Me.BTs02r34RcZa.MenuManager = Me.BarManagerEdit
        Me.BTs02r34RcZa.Name = "BTs02r34RcZa"
        Me.BTs02r34RcZa.NoUpAndDown = True
        Me.BTs02r34RcZa.ReadOnlyKeepNormalColors = True
        Me.BTs02r34RcPred.EnterIndex = 0
        Me.BTs02r34RcPred.EnterStop = False
        Me.BTs02r34RcPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r34RcPred, "BTs02r34RcPred")
        Me.BTs02r34RcPred.MenuManager = Me.BarManagerEdit
        Me.BTs02r34RcPred.Name = "BTs02r34RcPred"
        Me.BTs02r34RcPred.NoUpAndDown = True
        Me.BTs02r34RcPred.ReadOnlyKeepNormalColors = True
        Me.BCs02r33_uplatnujem.EnterIndex = 0
        Me.BCs02r33_uplatnujem.EnterStop = False
        Me.BCs02r33_uplatnujem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_uplatnujem, "BCs02r33_uplatnujem")
        Me.BCs02r33_uplatnujem.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_uplatnujem.Name = "BCs02r33_uplatnujem"
        Me.BCs02r33_uplatnujem.Properties.Caption = resources.GetString("BCs02r33_uplatnujem.Properties.Caption")
        Me.BCs02r33_a.EnterIndex = 0
        Me.BCs02r33_a.EnterStop = False
        Me.BCs02r33_a.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_a, "BCs02r33_a")
        Me.BCs02r33_a.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_a.Name = "BCs02r33_a"
        Me.BCs02r33_a.Properties.Caption = resources.GetString("BCs02r33_a.Properties.Caption")
        Me.BCs02r33_4r12.EnterIndex = 0
        Me.BCs02r33_4r12.EnterStop = False
        Me.BCs02r33_4r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r12, "BCs02r33_4r12")
        Me.BCs02r33_4r12.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r12.Name = "BCs02r33_4r12"
        Me.BCs02r33_4r12.Properties.Caption = resources.GetString("BCs02r33_4r12.Properties.Caption")
        Me.BCs02r33_4r11.EnterIndex = 0
        Me.BCs02r33_4r11.EnterStop = False
        Me.BCs02r33_4r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r11, "BCs02r33_4r11")
        Me.BCs02r33_4r11.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r11.Name = "BCs02r33_4r11"
        Me.BCs02r33_4r11.Properties.Caption = resources.GetString("BCs02r33_4r11.Properties.Caption")
        Me.BCs02r33_4r10.EnterIndex = 0
        Me.BCs02r33_4r10.EnterStop = False
        Me.BCs02r33_4r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r10, "BCs02r33_4r10")
        Me.BCs02r33_4r10.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r10.Name = "BCs02r33_4r10"
        Me.BCs02r33_4r10.Properties.Caption = resources.GetString("BCs02r33_4r10.Properties.Caption")
        Me.BCs02r33_4r09.EnterIndex = 0
        Me.BCs02r33_4r09.EnterStop = False
        Me.BCs02r33_4r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r09, "BCs02r33_4r09")
        Me.BCs02r33_4r09.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r09.Name = "BCs02r33_4r09"
        Me.BCs02r33_4r09.Properties.Caption = resources.GetString("BCs02r33_4r09.Properties.Caption")
        Me.BCs02r33_4r08.EnterIndex = 0
        Me.BCs02r33_4r08.EnterStop = False
        Me.BCs02r33_4r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r08, "BCs02r33_4r08")
        Me.BCs02r33_4r08.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r08.Name = "BCs02r33_4r08"
        Me.BCs02r33_4r08.Properties.Caption = resources.GetString("BCs02r33_4r08.Properties.Caption")
        Me.BCs02r33_4r07.EnterIndex = 0
        Me.BCs02r33_4r07.EnterStop = False
        Me.BCs02r33_4r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r07, "BCs02r33_4r07")
        Me.BCs02r33_4r07.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r07.Name = "BCs02r33_4r07"
        Me.BCs02r33_4r07.Properties.Caption = resources.GetString("BCs02r33_4r07.Properties.Caption")
        Me.BCs02r33_4r06.EnterIndex = 0
        Me.BCs02r33_4r06.EnterStop = False
        Me.BCs02r33_4r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r06, "BCs02r33_4r06")
        Me.BCs02r33_4r06.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r06.Name = "BCs02r33_4r06"
        Me.BCs02r33_4r06.Properties.Caption = resources.GetString("BCs02r33_4r06.Properties.Caption")
        Me.BCs02r33_4r05.EnterIndex = 0
        Me.BCs02r33_4r05.EnterStop = False
        Me.BCs02r33_4r05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r05, "BCs02r33_4r05")
        Me.BCs02r33_4r05.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r05.Name = "BCs02r33_4r05"
        Me.BCs02r33_4r05.Properties.Caption = resources.GetString("BCs02r33_4r05.Properties.Caption")
        Me.BCs02r33_4r04.EnterIndex = 0
        Me.BCs02r33_4r04.EnterStop = False
        Me.BCs02r33_4r04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r04, "BCs02r33_4r04")
        Me.BCs02r33_4r04.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r04.Name = "BCs02r33_4r04"
        Me.BCs02r33_4r04.Properties.Caption = resources.GetString("BCs02r33_4r04.Properties.Caption")
        Me.BCs02r33_4r03.EnterIndex = 0
        Me.BCs02r33_4r03.EnterStop = False
        Me.BCs02r33_4r03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r03, "BCs02r33_4r03")
        Me.BCs02r33_4r03.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r03.Name = "BCs02r33_4r03"
        Me.BCs02r33_4r03.Properties.Caption = resources.GetString("BCs02r33_4r03.Properties.Caption")
        Me.BCs02r33_4r02.EnterIndex = 0
        Me.BCs02r33_4r02.EnterStop = False
        Me.BCs02r33_4r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r02, "BCs02r33_4r02")
        Me.BCs02r33_4r02.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r02.Name = "BCs02r33_4r02"
        Me.BCs02r33_4r02.Properties.Caption = resources.GetString("BCs02r33_4r02.Properties.Caption")
        Me.BCs02r33_4R01.EnterIndex = 0
        Me.BCs02r33_4R01.EnterStop = False
        Me.BCs02r33_4R01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4R01, "BCs02r33_4R01")
        Me.BCs02r33_4R01.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4R01.Name = "BCs02r33_4R01"
        Me.BCs02r33_4R01.Properties.Caption = resources.GetString("BCs02r33_4R01.Properties.Caption")
        Me.BCs02r33_4rok.EnterIndex = 0
        Me.BCs02r33_4rok.EnterStop = False
        Me.BCs02r33_4rok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4rok, "BCs02r33_4rok")
        Me.BCs02r33_4rok.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4rok.Name = "BCs02r33_4rok"
        Me.BCs02r33_4rok.Properties.Caption = resources.GetString("BCs02r33_4rok.Properties.Caption")
        Me.BTs02r33_4meno.EnterIndex = 0
        Me.BTs02r33_4meno.EnterStop = False
        Me.BTs02r33_4meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_4meno, "BTs02r33_4meno")
        Me.BTs02r33_4meno.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_4meno.Name = "BTs02r33_4meno"
        Me.BTs02r33_4meno.NoUpAndDown = True
        Me.BTs02r33_4meno.ReadOnlyKeepNormalColors = True
        Me.BTs02r33_4RcZa.EnterIndex = 0
        Me.BTs02r33_4RcZa.EnterStop = False
        Me.BTs02r33_4RcZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_4RcZa, "BTs02r33_4RcZa")
        Me.BTs02r33_4RcZa.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_4RcZa.Name = "BTs02r33_4RcZa"
        Me.BTs02r33_4RcZa.NoUpAndDown = True
        Me.BTs02r33_4RcZa.ReadOnlyKeepNormalColors = True
        Me.BTs02r33_4RcPred.EnterIndex = 0
        Me.BTs02r33_4RcPred.EnterStop = False
        Me.BTs02r33_4RcPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_4RcPred, "BTs02r33_4RcPred")
        Me.BTs02r33_4RcPred.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_4RcPred.Name = "BTs02r33_4RcPred"
        Me.BTs02r33_4RcPred.NoUpAndDown = True
        Me.BTs02r33_4RcPred.ReadOnlyKeepNormalColors = True
        Me.BCs02r33_3r12.EnterIndex = 0
        Me.BCs02r33_3r12.EnterStop = False
        Me.BCs02r33_3r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r12, "BCs02r33_3r12")
        Me.BCs02r33_3r12.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r12.Name = "BCs02r33_3r12"
        Me.BCs02r33_3r12.Properties.Caption = resources.GetString("BCs02r33_3r12.Properties.Caption")
        Me.BCs02r33_3r11.EnterIndex = 0
        Me.BCs02r33_3r11.EnterStop = False
        Me.BCs02r33_3r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r11, "BCs02r33_3r11")
        Me.BCs02r33_3r11.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r11.Name = "BCs02r33_3r11"
    End Sub


End Class
End Namespace
