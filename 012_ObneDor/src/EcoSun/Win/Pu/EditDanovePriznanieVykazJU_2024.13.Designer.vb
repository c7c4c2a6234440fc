Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    <DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2024))
        Me.BCs02r33_3r11.Name = "BCs02r33_3r11"
        Me.BCs02r33_3r11.Properties.Caption = resources.GetString("BCs02r33_3r11.Properties.Caption")
        '
        'BCs02r33_3r10
        '
        Me.BCs02r33_3r10.EnterIndex = 0
        Me.BCs02r33_3r10.EnterStop = False
        Me.BCs02r33_3r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r10, "BCs02r33_3r10")
        Me.BCs02r33_3r10.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r10.Name = "BCs02r33_3r10"
        Me.BCs02r33_3r10.Properties.Caption = resources.GetString("BCs02r33_3r10.Properties.Caption")
        '
        'BCs02r33_3r09
        '
        Me.BCs02r33_3r09.EnterIndex = 0
        Me.BCs02r33_3r09.EnterStop = False
        Me.BCs02r33_3r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r09, "BCs02r33_3r09")
        Me.BCs02r33_3r09.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r09.Name = "BCs02r33_3r09"
        Me.BCs02r33_3r09.Properties.Caption = resources.GetString("BCs02r33_3r09.Properties.Caption")
        '
        'BCs02r33_3r08
        '
        Me.BCs02r33_3r08.EnterIndex = 0
        Me.BCs02r33_3r08.EnterStop = False
        Me.BCs02r33_3r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r08, "BCs02r33_3r08")
        Me.BCs02r33_3r08.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r08.Name = "BCs02r33_3r08"
        Me.BCs02r33_3r08.Properties.Caption = resources.GetString("BCs02r33_3r08.Properties.Caption")
        '
        'BCs02r33_3r07
        '
        Me.BCs02r33_3r07.EnterIndex = 0
        Me.BCs02r33_3r07.EnterStop = False
        Me.BCs02r33_3r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r07, "BCs02r33_3r07")
        Me.BCs02r33_3r07.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r07.Name = "BCs02r33_3r07"
        Me.BCs02r33_3r07.Properties.Caption = resources.GetString("BCs02r33_3r07.Properties.Caption")
        '
        'BCs02r33_3r06
        '
        Me.BCs02r33_3r06.EnterIndex = 0
        Me.BCs02r33_3r06.EnterStop = False
        Me.BCs02r33_3r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r06, "BCs02r33_3r06")
        Me.BCs02r33_3r06.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r06.Name = "BCs02r33_3r06"
        Me.BCs02r33_3r06.Properties.Caption = resources.GetString("BCs02r33_3r06.Properties.Caption")
        '
        'BCs02r33_3r05
        '
        Me.BCs02r33_3r05.EnterIndex = 0
        Me.BCs02r33_3r05.EnterStop = False
        Me.BCs02r33_3r05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r05, "BCs02r33_3r05")
        Me.BCs02r33_3r05.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r05.Name = "BCs02r33_3r05"
        Me.BCs02r33_3r05.Properties.Caption = resources.GetString("BCs02r33_3r05.Properties.Caption")
        '
        'BCs02r33_3r04
        '
        Me.BCs02r33_3r04.EnterIndex = 0
        Me.BCs02r33_3r04.EnterStop = False
        Me.BCs02r33_3r04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r04, "BCs02r33_3r04")
        Me.BCs02r33_3r04.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r04.Name = "BCs02r33_3r04"
        Me.BCs02r33_3r04.Properties.Caption = resources.GetString("BCs02r33_3r04.Properties.Caption")
        '
        'BCs02r33_3r03
        '
        Me.BCs02r33_3r03.EnterIndex = 0
        Me.BCs02r33_3r03.EnterStop = False
        Me.BCs02r33_3r03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r03, "BCs02r33_3r03")
        Me.BCs02r33_3r03.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r03.Name = "BCs02r33_3r03"
        Me.BCs02r33_3r03.Properties.Caption = resources.GetString("BCs02r33_3r03.Properties.Caption")
        '
        'BCs02r33_3r02
        '
        Me.BCs02r33_3r02.EnterIndex = 0
        Me.BCs02r33_3r02.EnterStop = False
        Me.BCs02r33_3r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r02, "BCs02r33_3r02")
        Me.BCs02r33_3r02.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r02.Name = "BCs02r33_3r02"
        Me.BCs02r33_3r02.Properties.Caption = resources.GetString("BCs02r33_3r02.Properties.Caption")
        '
        'BCs02r33_3r01
        '
        Me.BCs02r33_3r01.EnterIndex = 0
        Me.BCs02r33_3r01.EnterStop = False
        Me.BCs02r33_3r01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3r01, "BCs02r33_3r01")
        Me.BCs02r33_3r01.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3r01.Name = "BCs02r33_3r01"
        Me.BCs02r33_3r01.Properties.Caption = resources.GetString("BCs02r33_3r01.Properties.Caption")
        '
        'BCs02r33_3rok
        '
        Me.BCs02r33_3rok.EnterIndex = 0
        Me.BCs02r33_3rok.EnterStop = False
        Me.BCs02r33_3rok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_3rok, "BCs02r33_3rok")
        Me.BCs02r33_3rok.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_3rok.Name = "BCs02r33_3rok"
        Me.BCs02r33_3rok.Properties.Caption = resources.GetString("BCs02r33_3rok.Properties.Caption")
        '
        'BTs02r33_3meno
        '
        Me.BTs02r33_3meno.EnterIndex = 0
        Me.BTs02r33_3meno.EnterStop = False
        Me.BTs02r33_3meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_3meno, "BTs02r33_3meno")
        Me.BTs02r33_3meno.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_3meno.Name = "BTs02r33_3meno"
        Me.BTs02r33_3meno.NoUpAndDown = True
        Me.BTs02r33_3meno.ReadOnlyKeepNormalColors = True
        '
        'BTs02r33_3RcZa
        '
        Me.BTs02r33_3RcZa.EnterIndex = 0
        Me.BTs02r33_3RcZa.EnterStop = False
        Me.BTs02r33_3RcZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_3RcZa, "BTs02r33_3RcZa")
        Me.BTs02r33_3RcZa.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_3RcZa.Name = "BTs02r33_3RcZa"
        Me.BTs02r33_3RcZa.NoUpAndDown = True
        Me.BTs02r33_3RcZa.ReadOnlyKeepNormalColors = True
        '
        'BTs02r33_3RcPred
        '
        Me.BTs02r33_3RcPred.EnterIndex = 0
        Me.BTs02r33_3RcPred.EnterStop = False
        Me.BTs02r33_3RcPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_3RcPred, "BTs02r33_3RcPred")
        Me.BTs02r33_3RcPred.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_3RcPred.Name = "BTs02r33_3RcPred"
        Me.BTs02r33_3RcPred.NoUpAndDown = True
        Me.BTs02r33_3RcPred.ReadOnlyKeepNormalColors = True
        '
        'BCs02r33_2r12
        '
        Me.BCs02r33_2r12.EnterIndex = 0
        Me.BCs02r33_2r12.EnterStop = False
        Me.BCs02r33_2r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r12, "BCs02r33_2r12")
        Me.BCs02r33_2r12.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r12.Name = "BCs02r33_2r12"
        Me.BCs02r33_2r12.Properties.Caption = resources.GetString("BCs02r33_2r12.Properties.Caption")
        '
        'BCs02r33_2r11
        '
        Me.BCs02r33_2r11.EnterIndex = 0
        Me.BCs02r33_2r11.EnterStop = False
        Me.BCs02r33_2r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r11, "BCs02r33_2r11")
        Me.BCs02r33_2r11.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r11.Name = "BCs02r33_2r11"
        Me.BCs02r33_2r11.Properties.Caption = resources.GetString("BCs02r33_2r11.Properties.Caption")
        '
        'BCs02r33_2r10
        '
        Me.BCs02r33_2r10.EnterIndex = 0
        Me.BCs02r33_2r10.EnterStop = False
        Me.BCs02r33_2r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r10, "BCs02r33_2r10")
        Me.BCs02r33_2r10.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r10.Name = "BCs02r33_2r10"
        Me.BCs02r33_2r10.Properties.Caption = resources.GetString("BCs02r33_2r10.Properties.Caption")
        '
        'BCs02r33_2r09
        '
        Me.BCs02r33_2r09.EnterIndex = 0
        Me.BCs02r33_2r09.EnterStop = False
        Me.BCs02r33_2r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r09, "BCs02r33_2r09")
        Me.BCs02r33_2r09.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r09.Name = "BCs02r33_2r09"
        Me.BCs02r33_2r09.Properties.Caption = resources.GetString("BCs02r33_2r09.Properties.Caption")
        '
        'BCs02r33_2r08
        '
        Me.BCs02r33_2r08.EnterIndex = 0
        Me.BCs02r33_2r08.EnterStop = False
        Me.BCs02r33_2r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r08, "BCs02r33_2r08")
        Me.BCs02r33_2r08.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r08.Name = "BCs02r33_2r08"
        Me.BCs02r33_2r08.Properties.Caption = resources.GetString("BCs02r33_2r08.Properties.Caption")
        '
        'BCs02r33_2r07
        '
        Me.BCs02r33_2r07.EnterIndex = 0
        Me.BCs02r33_2r07.EnterStop = False
        Me.BCs02r33_2r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r07, "BCs02r33_2r07")
        Me.BCs02r33_2r07.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r07.Name = "BCs02r33_2r07"
        Me.BCs02r33_2r07.Properties.Caption = resources.GetString("BCs02r33_2r07.Properties.Caption")
        '
        'BCs02r33_2r06
        '
        Me.BCs02r33_2r06.EnterIndex = 0
        Me.BCs02r33_2r06.EnterStop = False
        Me.BCs02r33_2r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r06, "BCs02r33_2r06")
        Me.BCs02r33_2r06.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r06.Name = "BCs02r33_2r06"
        Me.BCs02r33_2r06.Properties.Caption = resources.GetString("BCs02r33_2r06.Properties.Caption")
        '
        'BCs02r33_2r05
        '
        Me.BCs02r33_2r05.EnterIndex = 0
        Me.BCs02r33_2r05.EnterStop = False
        Me.BCs02r33_2r05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r05, "BCs02r33_2r05")
        Me.BCs02r33_2r05.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r05.Name = "BCs02r33_2r05"
        Me.BCs02r33_2r05.Properties.Caption = resources.GetString("BCs02r33_2r05.Properties.Caption")
        '
        'BCs02r33_2r04
        '
        Me.BCs02r33_2r04.EnterIndex = 0
        Me.BCs02r33_2r04.EnterStop = False
        Me.BCs02r33_2r04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r04, "BCs02r33_2r04")
        Me.BCs02r33_2r04.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r04.Name = "BCs02r33_2r04"
        Me.BCs02r33_2r04.Properties.Caption = resources.GetString("BCs02r33_2r04.Properties.Caption")
        '
        'BCs02r33_2r03
        '
        Me.BCs02r33_2r03.EnterIndex = 0
        Me.BCs02r33_2r03.EnterStop = False
        Me.BCs02r33_2r03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r03, "BCs02r33_2r03")
        Me.BCs02r33_2r03.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r03.Name = "BCs02r33_2r03"
        Me.BCs02r33_2r03.Properties.Caption = resources.GetString("BCs02r33_2r03.Properties.Caption")
        '
        'BCs02r33_2r02
        '
        Me.BCs02r33_2r02.EnterIndex = 0
        Me.BCs02r33_2r02.EnterStop = False
        Me.BCs02r33_2r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2r02, "BCs02r33_2r02")
        Me.BCs02r33_2r02.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2r02.Name = "BCs02r33_2r02"
        Me.BCs02r33_2r02.Properties.Caption = resources.GetString("BCs02r33_2r02.Properties.Caption")
        '
        'BCs02r33_2R01
        '
        Me.BCs02r33_2R01.EnterIndex = 0
        Me.BCs02r33_2R01.EnterStop = False
        Me.BCs02r33_2R01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2R01, "BCs02r33_2R01")
        Me.BCs02r33_2R01.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2R01.Name = "BCs02r33_2R01"
        Me.BCs02r33_2R01.Properties.Caption = resources.GetString("BCs02r33_2R01.Properties.Caption")
        '
        'BCs02r33_2rok
        '
        Me.BCs02r33_2rok.EnterIndex = 0
        Me.BCs02r33_2rok.EnterStop = False
        Me.BCs02r33_2rok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_2rok, "BCs02r33_2rok")
        Me.BCs02r33_2rok.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_2rok.Name = "BCs02r33_2rok"
        Me.BCs02r33_2rok.Properties.Caption = resources.GetString("BCs02r33_2rok.Properties.Caption")
        '
        'BTs02r33_2meno
        '
        Me.BTs02r33_2meno.EnterIndex = 0
        Me.BTs02r33_2meno.EnterStop = False
        Me.BTs02r33_2meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_2meno, "BTs02r33_2meno")
        Me.BTs02r33_2meno.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_2meno.Name = "BTs02r33_2meno"
        Me.BTs02r33_2meno.NoUpAndDown = True
        Me.BTs02r33_2meno.ReadOnlyKeepNormalColors = True
        '
        'BTs02r33_2RcZa
        '
        Me.BTs02r33_2RcZa.EnterIndex = 0
        Me.BTs02r33_2RcZa.EnterStop = False
        Me.BTs02r33_2RcZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_2RcZa, "BTs02r33_2RcZa")
        Me.BTs02r33_2RcZa.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_2RcZa.Name = "BTs02r33_2RcZa"
        Me.BTs02r33_2RcZa.NoUpAndDown = True
        Me.BTs02r33_2RcZa.ReadOnlyKeepNormalColors = True
        '
        'BTs02r33_2RcPred
        '
        Me.BTs02r33_2RcPred.EnterIndex = 0
        Me.BTs02r33_2RcPred.EnterStop = False
        Me.BTs02r33_2RcPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_2RcPred, "BTs02r33_2RcPred")
        Me.BTs02r33_2RcPred.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_2RcPred.Name = "BTs02r33_2RcPred"
        Me.BTs02r33_2RcPred.NoUpAndDown = True
        Me.BTs02r33_2RcPred.ReadOnlyKeepNormalColors = True
        '
        'BCs02r33_1r12
        '
        Me.BCs02r33_1r12.EnterIndex = 0
        Me.BCs02r33_1r12.EnterStop = False
        Me.BCs02r33_1r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r12, "BCs02r33_1r12")
        Me.BCs02r33_1r12.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r12.Name = "BCs02r33_1r12"
        Me.BCs02r33_1r12.Properties.Caption = resources.GetString("BCs02r33_1r12.Properties.Caption")
        '
        'BCs02r33_1r11
        '
        Me.BCs02r33_1r11.EnterIndex = 0
        Me.BCs02r33_1r11.EnterStop = False
        Me.BCs02r33_1r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r11, "BCs02r33_1r11")
        Me.BCs02r33_1r11.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r11.Name = "BCs02r33_1r11"
        Me.BCs02r33_1r11.Properties.Caption = resources.GetString("BCs02r33_1r11.Properties.Caption")
        '
        'BCs02r33_1r10
        '
        Me.BCs02r33_1r10.EnterIndex = 0
        Me.BCs02r33_1r10.EnterStop = False
        Me.BCs02r33_1r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r10, "BCs02r33_1r10")
        Me.BCs02r33_1r10.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r10.Name = "BCs02r33_1r10"
        Me.BCs02r33_1r10.Properties.Caption = resources.GetString("BCs02r33_1r10.Properties.Caption")
        '
        'BCs02r33_1r09
        '
        Me.BCs02r33_1r09.EnterIndex = 0
        Me.BCs02r33_1r09.EnterStop = False
        Me.BCs02r33_1r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r09, "BCs02r33_1r09")
        Me.BCs02r33_1r09.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r09.Name = "BCs02r33_1r09"
        Me.BCs02r33_1r09.Properties.Caption = resources.GetString("BCs02r33_1r09.Properties.Caption")
        '
        'BCs02r33_1r08
        '
        Me.BCs02r33_1r08.EnterIndex = 0
        Me.BCs02r33_1r08.EnterStop = False
        Me.BCs02r33_1r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r08, "BCs02r33_1r08")
        Me.BCs02r33_1r08.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r08.Name = "BCs02r33_1r08"
        Me.BCs02r33_1r08.Properties.Caption = resources.GetString("BCs02r33_1r08.Properties.Caption")
        '
        'BCs02r33_1r07
        '
        Me.BCs02r33_1r07.EnterIndex = 0
        Me.BCs02r33_1r07.EnterStop = False
        Me.BCs02r33_1r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r07, "BCs02r33_1r07")
        Me.BCs02r33_1r07.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r07.Name = "BCs02r33_1r07"
        Me.BCs02r33_1r07.Properties.Caption = resources.GetString("BCs02r33_1r07.Properties.Caption")
        '
        'BCs02r33_1r06
        '
        Me.BCs02r33_1r06.EnterIndex = 0
        Me.BCs02r33_1r06.EnterStop = False
        Me.BCs02r33_1r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r06, "BCs02r33_1r06")
        Me.BCs02r33_1r06.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r06.Name = "BCs02r33_1r06"
        Me.BCs02r33_1r06.Properties.Caption = resources.GetString("BCs02r33_1r06.Properties.Caption")
        '
        'BCs02r33_1r05
        '
        Me.BCs02r33_1r05.EnterIndex = 0
        Me.BCs02r33_1r05.EnterStop = False
        Me.BCs02r33_1r05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r05, "BCs02r33_1r05")
        Me.BCs02r33_1r05.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r05.Name = "BCs02r33_1r05"
        Me.BCs02r33_1r05.Properties.Caption = resources.GetString("BCs02r33_1r05.Properties.Caption")
        '
        'BCs02r33_1r04
        '
        Me.BCs02r33_1r04.EnterIndex = 0
        Me.BCs02r33_1r04.EnterStop = False
        Me.BCs02r33_1r04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r04, "BCs02r33_1r04")
        Me.BCs02r33_1r04.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r04.Name = "BCs02r33_1r04"
        Me.BCs02r33_1r04.Properties.Caption = resources.GetString("BCs02r33_1r04.Properties.Caption")
        '
        'BCs02r33_1r03
        '
        Me.BCs02r33_1r03.EnterIndex = 0
        Me.BCs02r33_1r03.EnterStop = False
        Me.BCs02r33_1r03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r03, "BCs02r33_1r03")
        Me.BCs02r33_1r03.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r03.Name = "BCs02r33_1r03"
        Me.BCs02r33_1r03.Properties.Caption = resources.GetString("BCs02r33_1r03.Properties.Caption")
        '
        'BCs02r33_1r02
        '
        Me.BCs02r33_1r02.EnterIndex = 0
        Me.BCs02r33_1r02.EnterStop = False
        Me.BCs02r33_1r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1r02, "BCs02r33_1r02")
        Me.BCs02r33_1r02.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1r02.Name = "BCs02r33_1r02"
        Me.BCs02r33_1r02.Properties.Caption = resources.GetString("BCs02r33_1r02.Properties.Caption")
        '
        'BCs02r33_1R01
        '
        Me.BCs02r33_1R01.EnterIndex = 0
        Me.BCs02r33_1R01.EnterStop = False
        Me.BCs02r33_1R01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1R01, "BCs02r33_1R01")
        Me.BCs02r33_1R01.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1R01.Name = "BCs02r33_1R01"
        Me.BCs02r33_1R01.Properties.Caption = resources.GetString("BCs02r33_1R01.Properties.Caption")
        '
        'BCs02r33_1rok
        '
        Me.BCs02r33_1rok.EnterIndex = 0
        Me.BCs02r33_1rok.EnterStop = False
        Me.BCs02r33_1rok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r33_1rok, "BCs02r33_1rok")
        Me.BCs02r33_1rok.MenuManager = Me.BarManagerEdit
        Me.BCs02r33_1rok.Name = "BCs02r33_1rok"
        Me.BCs02r33_1rok.Properties.Caption = resources.GetString("BCs02r33_1rok.Properties.Caption")
        '
        'BTs02r33_1meno
        '
        Me.BTs02r33_1meno.EnterIndex = 0
        Me.BTs02r33_1meno.EnterStop = False
        Me.BTs02r33_1meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_1meno, "BTs02r33_1meno")
        Me.BTs02r33_1meno.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_1meno.Name = "BTs02r33_1meno"
        Me.BTs02r33_1meno.NoUpAndDown = True
        Me.BTs02r33_1meno.ReadOnlyKeepNormalColors = True
        '
        'BTs02r33_1RcZa
        '
        Me.BTs02r33_1RcZa.EnterIndex = 0
        Me.BTs02r33_1RcZa.EnterStop = False
        Me.BTs02r33_1RcZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_1RcZa, "BTs02r33_1RcZa")
        Me.BTs02r33_1RcZa.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_1RcZa.Name = "BTs02r33_1RcZa"
        Me.BTs02r33_1RcZa.NoUpAndDown = True
        Me.BTs02r33_1RcZa.ReadOnlyKeepNormalColors = True
        '
        'BTs02r33_1RcPred
        '
        Me.BTs02r33_1RcPred.EnterIndex = 0
        Me.BTs02r33_1RcPred.EnterStop = False
        Me.BTs02r33_1RcPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r33_1RcPred, "BTs02r33_1RcPred")
        Me.BTs02r33_1RcPred.MenuManager = Me.BarManagerEdit
        Me.BTs02r33_1RcPred.Name = "BTs02r33_1RcPred"
        Me.BTs02r33_1RcPred.NoUpAndDown = True
        Me.BTs02r33_1RcPred.ReadOnlyKeepNormalColors = True
        '
        'BTs02r31manzelRCza
        '
        Me.BTs02r31manzelRCza.EnterIndex = 0
        Me.BTs02r31manzelRCza.EnterStop = False
        Me.BTs02r31manzelRCza.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r31manzelRCza, "BTs02r31manzelRCza")
        Me.BTs02r31manzelRCza.MenuManager = Me.BarManagerEdit
        Me.BTs02r31manzelRCza.Name = "BTs02r31manzelRCza"
        Me.BTs02r31manzelRCza.NoUpAndDown = True
        Me.BTs02r31manzelRCza.ReadOnlyKeepNormalColors = True
        '
        'BTs02r31manzelRC
        '
        Me.BTs02r31manzelRC.EnterIndex = 0
        Me.BTs02r31manzelRC.EnterStop = False
        Me.BTs02r31manzelRC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r31manzelRC, "BTs02r31manzelRC")
        Me.BTs02r31manzelRC.MenuManager = Me.BarManagerEdit
        Me.BTs02r31manzelRC.Name = "BTs02r31manzelRC"
        Me.BTs02r31manzelRC.NoUpAndDown = True
        Me.BTs02r31manzelRC.ReadOnlyKeepNormalColors = True
        '
        'BTs02r31manzelMeno
        '
        Me.BTs02r31manzelMeno.EnterIndex = 0
        Me.BTs02r31manzelMeno.EnterStop = False
        Me.BTs02r31manzelMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02r31manzelMeno, "BTs02r31manzelMeno")
        Me.BTs02r31manzelMeno.MenuManager = Me.BarManagerEdit
        Me.BTs02r31manzelMeno.Name = "BTs02r31manzelMeno"
        Me.BTs02r31manzelMeno.NoUpAndDown = True
        Me.BTs02r31manzelMeno.ReadOnlyKeepNormalColors = True
        '
        'BCs02r32manzelUplatnujem
        '
        Me.BCs02r32manzelUplatnujem.EnterIndex = 0
        Me.BCs02r32manzelUplatnujem.EnterStop = False
        Me.BCs02r32manzelUplatnujem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r32manzelUplatnujem, "BCs02r32manzelUplatnujem")
        Me.BCs02r32manzelUplatnujem.MenuManager = Me.BarManagerEdit
        Me.BCs02r32manzelUplatnujem.Name = "BCs02r32manzelUplatnujem"
        Me.BCs02r32manzelUplatnujem.Properties.Caption = resources.GetString("BCs02r32manzelUplatnujem.Properties.Caption")
        '
        'BCs02r29poberalDochodok
        '
        Me.BCs02r29poberalDochodok.EnterIndex = 0
        Me.BCs02r29poberalDochodok.EnterStop = False
        Me.BCs02r29poberalDochodok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r29poberalDochodok, "BCs02r29poberalDochodok")
        Me.BCs02r29poberalDochodok.MenuManager = Me.BarManagerEdit
        Me.BCs02r29poberalDochodok.Name = "BCs02r29poberalDochodok"
        Me.BCs02r29poberalDochodok.Properties.Caption = resources.GetString("BCs02r29poberalDochodok.Properties.Caption")
        '
        'BCs02r30sumaDochodku
        '
        Me.BCs02r30sumaDochodku.EnterIndex = 0
        Me.BCs02r30sumaDochodku.EnterStop = False
        Me.BCs02r30sumaDochodku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r30sumaDochodku, "BCs02r30sumaDochodku")
        Me.BCs02r30sumaDochodku.MenuManager = Me.BarManagerEdit
        Me.BCs02r30sumaDochodku.Name = "BCs02r30sumaDochodku"
        Me.BCs02r30sumaDochodku.NemenitDisabledColor = False
        Me.BCs02r30sumaDochodku.NezobrazovatKalkulacku = True
        Me.BCs02r30sumaDochodku.NezobrazovatNulu = False
        Me.BCs02r30sumaDochodku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r30sumaDochodku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r30sumaDochodku.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r34azakladDane
        '
        Me.BCs02r34azakladDane.EnterIndex = 0
        Me.BCs02r34azakladDane.EnterStop = False
        Me.BCs02r34azakladDane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r34azakladDane, "BCs02r34azakladDane")
        Me.BCs02r34azakladDane.MenuManager = Me.BarManagerEdit
        Me.BCs02r34azakladDane.Name = "BCs02r34azakladDane"
        Me.BCs02r34azakladDane.NemenitDisabledColor = False
        Me.BCs02r34azakladDane.NezobrazovatKalkulacku = True
        Me.BCs02r34azakladDane.NezobrazovatNulu = False
        Me.BCs02r34azakladDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r34azakladDane.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r34azakladDane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r32manzelMesiace
        '
        Me.BCs02r32manzelMesiace.EnterIndex = 0
        Me.BCs02r32manzelMesiace.EnterStop = False
        Me.BCs02r32manzelMesiace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r32manzelMesiace, "BCs02r32manzelMesiace")
        Me.BCs02r32manzelMesiace.MenuManager = Me.BarManagerEdit
        Me.BCs02r32manzelMesiace.Name = "BCs02r32manzelMesiace"
        Me.BCs02r32manzelMesiace.NemenitDisabledColor = False
        Me.BCs02r32manzelMesiace.NezobrazovatKalkulacku = True
        Me.BCs02r32manzelMesiace.NezobrazovatNulu = False
        Me.BCs02r32manzelMesiace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r32manzelMesiace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r32manzelMesiace.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r32manzelPrijmy
        '
        Me.BCs02r32manzelPrijmy.EnterIndex = 0
        Me.BCs02r32manzelPrijmy.EnterStop = False
        Me.BCs02r32manzelPrijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r32manzelPrijmy, "BCs02r32manzelPrijmy")
        Me.BCs02r32manzelPrijmy.MenuManager = Me.BarManagerEdit
        Me.BCs02r32manzelPrijmy.Name = "BCs02r32manzelPrijmy"
        Me.BCs02r32manzelPrijmy.NemenitDisabledColor = False
        Me.BCs02r32manzelPrijmy.NezobrazovatKalkulacku = True
        Me.BCs02r32manzelPrijmy.NezobrazovatNulu = False
        Me.BCs02r32manzelPrijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r32manzelPrijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r32manzelPrijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs02dic
        '
        Me.BTs02dic.EnterIndex = 0
        Me.BTs02dic.EnterStop = False
        Me.BTs02dic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02dic, "BTs02dic")
        Me.BTs02dic.MenuManager = Me.BarManagerEdit
        Me.BTs02dic.Name = "BTs02dic"
        Me.BTs02dic.NoUpAndDown = True
        Me.BTs02dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources._2
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.BD_s01_r12_tin)
        Me.XtraScrollableControl1.Controls.Add(Me.BT_s01_r12_do)
        Me.XtraScrollableControl1.Controls.Add(Me.BT_s01_r12_od)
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
        '
        'BD_s01_r12_tin
        '
        Me.BD_s01_r12_tin.EnterIndex = 0
        Me.BD_s01_r12_tin.EnterStop = False
        Me.BD_s01_r12_tin.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BD_s01_r12_tin, "BD_s01_r12_tin")
        Me.BD_s01_r12_tin.MenuManager = Me.BarManagerEdit
        Me.BD_s01_r12_tin.Name = "BD_s01_r12_tin"
        Me.BD_s01_r12_tin.NoUpAndDown = True
        Me.BD_s01_r12_tin.ReadOnlyKeepNormalColors = True
        '
        'BT_s01_r12_do
        '
        resources.ApplyResources(Me.BT_s01_r12_do, "BT_s01_r12_do")
        Me.BT_s01_r12_do.EnterIndex = 0
        Me.BT_s01_r12_do.EnterStop = False
        Me.BT_s01_r12_do.HodnotaAutomatickyPamatat = False
        Me.BT_s01_r12_do.MenuManager = Me.BarManagerEdit
        Me.BT_s01_r12_do.Name = "BT_s01_r12_do"
        Me.BT_s01_r12_do.NoUpAndDown = True
        Me.BT_s01_r12_do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BT_s01_r12_do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BT_s01_r12_do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BT_s01_r12_do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BT_s01_r12_do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BT_s01_r12_do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BT_s01_r12_od
        '
        resources.ApplyResources(Me.BT_s01_r12_od, "BT_s01_r12_od")
        Me.BT_s01_r12_od.EnterIndex = 0
        Me.BT_s01_r12_od.EnterStop = False
        Me.BT_s01_r12_od.HodnotaAutomatickyPamatat = False
        Me.BT_s01_r12_od.MenuManager = Me.BarManagerEdit
        Me.BT_s01_r12_od.Name = "BT_s01_r12_od"
        Me.BT_s01_r12_od.NoUpAndDown = True
        Me.BT_s01_r12_od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BT_s01_r12_od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BT_s01_r12_od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BT_s01_r12_od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BT_s01_r12_od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BT_s01_r12_od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BTs01r21rodneCisloZa
        '
        Me.BTs01r21rodneCisloZa.EnterIndex = 0
        Me.BTs01r21rodneCisloZa.EnterStop = False
        Me.BTs01r21rodneCisloZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r21rodneCisloZa, "BTs01r21rodneCisloZa")
        Me.BTs01r21rodneCisloZa.MenuManager = Me.BarManagerEdit
        Me.BTs01r21rodneCisloZa.Name = "BTs01r21rodneCisloZa"
        Me.BTs01r21rodneCisloZa.NoUpAndDown = True
        Me.BTs01r21rodneCisloZa.ReadOnlyKeepNormalColors = True
        '
        'BTs01r26stat
        '
        Me.BTs01r26stat.EnterIndex = 0
        Me.BTs01r26stat.EnterStop = False
        Me.BTs01r26stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r26stat, "BTs01r26stat")
        Me.BTs01r26stat.MenuManager = Me.BarManagerEdit
        Me.BTs01r26stat.Name = "BTs01r26stat"
        Me.BTs01r26stat.NoUpAndDown = True
        Me.BTs01r26stat.ReadOnlyKeepNormalColors = True
        '
        'BTs01r22ulica
        '
        Me.BTs01r22ulica.EnterIndex = 0
        Me.BTs01r22ulica.EnterStop = False
        Me.BTs01r22ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r22ulica, "BTs01r22ulica")
        Me.BTs01r22ulica.MenuManager = Me.BarManagerEdit
        Me.BTs01r22ulica.Name = "BTs01r22ulica"
        Me.BTs01r22ulica.NoUpAndDown = True
        Me.BTs01r22ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs01r21rodneCislo
        '
        Me.BTs01r21rodneCislo.EnterIndex = 0
        Me.BTs01r21rodneCislo.EnterStop = False
        Me.BTs01r21rodneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r21rodneCislo, "BTs01r21rodneCislo")
        Me.BTs01r21rodneCislo.MenuManager = Me.BarManagerEdit
        Me.BTs01r21rodneCislo.Name = "BTs01r21rodneCislo"
        Me.BTs01r21rodneCislo.NoUpAndDown = True
        Me.BTs01r21rodneCislo.ReadOnlyKeepNormalColors = True
        '
        'BTs01r20titulZa
        '
        Me.BTs01r20titulZa.EnterIndex = 0
        Me.BTs01r20titulZa.EnterStop = False
        Me.BTs01r20titulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r20titulZa, "BTs01r20titulZa")
        Me.BTs01r20titulZa.MenuManager = Me.BarManagerEdit
        Me.BTs01r20titulZa.Name = "BTs01r20titulZa"
        Me.BTs01r20titulZa.NoUpAndDown = True
        Me.BTs01r20titulZa.ReadOnlyKeepNormalColors = True
        '
        'BTs01r20titulPred
        '
        Me.BTs01r20titulPred.EnterIndex = 0
        Me.BTs01r20titulPred.EnterStop = False
        Me.BTs01r20titulPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r20titulPred, "BTs01r20titulPred")
        Me.BTs01r20titulPred.MenuManager = Me.BarManagerEdit
        Me.BTs01r20titulPred.Name = "BTs01r20titulPred"
        Me.BTs01r20titulPred.NoUpAndDown = True
        Me.BTs01r20titulPred.ReadOnlyKeepNormalColors = True
        '
        'BTs01r19meno
        '
        Me.BTs01r19meno.EnterIndex = 0
        Me.BTs01r19meno.EnterStop = False
        Me.BTs01r19meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r19meno, "BTs01r19meno")
        Me.BTs01r19meno.MenuManager = Me.BarManagerEdit
        Me.BTs01r19meno.Name = "BTs01r19meno"
        Me.BTs01r19meno.NoUpAndDown = True
        Me.BTs01r19meno.ReadOnlyKeepNormalColors = True
        '
        'BTs01r16psc
        '
        Me.BTs01r16psc.EnterIndex = 0
        Me.BTs01r16psc.EnterStop = False
        Me.BTs01r16psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r16psc, "BTs01r16psc")
        Me.BTs01r16psc.MenuManager = Me.BarManagerEdit
        Me.BTs01r16psc.Name = "BTs01r16psc"
        Me.BTs01r16psc.NoUpAndDown = True
        Me.BTs01r16psc.ReadOnlyKeepNormalColors = True
        '
        'BTs01r17obec
        '
        Me.BTs01r17obec.EnterIndex = 0
        Me.BTs01r17obec.EnterStop = False
        Me.BTs01r17obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r17obec, "BTs01r17obec")
        Me.BTs01r17obec.MenuManager = Me.BarManagerEdit
        Me.BTs01r17obec.Name = "BTs01r17obec"
        Me.BTs01r17obec.NoUpAndDown = True
        Me.BTs01r17obec.ReadOnlyKeepNormalColors = True
        '
        'BChs01_nerezident
        '
        Me.BChs01_nerezident.EnterIndex = 0
        Me.BChs01_nerezident.EnterStop = False
        Me.BChs01_nerezident.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_nerezident, "BChs01_nerezident")
        Me.BChs01_nerezident.MenuManager = Me.BarManagerEdit
        Me.BChs01_nerezident.Name = "BChs01_nerezident"
        Me.BChs01_nerezident.Properties.Caption = resources.GetString("BChs01_nerezident.Properties.Caption")
        '
        'BTs01r06TitulZa
        '
        Me.BTs01r06TitulZa.EnterIndex = 0
        Me.BTs01r06TitulZa.EnterStop = False
        Me.BTs01r06TitulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r06TitulZa, "BTs01r06TitulZa")
        Me.BTs01r06TitulZa.MenuManager = Me.BarManagerEdit
        Me.BTs01r06TitulZa.Name = "BTs01r06TitulZa"
        Me.BTs01r06TitulZa.NoUpAndDown = True
        Me.BTs01r06TitulZa.ReadOnlyKeepNormalColors = True
        '
        'BTs01r06TitulPred
        '
        Me.BTs01r06TitulPred.EnterIndex = 0
        Me.BTs01r06TitulPred.EnterStop = False
        Me.BTs01r06TitulPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r06TitulPred, "BTs01r06TitulPred")
        Me.BTs01r06TitulPred.MenuManager = Me.BarManagerEdit
        Me.BTs01r06TitulPred.Name = "BTs01r06TitulPred"
        Me.BTs01r06TitulPred.NoUpAndDown = True
        Me.BTs01r06TitulPred.ReadOnlyKeepNormalColors = True
        '
        'BTs01r05Meno
        '
        Me.BTs01r05Meno.EnterIndex = 0
        Me.BTs01r05Meno.EnterStop = False
        Me.BTs01r05Meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r05Meno, "BTs01r05Meno")
        Me.BTs01r05Meno.MenuManager = Me.BarManagerEdit
        Me.BTs01r05Meno.Name = "BTs01r05Meno"
        Me.BTs01r05Meno.NoUpAndDown = True
        Me.BTs01r05Meno.ReadOnlyKeepNormalColors = True
        '
        'BChs01_prepojenie
        '
        Me.BChs01_prepojenie.EnterIndex = 0
        Me.BChs01_prepojenie.EnterStop = False
        Me.BChs01_prepojenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_prepojenie, "BChs01_prepojenie")
        Me.BChs01_prepojenie.MenuManager = Me.BarManagerEdit
        Me.BChs01_prepojenie.Name = "BChs01_prepojenie"
        Me.BChs01_prepojenie.Properties.Caption = resources.GetString("BChs01_prepojenie.Properties.Caption")
        '
        'BTs01r24psc
        '
        Me.BTs01r24psc.EnterIndex = 0
        Me.BTs01r24psc.EnterStop = False
        Me.BTs01r24psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r24psc, "BTs01r24psc")
        Me.BTs01r24psc.MenuManager = Me.BarManagerEdit
        Me.BTs01r24psc.Name = "BTs01r24psc"
        Me.BTs01r24psc.NoUpAndDown = True
        Me.BTs01r24psc.ReadOnlyKeepNormalColors = True
        '
        'BTs01R23supisneCislo
        '
        Me.BTs01R23supisneCislo.EnterIndex = 0
        Me.BTs01R23supisneCislo.EnterStop = False
        Me.BTs01R23supisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R23supisneCislo, "BTs01R23supisneCislo")
        Me.BTs01R23supisneCislo.MenuManager = Me.BarManagerEdit
        Me.BTs01R23supisneCislo.Name = "BTs01R23supisneCislo"
        Me.BTs01R23supisneCislo.NoUpAndDown = True
        Me.BTs01R23supisneCislo.ReadOnlyKeepNormalColors = True
        '
        'BTs01R25obec
        '
        Me.BTs01R25obec.EnterIndex = 0
        Me.BTs01R25obec.EnterStop = False
        Me.BTs01R25obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R25obec, "BTs01R25obec")
        Me.BTs01R25obec.MenuManager = Me.BarManagerEdit
        Me.BTs01R25obec.Name = "BTs01R25obec"
        Me.BTs01R25obec.NoUpAndDown = True
        Me.BTs01R25obec.ReadOnlyKeepNormalColors = True
        '
        'BTs01r18priezvisko
        '
        Me.BTs01r18priezvisko.EnterIndex = 0
        Me.BTs01r18priezvisko.EnterStop = False
        Me.BTs01r18priezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r18priezvisko, "BTs01r18priezvisko")
        Me.BTs01r18priezvisko.MenuManager = Me.BarManagerEdit
        Me.BTs01r18priezvisko.Name = "BTs01r18priezvisko"
        Me.BTs01r18priezvisko.NoUpAndDown = True
        Me.BTs01r18priezvisko.ReadOnlyKeepNormalColors = True
        '
        'BTs01r03HlavnaCinnost
        '
        Me.BTs01r03HlavnaCinnost.EnterIndex = 0
        Me.BTs01r03HlavnaCinnost.EnterStop = False
        Me.BTs01r03HlavnaCinnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r03HlavnaCinnost, "BTs01r03HlavnaCinnost")
        Me.BTs01r03HlavnaCinnost.MenuManager = Me.BarManagerEdit
        Me.BTs01r03HlavnaCinnost.Name = "BTs01r03HlavnaCinnost"
        Me.BTs01r03HlavnaCinnost.NoUpAndDown = True
        Me.BTs01r03HlavnaCinnost.ReadOnlyKeepNormalColors = True
        '
        'BTs01r15supisneCislo
        '
        Me.BTs01r15supisneCislo.EnterIndex = 0
        Me.BTs01r15supisneCislo.EnterStop = False
        Me.BTs01r15supisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r15supisneCislo, "BTs01r15supisneCislo")
        Me.BTs01r15supisneCislo.MenuManager = Me.BarManagerEdit
        Me.BTs01r15supisneCislo.Name = "BTs01r15supisneCislo"
        Me.BTs01r15supisneCislo.NoUpAndDown = True
        Me.BTs01r15supisneCislo.ReadOnlyKeepNormalColors = True
        '
        'BTs01r14ulica
        '
        Me.BTs01r14ulica.EnterIndex = 0
        Me.BTs01r14ulica.EnterStop = False
        Me.BTs01r14ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r14ulica, "BTs01r14ulica")
        Me.BTs01r14ulica.MenuManager = Me.BarManagerEdit
        Me.BTs01r14ulica.Name = "BTs01r14ulica"
        Me.BTs01r14ulica.NoUpAndDown = True
        Me.BTs01r14ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs01R09psc
        '
        Me.BTs01R09psc.EnterIndex = 0
        Me.BTs01R09psc.EnterStop = False
        Me.BTs01R09psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R09psc, "BTs01R09psc")
        Me.BTs01R09psc.MenuManager = Me.BarManagerEdit
        Me.BTs01R09psc.Name = "BTs01R09psc"
        Me.BTs01R09psc.NoUpAndDown = True
    End Sub

End Class
End Namespace
