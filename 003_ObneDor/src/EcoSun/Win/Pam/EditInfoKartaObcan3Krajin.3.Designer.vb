Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTab
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Spreadsheet

Namespace EcoSun.Win.Pam
Partial Public Class EditInfoKartaObcan3Krajin
    Inherits _frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Me.BLayoutControlItem13.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem13.TextVisible = False

        Me.BLayoutControlItem14.Control = Me.BCheckEditPismD
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem14.TextVisible = False

        Me.BLayoutControlItem15.Control = Me.BCheckEditPismE
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 140)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem15.TextVisible = False

        Me.BLayoutControlItem16.Control = Me.BCheckEditPismF1
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 160)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem16.TextVisible = False

        Me.BLayoutControlItem17.Control = Me.BCheckEditPismF2
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(156, 0)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem17.TextVisible = False

        Me.BLayoutControlItem18.Control = Me.BCheckEditPismG
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(156, 20)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem18.TextVisible = False

        Me.BLayoutControlItem19.Control = Me.BCheckEditPismH
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(156, 40)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem19.TextVisible = False

        Me.BLayoutControlItem20.Control = Me.BCheckEditPismI
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(156, 60)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem20.TextVisible = False

        Me.BLayoutControlItem21.Control = Me.BCheckEditPismJ
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(156, 80)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem21.TextVisible = False

        Me.BLayoutControlItem22.Control = Me.BCheckEditPismK
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(156, 100)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem22.TextVisible = False

        Me.BLayoutControlItem23.Control = Me.BCheckEditPismL1
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(156, 120)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem23.TextVisible = False

        Me.BLayoutControlItem24.Control = Me.BCheckEditPismL2
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(156, 140)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem24.TextVisible = False

        Me.BLayoutControlItem25.Control = Me.BCheckEditPismM
        Me.BLayoutControlItem25.Location = New System.Drawing.Point(156, 160)
        Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
        Me.BLayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem25.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem25.TextVisible = False

        Me.BLayoutControlItem26.Control = Me.BCheckEditPismN
        Me.BLayoutControlItem26.Location = New System.Drawing.Point(312, 0)
        Me.BLayoutControlItem26.Name = "BLayoutControlItem26"
        Me.BLayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem26.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem26.TextVisible = False

        Me.BLayoutControlItem27.Control = Me.BCheckEditPismO
        Me.BLayoutControlItem27.Location = New System.Drawing.Point(312, 20)
        Me.BLayoutControlItem27.Name = "BLayoutControlItem27"
        Me.BLayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem27.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem27.TextVisible = False

        Me.BLayoutControlItem28.Control = Me.BCheckEditPismP
        Me.BLayoutControlItem28.Location = New System.Drawing.Point(312, 40)
        Me.BLayoutControlItem28.Name = "BLayoutControlItem28"
        Me.BLayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem28.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem28.TextVisible = False

        Me.BLayoutControlItem29.Control = Me.BCheckEditPismR
        Me.BLayoutControlItem29.Location = New System.Drawing.Point(312, 60)
        Me.BLayoutControlItem29.Name = "BLayoutControlItem29"
        Me.BLayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem29.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem29.TextVisible = False

        Me.BLayoutControlItem30.Control = Me.BCheckEditPismS
        Me.BLayoutControlItem30.Location = New System.Drawing.Point(312, 80)
        Me.BLayoutControlItem30.Name = "BLayoutControlItem30"
        Me.BLayoutControlItem30.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem30.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem30.TextVisible = False

        Me.BLayoutControlItem31.Control = Me.BCheckEditPismT
        Me.BLayoutControlItem31.Location = New System.Drawing.Point(312, 100)
        Me.BLayoutControlItem31.Name = "BLayoutControlItem31"
        Me.BLayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem31.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem31.TextVisible = False

        Me.BLayoutControlItem32.Control = Me.BCheckEditPismU
        Me.BLayoutControlItem32.Location = New System.Drawing.Point(312, 120)
        Me.BLayoutControlItem32.Name = "BLayoutControlItem32"
        Me.BLayoutControlItem32.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem32.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem32.TextVisible = False

        Me.BLayoutControlItem33.Control = Me.BCheckEditPismV
        Me.BLayoutControlItem33.Location = New System.Drawing.Point(312, 140)
        Me.BLayoutControlItem33.Name = "BLayoutControlItem33"
        Me.BLayoutControlItem33.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem33.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem33.TextVisible = False

        Me.BLayoutControlItem34.Control = Me.BCheckEditPismW
        Me.BLayoutControlItem34.Location = New System.Drawing.Point(312, 160)
        Me.BLayoutControlItem34.Name = "BLayoutControlItem34"
        Me.BLayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem34.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem34.TextVisible = False

        Me.BLayoutControlItem35.Control = Me.BCheckEditPismX
        Me.BLayoutControlItem35.Location = New System.Drawing.Point(468, 0)
        Me.BLayoutControlItem35.Name = "BLayoutControlItem35"
        Me.BLayoutControlItem35.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem35.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem35.TextVisible = False

        Me.BLayoutControlItem36.Control = Me.BCheckEditPismY
        Me.BLayoutControlItem36.Location = New System.Drawing.Point(468, 20)
        Me.BLayoutControlItem36.Name = "BLayoutControlItem36"
        Me.BLayoutControlItem36.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem36.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem36.TextVisible = False

        Me.BLayoutControlItem37.Control = Me.BCheckEditPismZ
        Me.BLayoutControlItem37.Location = New System.Drawing.Point(468, 40)
        Me.BLayoutControlItem37.Name = "BLayoutControlItem37"
        Me.BLayoutControlItem37.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem37.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem37.TextVisible = False

        Me.BLayoutControlItem38.Control = Me.BCheckEditPismAA1
        Me.BLayoutControlItem38.Location = New System.Drawing.Point(468, 60)
        Me.BLayoutControlItem38.Name = "BLayoutControlItem38"
        Me.BLayoutControlItem38.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem38.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem38.TextVisible = False

        Me.BLayoutControlItem39.Control = Me.BCheckEditPismAA2
        Me.BLayoutControlItem39.Location = New System.Drawing.Point(468, 80)
        Me.BLayoutControlItem39.Name = "BLayoutControlItem39"
        Me.BLayoutControlItem39.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem39.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem39.TextVisible = False

        Me.BLayoutControlItem40.Control = Me.BCheckEditPismAB
        Me.BLayoutControlItem40.Location = New System.Drawing.Point(468, 100)
        Me.BLayoutControlItem40.Name = "BLayoutControlItem40"
        Me.BLayoutControlItem40.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem40.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem40.TextVisible = False

        Me.BLayoutControlItem41.Control = Me.BCheckEditPismAC
        Me.BLayoutControlItem41.Location = New System.Drawing.Point(468, 120)
        Me.BLayoutControlItem41.Name = "BLayoutControlItem41"
        Me.BLayoutControlItem41.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem41.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem41.TextVisible = False

        Me.BLayoutControlItem42.Control = Me.BCheckEditPismAD
        Me.BLayoutControlItem42.Location = New System.Drawing.Point(468, 140)
        Me.BLayoutControlItem42.Name = "BLayoutControlItem42"
        Me.BLayoutControlItem42.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem42.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem42.TextVisible = False

        Me.BLayoutControlItem43.Control = Me.BCheckEditPismAE
        Me.BLayoutControlItem43.Location = New System.Drawing.Point(468, 160)
        Me.BLayoutControlItem43.Name = "BLayoutControlItem43"
        Me.BLayoutControlItem43.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem43.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem43.TextVisible = False

        Me.BLayoutControlItem44.Control = Me.BCheckEditPismAF
        Me.BLayoutControlItem44.Location = New System.Drawing.Point(624, 0)
        Me.BLayoutControlItem44.Name = "BLayoutControlItem44"
        Me.BLayoutControlItem44.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem44.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem44.TextVisible = False

        Me.BLayoutControlItem45.Control = Me.BCheckEditPismAG1
        Me.BLayoutControlItem45.Location = New System.Drawing.Point(624, 20)
        Me.BLayoutControlItem45.Name = "BLayoutControlItem45"
        Me.BLayoutControlItem45.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem45.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem45.TextVisible = False

        Me.BLayoutControlItem46.Control = Me.BCheckEditPismAG2
        Me.BLayoutControlItem46.Location = New System.Drawing.Point(624, 40)
        Me.BLayoutControlItem46.Name = "BLayoutControlItem46"
        Me.BLayoutControlItem46.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem46.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem46.TextVisible = False

        Me.BLayoutControlItem47.Control = Me.BCheckEditPismAG3
        Me.BLayoutControlItem47.Location = New System.Drawing.Point(624, 60)
        Me.BLayoutControlItem47.Name = "BLayoutControlItem47"
        Me.BLayoutControlItem47.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem47.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem47.TextVisible = False

        Me.BLayoutControlItem48.Control = Me.BCheckEditPismAH1
        Me.BLayoutControlItem48.Location = New System.Drawing.Point(624, 80)
        Me.BLayoutControlItem48.Name = "BLayoutControlItem48"
        Me.BLayoutControlItem48.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem48.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem48.TextVisible = False

        Me.BLayoutControlItem49.Control = Me.BCheckEditPismAH2
        Me.BLayoutControlItem49.Location = New System.Drawing.Point(624, 100)
        Me.BLayoutControlItem49.Name = "BLayoutControlItem49"
        Me.BLayoutControlItem49.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem49.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem49.TextVisible = False

        Me.BLayoutControlItem50.Control = Me.BCheckEditPismAI
        Me.BLayoutControlItem50.Location = New System.Drawing.Point(624, 120)
        Me.BLayoutControlItem50.Name = "BLayoutControlItem50"
        Me.BLayoutControlItem50.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem50.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem50.TextVisible = False

        Me.BLayoutControlItem51.Control = Me.BCheckEditPismAJ
        Me.BLayoutControlItem51.Location = New System.Drawing.Point(624, 140)
        Me.BLayoutControlItem51.Name = "BLayoutControlItem51"
        Me.BLayoutControlItem51.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem51.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem51.TextVisible = False

        Me.BLayoutControlItem52.Control = Me.BCheckEditPismAK
        Me.BLayoutControlItem52.Location = New System.Drawing.Point(624, 160)
        Me.BLayoutControlItem52.Name = "BLayoutControlItem52"
        Me.BLayoutControlItem52.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem52.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem52.TextVisible = False

        Me.BLayoutControlItem56.Control = Me.BCheckEditPismA4
        Me.BLayoutControlItem56.Location = New System.Drawing.Point(624, 180)
        Me.BLayoutControlItem56.Name = "BLayoutControlItem56"
        Me.BLayoutControlItem56.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 0)
        Me.BLayoutControlItem56.Size = New System.Drawing.Size(156, 20)
        Me.BLayoutControlItem56.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem56.TextVisible = False

        Me.BLayoutControlItem53.Control = Me.BTextEditCisloPovolenia
        Me.BLayoutControlItem53.Location = New System.Drawing.Point(0, 200)
        Me.BLayoutControlItem53.Name = "BLayoutControlItem53"
        Me.BLayoutControlItem53.Size = New System.Drawing.Size(356, 24)
        Me.BLayoutControlItem53.Text = "Číslo povolenia na pobyt na území SR"
        Me.BLayoutControlItem53.TextSize = New System.Drawing.Size(178, 13)

        Me.BLayoutControlItem54.Control = Me.BTextEditTypUcelPobytu
        Me.BLayoutControlItem54.Location = New System.Drawing.Point(356, 200)
        Me.BLayoutControlItem54.Name = "BLayoutControlItem54"
        Me.BLayoutControlItem54.Size = New System.Drawing.Size(424, 24)
        Me.BLayoutControlItem54.Text = "Typ a účel pobytu"
        Me.BLayoutControlItem54.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem54.TextSize = New System.Drawing.Size(100, 20)
        Me.BLayoutControlItem54.TextToControlDistance = 5

        Me.BDateEditPobytSRod.EditValue = Nothing
        Me.BDateEditPobytSRod.EnterIndex = 0
        Me.BDateEditPobytSRod.EnterStop = False
        Me.BDateEditPobytSRod.HodnotaAutomatickyPamatat = False
        Me.BDateEditPobytSRod.Location = New System.Drawing.Point(202, 203)
        Me.BDateEditPobytSRod.MenuManager = Me.BarManagerEdit
        Me.BDateEditPobytSRod.Name = "BDateEditPobytSRod"
        Me.BDateEditPobytSRod.NoUpAndDown = True
        Me.BDateEditPobytSRod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPobytSRod.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPobytSRod.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPobytSRod.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPobytSRod.Size = New System.Drawing.Size(139, 20)
        Me.BDateEditPobytSRod.StyleController = Me.BLayoutControl1
        Me.BDateEditPobytSRod.TabIndex = 126

        Me.BLayoutControlItem55.Control = Me.BDateEditPobytSRod
        Me.BLayoutControlItem55.Location = New System.Drawing.Point(0, 191)
        Me.BLayoutControlItem55.Name = "BLayoutControlItem55"
        Me.BLayoutControlItem55.Size = New System.Drawing.Size(333, 24)
        Me.BLayoutControlItem55.Text = "Dátum pobytu v SR od:"
        Me.BLayoutControlItem55.TextSize = New System.Drawing.Size(178, 13)

        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(333, 191)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(481, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)

        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(851, 493)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MinimumSize = New System.Drawing.Size(850, 525)
        Me.Name = "EditInfoKartaObcan3Krajin"
        Me.Text = "Informačná karta občana z tretích krajín"

        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)

        DirectCast(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        DirectCast(Me.BTextEditTypUcelPobytu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditCisloPovolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismA4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAH2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAH1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAG3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAG2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAG1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAA2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismAA1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditPismP.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
End Namespace
