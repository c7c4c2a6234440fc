Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormGenerovaniePaliet
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Friend WithEvents ToolTipControllerNavrh As DevExpress.Utils.ToolTipController
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTipControllerNavrh = New DevExpress.Utils.ToolTipController(Me.components)
        Me.BSimpleButtonDorovnat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPridatPaletu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdobratPaletu = New ObneDor.Fw.Win.bSimpleButton()
        Me.lcOdobratPaletu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonPridatZostatok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdstranit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BGridControlBilancia = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewBilancia = New ObneDor.Fw.Win.bGridView()
        Me.RepositoryItemMnozstvo = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colVyuzitie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBilCislo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBilPopis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBilNaDoklade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBilNaPaletach = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBilZostava = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBilMJ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lcDorovnat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcPridatPaletu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcPridatZostatok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcOdstranit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcBilancia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemUpravy = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlNavrh = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BGridViewNavrh = New ObneDor.Fw.Win.bGridView()
        Me.BMemoEditSumar = New ObneDor.Fw.Win.bMemoEdit()
        Me.BCheckEditMiesat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrazdne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNepridavatObaly = New ObneDor.Fw.Win.bCheckEdit()
        Me.lcNepridavatObaly = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BGridControlNavrh = New ObneDor.Fw.Win.bGridControl()
        Me.BMemoEditSpravy = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSimpleButtonObnovit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPotvrdit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.lcSumar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcMiesat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcPrazdne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcNavrh = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcSpravy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcObnovit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcPotvrdit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemTlacidla = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.colPaleta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStav = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colObal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCislo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPopis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMnozstvo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMJ = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.BLayoutControlNavrh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridControlNavrh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewNavrh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcSumar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcMiesat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPrazdne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcNavrh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcSpravy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcObnovit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPotvrdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemTlacidla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditSumar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMiesat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrazdne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepridavatObaly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcNepridavatObaly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridControlBilancia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewBilancia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcDorovnat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPridatPaletu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPridatZostatok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcOdstranit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBilancia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemUpravy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcOdobratPaletu, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ToolTipControllerNavrh
        '
        Me.ToolTipControllerNavrh.CloseOnClick = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToolTipControllerNavrh.KeepWhileHovered = False
        Me.BMemoEditSumar.ToolTipController = Me.ToolTipControllerNavrh
        Me.BMemoEditSpravy.ToolTipController = Me.ToolTipControllerNavrh
        Me.BCheckEditMiesat.ToolTipController = Me.ToolTipControllerNavrh
        Me.BCheckEditPrazdne.ToolTipController = Me.ToolTipControllerNavrh
        Me.BCheckEditNepridavatObaly.ToolTipController = Me.ToolTipControllerNavrh
        Me.BSimpleButtonDorovnat.ToolTipController = Me.ToolTipControllerNavrh
        Me.BSimpleButtonPridatPaletu.ToolTipController = Me.ToolTipControllerNavrh
        Me.BSimpleButtonOdobratPaletu.ToolTipController = Me.ToolTipControllerNavrh
        Me.BSimpleButtonPridatZostatok.ToolTipController = Me.ToolTipControllerNavrh
        Me.BSimpleButtonOdstranit.ToolTipController = Me.ToolTipControllerNavrh
        Me.BSimpleButtonObnovit.ToolTipController = Me.ToolTipControllerNavrh
        Me.BSimpleButtonPotvrdit.ToolTipController = Me.ToolTipControllerNavrh
        Me.BLayoutControlNavrh.ToolTipController = Me.ToolTipControllerNavrh
        Me.BSimpleButtonZrusit.ToolTipController = Me.ToolTipControllerNavrh
        Me.BGridControlNavrh.ToolTipController = Me.ToolTipControllerNavrh
        Me.BGridControlBilancia.ToolTipController = Me.ToolTipControllerNavrh
        Me.BLayoutControlNavrh.SuspendLayout()
        Me.SuspendLayout()
        '
        'BLayoutControlNavrh
        '
        Me.BLayoutControlNavrh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlNavrh.Name = "BLayoutControlNavrh"
        Me.BLayoutControlNavrh.Root = Me.Root
        Me.BLayoutControlNavrh.Size = New System.Drawing.Size(1100, 546)
        Me.BLayoutControlNavrh.Controls.Add(Me.BSimpleButtonDorovnat)
        Me.BSimpleButtonDorovnat.Name = "BSimpleButtonDorovnat"
        Me.BLayoutControlNavrh.Controls.Add(Me.BSimpleButtonPridatPaletu)
        Me.BSimpleButtonPridatPaletu.Name = "BSimpleButtonPridatPaletu"
        Me.BLayoutControlNavrh.Controls.Add(Me.BSimpleButtonOdobratPaletu)
        Me.BSimpleButtonOdobratPaletu.Name = "BSimpleButtonOdobratPaletu"
        Me.BSimpleButtonOdobratPaletu.Text = "Odobrať paletu"
        Me.BSimpleButtonOdobratPaletu.ToolTip = "Odoberie novú paletu z návrhu a jej výrobky vráti medzi nerozdelené. Uložené palety sa v tomto okne nemažú."
        Me.BLayoutControlNavrh.Controls.Add(Me.BSimpleButtonPridatZostatok)
        Me.BSimpleButtonPridatZostatok.Name = "BSimpleButtonPridatZostatok"
        Me.BLayoutControlNavrh.Controls.Add(Me.BSimpleButtonOdstranit)
        Me.BSimpleButtonOdstranit.Name = "BSimpleButtonOdstranit"
        Me.BLayoutControlNavrh.Controls.Add(Me.BGridControlBilancia)
        Me.BGridControlBilancia.Name = "BGridControlBilancia"
        Me.BLayoutControlNavrh.Controls.Add(Me.BMemoEditSumar)
        Me.BMemoEditSumar.Name = "BMemoEditSumar"
        Me.BMemoEditSumar.TabIndex = 0
        Me.BMemoEditSumar.StyleController = Me.BLayoutControlNavrh
        Me.BLayoutControlNavrh.Controls.Add(Me.BCheckEditMiesat)
        Me.BCheckEditMiesat.Name = "BCheckEditMiesat"
        Me.BCheckEditMiesat.TabIndex = 1
        Me.BCheckEditMiesat.StyleController = Me.BLayoutControlNavrh
        Me.BLayoutControlNavrh.Controls.Add(Me.BCheckEditPrazdne)
        Me.BCheckEditPrazdne.Name = "BCheckEditPrazdne"
        Me.BCheckEditPrazdne.TabIndex = 2
        Me.BCheckEditPrazdne.StyleController = Me.BLayoutControlNavrh
        Me.BLayoutControlNavrh.Controls.Add(Me.BGridControlNavrh)
        Me.BLayoutControlNavrh.Controls.Add(Me.BCheckEditNepridavatObaly)
        Me.BCheckEditNepridavatObaly.Name = "BCheckEditNepridavatObaly"
        Me.BCheckEditNepridavatObaly.TabIndex = 8
        Me.BCheckEditNepridavatObaly.StyleController = Me.BLayoutControlNavrh
        Me.BCheckEditNepridavatObaly.EditValue = True
        Me.BCheckEditNepridavatObaly.Properties.Caption = "Nepridávať obaly na doklad"
        Me.BCheckEditNepridavatObaly.ToolTip = "Zaškrtnuté: vytvorí iba rozpis paliet pre etikety. Po odškrtnutí sa až po potvrdení návrhu doplnia obaly do DL; zmení sa skladový výdaj a prípadne cena."
        Me.BGridControlNavrh.Name = "BGridControlNavrh"
        Me.BGridControlNavrh.TabIndex = 3
        Me.BLayoutControlNavrh.Controls.Add(Me.BMemoEditSpravy)
        Me.BMemoEditSpravy.Name = "BMemoEditSpravy"
        Me.BMemoEditSpravy.TabIndex = 4
        Me.BMemoEditSpravy.StyleController = Me.BLayoutControlNavrh
        Me.BLayoutControlNavrh.Controls.Add(Me.BSimpleButtonObnovit)
        Me.BSimpleButtonObnovit.Name = "BSimpleButtonObnovit"
        Me.BSimpleButtonObnovit.TabIndex = 5
        Me.BSimpleButtonObnovit.StyleController = Me.BLayoutControlNavrh
        Me.BLayoutControlNavrh.Controls.Add(Me.BSimpleButtonPotvrdit)
        Me.BSimpleButtonPotvrdit.Name = "BSimpleButtonPotvrdit"
        Me.BSimpleButtonPotvrdit.TabIndex = 6
        Me.BSimpleButtonPotvrdit.StyleController = Me.BLayoutControlNavrh
        Me.BLayoutControlNavrh.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.TabIndex = 7
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlNavrh
        '
        'BMemoEditSumar
        '
        Me.BMemoEditSumar.Properties.ReadOnly = True
        Me.BMemoEditSumar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BMemoEditSumar.TabStop = False
        Me.BMemoEditSumar.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'BMemoEditSpravy
        '
        Me.BMemoEditSpravy.Properties.ReadOnly = True
        Me.BMemoEditSpravy.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BMemoEditSpravy.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.BMemoEditSpravy.TabStop = False
        Me.BMemoEditSpravy.Properties.Appearance.Options.UseForeColor = True
        '
        'BCheckEditMiesat
        '
        Me.BCheckEditMiesat.Properties.Caption = "Zmiešať zvyšky"
        Me.BCheckEditMiesat.ToolTip = "Spojí napríklad 20 + 5 ks na jednu paletu s kapacitou 25 ks. Vyžaduje rovnaký obal, sklad, MJ a kapacitu; odlišné skupiny ostanú na samostatných paletách."
        '
        'BCheckEditPrazdne
        '
        Me.BCheckEditPrazdne.Properties.Caption = "Iba prázdne palety"
        Me.BCheckEditPrazdne.ToolTip = "Vytvorí prázdne palety podľa obalov na doklade alebo prepočtov výrobkov; obsah doplníte ručne."
        '
        'BSimpleButtonObnovit
        '
        Me.BSimpleButtonObnovit.Text = "Obnoviť návrh"
        '
        'BSimpleButtonPotvrdit
        '
        Me.BSimpleButtonPotvrdit.Text = "Potvrdiť návrh"
        Me.BSimpleButtonPotvrdit.Enabled = False
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'BGridControlNavrh
        '
        Me.BGridControlNavrh.MainView = Me.BGridViewNavrh
        Me.BGridControlNavrh.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewNavrh})
        '
        'BGridViewNavrh
        '
        Me.BGridViewNavrh.GridControl = Me.BGridControlNavrh
        Me.BGridViewNavrh.Name = "BGridViewNavrh"
        Me.BGridViewNavrh.IsDataTableDatasource = True
        Me.BGridViewNavrh.OptionsSelection.MultiSelect = False
        Me.BGridViewNavrh.OptionsView.EnableAppearanceEvenRow = False
        Me.BGridViewNavrh.OptionsBehavior.Editable = True
        Me.BGridViewNavrh.OptionsView.AllowCellMerge = True
        Me.BGridViewNavrh.OptionsView.ShowIndicator = True
        Me.BGridViewNavrh.OptionsCustomization.AllowSort = False
        Me.BGridControlNavrh.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMnozstvo})
        '
        'RepositoryItemMnozstvo
        '
        Me.RepositoryItemMnozstvo.Name = "RepositoryItemMnozstvo"
        Me.RepositoryItemMnozstvo.MinValue = Global.System.Decimal.Zero
        Me.RepositoryItemMnozstvo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.RepositoryItemMnozstvo.IsFloatValue = True
        Me.RepositoryItemMnozstvo.EditMask = "n3"
        Me.colMnozstvo.ColumnEdit = Me.RepositoryItemMnozstvo
        Me.colPaleta.OptionsColumn.AllowEdit = False
        Me.colPaleta.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridViewNavrh.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridViewNavrh.RowHeight = 20
        Me.BGridViewNavrh.ColumnPanelRowHeight = 24
        Me.BGridViewNavrh.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Me.BGridViewNavrh.OptionsView.ShowGroupPanel = False
        Me.BGridViewNavrh.OptionsView.ColumnAutoWidth = True
        Me.BGridViewNavrh.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPaleta, Me.colStav, Me.colObal, Me.colCislo, Me.colPopis, Me.colMnozstvo, Me.colMJ, Me.colVyuzitie})
        '
        'colPaleta
        '
        Me.colPaleta.Name = "colPaleta"
        Me.colPaleta.FieldName = "Paleta"
        Me.colPaleta.Caption = "Paleta č."
        Me.colPaleta.Visible = True
        Me.colPaleta.VisibleIndex = 0
        Me.colPaleta.Width = 65
        '
        'colStav
        '
        Me.colStav.Name = "colStav"
        Me.colStav.FieldName = "Stav"
        Me.colStav.Caption = "Stav"
        Me.colStav.Visible = True
        Me.colStav.VisibleIndex = 1
        Me.colStav.Width = 170
        '
        'colObal
        '
        Me.colObal.Name = "colObal"
        Me.colObal.FieldName = "Obal"
        Me.colObal.Caption = "Obal"
        Me.colObal.Visible = True
        Me.colObal.VisibleIndex = 2
        Me.colObal.Width = 180
        '
        'colCislo
        '
        Me.colCislo.Name = "colCislo"
        Me.colCislo.FieldName = "Cislo"
        Me.colCislo.Caption = "Číslo tovaru"
        Me.colCislo.Visible = True
        Me.colCislo.VisibleIndex = 3
        Me.colCislo.Width = 120
        '
        'colPopis
        '
        Me.colPopis.Name = "colPopis"
        Me.colPopis.FieldName = "Popis"
        Me.colPopis.Caption = "Obsah palety"
        Me.colPopis.Visible = True
        Me.colPopis.VisibleIndex = 4
        Me.colPopis.Width = 260
        '
        'colMnozstvo
        '
        Me.colMnozstvo.Name = "colMnozstvo"
        Me.colMnozstvo.FieldName = "Mnozstvo"
        Me.colMnozstvo.Caption = "Množstvo"
        Me.colMnozstvo.Visible = True
        Me.colMnozstvo.VisibleIndex = 5
        Me.colMnozstvo.Width = 100
        '
        'colMJ
        '
        Me.colMJ.Name = "colMJ"
        Me.colMJ.FieldName = "MJ"
        Me.colMJ.Caption = "MJ"
        Me.colMJ.Visible = True
        Me.colMJ.VisibleIndex = 6
        Me.colMJ.Width = 55
        Me.colMnozstvo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMnozstvo.DisplayFormat.FormatString = "n3"
        '
        'BSimpleButtonDorovnat
        '
        Me.BSimpleButtonDorovnat.Text = "Dorovnať počet paliet na doklade"
        Me.BSimpleButtonDorovnat.ToolTip = "Voliteľne zvýši alebo zníži počet obalov podľa obsahu návrhu. Zmenu ukáže pred potvrdením; už uložené palety sa nemažú. Najprv rozdeľte všetky výrobky."
        '
        'BSimpleButtonPridatPaletu
        '
        Me.BSimpleButtonPridatPaletu.Text = "Pridať paletu"
        Me.BSimpleButtonPridatPaletu.ToolTip = "Pridá prázdnu paletu s rovnakým obalom ako vybraná paleta."
        '
        'BSimpleButtonPridatZostatok
        '
        Me.BSimpleButtonPridatZostatok.Text = "Pridať výrobok…"
        Me.BSimpleButtonPridatZostatok.ToolTip = "Na vybranú paletu pridá výrobok a množstvo. Vyberiete nerozdelené kusy alebo presun časti obsahu z inej navrhovanej palety."
        '
        'BSimpleButtonOdstranit
        '
        Me.BSimpleButtonOdstranit.Text = "Odobrať výrobok"
        Me.BSimpleButtonOdstranit.ToolTip = "Vráti vybranú položku medzi nerozdelené výrobky. Doklad nemení."
        Me.colPaleta.ToolTip = "Spoločné číslo označuje celú paletu. Výrobok presuniete cez Pridať výrobok na cieľovej palete a výber zdroja z inej palety."
        Me.colMnozstvo.ToolTip = "Zmenou množstva upravíte obsah palety. Nulou vrátite výrobok medzi nerozdelené."
        '
        'BGridControlBilancia
        '
        Me.BGridControlBilancia.MainView = Me.BGridViewBilancia
        Me.BGridControlBilancia.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewBilancia})
        '
        'BGridViewBilancia
        '
        Me.BGridViewBilancia.GridControl = Me.BGridControlBilancia
        Me.BGridViewBilancia.Name = "BGridViewBilancia"
        Me.BGridViewBilancia.IsDataTableDatasource = True
        Me.BGridViewBilancia.OptionsSelection.MultiSelect = False
        Me.BGridViewBilancia.OptionsView.EnableAppearanceEvenRow = False
        Me.BGridViewBilancia.RowHeight = 20
        Me.BGridViewBilancia.ColumnPanelRowHeight = 24
        Me.BGridViewBilancia.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Me.BGridViewBilancia.OptionsBehavior.Editable = False
        Me.BGridViewBilancia.OptionsView.ShowGroupPanel = False
        Me.BGridViewBilancia.OptionsView.ShowIndicator = True
        Me.BGridViewBilancia.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridViewBilancia.OptionsSelection.EnableAppearanceFocusedRow = True
        Me.BGridViewBilancia.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BGridViewBilancia.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.BGridViewBilancia.Appearance.FocusedRow.Options.UseForeColor = True
        Me.BGridViewBilancia.Appearance.FocusedRow.Options.UseBackColor = True
        Me.BGridViewBilancia.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BGridViewBilancia.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.BGridViewBilancia.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.BGridViewBilancia.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.BGridViewBilancia.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BGridViewBilancia.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.BGridViewBilancia.Appearance.SelectedRow.Options.UseForeColor = True
        Me.BGridViewBilancia.Appearance.SelectedRow.Options.UseBackColor = True
        Me.BGridViewBilancia.OptionsView.ColumnAutoWidth = True
        Me.BGridViewBilancia.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBilCislo, Me.colBilPopis, Me.colBilNaDoklade, Me.colBilNaPaletach, Me.colBilZostava, Me.colBilMJ})
        '
        'colVyuzitie
        '
        Me.colVyuzitie.Name = "colVyuzitie"
        Me.colVyuzitie.FieldName = "Vyuzitie"
        Me.colVyuzitie.Caption = "Obsadenie / kapacita"
        Me.colVyuzitie.Visible = True
        Me.colVyuzitie.VisibleIndex = 7
        Me.colVyuzitie.Width = 125
        Me.colVyuzitie.OptionsColumn.AllowEdit = False
        '
        'colBilCislo
        '
        Me.colBilCislo.Name = "colBilCislo"
        Me.colBilCislo.FieldName = "Cislo"
        Me.colBilCislo.Caption = "Číslo tovaru"
        Me.colBilCislo.Visible = True
        Me.colBilCislo.VisibleIndex = 0
        Me.colBilCislo.Width = 140
        Me.colBilCislo.OptionsColumn.AllowEdit = False
        '
        'colBilPopis
        '
        Me.colBilPopis.Name = "colBilPopis"
        Me.colBilPopis.FieldName = "Popis"
        Me.colBilPopis.Caption = "Výrobok"
        Me.colBilPopis.Visible = True
        Me.colBilPopis.VisibleIndex = 1
        Me.colBilPopis.Width = 300
        Me.colBilPopis.OptionsColumn.AllowEdit = False
        '
        'colBilNaDoklade
        '
        Me.colBilNaDoklade.Name = "colBilNaDoklade"
        Me.colBilNaDoklade.FieldName = "NaDoklade"
        Me.colBilNaDoklade.Caption = "Na doklade"
        Me.colBilNaDoklade.Visible = True
        Me.colBilNaDoklade.VisibleIndex = 2
        Me.colBilNaDoklade.Width = 120
        Me.colBilNaDoklade.OptionsColumn.AllowEdit = False
        Me.colBilNaDoklade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBilNaDoklade.DisplayFormat.FormatString = "n3"
        '
        'colBilNaPaletach
        '
        Me.colBilNaPaletach.Name = "colBilNaPaletach"
        Me.colBilNaPaletach.FieldName = "NaPaletach"
        Me.colBilNaPaletach.Caption = "Na paletách"
        Me.colBilNaPaletach.Visible = True
        Me.colBilNaPaletach.VisibleIndex = 3
        Me.colBilNaPaletach.Width = 120
        Me.colBilNaPaletach.OptionsColumn.AllowEdit = False
        Me.colBilNaPaletach.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBilNaPaletach.DisplayFormat.FormatString = "n3"
        '
        'colBilZostava
        '
        Me.colBilZostava.Name = "colBilZostava"
        Me.colBilZostava.FieldName = "Zostava"
        Me.colBilZostava.Caption = "Zostáva rozdeliť"
        Me.colBilZostava.Visible = True
        Me.colBilZostava.VisibleIndex = 4
        Me.colBilZostava.Width = 130
        Me.colBilZostava.OptionsColumn.AllowEdit = False
        Me.colBilZostava.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBilZostava.DisplayFormat.FormatString = "n3"
        '
        'colBilMJ
        '
        Me.colBilMJ.Name = "colBilMJ"
        Me.colBilMJ.FieldName = "MJ"
        Me.colBilMJ.Caption = "MJ"
        Me.colBilMJ.Visible = True
        Me.colBilMJ.VisibleIndex = 5
        Me.colBilMJ.Width = 50
        Me.colBilMJ.OptionsColumn.AllowEdit = False
        Me.colStav.OptionsColumn.AllowEdit = False
        Me.colObal.OptionsColumn.AllowEdit = False
        Me.colCislo.OptionsColumn.AllowEdit = False
        Me.colPopis.OptionsColumn.AllowEdit = False
        Me.colMJ.OptionsColumn.AllowEdit = False
        Me.colStav.Width = 120
        Me.colObal.Width = 160
        Me.colPopis.Width = 200
        Me.colMnozstvo.Width = 90
        Me.colMJ.Width = 45
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1100, 546)
        Me.Root.TextVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcSumar, Me.lcMiesat, Me.lcPrazdne, Me.lcNepridavatObaly, Me.lcDorovnat, Me.lcPridatPaletu, Me.lcOdobratPaletu, Me.lcPridatZostatok, Me.lcOdstranit, Me.EmptySpaceItemUpravy, Me.lcNavrh, Me.lcBilancia, Me.lcSpravy, Me.lcObnovit, Me.EmptySpaceItemTlacidla, Me.lcPotvrdit, Me.lcZrusit})
        '
        'lcSumar
        '
        Me.lcSumar.Control = Me.BMemoEditSumar
        Me.lcSumar.Name = "lcSumar"
        Me.lcSumar.TextVisible = False
        Me.lcSumar.Location = New System.Drawing.Point(0, 0)
        Me.lcSumar.Size = New System.Drawing.Size(548, 28)
        Me.lcSumar.MaxSize = New System.Drawing.Size(0, 28)
        Me.lcSumar.MinSize = New System.Drawing.Size(80, 28)
        Me.lcSumar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcSpravy
        '
        Me.lcSpravy.Control = Me.BMemoEditSpravy
        Me.lcSpravy.Name = "lcSpravy"
        Me.lcSpravy.TextVisible = False
        Me.lcSpravy.Location = New System.Drawing.Point(548, 0)
        Me.lcSpravy.Size = New System.Drawing.Size(528, 28)
        Me.lcSpravy.MaxSize = New System.Drawing.Size(0, 28)
        Me.lcSpravy.MinSize = New System.Drawing.Size(80, 28)
        Me.lcSpravy.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcMiesat
        '
        Me.lcMiesat.Control = Me.BCheckEditMiesat
        Me.lcMiesat.Name = "lcMiesat"
        Me.lcMiesat.TextVisible = False
        Me.lcMiesat.Location = New System.Drawing.Point(0, 28)
        Me.lcMiesat.Size = New System.Drawing.Size(210, 28)
        Me.lcMiesat.MaxSize = New System.Drawing.Size(0, 28)
        Me.lcMiesat.MinSize = New System.Drawing.Size(80, 28)
        Me.lcMiesat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcPrazdne
        '
        Me.lcPrazdne.Control = Me.BCheckEditPrazdne
        Me.lcPrazdne.Name = "lcPrazdne"
        Me.lcPrazdne.TextVisible = False
        Me.lcPrazdne.Location = New System.Drawing.Point(210, 28)
        Me.lcPrazdne.Size = New System.Drawing.Size(190, 28)
        Me.lcPrazdne.MaxSize = New System.Drawing.Size(0, 28)
        Me.lcPrazdne.MinSize = New System.Drawing.Size(80, 28)
        Me.lcPrazdne.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcDorovnat
        '
        Me.lcDorovnat.Control = Me.BSimpleButtonDorovnat
        Me.lcDorovnat.Name = "lcDorovnat"
        Me.lcDorovnat.TextVisible = False
        Me.lcDorovnat.Location = New System.Drawing.Point(660, 28)
        Me.lcDorovnat.Size = New System.Drawing.Size(416, 28)
        Me.lcDorovnat.MaxSize = New System.Drawing.Size(0, 28)
        Me.lcDorovnat.MinSize = New System.Drawing.Size(80, 28)
        Me.lcDorovnat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcPridatPaletu
        '
        Me.lcPridatPaletu.Control = Me.BSimpleButtonPridatPaletu
        Me.lcPridatPaletu.Name = "lcPridatPaletu"
        Me.lcPridatPaletu.TextVisible = False
        Me.lcPridatPaletu.Location = New System.Drawing.Point(0, 56)
        Me.lcPridatPaletu.Size = New System.Drawing.Size(148, 30)
        Me.lcPridatPaletu.MaxSize = New System.Drawing.Size(0, 30)
        Me.lcPridatPaletu.MinSize = New System.Drawing.Size(80, 30)
        Me.lcPridatPaletu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcOdobratPaletu
        '
        Me.lcOdobratPaletu.Control = Me.BSimpleButtonOdobratPaletu
        Me.lcOdobratPaletu.Name = "lcOdobratPaletu"
        Me.lcOdobratPaletu.TextVisible = False
        Me.lcOdobratPaletu.Location = New System.Drawing.Point(148, 56)
        Me.lcOdobratPaletu.Size = New System.Drawing.Size(148, 30)
        Me.lcOdobratPaletu.MaxSize = New System.Drawing.Size(0, 30)
        Me.lcOdobratPaletu.MinSize = New System.Drawing.Size(80, 30)
        Me.lcOdobratPaletu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcPridatZostatok
        '
        Me.lcPridatZostatok.Control = Me.BSimpleButtonPridatZostatok
        Me.lcPridatZostatok.Name = "lcPridatZostatok"
        Me.lcPridatZostatok.TextVisible = False
        Me.lcPridatZostatok.Location = New System.Drawing.Point(296, 56)
        Me.lcPridatZostatok.Size = New System.Drawing.Size(162, 30)
        Me.lcPridatZostatok.MaxSize = New System.Drawing.Size(0, 30)
        Me.lcPridatZostatok.MinSize = New System.Drawing.Size(80, 30)
        Me.lcPridatZostatok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcOdstranit
        '
        Me.lcOdstranit.Control = Me.BSimpleButtonOdstranit
        Me.lcOdstranit.Name = "lcOdstranit"
        Me.lcOdstranit.TextVisible = False
        Me.lcOdstranit.Location = New System.Drawing.Point(458, 56)
        Me.lcOdstranit.Size = New System.Drawing.Size(162, 30)
        Me.lcOdstranit.MaxSize = New System.Drawing.Size(0, 30)
        Me.lcOdstranit.MinSize = New System.Drawing.Size(80, 30)
        Me.lcOdstranit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcNepridavatObaly
        '
        Me.lcNepridavatObaly.Control = Me.BCheckEditNepridavatObaly
        Me.lcNepridavatObaly.Name = "lcNepridavatObaly"
        Me.lcNepridavatObaly.TextVisible = False
        Me.lcNepridavatObaly.Location = New System.Drawing.Point(400, 28)
        Me.lcNepridavatObaly.Size = New System.Drawing.Size(260, 28)
        Me.lcNepridavatObaly.MaxSize = New System.Drawing.Size(0, 28)
        Me.lcNepridavatObaly.MinSize = New System.Drawing.Size(240, 28)
        Me.lcNepridavatObaly.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItemUpravy
        '
        Me.EmptySpaceItemUpravy.AllowHotTrack = False
        Me.EmptySpaceItemUpravy.Name = "EmptySpaceItemUpravy"
        Me.EmptySpaceItemUpravy.TextVisible = False
        Me.EmptySpaceItemUpravy.Location = New System.Drawing.Point(620, 56)
        Me.EmptySpaceItemUpravy.Size = New System.Drawing.Size(456, 30)
        Me.EmptySpaceItemUpravy.MaxSize = New System.Drawing.Size(0, 30)
        Me.EmptySpaceItemUpravy.MinSize = New System.Drawing.Size(80, 30)
        Me.EmptySpaceItemUpravy.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcNavrh
        '
        Me.lcNavrh.Control = Me.BGridControlNavrh
        Me.lcNavrh.Name = "lcNavrh"
        Me.lcNavrh.TextVisible = False
        Me.lcNavrh.Location = New System.Drawing.Point(0, 86)
        Me.lcNavrh.Size = New System.Drawing.Size(1076, 252)
        Me.lcNavrh.MaxSize = New System.Drawing.Size(0, 252)
        Me.lcNavrh.MinSize = New System.Drawing.Size(80, 252)
        Me.lcNavrh.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcBilancia
        '
        Me.lcBilancia.Control = Me.BGridControlBilancia
        Me.lcBilancia.Name = "lcBilancia"
        Me.lcBilancia.TextVisible = True
        Me.lcBilancia.Location = New System.Drawing.Point(0, 338)
        Me.lcBilancia.Size = New System.Drawing.Size(1076, 148)
        Me.lcBilancia.MaxSize = New System.Drawing.Size(0, 148)
        Me.lcBilancia.MinSize = New System.Drawing.Size(80, 148)
        Me.lcBilancia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcBilancia.TextLocation = DevExpress.Utils.Locations.Left
        Me.lcBilancia.Text = "Bilancia výrobkov"
        '
        'EmptySpaceItemTlacidla
        '
        Me.EmptySpaceItemTlacidla.AllowHotTrack = False
        Me.EmptySpaceItemTlacidla.Name = "EmptySpaceItemTlacidla"
        Me.EmptySpaceItemTlacidla.TextVisible = False
        Me.EmptySpaceItemTlacidla.Location = New System.Drawing.Point(0, 486)
        Me.EmptySpaceItemTlacidla.Size = New System.Drawing.Size(552, 36)
        Me.EmptySpaceItemTlacidla.MaxSize = New System.Drawing.Size(0, 36)
        Me.EmptySpaceItemTlacidla.MinSize = New System.Drawing.Size(80, 36)
        Me.EmptySpaceItemTlacidla.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcPotvrdit
        '
        Me.lcPotvrdit.Control = Me.BSimpleButtonPotvrdit
        Me.lcPotvrdit.Name = "lcPotvrdit"
        Me.lcPotvrdit.TextVisible = False
        Me.lcPotvrdit.Location = New System.Drawing.Point(552, 486)
        Me.lcPotvrdit.Size = New System.Drawing.Size(220, 36)
        Me.lcPotvrdit.MaxSize = New System.Drawing.Size(0, 36)
        Me.lcPotvrdit.MinSize = New System.Drawing.Size(80, 36)
        Me.lcPotvrdit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcObnovit
        '
        Me.lcObnovit.Control = Me.BSimpleButtonObnovit
        Me.lcObnovit.Name = "lcObnovit"
        Me.lcObnovit.TextVisible = False
        Me.lcObnovit.Location = New System.Drawing.Point(772, 486)
        Me.lcObnovit.Size = New System.Drawing.Size(152, 36)
        Me.lcObnovit.MaxSize = New System.Drawing.Size(0, 36)
        Me.lcObnovit.MinSize = New System.Drawing.Size(80, 36)
        Me.lcObnovit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcZrusit
        '
        Me.lcZrusit.Control = Me.BSimpleButtonZrusit
        Me.lcZrusit.Name = "lcZrusit"
        Me.lcZrusit.TextVisible = False
        Me.lcZrusit.Location = New System.Drawing.Point(924, 486)
        Me.lcZrusit.Size = New System.Drawing.Size(152, 36)
        Me.lcZrusit.MaxSize = New System.Drawing.Size(0, 36)
        Me.lcZrusit.MinSize = New System.Drawing.Size(80, 36)
        Me.lcZrusit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'FormGenerovaniePaliet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 546)
        Me.MinimumSize = New System.Drawing.Size(960, 578)
        Me.Controls.Add(Me.BLayoutControlNavrh)
        Me.AcceptButton = Me.BSimpleButtonPotvrdit
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.Name = "FormGenerovaniePaliet"
        Me.NoRestoreSaveFormPosition = True
        Me.Text = "Generovanie paliet – návrh obsahu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ShowInTaskbar = False
        Me.MinimizeBox = False
        CType(Me.BLayoutControlNavrh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridControlNavrh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewNavrh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcSumar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcMiesat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPrazdne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcNavrh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcSpravy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcObnovit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPotvrdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemTlacidla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditSumar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMiesat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrazdne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepridavatObaly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcNepridavatObaly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridControlBilancia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewBilancia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcDorovnat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPridatPaletu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPridatZostatok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcOdstranit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBilancia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemUpravy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcOdobratPaletu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlNavrh.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents BLayoutControlNavrh As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BGridViewNavrh As Fw.Win.bGridView
    Friend WithEvents BMemoEditSumar As Fw.Win.bMemoEdit
    Friend WithEvents BCheckEditMiesat As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPrazdne As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNepridavatObaly As Fw.Win.bCheckEdit
    Friend WithEvents lcNepridavatObaly As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridControlNavrh As Fw.Win.bGridControl
    Friend WithEvents BMemoEditSpravy As Fw.Win.bMemoEdit
    Friend WithEvents BSimpleButtonObnovit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonPotvrdit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents lcSumar As Fw.Win.bLayoutControlItem
    Friend WithEvents lcMiesat As Fw.Win.bLayoutControlItem
    Friend WithEvents lcPrazdne As Fw.Win.bLayoutControlItem
    Friend WithEvents lcNavrh As Fw.Win.bLayoutControlItem
    Friend WithEvents lcSpravy As Fw.Win.bLayoutControlItem
    Friend WithEvents lcObnovit As Fw.Win.bLayoutControlItem
    Friend WithEvents lcPotvrdit As Fw.Win.bLayoutControlItem
    Friend WithEvents lcZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItemTlacidla As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colPaleta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStav As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colObal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCislo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPopis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMnozstvo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMJ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BSimpleButtonDorovnat As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOdobratPaletu As Fw.Win.bSimpleButton
    Friend WithEvents lcOdobratPaletu As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPridatPaletu As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonPridatZostatok As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOdstranit As Fw.Win.bSimpleButton
    Friend WithEvents BGridControlBilancia As Fw.Win.bGridControl
    Friend WithEvents BGridViewBilancia As Fw.Win.bGridView
    Friend WithEvents RepositoryItemMnozstvo As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colVyuzitie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBilCislo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBilPopis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBilNaDoklade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBilNaPaletach As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBilZostava As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBilMJ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lcDorovnat As Fw.Win.bLayoutControlItem
    Friend WithEvents lcPridatPaletu As Fw.Win.bLayoutControlItem
    Friend WithEvents lcPridatZostatok As Fw.Win.bLayoutControlItem
    Friend WithEvents lcOdstranit As Fw.Win.bLayoutControlItem
    Friend WithEvents lcBilancia As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItemUpravy As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
