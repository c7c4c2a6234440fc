Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2024))
        Me.BCs05r041.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05r040.EnterIndex = 0
        Me.BCs05r040.EnterStop = False
        Me.BCs05r040.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r040, "BCs05r040")
        Me.BCs05r040.MenuManager = Me.BarManagerEdit
        Me.BCs05r040.Name = "BCs05r040"
        Me.BCs05r040.NemenitDisabledColor = False
        Me.BCs05r040.NezobrazovatKalkulacku = True
        Me.BCs05r040.NezobrazovatNulu = False
        Me.BCs05r040.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r040.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r040.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05r039.EnterIndex = 0
        Me.BCs05r039.EnterStop = False
        Me.BCs05r039.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r039, "BCs05r039")
        Me.BCs05r039.MenuManager = Me.BarManagerEdit
        Me.BCs05r039.Name = "BCs05r039"
        Me.BCs05r039.NemenitDisabledColor = False
        Me.BCs05r039.NezobrazovatKalkulacku = True
        Me.BCs05r039.NezobrazovatNulu = False
        Me.BCs05r039.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r039.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r039.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04tab1br02zaciatok.EnterIndex = 0
        Me.BCs04tab1br02zaciatok.EnterStop = False
        Me.BCs04tab1br02zaciatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1br02zaciatok, "BCs04tab1br02zaciatok")
        Me.BCs04tab1br02zaciatok.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1br02zaciatok.Name = "BCs04tab1br02zaciatok"
        Me.BCs04tab1br02zaciatok.NemenitDisabledColor = False
        Me.BCs04tab1br02zaciatok.NezobrazovatKalkulacku = True
        Me.BCs04tab1br02zaciatok.NezobrazovatNulu = False
        Me.BCs04tab1br02zaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1br02zaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1br02zaciatok.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs05dic, "BTs05dic")
        Me.BTs05dic.EnterIndex = 0
        Me.BTs05dic.EnterStop = False
        Me.BTs05dic.HodnotaAutomatickyPamatat = False
        Me.BTs05dic.MenuManager = Me.BarManagerEdit
        Me.BTs05dic.Name = "BTs05dic"
        Me.BTs05dic.NoUpAndDown = True
        Me.BTs05dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox5.Image = My.Resources.Resources._5
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar06koniec)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar06zaciatok)
        Me.XtraScrollableControl4.Controls.Add(Me.BCS04tab1r07vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1r07prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar02koniec)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04Tab1ar01koniec)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar01zaciatok)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04ukoncujemKRPar6ods34)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04ukoncujemKRPar6ods12)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04uplatnujemKRPar6ods34)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04uplatnujemKRPar6ods12)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04vydavkyPercPar6ods4)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04vydavkyPercPar6ods12)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04vydavkyPar6ods4)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04vydavkyPar6ods3)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04vydavkyPar6ods12)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04mikrodanovnik)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar05zaciatok)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar05koniec)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar04zaciatok)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar04koniec)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar03zaciatok)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar03koniec)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar02zaciatok)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04poistne)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r13vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r12vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r11vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r10vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r09vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r08vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r13prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r12prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r11prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r10prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r09prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r08prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BTs04DIC)
        Me.XtraScrollableControl4.Controls.Add(Me.PictureBox4)
        resources.ApplyResources(Me.XtraScrollableControl4, "XtraScrollableControl4")
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.BCs04tab1ar06koniec.EnterIndex = 0
        Me.BCs04tab1ar06koniec.EnterStop = False
        Me.BCs04tab1ar06koniec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1ar06koniec, "BCs04tab1ar06koniec")
        Me.BCs04tab1ar06koniec.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1ar06koniec.Name = "BCs04tab1ar06koniec"
        Me.BCs04tab1ar06koniec.NemenitDisabledColor = False
        Me.BCs04tab1ar06koniec.NezobrazovatKalkulacku = True
        Me.BCs04tab1ar06koniec.NezobrazovatNulu = False
        Me.BCs04tab1ar06koniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1ar06koniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1ar06koniec.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04tab1ar06zaciatok.EnterIndex = 0
        Me.BCs04tab1ar06zaciatok.EnterStop = False
        Me.BCs04tab1ar06zaciatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1ar06zaciatok, "BCs04tab1ar06zaciatok")
        Me.BCs04tab1ar06zaciatok.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1ar06zaciatok.Name = "BCs04tab1ar06zaciatok"
        Me.BCs04tab1ar06zaciatok.NemenitDisabledColor = False
        Me.BCs04tab1ar06zaciatok.NezobrazovatKalkulacku = True
        Me.BCs04tab1ar06zaciatok.NezobrazovatNulu = False
        Me.BCs04tab1ar06zaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1ar06zaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1ar06zaciatok.ZobrazovatNulyZaDesCiarkou = False
        Me.BCS04tab1r07vydavky.EnterIndex = 0
        Me.BCS04tab1r07vydavky.EnterStop = False
        Me.BCS04tab1r07vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCS04tab1r07vydavky, "BCS04tab1r07vydavky")
        Me.BCS04tab1r07vydavky.MenuManager = Me.BarManagerEdit
        Me.BCS04tab1r07vydavky.Name = "BCS04tab1r07vydavky"
        Me.BCS04tab1r07vydavky.NemenitDisabledColor = False
        Me.BCS04tab1r07vydavky.NezobrazovatKalkulacku = True
        Me.BCS04tab1r07vydavky.NezobrazovatNulu = False
        Me.BCS04tab1r07vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCS04tab1r07vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCS04tab1r07vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04tab1r07prijmy.EnterIndex = 0
        Me.BCs04tab1r07prijmy.EnterStop = False
        Me.BCs04tab1r07prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1r07prijmy, "BCs04tab1r07prijmy")
        Me.BCs04tab1r07prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1r07prijmy.Name = "BCs04tab1r07prijmy"
        Me.BCs04tab1r07prijmy.NemenitDisabledColor = False
        Me.BCs04tab1r07prijmy.NezobrazovatKalkulacku = True
        Me.BCs04tab1r07prijmy.NezobrazovatNulu = False
        Me.BCs04tab1r07prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1r07prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1r07prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04tab1ar02koniec.EnterIndex = 0
        Me.BCs04tab1ar02koniec.EnterStop = False
        Me.BCs04tab1ar02koniec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1ar02koniec, "BCs04tab1ar02koniec")
        Me.BCs04tab1ar02koniec.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1ar02koniec.Name = "BCs04tab1ar02koniec"
        Me.BCs04tab1ar02koniec.NemenitDisabledColor = False
        Me.BCs04tab1ar02koniec.NezobrazovatKalkulacku = True
        Me.BCs04tab1ar02koniec.NezobrazovatNulu = False
        Me.BCs04tab1ar02koniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1ar02koniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1ar02koniec.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04Tab1ar01koniec.EnterIndex = 0
        Me.BCs04Tab1ar01koniec.EnterStop = False
        Me.BCs04Tab1ar01koniec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04Tab1ar01koniec, "BCs04Tab1ar01koniec")
        Me.BCs04Tab1ar01koniec.MenuManager = Me.BarManagerEdit
        Me.BCs04Tab1ar01koniec.Name = "BCs04Tab1ar01koniec"
        Me.BCs04Tab1ar01koniec.NemenitDisabledColor = False
        Me.BCs04Tab1ar01koniec.NezobrazovatKalkulacku = True
        Me.BCs04Tab1ar01koniec.NezobrazovatNulu = False
        Me.BCs04Tab1ar01koniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04Tab1ar01koniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04Tab1ar01koniec.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04tab1ar01zaciatok.EnterIndex = 0
        Me.BCs04tab1ar01zaciatok.EnterStop = False
        Me.BCs04tab1ar01zaciatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1ar01zaciatok, "BCs04tab1ar01zaciatok")
        Me.BCs04tab1ar01zaciatok.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1ar01zaciatok.Name = "BCs04tab1ar01zaciatok"
        Me.BCs04tab1ar01zaciatok.NemenitDisabledColor = False
        Me.BCs04tab1ar01zaciatok.NezobrazovatKalkulacku = True
        Me.BCs04tab1ar01zaciatok.NezobrazovatNulu = False
        Me.BCs04tab1ar01zaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1ar01zaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1ar01zaciatok.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04ukoncujemKRPar6ods34.EnterIndex = 0
        Me.BCs04ukoncujemKRPar6ods34.EnterStop = False
        Me.BCs04ukoncujemKRPar6ods34.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04ukoncujemKRPar6ods34, "BCs04ukoncujemKRPar6ods34")
        Me.BCs04ukoncujemKRPar6ods34.MenuManager = Me.BarManagerEdit
        Me.BCs04ukoncujemKRPar6ods34.Name = "BCs04ukoncujemKRPar6ods34"
        Me.BCs04ukoncujemKRPar6ods34.Properties.Caption = resources.GetString("BCs04ukoncujemKRPar6ods34.Properties.Caption")
        Me.BCs04ukoncujemKRPar6ods12.EnterIndex = 0
        Me.BCs04ukoncujemKRPar6ods12.EnterStop = False
        Me.BCs04ukoncujemKRPar6ods12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04ukoncujemKRPar6ods12, "BCs04ukoncujemKRPar6ods12")
        Me.BCs04ukoncujemKRPar6ods12.MenuManager = Me.BarManagerEdit
        Me.BCs04ukoncujemKRPar6ods12.Name = "BCs04ukoncujemKRPar6ods12"
        Me.BCs04ukoncujemKRPar6ods12.Properties.Caption = resources.GetString("BCs04ukoncujemKRPar6ods12.Properties.Caption")
        Me.BCs04uplatnujemKRPar6ods34.EnterIndex = 0
        Me.BCs04uplatnujemKRPar6ods34.EnterStop = False
        Me.BCs04uplatnujemKRPar6ods34.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04uplatnujemKRPar6ods34, "BCs04uplatnujemKRPar6ods34")
        Me.BCs04uplatnujemKRPar6ods34.MenuManager = Me.BarManagerEdit
        Me.BCs04uplatnujemKRPar6ods34.Name = "BCs04uplatnujemKRPar6ods34"
        Me.BCs04uplatnujemKRPar6ods34.Properties.Caption = resources.GetString("BCs04uplatnujemKRPar6ods34.Properties.Caption")
        Me.BCs04uplatnujemKRPar6ods12.EnterIndex = 0
        Me.BCs04uplatnujemKRPar6ods12.EnterStop = False
        Me.BCs04uplatnujemKRPar6ods12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04uplatnujemKRPar6ods12, "BCs04uplatnujemKRPar6ods12")
        Me.BCs04uplatnujemKRPar6ods12.MenuManager = Me.BarManagerEdit
        Me.BCs04uplatnujemKRPar6ods12.Name = "BCs04uplatnujemKRPar6ods12"
        Me.BCs04uplatnujemKRPar6ods12.Properties.Caption = resources.GetString("BCs04uplatnujemKRPar6ods12.Properties.Caption")
        Me.BCs04vydavkyPercPar6ods4.EnterIndex = 0
        Me.BCs04vydavkyPercPar6ods4.EnterStop = False
        Me.BCs04vydavkyPercPar6ods4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04vydavkyPercPar6ods4, "BCs04vydavkyPercPar6ods4")
        Me.BCs04vydavkyPercPar6ods4.MenuManager = Me.BarManagerEdit
        Me.BCs04vydavkyPercPar6ods4.Name = "BCs04vydavkyPercPar6ods4"
        Me.BCs04vydavkyPercPar6ods4.Properties.Caption = resources.GetString("BCs04vydavkyPercPar6ods4.Properties.Caption")
        Me.BCs04vydavkyPercPar6ods12.EnterIndex = 0
        Me.BCs04vydavkyPercPar6ods12.EnterStop = False
        Me.BCs04vydavkyPercPar6ods12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04vydavkyPercPar6ods12, "BCs04vydavkyPercPar6ods12")
        Me.BCs04vydavkyPercPar6ods12.MenuManager = Me.BarManagerEdit
        Me.BCs04vydavkyPercPar6ods12.Name = "BCs04vydavkyPercPar6ods12"
        Me.BCs04vydavkyPercPar6ods12.Properties.Caption = resources.GetString("BCs04vydavkyPercPar6ods12.Properties.Caption")
        Me.BCs04vydavkyPar6ods4.EnterIndex = 0
        Me.BCs04vydavkyPar6ods4.EnterStop = False
        Me.BCs04vydavkyPar6ods4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04vydavkyPar6ods4, "BCs04vydavkyPar6ods4")
        Me.BCs04vydavkyPar6ods4.MenuManager = Me.BarManagerEdit
        Me.BCs04vydavkyPar6ods4.Name = "BCs04vydavkyPar6ods4"
        Me.BCs04vydavkyPar6ods4.Properties.Caption = resources.GetString("BCs04vydavkyPar6ods4.Properties.Caption")
        Me.BCs04vydavkyPar6ods3.EnterIndex = 0
        Me.BCs04vydavkyPar6ods3.EnterStop = False
        Me.BCs04vydavkyPar6ods3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04vydavkyPar6ods3, "BCs04vydavkyPar6ods3")
        Me.BCs04vydavkyPar6ods3.MenuManager = Me.BarManagerEdit
        Me.BCs04vydavkyPar6ods3.Name = "BCs04vydavkyPar6ods3"
        Me.BCs04vydavkyPar6ods3.Properties.Caption = resources.GetString("BCs04vydavkyPar6ods3.Properties.Caption")
        Me.BCs04vydavkyPar6ods12.EnterIndex = 0
        Me.BCs04vydavkyPar6ods12.EnterStop = False
        Me.BCs04vydavkyPar6ods12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04vydavkyPar6ods12, "BCs04vydavkyPar6ods12")
        Me.BCs04vydavkyPar6ods12.MenuManager = Me.BarManagerEdit
        Me.BCs04vydavkyPar6ods12.Name = "BCs04vydavkyPar6ods12"
        Me.BCs04vydavkyPar6ods12.Properties.Caption = resources.GetString("BCs04vydavkyPar6ods12.Properties.Caption")
        Me.BCs04mikrodanovnik.EnterIndex = 0
        Me.BCs04mikrodanovnik.EnterStop = False
        Me.BCs04mikrodanovnik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04mikrodanovnik, "BCs04mikrodanovnik")
        Me.BCs04mikrodanovnik.MenuManager = Me.BarManagerEdit
        Me.BCs04mikrodanovnik.Name = "BCs04mikrodanovnik"
        Me.BCs04mikrodanovnik.Properties.Caption = resources.GetString("BCs04mikrodanovnik.Properties.Caption")
        Me.BCs04tab1ar05zaciatok.EnterIndex = 0
        Me.BCs04tab1ar05zaciatok.EnterStop = False
        Me.BCs04tab1ar05zaciatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1ar05zaciatok, "BCs04tab1ar05zaciatok")
        Me.BCs04tab1ar05zaciatok.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1ar05zaciatok.Name = "BCs04tab1ar05zaciatok"
        Me.BCs04tab1ar05zaciatok.NemenitDisabledColor = False
        Me.BCs04tab1ar05zaciatok.NezobrazovatKalkulacku = True
        Me.BCs04tab1ar05zaciatok.NezobrazovatNulu = False
        Me.BCs04tab1ar05zaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1ar05zaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1ar05zaciatok.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04tab1ar05koniec.EnterIndex = 0
        Me.BCs04tab1ar05koniec.EnterStop = False
        Me.BCs04tab1ar05koniec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1ar05koniec, "BCs04tab1ar05koniec")
        Me.BCs04tab1ar05koniec.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1ar05koniec.Name = "BCs04tab1ar05koniec"
        Me.BCs04tab1ar05koniec.NemenitDisabledColor = False
        Me.BCs04tab1ar05koniec.NezobrazovatKalkulacku = True
        Me.BCs04tab1ar05koniec.NezobrazovatNulu = False
        Me.BCs04tab1ar05koniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1ar05koniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1ar05koniec.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04tab1ar04zaciatok.EnterIndex = 0
        Me.BCs04tab1ar04zaciatok.EnterStop = False
        Me.BCs04tab1ar04zaciatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1ar04zaciatok, "BCs04tab1ar04zaciatok")
        Me.BCs04tab1ar04zaciatok.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1ar04zaciatok.Name = "BCs04tab1ar04zaciatok"
        Me.BCs04tab1ar04zaciatok.NemenitDisabledColor = False
        Me.BCs04tab1ar04zaciatok.NezobrazovatKalkulacku = True
        Me.BCs04tab1ar04zaciatok.NezobrazovatNulu = False
        Me.BCs04tab1ar04zaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1ar04zaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1ar04zaciatok.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04tab1ar04koniec.EnterIndex = 0
        Me.BCs04tab1ar04koniec.EnterStop = False
        Me.BCs04tab1ar04koniec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1ar04koniec, "BCs04tab1ar04koniec")
        Me.BCs04tab1ar04koniec.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1ar04koniec.Name = "BCs04tab1ar04koniec"
        Me.BCs04tab1ar04koniec.NemenitDisabledColor = False
        Me.BCs04tab1ar04koniec.NezobrazovatKalkulacku = True
        Me.BCs04tab1ar04koniec.NezobrazovatNulu = False
        Me.BCs04tab1ar04koniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1ar04koniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1ar04koniec.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04tab1ar03zaciatok.EnterIndex = 0
        Me.BCs04tab1ar03zaciatok.EnterStop = False
        Me.BCs04tab1ar03zaciatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1ar03zaciatok, "BCs04tab1ar03zaciatok")
        Me.BCs04tab1ar03zaciatok.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1ar03zaciatok.Name = "BCs04tab1ar03zaciatok"
        Me.BCs04tab1ar03zaciatok.NemenitDisabledColor = False
        Me.BCs04tab1ar03zaciatok.NezobrazovatKalkulacku = True
        Me.BCs04tab1ar03zaciatok.NezobrazovatNulu = False
        Me.BCs04tab1ar03zaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1ar03zaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1ar03zaciatok.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04tab1ar03koniec.EnterIndex = 0
        Me.BCs04tab1ar03koniec.EnterStop = False
        Me.BCs04tab1ar03koniec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1ar03koniec, "BCs04tab1ar03koniec")
        Me.BCs04tab1ar03koniec.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1ar03koniec.Name = "BCs04tab1ar03koniec"
        Me.BCs04tab1ar03koniec.NemenitDisabledColor = False
        Me.BCs04tab1ar03koniec.NezobrazovatKalkulacku = True
        Me.BCs04tab1ar03koniec.NezobrazovatNulu = False
        Me.BCs04tab1ar03koniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1ar03koniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1ar03koniec.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04tab1ar02zaciatok.EnterIndex = 0
        Me.BCs04tab1ar02zaciatok.EnterStop = False
        Me.BCs04tab1ar02zaciatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1ar02zaciatok, "BCs04tab1ar02zaciatok")
        Me.BCs04tab1ar02zaciatok.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1ar02zaciatok.Name = "BCs04tab1ar02zaciatok"
        Me.BCs04tab1ar02zaciatok.NemenitDisabledColor = False
        Me.BCs04tab1ar02zaciatok.NezobrazovatKalkulacku = True
        Me.BCs04tab1ar02zaciatok.NezobrazovatNulu = False
        Me.BCs04tab1ar02zaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1ar02zaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1ar02zaciatok.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04poistne.EnterIndex = 0
        Me.BCs04poistne.EnterStop = False
        Me.BCs04poistne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04poistne, "BCs04poistne")
        Me.BCs04poistne.MenuManager = Me.BarManagerEdit
        Me.BCs04poistne.Name = "BCs04poistne"
        Me.BCs04poistne.NemenitDisabledColor = False
        Me.BCs04poistne.NezobrazovatKalkulacku = True
        Me.BCs04poistne.NezobrazovatNulu = False
        Me.BCs04poistne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04poistne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04poistne.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03tab1r13vydavky.EnterIndex = 0
        Me.BCs03tab1r13vydavky.EnterStop = False
        Me.BCs03tab1r13vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r13vydavky, "BCs03tab1r13vydavky")
        Me.BCs03tab1r13vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r13vydavky.Name = "BCs03tab1r13vydavky"
        Me.BCs03tab1r13vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r13vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r13vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r13vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r13vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r13vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03tab1r12vydavky.EnterIndex = 0
        Me.BCs03tab1r12vydavky.EnterStop = False
        Me.BCs03tab1r12vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r12vydavky, "BCs03tab1r12vydavky")
        Me.BCs03tab1r12vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r12vydavky.Name = "BCs03tab1r12vydavky"
        Me.BCs03tab1r12vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r12vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r12vydavky.NezobrazovatNulu = False
        Me.BCs03tab1r12vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03tab1r12vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03tab1r12vydavky.ZobrazovatNulyZaDesCiarkou = False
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
        resources.ApplyResources(Me.BTs04DIC, "BTs04DIC")
        Me.BTs04DIC.EnterIndex = 0
        Me.BTs04DIC.EnterStop = False
        Me.BTs04DIC.HodnotaAutomatickyPamatat = False
        Me.BTs04DIC.MenuManager = Me.BarManagerEdit
        Me.BTs04DIC.Name = "BTs04DIC"
        Me.BTs04DIC.NoUpAndDown = True
        Me.BTs04DIC.ReadOnlyKeepNormalColors = True
        Me.PictureBox4.Image = My.Resources.Resources._4
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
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
        Me.BCs03tab1r04vydavky.EnterIndex = 0
        Me.BCs03tab1r04vydavky.EnterStop = False
        Me.BCs03tab1r04vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r04vydavky, "BCs03tab1r04vydavky")
        Me.BCs03tab1r04vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r04vydavky.Name = "BCs03tab1r04vydavky"
        Me.BCs03tab1r04vydavky.NemenitDisabledColor = False
    End Sub
End Class
End Namespace
