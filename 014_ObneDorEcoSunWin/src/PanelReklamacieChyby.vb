' PanelReklamacieChyby: the panel of a complaint's defect counts (tPripad.PocetChybnychKusov*) and the sorting notes
' (PoznamkySortingu) that EditProjekt (NORTEVIK complaints) creates in InitNORTEVIK and places in LayoutControlGroupChyby.
' No file of the program held it; written for the build (014 r6edit) as its siblings PanelReklamacieNaklady and
' PanelReklamacieDodavatel are: a ContainerGridov holding a layout control with one editor per bound property.
Public Class PanelReklamacieChyby
    Inherits ObneDor.Fw.Win.ContainerGridov

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BCalcEditChybaMapy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaPory As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaBublina As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaKrupica As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaVerschmutz As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaAnwachsungVersuedung As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaNeobrusenyDiel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaVlnyZabrusy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaAuswerfer As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaGalPory As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaKrive As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaRestgrat As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaPoskodenie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaZleOdstrihnute As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditMechChybaRozmeru As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaNepredierovane As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaFunkcia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaOxidacia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaSpina As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditChybaFlislina As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BMemoEditPoznamky As ObneDor.Fw.Win.bMemoEdit

    Public Sub New()
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        BCalcEditChybaMapy = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaMapy.Name = "BCalcEditChybaMapy"
        BLayoutControl1.AddItem("Mapy", BCalcEditChybaMapy)
        BCalcEditChybaPory = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaPory.Name = "BCalcEditChybaPory"
        BLayoutControl1.AddItem("Pory", BCalcEditChybaPory)
        BCalcEditChybaBublina = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaBublina.Name = "BCalcEditChybaBublina"
        BLayoutControl1.AddItem("Bublina", BCalcEditChybaBublina)
        BCalcEditChybaKrupica = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaKrupica.Name = "BCalcEditChybaKrupica"
        BLayoutControl1.AddItem("Krupica", BCalcEditChybaKrupica)
        BCalcEditChybaVerschmutz = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaVerschmutz.Name = "BCalcEditChybaVerschmutz"
        BLayoutControl1.AddItem("Verschmutz", BCalcEditChybaVerschmutz)
        BCalcEditChybaAnwachsungVersuedung = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaAnwachsungVersuedung.Name = "BCalcEditChybaAnwachsungVersuedung"
        BLayoutControl1.AddItem("AnwachsungVersuedung", BCalcEditChybaAnwachsungVersuedung)
        BCalcEditChybaNeobrusenyDiel = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaNeobrusenyDiel.Name = "BCalcEditChybaNeobrusenyDiel"
        BLayoutControl1.AddItem("NeobrusenyDiel", BCalcEditChybaNeobrusenyDiel)
        BCalcEditChybaVlnyZabrusy = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaVlnyZabrusy.Name = "BCalcEditChybaVlnyZabrusy"
        BLayoutControl1.AddItem("VlnyZabrusy", BCalcEditChybaVlnyZabrusy)
        BCalcEditChybaAuswerfer = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaAuswerfer.Name = "BCalcEditChybaAuswerfer"
        BLayoutControl1.AddItem("Auswerfer", BCalcEditChybaAuswerfer)
        BCalcEditChybaGalPory = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaGalPory.Name = "BCalcEditChybaGalPory"
        BLayoutControl1.AddItem("GalPory", BCalcEditChybaGalPory)
        BCalcEditChybaKrive = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaKrive.Name = "BCalcEditChybaKrive"
        BLayoutControl1.AddItem("Krive", BCalcEditChybaKrive)
        BCalcEditChybaRestgrat = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaRestgrat.Name = "BCalcEditChybaRestgrat"
        BLayoutControl1.AddItem("Restgrat", BCalcEditChybaRestgrat)
        BCalcEditChybaPoskodenie = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaPoskodenie.Name = "BCalcEditChybaPoskodenie"
        BLayoutControl1.AddItem("Poskodenie", BCalcEditChybaPoskodenie)
        BCalcEditChybaZleOdstrihnute = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaZleOdstrihnute.Name = "BCalcEditChybaZleOdstrihnute"
        BLayoutControl1.AddItem("ZleOdstrihnute", BCalcEditChybaZleOdstrihnute)
        BCalcEditMechChybaRozmeru = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditMechChybaRozmeru.Name = "BCalcEditMechChybaRozmeru"
        BLayoutControl1.AddItem("MechChybaRozmeru", BCalcEditMechChybaRozmeru)
        BCalcEditChybaNepredierovane = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaNepredierovane.Name = "BCalcEditChybaNepredierovane"
        BLayoutControl1.AddItem("Nepredierovane", BCalcEditChybaNepredierovane)
        BCalcEditChybaFunkcia = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaFunkcia.Name = "BCalcEditChybaFunkcia"
        BLayoutControl1.AddItem("Funkcia", BCalcEditChybaFunkcia)
        BCalcEditChybaOxidacia = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaOxidacia.Name = "BCalcEditChybaOxidacia"
        BLayoutControl1.AddItem("Oxidacia", BCalcEditChybaOxidacia)
        BCalcEditChybaSpina = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaSpina.Name = "BCalcEditChybaSpina"
        BLayoutControl1.AddItem("Spina", BCalcEditChybaSpina)
        BCalcEditChybaFlislina = New ObneDor.Fw.Win.bCalcEdit()
        BCalcEditChybaFlislina.Name = "BCalcEditChybaFlislina"
        BLayoutControl1.AddItem("Flislina", BCalcEditChybaFlislina)
        BMemoEditPoznamky = New ObneDor.Fw.Win.bMemoEdit()
        BMemoEditPoznamky.Name = "BMemoEditPoznamky"
        BLayoutControl1.AddItem("PoznamkySortingu", BMemoEditPoznamky)
        Controls.Add(BLayoutControl1)
        Name = "PanelReklamacieChyby"
    End Sub

End Class
