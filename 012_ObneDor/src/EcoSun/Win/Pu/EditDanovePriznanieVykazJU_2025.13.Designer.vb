Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        Me.BCs02r34rocneZuctovanie.Name = "BCs02r34rocneZuctovanie"
        CType(Me.BCs02r34rocneZuctovanie, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34rocneZuctovanie.Properties.Caption")
        Me.BCs02r34podalaDP.EnterIndex = 0
        Me.BCs02r34podalaDP.EnterStop = False
        Me.BCs02r34podalaDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34podalaDP, "BCs02r34podalaDP")
        Me.BCs02r34podalaDP.MenuManager = Me.BarManagerEdit
        Me.BCs02r34podalaDP.Name = "BCs02r34podalaDP"
        CType(Me.BCs02r34podalaDP, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34podalaDP.Properties.Caption")
        Me.BCs02r34r12.EnterIndex = 0
        Me.BCs02r34r12.EnterStop = False
        Me.BCs02r34r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r12, "BCs02r34r12")
        Me.BCs02r34r12.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r12.Name = "BCs02r34r12"
        CType(Me.BCs02r34r12, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34r12.Properties.Caption")
        Me.BCs02r34r11.EnterIndex = 0
        Me.BCs02r34r11.EnterStop = False
        Me.BCs02r34r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r11, "BCs02r34r11")
        Me.BCs02r34r11.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r11.Name = "BCs02r34r11"
        CType(Me.BCs02r34r11, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34r11.Properties.Caption")
        Me.BCs02r34r10.EnterIndex = 0
        Me.BCs02r34r10.EnterStop = False
        Me.BCs02r34r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r10, "BCs02r34r10")
        Me.BCs02r34r10.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r10.Name = "BCs02r34r10"
        CType(Me.BCs02r34r10, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34r10.Properties.Caption")
        Me.BCs02r34r09.EnterIndex = 0
        Me.BCs02r34r09.EnterStop = False
        Me.BCs02r34r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r09, "BCs02r34r09")
        Me.BCs02r34r09.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r09.Name = "BCs02r34r09"
        CType(Me.BCs02r34r09, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34r09.Properties.Caption")
        Me.BCs02r34r08.EnterIndex = 0
        Me.BCs02r34r08.EnterStop = False
        Me.BCs02r34r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r08, "BCs02r34r08")
        Me.BCs02r34r08.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r08.Name = "BCs02r34r08"
        CType(Me.BCs02r34r08, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34r08.Properties.Caption")
        Me.BCs02r34r07.EnterIndex = 0
        Me.BCs02r34r07.EnterStop = False
        Me.BCs02r34r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r07, "BCs02r34r07")
        Me.BCs02r34r07.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r07.Name = "BCs02r34r07"
        CType(Me.BCs02r34r07, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34r07.Properties.Caption")
        Me.BCs02r34r06.EnterIndex = 0
        Me.BCs02r34r06.EnterStop = False
        Me.BCs02r34r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r06, "BCs02r34r06")
        Me.BCs02r34r06.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r06.Name = "BCs02r34r06"
        CType(Me.BCs02r34r06, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34r06.Properties.Caption")
        Me.BCs02r34r05.EnterIndex = 0
        Me.BCs02r34r05.EnterStop = False
        Me.BCs02r34r05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r05, "BCs02r34r05")
        Me.BCs02r34r05.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r05.Name = "BCs02r34r05"
        CType(Me.BCs02r34r05, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34r05.Properties.Caption")
        Me.BCs02r34r04.EnterIndex = 0
        Me.BCs02r34r04.EnterStop = False
        Me.BCs02r34r04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r04, "BCs02r34r04")
        Me.BCs02r34r04.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r04.Name = "BCs02r34r04"
        CType(Me.BCs02r34r04, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34r04.Properties.Caption")
        Me.BCs02r34r03.EnterIndex = 0
        Me.BCs02r34r03.EnterStop = False
        Me.BCs02r34r03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r03, "BCs02r34r03")
        Me.BCs02r34r03.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r03.Name = "BCs02r34r03"
        CType(Me.BCs02r34r03, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34r03.Properties.Caption")
        Me.BCs02r34r02.EnterIndex = 0
        Me.BCs02r34r02.EnterStop = False
        Me.BCs02r34r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r02, "BCs02r34r02")
        Me.BCs02r34r02.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r02.Name = "BCs02r34r02"
        CType(Me.BCs02r34r02, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34r02.Properties.Caption")
        Me.BCs02r34r01.EnterIndex = 0
        Me.BCs02r34r01.EnterStop = False
        Me.BCs02r34r01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34r01, "BCs02r34r01")
        Me.BCs02r34r01.MenuManager = Me.BarManagerEdit
        Me.BCs02r34r01.Name = "BCs02r34r01"
        CType(Me.BCs02r34r01, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34r01.Properties.Caption")
        Me.BCs02r34Rok.EnterIndex = 0
        Me.BCs02r34Rok.EnterStop = False
        Me.BCs02r34Rok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34Rok, "BCs02r34Rok")
        Me.BCs02r34Rok.MenuManager = Me.BarManagerEdit
        Me.BCs02r34Rok.Name = "BCs02r34Rok"
        CType(Me.BCs02r34Rok, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r34Rok.Properties.Caption")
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
        CType(Me.BCs02r33_uplatnujem, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_uplatnujem.Properties.Caption")
        Me.BCs02r33_a.EnterIndex = 0
        Me.BCs02r33_a.EnterStop = False
        Me.BCs02r33_a.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_a, "BCs02r33_a")
        Me.BCs02r33_a.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_a.Name = "BCs02r33_a"
        CType(Me.BCs02r33_a, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_a.Properties.Caption")
        Me.BCs02r33_4r12.EnterIndex = 0
        Me.BCs02r33_4r12.EnterStop = False
        Me.BCs02r33_4r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r12, "BCs02r33_4r12")
        Me.BCs02r33_4r12.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r12.Name = "BCs02r33_4r12"
        CType(Me.BCs02r33_4r12, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4r12.Properties.Caption")
        Me.BCs02r33_4r11.EnterIndex = 0
        Me.BCs02r33_4r11.EnterStop = False
        Me.BCs02r33_4r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r11, "BCs02r33_4r11")
        Me.BCs02r33_4r11.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r11.Name = "BCs02r33_4r11"
        CType(Me.BCs02r33_4r11, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4r11.Properties.Caption")
        Me.BCs02r33_4r10.EnterIndex = 0
        Me.BCs02r33_4r10.EnterStop = False
        Me.BCs02r33_4r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r10, "BCs02r33_4r10")
        Me.BCs02r33_4r10.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r10.Name = "BCs02r33_4r10"
        CType(Me.BCs02r33_4r10, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4r10.Properties.Caption")
        Me.BCs02r33_4r09.EnterIndex = 0
        Me.BCs02r33_4r09.EnterStop = False
        Me.BCs02r33_4r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r09, "BCs02r33_4r09")
        Me.BCs02r33_4r09.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r09.Name = "BCs02r33_4r09"
        CType(Me.BCs02r33_4r09, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4r09.Properties.Caption")
        Me.BCs02r33_4r08.EnterIndex = 0
        Me.BCs02r33_4r08.EnterStop = False
        Me.BCs02r33_4r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r08, "BCs02r33_4r08")
        Me.BCs02r33_4r08.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r08.Name = "BCs02r33_4r08"
        CType(Me.BCs02r33_4r08, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4r08.Properties.Caption")
        Me.BCs02r33_4r07.EnterIndex = 0
        Me.BCs02r33_4r07.EnterStop = False
        Me.BCs02r33_4r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r07, "BCs02r33_4r07")
        Me.BCs02r33_4r07.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r07.Name = "BCs02r33_4r07"
        CType(Me.BCs02r33_4r07, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4r07.Properties.Caption")
        Me.BCs02r33_4r06.EnterIndex = 0
        Me.BCs02r33_4r06.EnterStop = False
        Me.BCs02r33_4r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r06, "BCs02r33_4r06")
        Me.BCs02r33_4r06.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r06.Name = "BCs02r33_4r06"
        CType(Me.BCs02r33_4r06, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4r06.Properties.Caption")
        Me.BCs02r33_4r05.EnterIndex = 0
        Me.BCs02r33_4r05.EnterStop = False
        Me.BCs02r33_4r05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r05, "BCs02r33_4r05")
        Me.BCs02r33_4r05.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r05.Name = "BCs02r33_4r05"
        CType(Me.BCs02r33_4r05, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4r05.Properties.Caption")
        Me.BCs02r33_4r04.EnterIndex = 0
        Me.BCs02r33_4r04.EnterStop = False
        Me.BCs02r33_4r04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r04, "BCs02r33_4r04")
        Me.BCs02r33_4r04.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r04.Name = "BCs02r33_4r04"
        CType(Me.BCs02r33_4r04, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4r04.Properties.Caption")
        Me.BCs02r33_4r03.EnterIndex = 0
        Me.BCs02r33_4r03.EnterStop = False
        Me.BCs02r33_4r03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r03, "BCs02r33_4r03")
        Me.BCs02r33_4r03.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r03.Name = "BCs02r33_4r03"
        CType(Me.BCs02r33_4r03, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4r03.Properties.Caption")
        Me.BCs02r33_4r02.EnterIndex = 0
        Me.BCs02r33_4r02.EnterStop = False
        Me.BCs02r33_4r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4r02, "BCs02r33_4r02")
        Me.BCs02r33_4r02.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4r02.Name = "BCs02r33_4r02"
        CType(Me.BCs02r33_4r02, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4r02.Properties.Caption")
        Me.BCs02r33_4R01.EnterIndex = 0
        Me.BCs02r33_4R01.EnterStop = False
        Me.BCs02r33_4R01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4R01, "BCs02r33_4R01")
        Me.BCs02r33_4R01.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4R01.Name = "BCs02r33_4R01"
        CType(Me.BCs02r33_4R01, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4R01.Properties.Caption")
        Me.BCs02r33_4rok.EnterIndex = 0
        Me.BCs02r33_4rok.EnterStop = False
        Me.BCs02r33_4rok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_4rok, "BCs02r33_4rok")
        Me.BCs02r33_4rok.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_4rok.Name = "BCs02r33_4rok"
        CType(Me.BCs02r33_4rok, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_4rok.Properties.Caption")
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
        CType(Me.BCs02r33_3r12, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3r12.Properties.Caption")
        Me.BCs02r33_3r11.EnterIndex = 0
        Me.BCs02r33_3r11.EnterStop = False
        Me.BCs02r33_3r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r11, "BCs02r33_3r11")
        Me.BCs02r33_3r11.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r11.Name = "BCs02r33_3r11"
        CType(Me.BCs02r33_3r11, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3r11.Properties.Caption")
        Me.BCs02r33_3r10.EnterIndex = 0
        Me.BCs02r33_3r10.EnterStop = False
        Me.BCs02r33_3r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r10, "BCs02r33_3r10")
        Me.BCs02r33_3r10.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r10.Name = "BCs02r33_3r10"
        CType(Me.BCs02r33_3r10, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3r10.Properties.Caption")
        Me.BCs02r33_3r09.EnterIndex = 0
        Me.BCs02r33_3r09.EnterStop = False
        Me.BCs02r33_3r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r09, "BCs02r33_3r09")
        Me.BCs02r33_3r09.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r09.Name = "BCs02r33_3r09"
        CType(Me.BCs02r33_3r09, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3r09.Properties.Caption")
        Me.BCs02r33_3r08.EnterIndex = 0
        Me.BCs02r33_3r08.EnterStop = False
        Me.BCs02r33_3r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r08, "BCs02r33_3r08")
        Me.BCs02r33_3r08.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r08.Name = "BCs02r33_3r08"
        CType(Me.BCs02r33_3r08, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3r08.Properties.Caption")
        Me.BCs02r33_3r07.EnterIndex = 0
        Me.BCs02r33_3r07.EnterStop = False
        Me.BCs02r33_3r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r07, "BCs02r33_3r07")
        Me.BCs02r33_3r07.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r07.Name = "BCs02r33_3r07"
        CType(Me.BCs02r33_3r07, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3r07.Properties.Caption")
        Me.BCs02r33_3r06.EnterIndex = 0
        Me.BCs02r33_3r06.EnterStop = False
        Me.BCs02r33_3r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r06, "BCs02r33_3r06")
        Me.BCs02r33_3r06.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r06.Name = "BCs02r33_3r06"
        CType(Me.BCs02r33_3r06, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3r06.Properties.Caption")
        Me.BCs02r33_3r05.EnterIndex = 0
        Me.BCs02r33_3r05.EnterStop = False
        Me.BCs02r33_3r05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r05, "BCs02r33_3r05")
        Me.BCs02r33_3r05.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r05.Name = "BCs02r33_3r05"
        CType(Me.BCs02r33_3r05, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3r05.Properties.Caption")
        Me.BCs02r33_3r04.EnterIndex = 0
        Me.BCs02r33_3r04.EnterStop = False
        Me.BCs02r33_3r04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r04, "BCs02r33_3r04")
        Me.BCs02r33_3r04.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r04.Name = "BCs02r33_3r04"
        CType(Me.BCs02r33_3r04, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3r04.Properties.Caption")
        Me.BCs02r33_3r03.EnterIndex = 0
        Me.BCs02r33_3r03.EnterStop = False
        Me.BCs02r33_3r03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r03, "BCs02r33_3r03")
        Me.BCs02r33_3r03.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r03.Name = "BCs02r33_3r03"
        CType(Me.BCs02r33_3r03, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3r03.Properties.Caption")
        Me.BCs02r33_3r02.EnterIndex = 0
        Me.BCs02r33_3r02.EnterStop = False
        Me.BCs02r33_3r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r02, "BCs02r33_3r02")
        Me.BCs02r33_3r02.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r02.Name = "BCs02r33_3r02"
        CType(Me.BCs02r33_3r02, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3r02.Properties.Caption")
        Me.BCs02r33_3r01.EnterIndex = 0
        Me.BCs02r33_3r01.EnterStop = False
        Me.BCs02r33_3r01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r01, "BCs02r33_3r01")
        Me.BCs02r33_3r01.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r01.Name = "BCs02r33_3r01"
        CType(Me.BCs02r33_3r01, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3r01.Properties.Caption")
        Me.BCs02r33_3rok.EnterIndex = 0
        Me.BCs02r33_3rok.EnterStop = False
        Me.BCs02r33_3rok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3rok, "BCs02r33_3rok")
        Me.BCs02r33_3rok.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3rok.Name = "BCs02r33_3rok"
        CType(Me.BCs02r33_3rok, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_3rok.Properties.Caption")
        Me.BTs02r33_3meno.EnterIndex = 0
        Me.BTs02r33_3meno.EnterStop = False
        Me.BTs02r33_3meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_3meno, "BTs02r33_3meno")
        Me.BTs02r33_3meno.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_3meno.Name = "BTs02r33_3meno"
        Me.BTs02r33_3meno.NoUpAndDown = True
        Me.BTs02r33_3meno.ReadOnlyKeepNormalColors = True
        Me.BTs02r33_3RcZa.EnterIndex = 0
        Me.BTs02r33_3RcZa.EnterStop = False
        Me.BTs02r33_3RcZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_3RcZa, "BTs02r33_3RcZa")
        Me.BTs02r33_3RcZa.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_3RcZa.Name = "BTs02r33_3RcZa"
        Me.BTs02r33_3RcZa.NoUpAndDown = True
        Me.BTs02r33_3RcZa.ReadOnlyKeepNormalColors = True
        Me.BTs02r33_3RcPred.EnterIndex = 0
        Me.BTs02r33_3RcPred.EnterStop = False
        Me.BTs02r33_3RcPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_3RcPred, "BTs02r33_3RcPred")
        Me.BTs02r33_3RcPred.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_3RcPred.Name = "BTs02r33_3RcPred"
        Me.BTs02r33_3RcPred.NoUpAndDown = True
        Me.BTs02r33_3RcPred.ReadOnlyKeepNormalColors = True
        Me.BCs02r33_2r12.EnterIndex = 0
        Me.BCs02r33_2r12.EnterStop = False
        Me.BCs02r33_2r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r12, "BCs02r33_2r12")
        Me.BCs02r33_2r12.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r12.Name = "BCs02r33_2r12"
        CType(Me.BCs02r33_2r12, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2r12.Properties.Caption")
        Me.BCs02r33_2r11.EnterIndex = 0
        Me.BCs02r33_2r11.EnterStop = False
        Me.BCs02r33_2r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r11, "BCs02r33_2r11")
        Me.BCs02r33_2r11.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r11.Name = "BCs02r33_2r11"
        CType(Me.BCs02r33_2r11, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2r11.Properties.Caption")
        Me.BCs02r33_2r10.EnterIndex = 0
        Me.BCs02r33_2r10.EnterStop = False
        Me.BCs02r33_2r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r10, "BCs02r33_2r10")
        Me.BCs02r33_2r10.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r10.Name = "BCs02r33_2r10"
        CType(Me.BCs02r33_2r10, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2r10.Properties.Caption")
        Me.BCs02r33_2r09.EnterIndex = 0
        Me.BCs02r33_2r09.EnterStop = False
        Me.BCs02r33_2r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r09, "BCs02r33_2r09")
        Me.BCs02r33_2r09.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r09.Name = "BCs02r33_2r09"
        CType(Me.BCs02r33_2r09, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2r09.Properties.Caption")
        Me.BCs02r33_2r08.EnterIndex = 0
        Me.BCs02r33_2r08.EnterStop = False
        Me.BCs02r33_2r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r08, "BCs02r33_2r08")
        Me.BCs02r33_2r08.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r08.Name = "BCs02r33_2r08"
        CType(Me.BCs02r33_2r08, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2r08.Properties.Caption")
        Me.BCs02r33_2r07.EnterIndex = 0
        Me.BCs02r33_2r07.EnterStop = False
        Me.BCs02r33_2r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r07, "BCs02r33_2r07")
        Me.BCs02r33_2r07.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r07.Name = "BCs02r33_2r07"
        CType(Me.BCs02r33_2r07, DevExpress.XtraEditors.CheckEdit).Properties.Caption = resources.GetString("BCs02r33_2r07.Properties.Caption")
        Me.BCs02r33_2r06.EnterIndex = 0
        Me.BCs02r33_2r06.EnterStop = False
        Me.BCs02r33_2r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r06, "BCs02r33_2r06")
        Me.BCs02r33_2r06.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r06.Name = "BCs02r33_2r06"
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
        Me.PictureBox2.Image = My.Resources.Resources.dpfob25_021
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        Me.XtraScrollableControl1.Controls.Add(Me.BD_s01_r12_tin)
        Me.XtraScrollableControl1.Controls.Add(Me.BT_s01_r12_do)
        Me.XtraScrollableControl1.Controls.Add(Me.BT_s01_r12_od)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r21rodneCisloZa)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r26stat)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r22ulica)

    End Sub
End Class
End Namespace
