Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledujúca procedúra je vyžadovaná Návrhárom formulárov systému Windows
    'Môže byť upravená v Návrhári formulárov systému Windows.  
    'Neupravujte ju pomocou editora zdrojového kódu.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2024))
        Me.BCs16prijimatel1poradie.MenuManager = Me.BarManagerEdit
        Me.BCs16prijimatel1poradie.Name = "BCs16prijimatel1poradie"
        Me.BCs16prijimatel1poradie.NemenitDisabledColor = False
        Me.BCs16prijimatel1poradie.NezobrazovatKalkulacku = True
        Me.BCs16prijimatel1poradie.NezobrazovatNulu = False
        Me.BCs16prijimatel1poradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16prijimatel1poradie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16prijimatel1poradie.ZobrazovatNulyZaDesCiarkou = False
        Me.PictureBox17.Image = My.Resources.Resources.P18
        resources.ApplyResources(Me.PictureBox17, "PictureBox17")
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabStop = False
        Me.ButtonEditCestaNaUlozenieXML.EnterIndex = CType(0, Short)
        Me.ButtonEditCestaNaUlozenieXML.EnterStop = False
        Me.ButtonEditCestaNaUlozenieXML.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.ButtonEditCestaNaUlozenieXML, "ButtonEditCestaNaUlozenieXML")
        Me.ButtonEditCestaNaUlozenieXML.MenuManager = Me.BarManagerEdit
        Me.ButtonEditCestaNaUlozenieXML.Name = "ButtonEditCestaNaUlozenieXML"
        Me.ButtonEditCestaNaUlozenieXML.NoUpAndDown = True
        Me.ButtonEditCestaNaUlozenieXML.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditCestaNaUlozenieXML.StyleController = Me.BLayoutControl1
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
        Me.BCs16r12.EnterIndex = CType(0, Short)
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
        Me.BCs16r11.EnterIndex = CType(0, Short)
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
        Me.BCs16r10s04.EnterIndex = CType(0, Short)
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
        Me.BCs16r10s03.EnterIndex = CType(0, Short)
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
        Me.BCs16r10s02.EnterIndex = CType(0, Short)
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
        Me.BCs16r09s04.EnterIndex = CType(0, Short)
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
        Me.BCs16r09s03.EnterIndex = CType(0, Short)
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
        Me.BCs16r09s02.EnterIndex = CType(0, Short)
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
        Me.BCs16r08s04.EnterIndex = CType(0, Short)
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
        Me.BCs16r08s03.EnterIndex = CType(0, Short)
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
        Me.BCs16r08s02.EnterIndex = CType(0, Short)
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
        Me.BCs16r07s04.EnterIndex = CType(0, Short)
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
        Me.BCs16r07s03.EnterIndex = CType(0, Short)
        Me.BCs16r07s03.EnterStop = False
        Me.BCs16r07s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r07s03, "BCs16r07s03")
        Me.BCs16r07s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r07s03.Name = "BCs16r07s03"
        Me.BCs16r07s03.NemenitDisabledColor = False
        Me.BCs16r07s03.NezobrazovatKalkulacku = True
        Me.BCs16r07s03.NezobrazovatNulu = False
        Me.BCs16r07s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r07s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r07s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r07s02
        '
        Me.BCs16r07s02.EnterIndex = CType(0, Short)
        Me.BCs16r07s02.EnterStop = False
        Me.BCs16r07s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r07s02, "BCs16r07s02")
        Me.BCs16r07s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r07s02.Name = "BCs16r07s02"
        Me.BCs16r07s02.NemenitDisabledColor = False
        Me.BCs16r07s02.NezobrazovatKalkulacku = True
        Me.BCs16r07s02.NezobrazovatNulu = False
        Me.BCs16r07s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r07s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r07s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r06s04
        '
        Me.BCs16r06s04.EnterIndex = CType(0, Short)
        Me.BCs16r06s04.EnterStop = False
        Me.BCs16r06s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r06s04, "BCs16r06s04")
        Me.BCs16r06s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r06s04.Name = "BCs16r06s04"
        Me.BCs16r06s04.NemenitDisabledColor = False
        Me.BCs16r06s04.NezobrazovatKalkulacku = True
        Me.BCs16r06s04.NezobrazovatNulu = False
        Me.BCs16r06s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r06s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r06s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r06s03
        '
        Me.BCs16r06s03.EnterIndex = CType(0, Short)
        Me.BCs16r06s03.EnterStop = False
        Me.BCs16r06s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r06s03, "BCs16r06s03")
        Me.BCs16r06s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r06s03.Name = "BCs16r06s03"
        Me.BCs16r06s03.NemenitDisabledColor = False
        Me.BCs16r06s03.NezobrazovatKalkulacku = True
        Me.BCs16r06s03.NezobrazovatNulu = False
        Me.BCs16r06s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r06s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r06s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r06s02
        '
        Me.BCs16r06s02.EnterIndex = CType(0, Short)
        Me.BCs16r06s02.EnterStop = False
        Me.BCs16r06s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r06s02, "BCs16r06s02")
        Me.BCs16r06s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r06s02.Name = "BCs16r06s02"
        Me.BCs16r06s02.NemenitDisabledColor = False
        Me.BCs16r06s02.NezobrazovatKalkulacku = True
        Me.BCs16r06s02.NezobrazovatNulu = False
        Me.BCs16r06s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r06s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r06s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r05s04
        '
        Me.BCs16r05s04.EnterIndex = CType(0, Short)
        Me.BCs16r05s04.EnterStop = False
        Me.BCs16r05s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r05s04, "BCs16r05s04")
        Me.BCs16r05s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r05s04.Name = "BCs16r05s04"
        Me.BCs16r05s04.NemenitDisabledColor = False
        Me.BCs16r05s04.NezobrazovatKalkulacku = True
        Me.BCs16r05s04.NezobrazovatNulu = False
        Me.BCs16r05s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r05s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r05s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r05s03
        '
        Me.BCs16r05s03.EnterIndex = CType(0, Short)
        Me.BCs16r05s03.EnterStop = False
        Me.BCs16r05s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r05s03, "BCs16r05s03")
        Me.BCs16r05s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r05s03.Name = "BCs16r05s03"
        Me.BCs16r05s03.NemenitDisabledColor = False
        Me.BCs16r05s03.NezobrazovatKalkulacku = True
        Me.BCs16r05s03.NezobrazovatNulu = False
        Me.BCs16r05s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r05s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r05s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r05s02
        '
        Me.BCs16r05s02.EnterIndex = CType(0, Short)
        Me.BCs16r05s02.EnterStop = False
        Me.BCs16r05s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r05s02, "BCs16r05s02")
        Me.BCs16r05s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r05s02.Name = "BCs16r05s02"
        Me.BCs16r05s02.NemenitDisabledColor = False
        Me.BCs16r05s02.NezobrazovatKalkulacku = True
        Me.BCs16r05s02.NezobrazovatNulu = False
        Me.BCs16r05s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r05s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r05s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r04s04
        '
        Me.BCs16r04s04.EnterIndex = CType(0, Short)
        Me.BCs16r04s04.EnterStop = False
        Me.BCs16r04s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r04s04, "BCs16r04s04")
        Me.BCs16r04s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r04s04.Name = "BCs16r04s04"
        Me.BCs16r04s04.NemenitDisabledColor = False
        Me.BCs16r04s04.NezobrazovatKalkulacku = True
        Me.BCs16r04s04.NezobrazovatNulu = False
        Me.BCs16r04s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r04s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r04s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r04s03
        '
        Me.BCs16r04s03.EnterIndex = CType(0, Short)
        Me.BCs16r04s03.EnterStop = False
        Me.BCs16r04s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r04s03, "BCs16r04s03")
        Me.BCs16r04s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r04s03.Name = "BCs16r04s03"
        Me.BCs16r04s03.NemenitDisabledColor = False
        Me.BCs16r04s03.NezobrazovatKalkulacku = True
        Me.BCs16r04s03.NezobrazovatNulu = False
        Me.BCs16r04s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r04s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r04s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r04s02
        '
        Me.BCs16r04s02.EnterIndex = CType(0, Short)
        Me.BCs16r04s02.EnterStop = False
        Me.BCs16r04s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r04s02, "BCs16r04s02")
        Me.BCs16r04s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r04s02.Name = "BCs16r04s02"
        Me.BCs16r04s02.NemenitDisabledColor = False
        Me.BCs16r04s02.NezobrazovatKalkulacku = True
        Me.BCs16r04s02.NezobrazovatNulu = False
        Me.BCs16r04s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r04s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r04s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r03s04
        '
        Me.BCs16r03s04.EnterIndex = CType(0, Short)
        Me.BCs16r03s04.EnterStop = False
        Me.BCs16r03s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r03s04, "BCs16r03s04")
        Me.BCs16r03s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r03s04.Name = "BCs16r03s04"
        Me.BCs16r03s04.NemenitDisabledColor = False
        Me.BCs16r03s04.NezobrazovatKalkulacku = True
        Me.BCs16r03s04.NezobrazovatNulu = False
        Me.BCs16r03s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r03s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r03s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r03s03
        '
        Me.BCs16r03s03.EnterIndex = CType(0, Short)
        Me.BCs16r03s03.EnterStop = False
        Me.BCs16r03s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r03s03, "BCs16r03s03")
        Me.BCs16r03s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r03s03.Name = "BCs16r03s03"
        Me.BCs16r03s03.NemenitDisabledColor = False
        Me.BCs16r03s03.NezobrazovatKalkulacku = True
        Me.BCs16r03s03.NezobrazovatNulu = False
        Me.BCs16r03s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r03s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r03s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r03s02
        '
        Me.BCs16r03s02.EnterIndex = CType(0, Short)
        Me.BCs16r03s02.EnterStop = False
        Me.BCs16r03s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r03s02, "BCs16r03s02")
        Me.BCs16r03s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r03s02.Name = "BCs16r03s02"
        Me.BCs16r03s02.NemenitDisabledColor = False
        Me.BCs16r03s02.NezobrazovatKalkulacku = True
        Me.BCs16r03s02.NezobrazovatNulu = False
        Me.BCs16r03s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r03s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r03s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r02s04
        '
        Me.BCs16r02s04.EnterIndex = CType(0, Short)
        Me.BCs16r02s04.EnterStop = False
        Me.BCs16r02s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r02s04, "BCs16r02s04")
        Me.BCs16r02s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r02s04.Name = "BCs16r02s04"
        Me.BCs16r02s04.NemenitDisabledColor = False
        Me.BCs16r02s04.NezobrazovatKalkulacku = True
        Me.BCs16r02s04.NezobrazovatNulu = False
        Me.BCs16r02s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r02s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r02s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r02s03
        '
        Me.BCs16r02s03.EnterIndex = CType(0, Short)
        Me.BCs16r02s03.EnterStop = False
        Me.BCs16r02s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r02s03, "BCs16r02s03")
        Me.BCs16r02s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r02s03.Name = "BCs16r02s03"
        Me.BCs16r02s03.NemenitDisabledColor = False
        Me.BCs16r02s03.NezobrazovatKalkulacku = True
        Me.BCs16r02s03.NezobrazovatNulu = False
        Me.BCs16r02s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r02s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r02s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r02s02
        '
        Me.BCs16r02s02.EnterIndex = CType(0, Short)
        Me.BCs16r02s02.EnterStop = False
        Me.BCs16r02s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r02s02, "BCs16r02s02")
        Me.BCs16r02s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r02s02.Name = "BCs16r02s02"
        Me.BCs16r02s02.NemenitDisabledColor = False
        Me.BCs16r02s02.NezobrazovatKalkulacku = True
        Me.BCs16r02s02.NezobrazovatNulu = False
        Me.BCs16r02s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r02s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r02s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r01s04
        '
        Me.BCs16r01s04.EnterIndex = CType(0, Short)
        Me.BCs16r01s04.EnterStop = False
        Me.BCs16r01s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r01s04, "BCs16r01s04")
        Me.BCs16r01s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r01s04.Name = "BCs16r01s04"
        Me.BCs16r01s04.NemenitDisabledColor = False
        Me.BCs16r01s04.NezobrazovatKalkulacku = True
        Me.BCs16r01s04.NezobrazovatNulu = False
        Me.BCs16r01s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r01s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r01s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r01s03
        '
        Me.BCs16r01s03.EnterIndex = CType(0, Short)
        Me.BCs16r01s03.EnterStop = False
        Me.BCs16r01s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r01s03, "BCs16r01s03")
        Me.BCs16r01s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r01s03.Name = "BCs16r01s03"
        Me.BCs16r01s03.NemenitDisabledColor = False
        Me.BCs16r01s03.NezobrazovatKalkulacku = True
        Me.BCs16r01s03.NezobrazovatNulu = False
        Me.BCs16r01s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r01s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r01s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r01s02
        '
        Me.BCs16r01s02.EnterIndex = CType(0, Short)
        Me.BCs16r01s02.EnterStop = False
        Me.BCs16r01s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r01s02, "BCs16r01s02")
        Me.BCs16r01s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r01s02.Name = "BCs16r01s02"
        Me.BCs16r01s02.NemenitDisabledColor = False
        Me.BCs16r01s02.NezobrazovatKalkulacku = True
        Me.BCs16r01s02.NezobrazovatNulu = False
        Me.BCs16r01s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r01s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r01s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs16datumr10s01do
        '
        resources.ApplyResources(Me.BDs16datumr10s01do, "BDs16datumr10s01do")
        Me.BDs16datumr10s01do.EnterIndex = CType(0, Short)
        Me.BDs16datumr10s01do.EnterStop = False
        Me.BDs16datumr10s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr10s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr10s01do.Name = "BDs16datumr10s01do"
        Me.BDs16datumr10s01do.NoUpAndDown = True
        Me.BDs16datumr10s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr10s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr10s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr10s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr10s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr10s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16datumr10s01od
        '
        resources.ApplyResources(Me.BDs16datumr10s01od, "BDs16datumr10s01od")
        Me.BDs16datumr10s01od.EnterIndex = CType(0, Short)
        Me.BDs16datumr10s01od.EnterStop = False
        Me.BDs16datumr10s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr10s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr10s01od.Name = "BDs16datumr10s01od"
        Me.BDs16datumr10s01od.NoUpAndDown = True
        Me.BDs16datumr10s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr10s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr10s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr10s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr10s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr10s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16datumr09s01do
        '
        resources.ApplyResources(Me.BDs16datumr09s01do, "BDs16datumr09s01do")
        Me.BDs16datumr09s01do.EnterIndex = CType(0, Short)
        Me.BDs16datumr09s01do.EnterStop = False
        Me.BDs16datumr09s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr09s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr09s01do.Name = "BDs16datumr09s01do"
        Me.BDs16datumr09s01do.NoUpAndDown = True
        Me.BDs16datumr09s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr09s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr09s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr09s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr09s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr09s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16datumr09s01od
        '
        resources.ApplyResources(Me.BDs16datumr09s01od, "BDs16datumr09s01od")
        Me.BDs16datumr09s01od.EnterIndex = CType(0, Short)
        Me.BDs16datumr09s01od.EnterStop = False
        Me.BDs16datumr09s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr09s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr09s01od.Name = "BDs16datumr09s01od"
        Me.BDs16datumr09s01od.NoUpAndDown = True
        Me.BDs16datumr09s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr09s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr09s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr09s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr09s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr09s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16datumr08s01do
        '
        resources.ApplyResources(Me.BDs16datumr08s01do, "BDs16datumr08s01do")
        Me.BDs16datumr08s01do.EnterIndex = CType(0, Short)
        Me.BDs16datumr08s01do.EnterStop = False
        Me.BDs16datumr08s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr08s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr08s01do.Name = "BDs16datumr08s01do"
        Me.BDs16datumr08s01do.NoUpAndDown = True
        Me.BDs16datumr08s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr08s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr08s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr08s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr08s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr08s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16datumr08s01od
        '
        resources.ApplyResources(Me.BDs16datumr08s01od, "BDs16datumr08s01od")
        Me.BDs16datumr08s01od.EnterIndex = CType(0, Short)
        Me.BDs16datumr08s01od.EnterStop = False
        Me.BDs16datumr08s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr08s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr08s01od.Name = "BDs16datumr08s01od"
        Me.BDs16datumr08s01od.NoUpAndDown = True
        Me.BDs16datumr08s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr08s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr08s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr08s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr08s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr08s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16datumr07s01do
        '
        resources.ApplyResources(Me.BDs16datumr07s01do, "BDs16datumr07s01do")
        Me.BDs16datumr07s01do.EnterIndex = CType(0, Short)
        Me.BDs16datumr07s01do.EnterStop = False
        Me.BDs16datumr07s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr07s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr07s01do.Name = "BDs16datumr07s01do"
        Me.BDs16datumr07s01do.NoUpAndDown = True
        Me.BDs16datumr07s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr07s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr07s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr07s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16datumr07s01od
        '
        resources.ApplyResources(Me.BDs16datumr07s01od, "BDs16datumr07s01od")
        Me.BDs16datumr07s01od.EnterIndex = CType(0, Short)
        Me.BDs16datumr07s01od.EnterStop = False
        Me.BDs16datumr07s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr07s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr07s01od.Name = "BDs16datumr07s01od"
        Me.BDs16datumr07s01od.NoUpAndDown = True
        Me.BDs16datumr07s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr07s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr07s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr07s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'EditDanovePriznanieVykaz2024
        '
        Me.ClientSize = New System.Drawing.Size(1180, 827)
        Me.Name = "DanovePriznanieVykaz2024"
        CType(Me.BDs16datumr10s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr10s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr09s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr09s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr09s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr09s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr08s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr08s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr08s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr08s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr07s01do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr07s01do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr07s01od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs16datumr07s01od.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
End Namespace
