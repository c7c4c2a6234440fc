Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2024))
        resources.ApplyResources(Me.XtraScrollableControl17, "XtraScrollableControl17")
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        Me.BCs17r28.EnterIndex = 0
        Me.BCs17r28.EnterStop = false
        Me.BCs17r28.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r28, "BCs17r28")
        Me.BCs17r28.MenuManager = Me.BarManagerEdit
        Me.BCs17r28.Name = "BCs17r28"
        Me.BCs17r28.NemenitDisabledColor = false
        Me.BCs17r28.NezobrazovatKalkulacku = true
        Me.BCs17r28.NezobrazovatNulu = false
        Me.BCs17r28.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r28.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r28.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r27.EnterIndex = 0
        Me.BCs17r27.EnterStop = false
        Me.BCs17r27.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r27, "BCs17r27")
        Me.BCs17r27.MenuManager = Me.BarManagerEdit
        Me.BCs17r27.Name = "BCs17r27"
        Me.BCs17r27.NemenitDisabledColor = false
        Me.BCs17r27.NezobrazovatKalkulacku = true
        Me.BCs17r27.NezobrazovatNulu = false
        Me.BCs17r27.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r27.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r27.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r25.EnterIndex = 0
        Me.BCs17r25.EnterStop = false
        Me.BCs17r25.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r25, "BCs17r25")
        Me.BCs17r25.MenuManager = Me.BarManagerEdit
        Me.BCs17r25.Name = "BCs17r25"
        Me.BCs17r25.NemenitDisabledColor = false
        Me.BCs17r25.NezobrazovatKalkulacku = true
        Me.BCs17r25.NezobrazovatNulu = false
        Me.BCs17r25.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r25.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r25.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r24naklad.EnterIndex = 0
        Me.BCs17r24naklad.EnterStop = false
        Me.BCs17r24naklad.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r24naklad, "BCs17r24naklad")
        Me.BCs17r24naklad.MenuManager = Me.BarManagerEdit
        Me.BCs17r24naklad.Name = "BCs17r24naklad"
        Me.BCs17r24naklad.NemenitDisabledColor = false
        Me.BCs17r24naklad.NezobrazovatKalkulacku = true
        Me.BCs17r24naklad.NezobrazovatNulu = false
        Me.BCs17r24naklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r24naklad.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r24naklad.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r24vynos.EnterIndex = 0
        Me.BCs17r24vynos.EnterStop = false
        Me.BCs17r24vynos.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r24vynos, "BCs17r24vynos")
        Me.BCs17r24vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r24vynos.Name = "BCs17r24vynos"
        Me.BCs17r24vynos.NemenitDisabledColor = false
        Me.BCs17r24vynos.NezobrazovatKalkulacku = true
        Me.BCs17r24vynos.NezobrazovatNulu = false
        Me.BCs17r24vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r24vynos.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r24vynos.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r23naklad.EnterIndex = 0
        Me.BCs17r23naklad.EnterStop = false
        Me.BCs17r23naklad.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r23naklad, "BCs17r23naklad")
        Me.BCs17r23naklad.MenuManager = Me.BarManagerEdit
        Me.BCs17r23naklad.Name = "BCs17r23naklad"
        Me.BCs17r23naklad.NemenitDisabledColor = false
        Me.BCs17r23naklad.NezobrazovatKalkulacku = true
        Me.BCs17r23naklad.NezobrazovatNulu = false
        Me.BCs17r23naklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r23naklad.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r23naklad.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r23vynos.EnterIndex = 0
        Me.BCs17r23vynos.EnterStop = false
        Me.BCs17r23vynos.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r23vynos, "BCs17r23vynos")
        Me.BCs17r23vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r23vynos.Name = "BCs17r23vynos"
        Me.BCs17r23vynos.NemenitDisabledColor = false
        Me.BCs17r23vynos.NezobrazovatKalkulacku = true
        Me.BCs17r23vynos.NezobrazovatNulu = false
        Me.BCs17r23vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r23vynos.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r23vynos.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r22naklad.EnterIndex = 0
        Me.BCs17r22naklad.EnterStop = false
        Me.BCs17r22naklad.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r22naklad, "BCs17r22naklad")
        Me.BCs17r22naklad.MenuManager = Me.BarManagerEdit
        Me.BCs17r22naklad.Name = "BCs17r22naklad"
        Me.BCs17r22naklad.NemenitDisabledColor = false
        Me.BCs17r22naklad.NezobrazovatKalkulacku = true
        Me.BCs17r22naklad.NezobrazovatNulu = false
        Me.BCs17r22naklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r22naklad.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r22naklad.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r22vynos.EnterIndex = 0
        Me.BCs17r22vynos.EnterStop = false
        Me.BCs17r22vynos.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r22vynos, "BCs17r22vynos")
        Me.BCs17r22vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r22vynos.Name = "BCs17r22vynos"
        Me.BCs17r22vynos.NemenitDisabledColor = false
        Me.BCs17r22vynos.NezobrazovatKalkulacku = true
        Me.BCs17r22vynos.NezobrazovatNulu = false
        Me.BCs17r22vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r22vynos.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r22vynos.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r21vynos.EnterIndex = 0
        Me.BCs17r21vynos.EnterStop = false
        Me.BCs17r21vynos.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r21vynos, "BCs17r21vynos")
        Me.BCs17r21vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r21vynos.Name = "BCs17r21vynos"
        Me.BCs17r21vynos.NemenitDisabledColor = false
        Me.BCs17r21vynos.NezobrazovatKalkulacku = true
        Me.BCs17r21vynos.NezobrazovatNulu = false
        Me.BCs17r21vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r21vynos.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r21vynos.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r20vynos.EnterIndex = 0
        Me.BCs17r20vynos.EnterStop = false
        Me.BCs17r20vynos.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r20vynos, "BCs17r20vynos")
        Me.BCs17r20vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r20vynos.Name = "BCs17r20vynos"
        Me.BCs17r20vynos.NemenitDisabledColor = false
        Me.BCs17r20vynos.NezobrazovatKalkulacku = true
        Me.BCs17r20vynos.NezobrazovatNulu = false
        Me.BCs17r20vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r20vynos.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r20vynos.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r19vynos.EnterIndex = 0
        Me.BCs17r19vynos.EnterStop = false
        Me.BCs17r19vynos.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r19vynos, "BCs17r19vynos")
        Me.BCs17r19vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r19vynos.Name = "BCs17r19vynos"
        Me.BCs17r19vynos.NemenitDisabledColor = false
        Me.BCs17r19vynos.NezobrazovatKalkulacku = true
        Me.BCs17r19vynos.NezobrazovatNulu = false
        Me.BCs17r19vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r19vynos.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r19vynos.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r18.EnterIndex = 0
        Me.BCs17r18.EnterStop = false
        Me.BCs17r18.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r18, "BCs17r18")
        Me.BCs17r18.MenuManager = Me.BarManagerEdit
        Me.BCs17r18.Name = "BCs17r18"
        Me.BCs17r18.NemenitDisabledColor = false
        Me.BCs17r18.NezobrazovatKalkulacku = true
        Me.BCs17r18.NezobrazovatNulu = false
        Me.BCs17r18.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r18.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r18.ZobrazovatNulyZaDesCiarkou = false
        resources.ApplyResources(Me.BTs17dic, "BTs17dic")
        Me.BTs17dic.EnterIndex = 0
        Me.BTs17dic.EnterStop = false
        Me.BTs17dic.HodnotaAutomatickyPamatat = false
        Me.BTs17dic.MenuManager = Me.BarManagerEdit
        Me.BTs17dic.Name = "BTs17dic"
        Me.BTs17dic.NoUpAndDown = true
        Me.BTs17dic.ReadOnlyKeepNormalColors = true
        Me.BCs17r17.EnterIndex = 0
        Me.BCs17r17.EnterStop = false
        Me.BCs17r17.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r17, "BCs17r17")
        Me.BCs17r17.MenuManager = Me.BarManagerEdit
        Me.BCs17r17.Name = "BCs17r17"
        Me.BCs17r17.NemenitDisabledColor = false
        Me.BCs17r17.NezobrazovatKalkulacku = true
        Me.BCs17r17.NezobrazovatNulu = false
        Me.BCs17r17.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r17.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r17.ZobrazovatNulyZaDesCiarkou = false
        Me.PictureBox17.Image = My.Resources.Resources._17
        resources.ApplyResources(Me.PictureBox17, "PictureBox17")
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabStop = false
        Me.ButtonEditCestaNaUlozenieXML.EnterIndex = 0
        Me.ButtonEditCestaNaUlozenieXML.EnterStop = false
        Me.ButtonEditCestaNaUlozenieXML.HodnotaAutomatickyPamatat = true
        resources.ApplyResources(Me.ButtonEditCestaNaUlozenieXML, "ButtonEditCestaNaUlozenieXML")
        Me.ButtonEditCestaNaUlozenieXML.MenuManager = Me.BarManagerEdit
        Me.ButtonEditCestaNaUlozenieXML.Name = "ButtonEditCestaNaUlozenieXML"
        Me.ButtonEditCestaNaUlozenieXML.NoUpAndDown = true
        Me.ButtonEditCestaNaUlozenieXML.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditCestaNaUlozenieXML.StyleController = Me.BLayoutControl1
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r08)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r16)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r14)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r15)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r13)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r11)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r12)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r10)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r09)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r07)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r06naklad)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r06vynos)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r05naklad)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r05vynos)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r04naklad)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r04vynos)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r03vynos)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r02vynos)
        Me.XtraScrollableControl16.Controls.Add(Me.BTs16DIC)
        Me.XtraScrollableControl16.Controls.Add(Me.BCs17r01vynos)
        Me.XtraScrollableControl16.Controls.Add(Me.PictureBox16)
        resources.ApplyResources(Me.XtraScrollableControl16, "XtraScrollableControl16")
        Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
        Me.BCs17r08.EnterIndex = 0
        Me.BCs17r08.EnterStop = false
        Me.BCs17r08.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r08, "BCs17r08")
        Me.BCs17r08.MenuManager = Me.BarManagerEdit
        Me.BCs17r08.Name = "BCs17r08"
        Me.BCs17r08.NemenitDisabledColor = false
        Me.BCs17r08.NezobrazovatKalkulacku = true
        Me.BCs17r08.NezobrazovatNulu = false
        Me.BCs17r08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r08.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r08.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r16.EnterIndex = 0
        Me.BCs17r16.EnterStop = false
        Me.BCs17r16.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r16, "BCs17r16")
        Me.BCs17r16.MenuManager = Me.BarManagerEdit
        Me.BCs17r16.Name = "BCs17r16"
        Me.BCs17r16.NemenitDisabledColor = false
        Me.BCs17r16.NezobrazovatKalkulacku = true
        Me.BCs17r16.NezobrazovatNulu = false
        Me.BCs17r16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r16.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r16.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r14.EnterIndex = 0
        Me.BCs17r14.EnterStop = false
        Me.BCs17r14.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r14, "BCs17r14")
        Me.BCs17r14.MenuManager = Me.BarManagerEdit
        Me.BCs17r14.Name = "BCs17r14"
        Me.BCs17r14.NemenitDisabledColor = false
        Me.BCs17r14.NezobrazovatKalkulacku = true
        Me.BCs17r14.NezobrazovatNulu = false
        Me.BCs17r14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r14.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r14.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r15.EnterIndex = 0
        Me.BCs17r15.EnterStop = false
        Me.BCs17r15.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r15, "BCs17r15")
        Me.BCs17r15.MenuManager = Me.BarManagerEdit
        Me.BCs17r15.Name = "BCs17r15"
        Me.BCs17r15.NemenitDisabledColor = false
        Me.BCs17r15.NezobrazovatKalkulacku = true
        Me.BCs17r15.NezobrazovatNulu = false
        Me.BCs17r15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r15.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r15.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r13.EnterIndex = 0
        Me.BCs17r13.EnterStop = false
        Me.BCs17r13.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r13, "BCs17r13")
        Me.BCs17r13.MenuManager = Me.BarManagerEdit
        Me.BCs17r13.Name = "BCs17r13"
        Me.BCs17r13.NemenitDisabledColor = false
        Me.BCs17r13.NezobrazovatKalkulacku = true
        Me.BCs17r13.NezobrazovatNulu = false
        Me.BCs17r13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r13.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r13.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r11.EnterIndex = 0
        Me.BCs17r11.EnterStop = false
        Me.BCs17r11.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r11, "BCs17r11")
        Me.BCs17r11.MenuManager = Me.BarManagerEdit
        Me.BCs17r11.Name = "BCs17r11"
        Me.BCs17r11.NemenitDisabledColor = false
        Me.BCs17r11.NezobrazovatKalkulacku = true
        Me.BCs17r11.NezobrazovatNulu = false
        Me.BCs17r11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r11.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r11.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r12.EnterIndex = 0
        Me.BCs17r12.EnterStop = false
        Me.BCs17r12.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r12, "BCs17r12")
        Me.BCs17r12.MenuManager = Me.BarManagerEdit
        Me.BCs17r12.Name = "BCs17r12"
        Me.BCs17r12.NemenitDisabledColor = false
        Me.BCs17r12.NezobrazovatKalkulacku = true
        Me.BCs17r12.NezobrazovatNulu = false
        Me.BCs17r12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r12.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r12.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r10.EnterIndex = 0
        Me.BCs17r10.EnterStop = false
        Me.BCs17r10.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r10, "BCs17r10")
        Me.BCs17r10.MenuManager = Me.BarManagerEdit
        Me.BCs17r10.Name = "BCs17r10"
        Me.BCs17r10.NemenitDisabledColor = false
        Me.BCs17r10.NezobrazovatKalkulacku = true
        Me.BCs17r10.NezobrazovatNulu = false
        Me.BCs17r10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r10.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r10.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r09.EnterIndex = 0
        Me.BCs17r09.EnterStop = false
        Me.BCs17r09.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r09, "BCs17r09")
        Me.BCs17r09.MenuManager = Me.BarManagerEdit
        Me.BCs17r09.Name = "BCs17r09"
        Me.BCs17r09.NemenitDisabledColor = false
        Me.BCs17r09.NezobrazovatKalkulacku = true
        Me.BCs17r09.NezobrazovatNulu = false
        Me.BCs17r09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r09.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r09.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r07.EnterIndex = 0
        Me.BCs17r07.EnterStop = false
        Me.BCs17r07.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r07, "BCs17r07")
        Me.BCs17r07.MenuManager = Me.BarManagerEdit
        Me.BCs17r07.Name = "BCs17r07"
        Me.BCs17r07.NemenitDisabledColor = false
        Me.BCs17r07.NezobrazovatKalkulacku = true
        Me.BCs17r07.NezobrazovatNulu = false
        Me.BCs17r07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r07.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r07.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r06naklad.EnterIndex = 0
        Me.BCs17r06naklad.EnterStop = false
        Me.BCs17r06naklad.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r06naklad, "BCs17r06naklad")
        Me.BCs17r06naklad.MenuManager = Me.BarManagerEdit
        Me.BCs17r06naklad.Name = "BCs17r06naklad"
        Me.BCs17r06naklad.NemenitDisabledColor = false
        Me.BCs17r06naklad.NezobrazovatKalkulacku = true
        Me.BCs17r06naklad.NezobrazovatNulu = false
        Me.BCs17r06naklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r06naklad.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r06naklad.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r06vynos.EnterIndex = 0
        Me.BCs17r06vynos.EnterStop = false
        Me.BCs17r06vynos.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r06vynos, "BCs17r06vynos")
        Me.BCs17r06vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r06vynos.Name = "BCs17r06vynos"
        Me.BCs17r06vynos.NemenitDisabledColor = false
        Me.BCs17r06vynos.NezobrazovatKalkulacku = true
        Me.BCs17r06vynos.NezobrazovatNulu = false
        Me.BCs17r06vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r06vynos.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r06vynos.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r05naklad.EnterIndex = 0
        Me.BCs17r05naklad.EnterStop = false
        Me.BCs17r05naklad.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r05naklad, "BCs17r05naklad")
        Me.BCs17r05naklad.MenuManager = Me.BarManagerEdit
        Me.BCs17r05naklad.Name = "BCs17r05naklad"
        Me.BCs17r05naklad.NemenitDisabledColor = false
        Me.BCs17r05naklad.NezobrazovatKalkulacku = true
        Me.BCs17r05naklad.NezobrazovatNulu = false
        Me.BCs17r05naklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r05naklad.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r05naklad.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r05vynos.EnterIndex = 0
        Me.BCs17r05vynos.EnterStop = false
        Me.BCs17r05vynos.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r05vynos, "BCs17r05vynos")
        Me.BCs17r05vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r05vynos.Name = "BCs17r05vynos"
        Me.BCs17r05vynos.NemenitDisabledColor = false
        Me.BCs17r05vynos.NezobrazovatKalkulacku = true
        Me.BCs17r05vynos.NezobrazovatNulu = false
        Me.BCs17r05vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r05vynos.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r05vynos.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r04naklad.EnterIndex = 0
        Me.BCs17r04naklad.EnterStop = false
        Me.BCs17r04naklad.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r04naklad, "BCs17r04naklad")
        Me.BCs17r04naklad.MenuManager = Me.BarManagerEdit
        Me.BCs17r04naklad.Name = "BCs17r04naklad"
        Me.BCs17r04naklad.NemenitDisabledColor = false
        Me.BCs17r04naklad.NezobrazovatKalkulacku = true
        Me.BCs17r04naklad.NezobrazovatNulu = false
        Me.BCs17r04naklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r04naklad.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r04naklad.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r04vynos.EnterIndex = 0
        Me.BCs17r04vynos.EnterStop = false
        Me.BCs17r04vynos.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r04vynos, "BCs17r04vynos")
        Me.BCs17r04vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r04vynos.Name = "BCs17r04vynos"
        Me.BCs17r04vynos.NemenitDisabledColor = false
        Me.BCs17r04vynos.NezobrazovatKalkulacku = true
        Me.BCs17r04vynos.NezobrazovatNulu = false
        Me.BCs17r04vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r04vynos.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r04vynos.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r03vynos.EnterIndex = 0
        Me.BCs17r03vynos.EnterStop = false
        Me.BCs17r03vynos.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r03vynos, "BCs17r03vynos")
        Me.BCs17r03vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r03vynos.Name = "BCs17r03vynos"
        Me.BCs17r03vynos.NemenitDisabledColor = false
        Me.BCs17r03vynos.NezobrazovatKalkulacku = true
        Me.BCs17r03vynos.NezobrazovatNulu = false
        Me.BCs17r03vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r03vynos.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r03vynos.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs17r02vynos.EnterIndex = 0
        Me.BCs17r02vynos.EnterStop = false
        Me.BCs17r02vynos.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r02vynos, "BCs17r02vynos")
        Me.BCs17r02vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r02vynos.Name = "BCs17r02vynos"
        Me.BCs17r02vynos.NemenitDisabledColor = false
        Me.BCs17r02vynos.NezobrazovatKalkulacku = true
        Me.BCs17r02vynos.NezobrazovatNulu = false
        Me.BCs17r02vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r02vynos.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r02vynos.ZobrazovatNulyZaDesCiarkou = false
        resources.ApplyResources(Me.BTs16DIC, "BTs16DIC")
        Me.BTs16DIC.EnterIndex = 0
        Me.BTs16DIC.EnterStop = false
        Me.BTs16DIC.HodnotaAutomatickyPamatat = false
        Me.BTs16DIC.MenuManager = Me.BarManagerEdit
        Me.BTs16DIC.Name = "BTs16DIC"
        Me.BTs16DIC.NoUpAndDown = true
        Me.BTs16DIC.ReadOnlyKeepNormalColors = true
        Me.BCs17r01vynos.EnterIndex = 0
        Me.BCs17r01vynos.EnterStop = false
        Me.BCs17r01vynos.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs17r01vynos, "BCs17r01vynos")
        Me.BCs17r01vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r01vynos.Name = "BCs17r01vynos"
        Me.BCs17r01vynos.NemenitDisabledColor = false
        Me.BCs17r01vynos.NezobrazovatKalkulacku = true
        Me.BCs17r01vynos.NezobrazovatNulu = false
        Me.BCs17r01vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r01vynos.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r01vynos.ZobrazovatNulyZaDesCiarkou = false
        Me.PictureBox16.Image = My.Resources.Resources._16
        resources.ApplyResources(Me.PictureBox16, "PictureBox16")
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabStop = false
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r10s03)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r10s02)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumr10s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumr10s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r09s03)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r09s02)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumr09s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumr09s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r09s04)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r08s03)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r08s02)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumr08s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumr08s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r08s04)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r07s03)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r07s02)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumr07s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumr07s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r07s04)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r06s03)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r06s02)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumr06s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumr06s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r05s03)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r04s03)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r03s03)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r02s03)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r01s03)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16R12)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16R11)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16R10s04)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16R06s04)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16R05s04)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16R05s02)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumR05s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumR05s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16R04s04)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16R04s02)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumR04s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumR04s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r03s04)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r03s02)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumR03s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumR03s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r02s04)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r02s02)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumr02s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumr02s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r01s04)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs16r01s02)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumR01s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs16datumR01s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BTs15dic)
        Me.XtraScrollableControl15.Controls.Add(Me.PictureBox15)
        resources.ApplyResources(Me.XtraScrollableControl15, "XtraScrollableControl15")
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.BCs16r10s03.EnterIndex = 0
        Me.BCs16r10s03.EnterStop = false
        Me.BCs16r10s03.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs16r10s03, "BCs16r10s03")
        Me.BCs16r10s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r10s03.Name = "BCs16r10s03"
        Me.BCs16r10s03.NemenitDisabledColor = false
        Me.BCs16r10s03.NezobrazovatKalkulacku = true
        Me.BCs16r10s03.NezobrazovatNulu = false
        Me.BCs16r10s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r10s03.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r10s03.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs16r10s02.EnterIndex = 0
        Me.BCs16r10s02.EnterStop = false
        Me.BCs16r10s02.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs16r10s02, "BCs16r10s02")
        Me.BCs16r10s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r10s02.Name = "BCs16r10s02"
        Me.BCs16r10s02.NemenitDisabledColor = false
        Me.BCs16r10s02.NezobrazovatKalkulacku = true
        Me.BCs16r10s02.NezobrazovatNulu = false
        Me.BCs16r10s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r10s02.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r10s02.ZobrazovatNulyZaDesCiarkou = false
        resources.ApplyResources(Me.BDs16datumr10s01do, "BDs16datumr10s01do")
        Me.BDs16datumr10s01do.EnterIndex = 0
        Me.BDs16datumr10s01do.EnterStop = false
        Me.BDs16datumr10s01do.HodnotaAutomatickyPamatat = false
        Me.BDs16datumr10s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr10s01do.Name = "BDs16datumr10s01do"
        Me.BDs16datumr10s01do.NoUpAndDown = true
        Me.BDs16datumr10s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr10s01do.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr10s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr10s01do.Properties.CalendarTimeProperties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr10s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr10s01do.Properties.VistaDisplayMode = Global.DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr10s01od, "BDs16datumr10s01od")
        Me.BDs16datumr10s01od.EnterIndex = 0
        Me.BDs16datumr10s01od.EnterStop = false
        Me.BDs16datumr10s01od.HodnotaAutomatickyPamatat = false
        Me.BDs16datumr10s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr10s01od.Name = "BDs16datumr10s01od"
        Me.BDs16datumr10s01od.NoUpAndDown = true
        Me.BDs16datumr10s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr10s01od.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr10s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr10s01od.Properties.CalendarTimeProperties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr10s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr10s01od.Properties.VistaDisplayMode = Global.DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs16r09s03.EnterIndex = 0
        Me.BCs16r09s03.EnterStop = false
        Me.BCs16r09s03.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs16r09s03, "BCs16r09s03")
        Me.BCs16r09s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r09s03.Name = "BCs16r09s03"
        Me.BCs16r09s03.NemenitDisabledColor = false
        Me.BCs16r09s03.NezobrazovatKalkulacku = true
        Me.BCs16r09s03.NezobrazovatNulu = false
        Me.BCs16r09s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r09s03.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r09s03.ZobrazovatNulyZaDesCiarkou = false
        Me.BCs16r09s02.EnterIndex = 0
        Me.BCs16r09s02.EnterStop = false
        Me.BCs16r09s02.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs16r09s02, "BCs16r09s02")
        Me.BCs16r09s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r09s02.Name = "BCs16r09s02"
        Me.BCs16r09s02.NemenitDisabledColor = false
        Me.BCs16r09s02.NezobrazovatKalkulacku = true
        Me.BCs16r09s02.NezobrazovatNulu = false
        Me.BCs16r09s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r09s02.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r09s02.ZobrazovatNulyZaDesCiarkou = false
        resources.ApplyResources(Me.BDs16datumr09s01do, "BDs16datumr09s01do")
        Me.BDs16datumr09s01do.EnterIndex = 0
        Me.BDs16datumr09s01do.EnterStop = false
        Me.BDs16datumr09s01do.HodnotaAutomatickyPamatat = false
        Me.BDs16datumr09s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr09s01do.Name = "BDs16datumr09s01do"
        Me.BDs16datumr09s01do.NoUpAndDown = true
        Me.BDs16datumr09s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr09s01do.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
    End Sub
End Class
End Namespace
