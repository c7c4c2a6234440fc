Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data.Pu

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz
    Inherits _frmEditDetail
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz))
        Me.ButtonEditCestaNaUlozenieXML.MenuManager = Me.BarManagerEdit
        Me.ButtonEditCestaNaUlozenieXML.Name = "ButtonEditCestaNaUlozenieXML"
        Me.ButtonEditCestaNaUlozenieXML.NoUpAndDown = True
        Me.ButtonEditCestaNaUlozenieXML.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditCestaNaUlozenieXML.StyleController = Me.BLayoutControl1

        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel3meno)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel3cislo)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel3ulica)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel3obec)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel3psc)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel3forma)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel3ico)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16prijimatel3suma)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16prijimatel3poradie)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel2obec)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel2psc)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel2cislo)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel2ulica)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel2meno)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel2forma)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel2ico)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16prijimatel2suma)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16prijimatel2poradie)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel1obec)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel1psc)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel1cislo)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel1ulica)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel1meno)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel1forma)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16prijimatel1ico)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16prijimatel1suma)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs16prijimatel1poradie)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16dic)
        Me.XtraScrollableControl16.Controls.Add(Me.PictureBox16)
        resources.ApplyResources(Me.XtraScrollableControl16, "XtraScrollableControl16")
        Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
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
        'BTs16dic
        '
        resources.ApplyResources(Me.BTs16dic, "BTs16dic")
        Me.BTs16dic.EnterIndex = 0
        Me.BTs16dic.EnterStop = False
        Me.BTs16dic.HodnotaAutomatickyPamatat = False
        Me.BTs16dic.MenuManager = Me.BarManagerEdit
        Me.BTs16dic.Name = "BTs16dic"
        Me.BTs16dic.NoUpAndDown = True
        Me.BTs16dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = My.Resources.Resources.dppo20_16
        resources.ApplyResources(Me.PictureBox16, "PictureBox16")
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabStop = False
        '
        'XtraScrollableControl15
        '
        Me.XtraScrollableControl15.Controls.Add(Me.BTs15cieleProjektu)
        Me.XtraScrollableControl15.Controls.Add(Me.BTs15ciele)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R09)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R08)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R07)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R06)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R05s03odpocet)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R05s02narok)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR05s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR05s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R04s03odpocet)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R04s02narok)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR04s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR04s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15r03s03odpocet)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15r03s02narok)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR03s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR03s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15r02s03odpocet)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15r02s02narok)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumr02s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumr02s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15r01s03odpocet)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15r01s02narok)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR01s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR01s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumRealizacie)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15pocetProjektov)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15projektCislo)
        Me.XtraScrollableControl15.Controls.Add(Me.BTs15dic)
        Me.XtraScrollableControl15.Controls.Add(Me.PictureBox15)
        resources.ApplyResources(Me.XtraScrollableControl15, "XtraScrollableControl15")
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        '
        'BTs15cieleProjektu
        '
        Me.BTs15cieleProjektu.EnterIndex = 0
        Me.BTs15cieleProjektu.EnterStop = False
        Me.BTs15cieleProjektu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs15cieleProjektu, "BTs15cieleProjektu")
        Me.BTs15cieleProjektu.MenuManager = Me.BarManagerEdit
        Me.BTs15cieleProjektu.Name = "BTs15cieleProjektu"
        Me.BTs15cieleProjektu.NoUpAndDown = True
        Me.BTs15cieleProjektu.ReadOnlyKeepNormalColors = True
        '
        'BTs15ciele
        '
        Me.BTs15ciele.EnterIndex = 0
        Me.BTs15ciele.EnterStop = False
        Me.BTs15ciele.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs15ciele, "BTs15ciele")
        Me.BTs15ciele.MenuManager = Me.BarManagerEdit
        Me.BTs15ciele.Name = "BTs15ciele"
        Me.BTs15ciele.NoUpAndDown = True
        Me.BTs15ciele.ReadOnlyKeepNormalColors = True
        '
        'BCs15R09
        '
        Me.BCs15R09.EnterIndex = 0
        Me.BCs15R09.EnterStop = False
        Me.BCs15R09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R09, "BCs15R09")
        Me.BCs15R09.MenuManager = Me.BarManagerEdit
        Me.BCs15R09.Name = "BCs15R09"
        Me.BCs15R09.NemenitDisabledColor = False
        Me.BCs15R09.NezobrazovatKalkulacku = True
        Me.BCs15R09.NezobrazovatNulu = False
        Me.BCs15R09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R09.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15R08
        '
        Me.BCs15R08.EnterIndex = 0
        Me.BCs15R08.EnterStop = False
        Me.BCs15R08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R08, "BCs15R08")
        Me.BCs15R08.MenuManager = Me.BarManagerEdit
        Me.BCs15R08.Name = "BCs15R08"
        Me.BCs15R08.NemenitDisabledColor = False
        Me.BCs15R08.NezobrazovatKalkulacku = True
        Me.BCs15R08.NezobrazovatNulu = False
        Me.BCs15R08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R08.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15R07
        '
        Me.BCs15R07.EnterIndex = 0
        Me.BCs15R07.EnterStop = False
        Me.BCs15R07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R07, "BCs15R07")
        Me.BCs15R07.MenuManager = Me.BarManagerEdit
        Me.BCs15R07.Name = "BCs15R07"
        Me.BCs15R07.NemenitDisabledColor = False
        Me.BCs15R07.NezobrazovatKalkulacku = True
        Me.BCs15R07.NezobrazovatNulu = False
        Me.BCs15R07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R07.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15R06
        '
        Me.BCs15R06.EnterIndex = 0
        Me.BCs15R06.EnterStop = False
        Me.BCs15R06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R06, "BCs15R06")
        Me.BCs15R06.MenuManager = Me.BarManagerEdit
        Me.BCs15R06.Name = "BCs15R06"
        Me.BCs15R06.NemenitDisabledColor = False
        Me.BCs15R06.NezobrazovatKalkulacku = True
        Me.BCs15R06.NezobrazovatNulu = False
        Me.BCs15R06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R06.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15R05s03odpocet
        '
        Me.BCs15R05s03odpocet.EnterIndex = 0
        Me.BCs15R05s03odpocet.EnterStop = False
        Me.BCs15R05s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R05s03odpocet, "BCs15R05s03odpocet")
        Me.BCs15R05s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15R05s03odpocet.Name = "BCs15R05s03odpocet"
        Me.BCs15R05s03odpocet.NemenitDisabledColor = False
        Me.BCs15R05s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15R05s03odpocet.NezobrazovatNulu = False
        Me.BCs15R05s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R05s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R05s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15R05s02narok
        '
        Me.BCs15R05s02narok.EnterIndex = 0
        Me.BCs15R05s02narok.EnterStop = False
        Me.BCs15R05s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R05s02narok, "BCs15R05s02narok")
        Me.BCs15R05s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15R05s02narok.Name = "BCs15R05s02narok"
        Me.BCs15R05s02narok.NemenitDisabledColor = False
        Me.BCs15R05s02narok.NezobrazovatKalkulacku = True
        Me.BCs15R05s02narok.NezobrazovatNulu = False
        Me.BCs15R05s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R05s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R05s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs15datumR05s01do
        '
        resources.ApplyResources(Me.BDs15datumR05s01do, "BDs15datumR05s01do")
        Me.BDs15datumR05s01do.EnterIndex = 0
        Me.BDs15datumR05s01do.EnterStop = False
        Me.BDs15datumR05s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR05s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR05s01do.Name = "BDs15datumR05s01do"
        Me.BDs15datumR05s01do.NoUpAndDown = True
        Me.BDs15datumR05s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR05s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR05s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR05s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR05s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR05s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs15datumR05s01od
        '
        resources.ApplyResources(Me.BDs15datumR05s01od, "BDs15datumR05s01od")
        Me.BDs15datumR05s01od.EnterIndex = 0
        Me.BDs15datumR05s01od.EnterStop = False
        Me.BDs15datumR05s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR05s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR05s01od.Name = "BDs15datumR05s01od"
        Me.BDs15datumR05s01od.NoUpAndDown = True
        Me.BDs15datumR05s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR05s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR05s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR05s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR05s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR05s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs15R04s03odpocet
        '
        Me.BCs15R04s03odpocet.EnterIndex = 0
        Me.BCs15R04s03odpocet.EnterStop = False
        Me.BCs15R04s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R04s03odpocet, "BCs15R04s03odpocet")
        Me.BCs15R04s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15R04s03odpocet.Name = "BCs15R04s03odpocet"
        Me.BCs15R04s03odpocet.NemenitDisabledColor = False
        Me.BCs15R04s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15R04s03odpocet.NezobrazovatNulu = False
        Me.BCs15R04s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R04s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R04s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15R04s02narok
        '
        Me.BCs15R04s02narok.EnterIndex = 0
        Me.BCs15R04s02narok.EnterStop = False
        Me.BCs15R04s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R04s02narok, "BCs15R04s02narok")
        Me.BCs15R04s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15R04s02narok.Name = "BCs15R04s02narok"
        Me.BCs15R04s02narok.NemenitDisabledColor = False
        Me.BCs15R04s02narok.NezobrazovatKalkulacku = True
        Me.BCs15R04s02narok.NezobrazovatNulu = False
        Me.BCs15R04s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R04s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R04s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs15datumR04s01do
        '
        resources.ApplyResources(Me.BDs15datumR04s01do, "BDs15datumR04s01do")
        Me.BDs15datumR04s01do.EnterIndex = 0
        Me.BDs15datumR04s01do.EnterStop = False
        Me.BDs15datumR04s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR04s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR04s01do.Name = "BDs15datumR04s01do"
        Me.BDs15datumR04s01do.NoUpAndDown = True
        Me.BDs15datumR04s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR04s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR04s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR04s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR04s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR04s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs15datumR04s01od
        '
        resources.ApplyResources(Me.BDs15datumR04s01od, "BDs15datumR04s01od")
        Me.BDs15datumR04s01od.EnterIndex = 0
        Me.BDs15datumR04s01od.EnterStop = False
        Me.BDs15datumR04s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR04s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR04s01od.Name = "BDs15datumR04s01od"
        Me.BDs15datumR04s01od.NoUpAndDown = True
        Me.BDs15datumR04s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR04s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR04s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR04s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR04s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR04s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs15r03s03odpocet
        '
        Me.BCs15r03s03odpocet.EnterIndex = 0
        Me.BCs15r03s03odpocet.EnterStop = False
        Me.BCs15r03s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r03s03odpocet, "BCs15r03s03odpocet")
        Me.BCs15r03s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15r03s03odpocet.Name = "BCs15r03s03odpocet"
        Me.BCs15r03s03odpocet.NemenitDisabledColor = False
        Me.BCs15r03s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15r03s03odpocet.NezobrazovatNulu = False
        Me.BCs15r03s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r03s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r03s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15r03s02narok
        '
        Me.BCs15r03s02narok.EnterIndex = 0
        Me.BCs15r03s02narok.EnterStop = False
        Me.BCs15r03s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r03s02narok, "BCs15r03s02narok")
        Me.BCs15r03s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15r03s02narok.Name = "BCs15r03s02narok"
        Me.BCs15r03s02narok.NemenitDisabledColor = False
        Me.BCs15r03s02narok.NezobrazovatKalkulacku = True
        Me.BCs15r03s02narok.NezobrazovatNulu = False
        Me.BCs15r03s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r03s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r03s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs15datumR03s01do
        '
        resources.ApplyResources(Me.BDs15datumR03s01do, "BDs15datumR03s01do")
        Me.BDs15datumR03s01do.EnterIndex = 0
        Me.BDs15datumR03s01do.EnterStop = False
        Me.BDs15datumR03s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR03s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR03s01do.Name = "BDs15datumR03s01do"
        Me.BDs15datumR03s01do.NoUpAndDown = True
        Me.BDs15datumR03s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR03s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR03s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR03s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR03s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR03s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs15datumR03s01od
        '
        resources.ApplyResources(Me.BDs15datumR03s01od, "BDs15datumR03s01od")
        Me.BDs15datumR03s01od.EnterIndex = 0
        Me.BDs15datumR03s01od.EnterStop = False
        Me.BDs15datumR03s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR03s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR03s01od.Name = "BDs15datumR03s01od"
        Me.BDs15datumR03s01od.NoUpAndDown = True
        Me.BDs15datumR03s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR03s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR03s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR03s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR03s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR03s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs15r02s03odpocet
        '
        Me.BCs15r02s03odpocet.EnterIndex = 0
        Me.BCs15r02s03odpocet.EnterStop = False
        Me.BCs15r02s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r02s03odpocet, "BCs15r02s03odpocet")
        Me.BCs15r02s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15r02s03odpocet.Name = "BCs15r02s03odpocet"
        Me.BCs15r02s03odpocet.NemenitDisabledColor = False
        Me.BCs15r02s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15r02s03odpocet.NezobrazovatNulu = False
        Me.BCs15r02s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r02s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r02s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15r02s02narok
        '
        Me.BCs15r02s02narok.EnterIndex = 0
        Me.BCs15r02s02narok.EnterStop = False
        Me.BCs15r02s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r02s02narok, "BCs15r02s02narok")
        Me.BCs15r02s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15r02s02narok.Name = "BCs15r02s02narok"
        Me.BCs15r02s02narok.NemenitDisabledColor = False
        Me.BCs15r02s02narok.NezobrazovatKalkulacku = True
        Me.BCs15r02s02narok.NezobrazovatNulu = False
        Me.BCs15r02s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r02s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r02s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs15datumr02s01do
        '
        resources.ApplyResources(Me.BDs15datumr02s01do, "BDs15datumr02s01do")
        Me.BDs15datumr02s01do.EnterIndex = 0
        Me.BDs15datumr02s01do.EnterStop = False
        Me.BDs15datumr02s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumr02s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumr02s01do.Name = "BDs15datumr02s01do"
        Me.BDs15datumr02s01do.NoUpAndDown = True
        Me.BDs15datumr02s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumr02s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumr02s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumr02s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumr02s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
    End Sub


#End Region
End Class
End Namespace
