Namespace EcoSun.Win.Pam
Partial Class EditRZD2021
  Inherits ObneDor.Fw.Win._frmEditDetail

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart3()
        Me.BCalcEditNaManzelku.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNaManzelku.Name = "BCalcEditNaManzelku"
        Me.BCalcEditNaManzelku.NemenitDisabledColor = False
        Me.BCalcEditNaManzelku.NezobrazovatKalkulacku = True
        Me.BCalcEditNaManzelku.NezobrazovatNulu = False
        Me.BCalcEditNaManzelku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNaManzelku.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNaManzelku.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNaManzelku.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNaManzelku.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNaManzelku.Properties.Mask.EditMask = "n2"
        Me.BCalcEditNaManzelku.Size = New System.Drawing.Size(159, 20)
        Me.BCalcEditNaManzelku.StyleController = Me.BLayoutControl1
        Me.BCalcEditNaManzelku.TabIndex = 17
        Me.BCalcEditNaManzelku.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditNaDanovnika.EnterIndex = 0
        Me.BCalcEditNaDanovnika.EnterStop = False
        Me.BCalcEditNaDanovnika.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNaDanovnika.Location = New System.Drawing.Point(255, 215)
        Me.BCalcEditNaDanovnika.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNaDanovnika.Name = "BCalcEditNaDanovnika"
        Me.BCalcEditNaDanovnika.NemenitDisabledColor = False
        Me.BCalcEditNaDanovnika.NezobrazovatKalkulacku = True
        Me.BCalcEditNaDanovnika.NezobrazovatNulu = False
        Me.BCalcEditNaDanovnika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNaDanovnika.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNaDanovnika.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNaDanovnika.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNaDanovnika.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNaDanovnika.Properties.Mask.EditMask = "n2"
        Me.BCalcEditNaDanovnika.Size = New System.Drawing.Size(51, 20)
        Me.BCalcEditNaDanovnika.StyleController = Me.BLayoutControl1
        Me.BCalcEditNaDanovnika.TabIndex = 13
        Me.BCalcEditNaDanovnika.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditZakladDane.EnterIndex = 0
        Me.BCalcEditZakladDane.EnterStop = False
        Me.BCalcEditZakladDane.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZakladDane.Location = New System.Drawing.Point(255, 191)
        Me.BCalcEditZakladDane.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZakladDane.Name = "BCalcEditZakladDane"
        Me.BCalcEditZakladDane.NemenitDisabledColor = False
        Me.BCalcEditZakladDane.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladDane.NezobrazovatNulu = False
        Me.BCalcEditZakladDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZakladDane.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZakladDane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZakladDane.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZakladDane.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZakladDane.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZakladDane.Size = New System.Drawing.Size(159, 20)
        Me.BCalcEditZakladDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladDane.TabIndex = 12
        Me.BCalcEditZakladDane.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditZdravotne.EnterIndex = 0
        Me.BCalcEditZdravotne.EnterStop = False
        Me.BCalcEditZdravotne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZdravotne.Location = New System.Drawing.Point(256, 167)
        Me.BCalcEditZdravotne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZdravotne.Name = "BCalcEditZdravotne"
        Me.BCalcEditZdravotne.NemenitDisabledColor = False
        Me.BCalcEditZdravotne.NezobrazovatKalkulacku = True
        Me.BCalcEditZdravotne.NezobrazovatNulu = False
        Me.BCalcEditZdravotne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZdravotne.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZdravotne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZdravotne.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZdravotne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZdravotne.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZdravotne.Size = New System.Drawing.Size(158, 20)
        Me.BCalcEditZdravotne.StyleController = Me.BLayoutControl1
        Me.BCalcEditZdravotne.TabIndex = 11
        Me.BCalcEditZdravotne.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditSocialne.EnterIndex = 0
        Me.BCalcEditSocialne.EnterStop = False
        Me.BCalcEditSocialne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSocialne.Location = New System.Drawing.Point(256, 143)
        Me.BCalcEditSocialne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSocialne.Name = "BCalcEditSocialne"
        Me.BCalcEditSocialne.NemenitDisabledColor = False
        Me.BCalcEditSocialne.NezobrazovatKalkulacku = True
        Me.BCalcEditSocialne.NezobrazovatNulu = False
        Me.BCalcEditSocialne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSocialne.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditSocialne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSocialne.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditSocialne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSocialne.Properties.Mask.EditMask = "n2"
        Me.BCalcEditSocialne.Size = New System.Drawing.Size(158, 20)
        Me.BCalcEditSocialne.StyleController = Me.BLayoutControl1
        Me.BCalcEditSocialne.TabIndex = 10
        Me.BCalcEditSocialne.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditPoistne.EnterIndex = 0
        Me.BCalcEditPoistne.EnterStop = False
        Me.BCalcEditPoistne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoistne.Location = New System.Drawing.Point(255, 119)
        Me.BCalcEditPoistne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoistne.Name = "BCalcEditPoistne"
        Me.BCalcEditPoistne.NemenitDisabledColor = False
        Me.BCalcEditPoistne.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistne.NezobrazovatNulu = False
        Me.BCalcEditPoistne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoistne.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPoistne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoistne.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPoistne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoistne.Properties.Mask.EditMask = "n2"
        Me.BCalcEditPoistne.Size = New System.Drawing.Size(159, 20)
        Me.BCalcEditPoistne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistne.TabIndex = 9
        Me.BCalcEditPoistne.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditUhrnDohody.EnterIndex = 0
        Me.BCalcEditUhrnDohody.EnterStop = False
        Me.BCalcEditUhrnDohody.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnDohody.Location = New System.Drawing.Point(256, 95)
        Me.BCalcEditUhrnDohody.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUhrnDohody.Name = "BCalcEditUhrnDohody"
        Me.BCalcEditUhrnDohody.NemenitDisabledColor = False
        Me.BCalcEditUhrnDohody.NezobrazovatKalkulacku = True
        Me.BCalcEditUhrnDohody.NezobrazovatNulu = False
        Me.BCalcEditUhrnDohody.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUhrnDohody.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditUhrnDohody.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnDohody.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditUhrnDohody.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnDohody.Properties.Mask.EditMask = "n2"
        Me.BCalcEditUhrnDohody.Size = New System.Drawing.Size(158, 20)
        Me.BCalcEditUhrnDohody.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrnDohody.TabIndex = 8
        Me.BCalcEditUhrnDohody.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditUhrnPrijmov.EnterIndex = 0
        Me.BCalcEditUhrnPrijmov.EnterStop = False
        Me.BCalcEditUhrnPrijmov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnPrijmov.Location = New System.Drawing.Point(255, 71)
        Me.BCalcEditUhrnPrijmov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUhrnPrijmov.Name = "BCalcEditUhrnPrijmov"
        Me.BCalcEditUhrnPrijmov.NemenitDisabledColor = False
        Me.BCalcEditUhrnPrijmov.NezobrazovatKalkulacku = True
        Me.BCalcEditUhrnPrijmov.NezobrazovatNulu = False
        Me.BCalcEditUhrnPrijmov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUhrnPrijmov.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditUhrnPrijmov.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPrijmov.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditUhrnPrijmov.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPrijmov.Properties.Mask.EditMask = "n2"
        Me.BCalcEditUhrnPrijmov.Size = New System.Drawing.Size(159, 20)
        Me.BCalcEditUhrnPrijmov.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrnPrijmov.TabIndex = 7
        Me.BCalcEditUhrnPrijmov.ZobrazovatNulyZaDesCiarkou = False
        Me.BLookUpEditXpcZamestnanec.DajLenPrezeranie = False
        Me.BLookUpEditXpcZamestnanec.EditValueObject = Nothing
        Me.BLookUpEditXpcZamestnanec.EnterIndex = 0
        Me.BLookUpEditXpcZamestnanec.EnterStop = False
        Me.BLookUpEditXpcZamestnanec.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcZamestnanec.Location = New System.Drawing.Point(131, 63)
        Me.BLookUpEditXpcZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZamestnanec.Name = "BLookUpEditXpcZamestnanec"
        Me.BLookUpEditXpcZamestnanec.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcZamestnanec.NoUpAndDown = True
        Me.BLookUpEditXpcZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcZamestnanec.Size = New System.Drawing.Size(729, 20)
        Me.BLookUpEditXpcZamestnanec.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZamestnanec.TabIndex = 2
        Me.BLookUpEditXpcZamestnanec.VypniTriBodkyTlacitka = True
        Me.BTextEditRok.EnterIndex = 0
        Me.BTextEditRok.EnterStop = False
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditRok.Location = New System.Drawing.Point(131, 39)
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRok.Size = New System.Drawing.Size(191, 20)
        Me.BTextEditRok.StyleController = Me.BLayoutControl1
        Me.BTextEditRok.TabIndex = 1
        Me.LCZakladDane01.Control = Me.BCalcEditZakladDane01
        Me.LCZakladDane01.Location = New System.Drawing.Point(60, 120)
        Me.LCZakladDane01.Name = "LCZakladDane01"
        Me.LCZakladDane01.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZakladDane01.Size = New System.Drawing.Size(378, 24)
        Me.LCZakladDane01.Text = "Základ dane"
        Me.LCZakladDane01.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZakladDane01.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZakladDane01.TextToControlDistance = 5
        Me.LCSumaZdravotnik.Control = Me.BCalcEditSumaZdravPracovnika
        Me.LCSumaZdravotnik.Location = New System.Drawing.Point(60, 120)
        Me.LCSumaZdravotnik.Name = "LCSumaZdravotnik"
        Me.LCSumaZdravotnik.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSumaZdravotnik.Size = New System.Drawing.Size(378, 24)
        Me.LCSumaZdravotnik.Text = "Suma úhrad zdrav.prac."
        Me.LCSumaZdravotnik.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSumaZdravotnik.TextSize = New System.Drawing.Size(241, 13)
        Me.LCSumaZdravotnik.TextToControlDistance = 5
        Me.LCSDS.Control = Me.BCalcEditPrispevkySDS
        Me.LCSDS.Location = New System.Drawing.Point(129, 192)
        Me.LCSDS.Name = "LCSDS"
        Me.LCSDS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSDS.Size = New System.Drawing.Size(309, 24)
        Me.LCSDS.Text = "príspevky SDS"
        Me.LCSDS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSDS.TextSize = New System.Drawing.Size(172, 13)
        Me.LCSDS.TextToControlDistance = 5
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(884, 524)
        Me.LayoutControlGroup1.TextVisible = False
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(884, 524)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlGroup4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(876, 494)
        Me.LayoutControlGroup2.Text = "Nastavenie"
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 174)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(876, 320)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCRok, Me.LCZamestnanec, Me.LCZiadostRZD, Me.LCVykonanieRZD, Me.LCPracPomer, Me.CLDatumVykonanieRZD, Me.EmptySpaceItem6, Me.BLayoutControlItem9, Me.BLayoutControlItem1, Me.EmptySpaceItem9, Me.EmptySpaceItem10})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(876, 174)
        Me.LayoutControlGroup4.TextVisible = False
        Me.LCRok.Control = Me.BTextEditRok
        Me.LCRok.Location = New System.Drawing.Point(0, 0)
        Me.LCRok.Name = "LCRok"
        Me.LCRok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCRok.Size = New System.Drawing.Size(312, 24)
        Me.LCRok.Text = "RZD za rok"
        Me.LCRok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCRok.TextSize = New System.Drawing.Size(106, 13)
        Me.LCRok.TextToControlDistance = 5
        Me.LCZamestnanec.Control = Me.BLookUpEditXpcZamestnanec
        Me.LCZamestnanec.Location = New System.Drawing.Point(0, 24)
        Me.LCZamestnanec.Name = "LCZamestnanec"
        Me.LCZamestnanec.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamestnanec.Size = New System.Drawing.Size(850, 24)
        Me.LCZamestnanec.Text = "Zamestnanec"
        Me.LCZamestnanec.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamestnanec.TextSize = New System.Drawing.Size(106, 13)
        Me.LCZamestnanec.TextToControlDistance = 5
        Me.LCZiadostRZD.Control = Me.BCheckEditZiadostRZD
        Me.LCZiadostRZD.Location = New System.Drawing.Point(0, 48)
        Me.LCZiadostRZD.Name = "LCZiadostRZD"
        Me.LCZiadostRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZiadostRZD.Size = New System.Drawing.Size(850, 23)
        Me.LCZiadostRZD.TextSize = New System.Drawing.Size(0, 0)
        Me.LCZiadostRZD.TextVisible = False
        Me.LCVykonanieRZD.Control = Me.BCheckEditVykonaneRZD
        Me.LCVykonanieRZD.Location = New System.Drawing.Point(0, 71)
        Me.LCVykonanieRZD.Name = "LCVykonanieRZD"
        Me.LCVykonanieRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCVykonanieRZD.Size = New System.Drawing.Size(289, 24)
        Me.LCVykonanieRZD.TextSize = New System.Drawing.Size(0, 0)
        Me.LCVykonanieRZD.TextVisible = False
        Me.LCPracPomer.Control = Me.BLookUpEditXpcPracPomer
        Me.LCPracPomer.Location = New System.Drawing.Point(426, 95)
        Me.LCPracPomer.Name = "LCPracPomer"
        Me.LCPracPomer.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPracPomer.Size = New System.Drawing.Size(424, 24)
        Me.LCPracPomer.Text = "Vyrovnanie dane vykonať na PP"
        Me.LCPracPomer.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPracPomer.TextSize = New System.Drawing.Size(154, 13)
        Me.LCPracPomer.TextToControlDistance = 5
        Me.CLDatumVykonanieRZD.Control = Me.BDateEditDatumRZD
        Me.CLDatumVykonanieRZD.Location = New System.Drawing.Point(0, 95)
        Me.CLDatumVykonanieRZD.Name = "CLDatumVykonanieRZD"
        Me.CLDatumVykonanieRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.CLDatumVykonanieRZD.Size = New System.Drawing.Size(426, 24)
        Me.CLDatumVykonanieRZD.Text = "Dátum vykonania RZD"
        Me.CLDatumVykonanieRZD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.CLDatumVykonanieRZD.TextSize = New System.Drawing.Size(106, 13)
        Me.CLDatumVykonanieRZD.TextToControlDistance = 5
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(312, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(538, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.Control = Me.BDateEditDatumDoruceniaRZD
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(426, 71)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(424, 24)
        Me.BLayoutControlItem9.Text = "Dátum doručenia RZD"
        Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(154, 20)
        Me.BLayoutControlItem9.TextToControlDistance = 5
        Me.BLayoutControlItem1.Control = Me.BCheckEditPosielaDvePercenta
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 119)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(266, 29)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(289, 71)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(137, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(266, 119)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(584, 29)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlItem16})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(876, 494)
        Me.LayoutControlGroup3.Text = "RZD"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCUhrnPrijmov, Me.LCZTohoDohody, Me.LCUhrnPoistneho, Me.LCSocialne, Me.LCZdravotne, Me.LCZakladDane03, Me.LCNaDanovnika, Me.SimpleLabelItem1, Me.LCNaManzelku, Me.LCDDS, Me.LCNezdanitelneSpolu, Me.LCZdanitelnaMzda, Me.LCDan, Me.LCZDNaZamPremiu, Me.LCPocMesZamPremia, Me.LCZamestnaneckaPremia, Me.EmptySpaceItem5, Me.EmptySpaceItem7, Me.SimpleLabelItem2, Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.LCNarokNaDB, Me.LCDBVyplateny, Me.LCDBNaVyplatenie, Me.LCDBNaVyplatenieZnizODan, Me.LCDBNaVybratie, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.LCUhrnPreddavkov, Me.LCNedoplatokDane, Me.LCPreplatokDane, Me.LCDanNaUhradu, Me.LCDanovyPreplatok, Me.LCZamtelVyberieSumu, Me.LCZamtelVyplatiSumu, Me.EmptySpaceItem3, Me.BLayoutControlItem2, Me.BLayoutControlItem8, Me.EmptySpaceItem4, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.LCZamPremiaNesprVypl})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(876, 462)
        Me.LayoutControlGroup5.TextVisible = False
        Me.LCUhrnPrijmov.Control = Me.BCalcEditUhrnPrijmov
        Me.LCUhrnPrijmov.Location = New System.Drawing.Point(0, 0)
        Me.LCUhrnPrijmov.Name = "LCUhrnPrijmov"
        Me.LCUhrnPrijmov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPrijmov.Size = New System.Drawing.Size(404, 24)
        Me.LCUhrnPrijmov.Text = "01 - Úhrn zúčtovaných a vypl. príjmov"
        Me.LCUhrnPrijmov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCUhrnPrijmov.TextSize = New System.Drawing.Size(230, 13)
        Me.LCUhrnPrijmov.TextToControlDistance = 5
        Me.LCZTohoDohody.Control = Me.BCalcEditUhrnDohody
        Me.LCZTohoDohody.Location = New System.Drawing.Point(61, 24)
        Me.LCZTohoDohody.Name = "LCZTohoDohody"
        Me.LCZTohoDohody.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZTohoDohody.Size = New System.Drawing.Size(343, 24)
        Me.LCZTohoDohody.Text = "01a - z toho dohody"
        Me.LCZTohoDohody.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZTohoDohody.TextSize = New System.Drawing.Size(170, 13)
        Me.LCZTohoDohody.TextToControlDistance = 5
        Me.LCUhrnPoistneho.Control = Me.BCalcEditPoistne
        Me.LCUhrnPoistneho.Location = New System.Drawing.Point(0, 48)
        Me.LCUhrnPoistneho.Name = "LCUhrnPoistneho"
        Me.LCUhrnPoistneho.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPoistneho.Size = New System.Drawing.Size(404, 24)
        Me.LCUhrnPoistneho.Text = "02 - Úhrn poistného"
        Me.LCUhrnPoistneho.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCUhrnPoistneho.TextSize = New System.Drawing.Size(230, 13)
        Me.LCUhrnPoistneho.TextToControlDistance = 5
        Me.LCSocialne.Control = Me.BCalcEditSocialne
        Me.LCSocialne.Location = New System.Drawing.Point(61, 72)
        Me.LCSocialne.Name = "LCSocialne"
        Me.LCSocialne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSocialne.Size = New System.Drawing.Size(343, 24)
        Me.LCSocialne.Text = "02a - sociálne poistenie"
        Me.LCSocialne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSocialne.TextSize = New System.Drawing.Size(170, 13)
        Me.LCSocialne.TextToControlDistance = 5
        Me.LCZdravotne.Control = Me.BCalcEditZdravotne
        Me.LCZdravotne.Location = New System.Drawing.Point(61, 96)
        Me.LCZdravotne.Name = "LCZdravotne"
        Me.LCZdravotne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZdravotne.Size = New System.Drawing.Size(343, 24)
        Me.LCZdravotne.Text = "02b - zdravotné poistenie"
        Me.LCZdravotne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZdravotne.TextSize = New System.Drawing.Size(170, 13)
        Me.LCZdravotne.TextToControlDistance = 5
        Me.LCZakladDane03.Control = Me.BCalcEditZakladDane
        Me.LCZakladDane03.Location = New System.Drawing.Point(0, 120)
        Me.LCZakladDane03.Name = "LCZakladDane03"
        Me.LCZakladDane03.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZakladDane03.Size = New System.Drawing.Size(404, 24)
        Me.LCZakladDane03.Text = "03 - Základ dane"
        Me.LCZakladDane03.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZakladDane03.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZakladDane03.TextToControlDistance = 5
        Me.LCNaDanovnika.Control = Me.BCalcEditNaDanovnika
        Me.LCNaDanovnika.Location = New System.Drawing.Point(60, 144)
        Me.LCNaDanovnika.Name = "LCNaDanovnika"
        Me.LCNaDanovnika.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNaDanovnika.Size = New System.Drawing.Size(236, 24)
        Me.LCNaDanovnika.Text = "04a - na daňovníka"
        Me.LCNaDanovnika.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNaDanovnika.TextSize = New System.Drawing.Size(170, 13)
        Me.LCNaDanovnika.TextToControlDistance = 5
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 144)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(60, 120)
        Me.SimpleLabelItem1.Text = "z toho"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(50, 20)
        Me.LCNaManzelku.Control = Me.BCalcEditNaManzelku
        Me.LCNaManzelku.Location = New System.Drawing.Point(60, 192)
        Me.LCNaManzelku.Name = "LCNaManzelku"
        Me.LCNaManzelku.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNaManzelku.Size = New System.Drawing.Size(344, 24)
        Me.LCNaManzelku.Text = "04b - na manželku(la)"
        Me.LCNaManzelku.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNaManzelku.TextSize = New System.Drawing.Size(170, 13)
        Me.LCNaManzelku.TextToControlDistance = 5
        Me.LCDDS.Control = Me.BCalcEditPrispevkyDDS
        Me.LCDDS.Location = New System.Drawing.Point(60, 216)
        Me.LCDDS.Name = "LCDDS"
        Me.LCDDS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDDS.Size = New System.Drawing.Size(344, 24)
        Me.LCDDS.Text = "04c - príspevky DDS"
        Me.LCDDS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDDS.TextSize = New System.Drawing.Size(170, 13)
        Me.LCDDS.TextToControlDistance = 5
        Me.LCNezdanitelneSpolu.Control = Me.BCalcEditZnizenieSpolu
        Me.LCNezdanitelneSpolu.Location = New System.Drawing.Point(60, 240)
        Me.LCNezdanitelneSpolu.Name = "LCNezdanitelneSpolu"
        Me.LCNezdanitelneSpolu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNezdanitelneSpolu.Size = New System.Drawing.Size(344, 24)
        Me.LCNezdanitelneSpolu.Text = "SPOLU:"
        Me.LCNezdanitelneSpolu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNezdanitelneSpolu.TextSize = New System.Drawing.Size(170, 13)
        Me.LCNezdanitelneSpolu.TextToControlDistance = 5
        Me.LCZdanitelnaMzda.Control = Me.BCalcEditZdanitelneMzda
        Me.LCZdanitelnaMzda.Location = New System.Drawing.Point(0, 264)
        Me.LCZdanitelnaMzda.Name = "LCZdanitelnaMzda"
        Me.LCZdanitelnaMzda.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZdanitelnaMzda.Size = New System.Drawing.Size(404, 24)
        Me.LCZdanitelnaMzda.Text = "05 - Zdaniteľná mzda"
        Me.LCZdanitelnaMzda.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZdanitelnaMzda.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZdanitelnaMzda.TextToControlDistance = 5
        Me.LCDan.Control = Me.BCalcEditDan
        Me.LCDan.Location = New System.Drawing.Point(0, 288)
        Me.LCDan.Name = "LCDan"
        Me.LCDan.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDan.Size = New System.Drawing.Size(404, 24)
        Me.LCDan.Text = "06 - Daň"
        Me.LCDan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDan.TextSize = New System.Drawing.Size(230, 13)
        Me.LCDan.TextToControlDistance = 5
        Me.LCZDNaZamPremiu.Control = Me.BCalcEditZDNaZamesPremiu
        Me.LCZDNaZamPremiu.Location = New System.Drawing.Point(0, 312)
        Me.LCZDNaZamPremiu.Name = "LCZDNaZamPremiu"
        Me.LCZDNaZamPremiu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZDNaZamPremiu.Size = New System.Drawing.Size(404, 24)
        Me.LCZDNaZamPremiu.Text = "Základ dane na uplatnenie zamestnan. prémie"
        Me.LCZDNaZamPremiu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZDNaZamPremiu.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZDNaZamPremiu.TextToControlDistance = 5
        Me.LCPocMesZamPremia.Control = Me.BCalcEditPocetMesPreZamPremiu
        Me.LCPocMesZamPremia.Location = New System.Drawing.Point(0, 336)
        Me.LCPocMesZamPremia.Name = "LCPocMesZamPremia"
        Me.LCPocMesZamPremia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPocMesZamPremia.Size = New System.Drawing.Size(404, 24)
        Me.LCPocMesZamPremia.Text = "Počet mesiacov na uplatnenie zam. prémie"
        Me.LCPocMesZamPremia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPocMesZamPremia.TextSize = New System.Drawing.Size(230, 13)
        Me.LCPocMesZamPremia.TextToControlDistance = 5
        Me.LCZamestnaneckaPremia.Control = Me.BCalcEditZamestnaneckaPremia
        Me.LCZamestnaneckaPremia.Location = New System.Drawing.Point(0, 360)
        Me.LCZamestnaneckaPremia.Name = "LCZamestnaneckaPremia"
        Me.LCZamestnaneckaPremia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamestnaneckaPremia.Size = New System.Drawing.Size(404, 24)
        Me.LCZamestnaneckaPremia.Text = "07 - Zamestnanecká prémia"
        Me.LCZamestnaneckaPremia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamestnaneckaPremia.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZamestnaneckaPremia.TextToControlDistance = 5
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(417, 408)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(433, 28)
        CType(Me.BCalcEditNaManzelku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNaDanovnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdravotne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSocialne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrnDohody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrnPrijmov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZakladDane01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSumaZdravotnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZiadostRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCVykonanieRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPracPomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLDatumVykonanieRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPrijmov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZTohoDohody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPoistneho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSocialne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZdravotne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZakladDane03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNaDanovnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNaManzelku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNezdanitelneSpolu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZdanitelnaMzda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZDNaZamPremiu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPocMesZamPremia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamestnaneckaPremia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub


End Class
End Namespace
