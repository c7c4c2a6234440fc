<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuESW
    Inherits ObneDor.Fw.Win.MenuMain

    'Form overrides dispose to clean up the component list.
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemESWKluc = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemESWLicencieOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemESWLicencieZiadost = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemESWLicencieZoznam = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktivacieVFP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESWmoduly = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESWGeneratorUP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemESWImport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemESWDemoDownload = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemESWMonitor = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemWebIDX = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTimeTrakProj = New DevExpress.XtraBars.BarButtonItem()
        Me.BarESWEFaktura = New DevExpress.XtraBars.BarSubItem()
        Me.btnEFakturaDemoReg = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEFakturaZaujem = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEFakturaPredcasneReg = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMenuESW = New DevExpress.XtraBars.Bar()
        Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "ESW"
        Me.BarStaticItem2.Id = 133
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Agendy"
        Me.BarSubItem4.Id = 134
        Me.BarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemESWKluc), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemESWLicencieOrganizacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemESWLicencieZiadost), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemESWLicencieZoznam), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktivacieVFP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESWmoduly, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESWGeneratorUP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemESWImport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemESWDemoDownload, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemESWMonitor), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWebIDX), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTimeTrakProj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarESWEFaktura)})
        Me.BarSubItem4.Name = "BarSubItem4"
        '
        'BarButtonItemESWKluc
        '
        Me.BarButtonItemESWKluc.Caption = "Aktivačný kľúč"
        Me.BarButtonItemESWKluc.Id = 135
        Me.BarButtonItemESWKluc.Name = "BarButtonItemESWKluc"
        '
        'BarButtonItemESWLicencieOrganizacie
        '
        Me.BarButtonItemESWLicencieOrganizacie.Caption = "Licencie organizácií"
        Me.BarButtonItemESWLicencieOrganizacie.Id = 381
        Me.BarButtonItemESWLicencieOrganizacie.Name = "BarButtonItemESWLicencieOrganizacie"
        '
        'BarButtonItemESWLicencieZiadost
        '
        Me.BarButtonItemESWLicencieZiadost.Caption = "Žiadosti o aktiváciu"
        Me.BarButtonItemESWLicencieZiadost.Id = 141
        Me.BarButtonItemESWLicencieZiadost.Name = "BarButtonItemESWLicencieZiadost"
        '
        'BarButtonItemESWLicencieZoznam
        '
        Me.BarButtonItemESWLicencieZoznam.Caption = "Aktivácie"
        Me.BarButtonItemESWLicencieZoznam.Id = 139
        Me.BarButtonItemESWLicencieZoznam.Name = "BarButtonItemESWLicencieZoznam"
        '
        'BarButtonItemAktivacieVFP
        '
        Me.BarButtonItemAktivacieVFP.Caption = "Aktivacie VFP"
        Me.BarButtonItemAktivacieVFP.Id = 187
        Me.BarButtonItemAktivacieVFP.Name = "BarButtonItemAktivacieVFP"
        '
        'BarESWmoduly
        '
        Me.BarESWmoduly.Caption = "Moduly ESW"
        Me.BarESWmoduly.Id = 173
        Me.BarESWmoduly.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.operatingsyste_16x16
        Me.BarESWmoduly.Name = "BarESWmoduly"
        '
        'BarESWGeneratorUP
        '
        Me.BarESWGeneratorUP.Caption = "Generátor UP"
        Me.BarESWGeneratorUP.Id = 497
        Me.BarESWGeneratorUP.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.money_coins_execute
        Me.BarESWGeneratorUP.Name = "BarESWGeneratorUP"
        '
        'BarButtonItemESWImport
        '
        Me.BarButtonItemESWImport.Caption = "Import z VFP ESW"
        Me.BarButtonItemESWImport.Id = 172
        Me.BarButtonItemESWImport.Name = "BarButtonItemESWImport"
        '
        'BarButtonItemESWDemoDownload
        '
        Me.BarButtonItemESWDemoDownload.Caption = "Demo download"
        Me.BarButtonItemESWDemoDownload.Id = 138
        Me.BarButtonItemESWDemoDownload.Name = "BarButtonItemESWDemoDownload"
        '
        'BarButtonItemESWMonitor
        '
        Me.BarButtonItemESWMonitor.Caption = "Monitor"
        Me.BarButtonItemESWMonitor.Id = 137
        Me.BarButtonItemESWMonitor.Name = "BarButtonItemESWMonitor"
        '
        'BarButtonItemWebIDX
        '
        Me.BarButtonItemWebIDX.Caption = "Jednorázove web ID"
        Me.BarButtonItemWebIDX.Id = 382
        Me.BarButtonItemWebIDX.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.user_symbol_green_internet
        Me.BarButtonItemWebIDX.Name = "BarButtonItemWebIDX"
        '
        'BarButtonItemTimeTrakProj
        '
        Me.BarButtonItemTimeTrakProj.Caption = "TimeTracking Projekty"
        Me.BarButtonItemTimeTrakProj.Id = 394
        Me.BarButtonItemTimeTrakProj.Name = "BarButtonItemTimeTrakProj"
        '
        'BarESWEFaktura
        '
        Me.BarESWEFaktura.Caption = "eFaktúra"
        Me.BarESWEFaktura.Id = 499
        Me.BarESWEFaktura.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Peppol_Logo_16x16
        Me.BarESWEFaktura.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnEFakturaDemoReg), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEFakturaZaujem), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEFakturaPredcasneReg)})
        Me.BarESWEFaktura.Name = "BarESWEFaktura"
        '
        'btnEFakturaDemoReg
        '
        Me.btnEFakturaDemoReg.Caption = "Demo registrácie"
        Me.btnEFakturaDemoReg.Id = 498
        Me.btnEFakturaDemoReg.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Peppol_Logo_16x16
        Me.btnEFakturaDemoReg.Name = "btnEFakturaDemoReg"
        '
        'btnEFakturaZaujem
        '
        Me.btnEFakturaZaujem.Caption = "Vybrali si nás za poštára na FS"
        Me.btnEFakturaZaujem.Id = 500
        Me.btnEFakturaZaujem.Name = "btnEFakturaZaujem"
        '
        'btnEFakturaPredcasneReg
        '
        Me.btnEFakturaPredcasneReg.Caption = "Predčasné ostré registrácie"
        Me.btnEFakturaPredcasneReg.Id = 501
        Me.btnEFakturaPredcasneReg.Name = "btnEFakturaPredcasneReg"
        '
        'BarMenuESW
        '
        Me.BarMenuESW.BarName = "ESW"
        Me.BarMenuESW.DockCol = 0
        Me.BarMenuESW.DockRow = 0
        Me.BarMenuESW.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuESW.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem4, True)})
        Me.BarMenuESW.Text = "ESW"
        Me.BarMenuESW.Visible = False
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuESW})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItem2, Me.BarSubItem4, Me.BarButtonItemESWKluc, Me.BarButtonItemESWMonitor, Me.BarButtonItemESWDemoDownload, Me.BarButtonItemESWLicencieZoznam, Me.BarButtonItemESWLicencieZiadost, Me.BarButtonItemESWImport, Me.BarESWmoduly, Me.BarButtonItemAktivacieVFP, Me.BarButtonItemESWLicencieOrganizacie, Me.BarButtonItemWebIDX, Me.BarButtonItemTimeTrakProj, Me.BarESWGeneratorUP, Me.BarESWEFaktura, Me.btnEFakturaDemoReg, Me.btnEFakturaZaujem, Me.btnEFakturaPredcasneReg})
        Me.BarManagerMdi.MaxItemId = 502
        Me.BarManagerMdi.ShowScreenTipsInMenus = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        Me.barDockControlTop.Size = New System.Drawing.Size(329, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 101)
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        Me.barDockControlBottom.Size = New System.Drawing.Size(329, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 81)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(329, 20)
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 81)
        '
        'MenuESW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuESW"
        Me.Size = New System.Drawing.Size(329, 101)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemESWKluc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemESWLicencieOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemESWLicencieZiadost As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemESWLicencieZoznam As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAktivacieVFP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESWmoduly As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemESWImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemESWDemoDownload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemESWMonitor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemWebIDX As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTimeTrakProj As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMenuESW As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerMdi As ObneDor.Fw.Win.bBarManager
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarESWGeneratorUP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarESWEFaktura As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnEFakturaDemoReg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEFakturaZaujem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEFakturaPredcasneReg As DevExpress.XtraBars.BarButtonItem
End Class
