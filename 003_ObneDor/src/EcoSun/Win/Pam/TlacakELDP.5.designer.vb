Namespace EcoSun.Win.Pam
Partial Class TlacakELDP
    Inherits TlacakEcoSun

    'POZOR: nasledujuca procedura je nevyhnutna pre Windows Form Designer
    'Mozno ju upravit pomocou Windows Form Designer-a.
    'Neupravujte ju v editore programoveho kodu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakELDP))
        DirectCast(Me.B2.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "n2")
        Me.B2.Properties.Precision = 2
        Me.B2.StyleController = Me.BLayoutControl1
        Me.B2.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit5.EnterIndex = 0
        Me.BCalcEdit5.EnterStop = False
        Me.BCalcEdit5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit5, "BCalcEdit5")
        Me.BCalcEdit5.Name = "BCalcEdit5"
        Me.BCalcEdit5.NemenitDisabledColor = False
        Me.BCalcEdit5.NezobrazovatKalkulacku = True
        Me.BCalcEdit5.NezobrazovatNulu = False
        Me.BCalcEdit5.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit5.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit5.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit5.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit5.Properties.Precision = 2
        Me.BCalcEdit5.Properties.ReadOnly = True
        Me.BCalcEdit5.StyleController = Me.BLayoutControl1
        Me.BCalcEdit5.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit6.EnterIndex = 0
        Me.BCalcEdit6.EnterStop = False
        Me.BCalcEdit6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit6, "BCalcEdit6")
        Me.BCalcEdit6.Name = "BCalcEdit6"
        Me.BCalcEdit6.NemenitDisabledColor = False
        Me.BCalcEdit6.NezobrazovatKalkulacku = True
        Me.BCalcEdit6.NezobrazovatNulu = False
        Me.BCalcEdit6.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit6.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit6.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit6.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit6.Properties.Precision = 2
        Me.BCalcEdit6.Properties.ReadOnly = True
        Me.BCalcEdit6.StyleController = Me.BLayoutControl1
        Me.BCalcEdit6.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit9.EnterIndex = 0
        Me.BCalcEdit9.EnterStop = False
        Me.BCalcEdit9.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit9, "BCalcEdit9")
        Me.BCalcEdit9.Name = "BCalcEdit9"
        Me.BCalcEdit9.NemenitDisabledColor = False
        Me.BCalcEdit9.NezobrazovatKalkulacku = True
        Me.BCalcEdit9.NezobrazovatNulu = False
        Me.BCalcEdit9.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit9.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit9.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit9.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit9.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit9.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit9.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit9.Properties.Precision = 2
        Me.BCalcEdit9.Properties.ReadOnly = True
        Me.BCalcEdit9.StyleController = Me.BLayoutControl1
        Me.BCalcEdit9.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit10.EnterIndex = 0
        Me.BCalcEdit10.EnterStop = False
        Me.BCalcEdit10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit10, "BCalcEdit10")
        Me.BCalcEdit10.Name = "BCalcEdit10"
        Me.BCalcEdit10.NemenitDisabledColor = False
        Me.BCalcEdit10.NezobrazovatKalkulacku = True
        Me.BCalcEdit10.NezobrazovatNulu = False
        Me.BCalcEdit10.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit10.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit10.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit10.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit10.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit10.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit10.Properties.Precision = 2
        Me.BCalcEdit10.Properties.ReadOnly = True
        Me.BCalcEdit10.StyleController = Me.BLayoutControl1
        Me.BCalcEdit10.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit11.EnterIndex = 0
        Me.BCalcEdit11.EnterStop = False
        Me.BCalcEdit11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit11, "BCalcEdit11")
        Me.BCalcEdit11.Name = "BCalcEdit11"
        Me.BCalcEdit11.NemenitDisabledColor = False
        Me.BCalcEdit11.NezobrazovatKalkulacku = True
        Me.BCalcEdit11.NezobrazovatNulu = False
        Me.BCalcEdit11.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit11.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit11.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit11.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit11.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit11.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit11.Properties.Precision = 2
        Me.BCalcEdit11.Properties.ReadOnly = True
        Me.BCalcEdit11.StyleController = Me.BLayoutControl1
        Me.BCalcEdit11.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit12.EnterIndex = 0
        Me.BCalcEdit12.EnterStop = False
        Me.BCalcEdit12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit12, "BCalcEdit12")
        Me.BCalcEdit12.Name = "BCalcEdit12"
        Me.BCalcEdit12.NemenitDisabledColor = False
        Me.BCalcEdit12.NezobrazovatKalkulacku = True
        Me.BCalcEdit12.NezobrazovatNulu = False
        Me.BCalcEdit12.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit12.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit12.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit12.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit12.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit12.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit12.Properties.Precision = 2
        Me.BCalcEdit12.Properties.ReadOnly = True
        Me.BCalcEdit12.StyleController = Me.BLayoutControl1
        Me.BCalcEdit12.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit13.EnterIndex = 0
        Me.BCalcEdit13.EnterStop = False
        Me.BCalcEdit13.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit13, "BCalcEdit13")
        Me.BCalcEdit13.Name = "BCalcEdit13"
        Me.BCalcEdit13.NemenitDisabledColor = False
        Me.BCalcEdit13.NezobrazovatKalkulacku = True
        Me.BCalcEdit13.NezobrazovatNulu = False
        Me.BCalcEdit13.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit13.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit13.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit13.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit13.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit13.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit13.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit13.Properties.Precision = 2
        Me.BCalcEdit13.Properties.ReadOnly = True
        Me.BCalcEdit13.StyleController = Me.BLayoutControl1
        Me.BCalcEdit13.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit14.EnterIndex = 0
        Me.BCalcEdit14.EnterStop = False
        Me.BCalcEdit14.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit14, "BCalcEdit14")
        Me.BCalcEdit14.Name = "BCalcEdit14"
        Me.BCalcEdit14.NemenitDisabledColor = False
        Me.BCalcEdit14.NezobrazovatKalkulacku = True
        Me.BCalcEdit14.NezobrazovatNulu = False
        Me.BCalcEdit14.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit14.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit14.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit14.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit14.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit14.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit14.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit14.Properties.Precision = 2
        Me.BCalcEdit14.Properties.ReadOnly = True
        Me.BCalcEdit14.StyleController = Me.BLayoutControl1
        Me.BCalcEdit14.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit15.EnterIndex = 0
        Me.BCalcEdit15.EnterStop = False
        Me.BCalcEdit15.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit15, "BCalcEdit15")
        Me.BCalcEdit15.Name = "BCalcEdit15"
        Me.BCalcEdit15.NemenitDisabledColor = False
        Me.BCalcEdit15.NezobrazovatKalkulacku = True
        Me.BCalcEdit15.NezobrazovatNulu = False
        Me.BCalcEdit15.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit15.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit15.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit15.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit15.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit15.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit15.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit15.Properties.Precision = 2
        Me.BCalcEdit15.Properties.ReadOnly = True
        Me.BCalcEdit15.StyleController = Me.BLayoutControl1
        Me.BCalcEdit15.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit16.EnterIndex = 0
        Me.BCalcEdit16.EnterStop = False
        Me.BCalcEdit16.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit16, "BCalcEdit16")
        Me.BCalcEdit16.Name = "BCalcEdit16"
        Me.BCalcEdit16.NemenitDisabledColor = False
        Me.BCalcEdit16.NezobrazovatKalkulacku = True
        Me.BCalcEdit16.NezobrazovatNulu = False
        Me.BCalcEdit16.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit16.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit16.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit16.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit16.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit16.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit16.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit16.Properties.Precision = 2
        Me.BCalcEdit16.Properties.ReadOnly = True
        Me.BCalcEdit16.StyleController = Me.BLayoutControl1
        Me.BCalcEdit16.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit17.EnterIndex = 0
        Me.BCalcEdit17.EnterStop = False
        Me.BCalcEdit17.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit17, "BCalcEdit17")
        Me.BCalcEdit17.Name = "BCalcEdit17"
        Me.BCalcEdit17.NemenitDisabledColor = False
        Me.BCalcEdit17.NezobrazovatKalkulacku = True
        Me.BCalcEdit17.NezobrazovatNulu = False
        Me.BCalcEdit17.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit17.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit17.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit17.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit17.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit17.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit17.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit17.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit17.Properties.Precision = 2
        Me.BCalcEdit17.Properties.ReadOnly = True
        Me.BCalcEdit17.StyleController = Me.BLayoutControl1
        Me.BCalcEdit17.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit18.EnterIndex = 0
        Me.BCalcEdit18.EnterStop = False
        Me.BCalcEdit18.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit18, "BCalcEdit18")
        Me.BCalcEdit18.Name = "BCalcEdit18"
        Me.BCalcEdit18.NemenitDisabledColor = False
        Me.BCalcEdit18.NezobrazovatKalkulacku = True
        Me.BCalcEdit18.NezobrazovatNulu = False
        Me.BCalcEdit18.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit18.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit18.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit18.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit18.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit18.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit18.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit18.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit18.Properties.Precision = 2
        Me.BCalcEdit18.Properties.ReadOnly = True
        Me.BCalcEdit18.StyleController = Me.BLayoutControl1
        Me.BCalcEdit18.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit19.EnterIndex = 0
        Me.BCalcEdit19.EnterStop = False
        Me.BCalcEdit19.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit19, "BCalcEdit19")
        Me.BCalcEdit19.Name = "BCalcEdit19"
        Me.BCalcEdit19.NemenitDisabledColor = False
        Me.BCalcEdit19.NezobrazovatKalkulacku = True
        Me.BCalcEdit19.NezobrazovatNulu = False
        Me.BCalcEdit19.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit19.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit19.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit19.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit19.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit19.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit19.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit19.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit19.Properties.Precision = 2
        Me.BCalcEdit19.Properties.ReadOnly = True
        Me.BCalcEdit19.StyleController = Me.BLayoutControl1
        Me.BCalcEdit19.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit20.EnterIndex = 0
        Me.BCalcEdit20.EnterStop = False
        Me.BCalcEdit20.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit20, "BCalcEdit20")
        Me.BCalcEdit20.Name = "BCalcEdit20"
        Me.BCalcEdit20.NemenitDisabledColor = False
        Me.BCalcEdit20.NezobrazovatKalkulacku = True
        Me.BCalcEdit20.NezobrazovatNulu = False
        Me.BCalcEdit20.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit20.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit20.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit20.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit20.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit20.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit20.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit20.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit20.Properties.Precision = 2
        Me.BCalcEdit20.Properties.ReadOnly = True
        Me.BCalcEdit20.StyleController = Me.BLayoutControl1
        Me.BCalcEdit20.ZobrazovatNulyZaDesCiarkou = True
        Me.BCalcEdit21.EnterIndex = 0
        Me.BCalcEdit21.EnterStop = False
        Me.BCalcEdit21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit21, "BCalcEdit21")
        Me.BCalcEdit21.Name = "BCalcEdit21"
        Me.BCalcEdit21.NemenitDisabledColor = False
        Me.BCalcEdit21.NezobrazovatKalkulacku = True
        Me.BCalcEdit21.NezobrazovatNulu = False
        Me.BCalcEdit21.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEdit21.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEdit21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit21.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEdit21.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit21.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEdit21.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit21.Properties.Precision = 2
        Me.BCalcEdit21.Properties.ReadOnly = True
        Me.BCalcEdit21.StyleController = Me.BLayoutControl1
        Me.BCalcEdit21.ZobrazovatNulyZaDesCiarkou = True
        resources.ApplyResources(Me.BDateEdit1, "BDateEdit1")
        Me.BDateEdit1.EnterIndex = 0
        Me.BDateEdit1.EnterStop = False
        Me.BDateEdit1.HodnotaAutomatickyPamatat = False
        Me.BDateEdit1.Name = "BDateEdit1"
        Me.BDateEdit1.NoUpAndDown = True
        Me.BDateEdit1.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BDateEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.BDateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit1.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEdit1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEdit1.Properties.ReadOnly = True
        Me.BDateEdit1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEdit1.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEdit8, "BDateEdit8")
        Me.BDateEdit8.EnterIndex = 0
        Me.BDateEdit8.EnterStop = False
        Me.BDateEdit8.HodnotaAutomatickyPamatat = False
        Me.BDateEdit8.Name = "BDateEdit8"
        Me.BDateEdit8.NoUpAndDown = True
        Me.BDateEdit8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit8.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEdit8.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit8.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEdit8.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEdit8.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEdit8.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEdit3, "BDateEdit3")
        Me.BDateEdit3.EnterIndex = 0
        Me.BDateEdit3.EnterStop = False
        Me.BDateEdit3.HodnotaAutomatickyPamatat = False
        Me.BDateEdit3.Name = "BDateEdit3"
        Me.BDateEdit3.NoUpAndDown = True
        Me.BDateEdit3.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BDateEdit3.Properties.Appearance.Options.UseBackColor = True
        Me.BDateEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEdit3.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit3.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEdit3.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEdit3.Properties.ReadOnly = True
        Me.BDateEdit3.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEdit3.StyleController = Me.BLayoutControl1
        Me.B4.EnterIndex = 0
        Me.B4.EnterStop = False
        Me.B4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B4, "B4")
        Me.B4.Name = "B4"
        Me.B4.NemenitDisabledColor = False
        Me.B4.NezobrazovatKalkulacku = True
        Me.B4.NezobrazovatNulu = False
        Me.B4.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B4.Properties.Appearance.Options.UseBackColor = True
        Me.B4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B4.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B4.Properties.EditFormat.FormatString = "#0.00"
        Me.B4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        DirectCast(Me.B4.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "n2")
        Me.B4.Properties.Precision = 2
        Me.B4.Properties.ReadOnly = True
        Me.B4.StyleController = Me.BLayoutControl1
        Me.B4.ZobrazovatNulyZaDesCiarkou = True
        Me.B5.EnterIndex = 0
        Me.B5.EnterStop = False
        Me.B5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B5, "B5")
        Me.B5.Name = "B5"
        Me.B5.NemenitDisabledColor = False
        Me.B5.NezobrazovatKalkulacku = True
        Me.B5.NezobrazovatNulu = False
        Me.B5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B5.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B5.Properties.EditFormat.FormatString = "#0.00"
        Me.B5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        DirectCast(Me.B5.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "n2")
        Me.B5.Properties.Precision = 2
        Me.B5.StyleController = Me.BLayoutControl1
        Me.B5.ZobrazovatNulyZaDesCiarkou = True
        Me.B6.EnterIndex = 0
        Me.B6.EnterStop = False
        Me.B6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B6, "B6")
        Me.B6.Name = "B6"
        Me.B6.NemenitDisabledColor = False
        Me.B6.NezobrazovatKalkulacku = True
        Me.B6.NezobrazovatNulu = False
        Me.B6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B6.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B6.Properties.EditFormat.FormatString = "#0.00"
        Me.B6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        DirectCast(Me.B6.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "n2")
        Me.B6.Properties.Precision = 2
        Me.B6.StyleController = Me.BLayoutControl1
        Me.B6.ZobrazovatNulyZaDesCiarkou = True
        Me.BA.EnterIndex = 0
        Me.BA.EnterStop = False
        Me.BA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BA, "BA")
        Me.BA.Name = "BA"
        Me.BA.NemenitDisabledColor = False
        Me.BA.NezobrazovatKalkulacku = True
        Me.BA.NezobrazovatNulu = False
        Me.BA.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BA.Properties.Appearance.Options.UseBackColor = True
        Me.BA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BA.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BA.Properties.EditFormat.FormatString = "#0.00"
        Me.BA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        DirectCast(Me.BA.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "n2")
        Me.BA.Properties.Precision = 2
        Me.BA.Properties.ReadOnly = True
        Me.BA.StyleController = Me.BLayoutControl1
        Me.BA.ZobrazovatNulyZaDesCiarkou = True
        Me.BB.EnterIndex = 0
        Me.BB.EnterStop = False
        Me.BB.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BB, "BB")
        Me.BB.Name = "BB"
        Me.BB.NemenitDisabledColor = False
        Me.BB.NezobrazovatKalkulacku = True
        Me.BB.NezobrazovatNulu = False
        Me.BB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BB.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BB.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BB.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BB.Properties.EditFormat.FormatString = "#0.00"
        Me.BB.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        DirectCast(Me.BB.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "n2")
        Me.BB.Properties.Precision = 2
        Me.BB.StyleController = Me.BLayoutControl1
        Me.BB.ZobrazovatNulyZaDesCiarkou = True
        Me.BE.EnterIndex = 0
        Me.BE.EnterStop = False
        Me.BE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BE, "BE")
        Me.BE.Name = "BE"
        Me.BE.NemenitDisabledColor = False
        Me.BE.NezobrazovatKalkulacku = True
        Me.BE.NezobrazovatNulu = False
        Me.BE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BE.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BE.Properties.EditFormat.FormatString = "#0.00"
        Me.BE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        DirectCast(Me.BE.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "n2")
        Me.BE.Properties.Precision = 2
        Me.BE.StyleController = Me.BLayoutControl1
        Me.BE.ZobrazovatNulyZaDesCiarkou = True
        Me.BF.EnterIndex = 0
        Me.BF.EnterStop = False
        Me.BF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BF, "BF")
        Me.BF.Name = "BF"
        Me.BF.NemenitDisabledColor = False
        Me.BF.NezobrazovatKalkulacku = True
        Me.BF.NezobrazovatNulu = False
        Me.BF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BF.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BF.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BF.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BF.Properties.EditFormat.FormatString = "#0.00"
        Me.BF.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        DirectCast(Me.BF.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "n2")
        Me.BF.Properties.Precision = 2
        Me.BF.StyleController = Me.BLayoutControl1
        Me.BF.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlGroupNastav.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem9, Me.LayoutControlItemBonusUcet, Me.LayoutControlItem29, Me.TabbedControlGroupPrehl2019, Me.LayoutControlItem47, Me.LayoutControlItem50, Me.LayoutControlItem7, Me.EmptySpaceItem14, Me.LayoutControlItem8, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.EmptySpaceItem15, Me.LayoutControlItem72, Me.EmptySpaceItem16, Me.LayoutControlItem53, Me.EmptySpaceItem13, Me.EmptySpaceItem33, Me.EmptySpaceItem34, Me.EmptySpaceItem35})
        Me.LayoutControlGroupNastav.Location = New System.Drawing.Point(0, 2568)
        Me.LayoutControlGroupNastav.Name = "LayoutControlGroupNastav"
        Me.LayoutControlGroupNastav.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupNastav.Size = New System.Drawing.Size(767, 823)
        Me.LayoutControlGroupNastav.TextVisible = False
        Me.LayoutControlGroupNastav.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutControlItem29.Control = Me.BCalcEditPreplatokBonus
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 519)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
    End Sub

End Class
End Namespace
