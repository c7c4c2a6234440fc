Namespace EcoSun.Win.Pu
    Partial Public Class EditDanovePriznanieVykaz
        Inherits ObneDor.Fw.Win._frmEditDetail

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponentPart9()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz))
            CType(Me.BDs07tabDr6datumOd.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr6datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs07tabDr6datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDs07tabDr6datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BCs07tabDr5s3.EnterIndex = 0
            Me.BCs07tabDr5s3.EnterStop = False
            Me.BCs07tabDr5s3.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabDr5s3, "BCs07tabDr5s3")
            Me.BCs07tabDr5s3.MenuManager = Me.BarManagerEdit
            Me.BCs07tabDr5s3.Name = "BCs07tabDr5s3"
            Me.BCs07tabDr5s3.NemenitDisabledColor = False
            Me.BCs07tabDr5s3.NezobrazovatKalkulacku = True
            Me.BCs07tabDr5s3.NezobrazovatNulu = False
            CType(Me.BCs07tabDr5s3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr5s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabDr5s3.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabDr5s2.EnterIndex = 0
            Me.BCs07tabDr5s2.EnterStop = False
            Me.BCs07tabDr5s2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabDr5s2, "BCs07tabDr5s2")
            Me.BCs07tabDr5s2.MenuManager = Me.BarManagerEdit
            Me.BCs07tabDr5s2.Name = "BCs07tabDr5s2"
            Me.BCs07tabDr5s2.NemenitDisabledColor = False
            Me.BCs07tabDr5s2.NezobrazovatKalkulacku = True
            Me.BCs07tabDr5s2.NezobrazovatNulu = False
            CType(Me.BCs07tabDr5s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr5s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabDr5s2.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabDr5s1.EnterIndex = 0
            Me.BCs07tabDr5s1.EnterStop = False
            Me.BCs07tabDr5s1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabDr5s1, "BCs07tabDr5s1")
            Me.BCs07tabDr5s1.MenuManager = Me.BarManagerEdit
            Me.BCs07tabDr5s1.Name = "BCs07tabDr5s1"
            Me.BCs07tabDr5s1.NemenitDisabledColor = False
            Me.BCs07tabDr5s1.NezobrazovatKalkulacku = True
            Me.BCs07tabDr5s1.NezobrazovatNulu = False
            CType(Me.BCs07tabDr5s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr5s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabDr5s1.ZobrazovatNulyZaDesCiarkou = False
            resources.ApplyResources(Me.BDs07tabDr5datumDo, "BDs07tabDr5datumDo")
            Me.BDs07tabDr5datumDo.EnterIndex = 0
            Me.BDs07tabDr5datumDo.EnterStop = False
            Me.BDs07tabDr5datumDo.HodnotaAutomatickyPamatat = False
            Me.BDs07tabDr5datumDo.MenuManager = Me.BarManagerEdit
            Me.BDs07tabDr5datumDo.Name = "BDs07tabDr5datumDo"
            Me.BDs07tabDr5datumDo.NoUpAndDown = True
            CType(Me.BDs07tabDr5datumDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr5datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            CType(Me.BDs07tabDr5datumDo.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr5datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs07tabDr5datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDs07tabDr5datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            resources.ApplyResources(Me.BDs07tabDr5datumOd, "BDs07tabDr5datumOd")
            Me.BDs07tabDr5datumOd.EnterIndex = 0
            Me.BDs07tabDr5datumOd.EnterStop = False
            Me.BDs07tabDr5datumOd.HodnotaAutomatickyPamatat = False
            Me.BDs07tabDr5datumOd.MenuManager = Me.BarManagerEdit
            Me.BDs07tabDr5datumOd.Name = "BDs07tabDr5datumOd"
            Me.BDs07tabDr5datumOd.NoUpAndDown = True
            CType(Me.BDs07tabDr5datumOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr5datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            CType(Me.BDs07tabDr5datumOd.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr5datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs07tabDr5datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDs07tabDr5datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BCs07tabDr4s3.EnterIndex = 0
            Me.BCs07tabDr4s3.EnterStop = False
            Me.BCs07tabDr4s3.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabDr4s3, "BCs07tabDr4s3")
            Me.BCs07tabDr4s3.MenuManager = Me.BarManagerEdit
            Me.BCs07tabDr4s3.Name = "BCs07tabDr4s3"
            Me.BCs07tabDr4s3.NemenitDisabledColor = False
            Me.BCs07tabDr4s3.NezobrazovatKalkulacku = True
            Me.BCs07tabDr4s3.NezobrazovatNulu = False
            CType(Me.BCs07tabDr4s3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr4s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabDr4s3.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabDr4s2.EnterIndex = 0
            Me.BCs07tabDr4s2.EnterStop = False
            Me.BCs07tabDr4s2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabDr4s2, "BCs07tabDr4s2")
            Me.BCs07tabDr4s2.MenuManager = Me.BarManagerEdit
            Me.BCs07tabDr4s2.Name = "BCs07tabDr4s2"
            Me.BCs07tabDr4s2.NemenitDisabledColor = False
            Me.BCs07tabDr4s2.NezobrazovatKalkulacku = True
            Me.BCs07tabDr4s2.NezobrazovatNulu = False
            CType(Me.BCs07tabDr4s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr4s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabDr4s2.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabDr4s1.EnterIndex = 0
            Me.BCs07tabDr4s1.EnterStop = False
            Me.BCs07tabDr4s1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabDr4s1, "BCs07tabDr4s1")
            Me.BCs07tabDr4s1.MenuManager = Me.BarManagerEdit
            Me.BCs07tabDr4s1.Name = "BCs07tabDr4s1"
            Me.BCs07tabDr4s1.NemenitDisabledColor = False
            Me.BCs07tabDr4s1.NezobrazovatKalkulacku = True
            Me.BCs07tabDr4s1.NezobrazovatNulu = False
            CType(Me.BCs07tabDr4s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr4s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabDr4s1.ZobrazovatNulyZaDesCiarkou = False
            resources.ApplyResources(Me.BDs07tabDr4datumDo, "BDs07tabDr4datumDo")
            Me.BDs07tabDr4datumDo.EnterIndex = 0
            Me.BDs07tabDr4datumDo.EnterStop = False
            Me.BDs07tabDr4datumDo.HodnotaAutomatickyPamatat = False
            Me.BDs07tabDr4datumDo.MenuManager = Me.BarManagerEdit
            Me.BDs07tabDr4datumDo.Name = "BDs07tabDr4datumDo"
            Me.BDs07tabDr4datumDo.NoUpAndDown = True
            CType(Me.BDs07tabDr4datumDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr4datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            CType(Me.BDs07tabDr4datumDo.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr4datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs07tabDr4datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDs07tabDr4datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            resources.ApplyResources(Me.BDs07tabDr4datumOd, "BDs07tabDr4datumOd")
            Me.BDs07tabDr4datumOd.EnterIndex = 0
            Me.BDs07tabDr4datumOd.EnterStop = False
            Me.BDs07tabDr4datumOd.HodnotaAutomatickyPamatat = False
            Me.BDs07tabDr4datumOd.MenuManager = Me.BarManagerEdit
            Me.BDs07tabDr4datumOd.Name = "BDs07tabDr4datumOd"
            Me.BDs07tabDr4datumOd.NoUpAndDown = True
            CType(Me.BDs07tabDr4datumOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr4datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            CType(Me.BDs07tabDr4datumOd.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr4datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs07tabDr4datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDs07tabDr4datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            resources.ApplyResources(Me.BTs07dic, "BTs07dic")
            Me.BTs07dic.EnterIndex = 0
            Me.BTs07dic.EnterStop = False
            Me.BTs07dic.HodnotaAutomatickyPamatat = False
            Me.BTs07dic.MenuManager = Me.BarManagerEdit
            Me.BTs07dic.Name = "BTs07dic"
            Me.BTs07dic.NoUpAndDown = True
            Me.BTs07dic.ReadOnlyKeepNormalColors = True
            Me.PictureBox7.Image = My.Resources.Resources.dppo20_07
            resources.ApplyResources(Me.PictureBox7, "PictureBox7")
            Me.PictureBox7.Name = "PictureBox7"
            Me.PictureBox7.TabStop = False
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
            resources.ApplyResources(Me.BDs06tabDr3datumDo, "BDs06tabDr3datumDo")
            Me.BDs06tabDr3datumDo.EnterIndex = 0
            Me.BDs06tabDr3datumDo.EnterStop = False
            Me.BDs06tabDr3datumDo.HodnotaAutomatickyPamatat = False
            Me.BDs06tabDr3datumDo.MenuManager = Me.BarManagerEdit
            Me.BDs06tabDr3datumDo.Name = "BDs06tabDr3datumDo"
            Me.BDs06tabDr3datumDo.NoUpAndDown = True
            CType(Me.BDs06tabDr3datumDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr3datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            CType(Me.BDs06tabDr3datumDo.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr3datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs06tabDr3datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDs06tabDr3datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            resources.ApplyResources(Me.BDs06tabDr3datumOd, "BDs06tabDr3datumOd")
            Me.BDs06tabDr3datumOd.EnterIndex = 0
            Me.BDs06tabDr3datumOd.EnterStop = False
            Me.BDs06tabDr3datumOd.HodnotaAutomatickyPamatat = False
            Me.BDs06tabDr3datumOd.MenuManager = Me.BarManagerEdit
            Me.BDs06tabDr3datumOd.Name = "BDs06tabDr3datumOd"
            Me.BDs06tabDr3datumOd.NoUpAndDown = True
            CType(Me.BDs06tabDr3datumOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr3datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            CType(Me.BDs06tabDr3datumOd.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr3datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs06tabDr3datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDs06tabDr3datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BCs06tabDr3s3.EnterIndex = 0
            Me.BCs06tabDr3s3.EnterStop = False
            Me.BCs06tabDr3s3.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabDr3s3, "BCs06tabDr3s3")
            Me.BCs06tabDr3s3.MenuManager = Me.BarManagerEdit
            Me.BCs06tabDr3s3.Name = "BCs06tabDr3s3"
            Me.BCs06tabDr3s3.NemenitDisabledColor = False
            Me.BCs06tabDr3s3.NezobrazovatKalkulacku = True
            Me.BCs06tabDr3s3.NezobrazovatNulu = False
            CType(Me.BCs06tabDr3s3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr3s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabDr3s3.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabDr3s2.EnterIndex = 0
            Me.BCs06tabDr3s2.EnterStop = False
            Me.BCs06tabDr3s2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabDr3s2, "BCs06tabDr3s2")
            Me.BCs06tabDr3s2.MenuManager = Me.BarManagerEdit
            Me.BCs06tabDr3s2.Name = "BCs06tabDr3s2"
            Me.BCs06tabDr3s2.NemenitDisabledColor = False
            Me.BCs06tabDr3s2.NezobrazovatKalkulacku = True
            Me.BCs06tabDr3s2.NezobrazovatNulu = False
            CType(Me.BCs06tabDr3s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr3s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabDr3s2.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabDr3s1.EnterIndex = 0
            Me.BCs06tabDr3s1.EnterStop = False
            Me.BCs06tabDr3s1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabDr3s1, "BCs06tabDr3s1")
            Me.BCs06tabDr3s1.MenuManager = Me.BarManagerEdit
            Me.BCs06tabDr3s1.Name = "BCs06tabDr3s1"
            Me.BCs06tabDr3s1.NemenitDisabledColor = False
            Me.BCs06tabDr3s1.NezobrazovatKalkulacku = True
            Me.BCs06tabDr3s1.NezobrazovatNulu = False
            CType(Me.BCs06tabDr3s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr3s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabDr3s1.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabDr2s3.EnterIndex = 0
            Me.BCs06tabDr2s3.EnterStop = False
            Me.BCs06tabDr2s3.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabDr2s3, "BCs06tabDr2s3")
            Me.BCs06tabDr2s3.MenuManager = Me.BarManagerEdit
            Me.BCs06tabDr2s3.Name = "BCs06tabDr2s3"
            Me.BCs06tabDr2s3.NemenitDisabledColor = False
            Me.BCs06tabDr2s3.NezobrazovatKalkulacku = True
            Me.BCs06tabDr2s3.NezobrazovatNulu = False
            CType(Me.BCs06tabDr2s3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr2s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabDr2s3.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabDr2s2.EnterIndex = 0
            Me.BCs06tabDr2s2.EnterStop = False
            Me.BCs06tabDr2s2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabDr2s2, "BCs06tabDr2s2")
            Me.BCs06tabDr2s2.MenuManager = Me.BarManagerEdit
            Me.BCs06tabDr2s2.Name = "BCs06tabDr2s2"
            Me.BCs06tabDr2s2.NemenitDisabledColor = False
            Me.BCs06tabDr2s2.NezobrazovatKalkulacku = True
            Me.BCs06tabDr2s2.NezobrazovatNulu = False
            CType(Me.BCs06tabDr2s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr2s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabDr2s2.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabDr2s1.EnterIndex = 0
            Me.BCs06tabDr2s1.EnterStop = False
            Me.BCs06tabDr2s1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabDr2s1, "BCs06tabDr2s1")
            Me.BCs06tabDr2s1.MenuManager = Me.BarManagerEdit
            Me.BCs06tabDr2s1.Name = "BCs06tabDr2s1"
            Me.BCs06tabDr2s1.NemenitDisabledColor = False
            Me.BCs06tabDr2s1.NezobrazovatKalkulacku = True
            Me.BCs06tabDr2s1.NezobrazovatNulu = False
            CType(Me.BCs06tabDr2s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr2s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabDr2s1.ZobrazovatNulyZaDesCiarkou = False
            resources.ApplyResources(Me.BDs06tabDr2datumDo, "BDs06tabDr2datumDo")
            Me.BDs06tabDr2datumDo.EnterIndex = 0
            Me.BDs06tabDr2datumDo.EnterStop = False
            Me.BDs06tabDr2datumDo.HodnotaAutomatickyPamatat = False
            Me.BDs06tabDr2datumDo.MenuManager = Me.BarManagerEdit
            Me.BDs06tabDr2datumDo.Name = "BDs06tabDr2datumDo"
            Me.BDs06tabDr2datumDo.NoUpAndDown = True
            CType(Me.BDs06tabDr2datumDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            CType(Me.BDs06tabDr2datumDo.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs06tabDr2datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDs06tabDr2datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            resources.ApplyResources(Me.BDs06tabDr2datumOd, "BDs06tabDr2datumOd")
            Me.BDs06tabDr2datumOd.EnterIndex = 0
            Me.BDs06tabDr2datumOd.EnterStop = False
            Me.BDs06tabDr2datumOd.HodnotaAutomatickyPamatat = False
            Me.BDs06tabDr2datumOd.MenuManager = Me.BarManagerEdit
            Me.BDs06tabDr2datumOd.Name = "BDs06tabDr2datumOd"
            Me.BDs06tabDr2datumOd.NoUpAndDown = True
            CType(Me.BDs06tabDr2datumOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            CType(Me.BDs06tabDr2datumOd.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs06tabDr2datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDs06tabDr2datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BCs06tabDr1s3.EnterIndex = 0
            Me.BCs06tabDr1s3.EnterStop = False
            Me.BCs06tabDr1s3.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabDr1s3, "BCs06tabDr1s3")
            Me.BCs06tabDr1s3.MenuManager = Me.BarManagerEdit
            Me.BCs06tabDr1s3.Name = "BCs06tabDr1s3"
            Me.BCs06tabDr1s3.NemenitDisabledColor = False
            Me.BCs06tabDr1s3.NezobrazovatKalkulacku = True
            Me.BCs06tabDr1s3.NezobrazovatNulu = False
            CType(Me.BCs06tabDr1s3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr1s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabDr1s3.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabDr1s2.EnterIndex = 0
            Me.BCs06tabDr1s2.EnterStop = False
            Me.BCs06tabDr1s2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabDr1s2, "BCs06tabDr1s2")
            Me.BCs06tabDr1s2.MenuManager = Me.BarManagerEdit
            Me.BCs06tabDr1s2.Name = "BCs06tabDr1s2"
            Me.BCs06tabDr1s2.NemenitDisabledColor = False
            Me.BCs06tabDr1s2.NezobrazovatKalkulacku = True
            Me.BCs06tabDr1s2.NezobrazovatNulu = False
            CType(Me.BCs06tabDr1s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr1s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabDr1s2.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabDr1s1.EnterIndex = 0
            Me.BCs06tabDr1s1.EnterStop = False
            Me.BCs06tabDr1s1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabDr1s1, "BCs06tabDr1s1")
            Me.BCs06tabDr1s1.MenuManager = Me.BarManagerEdit
            Me.BCs06tabDr1s1.Name = "BCs06tabDr1s1"
            Me.BCs06tabDr1s1.NemenitDisabledColor = False
            Me.BCs06tabDr1s1.NezobrazovatKalkulacku = True
            Me.BCs06tabDr1s1.NezobrazovatNulu = False
            CType(Me.BCs06tabDr1s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr1s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabDr1s1.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabC2r6.EnterIndex = 0
            Me.BCs06tabC2r6.EnterStop = False
            Me.BCs06tabC2r6.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabC2r6, "BCs06tabC2r6")
            Me.BCs06tabC2r6.MenuManager = Me.BarManagerEdit
            Me.BCs06tabC2r6.Name = "BCs06tabC2r6"
            Me.BCs06tabC2r6.NemenitDisabledColor = False
            Me.BCs06tabC2r6.NezobrazovatKalkulacku = True
            Me.BCs06tabC2r6.NezobrazovatNulu = False
            CType(Me.BCs06tabC2r6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC2r6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabC2r6.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabC2r5.EnterIndex = 0
            Me.BCs06tabC2r5.EnterStop = False
            Me.BCs06tabC2r5.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabC2r5, "BCs06tabC2r5")
            Me.BCs06tabC2r5.MenuManager = Me.BarManagerEdit
            Me.BCs06tabC2r5.Name = "BCs06tabC2r5"
            Me.BCs06tabC2r5.NemenitDisabledColor = False
            Me.BCs06tabC2r5.NezobrazovatKalkulacku = True
            Me.BCs06tabC2r5.NezobrazovatNulu = False
            CType(Me.BCs06tabC2r5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC2r5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabC2r5.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabC2r4.EnterIndex = 0
            Me.BCs06tabC2r4.EnterStop = False
            Me.BCs06tabC2r4.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabC2r4, "BCs06tabC2r4")
            Me.BCs06tabC2r4.MenuManager = Me.BarManagerEdit
            Me.BCs06tabC2r4.Name = "BCs06tabC2r4"
            Me.BCs06tabC2r4.NemenitDisabledColor = False
            Me.BCs06tabC2r4.NezobrazovatKalkulacku = True
            Me.BCs06tabC2r4.NezobrazovatNulu = False
            CType(Me.BCs06tabC2r4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC2r4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabC2r4.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabC2r3.EnterIndex = 0
            Me.BCs06tabC2r3.EnterStop = False
            Me.BCs06tabC2r3.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabC2r3, "BCs06tabC2r3")
            Me.BCs06tabC2r3.MenuManager = Me.BarManagerEdit
            Me.BCs06tabC2r3.Name = "BCs06tabC2r3"
            Me.BCs06tabC2r3.NemenitDisabledColor = False
            Me.BCs06tabC2r3.NezobrazovatKalkulacku = True
            Me.BCs06tabC2r3.NezobrazovatNulu = False
            CType(Me.BCs06tabC2r3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC2r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabC2r3.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabC2r2.EnterIndex = 0
            Me.BCs06tabC2r2.EnterStop = False
            Me.BCs06tabC2r2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabC2r2, "BCs06tabC2r2")
            Me.BCs06tabC2r2.MenuManager = Me.BarManagerEdit
            Me.BCs06tabC2r2.Name = "BCs06tabC2r2"
            Me.BCs06tabC2r2.NemenitDisabledColor = False
            Me.BCs06tabC2r2.NezobrazovatKalkulacku = True
            Me.BCs06tabC2r2.NezobrazovatNulu = False
            CType(Me.BCs06tabC2r2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC2r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabC2r2.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabC2r1.EnterIndex = 0
            Me.BCs06tabC2r1.EnterStop = False
            Me.BCs06tabC2r1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabC2r1, "BCs06tabC2r1")
            Me.BCs06tabC2r1.MenuManager = Me.BarManagerEdit
            Me.BCs06tabC2r1.Name = "BCs06tabC2r1"
            Me.BCs06tabC2r1.NemenitDisabledColor = False
            Me.BCs06tabC2r1.NezobrazovatKalkulacku = True
            Me.BCs06tabC2r1.NezobrazovatNulu = False
            CType(Me.BCs06tabC2r1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC2r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabC2r1.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabC1r6.EnterIndex = 0
            Me.BCs06tabC1r6.EnterStop = False
            Me.BCs06tabC1r6.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabC1r6, "BCs06tabC1r6")
            Me.BCs06tabC1r6.MenuManager = Me.BarManagerEdit
            Me.BCs06tabC1r6.Name = "BCs06tabC1r6"
            Me.BCs06tabC1r6.NemenitDisabledColor = False
            Me.BCs06tabC1r6.NezobrazovatKalkulacku = True
            Me.BCs06tabC1r6.NezobrazovatNulu = False
            CType(Me.BCs06tabC1r6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC1r6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabC1r6.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabC1r5.EnterIndex = 0
            Me.BCs06tabC1r5.EnterStop = False
            Me.BCs06tabC1r5.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabC1r5, "BCs06tabC1r5")
            Me.BCs06tabC1r5.MenuManager = Me.BarManagerEdit
            Me.BCs06tabC1r5.Name = "BCs06tabC1r5"
            Me.BCs06tabC1r5.NemenitDisabledColor = False
            Me.BCs06tabC1r5.NezobrazovatKalkulacku = True
            Me.BCs06tabC1r5.NezobrazovatNulu = False
            CType(Me.BCs06tabC1r5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC1r5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabC1r5.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabC1r4.EnterIndex = 0
            Me.BCs06tabC1r4.EnterStop = False
            Me.BCs06tabC1r4.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabC1r4, "BCs06tabC1r4")
            Me.BCs06tabC1r4.MenuManager = Me.BarManagerEdit
            Me.BCs06tabC1r4.Name = "BCs06tabC1r4"
            Me.BCs06tabC1r4.NemenitDisabledColor = False
            Me.BCs06tabC1r4.NezobrazovatKalkulacku = True
            Me.BCs06tabC1r4.NezobrazovatNulu = False
            CType(Me.BCs06tabC1r4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC1r4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabC1r4.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabC1r3.EnterIndex = 0
            Me.BCs06tabC1r3.EnterStop = False
            Me.BCs06tabC1r3.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabC1r3, "BCs06tabC1r3")
            Me.BCs06tabC1r3.MenuManager = Me.BarManagerEdit
            Me.BCs06tabC1r3.Name = "BCs06tabC1r3"
            Me.BCs06tabC1r3.NemenitDisabledColor = False
            Me.BCs06tabC1r3.NezobrazovatKalkulacku = True
            Me.BCs06tabC1r3.NezobrazovatNulu = False
            CType(Me.BCs06tabC1r3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC1r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabC1r3.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabC1r2.EnterIndex = 0
            Me.BCs06tabC1r2.EnterStop = False
            Me.BCs06tabC1r2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabC1r2, "BCs06tabC1r2")
            Me.BCs06tabC1r2.MenuManager = Me.BarManagerEdit
            Me.BCs06tabC1r2.Name = "BCs06tabC1r2"
            Me.BCs06tabC1r2.NemenitDisabledColor = False
            Me.BCs06tabC1r2.NezobrazovatKalkulacku = True
            Me.BCs06tabC1r2.NezobrazovatNulu = False
            CType(Me.BCs06tabC1r2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC1r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabC1r2.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs06tabC1r1.EnterIndex = 0
            Me.BCs06tabC1r1.EnterStop = False
            Me.BCs06tabC1r1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs06tabC1r1, "BCs06tabC1r1")
            Me.BCs06tabC1r1.MenuManager = Me.BarManagerEdit
            Me.BCs06tabC1r1.Name = "BCs06tabC1r1"
            Me.BCs06tabC1r1.NemenitDisabledColor = False
            Me.BCs06tabC1r1.NezobrazovatKalkulacku = True
            Me.BCs06tabC1r1.NezobrazovatNulu = False
            CType(Me.BCs06tabC1r1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC1r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs06tabC1r1.ZobrazovatNulyZaDesCiarkou = False
            resources.ApplyResources(Me.BTs06DIC, "BTs06DIC")
            Me.BTs06DIC.EnterIndex = 0
            Me.BTs06DIC.EnterStop = False
            Me.BTs06DIC.HodnotaAutomatickyPamatat = False
            Me.BTs06DIC.MenuManager = Me.BarManagerEdit
            Me.BTs06DIC.Name = "BTs06DIC"
            Me.BTs06DIC.NoUpAndDown = True
            Me.BTs06DIC.ReadOnlyKeepNormalColors = True
            Me.PictureBox6.Image = My.Resources.Resources.dppo20_06
            resources.ApplyResources(Me.PictureBox6, "PictureBox6")
            Me.PictureBox6.Name = "PictureBox6"
            Me.PictureBox6.TabStop = False
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr06)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr6)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr5)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr4)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr3)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr2)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr1)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr17)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr16)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr15)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr14)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr13)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr12)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr11)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr10)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr09)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr08)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr07)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr06)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr05)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr04)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr03)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr02)
            Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr01)
            Me.XtraScrollableControl5.Controls.Add(Me.BTs05dic)
            Me.XtraScrollableControl5.Controls.Add(Me.PictureBox5)
            resources.ApplyResources(Me.XtraScrollableControl5, "XtraScrollableControl5")
            Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
            Me.BCs05tabBr06.EnterIndex = 0
            Me.BCs05tabBr06.EnterStop = False
            Me.BCs05tabBr06.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs05tabBr06, "BCs05tabBr06")
            Me.BCs05tabBr06.MenuManager = Me.BarManagerEdit
            Me.BCs05tabBr06.Name = "BCs05tabBr06"
            Me.BCs05tabBr06.NemenitDisabledColor = False
            Me.BCs05tabBr06.NezobrazovatKalkulacku = True
            Me.BCs05tabBr06.NezobrazovatNulu = False
            CType(Me.BCs05tabBr06.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabBr06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs05tabBr06.ZobrazovatNulyZaDesCiarkou = False
            resources.ApplyResources(Me.BCs05tabBr6, "BCs05tabBr6")
            Me.BCs05tabBr6.EnterIndex = 0
            Me.BCs05tabBr6.EnterStop = False
            Me.BCs05tabBr6.HodnotaAutomatickyPamatat = False
            Me.BCs05tabBr6.MenuManager = Me.BarManagerEdit
            Me.BCs05tabBr6.Name = "BCs05tabBr6"
            Me.BCs05tabBr6.NemenitDisabledColor = False
            Me.BCs05tabBr6.NezobrazovatKalkulacku = True
            Me.BCs05tabBr6.NezobrazovatNulu = False
            CType(Me.BCs05tabBr6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabBr6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs05tabBr6.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs05tabBr5.EnterIndex = 0
            Me.BCs05tabBr5.EnterStop = False
            Me.BCs05tabBr5.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs05tabBr5, "BCs05tabBr5")
            Me.BCs05tabBr5.MenuManager = Me.BarManagerEdit
            Me.BCs05tabBr5.Name = "BCs05tabBr5"
            Me.BCs05tabBr5.NemenitDisabledColor = False
            Me.BCs05tabBr5.NezobrazovatKalkulacku = True
            Me.BCs05tabBr5.NezobrazovatNulu = False
            CType(Me.BCs05tabBr5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabBr5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs05tabBr5.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs05tabBr4.EnterIndex = 0
            Me.BCs05tabBr4.EnterStop = False
            Me.BCs05tabBr4.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs05tabBr4, "BCs05tabBr4")
            Me.BCs05tabBr4.MenuManager = Me.BarManagerEdit
            Me.BCs05tabBr4.Name = "BCs05tabBr4"
            Me.BCs05tabBr4.NemenitDisabledColor = False
            Me.BCs05tabBr4.NezobrazovatKalkulacku = True
            Me.BCs05tabBr4.NezobrazovatNulu = False
        End Sub
    End Class
End Namespace
