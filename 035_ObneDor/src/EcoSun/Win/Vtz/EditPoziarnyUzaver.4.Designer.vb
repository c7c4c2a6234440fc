Namespace EcoSun.Win.Vtz
Partial Class EditPoziarnyUzaver
    Inherits EditZariadenieBase

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPoziarnyUzaver))
        '
        'BTextPoznamkaZariadenia
        '
        Me.BTextPoznamkaZariadenia.ReadOnlyKeepNormalColors = True
        Me.BTextPoznamkaZariadenia.StyleController = Me.BLayoutControl1
        '
        'BTextUmiestnenie2
        '
        Me.BTextUmiestnenie2.EnterIndex = 0
        Me.BTextUmiestnenie2.EnterMoveNextControl = True
        Me.BTextUmiestnenie2.EnterStop = False
        Me.BTextUmiestnenie2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextUmiestnenie2, "BTextUmiestnenie2")
        Me.BTextUmiestnenie2.MenuManager = Me.BarManagerEdit
        Me.BTextUmiestnenie2.Name = "BTextUmiestnenie2"
        Me.BTextUmiestnenie2.NoUpAndDown = True
        Me.BTextUmiestnenie2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextUmiestnenie2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextUmiestnenie2.ReadOnlyKeepNormalColors = True
        Me.BTextUmiestnenie2.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysDlzkaPotrubia
        '
        Me.BTextPotSysDlzkaPotrubia.EnterIndex = 0
        Me.BTextPotSysDlzkaPotrubia.EnterMoveNextControl = True
        Me.BTextPotSysDlzkaPotrubia.EnterStop = False
        Me.BTextPotSysDlzkaPotrubia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysDlzkaPotrubia, "BTextPotSysDlzkaPotrubia")
        Me.BTextPotSysDlzkaPotrubia.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysDlzkaPotrubia.Name = "BTextPotSysDlzkaPotrubia"
        Me.BTextPotSysDlzkaPotrubia.NoUpAndDown = True
        Me.BTextPotSysDlzkaPotrubia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysDlzkaPotrubia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysDlzkaPotrubia.Properties.Mask.EditMask = resources.GetString("BTextPotSysDlzkaPotrubia.Properties.Mask.EditMask")
        Me.BTextPotSysDlzkaPotrubia.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysDlzkaPotrubia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysDlzkaPotrubia.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysDlzkaPotrubia.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysDlzkaPotrubia.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysDlzkaPotrubia.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysPracovnaLatka
        '
        Me.BTextPotSysPracovnaLatka.EnterIndex = 0
        Me.BTextPotSysPracovnaLatka.EnterMoveNextControl = True
        Me.BTextPotSysPracovnaLatka.EnterStop = False
        Me.BTextPotSysPracovnaLatka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysPracovnaLatka, "BTextPotSysPracovnaLatka")
        Me.BTextPotSysPracovnaLatka.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysPracovnaLatka.Name = "BTextPotSysPracovnaLatka"
        Me.BTextPotSysPracovnaLatka.NoUpAndDown = True
        Me.BTextPotSysPracovnaLatka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysPracovnaLatka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysPracovnaLatka.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysPracovnaLatka.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysVykonCerpadla
        '
        Me.BTextPotSysVykonCerpadla.EnterIndex = 0
        Me.BTextPotSysVykonCerpadla.EnterMoveNextControl = True
        Me.BTextPotSysVykonCerpadla.EnterStop = False
        Me.BTextPotSysVykonCerpadla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysVykonCerpadla, "BTextPotSysVykonCerpadla")
        Me.BTextPotSysVykonCerpadla.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysVykonCerpadla.Name = "BTextPotSysVykonCerpadla"
        Me.BTextPotSysVykonCerpadla.NoUpAndDown = True
        Me.BTextPotSysVykonCerpadla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysVykonCerpadla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysVykonCerpadla.Properties.Mask.EditMask = resources.GetString("BTextPotSysVykonCerpadla.Properties.Mask.EditMask")
        Me.BTextPotSysVykonCerpadla.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysVykonCerpadla.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysVykonCerpadla.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysVykonCerpadla.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysVykonCerpadla.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysVykonCerpadla.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysMenovitaSvetlost
        '
        Me.BTextPotSysMenovitaSvetlost.EnterIndex = 0
        Me.BTextPotSysMenovitaSvetlost.EnterMoveNextControl = True
        Me.BTextPotSysMenovitaSvetlost.EnterStop = False
        Me.BTextPotSysMenovitaSvetlost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysMenovitaSvetlost, "BTextPotSysMenovitaSvetlost")
        Me.BTextPotSysMenovitaSvetlost.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysMenovitaSvetlost.Name = "BTextPotSysMenovitaSvetlost"
        Me.BTextPotSysMenovitaSvetlost.NoUpAndDown = True
        Me.BTextPotSysMenovitaSvetlost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysMenovitaSvetlost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysMenovitaSvetlost.Properties.Mask.EditMask = resources.GetString("BTextPotSysMenovitaSvetlost.Properties.Mask.EditMask")
        Me.BTextPotSysMenovitaSvetlost.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysMenovitaSvetlost.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysMenovitaSvetlost.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysMenovitaSvetlost.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysMenovitaSvetlost.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysMenovitaSvetlost.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysVypocPretlak
        '
        Me.BTextPotSysVypocPretlak.EnterIndex = 0
        Me.BTextPotSysVypocPretlak.EnterMoveNextControl = True
        Me.BTextPotSysVypocPretlak.EnterStop = False
        Me.BTextPotSysVypocPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysVypocPretlak, "BTextPotSysVypocPretlak")
        Me.BTextPotSysVypocPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysVypocPretlak.Name = "BTextPotSysVypocPretlak"
        Me.BTextPotSysVypocPretlak.NoUpAndDown = True
        Me.BTextPotSysVypocPretlak.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysVypocPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysVypocPretlak.Properties.Mask.EditMask = resources.GetString("BTextPotSysVypocPretlak.Properties.Mask.EditMask")
        Me.BTextPotSysVypocPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysVypocPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysVypocPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysVypocPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysVypocPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysVypocPretlak.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysSkusPretlak
        '
        Me.BTextPotSysSkusPretlak.EnterIndex = 0
        Me.BTextPotSysSkusPretlak.EnterMoveNextControl = True
        Me.BTextPotSysSkusPretlak.EnterStop = False
        Me.BTextPotSysSkusPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysSkusPretlak, "BTextPotSysSkusPretlak")
        Me.BTextPotSysSkusPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysSkusPretlak.Name = "BTextPotSysSkusPretlak"
        Me.BTextPotSysSkusPretlak.NoUpAndDown = True
        Me.BTextPotSysSkusPretlak.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysSkusPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysSkusPretlak.Properties.Mask.EditMask = resources.GetString("BTextPotSysSkusPretlak.Properties.Mask.EditMask")
        Me.BTextPotSysSkusPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysSkusPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysSkusPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysSkusPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysSkusPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysSkusPretlak.StyleController = Me.BLayoutControl1
        '
        'BTextPotSysNajvPracTeplota
        '
        Me.BTextPotSysNajvPracTeplota.EnterIndex = 0
        Me.BTextPotSysNajvPracTeplota.EnterMoveNextControl = True
        Me.BTextPotSysNajvPracTeplota.EnterStop = False
        Me.BTextPotSysNajvPracTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysNajvPracTeplota, "BTextPotSysNajvPracTeplota")
        Me.BTextPotSysNajvPracTeplota.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysNajvPracTeplota.Name = "BTextPotSysNajvPracTeplota"
        Me.BTextPotSysNajvPracTeplota.NoUpAndDown = True
        Me.BTextPotSysNajvPracTeplota.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPotSysNajvPracTeplota.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysNajvPracTeplota.Properties.Mask.EditMask = resources.GetString("BTextPotSysNajvPracTeplota.Properties.Mask.EditMask")
        Me.BTextPotSysNajvPracTeplota.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysNajvPracTeplota.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysNajvPracTeplota.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPotSysNajvPracTeplota.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPotSysNajvPracTeplota.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysNajvPracTeplota.StyleController = Me.BLayoutControl1
        '
        'BTextPoSysNajPracPretlak
        '
        Me.BTextPoSysNajPracPretlak.EnterIndex = 0
        Me.BTextPoSysNajPracPretlak.EnterMoveNextControl = True
        Me.BTextPoSysNajPracPretlak.EnterStop = False
        Me.BTextPoSysNajPracPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPoSysNajPracPretlak, "BTextPoSysNajPracPretlak")
        Me.BTextPoSysNajPracPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPoSysNajPracPretlak.Name = "BTextPoSysNajPracPretlak"
        Me.BTextPoSysNajPracPretlak.NoUpAndDown = True
        Me.BTextPoSysNajPracPretlak.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPoSysNajPracPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPoSysNajPracPretlak.Properties.Mask.EditMask = resources.GetString("BTextPoSysNajPracPretlak.Properties.Mask.EditMask")
        Me.BTextPoSysNajPracPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPoSysNajPracPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPoSysNajPracPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPoSysNajPracPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPoSysNajPracPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextPoSysNajPracPretlak.StyleController = Me.BLayoutControl1
        '
        'RtFpanel2
        '
        resources.ApplyResources(Me.RtFpanel2, "RtFpanel2")
        Me.RtFpanel2.Name = "RtFpanel2"
        Me.RtFpanel2.ParentPanel = Nothing
        Me.RtFpanel2.SablonaKluc = Nothing
        '
        'BTextEditPlastVystroj
        '
        Me.BTextEditPlastVystroj.EnterIndex = 0
        Me.BTextEditPlastVystroj.EnterMoveNextControl = True
        Me.BTextEditPlastVystroj.EnterStop = False
        Me.BTextEditPlastVystroj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastVystroj, "BTextEditPlastVystroj")
        Me.BTextEditPlastVystroj.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastVystroj.Name = "BTextEditPlastVystroj"
        Me.BTextEditPlastVystroj.NoUpAndDown = True
        Me.BTextEditPlastVystroj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPlastVystroj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastVystroj.Properties.Mask.EditMask = resources.GetString("BTextEditPlastVystroj.Properties.Mask.EditMask")
        Me.BTextEditPlastVystroj.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastVystroj.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastVystroj.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPlastVystroj.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPlastVystroj.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlastVystroj.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlastPracTeplota
        '
        Me.BTextEditPlastPracTeplota.EnterIndex = 0
        Me.BTextEditPlastPracTeplota.EnterMoveNextControl = True
        Me.BTextEditPlastPracTeplota.EnterStop = False
        Me.BTextEditPlastPracTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastPracTeplota, "BTextEditPlastPracTeplota")
        Me.BTextEditPlastPracTeplota.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastPracTeplota.Name = "BTextEditPlastPracTeplota"
        Me.BTextEditPlastPracTeplota.NoUpAndDown = True
        Me.BTextEditPlastPracTeplota.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPlastPracTeplota.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastPracTeplota.Properties.Mask.EditMask = resources.GetString("BTextEditPlastPracTeplota.Properties.Mask.EditMask")
        Me.BTextEditPlastPracTeplota.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastPracTeplota.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastPracTeplota.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPlastPracTeplota.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPlastPracTeplota.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlastPracTeplota.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlastSkusobnyPretlak
        '
        Me.BTextEditPlastSkusobnyPretlak.EnterIndex = 0
        Me.BTextEditPlastSkusobnyPretlak.EnterMoveNextControl = True
        Me.BTextEditPlastSkusobnyPretlak.EnterStop = False
        Me.BTextEditPlastSkusobnyPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastSkusobnyPretlak, "BTextEditPlastSkusobnyPretlak")
        Me.BTextEditPlastSkusobnyPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastSkusobnyPretlak.Name = "BTextEditPlastSkusobnyPretlak"
        Me.BTextEditPlastSkusobnyPretlak.NoUpAndDown = True
        Me.BTextEditPlastSkusobnyPretlak.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPlastSkusobnyPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastSkusobnyPretlak.Properties.Mask.EditMask = resources.GetString("BTextEditPlastSkusobnyPretlak.Properties.Mask.EditMask")
        Me.BTextEditPlastSkusobnyPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastSkusobnyPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastSkusobnyPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPlastSkusobnyPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPlastSkusobnyPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlastSkusobnyPretlak.StyleController = Me.BLayoutControl1
        '
        'BTextPlastPracPretlak
        '
        Me.BTextPlastPracPretlak.EnterIndex = 0
        Me.BTextPlastPracPretlak.EnterMoveNextControl = True
        Me.BTextPlastPracPretlak.EnterStop = False
        Me.BTextPlastPracPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPlastPracPretlak, "BTextPlastPracPretlak")
        Me.BTextPlastPracPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPlastPracPretlak.Name = "BTextPlastPracPretlak"
        Me.BTextPlastPracPretlak.NoUpAndDown = True
        Me.BTextPlastPracPretlak.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPlastPracPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPlastPracPretlak.Properties.Mask.EditMask = resources.GetString("BTextPlastPracPretlak.Properties.Mask.EditMask")
        Me.BTextPlastPracPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPlastPracPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPlastPracPretlak.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextPlastPracPretlak.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextPlastPracPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextPlastPracPretlak.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlastObjem
        '
        Me.BTextEditPlastObjem.EnterIndex = 0
        Me.BTextEditPlastObjem.EnterMoveNextControl = True
        Me.BTextEditPlastObjem.EnterStop = False
        Me.BTextEditPlastObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastObjem, "BTextEditPlastObjem")
        Me.BTextEditPlastObjem.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastObjem.Name = "BTextEditPlastObjem"
        Me.BTextEditPlastObjem.NoUpAndDown = True
        Me.BTextEditPlastObjem.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPlastObjem.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastObjem.Properties.Mask.EditMask = resources.GetString("BTextEditPlastObjem.Properties.Mask.EditMask")
        Me.BTextEditPlastObjem.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastObjem.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastObjem.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPlastObjem.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPlastObjem.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlastObjem.StyleController = Me.BLayoutControl1
        '
        'BTextEditDruhPaliva
        '
        Me.BTextEditDruhPaliva.EnterIndex = 0
        Me.BTextEditDruhPaliva.EnterMoveNextControl = True
        Me.BTextEditDruhPaliva.EnterStop = False
        Me.BTextEditDruhPaliva.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruhPaliva, "BTextEditDruhPaliva")
        Me.BTextEditDruhPaliva.MenuManager = Me.BarManagerEdit
        Me.BTextEditDruhPaliva.Name = "BTextEditDruhPaliva"
        Me.BTextEditDruhPaliva.NoUpAndDown = True
        Me.BTextEditDruhPaliva.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDruhPaliva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDruhPaliva.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditDruhPaliva.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditDruhPaliva.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhPaliva.StyleController = Me.BLayoutControl1
        '
        'BTextEditVystupnaTeplota
        '
        Me.BTextEditVystupnaTeplota.EnterIndex = 0
        Me.BTextEditVystupnaTeplota.EnterMoveNextControl = True
        Me.BTextEditVystupnaTeplota.EnterStop = False
        Me.BTextEditVystupnaTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVystupnaTeplota, "BTextEditVystupnaTeplota")
        Me.BTextEditVystupnaTeplota.MenuManager = Me.BarManagerEdit
        Me.BTextEditVystupnaTeplota.Name = "BTextEditVystupnaTeplota"
        Me.BTextEditVystupnaTeplota.NoUpAndDown = True
        Me.BTextEditVystupnaTeplota.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVystupnaTeplota.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVystupnaTeplota.Properties.Mask.EditMask = resources.GetString("BTextEditVystupnaTeplota.Properties.Mask.EditMask")
        Me.BTextEditVystupnaTeplota.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVystupnaTeplota.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVystupnaTeplota.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditVystupnaTeplota.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditVystupnaTeplota.ReadOnlyKeepNormalColors = True
        Me.BTextEditVystupnaTeplota.StyleController = Me.BLayoutControl1
        '
        'BTextEditTeplNaplVody
        '
        Me.BTextEditTeplNaplVody.EnterIndex = 0
        Me.BTextEditTeplNaplVody.EnterMoveNextControl = True
        Me.BTextEditTeplNaplVody.EnterStop = False
        Me.BTextEditTeplNaplVody.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTeplNaplVody, "BTextEditTeplNaplVody")
        Me.BTextEditTeplNaplVody.MenuManager = Me.BarManagerEdit
        Me.BTextEditTeplNaplVody.Name = "BTextEditTeplNaplVody"
        Me.BTextEditTeplNaplVody.NoUpAndDown = True
        Me.BTextEditTeplNaplVody.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTeplNaplVody.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTeplNaplVody.Properties.Mask.EditMask = resources.GetString("BTextEditTeplNaplVody.Properties.Mask.EditMask")
        Me.BTextEditTeplNaplVody.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditTeplNaplVody.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditTeplNaplVody.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditTeplNaplVody.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditTeplNaplVody.ReadOnlyKeepNormalColors = True
        Me.BTextEditTeplNaplVody.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyhrevnaPlocha
        '
        Me.BTextEditVyhrevnaPlocha.EnterIndex = 0
        Me.BTextEditVyhrevnaPlocha.EnterMoveNextControl = True
        Me.BTextEditVyhrevnaPlocha.EnterStop = False
        Me.BTextEditVyhrevnaPlocha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyhrevnaPlocha, "BTextEditVyhrevnaPlocha")
        Me.BTextEditVyhrevnaPlocha.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyhrevnaPlocha.Name = "BTextEditVyhrevnaPlocha"
        Me.BTextEditVyhrevnaPlocha.NoUpAndDown = True
        Me.BTextEditVyhrevnaPlocha.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyhrevnaPlocha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyhrevnaPlocha.Properties.Mask.EditMask = resources.GetString("BTextEditVyhrevnaPlocha.Properties.Mask.EditMask")
        Me.BTextEditVyhrevnaPlocha.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVyhrevnaPlocha.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVyhrevnaPlocha.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditVyhrevnaPlocha.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditVyhrevnaPlocha.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyhrevnaPlocha.StyleController = Me.BLayoutControl1
        '
        'BTextEditVykon
        '
        Me.BTextEditVykon.EnterIndex = 0
        Me.BTextEditVykon.EnterMoveNextControl = True
        Me.BTextEditVykon.EnterStop = False
        Me.BTextEditVykon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVykon, "BTextEditVykon")
        Me.BTextEditVykon.MenuManager = Me.BarManagerEdit
        Me.BTextEditVykon.Name = "BTextEditVykon"
        Me.BTextEditVykon.NoUpAndDown = True
        Me.BTextEditVykon.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVykon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVykon.Properties.Mask.EditMask = resources.GetString("BTextEditVykon.Properties.Mask.EditMask")
        Me.BTextEditVykon.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVykon.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVykon.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditVykon.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditVykon.ReadOnlyKeepNormalColors = True
        Me.BTextEditVykon.StyleController = Me.BLayoutControl1
        '
        'UPanelGridObrazky
        '
        Me.UPanelGridObrazky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridObrazky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridObrazky.ChangeColumnsDict = Nothing
        Me.UPanelGridObrazky.DataObjectType = Nothing
        Me.UPanelGridObrazky.DataSource = Nothing
        Me.UPanelGridObrazky.DataTypeCollection = Nothing
        Me.UPanelGridObrazky.DC_Postfix = ""
        Me.UPanelGridObrazky.filteringUIContext = Nothing
        Me.UPanelGridObrazky.FormatColumnsDict = Nothing
        Me.UPanelGridObrazky.GridID = Nothing
        Me.UPanelGridObrazky.GridStatusBar = 0
        Me.UPanelGridObrazky.IsLinqDatasource = False
        Me.UPanelGridObrazky.jePrezeraciMod = False
        Me.UPanelGridObrazky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridObrazky, "UPanelGridObrazky")
        Me.UPanelGridObrazky.MaSumary = False
        Me.UPanelGridObrazky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridObrazky.Name = "UPanelGridObrazky"
        Me.UPanelGridObrazky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridObrazky.NechcemNacitavatPohlady = False
        Me.UPanelGridObrazky.NechcemSpravuFiltrov = False
        Me.UPanelGridObrazky.NedavatMesiacDoTextu = False
        Me.UPanelGridObrazky.NotSaveRestore = False
        Me.UPanelGridObrazky.oAplikaciaData = Nothing
        Me.UPanelGridObrazky.oAplikaciaWin = Nothing
        Me.UPanelGridObrazky.ObdobiePanelu = Nothing
        Me.UPanelGridObrazky.Oid = ""
        Me.UPanelGridObrazky.oStlpceHelper = Nothing
        Me.UPanelGridObrazky.ParentForm1 = Me
        Me.UPanelGridObrazky.ParentPanel = Nothing
        Me.UPanelGridObrazky.PivotForm = Nothing
        Me.UPanelGridObrazky.PomObjectType = Nothing
        Me.UPanelGridObrazky.PovolDragDropNaPaneli = False
        Me.UPanelGridObrazky.PriamaTlac = False
        Me.UPanelGridObrazky.QuickSearchEnabled = False
        Me.UPanelGridObrazky.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridObrazky.RiadkovaEditacia = False
        Me.UPanelGridObrazky.RokVisible = False
        Me.UPanelGridObrazky.SchovavatTooBar = False
        Me.UPanelGridObrazky.SchovavatZalozku = False
        Me.UPanelGridObrazky.SpravcaRozlozeni = Nothing
        Me.UPanelGridObrazky.StlpcePostFix = Nothing
        Me.UPanelGridObrazky.StlpcePostFixPivot = Nothing
        Me.UPanelGridObrazky.Uow = Nothing
        Me.UPanelGridObrazky.UseQuickSearch = True
        Me.UPanelGridObrazky.ZakazKopia = False
        Me.UPanelGridObrazky.ZobrazitBarNadpis = True
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'RtFpanel1
        '
        resources.ApplyResources(Me.RtFpanel1, "RtFpanel1")
        Me.RtFpanel1.Name = "RtFpanel1"
        Me.RtFpanel1.ParentPanel = Nothing
        Me.RtFpanel1.SablonaKluc = Nothing
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFilePrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.DataObjectType = Nothing
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        Me.UPanelGridFilePrilohy.DataTypeCollection = Nothing
        Me.UPanelGridFilePrilohy.DC_Postfix = ""
        Me.UPanelGridFilePrilohy.filteringUIContext = Nothing
        Me.UPanelGridFilePrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.GridID = Nothing
        Me.UPanelGridFilePrilohy.GridStatusBar = 0
        Me.UPanelGridFilePrilohy.IsLinqDatasource = False
        Me.UPanelGridFilePrilohy.jePrezeraciMod = False
        Me.UPanelGridFilePrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePrilohy, "UPanelGridFilePrilohy")
        Me.UPanelGridFilePrilohy.MaSumary = False
        Me.UPanelGridFilePrilohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFilePrilohy.Name = "UPanelGridFilePrilohy"
        Me.UPanelGridFilePrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridFilePrilohy.NedavatMesiacDoTextu = False
        Me.UPanelGridFilePrilohy.NotSaveRestore = False
        Me.UPanelGridFilePrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridFilePrilohy.Oid = ""
        Me.UPanelGridFilePrilohy.oStlpceHelper = Nothing
        Me.UPanelGridFilePrilohy.ParentForm1 = Me
        Me.UPanelGridFilePrilohy.ParentPanel = Nothing
        Me.UPanelGridFilePrilohy.PivotForm = Nothing
        Me.UPanelGridFilePrilohy.PomObjectType = Nothing
        Me.UPanelGridFilePrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridFilePrilohy.PriamaTlac = False
        Me.UPanelGridFilePrilohy.QuickSearchEnabled = False
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePrilohy.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFix = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridFilePrilohy.Uow = Nothing
        Me.UPanelGridFilePrilohy.UseQuickSearch = True
        Me.UPanelGridFilePrilohy.ZakazKopia = False
        Me.UPanelGridFilePrilohy.ZobrazitBarNadpis = True
        '
        'BTextEditVyrobneCislo
        '
        Me.BTextEditVyrobneCislo.EnterIndex = 0
        Me.BTextEditVyrobneCislo.EnterMoveNextControl = True
        Me.BTextEditVyrobneCislo.EnterStop = False
        Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobneCislo, "BTextEditVyrobneCislo")
        Me.BTextEditVyrobneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
        Me.BTextEditVyrobneCislo.NoUpAndDown = True
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditEvidCislo
        '
        Me.BTextEditEvidCislo.EnterIndex = 0
        Me.BTextEditEvidCislo.EnterMoveNextControl = True
        Me.BTextEditEvidCislo.EnterStop = False
        Me.BTextEditEvidCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidCislo, "BTextEditEvidCislo")
        Me.BTextEditEvidCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidCislo.Name = "BTextEditEvidCislo"
        Me.BTextEditEvidCislo.NoUpAndDown = True
        Me.BTextEditEvidCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditEvidCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditEvidCislo.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(922, 234)
        Me.LayoutControlGroup2.TextVisible = False
        Me.LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 156)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(922, 78)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(922, 156)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem5, Me.EmptySpaceItem8, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutControlGroup12, Me.LayoutControlGroup13})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(972, 213)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 188)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(972, 25)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(236, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 188)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.LayoutControlItem21, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(12, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(224, 188)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditVyhrevnaPlocha
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditVykon
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditTeplNaplVody
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
    End Sub

End Class
End Namespace
