Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2025
    Inherits _frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        '
        'BCs04tab1br01koniec
        '
        Me.BCs04tab1br01koniec.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1br01koniec.Name = "BCs04tab1br01koniec"
        Me.BCs04tab1br01koniec.NemenitDisabledColor = False
        Me.BCs04tab1br01koniec.NezobrazovatKalkulacku = True
        Me.BCs04tab1br01koniec.NezobrazovatNulu = False
        Me.BCs04tab1br01koniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1br01koniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1br01koniec.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs04tab1br01zaciatok
        '
        Me.BCs04tab1br01zaciatok.EnterIndex = 0
        Me.BCs04tab1br01zaciatok.EnterStop = False
        Me.BCs04tab1br01zaciatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1br01zaciatok, "BCs04tab1br01zaciatok")
        Me.BCs04tab1br01zaciatok.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1br01zaciatok.Name = "BCs04tab1br01zaciatok"
        Me.BCs04tab1br01zaciatok.NemenitDisabledColor = False
        Me.BCs04tab1br01zaciatok.NezobrazovatKalkulacku = True
        Me.BCs04tab1br01zaciatok.NezobrazovatNulu = False
        Me.BCs04tab1br01zaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1br01zaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1br01zaciatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs04tab1br02koniec
        '
        Me.BCs04tab1br02koniec.EnterIndex = 0
        Me.BCs04tab1br02koniec.EnterStop = False
        Me.BCs04tab1br02koniec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1br02koniec, "BCs04tab1br02koniec")
        Me.BCs04tab1br02koniec.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1br02koniec.Name = "BCs04tab1br02koniec"
        Me.BCs04tab1br02koniec.NemenitDisabledColor = False
        Me.BCs04tab1br02koniec.NezobrazovatKalkulacku = True
        Me.BCs04tab1br02koniec.NezobrazovatNulu = False
        Me.BCs04tab1br02koniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1br02koniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1br02koniec.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r054
        '
        Me.BCs05r054.EnterIndex = 0
        Me.BCs05r054.EnterStop = False
        Me.BCs05r054.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r054, "BCs05r054")
        Me.BCs05r054.MenuManager = Me.BarManagerEdit
        Me.BCs05r054.Name = "BCs05r054"
        Me.BCs05r054.NemenitDisabledColor = False
        Me.BCs05r054.NezobrazovatKalkulacku = True
        Me.BCs05r054.NezobrazovatNulu = False
        Me.BCs05r054.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r054.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r054.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r053
        '
        Me.BCs05r053.EnterIndex = 0
        Me.BCs05r053.EnterStop = False
        Me.BCs05r053.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r053, "BCs05r053")
        Me.BCs05r053.MenuManager = Me.BarManagerEdit
        Me.BCs05r053.Name = "BCs05r053"
        Me.BCs05r053.NemenitDisabledColor = False
        Me.BCs05r053.NezobrazovatKalkulacku = True
        Me.BCs05r053.NezobrazovatNulu = False
        Me.BCs05r053.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r053.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r053.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r052
        '
        Me.BCs05r052.EnterIndex = 0
        Me.BCs05r052.EnterStop = False
        Me.BCs05r052.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r052, "BCs05r052")
        Me.BCs05r052.MenuManager = Me.BarManagerEdit
        Me.BCs05r052.Name = "BCs05r052"
        Me.BCs05r052.NemenitDisabledColor = False
        Me.BCs05r052.NezobrazovatKalkulacku = True
        Me.BCs05r052.NezobrazovatNulu = False
        Me.BCs05r052.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r052.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r052.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r051
        '
        Me.BCs05r051.EnterIndex = 0
        Me.BCs05r051.EnterStop = False
        Me.BCs05r051.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r051, "BCs05r051")
        Me.BCs05r051.MenuManager = Me.BarManagerEdit
        Me.BCs05r051.Name = "BCs05r051"
        Me.BCs05r051.NemenitDisabledColor = False
        Me.BCs05r051.NezobrazovatKalkulacku = True
        Me.BCs05r051.NezobrazovatNulu = False
        Me.BCs05r051.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r051.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r051.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r50_04odpocet
        '
        Me.BCs05r50_04odpocet.EnterIndex = 0
        Me.BCs05r50_04odpocet.EnterStop = False
        Me.BCs05r50_04odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r50_04odpocet, "BCs05r50_04odpocet")
        Me.BCs05r50_04odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r50_04odpocet.Name = "BCs05r50_04odpocet"
        Me.BCs05r50_04odpocet.NemenitDisabledColor = False
        Me.BCs05r50_04odpocet.NezobrazovatKalkulacku = True
        Me.BCs05r50_04odpocet.NezobrazovatNulu = False
        Me.BCs05r50_04odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r50_04odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r50_04odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r50_03odpocet
        '
        Me.BCs05r50_03odpocet.EnterIndex = 0
        Me.BCs05r50_03odpocet.EnterStop = False
        Me.BCs05r50_03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r50_03odpocet, "BCs05r50_03odpocet")
        Me.BCs05r50_03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r50_03odpocet.Name = "BCs05r50_03odpocet"
        Me.BCs05r50_03odpocet.NemenitDisabledColor = False
        Me.BCs05r50_03odpocet.NezobrazovatKalkulacku = True
        Me.BCs05r50_03odpocet.NezobrazovatNulu = False
        Me.BCs05r50_03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r50_03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r50_03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r50_02strata
        '
        Me.BCs05r50_02strata.EnterIndex = 0
        Me.BCs05r50_02strata.EnterStop = False
        Me.BCs05r50_02strata.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r50_02strata, "BCs05r50_02strata")
        Me.BCs05r50_02strata.MenuManager = Me.BarManagerEdit
        Me.BCs05r50_02strata.Name = "BCs05r50_02strata"
        Me.BCs05r50_02strata.NemenitDisabledColor = False
        Me.BCs05r50_02strata.NezobrazovatKalkulacku = True
        Me.BCs05r50_02strata.NezobrazovatNulu = False
        Me.BCs05r50_02strata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r50_02strata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r50_02strata.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r49_04odpocet
        '
        Me.BCs05r49_04odpocet.EnterIndex = 0
        Me.BCs05r49_04odpocet.EnterStop = False
        Me.BCs05r49_04odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r49_04odpocet, "BCs05r49_04odpocet")
        Me.BCs05r49_04odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r49_04odpocet.Name = "BCs05r49_04odpocet"
        Me.BCs05r49_04odpocet.NemenitDisabledColor = False
        Me.BCs05r49_04odpocet.NezobrazovatKalkulacku = True
        Me.BCs05r49_04odpocet.NezobrazovatNulu = False
        Me.BCs05r49_04odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r49_04odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r49_04odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r49_03odpocet
        '
        Me.BCs05r49_03odpocet.EnterIndex = 0
        Me.BCs05r49_03odpocet.EnterStop = False
        Me.BCs05r49_03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r49_03odpocet, "BCs05r49_03odpocet")
        Me.BCs05r49_03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r49_03odpocet.Name = "BCs05r49_03odpocet"
        Me.BCs05r49_03odpocet.NemenitDisabledColor = False
        Me.BCs05r49_03odpocet.NezobrazovatKalkulacku = True
        Me.BCs05r49_03odpocet.NezobrazovatNulu = False
        Me.BCs05r49_03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r49_03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r49_03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r49_02strata
        '
        Me.BCs05r49_02strata.EnterIndex = 0
        Me.BCs05r49_02strata.EnterStop = False
        Me.BCs05r49_02strata.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r49_02strata, "BCs05r49_02strata")
        Me.BCs05r49_02strata.MenuManager = Me.BarManagerEdit
        Me.BCs05r49_02strata.Name = "BCs05r49_02strata"
        Me.BCs05r49_02strata.NemenitDisabledColor = False
        Me.BCs05r49_02strata.NezobrazovatKalkulacku = True
        Me.BCs05r49_02strata.NezobrazovatNulu = False
        Me.BCs05r49_02strata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r49_02strata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r49_02strata.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r046
        '
        Me.BCs05r046.EnterIndex = 0
        Me.BCs05r046.EnterStop = False
        Me.BCs05r046.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r046, "BCs05r046")
        Me.BCs05r046.MenuManager = Me.BarManagerEdit
        Me.BCs05r046.Name = "BCs05r046"
        Me.BCs05r046.NemenitDisabledColor = False
        Me.BCs05r046.NezobrazovatKalkulacku = True
        Me.BCs05r046.NezobrazovatNulu = False
        Me.BCs05r046.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r046.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r046.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r045
        '
        Me.BCs05r045.EnterIndex = 0
        Me.BCs05r045.EnterStop = False
        Me.BCs05r045.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r045, "BCs05r045")
        Me.BCs05r045.MenuManager = Me.BarManagerEdit
        Me.BCs05r045.Name = "BCs05r045"
        Me.BCs05r045.NemenitDisabledColor = False
        Me.BCs05r045.NezobrazovatKalkulacku = True
        Me.BCs05r045.NezobrazovatNulu = False
        Me.BCs05r045.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r045.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r045.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r044
        '
        Me.BCs05r044.EnterIndex = 0
        Me.BCs05r044.EnterStop = False
        Me.BCs05r044.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r044, "BCs05r044")
        Me.BCs05r044.MenuManager = Me.BarManagerEdit
        Me.BCs05r044.Name = "BCs05r044"
        Me.BCs05r044.NemenitDisabledColor = False
        Me.BCs05r044.NezobrazovatKalkulacku = True
        Me.BCs05r044.NezobrazovatNulu = False
        Me.BCs05r044.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r044.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r044.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r043
        '
        Me.BCs05r043.EnterIndex = 0
        Me.BCs05r043.EnterStop = False
        Me.BCs05r043.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r043, "BCs05r043")
        Me.BCs05r043.MenuManager = Me.BarManagerEdit
        Me.BCs05r043.Name = "BCs05r043"
        Me.BCs05r043.NemenitDisabledColor = False
        Me.BCs05r043.NezobrazovatKalkulacku = True
        Me.BCs05r043.NezobrazovatNulu = False
        Me.BCs05r043.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r043.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r043.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r042
        '
        Me.BCs05r042.EnterIndex = 0
        Me.BCs05r042.EnterStop = False
        Me.BCs05r042.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r042, "BCs05r042")
        Me.BCs05r042.MenuManager = Me.BarManagerEdit
        Me.BCs05r042.Name = "BCs05r042"
        Me.BCs05r042.NemenitDisabledColor = False
        Me.BCs05r042.NezobrazovatKalkulacku = True
        Me.BCs05r042.NezobrazovatNulu = False
        Me.BCs05r042.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r042.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r042.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r041
        '
        Me.BCs05r041.EnterIndex = 0
        Me.BCs05r041.EnterStop = False
        Me.BCs05r041.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r041, "BCs05r041")
        Me.BCs05r041.MenuManager = Me.BarManagerEdit
        Me.BCs05r041.Name = "BCs05r041"
        Me.BCs05r041.NemenitDisabledColor = False
        Me.BCs05r041.NezobrazovatKalkulacku = True
        Me.BCs05r041.NezobrazovatNulu = False
        Me.BCs05r041.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r041.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r041.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r040
        '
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
        '
        'BCs05r039
        '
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
        '
        'BCs04tab1br02zaciatok
        '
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
        Me.PictureBox5.Image = Global.ObneDor.My.Resources.Resources.dpfob25_051
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'XtraScrollableControl4
        '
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
        '
        'BCs04tab1ar06koniec
        '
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
        '
        'BCs04tab1ar06zaciatok
        '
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
        '
        'BCS04tab1r07vydavky
        '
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
        '
        'BCs04tab1r07prijmy
        '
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
        '
        'BCs04tab1ar02koniec
        '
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
        '
        'BCs04Tab1ar01koniec
        '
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
        '
        'BCs04tab1ar01zaciatok
        '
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
        '
        'BCs04ukoncujemKRPar6ods34
        '
        Me.BCs04ukoncujemKRPar6ods34.EnterIndex = 0
        Me.BCs04ukoncujemKRPar6ods34.EnterStop = False
        Me.BCs04ukoncujemKRPar6ods34.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04ukoncujemKRPar6ods34, "BCs04ukoncujemKRPar6ods34")
        Me.BCs04ukoncujemKRPar6ods34.MenuManager = Me.BarManagerEdit
        Me.BCs04ukoncujemKRPar6ods34.Name = "BCs04ukoncujemKRPar6ods34"
        Me.BCs04ukoncujemKRPar6ods34.Properties.Caption = resources.GetString("BCs04ukoncujemKRPar6ods34.Properties.Caption")
        '
        'BCs04ukoncujemKRPar6ods12
        '
        Me.BCs04ukoncujemKRPar6ods12.EnterIndex = 0
        Me.BCs04ukoncujemKRPar6ods12.EnterStop = False
        Me.BCs04ukoncujemKRPar6ods12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04ukoncujemKRPar6ods12, "BCs04ukoncujemKRPar6ods12")
        Me.BCs04ukoncujemKRPar6ods12.MenuManager = Me.BarManagerEdit
        Me.BCs04ukoncujemKRPar6ods12.Name = "BCs04ukoncujemKRPar6ods12"
        Me.BCs04ukoncujemKRPar6ods12.Properties.Caption = resources.GetString("BCs04ukoncujemKRPar6ods12.Properties.Caption")
        '
        'BCs04uplatnujemKRPar6ods34
        '
        Me.BCs04uplatnujemKRPar6ods34.EnterIndex = 0
        Me.BCs04uplatnujemKRPar6ods34.EnterStop = False
        Me.BCs04uplatnujemKRPar6ods34.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04uplatnujemKRPar6ods34, "BCs04uplatnujemKRPar6ods34")
        Me.BCs04uplatnujemKRPar6ods34.MenuManager = Me.BarManagerEdit
        Me.BCs04uplatnujemKRPar6ods34.Name = "BCs04uplatnujemKRPar6ods34"
        Me.BCs04uplatnujemKRPar6ods34.Properties.Caption = resources.GetString("BCs04uplatnujemKRPar6ods34.Properties.Caption")
        '
        'BCs04uplatnujemKRPar6ods12
        '
        Me.BCs04uplatnujemKRPar6ods12.EnterIndex = 0
        Me.BCs04uplatnujemKRPar6ods12.EnterStop = False
        Me.BCs04uplatnujemKRPar6ods12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04uplatnujemKRPar6ods12, "BCs04uplatnujemKRPar6ods12")
        Me.BCs04uplatnujemKRPar6ods12.MenuManager = Me.BarManagerEdit
        Me.BCs04uplatnujemKRPar6ods12.Name = "BCs04uplatnujemKRPar6ods12"
        Me.BCs04uplatnujemKRPar6ods12.Properties.Caption = resources.GetString("BCs04uplatnujemKRPar6ods12.Properties.Caption")
        '
        'BCs04vydavkyPercPar6ods4
        '
        Me.BCs04vydavkyPercPar6ods4.EnterIndex = 0
        Me.BCs04vydavkyPercPar6ods4.EnterStop = False
        Me.BCs04vydavkyPercPar6ods4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04vydavkyPercPar6ods4, "BCs04vydavkyPercPar6ods4")
        Me.BCs04vydavkyPercPar6ods4.MenuManager = Me.BarManagerEdit
        Me.BCs04vydavkyPercPar6ods4.Name = "BCs04vydavkyPercPar6ods4"
        Me.BCs04vydavkyPercPar6ods4.Properties.Caption = resources.GetString("BCs04vydavkyPercPar6ods4.Properties.Caption")
        '
        'BCs04vydavkyPercPar6ods12
        '
        Me.BCs04vydavkyPercPar6ods12.EnterIndex = 0
        Me.BCs04vydavkyPercPar6ods12.EnterStop = False
        Me.BCs04vydavkyPercPar6ods12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04vydavkyPercPar6ods12, "BCs04vydavkyPercPar6ods12")
        Me.BCs04vydavkyPercPar6ods12.MenuManager = Me.BarManagerEdit
        Me.BCs04vydavkyPercPar6ods12.Name = "BCs04vydavkyPercPar6ods12"
        Me.BCs04vydavkyPercPar6ods12.Properties.Caption = resources.GetString("BCs04vydavkyPercPar6ods12.Properties.Caption")
        '
        'BCs04vydavkyPar6ods4
        '
        Me.BCs04vydavkyPar6ods4.EnterIndex = 0
        Me.BCs04vydavkyPar6ods4.EnterStop = False
        Me.BCs04vydavkyPar6ods4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04vydavkyPar6ods4, "BCs04vydavkyPar6ods4")
        Me.BCs04vydavkyPar6ods4.MenuManager = Me.BarManagerEdit
        Me.BCs04vydavkyPar6ods4.Name = "BCs04vydavkyPar6ods4"
        Me.BCs04vydavkyPar6ods4.Properties.Caption = resources.GetString("BCs04vydavkyPar6ods4.Properties.Caption")
        '
        'BCs04vydavkyPar6ods3
        '
        Me.BCs04vydavkyPar6ods3.EnterIndex = 0
        Me.BCs04vydavkyPar6ods3.EnterStop = False
        Me.BCs04vydavkyPar6ods3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04vydavkyPar6ods3, "BCs04vydavkyPar6ods3")
        Me.BCs04vydavkyPar6ods3.MenuManager = Me.BarManagerEdit
        Me.BCs04vydavkyPar6ods3.Name = "BCs04vydavkyPar6ods3"
        Me.BCs04vydavkyPar6ods3.Properties.Caption = resources.GetString("BCs04vydavkyPar6ods3.Properties.Caption")
        '
        'BCs04vydavkyPar6ods12
        '
        Me.BCs04vydavkyPar6ods12.EnterIndex = 0
        Me.BCs04vydavkyPar6ods12.EnterStop = False
        Me.BCs04vydavkyPar6ods12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04vydavkyPar6ods12, "BCs04vydavkyPar6ods12")
        Me.BCs04vydavkyPar6ods12.MenuManager = Me.BarManagerEdit
        Me.BCs04vydavkyPar6ods12.Name = "BCs04vydavkyPar6ods12"
        Me.BCs04vydavkyPar6ods12.Properties.Caption = resources.GetString("BCs04vydavkyPar6ods12.Properties.Caption")
        '
        'BCs04mikrodanovnik
        '
        Me.BCs04mikrodanovnik.EnterIndex = 0
        Me.BCs04mikrodanovnik.EnterStop = False
        Me.BCs04mikrodanovnik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04mikrodanovnik, "BCs04mikrodanovnik")
        Me.BCs04mikrodanovnik.MenuManager = Me.BarManagerEdit
        Me.BCs04mikrodanovnik.Name = "BCs04mikrodanovnik"
        Me.BCs04mikrodanovnik.Properties.Caption = resources.GetString("BCs04mikrodanovnik.Properties.Caption")
        '
        'BCs04tab1ar05zaciatok
        '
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
        '
        'BCs04tab1ar05koniec
        '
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
        '
        'BCs04tab1ar04zaciatok
        '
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
        '
        'BCs04tab1ar04koniec
        '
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
        '
        'BCs04tab1ar03zaciatok
        '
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
        '
        'BCs04tab1ar03koniec
        '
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
        '
        'BCs04tab1ar02zaciatok
        '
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
        '
        'BCs04poistne
        '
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
        '
        'BCs03tab1r13vydavky
        '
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
        '
        'BCs03tab1r12vydavky
        '
        Me.BCs03tab1r12vydavky.EnterIndex = 0
        Me.BCs03tab1r12vydavky.EnterStop = False
        Me.BCs03tab1r12vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03tab1r12vydavky, "BCs03tab1r12vydavky")
        Me.BCs03tab1r12vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs03tab1r12vydavky.Name = "BCs03tab1r12vydavky"
        Me.BCs03tab1r12vydavky.NemenitDisabledColor = False
        Me.BCs03tab1r12vydavky.NezobrazovatKalkulacku = True
        Me.BCs03tab1r12vydavky.NezobrazovatNulu = False
    End Sub

End Class
End Namespace
