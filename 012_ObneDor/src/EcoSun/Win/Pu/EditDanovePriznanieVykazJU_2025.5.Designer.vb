Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledujúca procedúra je vyžadovaná Návrhárom formulárov systému Windows.
    'Môže sa upraviť pomocou Návrhára formulárov systému Windows.  
    'Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        Me.BCs18r03.NemenitDisabledColor = False
        Me.BCs18r03.NezobrazovatKalkulacku = True
        Me.BCs18r03.NezobrazovatNulu = False
        CType(Me.BCs18r03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r02.EnterIndex = 0
        Me.BCs18r02.EnterStop = False
        Me.BCs18r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r02, "BCs18r02")
        Me.BCs18r02.MenuManager = Me.BarManagerEdit
        Me.BCs18r02.Name = "BCs18r02"
        Me.BCs18r02.NemenitDisabledColor = False
        Me.BCs18r02.NezobrazovatKalkulacku = True
        Me.BCs18r02.NezobrazovatNulu = False
        CType(Me.BCs18r02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs18r01naklad.EnterIndex = 0
        Me.BCs18r01naklad.EnterStop = False
        Me.BCs18r01naklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r01naklad, "BCs18r01naklad")
        Me.BCs18r01naklad.MenuManager = Me.BarManagerEdit
        Me.BCs18r01naklad.Name = "BCs18r01naklad"
        Me.BCs18r01naklad.NemenitDisabledColor = False
        Me.BCs18r01naklad.NezobrazovatKalkulacku = True
        Me.BCs18r01naklad.NezobrazovatNulu = False
        CType(Me.BCs18r01naklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r01naklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r01naklad.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs18dic, "BTs18dic")
        Me.BTs18dic.EnterIndex = 0
        Me.BTs18dic.EnterStop = False
        Me.BTs18dic.HodnotaAutomatickyPamatat = False
        Me.BTs18dic.MenuManager = Me.BarManagerEdit
        Me.BTs18dic.Name = "BTs18dic"
        Me.BTs18dic.NoUpAndDown = True
        Me.BTs18dic.ReadOnlyKeepNormalColors = True
        Me.BCs18r01vynos.EnterIndex = 0
        Me.BCs18r01vynos.EnterStop = False
        Me.BCs18r01vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r01vynos, "BCs18r01vynos")
        Me.BCs18r01vynos.MenuManager = Me.BarManagerEdit
        Me.BCs18r01vynos.Name = "BCs18r01vynos"
        Me.BCs18r01vynos.NemenitDisabledColor = False
        Me.BCs18r01vynos.NezobrazovatKalkulacku = True
        Me.BCs18r01vynos.NezobrazovatNulu = False
        CType(Me.BCs18r01vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r01vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r01vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.PictureBox18.Image = My.Resources.Resources.dpfob25_201
        resources.ApplyResources(Me.PictureBox18, "PictureBox18")
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.TabStop = False
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r28)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r27)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r25)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r24naklad)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r24vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r23naklad)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r23vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r22naklad)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r22vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r21vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r20vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r19vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r18)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs17dic)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r17)
        Me.XtraScrollableControl17.Controls.Add(Me.PictureBox17)
        resources.ApplyResources(Me.XtraScrollableControl17, "XtraScrollableControl17")
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        Me.BCs17r28.EnterIndex = 0
        Me.BCs17r28.EnterStop = False
        Me.BCs17r28.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r28, "BCs17r28")
        Me.BCs17r28.MenuManager = Me.BarManagerEdit
        Me.BCs17r28.Name = "BCs17r28"
        Me.BCs17r28.NemenitDisabledColor = False
        Me.BCs17r28.NezobrazovatKalkulacku = True
        Me.BCs17r28.NezobrazovatNulu = False
        CType(Me.BCs17r28.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r28.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r28.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r27.EnterIndex = 0
        Me.BCs17r27.EnterStop = False
        Me.BCs17r27.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r27, "BCs17r27")
        Me.BCs17r27.MenuManager = Me.BarManagerEdit
        Me.BCs17r27.Name = "BCs17r27"
        Me.BCs17r27.NemenitDisabledColor = False
        Me.BCs17r27.NezobrazovatKalkulacku = True
        Me.BCs17r27.NezobrazovatNulu = False
        CType(Me.BCs17r27.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r27.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r27.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r25.EnterIndex = 0
        Me.BCs17r25.EnterStop = False
        Me.BCs17r25.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r25, "BCs17r25")
        Me.BCs17r25.MenuManager = Me.BarManagerEdit
        Me.BCs17r25.Name = "BCs17r25"
        Me.BCs17r25.NemenitDisabledColor = False
        Me.BCs17r25.NezobrazovatKalkulacku = True
        Me.BCs17r25.NezobrazovatNulu = False
        CType(Me.BCs17r25.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r25.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r25.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r24naklad.EnterIndex = 0
        Me.BCs17r24naklad.EnterStop = False
        Me.BCs17r24naklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r24naklad, "BCs17r24naklad")
        Me.BCs17r24naklad.MenuManager = Me.BarManagerEdit
        Me.BCs17r24naklad.Name = "BCs17r24naklad"
        Me.BCs17r24naklad.NemenitDisabledColor = False
        Me.BCs17r24naklad.NezobrazovatKalkulacku = True
        Me.BCs17r24naklad.NezobrazovatNulu = False
        CType(Me.BCs17r24naklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r24naklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r24naklad.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r24vynos.EnterIndex = 0
        Me.BCs17r24vynos.EnterStop = False
        Me.BCs17r24vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r24vynos, "BCs17r24vynos")
        Me.BCs17r24vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r24vynos.Name = "BCs17r24vynos"
        Me.BCs17r24vynos.NemenitDisabledColor = False
        Me.BCs17r24vynos.NezobrazovatKalkulacku = True
        Me.BCs17r24vynos.NezobrazovatNulu = False
        CType(Me.BCs17r24vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r24vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r24vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r23naklad.EnterIndex = 0
        Me.BCs17r23naklad.EnterStop = False
        Me.BCs17r23naklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r23naklad, "BCs17r23naklad")
        Me.BCs17r23naklad.MenuManager = Me.BarManagerEdit
        Me.BCs17r23naklad.Name = "BCs17r23naklad"
        Me.BCs17r23naklad.NemenitDisabledColor = False
        Me.BCs17r23naklad.NezobrazovatKalkulacku = True
        Me.BCs17r23naklad.NezobrazovatNulu = False
        CType(Me.BCs17r23naklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r23naklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r23naklad.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r23vynos.EnterIndex = 0
        Me.BCs17r23vynos.EnterStop = False
        Me.BCs17r23vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r23vynos, "BCs17r23vynos")
        Me.BCs17r23vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r23vynos.Name = "BCs17r23vynos"
        Me.BCs17r23vynos.NemenitDisabledColor = False
        Me.BCs17r23vynos.NezobrazovatKalkulacku = True
        Me.BCs17r23vynos.NezobrazovatNulu = False
        CType(Me.BCs17r23vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r23vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r23vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r22naklad.EnterIndex = 0
        Me.BCs17r22naklad.EnterStop = False
        Me.BCs17r22naklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r22naklad, "BCs17r22naklad")
        Me.BCs17r22naklad.MenuManager = Me.BarManagerEdit
        Me.BCs17r22naklad.Name = "BCs17r22naklad"
        Me.BCs17r22naklad.NemenitDisabledColor = False
        Me.BCs17r22naklad.NezobrazovatKalkulacku = True
        Me.BCs17r22naklad.NezobrazovatNulu = False
        CType(Me.BCs17r22naklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r22naklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r22naklad.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r22vynos.EnterIndex = 0
        Me.BCs17r22vynos.EnterStop = False
        Me.BCs17r22vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r22vynos, "BCs17r22vynos")
        Me.BCs17r22vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r22vynos.Name = "BCs17r22vynos"
        Me.BCs17r22vynos.NemenitDisabledColor = False
        Me.BCs17r22vynos.NezobrazovatKalkulacku = True
        Me.BCs17r22vynos.NezobrazovatNulu = False
        CType(Me.BCs17r22vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r22vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r22vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r21vynos.EnterIndex = 0
        Me.BCs17r21vynos.EnterStop = False
        Me.BCs17r21vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r21vynos, "BCs17r21vynos")
        Me.BCs17r21vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r21vynos.Name = "BCs17r21vynos"
        Me.BCs17r21vynos.NemenitDisabledColor = False
        Me.BCs17r21vynos.NezobrazovatKalkulacku = True
        Me.BCs17r21vynos.NezobrazovatNulu = False
        CType(Me.BCs17r21vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r21vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r21vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r20vynos.EnterIndex = 0
        Me.BCs17r20vynos.EnterStop = False
        Me.BCs17r20vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r20vynos, "BCs17r20vynos")
        Me.BCs17r20vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r20vynos.Name = "BCs17r20vynos"
        Me.BCs17r20vynos.NemenitDisabledColor = False
        Me.BCs17r20vynos.NezobrazovatKalkulacku = True
        Me.BCs17r20vynos.NezobrazovatNulu = False
        CType(Me.BCs17r20vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r20vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r20vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r19vynos.EnterIndex = 0
        Me.BCs17r19vynos.EnterStop = False
        Me.BCs17r19vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r19vynos, "BCs17r19vynos")
        Me.BCs17r19vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r19vynos.Name = "BCs17r19vynos"
        Me.BCs17r19vynos.NemenitDisabledColor = False
        Me.BCs17r19vynos.NezobrazovatKalkulacku = True
        Me.BCs17r19vynos.NezobrazovatNulu = False
        CType(Me.BCs17r19vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r19vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r19vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r18.EnterIndex = 0
        Me.BCs17r18.EnterStop = False
        Me.BCs17r18.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r18, "BCs17r18")
        Me.BCs17r18.MenuManager = Me.BarManagerEdit
        Me.BCs17r18.Name = "BCs17r18"
        Me.BCs17r18.NemenitDisabledColor = False
        Me.BCs17r18.NezobrazovatKalkulacku = True
        Me.BCs17r18.NezobrazovatNulu = False
        CType(Me.BCs17r18.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r18.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r18.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs17dic, "BTs17dic")
        Me.BTs17dic.EnterIndex = 0
        Me.BTs17dic.EnterStop = False
        Me.BTs17dic.HodnotaAutomatickyPamatat = False
        Me.BTs17dic.MenuManager = Me.BarManagerEdit
        Me.BTs17dic.Name = "BTs17dic"
        Me.BTs17dic.NoUpAndDown = True
        Me.BTs17dic.ReadOnlyKeepNormalColors = True
        Me.BCs17r17.EnterIndex = 0
        Me.BCs17r17.EnterStop = False
        Me.BCs17r17.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r17, "BCs17r17")
        Me.BCs17r17.MenuManager = Me.BarManagerEdit
        Me.BCs17r17.Name = "BCs17r17"
        Me.BCs17r17.NemenitDisabledColor = False
        Me.BCs17r17.NezobrazovatKalkulacku = True
        Me.BCs17r17.NezobrazovatNulu = False
        CType(Me.BCs17r17.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r17.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r17.ZobrazovatNulyZaDesCiarkou = False
        Me.PictureBox17.Image = My.Resources.Resources.dpfob25_181
        resources.ApplyResources(Me.PictureBox17, "PictureBox17")
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabStop = False
        Me.ButtonEditCestaNaUlozenieXML.EnterIndex = 0
        Me.ButtonEditCestaNaUlozenieXML.EnterStop = False
        Me.ButtonEditCestaNaUlozenieXML.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.ButtonEditCestaNaUlozenieXML, "ButtonEditCestaNaUlozenieXML")
        Me.ButtonEditCestaNaUlozenieXML.MenuManager = Me.BarManagerEdit
        Me.ButtonEditCestaNaUlozenieXML.Name = "ButtonEditCestaNaUlozenieXML"
        Me.ButtonEditCestaNaUlozenieXML.NoUpAndDown = True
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
        Me.BCs17r08.EnterStop = False
        Me.BCs17r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r08, "BCs17r08")
        Me.BCs17r08.MenuManager = Me.BarManagerEdit
        Me.BCs17r08.Name = "BCs17r08"
        Me.BCs17r08.NemenitDisabledColor = False
        Me.BCs17r08.NezobrazovatKalkulacku = True
        Me.BCs17r08.NezobrazovatNulu = False
        CType(Me.BCs17r08.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r08.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r16.EnterIndex = 0
        Me.BCs17r16.EnterStop = False
        Me.BCs17r16.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r16, "BCs17r16")
        Me.BCs17r16.MenuManager = Me.BarManagerEdit
        Me.BCs17r16.Name = "BCs17r16"
        Me.BCs17r16.NemenitDisabledColor = False
        Me.BCs17r16.NezobrazovatKalkulacku = True
        Me.BCs17r16.NezobrazovatNulu = False
        CType(Me.BCs17r16.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r16.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r16.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r14.EnterIndex = 0
        Me.BCs17r14.EnterStop = False
        Me.BCs17r14.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r14, "BCs17r14")
        Me.BCs17r14.MenuManager = Me.BarManagerEdit
        Me.BCs17r14.Name = "BCs17r14"
        Me.BCs17r14.NemenitDisabledColor = False
        Me.BCs17r14.NezobrazovatKalkulacku = True
        Me.BCs17r14.NezobrazovatNulu = False
        CType(Me.BCs17r14.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r14.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r14.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r15.EnterIndex = 0
        Me.BCs17r15.EnterStop = False
        Me.BCs17r15.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r15, "BCs17r15")
        Me.BCs17r15.MenuManager = Me.BarManagerEdit
        Me.BCs17r15.Name = "BCs17r15"
        Me.BCs17r15.NemenitDisabledColor = False
        Me.BCs17r15.NezobrazovatKalkulacku = True
        Me.BCs17r15.NezobrazovatNulu = False
        CType(Me.BCs17r15.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r15.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r15.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r13.EnterIndex = 0
        Me.BCs17r13.EnterStop = False
        Me.BCs17r13.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r13, "BCs17r13")
        Me.BCs17r13.MenuManager = Me.BarManagerEdit
        Me.BCs17r13.Name = "BCs17r13"
        Me.BCs17r13.NemenitDisabledColor = False
        Me.BCs17r13.NezobrazovatKalkulacku = True
        Me.BCs17r13.NezobrazovatNulu = False
        CType(Me.BCs17r13.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r13.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r13.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r11.EnterIndex = 0
        Me.BCs17r11.EnterStop = False
        Me.BCs17r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r11, "BCs17r11")
        Me.BCs17r11.MenuManager = Me.BarManagerEdit
        Me.BCs17r11.Name = "BCs17r11"
        Me.BCs17r11.NemenitDisabledColor = False
        Me.BCs17r11.NezobrazovatKalkulacku = True
        Me.BCs17r11.NezobrazovatNulu = False
        CType(Me.BCs17r11.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r12.EnterIndex = 0
        Me.BCs17r12.EnterStop = False
        Me.BCs17r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r12, "BCs17r12")
        Me.BCs17r12.MenuManager = Me.BarManagerEdit
        Me.BCs17r12.Name = "BCs17r12"
        Me.BCs17r12.NemenitDisabledColor = False
        Me.BCs17r12.NezobrazovatKalkulacku = True
        Me.BCs17r12.NezobrazovatNulu = False
        CType(Me.BCs17r12.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r12.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r10.EnterIndex = 0
        Me.BCs17r10.EnterStop = False
        Me.BCs17r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r10, "BCs17r10")
        Me.BCs17r10.MenuManager = Me.BarManagerEdit
        Me.BCs17r10.Name = "BCs17r10"
        Me.BCs17r10.NemenitDisabledColor = False
        Me.BCs17r10.NezobrazovatKalkulacku = True
        Me.BCs17r10.NezobrazovatNulu = False
        CType(Me.BCs17r10.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r10.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r09.EnterIndex = 0
        Me.BCs17r09.EnterStop = False
        Me.BCs17r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r09, "BCs17r09")
        Me.BCs17r09.MenuManager = Me.BarManagerEdit
        Me.BCs17r09.Name = "BCs17r09"
        Me.BCs17r09.NemenitDisabledColor = False
        Me.BCs17r09.NezobrazovatKalkulacku = True
        Me.BCs17r09.NezobrazovatNulu = False
        CType(Me.BCs17r09.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r09.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r07.EnterIndex = 0
        Me.BCs17r07.EnterStop = False
        Me.BCs17r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r07, "BCs17r07")
        Me.BCs17r07.MenuManager = Me.BarManagerEdit
        Me.BCs17r07.Name = "BCs17r07"
        Me.BCs17r07.NemenitDisabledColor = False
        Me.BCs17r07.NezobrazovatKalkulacku = True
        Me.BCs17r07.NezobrazovatNulu = False
        CType(Me.BCs17r07.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r07.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r06naklad.EnterIndex = 0
        Me.BCs17r06naklad.EnterStop = False
        Me.BCs17r06naklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r06naklad, "BCs17r06naklad")
        Me.BCs17r06naklad.MenuManager = Me.BarManagerEdit
        Me.BCs17r06naklad.Name = "BCs17r06naklad"
        Me.BCs17r06naklad.NemenitDisabledColor = False
        Me.BCs17r06naklad.NezobrazovatKalkulacku = True
        Me.BCs17r06naklad.NezobrazovatNulu = False
        CType(Me.BCs17r06naklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r06naklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r06naklad.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r06vynos.EnterIndex = 0
        Me.BCs17r06vynos.EnterStop = False
        Me.BCs17r06vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r06vynos, "BCs17r06vynos")
        Me.BCs17r06vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r06vynos.Name = "BCs17r06vynos"
        Me.BCs17r06vynos.NemenitDisabledColor = False
        Me.BCs17r06vynos.NezobrazovatKalkulacku = True
        Me.BCs17r06vynos.NezobrazovatNulu = False
        CType(Me.BCs17r06vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r06vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r06vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r05naklad.EnterIndex = 0
        Me.BCs17r05naklad.EnterStop = False
        Me.BCs17r05naklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r05naklad, "BCs17r05naklad")
        Me.BCs17r05naklad.MenuManager = Me.BarManagerEdit
        Me.BCs17r05naklad.Name = "BCs17r05naklad"
        Me.BCs17r05naklad.NemenitDisabledColor = False
        Me.BCs17r05naklad.NezobrazovatKalkulacku = True
        Me.BCs17r05naklad.NezobrazovatNulu = False
        CType(Me.BCs17r05naklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r05naklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r05naklad.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r05vynos.EnterIndex = 0
        Me.BCs17r05vynos.EnterStop = False
        Me.BCs17r05vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r05vynos, "BCs17r05vynos")
        Me.BCs17r05vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r05vynos.Name = "BCs17r05vynos"
        Me.BCs17r05vynos.NemenitDisabledColor = False
        Me.BCs17r05vynos.NezobrazovatKalkulacku = True
        Me.BCs17r05vynos.NezobrazovatNulu = False
        CType(Me.BCs17r05vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r05vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r05vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r04naklad.EnterIndex = 0
        Me.BCs17r04naklad.EnterStop = False
        Me.BCs17r04naklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r04naklad, "BCs17r04naklad")
        Me.BCs17r04naklad.MenuManager = Me.BarManagerEdit
        Me.BCs17r04naklad.Name = "BCs17r04naklad"
        Me.BCs17r04naklad.NemenitDisabledColor = False
        Me.BCs17r04naklad.NezobrazovatKalkulacku = True
        Me.BCs17r04naklad.NezobrazovatNulu = False
        CType(Me.BCs17r04naklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r04naklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r04naklad.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r04vynos.EnterIndex = 0
        Me.BCs17r04vynos.EnterStop = False
        Me.BCs17r04vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r04vynos, "BCs17r04vynos")
        Me.BCs17r04vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r04vynos.Name = "BCs17r04vynos"
        Me.BCs17r04vynos.NemenitDisabledColor = False
        Me.BCs17r04vynos.NezobrazovatKalkulacku = True
        Me.BCs17r04vynos.NezobrazovatNulu = False
        CType(Me.BCs17r04vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r04vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r04vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r03vynos.EnterIndex = 0
        Me.BCs17r03vynos.EnterStop = False
        Me.BCs17r03vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r03vynos, "BCs17r03vynos")
        Me.BCs17r03vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r03vynos.Name = "BCs17r03vynos"
        Me.BCs17r03vynos.NemenitDisabledColor = False
        Me.BCs17r03vynos.NezobrazovatKalkulacku = True
        Me.BCs17r03vynos.NezobrazovatNulu = False
        CType(Me.BCs17r03vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r03vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r03vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs17r02vynos.EnterIndex = 0
        Me.BCs17r02vynos.EnterStop = False
        Me.BCs17r02vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r02vynos, "BCs17r02vynos")
        Me.BCs17r02vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r02vynos.Name = "BCs17r02vynos"
        Me.BCs17r02vynos.NemenitDisabledColor = False
        Me.BCs17r02vynos.NezobrazovatKalkulacku = True
        Me.BCs17r02vynos.NezobrazovatNulu = False
        CType(Me.BCs17r02vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r02vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r02vynos.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs16DIC, "BTs16DIC")
        Me.BTs16DIC.EnterIndex = 0
        Me.BTs16DIC.EnterStop = False
        Me.BTs16DIC.HodnotaAutomatickyPamatat = False
        Me.BTs16DIC.MenuManager = Me.BarManagerEdit
        Me.BTs16DIC.Name = "BTs16DIC"
        Me.BTs16DIC.NoUpAndDown = True
        Me.BTs16DIC.ReadOnlyKeepNormalColors = True
        Me.BCs17r01vynos.EnterIndex = 0
        Me.BCs17r01vynos.EnterStop = False
        Me.BCs17r01vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r01vynos, "BCs17r01vynos")
        Me.BCs17r01vynos.MenuManager = Me.BarManagerEdit
        Me.BCs17r01vynos.Name = "BCs17r01vynos"
        Me.BCs17r01vynos.NemenitDisabledColor = False
        Me.BCs17r01vynos.NezobrazovatKalkulacku = True
        Me.BCs17r01vynos.NezobrazovatNulu = False
        CType(Me.BCs17r01vynos.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs17r01vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs17r01vynos.ZobrazovatNulyZaDesCiarkou = False
        Me.PictureBox16.Image = My.Resources.Resources.dpfob25_171
        resources.ApplyResources(Me.PictureBox16, "PictureBox16")
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabStop = False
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
        Me.BCs16r10s03.EnterStop = False
        Me.BCs16r10s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r10s03, "BCs16r10s03")
        Me.BCs16r10s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r10s03.Name = "BCs16r10s03"
        Me.BCs16r10s03.NemenitDisabledColor = False
        Me.BCs16r10s03.NezobrazovatKalkulacku = True
        Me.BCs16r10s03.NezobrazovatNulu = False
        CType(Me.BCs16r10s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r10s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r10s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r10s02.EnterIndex = 0
        Me.BCs16r10s02.EnterStop = False
        Me.BCs16r10s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r10s02, "BCs16r10s02")
        Me.BCs16r10s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r10s02.Name = "BCs16r10s02"
        Me.BCs16r10s02.NemenitDisabledColor = False
        Me.BCs16r10s02.NezobrazovatKalkulacku = True
        Me.BCs16r10s02.NezobrazovatNulu = False
        CType(Me.BCs16r10s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r10s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})

    End Sub

End Class
End Namespace
