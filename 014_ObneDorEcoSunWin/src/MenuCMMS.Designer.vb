<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuCMMS
    Inherits ObneDor.Fw.Win.MenuMain

    'Ukladá zoznam komponentov.
    Private components As System.ComponentModel.IContainer

    'Metóda Dispose vymaže všetky komponenty v zozname components.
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

    'Vyžadované programom Windows Form Designer
    'Dá sa upraviť pomocou programu Windows Form Designer.  
    'Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarNadpisCMMS = New DevExpress.XtraBars.BarStaticItem()
        Me.BarCmmsAgendy = New DevExpress.XtraBars.BarSubItem()
        Me.BarCmmsAgendyZariadenia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCmmsAgendyPoruchyPoziadavky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCmmsAgendyPlanovanaUdrzba = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCmmsAgendyVykony = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCmmsAgendyOsoby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCmmsAgendyVykazPrace = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCmmsAgendyKalendar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCmmsAgendyDokumenty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCmmsAgendyZadaniePoruchy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCmmsAgendyVlastnaFirma = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCmmsAgendyObjekty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCmmsRychleVolby = New DevExpress.XtraBars.BarSubItem()
        Me.BarCmmsRychleNovaPorucha = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMenuCmms = New DevExpress.XtraBars.Bar()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarNadpisCMMS
        '
        Me.BarNadpisCMMS.Caption = "CMMS"
        Me.BarNadpisCMMS.Id = 417
        Me.BarNadpisCMMS.Name = "BarNadpisCMMS"
        Me.BarNadpisCMMS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarCmmsAgendy
        '
        Me.BarCmmsAgendy.Caption = "Agendy"
        Me.BarCmmsAgendy.Id = 418
        Me.BarCmmsAgendy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsAgendyZariadenia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsAgendyPoruchyPoziadavky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsAgendyPlanovanaUdrzba), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsAgendyVykony), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsAgendyOsoby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsAgendyVykazPrace), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsAgendyKalendar), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsAgendyDokumenty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsAgendyZadaniePoruchy)})
        Me.BarCmmsAgendy.Name = "BarCmmsAgendy"
        '
        'BarCmmsAgendyZariadenia
        '
        Me.BarCmmsAgendyZariadenia.Caption = "Stroje a zariadenia"
        Me.BarCmmsAgendyZariadenia.Id = 419
        Me.BarCmmsAgendyZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product
        Me.BarCmmsAgendyZariadenia.Name = "BarCmmsAgendyZariadenia"
        '
        'BarCmmsAgendyPoruchyPoziadavky
        '
        Me.BarCmmsAgendyPoruchyPoziadavky.Caption = "Poruchy a požiadavky"
        Me.BarCmmsAgendyPoruchyPoziadavky.Id = 421
        Me.BarCmmsAgendyPoruchyPoziadavky.ImageOptions.Image = My.Resources.Resources.PoruchaCmms
        Me.BarCmmsAgendyPoruchyPoziadavky.Name = "BarCmmsAgendyPoruchyPoziadavky"
        '
        'BarCmmsAgendyPlanovanaUdrzba
        '
        Me.BarCmmsAgendyPlanovanaUdrzba.Caption = "Plánovaná údržba"
        Me.BarCmmsAgendyPlanovanaUdrzba.Id = 422
        Me.BarCmmsAgendyPlanovanaUdrzba.ImageOptions.Image = My.Resources.Resources.PlanUdrzba
        Me.BarCmmsAgendyPlanovanaUdrzba.Name = "BarCmmsAgendyPlanovanaUdrzba"
        '
        'BarCmmsAgendyVykony
        '
        Me.BarCmmsAgendyVykony.Caption = "Všetky výkony"
        Me.BarCmmsAgendyVykony.Id = 423
        Me.BarCmmsAgendyVykony.ImageOptions.Image = My.Resources.Resources.BO_Task1
        Me.BarCmmsAgendyVykony.Name = "BarCmmsAgendyVykony"
        '
        'BarCmmsAgendyOsoby
        '
        Me.BarCmmsAgendyOsoby.Caption = "Osoby"
        Me.BarCmmsAgendyOsoby.Id = 438
        Me.BarCmmsAgendyOsoby.ImageOptions.Image = My.Resources.Resources.BO_Contact
        Me.BarCmmsAgendyOsoby.Name = "BarCmmsAgendyOsoby"
        '
        'BarCmmsAgendyVykazPrace
        '
        Me.BarCmmsAgendyVykazPrace.Caption = "Výkaz práce"
        Me.BarCmmsAgendyVykazPrace.Id = 424
        Me.BarCmmsAgendyVykazPrace.ImageOptions.Image = My.Resources.Resources.VykazPrace
        Me.BarCmmsAgendyVykazPrace.Name = "BarCmmsAgendyVykazPrace"
        '
        'BarCmmsAgendyKalendar
        '
        Me.BarCmmsAgendyKalendar.Caption = "Kalendár"
        Me.BarCmmsAgendyKalendar.Id = 425
        Me.BarCmmsAgendyKalendar.ImageOptions.Image = My.Resources.Resources.BO_Appointment
        Me.BarCmmsAgendyKalendar.Name = "BarCmmsAgendyKalendar"
        '
        'BarCmmsAgendyDokumenty
        '
        Me.BarCmmsAgendyDokumenty.Caption = "Dokumenty"
        Me.BarCmmsAgendyDokumenty.Id = 426
        Me.BarCmmsAgendyDokumenty.ImageOptions.Image = My.Resources.Resources.Attachment1
        Me.BarCmmsAgendyDokumenty.Name = "BarCmmsAgendyDokumenty"
        '
        'BarCmmsAgendyZadaniePoruchy
        '
        Me.BarCmmsAgendyZadaniePoruchy.Caption = "Zadanie poruchy"
        Me.BarCmmsAgendyZadaniePoruchy.Id = 439
        Me.BarCmmsAgendyZadaniePoruchy.ImageOptions.Image = My.Resources.Resources.NovaPoruchaCmms
        Me.BarCmmsAgendyZadaniePoruchy.Name = "BarCmmsAgendyZadaniePoruchy"
        '
        'BarCmmsAgendyVlastnaFirma
        '
        Me.BarCmmsAgendyVlastnaFirma.Caption = "Vlastná firma"
        Me.BarCmmsAgendyVlastnaFirma.Id = 437
        Me.BarCmmsAgendyVlastnaFirma.ImageOptions.Image = My.Resources.Resources.BO_Organization
        Me.BarCmmsAgendyVlastnaFirma.Name = "BarCmmsAgendyVlastnaFirma"
        '
        'BarCmmsAgendyObjekty
        '
        Me.BarCmmsAgendyObjekty.Caption = "Objekty"
        Me.BarCmmsAgendyObjekty.Id = 497
        Me.BarCmmsAgendyObjekty.ImageOptions.Image = My.Resources.Resources.home
        Me.BarCmmsAgendyObjekty.Name = "BarCmmsAgendyObjekty"
        '
        'BarCmmsRychleVolby
        '
        Me.BarCmmsRychleVolby.Caption = "Rýchle voľby"
        Me.BarCmmsRychleVolby.Id = 427
        Me.BarCmmsRychleVolby.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsRychleNovaPorucha)})
        Me.BarCmmsRychleVolby.Name = "BarCmmsRychleVolby"
        '
        'BarCmmsRychleNovaPorucha
        '
        Me.BarCmmsRychleNovaPorucha.Caption = "Zadanie poruchy"
        Me.BarCmmsRychleNovaPorucha.Id = 428
        Me.BarCmmsRychleNovaPorucha.ImageOptions.Image = My.Resources.Resources.NovaPoruchaCmms
        Me.BarCmmsRychleNovaPorucha.Name = "BarCmmsRychleNovaPorucha"
        '
        'BarMenuCmms
        '
        Me.BarMenuCmms.BarName = "CMMS"
        Me.BarMenuCmms.DockCol = 0
        Me.BarMenuCmms.DockRow = 0
        Me.BarMenuCmms.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuCmms.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarNadpisCMMS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsAgendy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsRychleVolby)})
        Me.BarMenuCmms.Text = "CMMS"
        Me.BarMenuCmms.Visible = False
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Číselníky"
        Me.BarSubItem1.Id = 498
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsAgendyObjekty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCmmsAgendyVlastnaFirma)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuCmms})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarNadpisCMMS, Me.BarCmmsAgendy, Me.BarCmmsAgendyZariadenia, Me.BarCmmsAgendyPoruchyPoziadavky, Me.BarCmmsAgendyPlanovanaUdrzba, Me.BarCmmsAgendyVykony, Me.BarCmmsAgendyVykazPrace, Me.BarCmmsAgendyKalendar, Me.BarCmmsAgendyDokumenty, Me.BarCmmsRychleVolby, Me.BarCmmsRychleNovaPorucha, Me.BarCmmsAgendyVlastnaFirma, Me.BarCmmsAgendyOsoby, Me.BarCmmsAgendyZadaniePoruchy, Me.BarCmmsAgendyObjekty, Me.BarSubItem1})
        Me.BarManagerMdi.MaxItemId = 499
        Me.BarManagerMdi.ShowScreenTipsInMenus = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        Me.barDockControlTop.Size = New System.Drawing.Size(470, 29)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 126)
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        Me.barDockControlBottom.Size = New System.Drawing.Size(470, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 97)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(470, 29)
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 97)
        '
        'MenuCMMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuCMMS"
        Me.Size = New System.Drawing.Size(470, 126)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarNadpisCMMS As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarCmmsAgendy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCmmsAgendyZariadenia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCmmsAgendyPoruchyPoziadavky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCmmsAgendyPlanovanaUdrzba As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCmmsAgendyVykony As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCmmsAgendyVykazPrace As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCmmsAgendyKalendar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCmmsAgendyDokumenty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCmmsAgendyVlastnaFirma As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCmmsAgendyOsoby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCmmsAgendyZadaniePoruchy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCmmsRychleVolby As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCmmsRychleNovaPorucha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMenuCmms As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerMdi As ObneDor.Fw.Win.bBarManager
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

    Friend WithEvents BarCmmsAgendyObjekty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
End Class
