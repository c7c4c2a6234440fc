Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        XtraScrollableControl1.Controls.Add(BTs01r21rodneCislo)
        XtraScrollableControl1.Controls.Add(BTs01r20titulZa)
        XtraScrollableControl1.Controls.Add(BTs01r20titulPred)
        XtraScrollableControl1.Controls.Add(BTs01r19meno)
        XtraScrollableControl1.Controls.Add(BTs01r16psc)
        XtraScrollableControl1.Controls.Add(BTs01r17obec)
        XtraScrollableControl1.Controls.Add(BChs01_nerezident)
        XtraScrollableControl1.Controls.Add(BTs01r06TitulZa)
        XtraScrollableControl1.Controls.Add(BTs01r06TitulPred)
        XtraScrollableControl1.Controls.Add(BTs01r05Meno)
        XtraScrollableControl1.Controls.Add(BChs01_prepojenie)
        XtraScrollableControl1.Controls.Add(BTs01r24psc)
        XtraScrollableControl1.Controls.Add(BTs01R23supisneCislo)
        XtraScrollableControl1.Controls.Add(BTs01R25obec)
        XtraScrollableControl1.Controls.Add(BTs01r18priezvisko)
        XtraScrollableControl1.Controls.Add(BTs01r03HlavnaCinnost)
        XtraScrollableControl1.Controls.Add(BTs01r15supisneCislo)
        XtraScrollableControl1.Controls.Add(BTs01r14ulica)
        XtraScrollableControl1.Controls.Add(BTs01R09psc)
        XtraScrollableControl1.Controls.Add(BTs01R08supisneCislo)
        XtraScrollableControl1.Controls.Add(BTs01r11stat)
        XtraScrollableControl1.Controls.Add(BTs01r10obecDanovnika)
        XtraScrollableControl1.Controls.Add(BTs01r07ulica)
        XtraScrollableControl1.Controls.Add(BTs01r04priezvisko)
        XtraScrollableControl1.Controls.Add(BTextEditS01R03SkNaceStr)
        XtraScrollableControl1.Controls.Add(BTextEditRokPriznania)
        XtraScrollableControl1.Controls.Add(BCheckEditDruhDPdod)
        XtraScrollableControl1.Controls.Add(BCheckEditDruhDPopr)
        XtraScrollableControl1.Controls.Add(BDateEditDatumPriznaniaDodat)
        XtraScrollableControl1.Controls.Add(BTextEditS01R01DIC)
        XtraScrollableControl1.Controls.Add(BDateEditS01r02datumNarodenia)
        XtraScrollableControl1.Controls.Add(BCheckEditDruhDP1)
        XtraScrollableControl1.Controls.Add(PictureBox1)
        resources.ApplyResources(XtraScrollableControl1, "XtraScrollableControl1")
        XtraScrollableControl1.Name = "XtraScrollableControl1"
        '
        'BD_s01_r12_tin
        '
        BD_s01_r12_tin.EnterIndex = 0
        BD_s01_r12_tin.EnterStop = False
        BD_s01_r12_tin.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BD_s01_r12_tin, "BD_s01_r12_tin")
        BD_s01_r12_tin.MenuManager = Me.BarManagerEdit
        BD_s01_r12_tin.Name = "BD_s01_r12_tin"
        BD_s01_r12_tin.NoUpAndDown = True
        BD_s01_r12_tin.ReadOnlyKeepNormalColors = True
        '
        'BT_s01_r12_do
        '
        resources.ApplyResources(BT_s01_r12_do, "BT_s01_r12_do")
        BT_s01_r12_do.EnterIndex = 0
        BT_s01_r12_do.EnterStop = False
        BT_s01_r12_do.HodnotaAutomatickyPamatat = False
        BT_s01_r12_do.MenuManager = Me.BarManagerEdit
        BT_s01_r12_do.Name = "BT_s01_r12_do"
        BT_s01_r12_do.NoUpAndDown = True
        BT_s01_r12_do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BT_s01_r12_do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BT_s01_r12_do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BT_s01_r12_do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BT_s01_r12_do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BT_s01_r12_do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BT_s01_r12_od
        '
        resources.ApplyResources(BT_s01_r12_od, "BT_s01_r12_od")
        BT_s01_r12_od.EnterIndex = 0
        BT_s01_r12_od.EnterStop = False
        BT_s01_r12_od.HodnotaAutomatickyPamatat = False
        BT_s01_r12_od.MenuManager = Me.BarManagerEdit
        BT_s01_r12_od.Name = "BT_s01_r12_od"
        BT_s01_r12_od.NoUpAndDown = True
        BT_s01_r12_od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BT_s01_r12_od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BT_s01_r12_od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BT_s01_r12_od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BT_s01_r12_od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BT_s01_r12_od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BTs01r21rodneCisloZa
        '
        BTs01r21rodneCisloZa.EnterIndex = 0
        BTs01r21rodneCisloZa.EnterStop = False
        BTs01r21rodneCisloZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r21rodneCisloZa, "BTs01r21rodneCisloZa")
        BTs01r21rodneCisloZa.MenuManager = Me.BarManagerEdit
        BTs01r21rodneCisloZa.Name = "BTs01r21rodneCisloZa"
        BTs01r21rodneCisloZa.NoUpAndDown = True
        BTs01r21rodneCisloZa.ReadOnlyKeepNormalColors = True
        '
        'BTs01r26stat
        '
        BTs01r26stat.EnterIndex = 0
        BTs01r26stat.EnterStop = False
        BTs01r26stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r26stat, "BTs01r26stat")
        BTs01r26stat.MenuManager = Me.BarManagerEdit
        BTs01r26stat.Name = "BTs01r26stat"
        BTs01r26stat.NoUpAndDown = True
        BTs01r26stat.ReadOnlyKeepNormalColors = True
        '
        'BTs01r22ulica
        '
        BTs01r22ulica.EnterIndex = 0
        BTs01r22ulica.EnterStop = False
        BTs01r22ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r22ulica, "BTs01r22ulica")
        BTs01r22ulica.MenuManager = Me.BarManagerEdit
        BTs01r22ulica.Name = "BTs01r22ulica"
        BTs01r22ulica.NoUpAndDown = True
        BTs01r22ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs01r21rodneCislo
        '
        BTs01r21rodneCislo.EnterIndex = 0
        BTs01r21rodneCislo.EnterStop = False
        BTs01r21rodneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r21rodneCislo, "BTs01r21rodneCislo")
        BTs01r21rodneCislo.MenuManager = Me.BarManagerEdit
        BTs01r21rodneCislo.Name = "BTs01r21rodneCislo"
        BTs01r21rodneCislo.NoUpAndDown = True
        BTs01r21rodneCislo.ReadOnlyKeepNormalColors = True
        '
        'BTs01r20titulZa
        '
        BTs01r20titulZa.EnterIndex = 0
        BTs01r20titulZa.EnterStop = False
        BTs01r20titulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r20titulZa, "BTs01r20titulZa")
        BTs01r20titulZa.MenuManager = Me.BarManagerEdit
        BTs01r20titulZa.Name = "BTs01r20titulZa"
        BTs01r20titulZa.NoUpAndDown = True
        BTs01r20titulZa.ReadOnlyKeepNormalColors = True
        '
        'BTs01r20titulPred
        '
        BTs01r20titulPred.EnterIndex = 0
        BTs01r20titulPred.EnterStop = False
        BTs01r20titulPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r20titulPred, "BTs01r20titulPred")
        BTs01r20titulPred.MenuManager = Me.BarManagerEdit
        BTs01r20titulPred.Name = "BTs01r20titulPred"
        BTs01r20titulPred.NoUpAndDown = True
        BTs01r20titulPred.ReadOnlyKeepNormalColors = True
        '
        'BTs01r19meno
        '
        BTs01r19meno.EnterIndex = 0
        BTs01r19meno.EnterStop = False
        BTs01r19meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r19meno, "BTs01r19meno")
        BTs01r19meno.MenuManager = Me.BarManagerEdit
        BTs01r19meno.Name = "BTs01r19meno"
        BTs01r19meno.NoUpAndDown = True
        BTs01r19meno.ReadOnlyKeepNormalColors = True
        '
        'BTs01r16psc
        '
        BTs01r16psc.EnterIndex = 0
        BTs01r16psc.EnterStop = False
        BTs01r16psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r16psc, "BTs01r16psc")
        BTs01r16psc.MenuManager = Me.BarManagerEdit
        BTs01r16psc.Name = "BTs01r16psc"
        BTs01r16psc.NoUpAndDown = True
        BTs01r16psc.ReadOnlyKeepNormalColors = True
        '
        'BTs01r17obec
        '
        BTs01r17obec.EnterIndex = 0
        BTs01r17obec.EnterStop = False
        BTs01r17obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r17obec, "BTs01r17obec")
        BTs01r17obec.MenuManager = Me.BarManagerEdit
        BTs01r17obec.Name = "BTs01r17obec"
        BTs01r17obec.NoUpAndDown = True
        BTs01r17obec.ReadOnlyKeepNormalColors = True
        '
        'BChs01_nerezident
        '
        BChs01_nerezident.EnterIndex = 0
        BChs01_nerezident.EnterStop = False
        BChs01_nerezident.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BChs01_nerezident, "BChs01_nerezident")
        BChs01_nerezident.MenuManager = Me.BarManagerEdit
        BChs01_nerezident.Name = "BChs01_nerezident"
        BChs01_nerezident.Properties.Caption = resources.GetString("BChs01_nerezident.Properties.Caption")
        '
        'BTs01r06TitulZa
        '
        BTs01r06TitulZa.EnterIndex = 0
        BTs01r06TitulZa.EnterStop = False
        BTs01r06TitulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r06TitulZa, "BTs01r06TitulZa")
        BTs01r06TitulZa.MenuManager = Me.BarManagerEdit
        BTs01r06TitulZa.Name = "BTs01r06TitulZa"
        BTs01r06TitulZa.NoUpAndDown = True
        BTs01r06TitulZa.ReadOnlyKeepNormalColors = True
        '
        'BTs01r06TitulPred
        '
        BTs01r06TitulPred.EnterIndex = 0
        BTs01r06TitulPred.EnterStop = False
        BTs01r06TitulPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r06TitulPred, "BTs01r06TitulPred")
        BTs01r06TitulPred.MenuManager = Me.BarManagerEdit
        BTs01r06TitulPred.Name = "BTs01r06TitulPred"
        BTs01r06TitulPred.NoUpAndDown = True
        BTs01r06TitulPred.ReadOnlyKeepNormalColors = True
        '
        'BTs01r05Meno
        '
        BTs01r05Meno.EnterIndex = 0
        BTs01r05Meno.EnterStop = False
        BTs01r05Meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r05Meno, "BTs01r05Meno")
        BTs01r05Meno.MenuManager = Me.BarManagerEdit
        BTs01r05Meno.Name = "BTs01r05Meno"
        BTs01r05Meno.NoUpAndDown = True
        BTs01r05Meno.ReadOnlyKeepNormalColors = True
        '
        'BChs01_prepojenie
        '
        BChs01_prepojenie.EnterIndex = 0
        BChs01_prepojenie.EnterStop = False
        BChs01_prepojenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BChs01_prepojenie, "BChs01_prepojenie")
        BChs01_prepojenie.MenuManager = Me.BarManagerEdit
        BChs01_prepojenie.Name = "BChs01_prepojenie"
        BChs01_prepojenie.Properties.Caption = resources.GetString("BChs01_prepojenie.Properties.Caption")
        '
        'BTs01r24psc
        '
        BTs01r24psc.EnterIndex = 0
        BTs01r24psc.EnterStop = False
        BTs01r24psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r24psc, "BTs01r24psc")
        BTs01r24psc.MenuManager = Me.BarManagerEdit
        BTs01r24psc.Name = "BTs01r24psc"
        BTs01r24psc.NoUpAndDown = True
        BTs01r24psc.ReadOnlyKeepNormalColors = True
        '
        'BTs01R23supisneCislo
        '
        BTs01R23supisneCislo.EnterIndex = 0
        BTs01R23supisneCislo.EnterStop = False
        BTs01R23supisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01R23supisneCislo, "BTs01R23supisneCislo")
        BTs01R23supisneCislo.MenuManager = Me.BarManagerEdit
        BTs01R23supisneCislo.Name = "BTs01R23supisneCislo"
        BTs01R23supisneCislo.NoUpAndDown = True
        BTs01R23supisneCislo.ReadOnlyKeepNormalColors = True
        '
        'BTs01R25obec
        '
        BTs01R25obec.EnterIndex = 0
        BTs01R25obec.EnterStop = False
        BTs01R25obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01R25obec, "BTs01R25obec")
        BTs01R25obec.MenuManager = Me.BarManagerEdit
        BTs01R25obec.Name = "BTs01R25obec"
        BTs01R25obec.NoUpAndDown = True
        BTs01R25obec.ReadOnlyKeepNormalColors = True
        '
        'BTs01r18priezvisko
        '
        BTs01r18priezvisko.EnterIndex = 0
        BTs01r18priezvisko.EnterStop = False
        BTs01r18priezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r18priezvisko, "BTs01r18priezvisko")
        BTs01r18priezvisko.MenuManager = Me.BarManagerEdit
        BTs01r18priezvisko.Name = "BTs01r18priezvisko"
        BTs01r18priezvisko.NoUpAndDown = True
        BTs01r18priezvisko.ReadOnlyKeepNormalColors = True
        '
        'BTs01r03HlavnaCinnost
        '
        BTs01r03HlavnaCinnost.EnterIndex = 0
        BTs01r03HlavnaCinnost.EnterStop = False
        BTs01r03HlavnaCinnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r03HlavnaCinnost, "BTs01r03HlavnaCinnost")
        BTs01r03HlavnaCinnost.MenuManager = Me.BarManagerEdit
        BTs01r03HlavnaCinnost.Name = "BTs01r03HlavnaCinnost"
        BTs01r03HlavnaCinnost.NoUpAndDown = True
        BTs01r03HlavnaCinnost.ReadOnlyKeepNormalColors = True
        '
        'BTs01r15supisneCislo
        '
        BTs01r15supisneCislo.EnterIndex = 0
        BTs01r15supisneCislo.EnterStop = False
        BTs01r15supisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r15supisneCislo, "BTs01r15supisneCislo")
        BTs01r15supisneCislo.MenuManager = Me.BarManagerEdit
        BTs01r15supisneCislo.Name = "BTs01r15supisneCislo"
        BTs01r15supisneCislo.NoUpAndDown = True
        BTs01r15supisneCislo.ReadOnlyKeepNormalColors = True
        '
        'BTs01r14ulica
        '
        BTs01r14ulica.EnterIndex = 0
        BTs01r14ulica.EnterStop = False
        BTs01r14ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r14ulica, "BTs01r14ulica")
        BTs01r14ulica.MenuManager = Me.BarManagerEdit
        BTs01r14ulica.Name = "BTs01r14ulica"
        BTs01r14ulica.NoUpAndDown = True
        BTs01r14ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs01R09psc
        '
        BTs01R09psc.EnterIndex = 0
        BTs01R09psc.EnterStop = False
        BTs01R09psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01R09psc, "BTs01R09psc")
        BTs01R09psc.MenuManager = Me.BarManagerEdit
        BTs01R09psc.Name = "BTs01R09psc"
        BTs01R09psc.NoUpAndDown = True
        BTs01R09psc.ReadOnlyKeepNormalColors = True
        '
        'BTs01R08supisneCislo
        '
        BTs01R08supisneCislo.EnterIndex = 0
        BTs01R08supisneCislo.EnterStop = False
        BTs01R08supisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01R08supisneCislo, "BTs01R08supisneCislo")
        BTs01R08supisneCislo.MenuManager = Me.BarManagerEdit
        BTs01R08supisneCislo.Name = "BTs01R08supisneCislo"
        BTs01R08supisneCislo.NoUpAndDown = True
        BTs01R08supisneCislo.ReadOnlyKeepNormalColors = True
        '
        'BTs01r11stat
        '
        BTs01r11stat.EnterIndex = 0
        BTs01r11stat.EnterStop = False
        BTs01r11stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r11stat, "BTs01r11stat")
        BTs01r11stat.MenuManager = Me.BarManagerEdit
        BTs01r11stat.Name = "BTs01r11stat"
        BTs01r11stat.NoUpAndDown = True
        BTs01r11stat.ReadOnlyKeepNormalColors = True
        '
        'BTs01r10obecDanovnika
        '
        BTs01r10obecDanovnika.EnterIndex = 0
        BTs01r10obecDanovnika.EnterStop = False
        BTs01r10obecDanovnika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r10obecDanovnika, "BTs01r10obecDanovnika")
        BTs01r10obecDanovnika.MenuManager = Me.BarManagerEdit
        BTs01r10obecDanovnika.Name = "BTs01r10obecDanovnika"
        BTs01r10obecDanovnika.NoUpAndDown = True
        BTs01r10obecDanovnika.ReadOnlyKeepNormalColors = True
        '
        'BTs01r07ulica
        '
        BTs01r07ulica.EnterIndex = 0
        BTs01r07ulica.EnterStop = False
        BTs01r07ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r07ulica, "BTs01r07ulica")
        BTs01r07ulica.MenuManager = Me.BarManagerEdit
        BTs01r07ulica.Name = "BTs01r07ulica"
        BTs01r07ulica.NoUpAndDown = True
        BTs01r07ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs01r04priezvisko
        '
        BTs01r04priezvisko.EnterIndex = 0
        BTs01r04priezvisko.EnterStop = False
        BTs01r04priezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTs01r04priezvisko, "BTs01r04priezvisko")
        BTs01r04priezvisko.MenuManager = Me.BarManagerEdit
        BTs01r04priezvisko.Name = "BTs01r04priezvisko"
        BTs01r04priezvisko.NoUpAndDown = True
        BTs01r04priezvisko.ReadOnlyKeepNormalColors = True
        '
        'BTextEditS01R03SkNaceStr
        '
        BTextEditS01R03SkNaceStr.EnterIndex = 0
        BTextEditS01R03SkNaceStr.EnterStop = False
        BTextEditS01R03SkNaceStr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditS01R03SkNaceStr, "BTextEditS01R03SkNaceStr")
        BTextEditS01R03SkNaceStr.MenuManager = Me.BarManagerEdit
        BTextEditS01R03SkNaceStr.Name = "BTextEditS01R03SkNaceStr"
        BTextEditS01R03SkNaceStr.NoUpAndDown = True
        BTextEditS01R03SkNaceStr.ReadOnlyKeepNormalColors = True
        '
        'BTextEditRokPriznania
        '
        BTextEditRokPriznania.EnterIndex = 0
        BTextEditRokPriznania.EnterStop = False
        BTextEditRokPriznania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditRokPriznania, "BTextEditRokPriznania")
        BTextEditRokPriznania.MenuManager = Me.BarManagerEdit
        BTextEditRokPriznania.Name = "BTextEditRokPriznania"
        BTextEditRokPriznania.NoUpAndDown = True
        BTextEditRokPriznania.ReadOnlyKeepNormalColors = True
        '
        'BCheckEditDruhDPdod
        '
        BCheckEditDruhDPdod.EnterIndex = 0
        BCheckEditDruhDPdod.EnterStop = False
        BCheckEditDruhDPdod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditDruhDPdod, "BCheckEditDruhDPdod")
        BCheckEditDruhDPdod.MenuManager = Me.BarManagerEdit
        BCheckEditDruhDPdod.Name = "BCheckEditDruhDPdod"
        BCheckEditDruhDPdod.Properties.Caption = resources.GetString("BCheckEditDruhDPdod.Properties.Caption")
        '
        'BCheckEditDruhDPopr
        '
        BCheckEditDruhDPopr.EnterIndex = 0
        BCheckEditDruhDPopr.EnterStop = False
        BCheckEditDruhDPopr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditDruhDPopr, "BCheckEditDruhDPopr")
        BCheckEditDruhDPopr.MenuManager = Me.BarManagerEdit
        BCheckEditDruhDPopr.Name = "BCheckEditDruhDPopr"
        BCheckEditDruhDPopr.Properties.Caption = resources.GetString("BCheckEditDruhDPopr.Properties.Caption")
        '
        'BDateEditDatumPriznaniaDodat
        '
        resources.ApplyResources(BDateEditDatumPriznaniaDodat, "BDateEditDatumPriznaniaDodat")
        BDateEditDatumPriznaniaDodat.EnterIndex = 0
        BDateEditDatumPriznaniaDodat.EnterStop = False
        BDateEditDatumPriznaniaDodat.HodnotaAutomatickyPamatat = False
        BDateEditDatumPriznaniaDodat.MenuManager = Me.BarManagerEdit
        BDateEditDatumPriznaniaDodat.Name = "BDateEditDatumPriznaniaDodat"
        BDateEditDatumPriznaniaDodat.NoUpAndDown = True
        BDateEditDatumPriznaniaDodat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPriznaniaDodat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BDateEditDatumPriznaniaDodat.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditDatumPriznaniaDodat.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BTextEditS01R01DIC
        '
        BTextEditS01R01DIC.EnterIndex = 0
        BTextEditS01R01DIC.EnterStop = False
        BTextEditS01R01DIC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditS01R01DIC, "BTextEditS01R01DIC")
        BTextEditS01R01DIC.MenuManager = Me.BarManagerEdit
        BTextEditS01R01DIC.Name = "BTextEditS01R01DIC"
        BTextEditS01R01DIC.NoUpAndDown = True
        BTextEditS01R01DIC.ReadOnlyKeepNormalColors = True
        '
        'BDateEditS01r02datumNarodenia
        '
        resources.ApplyResources(BDateEditS01r02datumNarodenia, "BDateEditS01r02datumNarodenia")
        BDateEditS01r02datumNarodenia.EnterIndex = 0
        BDateEditS01r02datumNarodenia.EnterStop = False
        BDateEditS01r02datumNarodenia.HodnotaAutomatickyPamatat = False
        BDateEditS01r02datumNarodenia.MenuManager = Me.BarManagerEdit
        BDateEditS01r02datumNarodenia.Name = "BDateEditS01r02datumNarodenia"
        BDateEditS01r02datumNarodenia.NoUpAndDown = True
        BDateEditS01r02datumNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditS01r02datumNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BDateEditS01r02datumNarodenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditS01r02datumNarodenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BDateEditS01r02datumNarodenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditS01r02datumNarodenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCheckEditDruhDP1
        '
        BCheckEditDruhDP1.EnterIndex = 0
        BCheckEditDruhDP1.EnterStop = False
        BCheckEditDruhDP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditDruhDP1, "BCheckEditDruhDP1")
        BCheckEditDruhDP1.MenuManager = Me.BarManagerEdit
        BCheckEditDruhDP1.Name = "BCheckEditDruhDP1"
        BCheckEditDruhDP1.Properties.Caption = resources.GetString("BCheckEditDruhDP1.Properties.Caption")
        '
        'PictureBox1
        '
        PictureBox1.Image = My.Resources.Resources.dpfob25_011
        resources.ApplyResources(PictureBox1, "PictureBox1")
        PictureBox1.Name = "PictureBox1"
        PictureBox1.TabStop = False
        '
        'BCheckEditZamknuty
        '
        BCheckEditZamknuty.EnterIndex = 0
        BCheckEditZamknuty.EnterStop = False
        BCheckEditZamknuty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditZamknuty, "BCheckEditZamknuty")
        BCheckEditZamknuty.Name = "BCheckEditZamknuty"
        BCheckEditZamknuty.Properties.Caption = resources.GetString("BCheckEditZamknuty.Properties.Caption")
        BCheckEditZamknuty.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        BTextEditPopis.EnterIndex = 0
        BTextEditPopis.EnterMoveNextControl = True
        BTextEditPopis.EnterStop = False
        BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BTextEditPopis, "BTextEditPopis")
        BTextEditPopis.MenuManager = Me.BarManagerEdit
        BTextEditPopis.Name = "BTextEditPopis"
        BTextEditPopis.NoUpAndDown = True
        BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        BTextEditPopis.ReadOnlyKeepNormalColors = True
        BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New System.Drawing.Size(1036, 662)
        LayoutControlGroup1.TextVisible = False
        '
        'BTabbedGroup1
        '
        BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        BTabbedGroup1.Name = "BTabbedGroup1"
        BTabbedGroup1.SelectedTabPage = Strana1
        BTabbedGroup1.Size = New System.Drawing.Size(1016, 642)
        BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.Strana1, Me.Strana2, Me.Strana4, Me.BLayoutControlGroup2, Me.BLayoutControlGroup3, Me.BLayoutControlGroup4, Me.BLayoutControlGroup5, Me.BLayoutControlGroup6, Me.BLayoutControlGroup7, Me.BLayoutControlGroup8, Me.BLayoutControlGroup9, Me.BLayoutControlGroup10, Me.BLayoutControlGroup11, Me.BLayoutControlGroup12, Me.BLayoutControlGroup13, Me.BLayoutControlGroup17, Me.BLayoutControlGroup14, Me.BLayoutControlGroup15, Me.BLayoutControlGroup18, Me.BLayoutControlGroup16})
        '
        'BLayoutControlGroup17
        '
        BLayoutControlGroup17.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem20})
        BLayoutControlGroup17.Location = New System.Drawing.Point(0, 0)
        BLayoutControlGroup17.Name = "BLayoutControlGroup17"
        BLayoutControlGroup17.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(BLayoutControlGroup17, "BLayoutControlGroup17")
        '
        'BLayoutControlItem20
        '
        BLayoutControlItem20.Control = Me.XtraScrollableControl19
        BLayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        BLayoutControlItem20.Name = "BLayoutControlItem20"
        BLayoutControlItem20.Size = New System.Drawing.Size(992, 595)
        BLayoutControlItem20.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleLabelItem1, Me.LayoutControlItem6, Me.BLayoutControlItem17})
        BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        BLayoutControlGroup1.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'LayoutControlItem1
        '
        LayoutControlItem1.Control = Me.BTextEditPopis
        resources.ApplyResources(LayoutControlItem1, "LayoutControlItem1")
        LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New System.Drawing.Size(992, 24)
        LayoutControlItem1.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItem1
        '
        SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        SimpleLabelItem1.Location = New System.Drawing.Point(0, 48)
        SimpleLabelItem1.Name = "SimpleLabelItem1"
        SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        SimpleLabelItem1.Size = New System.Drawing.Size(992, 28)
        resources.ApplyResources(SimpleLabelItem1, "SimpleLabelItem1")
        SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        SimpleLabelItem1.TextSize = New System.Drawing.Size(70, 13)
        SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem6
        '
        LayoutControlItem6.Control = Me.BCheckEditZamknuty
        LayoutControlItem6.Location = New System.Drawing.Point(0, 76)
        LayoutControlItem6.Name = "LayoutControlItem6"
        LayoutControlItem6.Size = New System.Drawing.Size(992, 519)
        LayoutControlItem6.TextVisible = False
        LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem17
        '
        BLayoutControlItem17.Control = Me.ButtonEditCestaNaUlozenieXML
        BLayoutControlItem17.Location = New System.Drawing.Point(0, 24)
        BLayoutControlItem17.Name = "BLayoutControlItem17"
        BLayoutControlItem17.Size = New System.Drawing.Size(992, 24)
        resources.ApplyResources(BLayoutControlItem17, "BLayoutControlItem17")
        BLayoutControlItem17.TextSize = New System.Drawing.Size(143, 13)
        '
        'Strana1
        '
        Strana1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Strana1.Location = New System.Drawing.Point(0, 0)
        Strana1.Name = "Strana1"
        Strana1.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Strana1, "Strana1")
        '
        'BLayoutControlItem1
        '
        BLayoutControlItem1.Control = Me.XtraScrollableControl1
        BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New System.Drawing.Size(992, 595)
        BLayoutControlItem1.TextVisible = False
        '
        'Strana2
        '
        Strana2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.SimpleLabelItem2, Me.BEmptySpaceItem1, Me.SimpleLabelItem3, Me.SimpleLabelItemDieta1, Me.SimpleLabelItemDieta2, Me.SimpleLabelItemDieta3, Me.SimpleLabelItemDieta4, Me.SimpleLabelItemDietaSpolu, Me.SimpleLabelItemZakladDanovnik, Me.SimpleLabelItemZakladDruhaOsoba, Me.SimpleLabelItemPocetDeti, Me.SimpleLabelItemPercentoZoZakladu, Me.BEmptySpaceItem3, Me.BEmptySpaceItem2, Me.SimpleLabelItemPrepocitanyZaklad, Me.SimpleLabelItemZdenníka, Me.BEmptySpaceItem4, Me.SimpleLabelItemss014, Me.SimpleLabelItemss015, Me.SimpleLabelItemss016, Me.SimpleLabelItemss018, Me.SimpleLabelItemSS019, Me.SimpleLabelItemSS020, Me.SimpleLabelItemSS021, Me.SimpleLabelItemSs022, Me.SimpleLabelItemSS023, Me.SimpleLabelItemSSprijmy, Me.SimpleLabelItemSSvydavky})
        Strana2.Location = New System.Drawing.Point(0, 0)
        Strana2.Name = "Strana2"
        Strana2.Size = New System.Drawing.Size(992, 595)
        resources.ApplyResources(Strana2, "Strana2")
        '
        'BLayoutControlItem2
        '
        BLayoutControlItem2.Control = Me.XtraScrollableControl2
        BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Size = New System.Drawing.Size(728, 595)
        BLayoutControlItem2.TextVisible = False
        '
        'SimpleLabelItem2
        '
        SimpleLabelItem2.Location = New System.Drawing.Point(728, 233)
        SimpleLabelItem2.Name = "SimpleLabelItem2"
        SimpleLabelItem2.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItem2, "SimpleLabelItem2")
        SimpleLabelItem2.TextSize = New System.Drawing.Size(143, 13)
        '
        'BEmptySpaceItem1
        '
        BEmptySpaceItem1.Location = New System.Drawing.Point(728, 0)
        BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        BEmptySpaceItem1.Size = New System.Drawing.Size(264, 13)
        '
        'SimpleLabelItem3
        '
        SimpleLabelItem3.Location = New System.Drawing.Point(728, 578)
        SimpleLabelItem3.Name = "SimpleLabelItem3"
        SimpleLabelItem3.Size = New System.Drawing.Size(264, 17)
        SimpleLabelItem3.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemDieta1
        '
        SimpleLabelItemDieta1.Location = New System.Drawing.Point(728, 250)
        SimpleLabelItemDieta1.Name = "SimpleLabelItemDieta1"
        SimpleLabelItemDieta1.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemDieta1, "SimpleLabelItemDieta1")
        SimpleLabelItemDieta1.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemDieta2
        '
        SimpleLabelItemDieta2.Location = New System.Drawing.Point(728, 267)
        SimpleLabelItemDieta2.Name = "SimpleLabelItemDieta2"
        SimpleLabelItemDieta2.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemDieta2, "SimpleLabelItemDieta2")
        SimpleLabelItemDieta2.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemDieta3
        '
        SimpleLabelItemDieta3.Location = New System.Drawing.Point(728, 284)
        SimpleLabelItemDieta3.Name = "SimpleLabelItemDieta3"
        SimpleLabelItemDieta3.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemDieta3, "SimpleLabelItemDieta3")
        SimpleLabelItemDieta3.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemDieta4
        '
        SimpleLabelItemDieta4.Location = New System.Drawing.Point(728, 301)
        SimpleLabelItemDieta4.Name = "SimpleLabelItemDieta4"
        SimpleLabelItemDieta4.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemDieta4, "SimpleLabelItemDieta4")
        SimpleLabelItemDieta4.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemDietaSpolu
        '
        SimpleLabelItemDietaSpolu.Location = New System.Drawing.Point(728, 318)
        SimpleLabelItemDietaSpolu.Name = "SimpleLabelItemDietaSpolu"
        SimpleLabelItemDietaSpolu.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemDietaSpolu, "SimpleLabelItemDietaSpolu")
        SimpleLabelItemDietaSpolu.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemZakladDanovnik
        '
        SimpleLabelItemZakladDanovnik.Location = New System.Drawing.Point(728, 356)
        SimpleLabelItemZakladDanovnik.Name = "SimpleLabelItemZakladDanovnik"
        SimpleLabelItemZakladDanovnik.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemZakladDanovnik, "SimpleLabelItemZakladDanovnik")
        SimpleLabelItemZakladDanovnik.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemZakladDruhaOsoba
        '
        SimpleLabelItemZakladDruhaOsoba.Location = New System.Drawing.Point(728, 373)
        SimpleLabelItemZakladDruhaOsoba.Name = "SimpleLabelItemZakladDruhaOsoba"
        SimpleLabelItemZakladDruhaOsoba.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemZakladDruhaOsoba, "SimpleLabelItemZakladDruhaOsoba")
        SimpleLabelItemZakladDruhaOsoba.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemPocetDeti
        '
        SimpleLabelItemPocetDeti.Location = New System.Drawing.Point(728, 390)
        SimpleLabelItemPocetDeti.Name = "SimpleLabelItemPocetDeti"
        SimpleLabelItemPocetDeti.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemPocetDeti, "SimpleLabelItemPocetDeti")
        SimpleLabelItemPocetDeti.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemPercentoZoZakladu
        '
        SimpleLabelItemPercentoZoZakladu.Location = New System.Drawing.Point(728, 407)
        SimpleLabelItemPercentoZoZakladu.Name = "SimpleLabelItemPercentoZoZakladu"
        SimpleLabelItemPercentoZoZakladu.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemPercentoZoZakladu, "SimpleLabelItemPercentoZoZakladu")
        SimpleLabelItemPercentoZoZakladu.TextSize = New System.Drawing.Size(143, 13)
        '
        'BEmptySpaceItem3
        '
        BEmptySpaceItem3.Location = New System.Drawing.Point(728, 441)
        BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        BEmptySpaceItem3.Size = New System.Drawing.Size(264, 137)
        '
        'BEmptySpaceItem2
        '
        BEmptySpaceItem2.Location = New System.Drawing.Point(728, 335)
        BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        BEmptySpaceItem2.Size = New System.Drawing.Size(264, 21)
        '
        'SimpleLabelItemPrepocitanyZaklad
        '
        SimpleLabelItemPrepocitanyZaklad.Location = New System.Drawing.Point(728, 424)
        SimpleLabelItemPrepocitanyZaklad.Name = "SimpleLabelItemPrepocitanyZaklad"
        SimpleLabelItemPrepocitanyZaklad.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemPrepocitanyZaklad, "SimpleLabelItemPrepocitanyZaklad")
        SimpleLabelItemPrepocitanyZaklad.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemZdenníka
        '
        SimpleLabelItemZdenníka.Location = New System.Drawing.Point(728, 13)
        SimpleLabelItemZdenníka.Name = "SimpleLabelItemZdenníka"
        SimpleLabelItemZdenníka.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemZdenníka, "SimpleLabelItemZdenníka")
        SimpleLabelItemZdenníka.TextSize = New System.Drawing.Size(143, 13)
        '
        'BEmptySpaceItem4
        '
        BEmptySpaceItem4.Location = New System.Drawing.Point(728, 217)
        BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        BEmptySpaceItem4.Size = New System.Drawing.Size(264, 16)
        '
        'SimpleLabelItemss014
        '
        SimpleLabelItemss014.Location = New System.Drawing.Point(728, 30)
        SimpleLabelItemss014.Name = "SimpleLabelItemss014"
        SimpleLabelItemss014.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemss014, "SimpleLabelItemss014")
        SimpleLabelItemss014.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemss015
        '
        SimpleLabelItemss015.Location = New System.Drawing.Point(728, 47)
        SimpleLabelItemss015.Name = "SimpleLabelItemss015"
        SimpleLabelItemss015.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemss015, "SimpleLabelItemss015")
        SimpleLabelItemss015.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemss016
        '
        SimpleLabelItemss016.Location = New System.Drawing.Point(728, 64)
        SimpleLabelItemss016.Name = "SimpleLabelItemss016"
        SimpleLabelItemss016.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemss016, "SimpleLabelItemss016")
        SimpleLabelItemss016.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemss018
        '
        SimpleLabelItemss018.Location = New System.Drawing.Point(728, 98)
        SimpleLabelItemss018.Name = "SimpleLabelItemss018"
        SimpleLabelItemss018.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemss018, "SimpleLabelItemss018")
        SimpleLabelItemss018.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSS019
        '
        SimpleLabelItemSS019.Location = New System.Drawing.Point(728, 115)
        SimpleLabelItemSS019.Name = "SimpleLabelItemSS019"
        SimpleLabelItemSS019.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemSS019, "SimpleLabelItemSS019")
        SimpleLabelItemSS019.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSS020
        '
        SimpleLabelItemSS020.Location = New System.Drawing.Point(728, 132)
        SimpleLabelItemSS020.Name = "SimpleLabelItemSS020"
        SimpleLabelItemSS020.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemSS020, "SimpleLabelItemSS020")
        SimpleLabelItemSS020.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSS021
        '
        SimpleLabelItemSS021.Location = New System.Drawing.Point(728, 149)
        SimpleLabelItemSS021.Name = "SimpleLabelItemSS021"
        SimpleLabelItemSS021.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemSS021, "SimpleLabelItemSS021")
        SimpleLabelItemSS021.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSs022
        '
        SimpleLabelItemSs022.Location = New System.Drawing.Point(728, 166)
        SimpleLabelItemSs022.Name = "SimpleLabelItemSs022"
        SimpleLabelItemSs022.Size = New System.Drawing.Size(264, 17)
        resources.ApplyResources(SimpleLabelItemSs022, "SimpleLabelItemSs022")
        SimpleLabelItemSs022.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItemSS023
        '
        SimpleLabelItemSS023.Location = New System.Drawing.Point(728, 183)
        resources.ApplyResources(SimpleLabelItemSS023, "SimpleLabelItemSS023")
    End Sub

End Class
End Namespace
