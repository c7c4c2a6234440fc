Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'POZOR nasledujici procedura je vyzadovana pro navrhare forem
    'Pri editovani pouzijte navrhar forem. 
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
        CType(Me.XtraScrollableControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs06tabDr2s3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs06tabDr2s2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs06tabDr2s1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs06tabDr2datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs06tabDr2datumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs06tabDr2datumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs06tabDr2datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs06tabDr2datumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs06tabDr2datumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs06tabDr3datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs06tabDr3datumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs06tabDr3datumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs06tabDr3datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs06tabDr3datumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs06tabDr3datumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs06tabDr3s3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs06tabDr3s2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs06tabDr3s1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs06tabDr1s3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs06tabDr1s2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs06tabDr1s1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr9s3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr9s2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr9s1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr8s3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr8s2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr8s1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr8datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr8datumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr8datumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr8datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr8datumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr8datumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr7s3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr7s2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr7s1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr7datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr7datumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr7datumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr7datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr7datumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr7datumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr6s3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr6s2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr6s1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr6datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr6datumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr6datumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr6datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr6datumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr6datumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr5s3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr5s2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr5s1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr5datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr5datumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr5datumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr5datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr5datumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr5datumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr4s3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr4s2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs07tabDr4s1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr4datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr4datumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr4datumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr4datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr4datumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs07tabDr4datumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr9s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr9s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr9s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr8s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr8s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr8s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr8datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr8datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr7s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr7s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr7s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr7datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr7datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr6s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr6s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr6s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr6datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr6datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr5s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr5s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr5s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr5datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr5datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr4s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr4s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr4s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr4datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr4datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BTs07dic)
        Me.XtraScrollableControl7.Controls.Add(Me.PictureBox7)
        resources.ApplyResources(Me.XtraScrollableControl7, "XtraScrollableControl7")
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        '
        'BCs06tabDr2s3
        '
        Me.BCs06tabDr2s3.EnterIndex = 0
        Me.BCs06tabDr2s3.EnterStop = False
        Me.BCs06tabDr2s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr2s3, "BCs06tabDr2s3")
        Me.BCs06tabDr2s3.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr2s3.Name = "BCs06tabDr2s3"
        Me.BCs06tabDr2s3.NemenitDisabledColor = False
        Me.BCs06tabDr2s3.NezobrazovatKalkulacku = True
        Me.BCs06tabDr2s3.NezobrazovatNulu = False
        Me.BCs06tabDr2s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr2s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr2s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr2s2
        '
        Me.BCs06tabDr2s2.EnterIndex = 0
        Me.BCs06tabDr2s2.EnterStop = False
        Me.BCs06tabDr2s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr2s2, "BCs06tabDr2s2")
        Me.BCs06tabDr2s2.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr2s2.Name = "BCs06tabDr2s2"
        Me.BCs06tabDr2s2.NemenitDisabledColor = False
        Me.BCs06tabDr2s2.NezobrazovatKalkulacku = True
        Me.BCs06tabDr2s2.NezobrazovatNulu = False
        Me.BCs06tabDr2s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr2s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr2s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr2s1
        '
        Me.BCs06tabDr2s1.EnterIndex = 0
        Me.BCs06tabDr2s1.EnterStop = False
        Me.BCs06tabDr2s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr2s1, "BCs06tabDr2s1")
        Me.BCs06tabDr2s1.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr2s1.Name = "BCs06tabDr2s1"
        Me.BCs06tabDr2s1.NemenitDisabledColor = False
        Me.BCs06tabDr2s1.NezobrazovatKalkulacku = True
        Me.BCs06tabDr2s1.NezobrazovatNulu = False
        Me.BCs06tabDr2s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr2s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr2s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs06tabDr2datumDo
        '
        resources.ApplyResources(Me.BDs06tabDr2datumDo, "BDs06tabDr2datumDo")
        Me.BDs06tabDr2datumDo.EnterIndex = 0
        Me.BDs06tabDr2datumDo.EnterStop = False
        Me.BDs06tabDr2datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs06tabDr2datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs06tabDr2datumDo.Name = "BDs06tabDr2datumDo"
        Me.BDs06tabDr2datumDo.NoUpAndDown = True
        Me.BDs06tabDr2datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr2datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr2datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs06tabDr2datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs06tabDr2datumOd
        '
        resources.ApplyResources(Me.BDs06tabDr2datumOd, "BDs06tabDr2datumOd")
        Me.BDs06tabDr2datumOd.EnterIndex = 0
        Me.BDs06tabDr2datumOd.EnterStop = False
        Me.BDs06tabDr2datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs06tabDr2datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs06tabDr2datumOd.Name = "BDs06tabDr2datumOd"
        Me.BDs06tabDr2datumOd.NoUpAndDown = True
        Me.BDs06tabDr2datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr2datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr2datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs06tabDr2datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.BCs06tabDr3s3.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr3s3.Name = "BCs06tabDr3s3"
        Me.BCs06tabDr3s3.NemenitDisabledColor = False
        Me.BCs06tabDr3s3.NezobrazovatKalkulacku = True
        Me.BCs06tabDr3s3.NezobrazovatNulu = False
        Me.BCs06tabDr3s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr3s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr3s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr3s2
        '
        Me.BCs06tabDr3s2.EnterIndex = 0
        Me.BCs06tabDr3s2.EnterStop = False
        Me.BCs06tabDr3s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr3s2, "BCs06tabDr3s2")
        Me.BCs06tabDr3s2.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr3s2.Name = "BCs06tabDr3s2"
        Me.BCs06tabDr3s2.NemenitDisabledColor = False
        Me.BCs06tabDr3s2.NezobrazovatKalkulacku = True
        Me.BCs06tabDr3s2.NezobrazovatNulu = False
        Me.BCs06tabDr3s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr3s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr3s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr3s1
        '
        Me.BCs06tabDr3s1.EnterIndex = 0
        Me.BCs06tabDr3s1.EnterStop = False
        Me.BCs06tabDr3s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr3s1, "BCs06tabDr3s1")
        Me.BCs06tabDr3s1.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr3s1.Name = "BCs06tabDr3s1"
        Me.BCs06tabDr3s1.NemenitDisabledColor = False
        Me.BCs06tabDr3s1.NezobrazovatKalkulacku = True
        Me.BCs06tabDr3s1.NezobrazovatNulu = False
        Me.BCs06tabDr3s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr3s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr3s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr1s3
        '
        Me.BCs06tabDr1s3.EnterIndex = 0
        Me.BCs06tabDr1s3.EnterStop = False
        Me.BCs06tabDr1s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr1s3, "BCs06tabDr1s3")
        Me.BCs06tabDr1s3.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr1s3.Name = "BCs06tabDr1s3"
        Me.BCs06tabDr1s3.NemenitDisabledColor = False
        Me.BCs06tabDr1s3.NezobrazovatKalkulacku = True
        Me.BCs06tabDr1s3.NezobrazovatNulu = False
        Me.BCs06tabDr1s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr1s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr1s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr1s2
        '
        Me.BCs06tabDr1s2.EnterIndex = 0
        Me.BCs06tabDr1s2.EnterStop = False
        Me.BCs06tabDr1s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr1s2, "BCs06tabDr1s2")
        Me.BCs06tabDr1s2.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr1s2.Name = "BCs06tabDr1s2"
        Me.BCs06tabDr1s2.NemenitDisabledColor = False
        Me.BCs06tabDr1s2.NezobrazovatKalkulacku = True
        Me.BCs06tabDr1s2.NezobrazovatNulu = False
        Me.BCs06tabDr1s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr1s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr1s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr1s1
        '
        Me.BCs06tabDr1s1.EnterIndex = 0
        Me.BCs06tabDr1s1.EnterStop = False
        Me.BCs06tabDr1s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr1s1, "BCs06tabDr1s1")
        Me.BCs06tabDr1s1.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr1s1.Name = "BCs06tabDr1s1"
        Me.BCs06tabDr1s1.NemenitDisabledColor = False
        Me.BCs06tabDr1s1.NezobrazovatKalkulacku = True
        Me.BCs06tabDr1s1.NezobrazovatNulu = False
        Me.BCs06tabDr1s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr1s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr1s1.ZobrazovatNulyZaDesCiarkou = False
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
        CType(Me.XtraScrollableControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs06tabDr2s3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs06tabDr2s2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs06tabDr2s1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs06tabDr2datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs06tabDr2datumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs06tabDr2datumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs06tabDr2datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs06tabDr2datumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs06tabDr2datumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs06tabDr3datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs06tabDr3datumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs06tabDr3datumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs06tabDr3datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs06tabDr3datumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs06tabDr3datumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs06tabDr3s3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs06tabDr3s2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs06tabDr3s1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs06tabDr1s3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs06tabDr1s2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs06tabDr1s1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr9s3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr9s2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr9s1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr8s3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr8s2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr8s1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr8datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr8datumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr8datumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr8datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr8datumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr8datumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr7s3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr7s2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr7s1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr7datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr7datumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr7datumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr7datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr7datumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr7datumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr6s3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr6s2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr6s1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr6datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr6datumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr6datumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr6datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr6datumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr6datumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr5s3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr5s2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr5s1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr5datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr5datumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr5datumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr5datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr5datumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr5datumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr4s3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr4s2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs07tabDr4s1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr4datumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr4datumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr4datumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr4datumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr4datumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs07tabDr4datumOd, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
End Namespace
