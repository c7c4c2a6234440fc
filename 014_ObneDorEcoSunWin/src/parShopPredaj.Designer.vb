<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parShopPredaj
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopPredaj))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitKatalogoveCislo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZadavatCelkovuHodnotuPolozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFenrevelDisplay = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditRiadkyOddelovac = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditVyzadovatPredavaca = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPredajNadDisponStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditDoklad202 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditVyzadovatIdentifikator = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOtvoreneStoly = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditMnozstvoDesatiny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditPokladna = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditTlacitNazov3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitNazov2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditPredajNadOkamStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditStorno = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditTlacit = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditCenaDesatiny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditVyziadatCenuMimoEAN = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVyziadatMnozstvoMimoEAN = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVypnutVydat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditLimitCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditLimitMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditSkladPredvoleny = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditVyziadatCenu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVyziadatMnozstvo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditPredajnaCena = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditKumulovatPolozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVyziadatMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCenu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSkladPredvoleny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemLimitMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemLimitCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKumulovatPolozky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCenuMimoEAN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyziadatMnozstvoMimoEAN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemPredaj = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemTlac = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTlacit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPredajnaCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCenaDesatiny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemStorno = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitNazov2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitNazov3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemOasis = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemPokladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMnozstvoDesatiny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPredajNadOkamStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOtvoreneStoly = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDoklad202 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPredajNadDisponStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVypnutVydat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVyzadovatIdentifikator = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVyzadovatPredavaca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemRiadkyOddelovac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemFenrevelDisplay = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZadavatCelkovuHodnotuPolozky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTlacitKatalogoveCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitKatalogoveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZadavatCelkovuHodnotuPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFenrevelDisplay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditRiadkyOddelovac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVyzadovatPredavaca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPredajNadDisponStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDoklad202.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyzadovatIdentifikator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOtvoreneStoly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditMnozstvoDesatiny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPredajNadOkamStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStorno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTlacit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCenaDesatiny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyziadatCenuMimoEAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyziadatMnozstvoMimoEAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVypnutVydat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditLimitCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditLimitMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSkladPredvoleny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyziadatCenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyziadatMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPredajnaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKumulovatPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyziadatMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSkladPredvoleny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemLimitMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemLimitCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKumulovatPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCenuMimoEAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyziadatMnozstvoMimoEAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPredaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemTlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPredajnaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCenaDesatiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStorno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitNazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitNazov3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemOasis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPokladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMnozstvoDesatiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPredajNadOkamStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOtvoreneStoly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDoklad202, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPredajNadDisponStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVypnutVydat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyzadovatIdentifikator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyzadovatPredavaca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRiadkyOddelovac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFenrevelDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZadavatCelkovuHodnotuPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTlacitKatalogoveCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditTlacitKatalogoveCislo)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditZadavatCelkovuHodnotuPolozky)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditFenrevelDisplay)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditRiadkyOddelovac)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditVyzadovatPredavaca)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditPredajNadDisponStav)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditDoklad202)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVyzadovatIdentifikator)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditOtvoreneStoly)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditMnozstvoDesatiny)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPokladna)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditTlacitNazov3)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditTlacitNazov2)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditPredajNadOkamStav)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditStorno)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditTlacit)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditCenaDesatiny)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVyziadatCenuMimoEAN)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVyziadatMnozstvoMimoEAN)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVypnutVydat)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditLimitCena)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditLimitMnozstvo)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditSkladPredvoleny)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVyziadatCenu)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVyziadatMnozstvo)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditPredajnaCena)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditKumulovatPolozky)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1166, 167, 591, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno
        '
        Me.BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.EnterIndex = 0
        Me.BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.EnterStop = False
        Me.BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno, "BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno")
        Me.BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.Name = "BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno"
        Me.BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.Properties.Caption = resources.GetString("BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.Properties.Caption")
        Me.BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditTlacitKatalogoveCislo
        '
        Me.BCheckEditTlacitKatalogoveCislo.EnterIndex = 0
        Me.BCheckEditTlacitKatalogoveCislo.EnterStop = False
        Me.BCheckEditTlacitKatalogoveCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitKatalogoveCislo, "BCheckEditTlacitKatalogoveCislo")
        Me.BCheckEditTlacitKatalogoveCislo.Name = "BCheckEditTlacitKatalogoveCislo"
        Me.BCheckEditTlacitKatalogoveCislo.Properties.Caption = resources.GetString("BCheckEditTlacitKatalogoveCislo.Properties.Caption")
        Me.BCheckEditTlacitKatalogoveCislo.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditZadavatCelkovuHodnotuPolozky
        '
        Me.BCheckEditZadavatCelkovuHodnotuPolozky.EnterIndex = 0
        Me.BCheckEditZadavatCelkovuHodnotuPolozky.EnterStop = False
        Me.BCheckEditZadavatCelkovuHodnotuPolozky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZadavatCelkovuHodnotuPolozky, "BCheckEditZadavatCelkovuHodnotuPolozky")
        Me.BCheckEditZadavatCelkovuHodnotuPolozky.Name = "BCheckEditZadavatCelkovuHodnotuPolozky"
        Me.BCheckEditZadavatCelkovuHodnotuPolozky.Properties.Caption = resources.GetString("BCheckEditZadavatCelkovuHodnotuPolozky.Properties.Caption")
        Me.BCheckEditZadavatCelkovuHodnotuPolozky.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditFenrevelDisplay
        '
        Me.BCheckEditFenrevelDisplay.EnterIndex = 0
        Me.BCheckEditFenrevelDisplay.EnterStop = False
        Me.BCheckEditFenrevelDisplay.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFenrevelDisplay, "BCheckEditFenrevelDisplay")
        Me.BCheckEditFenrevelDisplay.Name = "BCheckEditFenrevelDisplay"
        Me.BCheckEditFenrevelDisplay.Properties.Caption = resources.GetString("BCheckEditFenrevelDisplay.Properties.Caption")
        Me.BCheckEditFenrevelDisplay.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditRiadkyOddelovac
        '
        Me.BImageComboBoxEditRiadkyOddelovac.EnterIndex = 0
        Me.BImageComboBoxEditRiadkyOddelovac.EnterStop = False
        Me.BImageComboBoxEditRiadkyOddelovac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditRiadkyOddelovac, "BImageComboBoxEditRiadkyOddelovac")
        Me.BImageComboBoxEditRiadkyOddelovac.Name = "BImageComboBoxEditRiadkyOddelovac"
        Me.BImageComboBoxEditRiadkyOddelovac.NoUpAndDown = True
        Me.BImageComboBoxEditRiadkyOddelovac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditRiadkyOddelovac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditRiadkyOddelovac.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditVyzadovatPredavaca
        '
        Me.BImageComboBoxEditVyzadovatPredavaca.EnterIndex = 0
        Me.BImageComboBoxEditVyzadovatPredavaca.EnterStop = False
        Me.BImageComboBoxEditVyzadovatPredavaca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditVyzadovatPredavaca, "BImageComboBoxEditVyzadovatPredavaca")
        Me.BImageComboBoxEditVyzadovatPredavaca.Name = "BImageComboBoxEditVyzadovatPredavaca"
        Me.BImageComboBoxEditVyzadovatPredavaca.NoUpAndDown = True
        Me.BImageComboBoxEditVyzadovatPredavaca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditVyzadovatPredavaca.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditVyzadovatPredavaca.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditPredajNadDisponStav
        '
        Me.BImageComboBoxEditPredajNadDisponStav.EnterIndex = 0
        Me.BImageComboBoxEditPredajNadDisponStav.EnterStop = False
        Me.BImageComboBoxEditPredajNadDisponStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPredajNadDisponStav, "BImageComboBoxEditPredajNadDisponStav")
        Me.BImageComboBoxEditPredajNadDisponStav.Name = "BImageComboBoxEditPredajNadDisponStav"
        Me.BImageComboBoxEditPredajNadDisponStav.NoUpAndDown = True
        Me.BImageComboBoxEditPredajNadDisponStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPredajNadDisponStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPredajNadDisponStav.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditDoklad202
        '
        Me.BImageComboBoxEditDoklad202.EnterIndex = 0
        Me.BImageComboBoxEditDoklad202.EnterStop = False
        Me.BImageComboBoxEditDoklad202.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditDoklad202, "BImageComboBoxEditDoklad202")
        Me.BImageComboBoxEditDoklad202.Name = "BImageComboBoxEditDoklad202"
        Me.BImageComboBoxEditDoklad202.NoUpAndDown = True
        Me.BImageComboBoxEditDoklad202.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditDoklad202.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditDoklad202.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditVyzadovatIdentifikator
        '
        Me.BCheckEditVyzadovatIdentifikator.EnterIndex = 0
        Me.BCheckEditVyzadovatIdentifikator.EnterStop = False
        Me.BCheckEditVyzadovatIdentifikator.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyzadovatIdentifikator, "BCheckEditVyzadovatIdentifikator")
        Me.BCheckEditVyzadovatIdentifikator.Name = "BCheckEditVyzadovatIdentifikator"
        Me.BCheckEditVyzadovatIdentifikator.Properties.Caption = resources.GetString("BCheckEditVyzadovatIdentifikator.Properties.Caption")
        Me.BCheckEditVyzadovatIdentifikator.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditOtvoreneStoly
        '
        Me.BCheckEditOtvoreneStoly.EnterIndex = 0
        Me.BCheckEditOtvoreneStoly.EnterStop = False
        Me.BCheckEditOtvoreneStoly.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOtvoreneStoly, "BCheckEditOtvoreneStoly")
        Me.BCheckEditOtvoreneStoly.Name = "BCheckEditOtvoreneStoly"
        Me.BCheckEditOtvoreneStoly.Properties.Caption = resources.GetString("BCheckEditOtvoreneStoly.Properties.Caption")
        Me.BCheckEditOtvoreneStoly.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditMnozstvoDesatiny
        '
        Me.BImageComboBoxEditMnozstvoDesatiny.EnterIndex = 0
        Me.BImageComboBoxEditMnozstvoDesatiny.EnterStop = False
        Me.BImageComboBoxEditMnozstvoDesatiny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditMnozstvoDesatiny, "BImageComboBoxEditMnozstvoDesatiny")
        Me.BImageComboBoxEditMnozstvoDesatiny.Name = "BImageComboBoxEditMnozstvoDesatiny"
        Me.BImageComboBoxEditMnozstvoDesatiny.NoUpAndDown = True
        Me.BImageComboBoxEditMnozstvoDesatiny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditMnozstvoDesatiny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditMnozstvoDesatiny.StyleController = Me.BLayoutControlMain
        '
        'BLookUpEditPokladna
        '
        Me.BLookUpEditPokladna.DajLenPrezeranie = False
        Me.BLookUpEditPokladna.EditValueObject = Nothing
        Me.BLookUpEditPokladna.EnterIndex = 0
        Me.BLookUpEditPokladna.EnterStop = False
        Me.BLookUpEditPokladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPokladna, "BLookUpEditPokladna")
        Me.BLookUpEditPokladna.Name = "BLookUpEditPokladna"
        Me.BLookUpEditPokladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPokladna.NoUpAndDown = True
        Me.BLookUpEditPokladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPokladna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPokladna.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPokladna.VypniTriBodkyTlacitka = False
        '
        'BCheckEditTlacitNazov3
        '
        Me.BCheckEditTlacitNazov3.EnterIndex = 0
        Me.BCheckEditTlacitNazov3.EnterStop = False
        Me.BCheckEditTlacitNazov3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitNazov3, "BCheckEditTlacitNazov3")
        Me.BCheckEditTlacitNazov3.Name = "BCheckEditTlacitNazov3"
        Me.BCheckEditTlacitNazov3.Properties.Caption = resources.GetString("BCheckEditTlacitNazov3.Properties.Caption")
        Me.BCheckEditTlacitNazov3.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditTlacitNazov2
        '
        Me.BCheckEditTlacitNazov2.EnterIndex = 0
        Me.BCheckEditTlacitNazov2.EnterStop = False
        Me.BCheckEditTlacitNazov2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitNazov2, "BCheckEditTlacitNazov2")
        Me.BCheckEditTlacitNazov2.Name = "BCheckEditTlacitNazov2"
        Me.BCheckEditTlacitNazov2.Properties.Caption = resources.GetString("BCheckEditTlacitNazov2.Properties.Caption")
        Me.BCheckEditTlacitNazov2.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditPredajNadOkamStav
        '
        Me.BImageComboBoxEditPredajNadOkamStav.EnterIndex = 0
        Me.BImageComboBoxEditPredajNadOkamStav.EnterStop = False
        Me.BImageComboBoxEditPredajNadOkamStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPredajNadOkamStav, "BImageComboBoxEditPredajNadOkamStav")
        Me.BImageComboBoxEditPredajNadOkamStav.Name = "BImageComboBoxEditPredajNadOkamStav"
        Me.BImageComboBoxEditPredajNadOkamStav.NoUpAndDown = True
        Me.BImageComboBoxEditPredajNadOkamStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPredajNadOkamStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPredajNadOkamStav.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditStorno
        '
        Me.BCheckEditStorno.EnterIndex = 0
        Me.BCheckEditStorno.EnterStop = False
        Me.BCheckEditStorno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditStorno, "BCheckEditStorno")
        Me.BCheckEditStorno.Name = "BCheckEditStorno"
        Me.BCheckEditStorno.Properties.Caption = resources.GetString("BCheckEditStorno.Properties.Caption")
        Me.BCheckEditStorno.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditTlacit
        '
        Me.BImageComboBoxEditTlacit.EnterIndex = 0
        Me.BImageComboBoxEditTlacit.EnterStop = False
        Me.BImageComboBoxEditTlacit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTlacit, "BImageComboBoxEditTlacit")
        Me.BImageComboBoxEditTlacit.Name = "BImageComboBoxEditTlacit"
        Me.BImageComboBoxEditTlacit.NoUpAndDown = True
        Me.BImageComboBoxEditTlacit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTlacit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTlacit.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditCenaDesatiny
        '
        Me.BImageComboBoxEditCenaDesatiny.EnterIndex = 0
        Me.BImageComboBoxEditCenaDesatiny.EnterStop = False
        Me.BImageComboBoxEditCenaDesatiny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditCenaDesatiny, "BImageComboBoxEditCenaDesatiny")
        Me.BImageComboBoxEditCenaDesatiny.Name = "BImageComboBoxEditCenaDesatiny"
        Me.BImageComboBoxEditCenaDesatiny.NoUpAndDown = True
        Me.BImageComboBoxEditCenaDesatiny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditCenaDesatiny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditCenaDesatiny.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditVyziadatCenuMimoEAN
        '
        Me.BCheckEditVyziadatCenuMimoEAN.EnterIndex = 0
        Me.BCheckEditVyziadatCenuMimoEAN.EnterStop = False
        Me.BCheckEditVyziadatCenuMimoEAN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyziadatCenuMimoEAN, "BCheckEditVyziadatCenuMimoEAN")
        Me.BCheckEditVyziadatCenuMimoEAN.Name = "BCheckEditVyziadatCenuMimoEAN"
        Me.BCheckEditVyziadatCenuMimoEAN.Properties.Caption = resources.GetString("BCheckEditVyziadatCenuMimoEAN.Properties.Caption")
        Me.BCheckEditVyziadatCenuMimoEAN.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditVyziadatMnozstvoMimoEAN
        '
        Me.BCheckEditVyziadatMnozstvoMimoEAN.EnterIndex = 0
        Me.BCheckEditVyziadatMnozstvoMimoEAN.EnterStop = False
        Me.BCheckEditVyziadatMnozstvoMimoEAN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyziadatMnozstvoMimoEAN, "BCheckEditVyziadatMnozstvoMimoEAN")
        Me.BCheckEditVyziadatMnozstvoMimoEAN.Name = "BCheckEditVyziadatMnozstvoMimoEAN"
        Me.BCheckEditVyziadatMnozstvoMimoEAN.Properties.Caption = resources.GetString("BCheckEditVyziadatMnozstvoMimoEAN.Properties.Caption")
        Me.BCheckEditVyziadatMnozstvoMimoEAN.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditVypnutVydat
        '
        Me.BCheckEditVypnutVydat.EnterIndex = 0
        Me.BCheckEditVypnutVydat.EnterStop = False
        Me.BCheckEditVypnutVydat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVypnutVydat, "BCheckEditVypnutVydat")
        Me.BCheckEditVypnutVydat.Name = "BCheckEditVypnutVydat"
        Me.BCheckEditVypnutVydat.Properties.Caption = resources.GetString("BCheckEditVypnutVydat.Properties.Caption")
        Me.BCheckEditVypnutVydat.StyleController = Me.BLayoutControlMain
        '
        'BCalcEditLimitCena
        '
        Me.BCalcEditLimitCena.EnterIndex = 0
        Me.BCalcEditLimitCena.EnterStop = False
        Me.BCalcEditLimitCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditLimitCena, "BCalcEditLimitCena")
        Me.BCalcEditLimitCena.Name = "BCalcEditLimitCena"
        Me.BCalcEditLimitCena.NemenitDisabledColor = False
        Me.BCalcEditLimitCena.NezobrazovatKalkulacku = True
        Me.BCalcEditLimitCena.NezobrazovatNulu = False
        Me.BCalcEditLimitCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditLimitCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditLimitCena.StyleController = Me.BLayoutControlMain
        Me.BCalcEditLimitCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditLimitMnozstvo
        '
        Me.BCalcEditLimitMnozstvo.EnterIndex = 0
        Me.BCalcEditLimitMnozstvo.EnterStop = False
        Me.BCalcEditLimitMnozstvo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditLimitMnozstvo, "BCalcEditLimitMnozstvo")
        Me.BCalcEditLimitMnozstvo.Name = "BCalcEditLimitMnozstvo"
        Me.BCalcEditLimitMnozstvo.NemenitDisabledColor = False
        Me.BCalcEditLimitMnozstvo.NezobrazovatKalkulacku = True
        Me.BCalcEditLimitMnozstvo.NezobrazovatNulu = False
        Me.BCalcEditLimitMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditLimitMnozstvo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditLimitMnozstvo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditLimitMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditSkladPredvoleny
        '
        Me.BLookUpEditSkladPredvoleny.DajLenPrezeranie = False
        Me.BLookUpEditSkladPredvoleny.EditValueObject = Nothing
        Me.BLookUpEditSkladPredvoleny.EnterIndex = 0
        Me.BLookUpEditSkladPredvoleny.EnterStop = False
        Me.BLookUpEditSkladPredvoleny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSkladPredvoleny, "BLookUpEditSkladPredvoleny")
        Me.BLookUpEditSkladPredvoleny.Name = "BLookUpEditSkladPredvoleny"
        Me.BLookUpEditSkladPredvoleny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSkladPredvoleny.NoUpAndDown = True
        Me.BLookUpEditSkladPredvoleny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSkladPredvoleny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSkladPredvoleny.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSkladPredvoleny.VypniTriBodkyTlacitka = False
        '
        'BCheckEditVyziadatCenu
        '
        Me.BCheckEditVyziadatCenu.EnterIndex = 0
        Me.BCheckEditVyziadatCenu.EnterStop = False
        Me.BCheckEditVyziadatCenu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyziadatCenu, "BCheckEditVyziadatCenu")
        Me.BCheckEditVyziadatCenu.Name = "BCheckEditVyziadatCenu"
        Me.BCheckEditVyziadatCenu.Properties.Caption = resources.GetString("BCheckEditVyziadatCenu.Properties.Caption")
        Me.BCheckEditVyziadatCenu.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditVyziadatMnozstvo
        '
        Me.BCheckEditVyziadatMnozstvo.EnterIndex = 0
        Me.BCheckEditVyziadatMnozstvo.EnterStop = False
        Me.BCheckEditVyziadatMnozstvo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyziadatMnozstvo, "BCheckEditVyziadatMnozstvo")
        Me.BCheckEditVyziadatMnozstvo.Name = "BCheckEditVyziadatMnozstvo"
        Me.BCheckEditVyziadatMnozstvo.Properties.Caption = resources.GetString("BCheckEditVyziadatMnozstvo.Properties.Caption")
        Me.BCheckEditVyziadatMnozstvo.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditPredajnaCena
        '
        Me.BImageComboBoxEditPredajnaCena.EnterIndex = 0
        Me.BImageComboBoxEditPredajnaCena.EnterStop = False
        Me.BImageComboBoxEditPredajnaCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPredajnaCena, "BImageComboBoxEditPredajnaCena")
        Me.BImageComboBoxEditPredajnaCena.Name = "BImageComboBoxEditPredajnaCena"
        Me.BImageComboBoxEditPredajnaCena.NoUpAndDown = True
        Me.BImageComboBoxEditPredajnaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPredajnaCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPredajnaCena.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditKumulovatPolozky
        '
        Me.BCheckEditKumulovatPolozky.EnterIndex = 0
        Me.BCheckEditKumulovatPolozky.EnterStop = False
        Me.BCheckEditKumulovatPolozky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKumulovatPolozky, "BCheckEditKumulovatPolozky")
        Me.BCheckEditKumulovatPolozky.Name = "BCheckEditKumulovatPolozky"
        Me.BCheckEditKumulovatPolozky.Properties.Caption = resources.GetString("BCheckEditKumulovatPolozky.Properties.Caption")
        Me.BCheckEditKumulovatPolozky.StyleController = Me.BLayoutControlMain
        '
        'LayoutControlGroupMain
        '
        resources.ApplyResources(Me.LayoutControlGroupMain, "LayoutControlGroupMain")
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItemVyziadatMnozstvo, Me.LayoutControlItemCenu, Me.LayoutControlItemSkladPredvoleny, Me.LayoutControlItemLimitMnozstvo, Me.LayoutControlItemLimitCena, Me.LayoutControlItemKumulovatPolozky, Me.LayoutControlItemCenuMimoEAN, Me.LayoutControlItemVyziadatMnozstvoMimoEAN, Me.SimpleLabelItemZakladne, Me.SimpleLabelItemPredaj, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.SimpleLabelItemTlac, Me.EmptySpaceItem5, Me.BLayoutControlItemTlacit, Me.LayoutControlItemPredajnaCena, Me.BLayoutControlItemCenaDesatiny, Me.EmptySpaceItem6, Me.BLayoutControlItemStorno, Me.BLayoutControlItemTlacitNazov2, Me.BLayoutControlItemTlacitNazov3, Me.EmptySpaceItem7, Me.SimpleLabelItemOasis, Me.BLayoutControlItemPokladna, Me.BLayoutControlItemMnozstvoDesatiny, Me.BLayoutControlItemPredajNadOkamStav, Me.BLayoutControlItemOtvoreneStoly, Me.BLayoutControlItemDoklad202, Me.EmptySpaceItem11, Me.EmptySpaceItem9, Me.BLayoutControlItemPredajNadDisponStav, Me.LayoutControlItemVypnutVydat, Me.BLayoutControlItemVyzadovatIdentifikator, Me.BLayoutControlItemVyzadovatPredavaca, Me.EmptySpaceItem8, Me.BLayoutControlItemRiadkyOddelovac, Me.BLayoutControlItemFenrevelDisplay, Me.layZadavatCelkovuHodnotuPolozky, Me.layTlacitKatalogoveCislo, Me.layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(579, 560)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(348, 434)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(211, 48)
        '
        'LayoutControlItemVyziadatMnozstvo
        '
        Me.LayoutControlItemVyziadatMnozstvo.Control = Me.BCheckEditVyziadatMnozstvo
        Me.LayoutControlItemVyziadatMnozstvo.Location = New System.Drawing.Point(0, 287)
        Me.LayoutControlItemVyziadatMnozstvo.Name = "LayoutControlItemVyziadatMnozstvo"
        Me.LayoutControlItemVyziadatMnozstvo.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItemVyziadatMnozstvo.TextVisible = False
        '
        'LayoutControlItemCenu
        '
        Me.LayoutControlItemCenu.Control = Me.BCheckEditVyziadatCenu
        Me.LayoutControlItemCenu.Location = New System.Drawing.Point(0, 311)
        Me.LayoutControlItemCenu.MaxSize = New System.Drawing.Size(95, 24)
        Me.LayoutControlItemCenu.MinSize = New System.Drawing.Size(95, 24)
        Me.LayoutControlItemCenu.Name = "LayoutControlItemCenu"
        Me.LayoutControlItemCenu.Size = New System.Drawing.Size(95, 24)
        Me.LayoutControlItemCenu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemCenu.TextVisible = False
        '
        'LayoutControlItemSkladPredvoleny
        '
        Me.LayoutControlItemSkladPredvoleny.Control = Me.BLookUpEditSkladPredvoleny
        Me.LayoutControlItemSkladPredvoleny.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItemSkladPredvoleny.Name = "LayoutControlItemSkladPredvoleny"
        Me.LayoutControlItemSkladPredvoleny.Size = New System.Drawing.Size(279, 24)
        resources.ApplyResources(Me.LayoutControlItemSkladPredvoleny, "LayoutControlItemSkladPredvoleny")
        Me.LayoutControlItemSkladPredvoleny.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItemLimitMnozstvo
        '
        Me.LayoutControlItemLimitMnozstvo.Control = Me.BCalcEditLimitMnozstvo
        Me.LayoutControlItemLimitMnozstvo.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItemLimitMnozstvo.Name = "LayoutControlItemLimitMnozstvo"
        Me.LayoutControlItemLimitMnozstvo.Size = New System.Drawing.Size(279, 24)
        resources.ApplyResources(Me.LayoutControlItemLimitMnozstvo, "LayoutControlItemLimitMnozstvo")
        Me.LayoutControlItemLimitMnozstvo.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItemLimitCena
        '
        Me.LayoutControlItemLimitCena.Control = Me.BCalcEditLimitCena
        Me.LayoutControlItemLimitCena.Location = New System.Drawing.Point(289, 65)
        Me.LayoutControlItemLimitCena.Name = "LayoutControlItemLimitCena"
        Me.LayoutControlItemLimitCena.Size = New System.Drawing.Size(270, 24)
        resources.ApplyResources(Me.LayoutControlItemLimitCena, "LayoutControlItemLimitCena")
        Me.LayoutControlItemLimitCena.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItemKumulovatPolozky
        '
        Me.LayoutControlItemKumulovatPolozky.Control = Me.BCheckEditKumulovatPolozky
        Me.LayoutControlItemKumulovatPolozky.Location = New System.Drawing.Point(0, 335)
        Me.LayoutControlItemKumulovatPolozky.Name = "LayoutControlItemKumulovatPolozky"
        Me.LayoutControlItemKumulovatPolozky.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItemKumulovatPolozky.TextVisible = False
        '
        'LayoutControlItemCenuMimoEAN
        '
        Me.LayoutControlItemCenuMimoEAN.Control = Me.BCheckEditVyziadatCenuMimoEAN
        Me.LayoutControlItemCenuMimoEAN.Location = New System.Drawing.Point(289, 311)
        Me.LayoutControlItemCenuMimoEAN.Name = "LayoutControlItemCenuMimoEAN"
        Me.LayoutControlItemCenuMimoEAN.Size = New System.Drawing.Size(270, 24)
        Me.LayoutControlItemCenuMimoEAN.TextVisible = False
        '
        'LayoutControlItemVyziadatMnozstvoMimoEAN
        '
        Me.LayoutControlItemVyziadatMnozstvoMimoEAN.Control = Me.BCheckEditVyziadatMnozstvoMimoEAN
        Me.LayoutControlItemVyziadatMnozstvoMimoEAN.Location = New System.Drawing.Point(289, 287)
        Me.LayoutControlItemVyziadatMnozstvoMimoEAN.Name = "LayoutControlItemVyziadatMnozstvoMimoEAN"
        Me.LayoutControlItemVyziadatMnozstvoMimoEAN.Size = New System.Drawing.Size(270, 24)
        Me.LayoutControlItemVyziadatMnozstvoMimoEAN.TextVisible = False
        '
        'SimpleLabelItemZakladne
        '
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZakladne.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemZakladne.Name = "SimpleLabelItemZakladne"
        Me.SimpleLabelItemZakladne.Size = New System.Drawing.Size(559, 17)
        resources.ApplyResources(Me.SimpleLabelItemZakladne, "SimpleLabelItemZakladne")
        Me.SimpleLabelItemZakladne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemZakladne.TextSize = New System.Drawing.Size(118, 13)
        '
        'SimpleLabelItemPredaj
        '
        Me.SimpleLabelItemPredaj.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPredaj.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPredaj.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPredaj.Location = New System.Drawing.Point(0, 270)
        Me.SimpleLabelItemPredaj.Name = "SimpleLabelItemPredaj"
        Me.SimpleLabelItemPredaj.Size = New System.Drawing.Size(559, 17)
        resources.ApplyResources(Me.SimpleLabelItemPredaj, "SimpleLabelItemPredaj")
        Me.SimpleLabelItemPredaj.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPredaj.TextSize = New System.Drawing.Size(110, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 260)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(559, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(279, 17)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemTlac
        '
        Me.SimpleLabelItemTlac.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemTlac.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemTlac.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItemTlac, "SimpleLabelItemTlac")
        Me.SimpleLabelItemTlac.Location = New System.Drawing.Point(0, 123)
        Me.SimpleLabelItemTlac.Name = "SimpleLabelItemTlac"
        Me.SimpleLabelItemTlac.Size = New System.Drawing.Size(559, 17)
        Me.SimpleLabelItemTlac.TextSize = New System.Drawing.Size(134, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 113)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(559, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemTlacit
        '
        Me.BLayoutControlItemTlacit.Control = Me.BImageComboBoxEditTlacit
        Me.BLayoutControlItemTlacit.Location = New System.Drawing.Point(0, 140)
        Me.BLayoutControlItemTlacit.Name = "BLayoutControlItemTlacit"
        Me.BLayoutControlItemTlacit.Size = New System.Drawing.Size(279, 24)
        resources.ApplyResources(Me.BLayoutControlItemTlacit, "BLayoutControlItemTlacit")
        Me.BLayoutControlItemTlacit.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItemPredajnaCena
        '
        Me.LayoutControlItemPredajnaCena.Control = Me.BImageComboBoxEditPredajnaCena
        Me.LayoutControlItemPredajnaCena.Location = New System.Drawing.Point(289, 17)
        Me.LayoutControlItemPredajnaCena.Name = "LayoutControlItemPredajnaCena"
        Me.LayoutControlItemPredajnaCena.Size = New System.Drawing.Size(270, 24)
        resources.ApplyResources(Me.LayoutControlItemPredajnaCena, "LayoutControlItemPredajnaCena")
        Me.LayoutControlItemPredajnaCena.TextSize = New System.Drawing.Size(134, 13)
        '
        'BLayoutControlItemCenaDesatiny
        '
        Me.BLayoutControlItemCenaDesatiny.Control = Me.BImageComboBoxEditCenaDesatiny
        Me.BLayoutControlItemCenaDesatiny.Location = New System.Drawing.Point(289, 41)
        Me.BLayoutControlItemCenaDesatiny.Name = "BLayoutControlItemCenaDesatiny"
        Me.BLayoutControlItemCenaDesatiny.Size = New System.Drawing.Size(270, 24)
        resources.ApplyResources(Me.BLayoutControlItemCenaDesatiny, "BLayoutControlItemCenaDesatiny")
        Me.BLayoutControlItemCenaDesatiny.TextSize = New System.Drawing.Size(134, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(279, 140)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemStorno
        '
        Me.BLayoutControlItemStorno.Control = Me.BCheckEditStorno
        Me.BLayoutControlItemStorno.Location = New System.Drawing.Point(0, 236)
        Me.BLayoutControlItemStorno.Name = "BLayoutControlItemStorno"
        Me.BLayoutControlItemStorno.Size = New System.Drawing.Size(559, 24)
        Me.BLayoutControlItemStorno.TextVisible = False
        '
        'BLayoutControlItemTlacitNazov2
        '
        Me.BLayoutControlItemTlacitNazov2.Control = Me.BCheckEditTlacitNazov2
        Me.BLayoutControlItemTlacitNazov2.Location = New System.Drawing.Point(0, 164)
        Me.BLayoutControlItemTlacitNazov2.Name = "BLayoutControlItemTlacitNazov2"
        Me.BLayoutControlItemTlacitNazov2.Size = New System.Drawing.Size(559, 24)
        Me.BLayoutControlItemTlacitNazov2.TextVisible = False
        '
        'BLayoutControlItemTlacitNazov3
        '
        Me.BLayoutControlItemTlacitNazov3.Control = Me.BCheckEditTlacitNazov3
        Me.BLayoutControlItemTlacitNazov3.Location = New System.Drawing.Point(0, 188)
        Me.BLayoutControlItemTlacitNazov3.Name = "BLayoutControlItemTlacitNazov3"
        Me.BLayoutControlItemTlacitNazov3.Size = New System.Drawing.Size(559, 24)
        Me.BLayoutControlItemTlacitNazov3.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 407)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(559, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemOasis
        '
        Me.SimpleLabelItemOasis.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemOasis.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemOasis.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItemOasis, "SimpleLabelItemOasis")
        Me.SimpleLabelItemOasis.Location = New System.Drawing.Point(0, 417)
        Me.SimpleLabelItemOasis.Name = "SimpleLabelItemOasis"
        Me.SimpleLabelItemOasis.Size = New System.Drawing.Size(559, 17)
        Me.SimpleLabelItemOasis.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemOasis.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItemPokladna
        '
        Me.BLayoutControlItemPokladna.Control = Me.BLookUpEditPokladna
        Me.BLayoutControlItemPokladna.Location = New System.Drawing.Point(0, 434)
        Me.BLayoutControlItemPokladna.Name = "BLayoutControlItemPokladna"
        Me.BLayoutControlItemPokladna.Size = New System.Drawing.Size(338, 24)
        resources.ApplyResources(Me.BLayoutControlItemPokladna, "BLayoutControlItemPokladna")
        Me.BLayoutControlItemPokladna.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemPokladna.TextSize = New System.Drawing.Size(200, 13)
        Me.BLayoutControlItemPokladna.TextToControlDistance = 5
        '
        'BLayoutControlItemMnozstvoDesatiny
        '
        Me.BLayoutControlItemMnozstvoDesatiny.Control = Me.BImageComboBoxEditMnozstvoDesatiny
        Me.BLayoutControlItemMnozstvoDesatiny.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemMnozstvoDesatiny.Name = "BLayoutControlItemMnozstvoDesatiny"
        Me.BLayoutControlItemMnozstvoDesatiny.Size = New System.Drawing.Size(279, 24)
        resources.ApplyResources(Me.BLayoutControlItemMnozstvoDesatiny, "BLayoutControlItemMnozstvoDesatiny")
        Me.BLayoutControlItemMnozstvoDesatiny.TextSize = New System.Drawing.Size(134, 13)
        '
        'BLayoutControlItemPredajNadOkamStav
        '
        Me.BLayoutControlItemPredajNadOkamStav.Control = Me.BImageComboBoxEditPredajNadOkamStav
        Me.BLayoutControlItemPredajNadOkamStav.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItemPredajNadOkamStav.Name = "BLayoutControlItemPredajNadOkamStav"
        Me.BLayoutControlItemPredajNadOkamStav.Size = New System.Drawing.Size(279, 24)
        resources.ApplyResources(Me.BLayoutControlItemPredajNadOkamStav, "BLayoutControlItemPredajNadOkamStav")
        Me.BLayoutControlItemPredajNadOkamStav.TextSize = New System.Drawing.Size(134, 13)
        '
        'BLayoutControlItemOtvoreneStoly
        '
        Me.BLayoutControlItemOtvoreneStoly.Control = Me.BCheckEditOtvoreneStoly
        Me.BLayoutControlItemOtvoreneStoly.Location = New System.Drawing.Point(0, 359)
        Me.BLayoutControlItemOtvoreneStoly.Name = "BLayoutControlItemOtvoreneStoly"
        Me.BLayoutControlItemOtvoreneStoly.Size = New System.Drawing.Size(279, 24)
        Me.BLayoutControlItemOtvoreneStoly.TextVisible = False
        '
        'BLayoutControlItemDoklad202
        '
        Me.BLayoutControlItemDoklad202.Control = Me.BImageComboBoxEditDoklad202
        Me.BLayoutControlItemDoklad202.Location = New System.Drawing.Point(0, 458)
        Me.BLayoutControlItemDoklad202.Name = "BLayoutControlItemDoklad202"
        Me.BLayoutControlItemDoklad202.Size = New System.Drawing.Size(338, 24)
        resources.ApplyResources(Me.BLayoutControlItemDoklad202, "BLayoutControlItemDoklad202")
        Me.BLayoutControlItemDoklad202.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemDoklad202.TextSize = New System.Drawing.Size(200, 20)
        Me.BLayoutControlItemDoklad202.TextToControlDistance = 5
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 506)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(559, 34)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(338, 434)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemPredajNadDisponStav
        '
        Me.BLayoutControlItemPredajNadDisponStav.Control = Me.BImageComboBoxEditPredajNadDisponStav
        Me.BLayoutControlItemPredajNadDisponStav.Location = New System.Drawing.Point(289, 89)
        Me.BLayoutControlItemPredajNadDisponStav.Name = "BLayoutControlItemPredajNadDisponStav"
        Me.BLayoutControlItemPredajNadDisponStav.Size = New System.Drawing.Size(270, 24)
        resources.ApplyResources(Me.BLayoutControlItemPredajNadDisponStav, "BLayoutControlItemPredajNadDisponStav")
        Me.BLayoutControlItemPredajNadDisponStav.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItemVypnutVydat
        '
        Me.LayoutControlItemVypnutVydat.Control = Me.BCheckEditVypnutVydat
        Me.LayoutControlItemVypnutVydat.Location = New System.Drawing.Point(289, 335)
        Me.LayoutControlItemVypnutVydat.Name = "LayoutControlItemVypnutVydat"
        Me.LayoutControlItemVypnutVydat.Size = New System.Drawing.Size(270, 24)
        Me.LayoutControlItemVypnutVydat.TextVisible = False
        '
        'BLayoutControlItemVyzadovatIdentifikator
        '
        Me.BLayoutControlItemVyzadovatIdentifikator.Control = Me.BCheckEditVyzadovatIdentifikator
        Me.BLayoutControlItemVyzadovatIdentifikator.Location = New System.Drawing.Point(289, 359)
        Me.BLayoutControlItemVyzadovatIdentifikator.Name = "BLayoutControlItemVyzadovatIdentifikator"
        Me.BLayoutControlItemVyzadovatIdentifikator.Size = New System.Drawing.Size(270, 24)
        Me.BLayoutControlItemVyzadovatIdentifikator.TextVisible = False
        '
        'BLayoutControlItemVyzadovatPredavaca
        '
        Me.BLayoutControlItemVyzadovatPredavaca.Control = Me.BImageComboBoxEditVyzadovatPredavaca
        Me.BLayoutControlItemVyzadovatPredavaca.Location = New System.Drawing.Point(0, 383)
        Me.BLayoutControlItemVyzadovatPredavaca.Name = "BLayoutControlItemVyzadovatPredavaca"
        Me.BLayoutControlItemVyzadovatPredavaca.Size = New System.Drawing.Size(279, 24)
        resources.ApplyResources(Me.BLayoutControlItemVyzadovatPredavaca, "BLayoutControlItemVyzadovatPredavaca")
        Me.BLayoutControlItemVyzadovatPredavaca.TextSize = New System.Drawing.Size(134, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(279, 287)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemRiadkyOddelovac
        '
        Me.BLayoutControlItemRiadkyOddelovac.Control = Me.BImageComboBoxEditRiadkyOddelovac
        Me.BLayoutControlItemRiadkyOddelovac.Location = New System.Drawing.Point(289, 140)
        Me.BLayoutControlItemRiadkyOddelovac.Name = "BLayoutControlItemRiadkyOddelovac"
        Me.BLayoutControlItemRiadkyOddelovac.Size = New System.Drawing.Size(270, 24)
        resources.ApplyResources(Me.BLayoutControlItemRiadkyOddelovac, "BLayoutControlItemRiadkyOddelovac")
        Me.BLayoutControlItemRiadkyOddelovac.TextSize = New System.Drawing.Size(134, 13)
        '
        'BLayoutControlItemFenrevelDisplay
        '
        Me.BLayoutControlItemFenrevelDisplay.Control = Me.BCheckEditFenrevelDisplay
        Me.BLayoutControlItemFenrevelDisplay.Location = New System.Drawing.Point(0, 482)
        Me.BLayoutControlItemFenrevelDisplay.Name = "BLayoutControlItemFenrevelDisplay"
        Me.BLayoutControlItemFenrevelDisplay.Size = New System.Drawing.Size(559, 24)
        Me.BLayoutControlItemFenrevelDisplay.TextVisible = False
        '
        'layZadavatCelkovuHodnotuPolozky
        '
        Me.layZadavatCelkovuHodnotuPolozky.Control = Me.BCheckEditZadavatCelkovuHodnotuPolozky
        Me.layZadavatCelkovuHodnotuPolozky.Location = New System.Drawing.Point(289, 383)
        Me.layZadavatCelkovuHodnotuPolozky.Name = "layZadavatCelkovuHodnotuPolozky"
        Me.layZadavatCelkovuHodnotuPolozky.Size = New System.Drawing.Size(270, 24)
        resources.ApplyResources(Me.layZadavatCelkovuHodnotuPolozky, "layZadavatCelkovuHodnotuPolozky")
        Me.layZadavatCelkovuHodnotuPolozky.TextVisible = False
        '
        'layTlacitKatalogoveCislo
        '
        Me.layTlacitKatalogoveCislo.Control = Me.BCheckEditTlacitKatalogoveCislo
        Me.layTlacitKatalogoveCislo.Location = New System.Drawing.Point(0, 212)
        Me.layTlacitKatalogoveCislo.Name = "layTlacitKatalogoveCislo"
        Me.layTlacitKatalogoveCislo.Size = New System.Drawing.Size(559, 24)
        resources.ApplyResources(Me.layTlacitKatalogoveCislo, "layTlacitKatalogoveCislo")
        Me.layTlacitKatalogoveCislo.TextVisible = False
        '
        'layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno
        '
        Me.layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.Control = Me.BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno
        Me.layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.Location = New System.Drawing.Point(95, 311)
        Me.layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.Name = "layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno"
        Me.layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.Size = New System.Drawing.Size(184, 24)
        resources.ApplyResources(Me.layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno, "layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno")
        Me.layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.TextVisible = False
        '
        'parShopPredaj
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parShopPredaj"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitKatalogoveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZadavatCelkovuHodnotuPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFenrevelDisplay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditRiadkyOddelovac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditVyzadovatPredavaca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPredajNadDisponStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDoklad202.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyzadovatIdentifikator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOtvoreneStoly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditMnozstvoDesatiny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPredajNadOkamStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditStorno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTlacit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCenaDesatiny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyziadatCenuMimoEAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyziadatMnozstvoMimoEAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVypnutVydat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditLimitCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditLimitMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSkladPredvoleny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyziadatCenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyziadatMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPredajnaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKumulovatPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyziadatMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSkladPredvoleny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLimitMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLimitCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKumulovatPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCenuMimoEAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyziadatMnozstvoMimoEAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPredaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemTlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPredajnaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCenaDesatiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStorno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitNazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitNazov3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemOasis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPokladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMnozstvoDesatiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPredajNadOkamStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOtvoreneStoly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDoklad202, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPredajNadDisponStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVypnutVydat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyzadovatIdentifikator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyzadovatPredavaca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRiadkyOddelovac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFenrevelDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZadavatCelkovuHodnotuPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTlacitKatalogoveCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditKumulovatPolozky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemKumulovatPolozky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditPredajnaCena As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemPredajnaCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyziadatCenu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVyziadatMnozstvo As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemVyziadatMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCenu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSkladPredvoleny As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemSkladPredvoleny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditLimitCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditLimitMnozstvo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemLimitMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemLimitCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVypnutVydat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemVypnutVydat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyziadatMnozstvoMimoEAN As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemVyziadatMnozstvoMimoEAN As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyziadatCenuMimoEAN As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemCenuMimoEAN As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemZakladne As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemPredaj As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditCenaDesatiny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemCenaDesatiny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTlacit As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTlacit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditStorno As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemStorno As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPredajNadOkamStav As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemPredajNadOkamStav As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemTlac As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditTlacitNazov3 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditTlacitNazov2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemTlacitNazov2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlacitNazov3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPokladna As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemOasis As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemPokladna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditMnozstvoDesatiny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemMnozstvoDesatiny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditOtvoreneStoly As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemOtvoreneStoly As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyzadovatIdentifikator As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemVyzadovatIdentifikator As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDoklad202 As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemDoklad202 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditPredajNadDisponStav As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemPredajNadDisponStav As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditVyzadovatPredavaca As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemVyzadovatPredavaca As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditRiadkyOddelovac As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemRiadkyOddelovac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditFenrevelDisplay As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemFenrevelDisplay As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZadavatCelkovuHodnotuPolozky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layZadavatCelkovuHodnotuPolozky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitKatalogoveCislo As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layTlacitKatalogoveCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno As ObneDor.Fw.Win.bLayoutControlItem
End Class
