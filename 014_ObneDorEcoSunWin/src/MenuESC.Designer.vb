<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuESC : Inherits ObneDor.Fw.Win.MenuMain

    'Windows Form Designer support
    Private components As System.ComponentModel.IContainer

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

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarNadpisESC = New DevExpress.XtraBars.BarStaticItem()
        Me.BarESCVstupy = New DevExpress.XtraBars.BarSubItem()
        Me.BarEscKnihaJazd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEscNakupPHL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEscCestovnePrikazy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEscMotoroveVozidla = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEscVodici = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEscPrevadzaMotorovehoVozidla = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESCCiselniky = New DevExpress.XtraBars.BarSubItem()
        Me.BarESCCiselnikyDruhyPHL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESCCiselnikyCenyPHL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESCCiselnikyDruhyVozidiel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESCCiselnikyStravneSR = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESCCiselnikyStravneZahranicie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESCCiselnikyUcelSC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOrganizacieESC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESCCiselnikySposobCestovania = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESCCiselnikyTabulkaVzdialenosti = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESCCiselnikyNahradyVozidiel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESCCiselnikyZoznamMiest = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMenuESC = New DevExpress.XtraBars.Bar()
        Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarEscOstatneNaklady = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarNadpisESC
        '
        Me.BarNadpisESC.Caption = "ESC"
        Me.BarNadpisESC.Id = 31
        Me.BarNadpisESC.Name = "BarNadpisESC"
        Me.BarNadpisESC.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarESCVstupy
        '
        Me.BarESCVstupy.Caption = "Vstupy"
        Me.BarESCVstupy.Id = 73
        Me.BarESCVstupy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEscKnihaJazd), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEscNakupPHL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEscOstatneNaklady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEscCestovnePrikazy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEscMotoroveVozidla), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEscVodici), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEscPrevadzaMotorovehoVozidla)})
        Me.BarESCVstupy.Name = "BarESCVstupy"
        '
        'BarEscKnihaJazd
        '
        Me.BarEscKnihaJazd.Caption = "Kniha jázd"
        Me.BarEscKnihaJazd.Id = 90
        Me.BarEscKnihaJazd.Name = "BarEscKnihaJazd"
        '
        'BarEscNakupPHL
        '
        Me.BarEscNakupPHL.Caption = "Nákup PHL"
        Me.BarEscNakupPHL.Id = 497
        Me.BarEscNakupPHL.Name = "BarEscNakupPHL"
        '
        'BarEscCestovnePrikazy
        '
        Me.BarEscCestovnePrikazy.Caption = "Cestovné príkazy"
        Me.BarEscCestovnePrikazy.Id = 74
        Me.BarEscCestovnePrikazy.Name = "BarEscCestovnePrikazy"
        '
        'BarEscMotoroveVozidla
        '
        Me.BarEscMotoroveVozidla.Caption = "Motorové vozidlá"
        Me.BarEscMotoroveVozidla.Id = 77
        Me.BarEscMotoroveVozidla.Name = "BarEscMotoroveVozidla"
        '
        'BarEscVodici
        '
        Me.BarEscVodici.Caption = "Vodiči"
        Me.BarEscVodici.Id = 84
        Me.BarEscVodici.Name = "BarEscVodici"
        '
        'BarEscPrevadzaMotorovehoVozidla
        '
        Me.BarEscPrevadzaMotorovehoVozidla.Caption = "Prevádzka motorového vozidla"
        Me.BarEscPrevadzaMotorovehoVozidla.Id = 498
        Me.BarEscPrevadzaMotorovehoVozidla.Name = "BarEscPrevadzaMotorovehoVozidla"
        '
        'BarESCCiselniky
        '
        Me.BarESCCiselniky.Caption = "Číselníky"
        Me.BarESCCiselniky.Id = 76
        Me.BarESCCiselniky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarESCCiselnikyDruhyPHL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESCCiselnikyCenyPHL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESCCiselnikyDruhyVozidiel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESCCiselnikyStravneSR), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESCCiselnikyStravneZahranicie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESCCiselnikyUcelSC), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOrganizacieESC), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESCCiselnikySposobCestovania), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESCCiselnikyTabulkaVzdialenosti), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESCCiselnikyNahradyVozidiel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESCCiselnikyZoznamMiest)})
        Me.BarESCCiselniky.Name = "BarESCCiselniky"
        '
        'BarESCCiselnikyDruhyPHL
        '
        Me.BarESCCiselnikyDruhyPHL.Caption = "Druh PHL"
        Me.BarESCCiselnikyDruhyPHL.Id = 79
        Me.BarESCCiselnikyDruhyPHL.Name = "BarESCCiselnikyDruhyPHL"
        '
        'BarESCCiselnikyCenyPHL
        '
        Me.BarESCCiselnikyCenyPHL.Caption = "Ceny PHL"
        Me.BarESCCiselnikyCenyPHL.Id = 80
        Me.BarESCCiselnikyCenyPHL.Name = "BarESCCiselnikyCenyPHL"
        '
        'BarESCCiselnikyDruhyVozidiel
        '
        Me.BarESCCiselnikyDruhyVozidiel.Caption = "Druh motorového vozidla"
        Me.BarESCCiselnikyDruhyVozidiel.Id = 78
        Me.BarESCCiselnikyDruhyVozidiel.Name = "BarESCCiselnikyDruhyVozidiel"
        '
        'BarESCCiselnikyStravneSR
        '
        Me.BarESCCiselnikyStravneSR.Caption = "Stravné SR"
        Me.BarESCCiselnikyStravneSR.Id = 82
        Me.BarESCCiselnikyStravneSR.Name = "BarESCCiselnikyStravneSR"
        '
        'BarESCCiselnikyStravneZahranicie
        '
        Me.BarESCCiselnikyStravneZahranicie.Caption = "Stravné zahraničie"
        Me.BarESCCiselnikyStravneZahranicie.Id = 83
        Me.BarESCCiselnikyStravneZahranicie.Name = "BarESCCiselnikyStravneZahranicie"
        '
        'BarESCCiselnikyUcelSC
        '
        Me.BarESCCiselnikyUcelSC.Caption = "Účel služobnej cesty"
        Me.BarESCCiselnikyUcelSC.Id = 86
        Me.BarESCCiselnikyUcelSC.Name = "BarESCCiselnikyUcelSC"
        '
        'BarButtonItemOrganizacieESC
        '
        Me.BarButtonItemOrganizacieESC.Caption = "Organizácia"
        Me.BarButtonItemOrganizacieESC.Id = 25
        Me.BarButtonItemOrganizacieESC.Name = "BarButtonItemOrganizacieESC"
        '
        'BarESCCiselnikySposobCestovania
        '
        Me.BarESCCiselnikySposobCestovania.Caption = "Spôsob cestovania"
        Me.BarESCCiselnikySposobCestovania.Id = 85
        Me.BarESCCiselnikySposobCestovania.Name = "BarESCCiselnikySposobCestovania"
        '
        'BarESCCiselnikyTabulkaVzdialenosti
        '
        Me.BarESCCiselnikyTabulkaVzdialenosti.Caption = "Tabuľka vzdialeností"
        Me.BarESCCiselnikyTabulkaVzdialenosti.Id = 88
        Me.BarESCCiselnikyTabulkaVzdialenosti.Name = "BarESCCiselnikyTabulkaVzdialenosti"
        Me.BarESCCiselnikyTabulkaVzdialenosti.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarESCCiselnikyNahradyVozidiel
        '
        Me.BarESCCiselnikyNahradyVozidiel.Caption = "Náhrady pre motorové vozidlo"
        Me.BarESCCiselnikyNahradyVozidiel.Id = 81
        Me.BarESCCiselnikyNahradyVozidiel.Name = "BarESCCiselnikyNahradyVozidiel"
        '
        'BarESCCiselnikyZoznamMiest
        '
        Me.BarESCCiselnikyZoznamMiest.Caption = "Zoznam miest"
        Me.BarESCCiselnikyZoznamMiest.Id = 87
        Me.BarESCCiselnikyZoznamMiest.Name = "BarESCCiselnikyZoznamMiest"
        Me.BarESCCiselnikyZoznamMiest.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarMenuESC
        '
        Me.BarMenuESC.BarName = "ESC"
        Me.BarMenuESC.DockCol = 0
        Me.BarMenuESC.DockRow = 0
        Me.BarMenuESC.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuESC.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarNadpisESC), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESCVstupy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESCCiselniky)})
        Me.BarMenuESC.OptionsBar.AllowQuickCustomization = False
        Me.BarMenuESC.OptionsBar.DisableCustomization = True
        Me.BarMenuESC.OptionsBar.Hidden = True
        Me.BarMenuESC.Text = "ESC"
        Me.BarMenuESC.Visible = False
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuESC})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarNadpisESC, Me.BarESCVstupy, Me.BarEscCestovnePrikazy, Me.BarESCCiselniky, Me.BarEscMotoroveVozidla, Me.BarESCCiselnikyDruhyVozidiel, Me.BarESCCiselnikyDruhyPHL, Me.BarESCCiselnikyCenyPHL, Me.BarESCCiselnikyNahradyVozidiel, Me.BarESCCiselnikyStravneSR, Me.BarESCCiselnikyStravneZahranicie, Me.BarEscVodici, Me.BarESCCiselnikySposobCestovania, Me.BarESCCiselnikyUcelSC, Me.BarESCCiselnikyZoznamMiest, Me.BarESCCiselnikyTabulkaVzdialenosti, Me.BarEscKnihaJazd, Me.BarButtonItemOrganizacieESC, Me.BarEscNakupPHL, Me.BarEscPrevadzaMotorovehoVozidla, Me.BarEscOstatneNaklady})
        Me.BarManagerMdi.MaxItemId = 500
        Me.BarManagerMdi.ShowScreenTipsInMenus = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        Me.barDockControlTop.Size = New System.Drawing.Size(459, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 83)
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        Me.barDockControlBottom.Size = New System.Drawing.Size(459, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 63)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(459, 20)
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 63)
        '
        'BarEscOstatneNaklady
        '
        Me.BarEscOstatneNaklady.Caption = "Ostatné náklady vozidla"
        Me.BarEscOstatneNaklady.Id = 499
        Me.BarEscOstatneNaklady.Name = "BarEscOstatneNaklady"
        '
        'MenuESC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuESC"
        Me.Size = New System.Drawing.Size(459, 83)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarNadpisESC As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarESCVstupy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarEscCestovnePrikazy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEscKnihaJazd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESCCiselniky As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarEscMotoroveVozidla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESCCiselnikyDruhyVozidiel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESCCiselnikyDruhyPHL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESCCiselnikyCenyPHL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESCCiselnikyNahradyVozidiel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESCCiselnikyStravneSR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESCCiselnikyStravneZahranicie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEscVodici As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESCCiselnikySposobCestovania As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESCCiselnikyUcelSC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESCCiselnikyZoznamMiest As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESCCiselnikyTabulkaVzdialenosti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOrganizacieESC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMenuESC As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerMdi As ObneDor.Fw.Win.bBarManager
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarEscNakupPHL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEscPrevadzaMotorovehoVozidla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEscOstatneNaklady As DevExpress.XtraBars.BarButtonItem
End Class
