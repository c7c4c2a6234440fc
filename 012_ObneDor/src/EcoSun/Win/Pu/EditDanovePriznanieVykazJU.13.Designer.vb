Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU
Inherits Fw.Win._frmEditDetail

    'Vyžaduje sa pre Windows Form Designer
    'Pri úprave použite Windows Form Designer.  
    'Pri úprave nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU))
        CType(Me.BCs02r33_2r06, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2r06.Properties.Caption")
        Me.BCs02r33_2r05.EnterIndex = 0
        Me.BCs02r33_2r05.EnterStop = False
        Me.BCs02r33_2r05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r05, "BCs02r33_2r05")
        Me.BCs02r33_2r05.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r05.Name = "BCs02r33_2r05"
        CType(Me.BCs02r33_2r05, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2r05.Properties.Caption")
        Me.BCs02r33_2r04.EnterIndex = 0
        Me.BCs02r33_2r04.EnterStop = False
        Me.BCs02r33_2r04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r04, "BCs02r33_2r04")
        Me.BCs02r33_2r04.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r04.Name = "BCs02r33_2r04"
        CType(Me.BCs02r33_2r04, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2r04.Properties.Caption")
        Me.BCs02r33_2r03.EnterIndex = 0
        Me.BCs02r33_2r03.EnterStop = False
        Me.BCs02r33_2r03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r03, "BCs02r33_2r03")
        Me.BCs02r33_2r03.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r03.Name = "BCs02r33_2r03"
        CType(Me.BCs02r33_2r03, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2r03.Properties.Caption")
        Me.BCs02r33_2r02.EnterIndex = 0
        Me.BCs02r33_2r02.EnterStop = False
        Me.BCs02r33_2r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r02, "BCs02r33_2r02")
        Me.BCs02r33_2r02.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r02.Name = "BCs02r33_2r02"
        CType(Me.BCs02r33_2r02, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2r02.Properties.Caption")
        Me.BCs02r33_2R01.EnterIndex = 0
        Me.BCs02r33_2R01.EnterStop = False
        Me.BCs02r33_2R01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2R01, "BCs02r33_2R01")
        Me.BCs02r33_2R01.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2R01.Name = "BCs02r33_2R01"
        CType(Me.BCs02r33_2R01, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2R01.Properties.Caption")
        Me.BCs02r33_2rok.EnterIndex = 0
        Me.BCs02r33_2rok.EnterStop = False
        Me.BCs02r33_2rok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2rok, "BCs02r33_2rok")
        Me.BCs02r33_2rok.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2rok.Name = "BCs02r33_2rok"
        CType(Me.BCs02r33_2rok, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2rok.Properties.Caption")
        Me.BTs02r33_2meno.EnterIndex = 0
        Me.BTs02r33_2meno.EnterStop = False
        Me.BTs02r33_2meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_2meno, "BTs02r33_2meno")
        Me.BTs02r33_2meno.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_2meno.Name = "BTs02r33_2meno"
        Me.BTs02r33_2meno.NoUpAndDown = True
        Me.BTs02r33_2meno.ReadOnlyKeepNormalColors = True
        Me.BTs02r33_2RcZa.EnterIndex = 0
        Me.BTs02r33_2RcZa.EnterStop = False
        Me.BTs02r33_2RcZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_2RcZa, "BTs02r33_2RcZa")
        Me.BTs02r33_2RcZa.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_2RcZa.Name = "BTs02r33_2RcZa"
        Me.BTs02r33_2RcZa.NoUpAndDown = True
        Me.BTs02r33_2RcZa.ReadOnlyKeepNormalColors = True
        Me.BTs02r33_2RcPred.EnterIndex = 0
        Me.BTs02r33_2RcPred.EnterStop = False
        Me.BTs02r33_2RcPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_2RcPred, "BTs02r33_2RcPred")
        Me.BTs02r33_2RcPred.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_2RcPred.Name = "BTs02r33_2RcPred"
        Me.BTs02r33_2RcPred.NoUpAndDown = True
        Me.BTs02r33_2RcPred.ReadOnlyKeepNormalColors = True
        Me.BCs02r33_1r12.EnterIndex = 0
        Me.BCs02r33_1r12.EnterStop = False
        Me.BCs02r33_1r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r12, "BCs02r33_1r12")
        Me.BCs02r33_1r12.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r12.Name = "BCs02r33_1r12"
        CType(Me.BCs02r33_1r12, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1r12.Properties.Caption")
        Me.BCs02r33_1r11.EnterIndex = 0
        Me.BCs02r33_1r11.EnterStop = False
        Me.BCs02r33_1r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r11, "BCs02r33_1r11")
        Me.BCs02r33_1r11.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r11.Name = "BCs02r33_1r11"
        CType(Me.BCs02r33_1r11, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1r11.Properties.Caption")
        Me.BCs02r33_1r10.EnterIndex = 0
        Me.BCs02r33_1r10.EnterStop = False
        Me.BCs02r33_1r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r10, "BCs02r33_1r10")
        Me.BCs02r33_1r10.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r10.Name = "BCs02r33_1r10"
        CType(Me.BCs02r33_1r10, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1r10.Properties.Caption")
        Me.BCs02r33_1r09.EnterIndex = 0
        Me.BCs02r33_1r09.EnterStop = False
        Me.BCs02r33_1r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r09, "BCs02r33_1r09")
        Me.BCs02r33_1r09.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r09.Name = "BCs02r33_1r09"
        CType(Me.BCs02r33_1r09, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1r09.Properties.Caption")
        Me.BCs02r33_1r08.EnterIndex = 0
        Me.BCs02r33_1r08.EnterStop = False
        Me.BCs02r33_1r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r08, "BCs02r33_1r08")
        Me.BCs02r33_1r08.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r08.Name = "BCs02r33_1r08"
        CType(Me.BCs02r33_1r08, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1r08.Properties.Caption")
        Me.BCs02r33_1r07.EnterIndex = 0
        Me.BCs02r33_1r07.EnterStop = False
        Me.BCs02r33_1r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r07, "BCs02r33_1r07")
        Me.BCs02r33_1r07.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r07.Name = "BCs02r33_1r07"
        CType(Me.BCs02r33_1r07, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1r07.Properties.Caption")
        Me.BCs02r33_1r06.EnterIndex = 0
        Me.BCs02r33_1r06.EnterStop = False
        Me.BCs02r33_1r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r06, "BCs02r33_1r06")
        Me.BCs02r33_1r06.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r06.Name = "BCs02r33_1r06"
        CType(Me.BCs02r33_1r06, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1r06.Properties.Caption")
        Me.BCs02r33_1r05.EnterIndex = 0
        Me.BCs02r33_1r05.EnterStop = False
        Me.BCs02r33_1r05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r05, "BCs02r33_1r05")
        Me.BCs02r33_1r05.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r05.Name = "BCs02r33_1r05"
        CType(Me.BCs02r33_1r05, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1r05.Properties.Caption")
        Me.BCs02r33_1r04.EnterIndex = 0
        Me.BCs02r33_1r04.EnterStop = False
        Me.BCs02r33_1r04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r04, "BCs02r33_1r04")
        Me.BCs02r33_1r04.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r04.Name = "BCs02r33_1r04"
        CType(Me.BCs02r33_1r04, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1r04.Properties.Caption")
        Me.BCs02r33_1r03.EnterIndex = 0
        Me.BCs02r33_1r03.EnterStop = False
        Me.BCs02r33_1r03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r03, "BCs02r33_1r03")
        Me.BCs02r33_1r03.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r03.Name = "BCs02r33_1r03"
        CType(Me.BCs02r33_1r03, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1r03.Properties.Caption")
        Me.BCs02r33_1r02.EnterIndex = 0
        Me.BCs02r33_1r02.EnterStop = False
        Me.BCs02r33_1r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r02, "BCs02r33_1r02")
        Me.BCs02r33_1r02.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r02.Name = "BCs02r33_1r02"
        CType(Me.BCs02r33_1r02, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1r02.Properties.Caption")
        Me.BCs02r33_1R01.EnterIndex = 0
        Me.BCs02r33_1R01.EnterStop = False
        Me.BCs02r33_1R01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1R01, "BCs02r33_1R01")
        Me.BCs02r33_1R01.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1R01.Name = "BCs02r33_1R01"
        CType(Me.BCs02r33_1R01, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1R01.Properties.Caption")
        Me.BCs02r33_1rok.EnterIndex = 0
        Me.BCs02r33_1rok.EnterStop = False
        Me.BCs02r33_1rok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1rok, "BCs02r33_1rok")
        Me.BCs02r33_1rok.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1rok.Name = "BCs02r33_1rok"
        CType(Me.BCs02r33_1rok, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_1rok.Properties.Caption")
        Me.BTs02r33_1meno.EnterIndex = 0
        Me.BTs02r33_1meno.EnterStop = False
        Me.BTs02r33_1meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_1meno, "BTs02r33_1meno")
        Me.BTs02r33_1meno.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_1meno.Name = "BTs02r33_1meno"
        Me.BTs02r33_1meno.NoUpAndDown = True
        Me.BTs02r33_1meno.ReadOnlyKeepNormalColors = True
        Me.BTs02r33_1RcZa.EnterIndex = 0
        Me.BTs02r33_1RcZa.EnterStop = False
        Me.BTs02r33_1RcZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_1RcZa, "BTs02r33_1RcZa")
        Me.BTs02r33_1RcZa.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_1RcZa.Name = "BTs02r33_1RcZa"
        Me.BTs02r33_1RcZa.NoUpAndDown = True
        Me.BTs02r33_1RcZa.ReadOnlyKeepNormalColors = True
        Me.BTs02r33_1RcPred.EnterIndex = 0
        Me.BTs02r33_1RcPred.EnterStop = False
        Me.BTs02r33_1RcPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_1RcPred, "BTs02r33_1RcPred")
        Me.BTs02r33_1RcPred.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_1RcPred.Name = "BTs02r33_1RcPred"
        Me.BTs02r33_1RcPred.NoUpAndDown = True
        Me.BTs02r33_1RcPred.ReadOnlyKeepNormalColors = True
        Me.BTs02r31manzelRCza.EnterIndex = 0
        Me.BTs02r31manzelRCza.EnterStop = False
        Me.BTs02r31manzelRCza.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r31manzelRCza, "BTs02r31manzelRCza")
        Me.BTs02r31manzelRCza.MenuManager = Me.BarManagerEdit
        Me.BTs02r31manzelRCza.Name = "BTs02r31manzelRCza"
        Me.BTs02r31manzelRCza.NoUpAndDown = True
        Me.BTs02r31manzelRCza.ReadOnlyKeepNormalColors = True
        Me.BTs02r31manzelRC.EnterIndex = 0
        Me.BTs02r31manzelRC.EnterStop = False
        Me.BTs02r31manzelRC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r31manzelRC, "BTs02r31manzelRC")
        Me.BTs02r31manzelRC.MenuManager = Me.BarManagerEdit
        Me.BTs02r31manzelRC.Name = "BTs02r31manzelRC"
        Me.BTs02r31manzelRC.NoUpAndDown = True
        Me.BTs02r31manzelRC.ReadOnlyKeepNormalColors = True
        Me.BTs02r31manzelMeno.EnterIndex = 0
        Me.BTs02r31manzelMeno.EnterStop = False
        Me.BTs02r31manzelMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r31manzelMeno, "BTs02r31manzelMeno")
        Me.BTs02r31manzelMeno.MenuManager = Me.BarManagerEdit
        Me.BTs02r31manzelMeno.Name = "BTs02r31manzelMeno"
        Me.BTs02r31manzelMeno.NoUpAndDown = True
        Me.BTs02r31manzelMeno.ReadOnlyKeepNormalColors = True
        Me.BCs02r32manzelUplatnujem.EnterIndex = 0
        Me.BCs02r32manzelUplatnujem.EnterStop = False
        Me.BCs02r32manzelUplatnujem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r32manzelUplatnujem, "BCs02r32manzelUplatnujem")
        Me.BCs02r32manzelUplatnujem.MenuManager = Me.BarManagerEdit
        Me.BCs02r32manzelUplatnujem.Name = "BCs02r32manzelUplatnujem"
        CType(Me.BCs02r32manzelUplatnujem, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r32manzelUplatnujem.Properties.Caption")
        Me.BCs02r29poberalDochodok.EnterIndex = 0
        Me.BCs02r29poberalDochodok.EnterStop = False
        Me.BCs02r29poberalDochodok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r29poberalDochodok, "BCs02r29poberalDochodok")
        Me.BCs02r29poberalDochodok.MenuManager = Me.BarManagerEdit
        Me.BCs02r29poberalDochodok.Name = "BCs02r29poberalDochodok"
        CType(Me.BCs02r29poberalDochodok, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r29poberalDochodok.Properties.Caption")
        Me.BCs02r30sumaDochodku.EnterIndex = 0
        Me.BCs02r30sumaDochodku.EnterStop = False
        Me.BCs02r30sumaDochodku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r30sumaDochodku, "BCs02r30sumaDochodku")
        Me.BCs02r30sumaDochodku.MenuManager = Me.BarManagerEdit
        Me.BCs02r30sumaDochodku.Name = "BCs02r30sumaDochodku"
        Me.BCs02r30sumaDochodku.NemenitDisabledColor = False
        Me.BCs02r30sumaDochodku.NezobrazovatKalkulacku = True
        Me.BCs02r30sumaDochodku.NezobrazovatNulu = False
        CType(Me.BCs02r30sumaDochodku.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r30sumaDochodku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r30sumaDochodku.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r34azakladDane.EnterIndex = 0
        Me.BCs02r34azakladDane.EnterStop = False
        Me.BCs02r34azakladDane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34azakladDane, "BCs02r34azakladDane")
        Me.BCs02r34azakladDane.MenuManager = Me.BarManagerEdit
        Me.BCs02r34azakladDane.Name = "BCs02r34azakladDane"
        Me.BCs02r34azakladDane.NemenitDisabledColor = False
        Me.BCs02r34azakladDane.NezobrazovatKalkulacku = True
        Me.BCs02r34azakladDane.NezobrazovatNulu = False
        CType(Me.BCs02r34azakladDane.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r34azakladDane.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r34azakladDane.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r32manzelMesiace.EnterIndex = 0
        Me.BCs02r32manzelMesiace.EnterStop = False
        Me.BCs02r32manzelMesiace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r32manzelMesiace, "BCs02r32manzelMesiace")
        Me.BCs02r32manzelMesiace.MenuManager = Me.BarManagerEdit
        Me.BCs02r32manzelMesiace.Name = "BCs02r32manzelMesiace"
        Me.BCs02r32manzelMesiace.NemenitDisabledColor = False
        Me.BCs02r32manzelMesiace.NezobrazovatKalkulacku = True
        Me.BCs02r32manzelMesiace.NezobrazovatNulu = False
        CType(Me.BCs02r32manzelMesiace.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r32manzelMesiace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r32manzelMesiace.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r32manzelPrijmy.EnterIndex = 0
        Me.BCs02r32manzelPrijmy.EnterStop = False
        Me.BCs02r32manzelPrijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r32manzelPrijmy, "BCs02r32manzelPrijmy")
        Me.BCs02r32manzelPrijmy.MenuManager = Me.BarManagerEdit
        Me.BCs02r32manzelPrijmy.Name = "BCs02r32manzelPrijmy"
        Me.BCs02r32manzelPrijmy.NemenitDisabledColor = False
        Me.BCs02r32manzelPrijmy.NezobrazovatKalkulacku = True
        Me.BCs02r32manzelPrijmy.NezobrazovatNulu = False
        CType(Me.BCs02r32manzelPrijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r32manzelPrijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r32manzelPrijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BTs02dic.EnterIndex = 0
        Me.BTs02dic.EnterStop = False
        Me.BTs02dic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02dic, "BTs02dic")
        Me.BTs02dic.MenuManager = Me.BarManagerEdit
        Me.BTs02dic.Name = "BTs02dic"
        Me.BTs02dic.NoUpAndDown = True
        Me.BTs02dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox2.Image = Global.ObneDor.My.Resources.Resources.dpfob23_02
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r28email)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r27telefon)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r21rodneCisloZa)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r26stat)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r22ulica)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r21rodneCislo)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r20titulZa)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r20titulPred)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r19meno)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r16psc)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r17obec)
        Me.XtraScrollableControl1.Controls.Add(Me.BChs01_nerezident)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r06TitulZa)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r06TitulPred)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r05Meno)
        Me.XtraScrollableControl1.Controls.Add(Me.BChs01_prepojenie)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r24psc)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01R23supisneCislo)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01R25obec)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r18priezvisko)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r03HlavnaCinnost)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r15supisneCislo)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r14ulica)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01R09psc)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01R08supisneCislo)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r11stat)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r10obecDanovnika)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r07ulica)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r04priezvisko)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditS01R03SkNaceStr)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditRokPriznania)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditDruhDPdod)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditDruhDPopr)
        Me.XtraScrollableControl1.Controls.Add(Me.BDateEditDatumPriznaniaDodat)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditS01R01DIC)
        Me.XtraScrollableControl1.Controls.Add(Me.BDateEditS01r02datumNarodenia)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditDruhDP1)
        Me.XtraScrollableControl1.Controls.Add(Me.PictureBox1)
        resources.ApplyResources(Me.XtraScrollableControl1, "XtraScrollableControl1")
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.BTs01r28email.EnterIndex = 0
        Me.BTs01r28email.EnterStop = False
        Me.BTs01r28email.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r28email, "BTs01r28email")
        Me.BTs01r28email.MenuManager = Me.BarManagerEdit
        Me.BTs01r28email.Name = "BTs01r28email"
        Me.BTs01r28email.NoUpAndDown = True
        Me.BTs01r28email.ReadOnlyKeepNormalColors = True
        Me.BTs01r27telefon.EnterIndex = 0
        Me.BTs01r27telefon.EnterStop = False
        Me.BTs01r27telefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r27telefon, "BTs01r27telefon")
        Me.BTs01r27telefon.MenuManager = Me.BarManagerEdit
        Me.BTs01r27telefon.Name = "BTs01r27telefon"
        Me.BTs01r27telefon.NoUpAndDown = True
        Me.BTs01r27telefon.ReadOnlyKeepNormalColors = True
        Me.BTs01r21rodneCisloZa.EnterIndex = 0
        Me.BTs01r21rodneCisloZa.EnterStop = False
        Me.BTs01r21rodneCisloZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r21rodneCisloZa, "BTs01r21rodneCisloZa")
        Me.BTs01r21rodneCisloZa.MenuManager = Me.BarManagerEdit
        Me.BTs01r21rodneCisloZa.Name = "BTs01r21rodneCisloZa"
        Me.BTs01r21rodneCisloZa.NoUpAndDown = True
        Me.BTs01r21rodneCisloZa.ReadOnlyKeepNormalColors = True
        Me.BTs01r26stat.EnterIndex = 0
        Me.BTs01r26stat.EnterStop = False
        Me.BTs01r26stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r26stat, "BTs01r26stat")
        Me.BTs01r26stat.MenuManager = Me.BarManagerEdit
        Me.BTs01r26stat.Name = "BTs01r26stat"
        Me.BTs01r26stat.NoUpAndDown = True
        Me.BTs01r26stat.ReadOnlyKeepNormalColors = True
        Me.BTs01r22ulica.EnterIndex = 0
        Me.BTs01r22ulica.EnterStop = False
        Me.BTs01r22ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r22ulica, "BTs01r22ulica")
        Me.BTs01r22ulica.MenuManager = Me.BarManagerEdit
        Me.BTs01r22ulica.Name = "BTs01r22ulica"
        Me.BTs01r22ulica.NoUpAndDown = True
        Me.BTs01r22ulica.ReadOnlyKeepNormalColors = True
        Me.BTs01r21rodneCislo.EnterIndex = 0
        Me.BTs01r21rodneCislo.EnterStop = False
        Me.BTs01r21rodneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r21rodneCislo, "BTs01r21rodneCislo")
        Me.BTs01r21rodneCislo.MenuManager = Me.BarManagerEdit
        Me.BTs01r21rodneCislo.Name = "BTs01r21rodneCislo"
        Me.BTs01r21rodneCislo.NoUpAndDown = True
        Me.BTs01r21rodneCislo.ReadOnlyKeepNormalColors = True
        Me.BTs01r20titulZa.EnterIndex = 0
        Me.BTs01r20titulZa.EnterStop = False
        Me.BTs01r20titulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r20titulZa, "BTs01r20titulZa")
        Me.BTs01r20titulZa.MenuManager = Me.BarManagerEdit
        Me.BTs01r20titulZa.Name = "BTs01r20titulZa"
        Me.BTs01r20titulZa.NoUpAndDown = True
        Me.BTs01r20titulZa.ReadOnlyKeepNormalColors = True
        Me.BTs01r20titulPred.EnterIndex = 0
        Me.BTs01r20titulPred.EnterStop = False
        Me.BTs01r20titulPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r20titulPred, "BTs01r20titulPred")
        Me.BTs01r20titulPred.MenuManager = Me.BarManagerEdit
        Me.BTs01r20titulPred.Name = "BTs01r20titulPred"
        Me.BTs01r20titulPred.NoUpAndDown = True
        Me.BTs01r20titulPred.ReadOnlyKeepNormalColors = True
        Me.BTs01r19meno.EnterIndex = 0
        Me.BTs01r19meno.EnterStop = False
        Me.BTs01r19meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r19meno, "BTs01r19meno")
        Me.BTs01r19meno.MenuManager = Me.BarManagerEdit
        Me.BTs01r19meno.Name = "BTs01r19meno"
        Me.BTs01r19meno.NoUpAndDown = True
        Me.BTs01r19meno.ReadOnlyKeepNormalColors = True
        Me.BTs01r16psc.EnterIndex = 0
        Me.BTs01r16psc.EnterStop = False
        Me.BTs01r16psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r16psc, "BTs01r16psc")
        Me.BTs01r16psc.MenuManager = Me.BarManagerEdit
        Me.BTs01r16psc.Name = "BTs01r16psc"
        Me.BTs01r16psc.NoUpAndDown = True
        Me.BTs01r16psc.ReadOnlyKeepNormalColors = True
        Me.BTs01r17obec.EnterIndex = 0
        Me.BTs01r17obec.EnterStop = False
        Me.BTs01r17obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r17obec, "BTs01r17obec")
        Me.BTs01r17obec.MenuManager = Me.BarManagerEdit
        Me.BTs01r17obec.Name = "BTs01r17obec"
        Me.BTs01r17obec.NoUpAndDown = True
        Me.BTs01r17obec.ReadOnlyKeepNormalColors = True
        Me.BChs01_nerezident.EnterIndex = 0
        Me.BChs01_nerezident.EnterStop = False
        Me.BChs01_nerezident.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_nerezident, "BChs01_nerezident")
        Me.BChs01_nerezident.MenuManager = Me.BarManagerEdit
        Me.BChs01_nerezident.Name = "BChs01_nerezident"
        CType(Me.BChs01_nerezident, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BChs01_nerezident.Properties.Caption")
        Me.BTs01r06TitulZa.EnterIndex = 0
        Me.BTs01r06TitulZa.EnterStop = False
        Me.BTs01r06TitulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r06TitulZa, "BTs01r06TitulZa")
        Me.BTs01r06TitulZa.MenuManager = Me.BarManagerEdit
        Me.BTs01r06TitulZa.Name = "BTs01r06TitulZa"
        Me.BTs01r06TitulZa.NoUpAndDown = True
        Me.BTs01r06TitulZa.ReadOnlyKeepNormalColors = True
        Me.BTs01r06TitulPred.EnterIndex = 0
        Me.BTs01r06TitulPred.EnterStop = False
        Me.BTs01r06TitulPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r06TitulPred, "BTs01r06TitulPred")
        Me.BTs01r06TitulPred.MenuManager = Me.BarManagerEdit
        Me.BTs01r06TitulPred.Name = "BTs01r06TitulPred"
        Me.BTs01r06TitulPred.NoUpAndDown = True
        Me.BTs01r06TitulPred.ReadOnlyKeepNormalColors = True
        Me.BTs01r05Meno.EnterIndex = 0
        Me.BTs01r05Meno.EnterStop = False
        Me.BTs01r05Meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r05Meno, "BTs01r05Meno")
        Me.BTs01r05Meno.MenuManager = Me.BarManagerEdit
        Me.BTs01r05Meno.Name = "BTs01r05Meno"
        Me.BTs01r05Meno.NoUpAndDown = True
        Me.BTs01r05Meno.ReadOnlyKeepNormalColors = True
        Me.BChs01_prepojenie.EnterIndex = 0
        Me.BChs01_prepojenie.EnterStop = False
        Me.BChs01_prepojenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_prepojenie, "BChs01_prepojenie")
        Me.BChs01_prepojenie.MenuManager = Me.BarManagerEdit
        Me.BChs01_prepojenie.Name = "BChs01_prepojenie"
        CType(Me.BChs01_prepojenie, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BChs01_prepojenie.Properties.Caption")
        Me.BTs01r24psc.EnterIndex = 0
        Me.BTs01r24psc.EnterStop = False
        Me.BTs01r24psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r24psc, "BTs01r24psc")
        Me.BTs01r24psc.MenuManager = Me.BarManagerEdit
        Me.BTs01r24psc.Name = "BTs01r24psc"
        Me.BTs01r24psc.NoUpAndDown = True
        Me.BTs01r24psc.ReadOnlyKeepNormalColors = True
        Me.BTs01R23supisneCislo.EnterIndex = 0
        Me.BTs01R23supisneCislo.EnterStop = False
        Me.BTs01R23supisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R23supisneCislo, "BTs01R23supisneCislo")
        Me.BTs01R23supisneCislo.MenuManager = Me.BarManagerEdit
        Me.BTs01R23supisneCislo.Name = "BTs01R23supisneCislo"
        Me.BTs01R23supisneCislo.NoUpAndDown = True
        Me.BTs01R23supisneCislo.ReadOnlyKeepNormalColors = True
        Me.BTs01R25obec.EnterIndex = 0
        Me.BTs01R25obec.EnterStop = False
        Me.BTs01R25obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R25obec, "BTs01R25obec")
        Me.BTs01R25obec.MenuManager = Me.BarManagerEdit
        Me.BTs01R25obec.Name = "BTs01R25obec"
        Me.BTs01R25obec.NoUpAndDown = True
        Me.BTs01R25obec.ReadOnlyKeepNormalColors = True
        Me.BTs01r18priezvisko.EnterIndex = 0
        Me.BTs01r18priezvisko.EnterStop = False
        Me.BTs01r18priezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r18priezvisko, "BTs01r18priezvisko")
        Me.BTs01r18priezvisko.MenuManager = Me.BarManagerEdit
        Me.BTs01r18priezvisko.Name = "BTs01r18priezvisko"
        Me.BTs01r18priezvisko.NoUpAndDown = True
        Me.BTs01r18priezvisko.ReadOnlyKeepNormalColors = True
        Me.BTs01r03HlavnaCinnost.EnterIndex = 0
        Me.BTs01r03HlavnaCinnost.EnterStop = False
        Me.BTs01r03HlavnaCinnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r03HlavnaCinnost, "BTs01r03HlavnaCinnost")
        Me.BTs01r03HlavnaCinnost.MenuManager = Me.BarManagerEdit
        Me.BTs01r03HlavnaCinnost.Name = "BTs01r03HlavnaCinnost"
        Me.BTs01r03HlavnaCinnost.NoUpAndDown = True
        Me.BTs01r03HlavnaCinnost.ReadOnlyKeepNormalColors = True
        Me.BTs01r15supisneCislo.EnterIndex = 0
        Me.BTs01r15supisneCislo.EnterStop = False
        Me.BTs01r15supisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r15supisneCislo, "BTs01r15supisneCislo")
        Me.BTs01r15supisneCislo.MenuManager = Me.BarManagerEdit
        Me.BTs01r15supisneCislo.Name = "BTs01r15supisneCislo"
        Me.BTs01r15supisneCislo.NoUpAndDown = True
        Me.BTs01r15supisneCislo.ReadOnlyKeepNormalColors = True
        Me.BTs01r14ulica.EnterIndex = 0
        Me.BTs01r14ulica.EnterStop = False
        Me.BTs01r14ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r14ulica, "BTs01r14ulica")
        Me.BTs01r14ulica.MenuManager = Me.BarManagerEdit
        Me.BTs01r14ulica.Name = "BTs01r14ulica"
        Me.BTs01r14ulica.NoUpAndDown = True
        Me.BTs01r14ulica.ReadOnlyKeepNormalColors = True
        Me.BTs01R09psc.EnterIndex = 0
        Me.BTs01R09psc.EnterStop = False
        Me.BTs01R09psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R09psc, "BTs01R09psc")
        Me.BTs01R09psc.MenuManager = Me.BarManagerEdit
        Me.BTs01R09psc.Name = "BTs01R09psc"
        Me.BTs01R09psc.NoUpAndDown = True
        Me.BTs01R09psc.ReadOnlyKeepNormalColors = True
        Me.BTs01R08supisneCislo.EnterIndex = 0
        Me.BTs01R08supisneCislo.EnterStop = False
        Me.BTs01R08supisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R08supisneCislo, "BTs01R08supisneCislo")
        Me.BTs01R08supisneCislo.MenuManager = Me.BarManagerEdit
        Me.BTs01R08supisneCislo.Name = "BTs01R08supisneCislo"
        Me.BTs01R08supisneCislo.NoUpAndDown = True
        Me.BTs01R08supisneCislo.ReadOnlyKeepNormalColors = True
        Me.BTs01r11stat.EnterIndex = 0
        Me.BTs01r11stat.EnterStop = False
        Me.BTs01r11stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r11stat, "BTs01r11stat")
        Me.BTs01r11stat.MenuManager = Me.BarManagerEdit
        Me.BTs01r11stat.Name = "BTs01r11stat"
        Me.BTs01r11stat.NoUpAndDown = True
        Me.BTs01r11stat.ReadOnlyKeepNormalColors = True
        Me.BTs01r10obecDanovnika.EnterIndex = 0
        Me.BTs01r10obecDanovnika.EnterStop = False
        Me.BTs01r10obecDanovnika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r10obecDanovnika, "BTs01r10obecDanovnika")
        Me.BTs01r10obecDanovnika.MenuManager = Me.BarManagerEdit
        Me.BTs01r10obecDanovnika.Name = "BTs01r10obecDanovnika"
        Me.BTs01r10obecDanovnika.NoUpAndDown = True
        Me.BTs01r10obecDanovnika.ReadOnlyKeepNormalColors = True
        Me.BTs01r07ulica.EnterIndex = 0
        Me.BTs01r07ulica.EnterStop = False
        Me.BTs01r07ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r07ulica, "BTs01r07ulica")
        Me.BTs01r07ulica.MenuManager = Me.BarManagerEdit
        Me.BTs01r07ulica.Name = "BTs01r07ulica"
        Me.BTs01r07ulica.NoUpAndDown = True
        Me.BTs01r07ulica.ReadOnlyKeepNormalColors = True
        Me.BTs01r04priezvisko.EnterIndex = 0
        Me.BTs01r04priezvisko.EnterStop = False
        Me.BTs01r04priezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r04priezvisko, "BTs01r04priezvisko")
        Me.BTs01r04priezvisko.MenuManager = Me.BarManagerEdit
        Me.BTs01r04priezvisko.Name = "BTs01r04priezvisko"
        Me.BTs01r04priezvisko.NoUpAndDown = True
        Me.BTs01r04priezvisko.ReadOnlyKeepNormalColors = True
        Me.BTextEditS01R03SkNaceStr.EnterIndex = 0
        Me.BTextEditS01R03SkNaceStr.EnterStop = False
        Me.BTextEditS01R03SkNaceStr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditS01R03SkNaceStr, "BTextEditS01R03SkNaceStr")
        Me.BTextEditS01R03SkNaceStr.MenuManager = Me.BarManagerEdit
        Me.BTextEditS01R03SkNaceStr.Name = "BTextEditS01R03SkNaceStr"
        Me.BTextEditS01R03SkNaceStr.NoUpAndDown = True
        Me.BTextEditS01R03SkNaceStr.ReadOnlyKeepNormalColors = True
        Me.BTextEditRokPriznania.EnterIndex = 0
        Me.BTextEditRokPriznania.EnterStop = False
        Me.BTextEditRokPriznania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRokPriznania, "BTextEditRokPriznania")
        Me.BTextEditRokPriznania.MenuManager = Me.BarManagerEdit
        Me.BTextEditRokPriznania.Name = "BTextEditRokPriznania"
        Me.BTextEditRokPriznania.NoUpAndDown = True
        Me.BTextEditRokPriznania.ReadOnlyKeepNormalColors = True
        Me.BCheckEditDruhDPdod.EnterIndex = 0
        Me.BCheckEditDruhDPdod.EnterStop = False
        Me.BCheckEditDruhDPdod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPdod, "BCheckEditDruhDPdod")
        Me.BCheckEditDruhDPdod.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPdod.Name = "BCheckEditDruhDPdod"
        CType(Me.BCheckEditDruhDPdod, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCheckEditDruhDPdod.Properties.Caption")
        Me.BCheckEditDruhDPopr.EnterIndex = 0
        Me.BCheckEditDruhDPopr.EnterStop = False
        Me.BCheckEditDruhDPopr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPopr, "BCheckEditDruhDPopr")
        Me.BCheckEditDruhDPopr.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPopr.Name = "BCheckEditDruhDPopr"
        CType(Me.BCheckEditDruhDPopr, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCheckEditDruhDPopr.Properties.Caption")
        resources.ApplyResources(Me.BDateEditDatumPriznaniaDodat, "BDateEditDatumPriznaniaDodat")
        Me.BDateEditDatumPriznaniaDodat.EnterIndex = 0
        Me.BDateEditDatumPriznaniaDodat.EnterStop = False
        Me.BDateEditDatumPriznaniaDodat.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPriznaniaDodat.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPriznaniaDodat.Name = "BDateEditDatumPriznaniaDodat"
        Me.BDateEditDatumPriznaniaDodat.NoUpAndDown = True
        CType(Me.BDateEditDatumPriznaniaDodat.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPriznaniaDodat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPriznaniaDodat.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPriznaniaDodat.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BTextEditS01R01DIC.EnterIndex = 0
        Me.BTextEditS01R01DIC.EnterStop = False
        Me.BTextEditS01R01DIC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditS01R01DIC, "BTextEditS01R01DIC")
        Me.BTextEditS01R01DIC.MenuManager = Me.BarManagerEdit
        Me.BTextEditS01R01DIC.Name = "BTextEditS01R01DIC"
        Me.BTextEditS01R01DIC.NoUpAndDown = True
        Me.BTextEditS01R01DIC.ReadOnlyKeepNormalColors = True
        resources.ApplyResources(Me.BDateEditS01r02datumNarodenia, "BDateEditS01r02datumNarodenia")
        Me.BDateEditS01r02datumNarodenia.EnterIndex = 0
        Me.BDateEditS01r02datumNarodenia.EnterStop = False
        Me.BDateEditS01r02datumNarodenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditS01r02datumNarodenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditS01r02datumNarodenia.Name = "BDateEditS01r02datumNarodenia"
        Me.BDateEditS01r02datumNarodenia.NoUpAndDown = True
        CType(Me.BDateEditS01r02datumNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditS01r02datumNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditS01r02datumNarodenia.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditS01r02datumNarodenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditS01r02datumNarodenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditS01r02datumNarodenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCheckEditDruhDP1.EnterIndex = 0
        Me.BCheckEditDruhDP1.EnterStop = False
        Me.BCheckEditDruhDP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDP1, "BCheckEditDruhDP1")
        Me.BCheckEditDruhDP1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDP1.Name = "BCheckEditDruhDP1"
        CType(Me.BCheckEditDruhDP1, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCheckEditDruhDP1.Properties.Caption")
        Me.PictureBox1.Image = Global.ObneDor.My.Resources.Resources.dpfob23_01
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.BCheckEditZamknuty.EnterIndex = 0
        Me.BCheckEditZamknuty.EnterStop = False
        Me.BCheckEditZamknuty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZamknuty, "BCheckEditZamknuty")
        Me.BCheckEditZamknuty.Name = "BCheckEditZamknuty"
        CType(Me.BCheckEditZamknuty, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCheckEditZamknuty.Properties.Caption")
        Me.BCheckEditZamknuty.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        CType(Me.BTextEditPopis.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1027, 659)
        Me.LayoutControlGroup1.TextVisible = False
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.Strana1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(1007, 639)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.Strana1, Me.Strana2, Me.Strana4, Me.BLayoutControlGroup2, Me.BLayoutControlGroup3, Me.BLayoutControlGroup4, Me.BLayoutControlGroup5, Me.BLayoutControlGroup6, Me.BLayoutControlGroup7, Me.BLayoutControlGroup8, Me.BLayoutControlGroup9, Me.BLayoutControlGroup10, Me.BLayoutControlGroup11, Me.BLayoutControlGroup12, Me.BLayoutControlGroup13, Me.BLayoutControlGroup14, Me.BLayoutControlGroup15, Me.BLayoutControlGroup16})
        Me.Strana1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Strana1.Location = New System.Drawing.Point(0, 0)
        Me.Strana1.Name = "Strana1"
        Me.Strana1.Size = New System.Drawing.Size(983, 592)
        resources.ApplyResources(Me.Strana1, "Strana1")
    End Sub

End Class
End Namespace
