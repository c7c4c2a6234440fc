Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
        '
        'BCr6s2
        '
        Me.BCr6s2.Name = "BCr6s2"
        Me.BCr6s2.NemenitDisabledColor = False
        Me.BCr6s2.NezobrazovatKalkulacku = True
        Me.BCr6s2.NezobrazovatNulu = False
        Me.BCr6s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr6s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr6s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr6s1
        '
        Me.BCr6s1.EnterIndex = 0
        Me.BCr6s1.EnterStop = False
        Me.BCr6s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr6s1, "BCr6s1")
        Me.BCr6s1.MenuManager = Me.BarManagerEdit
        Me.BCr6s1.Name = "BCr6s1"
        Me.BCr6s1.NemenitDisabledColor = False
        Me.BCr6s1.NezobrazovatKalkulacku = True
        Me.BCr6s1.NezobrazovatNulu = False
        Me.BCr6s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr6s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr6s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr5s2
        '
        Me.BCr5s2.EnterIndex = 0
        Me.BCr5s2.EnterStop = False
        Me.BCr5s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr5s2, "BCr5s2")
        Me.BCr5s2.MenuManager = Me.BarManagerEdit
        Me.BCr5s2.Name = "BCr5s2"
        Me.BCr5s2.NemenitDisabledColor = False
        Me.BCr5s2.NezobrazovatKalkulacku = True
        Me.BCr5s2.NezobrazovatNulu = False
        Me.BCr5s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr5s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr5s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr5s1
        '
        Me.BCr5s1.EnterIndex = 0
        Me.BCr5s1.EnterStop = False
        Me.BCr5s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr5s1, "BCr5s1")
        Me.BCr5s1.MenuManager = Me.BarManagerEdit
        Me.BCr5s1.Name = "BCr5s1"
        Me.BCr5s1.NemenitDisabledColor = False
        Me.BCr5s1.NezobrazovatKalkulacku = True
        Me.BCr5s1.NezobrazovatNulu = False
        Me.BCr5s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr5s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr5s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr3s2
        '
        Me.BCr3s2.EnterIndex = 0
        Me.BCr3s2.EnterStop = False
        Me.BCr3s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr3s2, "BCr3s2")
        Me.BCr3s2.MenuManager = Me.BarManagerEdit
        Me.BCr3s2.Name = "BCr3s2"
        Me.BCr3s2.NemenitDisabledColor = False
        Me.BCr3s2.NezobrazovatKalkulacku = True
        Me.BCr3s2.NezobrazovatNulu = False
        Me.BCr3s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr3s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr3s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr3s1
        '
        Me.BCr3s1.EnterIndex = 0
        Me.BCr3s1.EnterStop = False
        Me.BCr3s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr3s1, "BCr3s1")
        Me.BCr3s1.MenuManager = Me.BarManagerEdit
        Me.BCr3s1.Name = "BCr3s1"
        Me.BCr3s1.NemenitDisabledColor = False
        Me.BCr3s1.NezobrazovatKalkulacku = True
        Me.BCr3s1.NezobrazovatNulu = False
        Me.BCr3s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr3s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr3s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr2s2
        '
        Me.BCr2s2.EnterIndex = 0
        Me.BCr2s2.EnterStop = False
        Me.BCr2s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr2s2, "BCr2s2")
        Me.BCr2s2.MenuManager = Me.BarManagerEdit
        Me.BCr2s2.Name = "BCr2s2"
        Me.BCr2s2.NemenitDisabledColor = False
        Me.BCr2s2.NezobrazovatKalkulacku = True
        Me.BCr2s2.NezobrazovatNulu = False
        Me.BCr2s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr2s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr2s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr2s1
        '
        Me.BCr2s1.EnterIndex = 0
        Me.BCr2s1.EnterStop = False
        Me.BCr2s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr2s1, "BCr2s1")
        Me.BCr2s1.MenuManager = Me.BarManagerEdit
        Me.BCr2s1.Name = "BCr2s1"
        Me.BCr2s1.NemenitDisabledColor = False
        Me.BCr2s1.NezobrazovatKalkulacku = True
        Me.BCr2s1.NezobrazovatNulu = False
        Me.BCr2s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr2s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr2s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr1s2
        '
        Me.BCr1s2.EnterIndex = 0
        Me.BCr1s2.EnterStop = False
        Me.BCr1s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr1s2, "BCr1s2")
        Me.BCr1s2.MenuManager = Me.BarManagerEdit
        Me.BCr1s2.Name = "BCr1s2"
        Me.BCr1s2.NemenitDisabledColor = False
        Me.BCr1s2.NezobrazovatKalkulacku = True
        Me.BCr1s2.NezobrazovatNulu = False
        Me.BCr1s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr1s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr1s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr1s1
        '
        Me.BCr1s1.EnterIndex = 0
        Me.BCr1s1.EnterStop = False
        Me.BCr1s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr1s1, "BCr1s1")
        Me.BCr1s1.MenuManager = Me.BarManagerEdit
        Me.BCr1s1.Name = "BCr1s1"
        Me.BCr1s1.NemenitDisabledColor = False
        Me.BCr1s1.NezobrazovatKalkulacku = True
        Me.BCr1s1.NezobrazovatNulu = False
        Me.BCr1s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr1s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr1s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = Global.ObneDor.My.Resources.Resources.PO2025_131
        resources.ApplyResources(Me.PictureBox18, "PictureBox18")
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.TabStop = False
        '
        'XtraScrollableControl17
        '
        Me.XtraScrollableControl17.Controls.Add(Me.BTs17dic)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3meno)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3cislo)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3ulica)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3obec)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3psc)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3forma)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3ico)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs16prijimatel3suma)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs16prijimatel3poradie)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2obec)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2psc)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2cislo)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2ulica)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2meno)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2forma)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2ico)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs16prijimatel2suma)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs16prijimatel2poradie)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1obec)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1psc)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1cislo)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1ulica)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1meno)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1forma)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1ico)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs16prijimatel1suma)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs16prijimatel1poradie)
        Me.XtraScrollableControl17.Controls.Add(Me.PictureBox17)
        resources.ApplyResources(Me.XtraScrollableControl17, "XtraScrollableControl17")
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        '
        'BTs17dic
        '
        resources.ApplyResources(Me.BTs17dic, "BTs17dic")
        Me.BTs17dic.EnterIndex = 0
        Me.BTs17dic.EnterStop = False
        Me.BTs17dic.HodnotaAutomatickyPamatat = False
        Me.BTs17dic.MenuManager = Me.BarManagerEdit
        Me.BTs17dic.Name = "BTs17dic"
        Me.BTs17dic.NoUpAndDown = True
        Me.BTs17dic.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3meno
        '
        Me.BTs16prijimatel3meno.EnterIndex = 0
        Me.BTs16prijimatel3meno.EnterStop = False
        Me.BTs16prijimatel3meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3meno, "BTs16prijimatel3meno")
        Me.BTs16prijimatel3meno.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3meno.Name = "BTs16prijimatel3meno"
        Me.BTs16prijimatel3meno.NoUpAndDown = True
        Me.BTs16prijimatel3meno.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3cislo
        '
        Me.BTs16prijimatel3cislo.EnterIndex = 0
        Me.BTs16prijimatel3cislo.EnterStop = False
        Me.BTs16prijimatel3cislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3cislo, "BTs16prijimatel3cislo")
        Me.BTs16prijimatel3cislo.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3cislo.Name = "BTs16prijimatel3cislo"
        Me.BTs16prijimatel3cislo.NoUpAndDown = True
        Me.BTs16prijimatel3cislo.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3ulica
        '
        Me.BTs16prijimatel3ulica.EnterIndex = 0
        Me.BTs16prijimatel3ulica.EnterStop = False
        Me.BTs16prijimatel3ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3ulica, "BTs16prijimatel3ulica")
        Me.BTs16prijimatel3ulica.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3ulica.Name = "BTs16prijimatel3ulica"
        Me.BTs16prijimatel3ulica.NoUpAndDown = True
        Me.BTs16prijimatel3ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3obec
        '
        Me.BTs16prijimatel3obec.EnterIndex = 0
        Me.BTs16prijimatel3obec.EnterStop = False
        Me.BTs16prijimatel3obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3obec, "BTs16prijimatel3obec")
        Me.BTs16prijimatel3obec.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3obec.Name = "BTs16prijimatel3obec"
        Me.BTs16prijimatel3obec.NoUpAndDown = True
        Me.BTs16prijimatel3obec.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3psc
        '
        Me.BTs16prijimatel3psc.EnterIndex = 0
        Me.BTs16prijimatel3psc.EnterStop = False
        Me.BTs16prijimatel3psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3psc, "BTs16prijimatel3psc")
        Me.BTs16prijimatel3psc.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3psc.Name = "BTs16prijimatel3psc"
        Me.BTs16prijimatel3psc.NoUpAndDown = True
        Me.BTs16prijimatel3psc.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3forma
        '
        Me.BTs16prijimatel3forma.EnterIndex = 0
        Me.BTs16prijimatel3forma.EnterStop = False
        Me.BTs16prijimatel3forma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3forma, "BTs16prijimatel3forma")
        Me.BTs16prijimatel3forma.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3forma.Name = "BTs16prijimatel3forma"
        Me.BTs16prijimatel3forma.NoUpAndDown = True
        Me.BTs16prijimatel3forma.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3ico
        '
        Me.BTs16prijimatel3ico.EnterIndex = 0
        Me.BTs16prijimatel3ico.EnterStop = False
        Me.BTs16prijimatel3ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3ico, "BTs16prijimatel3ico")
        Me.BTs16prijimatel3ico.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3ico.Name = "BTs16prijimatel3ico"
        Me.BTs16prijimatel3ico.NoUpAndDown = True
        Me.BTs16prijimatel3ico.ReadOnlyKeepNormalColors = True
        '
        'BCs16prijimatel3suma
        '
        Me.BCs16prijimatel3suma.EnterIndex = 0
        Me.BCs16prijimatel3suma.EnterStop = False
        Me.BCs16prijimatel3suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16prijimatel3suma, "BCs16prijimatel3suma")
        Me.BCs16prijimatel3suma.MenuManager = Me.BarManagerEdit
        Me.BCs16prijimatel3suma.Name = "BCs16prijimatel3suma"
        Me.BCs16prijimatel3suma.NemenitDisabledColor = False
        Me.BCs16prijimatel3suma.NezobrazovatKalkulacku = True
        Me.BCs16prijimatel3suma.NezobrazovatNulu = False
        Me.BCs16prijimatel3suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16prijimatel3suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16prijimatel3suma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16prijimatel3poradie
        '
        Me.BCs16prijimatel3poradie.EnterIndex = 0
        Me.BCs16prijimatel3poradie.EnterStop = False
        Me.BCs16prijimatel3poradie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16prijimatel3poradie, "BCs16prijimatel3poradie")
        Me.BCs16prijimatel3poradie.MenuManager = Me.BarManagerEdit
        Me.BCs16prijimatel3poradie.Name = "BCs16prijimatel3poradie"
        Me.BCs16prijimatel3poradie.NemenitDisabledColor = False
        Me.BCs16prijimatel3poradie.NezobrazovatKalkulacku = True
        Me.BCs16prijimatel3poradie.NezobrazovatNulu = False
        Me.BCs16prijimatel3poradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16prijimatel3poradie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16prijimatel3poradie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs16prijimatel2obec
        '
        Me.BTs16prijimatel2obec.EnterIndex = 0
        Me.BTs16prijimatel2obec.EnterStop = False
        Me.BTs16prijimatel2obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2obec, "BTs16prijimatel2obec")
        Me.BTs16prijimatel2obec.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2obec.Name = "BTs16prijimatel2obec"
        Me.BTs16prijimatel2obec.NoUpAndDown = True
        Me.BTs16prijimatel2obec.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel2psc
        '
        Me.BTs16prijimatel2psc.EnterIndex = 0
        Me.BTs16prijimatel2psc.EnterStop = False
        Me.BTs16prijimatel2psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2psc, "BTs16prijimatel2psc")
        Me.BTs16prijimatel2psc.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2psc.Name = "BTs16prijimatel2psc"
        Me.BTs16prijimatel2psc.NoUpAndDown = True
        Me.BTs16prijimatel2psc.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel2cislo
        '
        Me.BTs16prijimatel2cislo.EnterIndex = 0
        Me.BTs16prijimatel2cislo.EnterStop = False
        Me.BTs16prijimatel2cislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2cislo, "BTs16prijimatel2cislo")
        Me.BTs16prijimatel2cislo.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2cislo.Name = "BTs16prijimatel2cislo"
        Me.BTs16prijimatel2cislo.NoUpAndDown = True
        Me.BTs16prijimatel2cislo.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel2ulica
        '
        Me.BTs16prijimatel2ulica.EnterIndex = 0
        Me.BTs16prijimatel2ulica.EnterStop = False
        Me.BTs16prijimatel2ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2ulica, "BTs16prijimatel2ulica")
        Me.BTs16prijimatel2ulica.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2ulica.Name = "BTs16prijimatel2ulica"
        Me.BTs16prijimatel2ulica.NoUpAndDown = True
        Me.BTs16prijimatel2ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel2meno
        '
        Me.BTs16prijimatel2meno.EnterIndex = 0
        Me.BTs16prijimatel2meno.EnterStop = False
        Me.BTs16prijimatel2meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2meno, "BTs16prijimatel2meno")
        Me.BTs16prijimatel2meno.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2meno.Name = "BTs16prijimatel2meno"
        Me.BTs16prijimatel2meno.NoUpAndDown = True
        Me.BTs16prijimatel2meno.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel2forma
        '
        Me.BTs16prijimatel2forma.EnterIndex = 0
        Me.BTs16prijimatel2forma.EnterStop = False
        Me.BTs16prijimatel2forma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2forma, "BTs16prijimatel2forma")
        Me.BTs16prijimatel2forma.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2forma.Name = "BTs16prijimatel2forma"
        Me.BTs16prijimatel2forma.NoUpAndDown = True
        Me.BTs16prijimatel2forma.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel2ico
        '
        Me.BTs16prijimatel2ico.EnterIndex = 0
        Me.BTs16prijimatel2ico.EnterStop = False
        Me.BTs16prijimatel2ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2ico, "BTs16prijimatel2ico")
        Me.BTs16prijimatel2ico.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2ico.Name = "BTs16prijimatel2ico"
        Me.BTs16prijimatel2ico.NoUpAndDown = True
        Me.BTs16prijimatel2ico.ReadOnlyKeepNormalColors = True
        '
        'BCs16prijimatel2suma
        '
        Me.BCs16prijimatel2suma.EnterIndex = 0
        Me.BCs16prijimatel2suma.EnterStop = False
        Me.BCs16prijimatel2suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16prijimatel2suma, "BCs16prijimatel2suma")
        Me.BCs16prijimatel2suma.MenuManager = Me.BarManagerEdit
        Me.BCs16prijimatel2suma.Name = "BCs16prijimatel2suma"
        Me.BCs16prijimatel2suma.NemenitDisabledColor = False
        Me.BCs16prijimatel2suma.NezobrazovatKalkulacku = True
        Me.BCs16prijimatel2suma.NezobrazovatNulu = False
        Me.BCs16prijimatel2suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16prijimatel2suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16prijimatel2suma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16prijimatel2poradie
        '
        Me.BCs16prijimatel2poradie.EnterIndex = 0
        Me.BCs16prijimatel2poradie.EnterStop = False
        Me.BCs16prijimatel2poradie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16prijimatel2poradie, "BCs16prijimatel2poradie")
        Me.BCs16prijimatel2poradie.MenuManager = Me.BarManagerEdit
        Me.BCs16prijimatel2poradie.Name = "BCs16prijimatel2poradie"
        Me.BCs16prijimatel2poradie.NemenitDisabledColor = False
        Me.BCs16prijimatel2poradie.NezobrazovatKalkulacku = True
        Me.BCs16prijimatel2poradie.NezobrazovatNulu = False
        Me.BCs16prijimatel2poradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16prijimatel2poradie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16prijimatel2poradie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs16prijimatel1obec
        '
        Me.BTs16prijimatel1obec.EnterIndex = 0
        Me.BTs16prijimatel1obec.EnterStop = False
        Me.BTs16prijimatel1obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1obec, "BTs16prijimatel1obec")
        Me.BTs16prijimatel1obec.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1obec.Name = "BTs16prijimatel1obec"
        Me.BTs16prijimatel1obec.NoUpAndDown = True
        Me.BTs16prijimatel1obec.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel1psc
        '
        Me.BTs16prijimatel1psc.EnterIndex = 0
        Me.BTs16prijimatel1psc.EnterStop = False
        Me.BTs16prijimatel1psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1psc, "BTs16prijimatel1psc")
        Me.BTs16prijimatel1psc.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1psc.Name = "BTs16prijimatel1psc"
        Me.BTs16prijimatel1psc.NoUpAndDown = True
        Me.BTs16prijimatel1psc.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel1cislo
        '
        Me.BTs16prijimatel1cislo.EnterIndex = 0
        Me.BTs16prijimatel1cislo.EnterStop = False
        Me.BTs16prijimatel1cislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1cislo, "BTs16prijimatel1cislo")
        Me.BTs16prijimatel1cislo.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1cislo.Name = "BTs16prijimatel1cislo"
        Me.BTs16prijimatel1cislo.NoUpAndDown = True
        Me.BTs16prijimatel1cislo.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel1ulica
        '
        Me.BTs16prijimatel1ulica.EnterIndex = 0
        Me.BTs16prijimatel1ulica.EnterStop = False
        Me.BTs16prijimatel1ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1ulica, "BTs16prijimatel1ulica")
        Me.BTs16prijimatel1ulica.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1ulica.Name = "BTs16prijimatel1ulica"
        Me.BTs16prijimatel1ulica.NoUpAndDown = True
        Me.BTs16prijimatel1ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel1meno
        '
        Me.BTs16prijimatel1meno.EnterIndex = 0
        Me.BTs16prijimatel1meno.EnterStop = False
        Me.BTs16prijimatel1meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1meno, "BTs16prijimatel1meno")
        Me.BTs16prijimatel1meno.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1meno.Name = "BTs16prijimatel1meno"
        Me.BTs16prijimatel1meno.NoUpAndDown = True
        Me.BTs16prijimatel1meno.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel1forma
        '
        Me.BTs16prijimatel1forma.EnterIndex = 0
        Me.BTs16prijimatel1forma.EnterStop = False
        Me.BTs16prijimatel1forma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1forma, "BTs16prijimatel1forma")
        Me.BTs16prijimatel1forma.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1forma.Name = "BTs16prijimatel1forma"
        Me.BTs16prijimatel1forma.NoUpAndDown = True
        Me.BTs16prijimatel1forma.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel1ico
        '
        Me.BTs16prijimatel1ico.EnterIndex = 0
        Me.BTs16prijimatel1ico.EnterStop = False
        Me.BTs16prijimatel1ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1ico, "BTs16prijimatel1ico")
        Me.BTs16prijimatel1ico.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1ico.Name = "BTs16prijimatel1ico"
        Me.BTs16prijimatel1ico.NoUpAndDown = True
        Me.BTs16prijimatel1ico.ReadOnlyKeepNormalColors = True
        '
        'BCs16prijimatel1suma
        '
        Me.BCs16prijimatel1suma.EnterIndex = 0
        Me.BCs16prijimatel1suma.EnterStop = False
        Me.BCs16prijimatel1suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16prijimatel1suma, "BCs16prijimatel1suma")
        Me.BCs16prijimatel1suma.MenuManager = Me.BarManagerEdit
        Me.BCs16prijimatel1suma.Name = "BCs16prijimatel1suma"
        Me.BCs16prijimatel1suma.NemenitDisabledColor = False
        Me.BCs16prijimatel1suma.NezobrazovatKalkulacku = True
        Me.BCs16prijimatel1suma.NezobrazovatNulu = False
        Me.BCs16prijimatel1suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16prijimatel1suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16prijimatel1suma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16prijimatel1poradie
        '
        Me.BCs16prijimatel1poradie.EnterIndex = 0
        Me.BCs16prijimatel1poradie.EnterStop = False
        Me.BCs16prijimatel1poradie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16prijimatel1poradie, "BCs16prijimatel1poradie")
        Me.BCs16prijimatel1poradie.MenuManager = Me.BarManagerEdit
        Me.BCs16prijimatel1poradie.Name = "BCs16prijimatel1poradie"
        Me.BCs16prijimatel1poradie.NemenitDisabledColor = False
        Me.BCs16prijimatel1poradie.NezobrazovatKalkulacku = True
        Me.BCs16prijimatel1poradie.NezobrazovatNulu = False
        Me.BCs16prijimatel1poradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16prijimatel1poradie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16prijimatel1poradie.ZobrazovatNulyZaDesCiarkou = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = Global.ObneDor.My.Resources.Resources.PO2025_20
        resources.ApplyResources(Me.PictureBox17, "PictureBox17")
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabStop = False
        '
        'ButtonEditCestaNaUlozenieXML
        '
        Me.ButtonEditCestaNaUlozenieXML.EnterIndex = 0
        Me.ButtonEditCestaNaUlozenieXML.EnterStop = False
        Me.ButtonEditCestaNaUlozenieXML.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.ButtonEditCestaNaUlozenieXML, "ButtonEditCestaNaUlozenieXML")
        Me.ButtonEditCestaNaUlozenieXML.MenuManager = Me.BarManagerEdit
        Me.ButtonEditCestaNaUlozenieXML.Name = "ButtonEditCestaNaUlozenieXML"
        Me.ButtonEditCestaNaUlozenieXML.NoUpAndDown = True
        Me.ButtonEditCestaNaUlozenieXML.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditCestaNaUlozenieXML.StyleController = Me.BLayoutControl1
        '
        'XtraScrollableControl16
        '
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r12)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r11)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r10s04)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r10s03)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r10s02)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r09s04)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r09s03)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r09s02)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r08s04)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r08s03)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r08s02)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r07s04)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r07s03)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r07s02)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r06s04)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r06s03)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r06s02)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r05s04)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r05s03)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r05s02)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r04s04)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r04s03)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r04s02)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r03s04)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r03s03)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r03s02)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r02s04)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r02s03)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r02s02)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r01s04)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r01s03)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16r01s02)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr10s01do)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr10s01od)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr09s01do)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr09s01od)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr08s01do)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr08s01od)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr07s01do)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr07s01od)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr06s01do)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr06s01od)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr05s01do)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr05s01od)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr04s01do)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr04s01od)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr03s01do)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr03s01od)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr02s01do)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr02s01od)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr01s01do)
        Me.XtraScrollableControl16.Controls.Add(Me.BDs16datumr01s01od)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16dic)
        Me.XtraScrollableControl16.Controls.Add(Me.PictureBox16)
        resources.ApplyResources(Me.XtraScrollableControl16, "XtraScrollableControl16")
        Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
        '
        'BCs16r12
        '
        Me.BCs16r12.EnterIndex = 0
        Me.BCs16r12.EnterStop = False
        Me.BCs16r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r12, "BCs16r12")
        Me.BCs16r12.MenuManager = Me.BarManagerEdit
        Me.BCs16r12.Name = "BCs16r12"
        Me.BCs16r12.NemenitDisabledColor = False
        Me.BCs16r12.NezobrazovatKalkulacku = True
        Me.BCs16r12.NezobrazovatNulu = False
        Me.BCs16r12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r12.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r11
        '
        Me.BCs16r11.EnterIndex = 0
        Me.BCs16r11.EnterStop = False
        Me.BCs16r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r11, "BCs16r11")
        Me.BCs16r11.MenuManager = Me.BarManagerEdit
        Me.BCs16r11.Name = "BCs16r11"
        Me.BCs16r11.NemenitDisabledColor = False
        Me.BCs16r11.NezobrazovatKalkulacku = True
        Me.BCs16r11.NezobrazovatNulu = False
        Me.BCs16r11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r11.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r10s04
        '
        Me.BCs16r10s04.EnterIndex = 0
        Me.BCs16r10s04.EnterStop = False
        Me.BCs16r10s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r10s04, "BCs16r10s04")
        Me.BCs16r10s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r10s04.Name = "BCs16r10s04"
        Me.BCs16r10s04.NemenitDisabledColor = False
        Me.BCs16r10s04.NezobrazovatKalkulacku = True
        Me.BCs16r10s04.NezobrazovatNulu = False
        Me.BCs16r10s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r10s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r10s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r10s03
        '
        Me.BCs16r10s03.EnterIndex = 0
        Me.BCs16r10s03.EnterStop = False
        Me.BCs16r10s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r10s03, "BCs16r10s03")
        Me.BCs16r10s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r10s03.Name = "BCs16r10s03"
        Me.BCs16r10s03.NemenitDisabledColor = False
        Me.BCs16r10s03.NezobrazovatKalkulacku = True
        Me.BCs16r10s03.NezobrazovatNulu = False
        Me.BCs16r10s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r10s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r10s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r10s02
        '
        Me.BCs16r10s02.EnterIndex = 0
        Me.BCs16r10s02.EnterStop = False
        Me.BCs16r10s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r10s02, "BCs16r10s02")
        Me.BCs16r10s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r10s02.Name = "BCs16r10s02"
        Me.BCs16r10s02.NemenitDisabledColor = False
        Me.BCs16r10s02.NezobrazovatKalkulacku = True
        Me.BCs16r10s02.NezobrazovatNulu = False
        Me.BCs16r10s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r10s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r10s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r09s04
        '
        Me.BCs16r09s04.EnterIndex = 0
        Me.BCs16r09s04.EnterStop = False
        Me.BCs16r09s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r09s04, "BCs16r09s04")
        Me.BCs16r09s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r09s04.Name = "BCs16r09s04"
        Me.BCs16r09s04.NemenitDisabledColor = False
        Me.BCs16r09s04.NezobrazovatKalkulacku = True
        Me.BCs16r09s04.NezobrazovatNulu = False
        Me.BCs16r09s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r09s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r09s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r09s03
        '
        Me.BCs16r09s03.EnterIndex = 0
        Me.BCs16r09s03.EnterStop = False
        Me.BCs16r09s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r09s03, "BCs16r09s03")
        Me.BCs16r09s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r09s03.Name = "BCs16r09s03"
        Me.BCs16r09s03.NemenitDisabledColor = False
        Me.BCs16r09s03.NezobrazovatKalkulacku = True
        Me.BCs16r09s03.NezobrazovatNulu = False
        Me.BCs16r09s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r09s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r09s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r09s02
        '
        Me.BCs16r09s02.EnterIndex = 0
        Me.BCs16r09s02.EnterStop = False
        Me.BCs16r09s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r09s02, "BCs16r09s02")
        Me.BCs16r09s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r09s02.Name = "BCs16r09s02"
        Me.BCs16r09s02.NemenitDisabledColor = False
        Me.BCs16r09s02.NezobrazovatKalkulacku = True
        Me.BCs16r09s02.NezobrazovatNulu = False
        Me.BCs16r09s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r09s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r09s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r08s04
        '
        Me.BCs16r08s04.EnterIndex = 0
        Me.BCs16r08s04.EnterStop = False
        Me.BCs16r08s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r08s04, "BCs16r08s04")
        Me.BCs16r08s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r08s04.Name = "BCs16r08s04"
        Me.BCs16r08s04.NemenitDisabledColor = False
        Me.BCs16r08s04.NezobrazovatKalkulacku = True
        Me.BCs16r08s04.NezobrazovatNulu = False
        Me.BCs16r08s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r08s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r08s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r08s03
        '
        Me.BCs16r08s03.EnterIndex = 0
        Me.BCs16r08s03.EnterStop = False
        Me.BCs16r08s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r08s03, "BCs16r08s03")
        Me.BCs16r08s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r08s03.Name = "BCs16r08s03"
        Me.BCs16r08s03.NemenitDisabledColor = False
        Me.BCs16r08s03.NezobrazovatKalkulacku = True
        Me.BCs16r08s03.NezobrazovatNulu = False
        Me.BCs16r08s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r08s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r08s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r08s02
        '
        Me.BCs16r08s02.EnterIndex = 0
        Me.BCs16r08s02.EnterStop = False
        Me.BCs16r08s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r08s02, "BCs16r08s02")
        Me.BCs16r08s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r08s02.Name = "BCs16r08s02"
        Me.BCs16r08s02.NemenitDisabledColor = False
        Me.BCs16r08s02.NezobrazovatKalkulacku = True
        Me.BCs16r08s02.NezobrazovatNulu = False
        Me.BCs16r08s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r08s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r08s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r07s04
        '
        Me.BCs16r07s04.EnterIndex = 0
        Me.BCs16r07s04.EnterStop = False
        Me.BCs16r07s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r07s04, "BCs16r07s04")
        Me.BCs16r07s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r07s04.Name = "BCs16r07s04"
        Me.BCs16r07s04.NemenitDisabledColor = False
        Me.BCs16r07s04.NezobrazovatKalkulacku = True
        Me.BCs16r07s04.NezobrazovatNulu = False
        Me.BCs16r07s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r07s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r07s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r07s03
        '
        Me.BCs16r07s03.EnterIndex = 0
        Me.BCs16r07s03.EnterStop = False
        Me.BCs16r07s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r07s03, "BCs16r07s03")
        Me.BCs16r07s03.MenuManager = Me.BarManagerEdit
    End Sub

End Class
End Namespace
