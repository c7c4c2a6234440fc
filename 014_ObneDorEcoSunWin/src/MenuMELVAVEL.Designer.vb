<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuMELVAVEL
    Inherits Fw.Win.MenuMain

    'Dispose override dospecifikuje zoznam komponentov
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Požadované aj Windows Form Designér
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Nasledujúca procedúra je požadovaná Windows Form Designérom
    'Dá sa upraviť pomocou Windows Form Designéra.  
    'Neupravujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSubItem12 = New DevExpress.XtraBars.BarSubItem()
        Me.BarMELVAVELEvidenciaOsobyMelvavel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMELVAVELEvidenciaOsobyMelvavelNeclenovia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKrsty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKonfirmacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSobase = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPohreby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPlanKazualie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMelvavelKalendar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVstuVystup = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOdhlasPrihlas = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPlatby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZbierky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDokumenty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSumare = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem13 = New DevExpress.XtraBars.BarSubItem()
        Me.BarMELVAVELVystupy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemMelvavelNastroje = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemImportMelvavel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMenuMelvavel = New DevExpress.XtraBars.Bar()
        Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Caption = "MELVAVEL"
        Me.BarStaticItem4.Id = 231
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.TextAlignment = System.Drawing.StringAlignment.Near
        Me.BarStaticItem4.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem12
        '
        Me.BarSubItem12.Caption = "Agendy"
        Me.BarSubItem12.Id = 232
        Me.BarSubItem12.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarMELVAVELEvidenciaOsobyMelvavel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMELVAVELEvidenciaOsobyMelvavelNeclenovia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKrsty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKonfirmacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSobase), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPohreby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPlanKazualie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMelvavelKalendar), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVstuVystup), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOdhlasPrihlas), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPlatby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZbierky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDokumenty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSumare)})
        Me.BarSubItem12.Name = "BarSubItem12"
        '
        'BarMELVAVELEvidenciaOsobyMelvavel
        '
        Me.BarMELVAVELEvidenciaOsobyMelvavel.Caption = "Členovia cirkvi"
        Me.BarMELVAVELEvidenciaOsobyMelvavel.Id = 233
        Me.BarMELVAVELEvidenciaOsobyMelvavel.Name = "BarMELVAVELEvidenciaOsobyMelvavel"
        '
        'BarMELVAVELEvidenciaOsobyMelvavelNeclenovia
        '
        Me.BarMELVAVELEvidenciaOsobyMelvavelNeclenovia.Caption = "Nečlenovia cirkvi"
        Me.BarMELVAVELEvidenciaOsobyMelvavelNeclenovia.Id = 246
        Me.BarMELVAVELEvidenciaOsobyMelvavelNeclenovia.Name = "BarMELVAVELEvidenciaOsobyMelvavelNeclenovia"
        '
        'BarButtonItemKrsty
        '
        Me.BarButtonItemKrsty.Caption = "Krsty"
        Me.BarButtonItemKrsty.Id = 238
        Me.BarButtonItemKrsty.Name = "BarButtonItemKrsty"
        '
        'BarButtonItemKonfirmacie
        '
        Me.BarButtonItemKonfirmacie.Caption = "Konfirmacie"
        Me.BarButtonItemKonfirmacie.Id = 239
        Me.BarButtonItemKonfirmacie.Name = "BarButtonItemKonfirmacie"
        '
        'BarButtonItemSobase
        '
        Me.BarButtonItemSobase.Caption = "Sobáše"
        Me.BarButtonItemSobase.Id = 240
        Me.BarButtonItemSobase.Name = "BarButtonItemSobase"
        '
        'BarButtonItemPohreby
        '
        Me.BarButtonItemPohreby.Caption = "Pohreby"
        Me.BarButtonItemPohreby.Id = 241
        Me.BarButtonItemPohreby.Name = "BarButtonItemPohreby"
        '
        'BarButtonItemPlanKazualie
        '
        Me.BarButtonItemPlanKazualie.Caption = "Plánované kazuálie"
        Me.BarButtonItemPlanKazualie.Id = 251
        Me.BarButtonItemPlanKazualie.Name = "BarButtonItemPlanKazualie"
        '
        'BarMelvavelKalendar
        '
        Me.BarMelvavelKalendar.Caption = "Kalendar"
        Me.BarMelvavelKalendar.Id = 250
        Me.BarMelvavelKalendar.Name = "BarMelvavelKalendar"
        '
        'BarButtonItemVstuVystup
        '
        Me.BarButtonItemVstuVystup.Caption = "Vstupy / Vystupy"
        Me.BarButtonItemVstuVystup.Id = 242
        Me.BarButtonItemVstuVystup.Name = "BarButtonItemVstuVystup"
        '
        'BarButtonItemOdhlasPrihlas
        '
        Me.BarButtonItemOdhlasPrihlas.Caption = "Prihlasenie / Odhlasenie"
        Me.BarButtonItemOdhlasPrihlas.Id = 243
        Me.BarButtonItemOdhlasPrihlas.Name = "BarButtonItemOdhlasPrihlas"
        '
        'BarButtonItemPlatby
        '
        Me.BarButtonItemPlatby.Caption = "Platby"
        Me.BarButtonItemPlatby.Id = 245
        Me.BarButtonItemPlatby.Name = "BarButtonItemPlatby"
        '
        'BarButtonItemZbierky
        '
        Me.BarButtonItemZbierky.Caption = "Zbierky/ Platby"
        Me.BarButtonItemZbierky.Id = 237
        Me.BarButtonItemZbierky.Name = "BarButtonItemZbierky"
        '
        'BarButtonItemDokumenty
        '
        Me.BarButtonItemDokumenty.Caption = "Dokumenty"
        Me.BarButtonItemDokumenty.Id = 244
        Me.BarButtonItemDokumenty.Name = "BarButtonItemDokumenty"
        '
        'BarButtonItemSumare
        '
        Me.BarButtonItemSumare.Caption = "Sumare"
        Me.BarButtonItemSumare.Id = 249
        Me.BarButtonItemSumare.Name = "BarButtonItemSumare"
        '
        'BarSubItem13
        '
        Me.BarSubItem13.Caption = "Tlač"
        Me.BarSubItem13.Id = 247
        Me.BarSubItem13.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarMELVAVELVystupy)})
        Me.BarSubItem13.Name = "BarSubItem13"
        '
        'BarMELVAVELVystupy
        '
        Me.BarMELVAVELVystupy.Caption = "Vystupy a tlače"
        Me.BarMELVAVELVystupy.Id = 248
        Me.BarMELVAVELVystupy.Name = "BarMELVAVELVystupy"
        '
        'BarSubItemMelvavelNastroje
        '
        Me.BarSubItemMelvavelNastroje.Caption = "Nástroje"
        Me.BarSubItemMelvavelNastroje.Id = 255
        Me.BarSubItemMelvavelNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportMelvavel)})
        Me.BarSubItemMelvavelNastroje.Name = "BarSubItemMelvavelNastroje"
        '
        'BarButtonItemImportMelvavel
        '
        Me.BarButtonItemImportMelvavel.Caption = "Import z XLS"
        Me.BarButtonItemImportMelvavel.Id = 256
        Me.BarButtonItemImportMelvavel.Name = "BarButtonItemImportMelvavel"
        '
        'BarMenuMelvavel
        '
        Me.BarMenuMelvavel.BarName = "MELVAVEL"
        Me.BarMenuMelvavel.DockCol = 0
        Me.BarMenuMelvavel.DockRow = 0
        Me.BarMenuMelvavel.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuMelvavel.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem12), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemMelvavelNastroje), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem13)})
        Me.BarMenuMelvavel.Text = "MELVAVEL"
        Me.BarMenuMelvavel.Visible = False
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuMelvavel})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItem4, Me.BarSubItem12, Me.BarMELVAVELEvidenciaOsobyMelvavel, Me.BarButtonItemZbierky, Me.BarButtonItemKrsty, Me.BarButtonItemKonfirmacie, Me.BarButtonItemSobase, Me.BarButtonItemPohreby, Me.BarButtonItemVstuVystup, Me.BarButtonItemOdhlasPrihlas, Me.BarButtonItemDokumenty, Me.BarButtonItemPlatby, Me.BarMELVAVELEvidenciaOsobyMelvavelNeclenovia, Me.BarSubItem13, Me.BarMELVAVELVystupy, Me.BarButtonItemSumare, Me.BarMelvavelKalendar, Me.BarButtonItemPlanKazualie, Me.BarSubItemMelvavelNastroje, Me.BarButtonItemImportMelvavel})
        Me.BarManagerMdi.MaxItemId = 497
        Me.BarManagerMdi.ShowScreenTipsInMenus = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        Me.barDockControlTop.Size = New System.Drawing.Size(866, 29)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 424)
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        Me.barDockControlBottom.Size = New System.Drawing.Size(866, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 395)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(866, 29)
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 395)
        '
        'MenuMELVAVEL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuMELVAVEL"
        Me.Size = New System.Drawing.Size(866, 424)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarSubItem12 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarMELVAVELEvidenciaOsobyMelvavel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMELVAVELEvidenciaOsobyMelvavelNeclenovia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKrsty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKonfirmacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSobase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPohreby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPlanKazualie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMelvavelKalendar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVstuVystup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdhlasPrihlas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPlatby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZbierky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDokumenty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSumare As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem13 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarMELVAVELVystupy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemMelvavelNastroje As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemImportMelvavel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMenuMelvavel As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerMdi As Fw.Win.bBarManager
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
End Class
