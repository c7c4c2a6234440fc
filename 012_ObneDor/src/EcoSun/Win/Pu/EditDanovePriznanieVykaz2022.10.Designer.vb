Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2022
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2022))
        '
        'XtraScrollableControl7
        '
        resources.ApplyResources(Me.XtraScrollableControl7, "XtraScrollableControl7")
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        '
        'BChs01_polLicencieE
        '
        Me.BChs01_polLicencieE.EnterIndex = 0
        Me.BChs01_polLicencieE.EnterStop = False
        Me.BChs01_polLicencieE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_polLicencieE, "BChs01_polLicencieE")
        Me.BChs01_polLicencieE.MenuManager = Me.BarManagerEdit
        Me.BChs01_polLicencieE.Name = "BChs01_polLicencieE"
        Me.BChs01_polLicencieE.Properties.Caption = resources.GetString("BChs01_polLicencieE.Properties.Caption")
        '
        'BCs07tabEr10
        '
        Me.BCs07tabEr10.EnterIndex = 0
        Me.BCs07tabEr10.EnterStop = False
        Me.BCs07tabEr10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr10, "BCs07tabEr10")
        Me.BCs07tabEr10.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr10.Name = "BCs07tabEr10"
        Me.BCs07tabEr10.NemenitDisabledColor = False
        Me.BCs07tabEr10.NezobrazovatKalkulacku = True
        Me.BCs07tabEr10.NezobrazovatNulu = False
        Me.BCs07tabEr10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr10.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabEr09
        '
        Me.BCs07tabEr09.EnterIndex = 0
        Me.BCs07tabEr09.EnterStop = False
        Me.BCs07tabEr09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr09, "BCs07tabEr09")
        Me.BCs07tabEr09.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr09.Name = "BCs07tabEr09"
        Me.BCs07tabEr09.NemenitDisabledColor = False
        Me.BCs07tabEr09.NezobrazovatKalkulacku = True
        Me.BCs07tabEr09.NezobrazovatNulu = False
        Me.BCs07tabEr09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr09.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabEr08
        '
        Me.BCs07tabEr08.EnterIndex = 0
        Me.BCs07tabEr08.EnterStop = False
        Me.BCs07tabEr08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr08, "BCs07tabEr08")
        Me.BCs07tabEr08.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr08.Name = "BCs07tabEr08"
        Me.BCs07tabEr08.NemenitDisabledColor = False
        Me.BCs07tabEr08.NezobrazovatKalkulacku = True
        Me.BCs07tabEr08.NezobrazovatNulu = False
        Me.BCs07tabEr08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr08.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabEr07
        '
        Me.BCs07tabEr07.EnterIndex = 0
        Me.BCs07tabEr07.EnterStop = False
        Me.BCs07tabEr07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr07, "BCs07tabEr07")
        Me.BCs07tabEr07.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr07.Name = "BCs07tabEr07"
        Me.BCs07tabEr07.NemenitDisabledColor = False
        Me.BCs07tabEr07.NezobrazovatKalkulacku = True
        Me.BCs07tabEr07.NezobrazovatNulu = False
        Me.BCs07tabEr07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr07.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabEr06
        '
        Me.BCs07tabEr06.EnterIndex = 0
        Me.BCs07tabEr06.EnterStop = False
        Me.BCs07tabEr06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr06, "BCs07tabEr06")
        Me.BCs07tabEr06.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr06.Name = "BCs07tabEr06"
        Me.BCs07tabEr06.NemenitDisabledColor = False
        Me.BCs07tabEr06.NezobrazovatKalkulacku = True
        Me.BCs07tabEr06.NezobrazovatNulu = False
        Me.BCs07tabEr06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr06.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabEr05
        '
        Me.BCs07tabEr05.EnterIndex = 0
        Me.BCs07tabEr05.EnterStop = False
        Me.BCs07tabEr05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr05, "BCs07tabEr05")
        Me.BCs07tabEr05.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr05.Name = "BCs07tabEr05"
        Me.BCs07tabEr05.NemenitDisabledColor = False
        Me.BCs07tabEr05.NezobrazovatKalkulacku = True
        Me.BCs07tabEr05.NezobrazovatNulu = False
        Me.BCs07tabEr05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr05.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabEr04
        '
        Me.BCs07tabEr04.EnterIndex = 0
        Me.BCs07tabEr04.EnterStop = False
        Me.BCs07tabEr04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr04, "BCs07tabEr04")
        Me.BCs07tabEr04.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr04.Name = "BCs07tabEr04"
        Me.BCs07tabEr04.NemenitDisabledColor = False
        Me.BCs07tabEr04.NezobrazovatKalkulacku = True
        Me.BCs07tabEr04.NezobrazovatNulu = False
        Me.BCs07tabEr04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabEr03
        '
        Me.BCs07tabEr03.EnterIndex = 0
        Me.BCs07tabEr03.EnterStop = False
        Me.BCs07tabEr03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr03, "BCs07tabEr03")
        Me.BCs07tabEr03.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr03.Name = "BCs07tabEr03"
        Me.BCs07tabEr03.NemenitDisabledColor = False
        Me.BCs07tabEr03.NezobrazovatKalkulacku = True
        Me.BCs07tabEr03.NezobrazovatNulu = False
        Me.BCs07tabEr03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabEr02
        '
        Me.BCs07tabEr02.EnterIndex = 0
        Me.BCs07tabEr02.EnterStop = False
        Me.BCs07tabEr02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr02, "BCs07tabEr02")
        Me.BCs07tabEr02.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr02.Name = "BCs07tabEr02"
        Me.BCs07tabEr02.NemenitDisabledColor = False
        Me.BCs07tabEr02.NezobrazovatKalkulacku = True
        Me.BCs07tabEr02.NezobrazovatNulu = False
        Me.BCs07tabEr02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabEr01
        '
        Me.BCs07tabEr01.EnterIndex = 0
        Me.BCs07tabEr01.EnterStop = False
        Me.BCs07tabEr01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr01, "BCs07tabEr01")
        Me.BCs07tabEr01.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr01.Name = "BCs07tabEr01"
        Me.BCs07tabEr01.NemenitDisabledColor = False
        Me.BCs07tabEr01.NezobrazovatKalkulacku = True
        Me.BCs07tabEr01.NezobrazovatNulu = False
        Me.BCs07tabEr01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr01.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr9s3
        '
        Me.BCs07tabDr9s3.EnterIndex = 0
        Me.BCs07tabDr9s3.EnterStop = False
        Me.BCs07tabDr9s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr9s3, "BCs07tabDr9s3")
        Me.BCs07tabDr9s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr9s3.Name = "BCs07tabDr9s3"
        Me.BCs07tabDr9s3.NemenitDisabledColor = False
        Me.BCs07tabDr9s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr9s3.NezobrazovatNulu = False
        Me.BCs07tabDr9s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr9s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr9s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr9s2
        '
        Me.BCs07tabDr9s2.EnterIndex = 0
        Me.BCs07tabDr9s2.EnterStop = False
        Me.BCs07tabDr9s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr9s2, "BCs07tabDr9s2")
        Me.BCs07tabDr9s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr9s2.Name = "BCs07tabDr9s2"
        Me.BCs07tabDr9s2.NemenitDisabledColor = False
        Me.BCs07tabDr9s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr9s2.NezobrazovatNulu = False
        Me.BCs07tabDr9s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr9s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr9s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr9s1
        '
        Me.BCs07tabDr9s1.EnterIndex = 0
        Me.BCs07tabDr9s1.EnterStop = False
        Me.BCs07tabDr9s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr9s1, "BCs07tabDr9s1")
        Me.BCs07tabDr9s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr9s1.Name = "BCs07tabDr9s1"
        Me.BCs07tabDr9s1.NemenitDisabledColor = False
        Me.BCs07tabDr9s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr9s1.NezobrazovatNulu = False
        Me.BCs07tabDr9s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr9s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr9s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr8s3
        '
        Me.BCs07tabDr8s3.EnterIndex = 0
        Me.BCs07tabDr8s3.EnterStop = False
        Me.BCs07tabDr8s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr8s3, "BCs07tabDr8s3")
        Me.BCs07tabDr8s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr8s3.Name = "BCs07tabDr8s3"
        Me.BCs07tabDr8s3.NemenitDisabledColor = False
        Me.BCs07tabDr8s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr8s3.NezobrazovatNulu = False
        Me.BCs07tabDr8s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr8s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr8s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr8s2
        '
        Me.BCs07tabDr8s2.EnterIndex = 0
        Me.BCs07tabDr8s2.EnterStop = False
        Me.BCs07tabDr8s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr8s2, "BCs07tabDr8s2")
        Me.BCs07tabDr8s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr8s2.Name = "BCs07tabDr8s2"
        Me.BCs07tabDr8s2.NemenitDisabledColor = False
        Me.BCs07tabDr8s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr8s2.NezobrazovatNulu = False
        Me.BCs07tabDr8s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr8s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr8s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr8s1
        '
        Me.BCs07tabDr8s1.EnterIndex = 0
        Me.BCs07tabDr8s1.EnterStop = False
        Me.BCs07tabDr8s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr8s1, "BCs07tabDr8s1")
        Me.BCs07tabDr8s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr8s1.Name = "BCs07tabDr8s1"
        Me.BCs07tabDr8s1.NemenitDisabledColor = False
        Me.BCs07tabDr8s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr8s1.NezobrazovatNulu = False
        Me.BCs07tabDr8s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr8s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr8s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs07tabDr8datumDo
        '
        resources.ApplyResources(Me.BDs07tabDr8datumDo, "BDs07tabDr8datumDo")
        Me.BDs07tabDr8datumDo.EnterIndex = 0
        Me.BDs07tabDr8datumDo.EnterStop = False
        Me.BDs07tabDr8datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr8datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr8datumDo.Name = "BDs07tabDr8datumDo"
        Me.BDs07tabDr8datumDo.NoUpAndDown = True
        Me.BDs07tabDr8datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr8datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr8datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr8datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr8datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr8datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs07tabDr8datumOd
        '
        resources.ApplyResources(Me.BDs07tabDr8datumOd, "BDs07tabDr8datumOd")
        Me.BDs07tabDr8datumOd.EnterIndex = 0
        Me.BDs07tabDr8datumOd.EnterStop = False
        Me.BDs07tabDr8datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr8datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr8datumOd.Name = "BDs07tabDr8datumOd"
        Me.BDs07tabDr8datumOd.NoUpAndDown = True
        Me.BDs07tabDr8datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr8datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr8datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr8datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr8datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr8datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs07tabDr7s3
        '
        Me.BCs07tabDr7s3.EnterIndex = 0
        Me.BCs07tabDr7s3.EnterStop = False
        Me.BCs07tabDr7s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr7s3, "BCs07tabDr7s3")
        Me.BCs07tabDr7s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr7s3.Name = "BCs07tabDr7s3"
        Me.BCs07tabDr7s3.NemenitDisabledColor = False
        Me.BCs07tabDr7s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr7s3.NezobrazovatNulu = False
        Me.BCs07tabDr7s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr7s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr7s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr7s2
        '
        Me.BCs07tabDr7s2.EnterIndex = 0
        Me.BCs07tabDr7s2.EnterStop = False
        Me.BCs07tabDr7s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr7s2, "BCs07tabDr7s2")
        Me.BCs07tabDr7s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr7s2.Name = "BCs07tabDr7s2"
        Me.BCs07tabDr7s2.NemenitDisabledColor = False
        Me.BCs07tabDr7s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr7s2.NezobrazovatNulu = False
        Me.BCs07tabDr7s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr7s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr7s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr7s1
        '
        Me.BCs07tabDr7s1.EnterIndex = 0
        Me.BCs07tabDr7s1.EnterStop = False
        Me.BCs07tabDr7s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr7s1, "BCs07tabDr7s1")
        Me.BCs07tabDr7s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr7s1.Name = "BCs07tabDr7s1"
        Me.BCs07tabDr7s1.NemenitDisabledColor = False
        Me.BCs07tabDr7s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr7s1.NezobrazovatNulu = False
        Me.BCs07tabDr7s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr7s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr7s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs07tabDr7datumDo
        '
        resources.ApplyResources(Me.BDs07tabDr7datumDo, "BDs07tabDr7datumDo")
        Me.BDs07tabDr7datumDo.EnterIndex = 0
        Me.BDs07tabDr7datumDo.EnterStop = False
        Me.BDs07tabDr7datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr7datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr7datumDo.Name = "BDs07tabDr7datumDo"
        Me.BDs07tabDr7datumDo.NoUpAndDown = True
        Me.BDs07tabDr7datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr7datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr7datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr7datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr7datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr7datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs07tabDr7datumOd
        '
        resources.ApplyResources(Me.BDs07tabDr7datumOd, "BDs07tabDr7datumOd")
        Me.BDs07tabDr7datumOd.EnterIndex = 0
        Me.BDs07tabDr7datumOd.EnterStop = False
        Me.BDs07tabDr7datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr7datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr7datumOd.Name = "BDs07tabDr7datumOd"
        Me.BDs07tabDr7datumOd.NoUpAndDown = True
        Me.BDs07tabDr7datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr7datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr7datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr7datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr7datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr7datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs07tabDr6s3
        '
        Me.BCs07tabDr6s3.EnterIndex = 0
        Me.BCs07tabDr6s3.EnterStop = False
        Me.BCs07tabDr6s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr6s3, "BCs07tabDr6s3")
        Me.BCs07tabDr6s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr6s3.Name = "BCs07tabDr6s3"
        Me.BCs07tabDr6s3.NemenitDisabledColor = False
        Me.BCs07tabDr6s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr6s3.NezobrazovatNulu = False
        Me.BCs07tabDr6s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr6s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr6s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr6s2
        '
        Me.BCs07tabDr6s2.EnterIndex = 0
        Me.BCs07tabDr6s2.EnterStop = False
        Me.BCs07tabDr6s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr6s2, "BCs07tabDr6s2")
        Me.BCs07tabDr6s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr6s2.Name = "BCs07tabDr6s2"
        Me.BCs07tabDr6s2.NemenitDisabledColor = False
        Me.BCs07tabDr6s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr6s2.NezobrazovatNulu = False
        Me.BCs07tabDr6s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr6s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr6s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr6s1
        '
        Me.BCs07tabDr6s1.EnterIndex = 0
        Me.BCs07tabDr6s1.EnterStop = False
        Me.BCs07tabDr6s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr6s1, "BCs07tabDr6s1")
        Me.BCs07tabDr6s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr6s1.Name = "BCs07tabDr6s1"
        Me.BCs07tabDr6s1.NemenitDisabledColor = False
        Me.BCs07tabDr6s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr6s1.NezobrazovatNulu = False
        Me.BCs07tabDr6s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr6s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr6s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs07tabDr6datumDo
        '
        resources.ApplyResources(Me.BDs07tabDr6datumDo, "BDs07tabDr6datumDo")
        Me.BDs07tabDr6datumDo.EnterIndex = 0
        Me.BDs07tabDr6datumDo.EnterStop = False
        Me.BDs07tabDr6datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr6datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr6datumDo.Name = "BDs07tabDr6datumDo"
        Me.BDs07tabDr6datumDo.NoUpAndDown = True
        Me.BDs07tabDr6datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr6datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr6datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr6datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr6datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr6datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs07tabDr6datumOd
        '
        resources.ApplyResources(Me.BDs07tabDr6datumOd, "BDs07tabDr6datumOd")
        Me.BDs07tabDr6datumOd.EnterIndex = 0
        Me.BDs07tabDr6datumOd.EnterStop = False
        Me.BDs07tabDr6datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr6datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr6datumOd.Name = "BDs07tabDr6datumOd"
        Me.BDs07tabDr6datumOd.NoUpAndDown = True
        Me.BDs07tabDr6datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr6datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr6datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr6datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr6datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr6datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs07tabDr5s3
        '
        Me.BCs07tabDr5s3.EnterIndex = 0
        Me.BCs07tabDr5s3.EnterStop = False
        Me.BCs07tabDr5s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr5s3, "BCs07tabDr5s3")
        Me.BCs07tabDr5s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr5s3.Name = "BCs07tabDr5s3"
        Me.BCs07tabDr5s3.NemenitDisabledColor = False
        Me.BCs07tabDr5s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr5s3.NezobrazovatNulu = False
        Me.BCs07tabDr5s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr5s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr5s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr5s2
        '
        Me.BCs07tabDr5s2.EnterIndex = 0
        Me.BCs07tabDr5s2.EnterStop = False
        Me.BCs07tabDr5s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr5s2, "BCs07tabDr5s2")
        Me.BCs07tabDr5s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr5s2.Name = "BCs07tabDr5s2"
        Me.BCs07tabDr5s2.NemenitDisabledColor = False
        Me.BCs07tabDr5s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr5s2.NezobrazovatNulu = False
        Me.BCs07tabDr5s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr5s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr5s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr5s1
        '
        Me.BCs07tabDr5s1.EnterIndex = 0
        Me.BCs07tabDr5s1.EnterStop = False
        Me.BCs07tabDr5s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr5s1, "BCs07tabDr5s1")
        Me.BCs07tabDr5s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr5s1.Name = "BCs07tabDr5s1"
        Me.BCs07tabDr5s1.NemenitDisabledColor = False
        Me.BCs07tabDr5s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr5s1.NezobrazovatNulu = False
        Me.BCs07tabDr5s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr5s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr5s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs07tabDr5datumDo
        '
        resources.ApplyResources(Me.BDs07tabDr5datumDo, "BDs07tabDr5datumDo")
        Me.BDs07tabDr5datumDo.EnterIndex = 0
        Me.BDs07tabDr5datumDo.EnterStop = False
        Me.BDs07tabDr5datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr5datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr5datumDo.Name = "BDs07tabDr5datumDo"
        Me.BDs07tabDr5datumDo.NoUpAndDown = True
        Me.BDs07tabDr5datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr5datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr5datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr5datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr5datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr5datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs07tabDr5datumOd
        '
        resources.ApplyResources(Me.BDs07tabDr5datumOd, "BDs07tabDr5datumOd")
        Me.BDs07tabDr5datumOd.EnterIndex = 0
        Me.BDs07tabDr5datumOd.EnterStop = False
        Me.BDs07tabDr5datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr5datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr5datumOd.Name = "BDs07tabDr5datumOd"
        Me.BDs07tabDr5datumOd.NoUpAndDown = True
        Me.BDs07tabDr5datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr5datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr5datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr5datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr5datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr5datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs07tabDr4s3
        '
        Me.BCs07tabDr4s3.EnterIndex = 0
        Me.BCs07tabDr4s3.EnterStop = False
        Me.BCs07tabDr4s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr4s3, "BCs07tabDr4s3")
        Me.BCs07tabDr4s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr4s3.Name = "BCs07tabDr4s3"
        Me.BCs07tabDr4s3.NemenitDisabledColor = False
        Me.BCs07tabDr4s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr4s3.NezobrazovatNulu = False
        Me.BCs07tabDr4s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr4s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr4s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr4s2
        '
        Me.BCs07tabDr4s2.EnterIndex = 0
        Me.BCs07tabDr4s2.EnterStop = False
        Me.BCs07tabDr4s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr4s2, "BCs07tabDr4s2")
        Me.BCs07tabDr4s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr4s2.Name = "BCs07tabDr4s2"
        Me.BCs07tabDr4s2.NemenitDisabledColor = False
        Me.BCs07tabDr4s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr4s2.NezobrazovatNulu = False
        Me.BCs07tabDr4s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr4s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr4s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr4s1
        '
        Me.BCs07tabDr4s1.EnterIndex = 0
        Me.BCs07tabDr4s1.EnterStop = False
        Me.BCs07tabDr4s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr4s1, "BCs07tabDr4s1")
        Me.BCs07tabDr4s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr4s1.Name = "BCs07tabDr4s1"
        Me.BCs07tabDr4s1.NemenitDisabledColor = False
        Me.BCs07tabDr4s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr4s1.NezobrazovatNulu = False
        Me.BCs07tabDr4s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr4s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr4s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs07tabDr4datumDo
        '
        resources.ApplyResources(Me.BDs07tabDr4datumDo, "BDs07tabDr4datumDo")
        Me.BDs07tabDr4datumDo.EnterIndex = 0
        Me.BDs07tabDr4datumDo.EnterStop = False
        Me.BDs07tabDr4datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr4datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr4datumDo.Name = "BDs07tabDr4datumDo"
        Me.BDs07tabDr4datumDo.NoUpAndDown = True
        Me.BDs07tabDr4datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr4datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr4datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr4datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr4datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr4datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs07tabDr4datumOd
        '
        resources.ApplyResources(Me.BDs07tabDr4datumOd, "BDs07tabDr4datumOd")
        Me.BDs07tabDr4datumOd.EnterIndex = 0
        Me.BDs07tabDr4datumOd.EnterStop = False
        Me.BDs07tabDr4datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr4datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr4datumOd.Name = "BDs07tabDr4datumOd"
        Me.BDs07tabDr4datumOd.NoUpAndDown = True
        Me.BDs07tabDr4datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr4datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr4datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr4datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr4datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr4datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BTs07dic
        '
        resources.ApplyResources(Me.BTs07dic, "BTs07dic")
        Me.BTs07dic.EnterIndex = 0
        Me.BTs07dic.EnterStop = False
        Me.BTs07dic.HodnotaAutomatickyPamatat = False
        Me.BTs07dic.MenuManager = Me.BarManagerEdit
        Me.BTs07dic.Name = "BTs07dic"
        Me.BTs07dic.NoUpAndDown = True
        Me.BTs07dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.dppo22_07
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Controls.Add(Me.BDs06tabDr3datumDo)
        Me.XtraScrollableControl6.Controls.Add(Me.BDs06tabDr3datumOd)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabDr3s3)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabDr3s2)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabDr3s1)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabDr2s3)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabDr2s2)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabDr2s1)
        Me.XtraScrollableControl6.Controls.Add(Me.BDs06tabDr2datumDo)
        Me.XtraScrollableControl6.Controls.Add(Me.BDs06tabDr2datumOd)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabDr1s3)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabDr1s2)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabDr1s1)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC2r6)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC2r5)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC2r4)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC2r3)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC2r2)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC2r1)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC1r6)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC1r5)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC1r4)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC1r3)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC1r2)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC1r1)
        Me.XtraScrollableControl6.Controls.Add(Me.BTs06DIC)
        Me.XtraScrollableControl6.Controls.Add(Me.PictureBox6)
        resources.ApplyResources(Me.XtraScrollableControl6, "XtraScrollableControl6")
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        '
        'BDs06tabDr3datumDo
        '
        resources.ApplyResources(Me.BDs06tabDr3datumDo, "BDs06tabDr3datumDo")
        Me.BDs06tabDr3datumDo.EnterIndex = 0
        Me.BDs06tabDr3datumDo.EnterStop = False
        Me.BDs06tabDr3datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs06tabDr3datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs06tabDr3datumDo.Name = "BDs06tabDr3datumDo"
        Me.BDs06tabDr3datumDo.NoUpAndDown = True
        Me.BDs06tabDr3datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr3datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr3datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr3datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr3datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs06tabDr3datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs06tabDr3datumOd
        '
        resources.ApplyResources(Me.BDs06tabDr3datumOd, "BDs06tabDr3datumOd")
        Me.BDs06tabDr3datumOd.EnterIndex = 0
        Me.BDs06tabDr3datumOd.EnterStop = False
        Me.BDs06tabDr3datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs06tabDr3datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs06tabDr3datumOd.Name = "BDs06tabDr3datumOd"
        Me.BDs06tabDr3datumOd.NoUpAndDown = True
        Me.BDs06tabDr3datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr3datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr3datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr3datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr3datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs06tabDr3datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs06tabDr3s3
        '
        Me.BCs06tabDr3s3.EnterIndex = 0
        Me.BCs06tabDr3s3.EnterStop = False
        Me.BCs06tabDr3s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr3s3, "BCs06tabDr3s3")
    End Sub

End Class
End Namespace
