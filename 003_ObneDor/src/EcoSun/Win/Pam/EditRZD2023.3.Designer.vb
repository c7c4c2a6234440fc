Namespace EcoSun.Win.Pam
Partial Class EditRZD2023
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Následující procedura je vyžadována Návrhářem formulářů systému Windows
    'Při Úpravách můžete používat aplikaci Návrhář formulářů systému Windows.  
    'Nepoužívejte k úpravám editor kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        CType(Me.BCalcEditZnizenieSpolu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZdanitelneMzda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevkyDDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNaManzelku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNaDanovnika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladDane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZdravotne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSocialne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhrnDohody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhrnPrijmov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZakladDane01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSumaZdravotnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCUhrnPrijmov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZTohoDohody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCUhrnPoistneho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSocialne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZdravotne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZakladDane03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNaDanovnika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNaManzelku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNezdanitelneSpolu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZdanitelnaMzda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZDNaZamPremiu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPocMesZamPremia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamestnaneckaPremia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BCalcEditZnizenieSpolu
        '
        Me.BCalcEditZnizenieSpolu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZnizenieSpolu.Name = "BCalcEditZnizenieSpolu"
        Me.BCalcEditZnizenieSpolu.NemenitDisabledColor = False
        Me.BCalcEditZnizenieSpolu.NezobrazovatKalkulacku = True
        Me.BCalcEditZnizenieSpolu.NezobrazovatNulu = False
        Me.BCalcEditZnizenieSpolu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZnizenieSpolu.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZnizenieSpolu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZnizenieSpolu.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZnizenieSpolu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZnizenieSpolu.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditZnizenieSpolu.Size = New System.Drawing.Size(188, 20)
        Me.BCalcEditZnizenieSpolu.StyleController = Me.BLayoutControl1
        Me.BCalcEditZnizenieSpolu.TabIndex = 21
        Me.BCalcEditZnizenieSpolu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDan
        '
        Me.BCalcEditDan.EnterIndex = 0
        Me.BCalcEditDan.EnterStop = False
        Me.BCalcEditDan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDan.Location = New System.Drawing.Point(255, 361)
        Me.BCalcEditDan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDan.Name = "BCalcEditDan"
        Me.BCalcEditDan.NemenitDisabledColor = False
        Me.BCalcEditDan.NezobrazovatKalkulacku = True
        Me.BCalcEditDan.NezobrazovatNulu = False
        Me.BCalcEditDan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDan.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDan.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDan.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDan.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDan.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditDan.Size = New System.Drawing.Size(189, 20)
        Me.BCalcEditDan.StyleController = Me.BLayoutControl1
        Me.BCalcEditDan.TabIndex = 23
        Me.BCalcEditDan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZdanitelneMzda
        '
        Me.BCalcEditZdanitelneMzda.EnterIndex = 0
        Me.BCalcEditZdanitelneMzda.EnterStop = False
        Me.BCalcEditZdanitelneMzda.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZdanitelneMzda.Location = New System.Drawing.Point(255, 337)
        Me.BCalcEditZdanitelneMzda.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZdanitelneMzda.Name = "BCalcEditZdanitelneMzda"
        Me.BCalcEditZdanitelneMzda.NemenitDisabledColor = False
        Me.BCalcEditZdanitelneMzda.NezobrazovatKalkulacku = True
        Me.BCalcEditZdanitelneMzda.NezobrazovatNulu = False
        Me.BCalcEditZdanitelneMzda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZdanitelneMzda.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZdanitelneMzda.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZdanitelneMzda.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZdanitelneMzda.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZdanitelneMzda.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditZdanitelneMzda.Size = New System.Drawing.Size(189, 20)
        Me.BCalcEditZdanitelneMzda.StyleController = Me.BLayoutControl1
        Me.BCalcEditZdanitelneMzda.TabIndex = 22
        Me.BCalcEditZdanitelneMzda.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevkyDDS
        '
        Me.BCalcEditPrispevkyDDS.EnterIndex = 0
        Me.BCalcEditPrispevkyDDS.EnterStop = False
        Me.BCalcEditPrispevkyDDS.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevkyDDS.Location = New System.Drawing.Point(256, 289)
        Me.BCalcEditPrispevkyDDS.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrispevkyDDS.Name = "BCalcEditPrispevkyDDS"
        Me.BCalcEditPrispevkyDDS.NemenitDisabledColor = False
        Me.BCalcEditPrispevkyDDS.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevkyDDS.NezobrazovatNulu = False
        Me.BCalcEditPrispevkyDDS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevkyDDS.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPrispevkyDDS.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrispevkyDDS.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPrispevkyDDS.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrispevkyDDS.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditPrispevkyDDS.Size = New System.Drawing.Size(188, 20)
        Me.BCalcEditPrispevkyDDS.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevkyDDS.TabIndex = 18
        Me.BCalcEditPrispevkyDDS.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNaManzelku
        '
        Me.BCalcEditNaManzelku.EnterIndex = 0
        Me.BCalcEditNaManzelku.EnterStop = False
        Me.BCalcEditNaManzelku.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNaManzelku.Location = New System.Drawing.Point(256, 265)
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
        Me.BCalcEditNaManzelku.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditNaManzelku.Size = New System.Drawing.Size(188, 20)
        Me.BCalcEditNaManzelku.StyleController = Me.BLayoutControl1
        Me.BCalcEditNaManzelku.TabIndex = 17
        Me.BCalcEditNaManzelku.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNaDanovnika
        '
        Me.BCalcEditNaDanovnika.EnterIndex = 0
        Me.BCalcEditNaDanovnika.EnterStop = False
        Me.BCalcEditNaDanovnika.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNaDanovnika.Location = New System.Drawing.Point(256, 216)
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
        Me.BCalcEditNaDanovnika.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditNaDanovnika.Size = New System.Drawing.Size(90, 20)
        Me.BCalcEditNaDanovnika.StyleController = Me.BLayoutControl1
        Me.BCalcEditNaDanovnika.TabIndex = 13
        Me.BCalcEditNaDanovnika.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladDane
        '
        Me.BCalcEditZakladDane.EnterIndex = 0
        Me.BCalcEditZakladDane.EnterStop = False
        Me.BCalcEditZakladDane.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZakladDane.Location = New System.Drawing.Point(255, 192)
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
        Me.BCalcEditZakladDane.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditZakladDane.Size = New System.Drawing.Size(189, 20)
        Me.BCalcEditZakladDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladDane.TabIndex = 12
        Me.BCalcEditZakladDane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZdravotne
        '
        Me.BCalcEditZdravotne.EnterIndex = 0
        Me.BCalcEditZdravotne.EnterStop = False
        Me.BCalcEditZdravotne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZdravotne.Location = New System.Drawing.Point(256, 168)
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
        Me.BCalcEditZdravotne.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditZdravotne.Size = New System.Drawing.Size(188, 20)
        Me.BCalcEditZdravotne.StyleController = Me.BLayoutControl1
        Me.BCalcEditZdravotne.TabIndex = 11
        Me.BCalcEditZdravotne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSocialne
        '
        Me.BCalcEditSocialne.EnterIndex = 0
        Me.BCalcEditSocialne.EnterStop = False
        Me.BCalcEditSocialne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSocialne.Location = New System.Drawing.Point(256, 144)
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
        Me.BCalcEditSocialne.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditSocialne.Size = New System.Drawing.Size(188, 20)
        Me.BCalcEditSocialne.StyleController = Me.BLayoutControl1
        Me.BCalcEditSocialne.TabIndex = 10
        Me.BCalcEditSocialne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoistne
        '
        Me.BCalcEditPoistne.EnterIndex = 0
        Me.BCalcEditPoistne.EnterStop = False
        Me.BCalcEditPoistne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoistne.Location = New System.Drawing.Point(255, 120)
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
        Me.BCalcEditPoistne.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditPoistne.Size = New System.Drawing.Size(189, 20)
        Me.BCalcEditPoistne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistne.TabIndex = 9
        Me.BCalcEditPoistne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhrnDohody
        '
        Me.BCalcEditUhrnDohody.EnterIndex = 0
        Me.BCalcEditUhrnDohody.EnterStop = False
        Me.BCalcEditUhrnDohody.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnDohody.Location = New System.Drawing.Point(256, 96)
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
        Me.BCalcEditUhrnDohody.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditUhrnDohody.Size = New System.Drawing.Size(188, 20)
        Me.BCalcEditUhrnDohody.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrnDohody.TabIndex = 8
        Me.BCalcEditUhrnDohody.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhrnPrijmov
        '
        Me.BCalcEditUhrnPrijmov.EnterIndex = 0
        Me.BCalcEditUhrnPrijmov.EnterStop = False
        Me.BCalcEditUhrnPrijmov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnPrijmov.Location = New System.Drawing.Point(255, 72)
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
        Me.BCalcEditUhrnPrijmov.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditUhrnPrijmov.Size = New System.Drawing.Size(189, 20)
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
        Me.BLookUpEditXpcZamestnanec.Location = New System.Drawing.Point(131, 70)
        Me.BLookUpEditXpcZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZamestnanec.Name = "BLookUpEditXpcZamestnanec"
        Me.BLookUpEditXpcZamestnanec.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcZamestnanec.NoUpAndDown = True
        Me.BLookUpEditXpcZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcZamestnanec.Size = New System.Drawing.Size(733, 20)
        Me.BLookUpEditXpcZamestnanec.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZamestnanec.TabIndex = 2
        Me.BLookUpEditXpcZamestnanec.VypniTriBodkyTlacitka = True
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterIndex = 0
        Me.BTextEditRok.EnterStop = False
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditRok.Location = New System.Drawing.Point(131, 40)
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRok.Size = New System.Drawing.Size(192, 20)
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
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(884, 573)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(884, 573)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlItem16})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(880, 546)
        Me.LayoutControlGroup3.Text = "Ročné zúčtovanie dane"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCUhrnPrijmov, Me.LCZTohoDohody, Me.LCUhrnPoistneho, Me.LCSocialne, Me.LCZdravotne, Me.LCZakladDane03, Me.LCNaDanovnika, Me.SimpleLabelItem1, Me.LCNaManzelku, Me.LCDDS, Me.LCNezdanitelneSpolu, Me.LCZdanitelnaMzda, Me.LCDan, Me.LCZDNaZamPremiu, Me.LCPocMesZamPremia, Me.LCZamestnaneckaPremia, Me.EmptySpaceItem5, Me.EmptySpaceItem7, Me.SimpleLabelItem2, Me.EmptySpaceItem2, Me.LCNarokNaDB, Me.LCDBVyplateny, Me.LCDBNaVyplatenie, Me.LCDBNaVyplatenieZnizODan, Me.LCDBNaVybratie, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.LCUhrnPreddavkov, Me.LCNedoplatokDane, Me.LCPreplatokDane, Me.LCDanNaUhradu, Me.LCDanovyPreplatok, Me.LCZamtelVyberieSumu, Me.LCZamtelVyplatiSumu, Me.EmptySpaceItem3, Me.BLayoutControlItem2, Me.BLayoutControlItem8, Me.EmptySpaceItem4, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.LCZamPremiaNesprVypl, Me.LayoutControlItem1, Me.BLayoutControlItem13})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(880, 514)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LCUhrnPrijmov
        '
        Me.LCUhrnPrijmov.Control = Me.BCalcEditUhrnPrijmov
        Me.LCUhrnPrijmov.Location = New System.Drawing.Point(0, 0)
        Me.LCUhrnPrijmov.Name = "LCUhrnPrijmov"
        Me.LCUhrnPrijmov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPrijmov.Size = New System.Drawing.Size(434, 24)
        Me.LCUhrnPrijmov.Text = "01 - Úhrn zúčtovaných a vypl. príjmov"
        Me.LCUhrnPrijmov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCUhrnPrijmov.TextSize = New System.Drawing.Size(230, 13)
        Me.LCUhrnPrijmov.TextToControlDistance = 5
        '
        'LCZTohoDohody
        '
        Me.LCZTohoDohody.Control = Me.BCalcEditUhrnDohody
        Me.LCZTohoDohody.Location = New System.Drawing.Point(61, 24)
        Me.LCZTohoDohody.Name = "LCZTohoDohody"
        Me.LCZTohoDohody.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZTohoDohody.Size = New System.Drawing.Size(373, 24)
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
        Me.LCUhrnPoistneho.Size = New System.Drawing.Size(434, 24)
        Me.LCUhrnPoistneho.Text = "02 - Úhrn poistného"
        Me.LCUhrnPoistneho.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCUhrnPoistneho.TextSize = New System.Drawing.Size(230, 13)
        Me.LCUhrnPoistneho.TextToControlDistance = 5
        '
        'LCSocialne
        '
        Me.LCSocialne.Control = Me.BCalcEditSocialne
        Me.LCSocialne.Location = New System.Drawing.Point(61, 72)
        Me.LCSocialne.Name = "LCSocialne"
        Me.LCSocialne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSocialne.Size = New System.Drawing.Size(373, 24)
        Me.LCSocialne.Text = "02a - sociálne poistenie"
        Me.LCSocialne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSocialne.TextSize = New System.Drawing.Size(170, 13)
        Me.LCSocialne.TextToControlDistance = 5
        '
        'LCZdravotne
        '
        Me.LCZdravotne.Control = Me.BCalcEditZdravotne
        Me.LCZdravotne.Location = New System.Drawing.Point(61, 96)
        Me.LCZdravotne.Name = "LCZdravotne"
        Me.LCZdravotne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZdravotne.Size = New System.Drawing.Size(373, 24)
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
        Me.LCZakladDane03.Size = New System.Drawing.Size(434, 24)
        Me.LCZakladDane03.Text = "03 - Základ dane"
        Me.LCZakladDane03.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZakladDane03.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZakladDane03.TextToControlDistance = 5
        '
        'LCNaDanovnika
        '
        Me.LCNaDanovnika.Control = Me.BCalcEditNaDanovnika
        Me.LCNaDanovnika.Location = New System.Drawing.Point(61, 144)
        Me.LCNaDanovnika.Name = "LCNaDanovnika"
        Me.LCNaDanovnika.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNaDanovnika.Size = New System.Drawing.Size(275, 24)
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
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(61, 121)
        Me.SimpleLabelItem1.Text = "z toho"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LCNaManzelku
        '
        Me.LCNaManzelku.Control = Me.BCalcEditNaManzelku
        Me.LCNaManzelku.Location = New System.Drawing.Point(61, 193)
        Me.LCNaManzelku.Name = "LCNaManzelku"
        Me.LCNaManzelku.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNaManzelku.Size = New System.Drawing.Size(373, 24)
        Me.LCNaManzelku.Text = "04b - na manželku(la)"
        Me.LCNaManzelku.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNaManzelku.TextSize = New System.Drawing.Size(170, 13)
        Me.LCNaManzelku.TextToControlDistance = 5
        '
        'LCDDS
        '
        Me.LCDDS.Control = Me.BCalcEditPrispevkyDDS
        Me.LCDDS.Location = New System.Drawing.Point(61, 217)
        Me.LCDDS.Name = "LCDDS"
        Me.LCDDS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDDS.Size = New System.Drawing.Size(373, 24)
        Me.LCDDS.Text = "04c - príspevky DDS"
        Me.LCDDS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDDS.TextSize = New System.Drawing.Size(170, 13)
        Me.LCDDS.TextToControlDistance = 5
        '
        'LCNezdanitelneSpolu
        '
        Me.LCNezdanitelneSpolu.Control = Me.BCalcEditZnizenieSpolu
        Me.LCNezdanitelneSpolu.Location = New System.Drawing.Point(61, 241)
        Me.LCNezdanitelneSpolu.Name = "LCNezdanitelneSpolu"
        Me.LCNezdanitelneSpolu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNezdanitelneSpolu.Size = New System.Drawing.Size(373, 24)
        Me.LCNezdanitelneSpolu.Text = "SPOLU:"
        Me.LCNezdanitelneSpolu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNezdanitelneSpolu.TextSize = New System.Drawing.Size(170, 13)
        Me.LCNezdanitelneSpolu.TextToControlDistance = 5
        '
        'LCZdanitelnaMzda
        '
        Me.LCZdanitelnaMzda.Control = Me.BCalcEditZdanitelneMzda
        Me.LCZdanitelnaMzda.Location = New System.Drawing.Point(0, 265)
        Me.LCZdanitelnaMzda.Name = "LCZdanitelnaMzda"
        Me.LCZdanitelnaMzda.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZdanitelnaMzda.Size = New System.Drawing.Size(434, 24)
        Me.LCZdanitelnaMzda.Text = "05 - Zdaniteľná mzda"
        Me.LCZdanitelnaMzda.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZdanitelnaMzda.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZdanitelnaMzda.TextToControlDistance = 5
        '
        'LCDan
        '
        Me.LCDan.Control = Me.BCalcEditDan
        Me.LCDan.Location = New System.Drawing.Point(0, 289)
        Me.LCDan.Name = "LCDan"
        Me.LCDan.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDan.Size = New System.Drawing.Size(434, 24)
        Me.LCDan.Text = "06 - Daň"
        Me.LCDan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDan.TextSize = New System.Drawing.Size(230, 13)
        Me.LCDan.TextToControlDistance = 5
        '
        'LCZDNaZamPremiu
        '
        Me.LCZDNaZamPremiu.Control = Me.BCalcEditZDNaZamesPremiu
        Me.LCZDNaZamPremiu.Location = New System.Drawing.Point(0, 313)
        Me.LCZDNaZamPremiu.Name = "LCZDNaZamPremiu"
        Me.LCZDNaZamPremiu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZDNaZamPremiu.Size = New System.Drawing.Size(434, 24)
        Me.LCZDNaZamPremiu.Text = "Základ dane na uplatnenie zamestnan. prémie"
        Me.LCZDNaZamPremiu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZDNaZamPremiu.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZDNaZamPremiu.TextToControlDistance = 5
        '
        'LCPocMesZamPremia
        '
        Me.LCPocMesZamPremia.Control = Me.BCalcEditPocetMesPreZamPremiu
        Me.LCPocMesZamPremia.Location = New System.Drawing.Point(0, 337)
        Me.LCPocMesZamPremia.Name = "LCPocMesZamPremia"
        Me.LCPocMesZamPremia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPocMesZamPremia.Size = New System.Drawing.Size(434, 24)
        Me.LCPocMesZamPremia.Text = "Počet mesiacov na uplatnenie zam. prémie"
        Me.LCPocMesZamPremia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPocMesZamPremia.TextSize = New System.Drawing.Size(230, 13)
        Me.LCPocMesZamPremia.TextToControlDistance = 5
        '
        'LCZamestnaneckaPremia
        '
        Me.LCZamestnaneckaPremia.Control = Me.BCalcEditZamestnaneckaPremia
        Me.LCZamestnaneckaPremia.Location = New System.Drawing.Point(0, 361)
        Me.LCZamestnaneckaPremia.Name = "LCZamestnaneckaPremia"
        Me.LCZamestnaneckaPremia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamestnaneckaPremia.Size = New System.Drawing.Size(434, 24)
        Me.LCZamestnaneckaPremia.Text = "07 - Zamestnanecká prémia"
        Me.LCZamestnaneckaPremia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamestnaneckaPremia.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZamestnaneckaPremia.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(447, 408)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(407, 80)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(434, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(13, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(13, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        '
        'EditRZD2023
        '
        Me.ClientSize = New System.Drawing.Size(888, 603)
        Me.Name = "EditRZD2023"
        Me.Text = "Ročné zúčtovanie dane"
        CType(Me.BCalcEditZnizenieSpolu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdanitelneMzda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevkyDDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNaManzelku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNaDanovnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdravotne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSocialne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrnDohody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrnPrijmov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZakladDane01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSumaZdravotnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
