Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2019
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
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
        '
        'BCalcEditZdravotne
        '
        Me.BCalcEditZdravotne.EnterIndex = 0
        Me.BCalcEditZdravotne.EnterStop = False
        Me.BCalcEditZdravotne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZdravotne.Location = New System.Drawing.Point(255, 135)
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
        Me.BCalcEditZdravotne.Size = New System.Drawing.Size(159, 20)
        Me.BCalcEditZdravotne.StyleController = Me.BLayoutControl1
        Me.BCalcEditZdravotne.TabIndex = 11
        Me.BCalcEditZdravotne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSocialne
        '
        Me.BCalcEditSocialne.EnterIndex = 0
        Me.BCalcEditSocialne.EnterStop = False
        Me.BCalcEditSocialne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSocialne.Location = New System.Drawing.Point(255, 111)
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
        Me.BCalcEditSocialne.Size = New System.Drawing.Size(159, 20)
        Me.BCalcEditSocialne.StyleController = Me.BLayoutControl1
        Me.BCalcEditSocialne.TabIndex = 10
        Me.BCalcEditSocialne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoistne
        '
        Me.BCalcEditPoistne.EnterIndex = 0
        Me.BCalcEditPoistne.EnterStop = False
        Me.BCalcEditPoistne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoistne.Location = New System.Drawing.Point(255, 87)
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
        '
        'BCalcEditUhrnDohody
        '
        Me.BCalcEditUhrnDohody.EnterIndex = 0
        Me.BCalcEditUhrnDohody.EnterStop = False
        Me.BCalcEditUhrnDohody.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnDohody.Location = New System.Drawing.Point(255, 63)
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
        Me.BCalcEditUhrnDohody.Size = New System.Drawing.Size(159, 20)
        Me.BCalcEditUhrnDohody.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrnDohody.TabIndex = 8
        Me.BCalcEditUhrnDohody.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhrnPrijmov
        '
        Me.BCalcEditUhrnPrijmov.EnterIndex = 0
        Me.BCalcEditUhrnPrijmov.EnterStop = False
        Me.BCalcEditUhrnPrijmov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnPrijmov.Location = New System.Drawing.Point(255, 39)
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
        '
        'BLookUpEditXpcZamestnanec
        '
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
        Me.BLookUpEditXpcZamestnanec.Size = New System.Drawing.Size(712, 20)
        Me.BLookUpEditXpcZamestnanec.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZamestnanec.TabIndex = 2
        Me.BLookUpEditXpcZamestnanec.VypniTriBodkyTlacitka = True
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterIndex = 0
        Me.BTextEditRok.EnterStop = False
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditRok.Location = New System.Drawing.Point(131, 39)
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRok.Size = New System.Drawing.Size(216, 20)
        Me.BTextEditRok.StyleController = Me.BLayoutControl1
        Me.BTextEditRok.TabIndex = 1
        '
        'LCZakladDane01
        '
        Me.LCZakladDane01.Control = Me.BCalcEditZakladDane01
        Me.LCZakladDane01.Location = New System.Drawing.Point(60, 120)
        Me.LCZakladDane01.Name = "LCZakladDane01"
        Me.LCZakladDane01.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZakladDane01.Size = New System.Drawing.Size(378, 24)
        Me.LCZakladDane01.Text = "Základ dane"
        Me.LCZakladDane01.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZakladDane01.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZakladDane01.TextToControlDistance = 5
        '
        'LCSumaZdravotnik
        '
        Me.LCSumaZdravotnik.Control = Me.BCalcEditSumaZdravPracovnika
        Me.LCSumaZdravotnik.Location = New System.Drawing.Point(60, 120)
        Me.LCSumaZdravotnik.Name = "LCSumaZdravotnik"
        Me.LCSumaZdravotnik.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSumaZdravotnik.Size = New System.Drawing.Size(378, 24)
        Me.LCSumaZdravotnik.Text = "Suma úhrad zdrav.prac."
        Me.LCSumaZdravotnik.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSumaZdravotnik.TextSize = New System.Drawing.Size(241, 13)
        Me.LCSumaZdravotnik.TextToControlDistance = 5
        '
        'LCSDS
        '
        Me.LCSDS.Control = Me.BCalcEditPrispevkySDS
        Me.LCSDS.Location = New System.Drawing.Point(129, 192)
        Me.LCSDS.Name = "LCSDS"
        Me.LCSDS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSDS.Size = New System.Drawing.Size(309, 24)
        Me.LCSDS.Text = "príspevky SDS"
        Me.LCSDS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSDS.TextSize = New System.Drawing.Size(172, 13)
        Me.LCSDS.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(867, 506)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(867, 506)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(859, 476)
        Me.LayoutControlGroup3.Text = "RZD"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCUhrnPrijmov, Me.LCZTohoDohody, Me.LCUhrnPoistneho, Me.LCSocialne, Me.LCZdravotne, Me.LCZakladDane03, Me.LCNaDanovnika, Me.SimpleLabelItem1, Me.LCNaManzelku, Me.LCDDS, Me.LCNezdanitelneSpolu, Me.LCZdanitelnaMzda, Me.LCDan, Me.LCZDNaZamPremiu, Me.LCPocMesZamPremia, Me.LCZamestnaneckaPremia, Me.EmptySpaceItem5, Me.BLayoutControlItem1, Me.BLayoutControlItem7, Me.EmptySpaceItem7, Me.SimpleLabelItem2, Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.LCNarokNaDB, Me.LCDBVyplateny, Me.LCDBNaVyplatenie, Me.LCDBNaVyplatenieZnizODan, Me.LCDBNaVybratie, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.LCUhrnPreddavkov, Me.LCNedoplatokDane, Me.LCPreplatokDane, Me.LCDanNaUhradu, Me.LCDanovyPreplatok, Me.LCZamtelVyberieSumu, Me.LCZamtelVyplatiSumu, Me.LayoutControlItem16, Me.EmptySpaceItem3, Me.BLayoutControlItem2, Me.LCZamPremiaNesprVypl, Me.BLayoutControlItem8})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(859, 476)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LCUhrnPrijmov
        '
        Me.LCUhrnPrijmov.Control = Me.BCalcEditUhrnPrijmov
        Me.LCUhrnPrijmov.Location = New System.Drawing.Point(0, 0)
        Me.LCUhrnPrijmov.Name = "LCUhrnPrijmov"
        Me.LCUhrnPrijmov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPrijmov.Size = New System.Drawing.Size(404, 24)
        Me.LCUhrnPrijmov.Text = "01 - Úhrn zúčtovaných a vypl. príjmov"
        Me.LCUhrnPrijmov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCUhrnPrijmov.TextSize = New System.Drawing.Size(230, 13)
        Me.LCUhrnPrijmov.TextToControlDistance = 5
        '
        'LCZTohoDohody
        '
        Me.LCZTohoDohody.Control = Me.BCalcEditUhrnDohody
        Me.LCZTohoDohody.Location = New System.Drawing.Point(60, 24)
        Me.LCZTohoDohody.Name = "LCZTohoDohody"
        Me.LCZTohoDohody.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZTohoDohody.Size = New System.Drawing.Size(344, 24)
        Me.LCZTohoDohody.Text = "01a - z toho dohody"
        Me.LCZTohoDohody.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZTohoDohody.TextSize = New System.Drawing.Size(170, 13)
        Me.LCZTohoDohody.TextToControlDistance = 5
        '
        'LCUhrnPoistneho
        '
        Me.LCUhrnPoistneho.Control = Me.BCalcEditPoistne
        Me.LCUhrnPoistneho.Location = New System.Drawing.Point(0, 48)
        Me.LCUhrnPoistneho.Name = "LCUhrnPoistneho"
        Me.LCUhrnPoistneho.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPoistneho.Size = New System.Drawing.Size(404, 24)
        Me.LCUhrnPoistneho.Text = "02 - Úhrn poistného"
        Me.LCUhrnPoistneho.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCUhrnPoistneho.TextSize = New System.Drawing.Size(230, 13)
        Me.LCUhrnPoistneho.TextToControlDistance = 5
        '
        'LCSocialne
        '
        Me.LCSocialne.Control = Me.BCalcEditSocialne
        Me.LCSocialne.Location = New System.Drawing.Point(60, 72)
        Me.LCSocialne.Name = "LCSocialne"
        Me.LCSocialne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSocialne.Size = New System.Drawing.Size(344, 24)
        Me.LCSocialne.Text = "02a - sociálne poistenie"
        Me.LCSocialne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSocialne.TextSize = New System.Drawing.Size(170, 13)
        Me.LCSocialne.TextToControlDistance = 5
        '
        'LCZdravotne
        '
        Me.LCZdravotne.Control = Me.BCalcEditZdravotne
        Me.LCZdravotne.Location = New System.Drawing.Point(60, 96)
        Me.LCZdravotne.Name = "LCZdravotne"
        Me.LCZdravotne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZdravotne.Size = New System.Drawing.Size(344, 24)
        Me.LCZdravotne.Text = "02b - zdravotné poistenie"
        Me.LCZdravotne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZdravotne.TextSize = New System.Drawing.Size(170, 13)
        Me.LCZdravotne.TextToControlDistance = 5
        '
        'LCZakladDane03
        '
        Me.LCZakladDane03.Control = Me.BCalcEditZakladDane
        Me.LCZakladDane03.Location = New System.Drawing.Point(0, 120)
        Me.LCZakladDane03.Name = "LCZakladDane03"
        Me.LCZakladDane03.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZakladDane03.Size = New System.Drawing.Size(404, 24)
        Me.LCZakladDane03.Text = "03 - Základ dane"
        Me.LCZakladDane03.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZakladDane03.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZakladDane03.TextToControlDistance = 5
        '
        'LCNaDanovnika
        '
        Me.LCNaDanovnika.Control = Me.BCalcEditNaDanovnika
        Me.LCNaDanovnika.Location = New System.Drawing.Point(60, 144)
        Me.LCNaDanovnika.Name = "LCNaDanovnika"
        Me.LCNaDanovnika.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNaDanovnika.Size = New System.Drawing.Size(284, 24)
        Me.LCNaDanovnika.Text = "04a - na daňovníka"
        Me.LCNaDanovnika.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNaDanovnika.TextSize = New System.Drawing.Size(170, 13)
        Me.LCNaDanovnika.TextToControlDistance = 5
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 144)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(60, 168)
        Me.SimpleLabelItem1.Text = "z toho"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LCNaManzelku
        '
        Me.LCNaManzelku.Control = Me.BCalcEditNaManzelku
        Me.LCNaManzelku.Location = New System.Drawing.Point(60, 192)
        Me.LCNaManzelku.Name = "LCNaManzelku"
        Me.LCNaManzelku.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNaManzelku.Size = New System.Drawing.Size(344, 24)
        Me.LCNaManzelku.Text = "04b - na manželku(la)"
        Me.LCNaManzelku.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNaManzelku.TextSize = New System.Drawing.Size(170, 13)
        Me.LCNaManzelku.TextToControlDistance = 5
        '
        'LCDDS
        '
        Me.LCDDS.Control = Me.BCalcEditPrispevkyDDS
        Me.LCDDS.Location = New System.Drawing.Point(60, 216)
        Me.LCDDS.Name = "LCDDS"
        Me.LCDDS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDDS.Size = New System.Drawing.Size(344, 24)
        Me.LCDDS.Text = "04c - príspevky DDS"
        Me.LCDDS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDDS.TextSize = New System.Drawing.Size(170, 13)
        Me.LCDDS.TextToControlDistance = 5
        '
        'LCNezdanitelneSpolu
        '
        Me.LCNezdanitelneSpolu.Control = Me.BCalcEditZnizenieSpolu
        Me.LCNezdanitelneSpolu.Location = New System.Drawing.Point(60, 288)
        Me.LCNezdanitelneSpolu.Name = "LCNezdanitelneSpolu"
        Me.LCNezdanitelneSpolu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNezdanitelneSpolu.Size = New System.Drawing.Size(344, 24)
        Me.LCNezdanitelneSpolu.Text = "SPOLU:"
        Me.LCNezdanitelneSpolu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNezdanitelneSpolu.TextSize = New System.Drawing.Size(170, 13)
        Me.LCNezdanitelneSpolu.TextToControlDistance = 5
        '
        'LCZdanitelnaMzda
        '
        Me.LCZdanitelnaMzda.Control = Me.BCalcEditZdanitelneMzda
        Me.LCZdanitelnaMzda.Location = New System.Drawing.Point(0, 312)
        Me.LCZdanitelnaMzda.Name = "LCZdanitelnaMzda"
        Me.LCZdanitelnaMzda.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZdanitelnaMzda.Size = New System.Drawing.Size(404, 24)
        Me.LCZdanitelnaMzda.Text = "05 - Zdaniteľná mzda"
        Me.LCZdanitelnaMzda.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZdanitelnaMzda.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZdanitelnaMzda.TextToControlDistance = 5
        '
        'LCDan
        '
        Me.LCDan.Control = Me.BCalcEditDan
        Me.LCDan.Location = New System.Drawing.Point(0, 336)
        Me.LCDan.Name = "LCDan"
        Me.LCDan.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDan.Size = New System.Drawing.Size(404, 24)
        Me.LCDan.Text = "06 - Daň"
        Me.LCDan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDan.TextSize = New System.Drawing.Size(230, 13)
        Me.LCDan.TextToControlDistance = 5
        '
        'LCZDNaZamPremiu
        '
        Me.LCZDNaZamPremiu.Control = Me.BCalcEditZDNaZamesPremiu
        Me.LCZDNaZamPremiu.Location = New System.Drawing.Point(0, 360)
        Me.LCZDNaZamPremiu.Name = "LCZDNaZamPremiu"
        Me.LCZDNaZamPremiu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZDNaZamPremiu.Size = New System.Drawing.Size(404, 24)
        Me.LCZDNaZamPremiu.Text = "Základ dane na uplatnenie zamestnan. prémie"
        Me.LCZDNaZamPremiu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZDNaZamPremiu.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZDNaZamPremiu.TextToControlDistance = 5
        '
        'LCPocMesZamPremia
        '
        Me.LCPocMesZamPremia.Control = Me.BCalcEditPocetMesPreZamPremiu
        Me.LCPocMesZamPremia.Location = New System.Drawing.Point(0, 384)
        Me.LCPocMesZamPremia.Name = "LCPocMesZamPremia"
        Me.LCPocMesZamPremia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPocMesZamPremia.Size = New System.Drawing.Size(404, 24)
        Me.LCPocMesZamPremia.Text = "Počet mesiacov na uplatnenie zam. prémie"
        Me.LCPocMesZamPremia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPocMesZamPremia.TextSize = New System.Drawing.Size(230, 13)
        Me.LCPocMesZamPremia.TextToControlDistance = 5
        '
        'LCZamestnaneckaPremia
        '
        Me.LCZamestnaneckaPremia.Control = Me.BCalcEditZamestnaneckaPremia
        Me.LCZamestnaneckaPremia.Location = New System.Drawing.Point(0, 408)
        Me.LCZamestnaneckaPremia.Name = "LCZamestnaneckaPremia"
        Me.LCZamestnaneckaPremia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamestnaneckaPremia.Size = New System.Drawing.Size(404, 24)
        Me.LCZamestnaneckaPremia.Text = "07 - Zamestnanecká prémia"
        Me.LCZamestnaneckaPremia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamestnaneckaPremia.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZamestnaneckaPremia.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(417, 408)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(416, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditKupelnaStarost
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(60, 240)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(344, 24)
        Me.BLayoutControlItem1.Text = "04d - kúpeľ.starost. zamestnanec"
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(170, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditKupeleRodina
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(60, 264)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(344, 24)
        Me.BLayoutControlItem7.Text = "04d - kúpeľ.starost. rodina"
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(170, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(404, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(13, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(13, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(13, 450)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 72)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(60, 48)
        Me.SimpleLabelItem2.Text = "z toho"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(50, 20)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(60, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditUzamkniNCZD
        Me.LayoutControlItem1.ImageOptions.Image = My.Resources.Resources.pin_blue2
        Me.LayoutControlItem1.Location = New System.Drawing.Point(344, 144)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 3)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(60, 24)
        Me.LayoutControlItem1.Text = " "
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(24, 16)
        '
        'LCNarokNaDB
        '
        Me.LCNarokNaDB.Control = Me.BCalcEditNarokNaDB
        Me.LCNarokNaDB.Location = New System.Drawing.Point(417, 24)
        Me.LCNarokNaDB.Name = "LCNarokNaDB"
        Me.LCNarokNaDB.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNarokNaDB.Size = New System.Drawing.Size(416, 24)
        Me.LCNarokNaDB.Text = "09 - Nárok na daňový bonus"
        Me.LCNarokNaDB.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNarokNaDB.TextSize = New System.Drawing.Size(241, 13)
        Me.LCNarokNaDB.TextToControlDistance = 5
        '
        'LCDBVyplateny
        '
        Me.LCDBVyplateny.Control = Me.BCalcEditDBVyplateny
        Me.LCDBVyplateny.Location = New System.Drawing.Point(417, 48)
        Me.LCDBVyplateny.Name = "LCDBVyplateny"
        Me.LCDBVyplateny.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBVyplateny.Size = New System.Drawing.Size(416, 24)
        Me.LCDBVyplateny.Text = "10 - Daňový bonus priznaný a vyplatený"
        Me.LCDBVyplateny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBVyplateny.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBVyplateny.TextToControlDistance = 5
        '
        'LCDBNaVyplatenie
        '
        Me.LCDBNaVyplatenie.Control = Me.BCalcEditDBNaVyplatenie
        Me.LCDBNaVyplatenie.Location = New System.Drawing.Point(417, 72)
        Me.LCDBNaVyplatenie.Name = "LCDBNaVyplatenie"
        Me.LCDBNaVyplatenie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBNaVyplatenie.Size = New System.Drawing.Size(416, 24)
        Me.LCDBNaVyplatenie.Text = "11 - Daňový bonus na vyplatenie"
        Me.LCDBNaVyplatenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBNaVyplatenie.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBNaVyplatenie.TextToControlDistance = 5
        '
        'LCDBNaVyplatenieZnizODan
        '
        Me.LCDBNaVyplatenieZnizODan.Control = Me.BCalcEditDBNaVyplZnizODan
        Me.LCDBNaVyplatenieZnizODan.Location = New System.Drawing.Point(417, 96)
        Me.LCDBNaVyplatenieZnizODan.Name = "LCDBNaVyplatenieZnizODan"
        Me.LCDBNaVyplatenieZnizODan.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBNaVyplatenieZnizODan.Size = New System.Drawing.Size(416, 24)
        Me.LCDBNaVyplatenieZnizODan.Text = "12 - Daňový bonus na vyplatenie znižený o daň"
        Me.LCDBNaVyplatenieZnizODan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBNaVyplatenieZnizODan.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBNaVyplatenieZnizODan.TextToControlDistance = 5
        '
        'LCDBNaVybratie
        '
        Me.LCDBNaVybratie.Control = Me.BCalcEditDBNaVybratie
        Me.LCDBNaVybratie.Location = New System.Drawing.Point(417, 120)
        Me.LCDBNaVybratie.Name = "LCDBNaVybratie"
        Me.LCDBNaVybratie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBNaVybratie.Size = New System.Drawing.Size(416, 24)
        Me.LCDBNaVybratie.Text = "13 - Daňový bonus na vybratie"
        Me.LCDBNaVybratie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBNaVybratie.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBNaVybratie.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditDanZnizODanBonus
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(417, 144)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(416, 24)
        Me.BLayoutControlItem3.Text = "14 - Daň znížená o daňový bonus"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(241, 20)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditNarokNaBonusNaUroky
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(417, 168)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(416, 24)
        Me.BLayoutControlItem4.Text = "15 - Nárok na bonus na zaplatené úroky"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(241, 20)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditBonusNaZaplUroky
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(417, 192)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(416, 24)
        Me.BLayoutControlItem5.Text = "16 - Daňový bonus na zaplatené úroky"
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(241, 20)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditDanZnizenaOBonusy
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(417, 216)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(416, 24)
        Me.BLayoutControlItem6.Text = "17 - Daň znížená o DB a bonus na zapl. úroky"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(241, 20)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'LCUhrnPreddavkov
        '
        Me.LCUhrnPreddavkov.Control = Me.BCalcEditUhrnPreddavkov
        Me.LCUhrnPreddavkov.Location = New System.Drawing.Point(417, 240)
        Me.LCUhrnPreddavkov.Name = "LCUhrnPreddavkov"
        Me.LCUhrnPreddavkov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPreddavkov.Size = New System.Drawing.Size(416, 24)
        Me.LCUhrnPreddavkov.Text = "18 - Úhrn preddavkov na daň"
        Me.LCUhrnPreddavkov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCUhrnPreddavkov.TextSize = New System.Drawing.Size(241, 13)
        Me.LCUhrnPreddavkov.TextToControlDistance = 5
        '
        'LCNedoplatokDane
        '
        Me.LCNedoplatokDane.Control = Me.BCalcEditNedoplatokDane
    End Sub

End Class
End Namespace
