<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelLikvidacia
    Inherits ObneDor.Fw.Win.ContainerGridov

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelLikvidacia))
        Me.components = New System.ComponentModel.Container()
        Dim RepositoryItemSearchLookUpEdit3 As ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemCalcEdit1 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BRepositoryItemSearchLookupEditEnterVyber11 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber12 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber13 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber14 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber15 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber16 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber17 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber18 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.RepositoryItemSearchLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.RepositoryItemSearchLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.RepositoryItemSearchLookUpEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.RepositoryItemSearchLookUpEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.RepositoryItemSearchLookUpEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.RepositoryItemSearchLookUpEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.RepositoryItemSearchLookUpEdit11 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.RepositoryItemSearchLookUpEdit12 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.BLayoutControl1_Schvalovanie = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditDruhPohybu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloObjednavky = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabelSchvalovatelia = New ObneDor.Fw.Win.bLabel()
        Me.BTextEditPoznamkaEU = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonVyjadrenie = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditCiastka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditNeuhradzatFakturu = New ObneDor.Fw.Win.bCheckEdit()
        Me.UPanelPdf1 = New ObneDor.Fw.Win.uPanelPdf()
        Me.UPanelGridLikvidacnyList1 = New ObneDor.EcoSun.Win.uPanelGridLikvidacnyList()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchLookUpEdit12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1_Schvalovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1_Schvalovanie.SuspendLayout()
        CType(Me.BTextEditDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloObjednavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamkaEU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeuhradzatFakturu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemSearchLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BRepositoryItemCalcEdit1
        '
        Me.BRepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemCalcEdit1.Name = "BRepositoryItemCalcEdit1"
        '
        'BRepositoryItemSearchLookupEditEnterVyber11
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber11.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber11.Name = "BRepositoryItemSearchLookupEditEnterVyber11"
        Me.BRepositoryItemSearchLookupEditEnterVyber11.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber12
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber12.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber12.Name = "BRepositoryItemSearchLookupEditEnterVyber12"
        Me.BRepositoryItemSearchLookupEditEnterVyber12.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber13
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber13.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber13.Name = "BRepositoryItemSearchLookupEditEnterVyber13"
        Me.BRepositoryItemSearchLookupEditEnterVyber13.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber14
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber14.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber14.Name = "BRepositoryItemSearchLookupEditEnterVyber14"
        Me.BRepositoryItemSearchLookupEditEnterVyber14.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber15
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber15.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber15.Name = "BRepositoryItemSearchLookupEditEnterVyber15"
        Me.BRepositoryItemSearchLookupEditEnterVyber15.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber16
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber16.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber16.Name = "BRepositoryItemSearchLookupEditEnterVyber16"
        Me.BRepositoryItemSearchLookupEditEnterVyber16.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber17
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber17.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber17.Name = "BRepositoryItemSearchLookupEditEnterVyber17"
        Me.BRepositoryItemSearchLookupEditEnterVyber17.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber18
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber18.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber18.Name = "BRepositoryItemSearchLookupEditEnterVyber18"
        Me.BRepositoryItemSearchLookupEditEnterVyber18.UseSeparator = False
        '
        'RepositoryItemSearchLookUpEdit1
        '
        Me.RepositoryItemSearchLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit1.Name = "RepositoryItemSearchLookUpEdit1"
        '
        'RepositoryItemSearchLookUpEdit2
        '
        Me.RepositoryItemSearchLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit2.Name = "RepositoryItemSearchLookUpEdit2"
        '
        'RepositoryItemSearchLookUpEdit7
        '
        Me.RepositoryItemSearchLookUpEdit7.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit7.Name = "RepositoryItemSearchLookUpEdit7"
        '
        'RepositoryItemSearchLookUpEdit8
        '
        Me.RepositoryItemSearchLookUpEdit8.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit8.Name = "RepositoryItemSearchLookUpEdit8"
        '
        'RepositoryItemSearchLookUpEdit9
        '
        Me.RepositoryItemSearchLookUpEdit9.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit9.Name = "RepositoryItemSearchLookUpEdit9"
        '
        'RepositoryItemSearchLookUpEdit10
        '
        Me.RepositoryItemSearchLookUpEdit10.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit10.Name = "RepositoryItemSearchLookUpEdit10"
        '
        'RepositoryItemSearchLookUpEdit11
        '
        Me.RepositoryItemSearchLookUpEdit11.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit11.Name = "RepositoryItemSearchLookUpEdit11"
        '
        'RepositoryItemSearchLookUpEdit12
        '
        Me.RepositoryItemSearchLookUpEdit12.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSearchLookUpEdit12.Name = "RepositoryItemSearchLookUpEdit12"
        '
        'BLayoutControl1_Schvalovanie
        '
        Me.BLayoutControl1_Schvalovanie.Controls.Add(Me.BTextEditDruhPohybu)
        Me.BLayoutControl1_Schvalovanie.Controls.Add(Me.BTextEditCisloObjednavky)
        Me.BLayoutControl1_Schvalovanie.Controls.Add(Me.BLabelSchvalovatelia)
        Me.BLayoutControl1_Schvalovanie.Controls.Add(Me.BTextEditPoznamkaEU)
        Me.BLayoutControl1_Schvalovanie.Controls.Add(Me.BSimpleButtonVyjadrenie)
        Me.BLayoutControl1_Schvalovanie.Controls.Add(Me.BCalcEditCiastka)
        Me.BLayoutControl1_Schvalovanie.Controls.Add(Me.BCheckEditNeuhradzatFakturu)
        Me.BLayoutControl1_Schvalovanie.Controls.Add(Me.UPanelPdf1)
        Me.BLayoutControl1_Schvalovanie.Controls.Add(Me.UPanelGridLikvidacnyList1)
        Me.BLayoutControl1_Schvalovanie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1_Schvalovanie.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1_Schvalovanie.Name = "BLayoutControl1_Schvalovanie"
        Me.BLayoutControl1_Schvalovanie.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(480, 180, 250, 350)
        Me.BLayoutControl1_Schvalovanie.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1_Schvalovanie.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1_Schvalovanie.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1_Schvalovanie.Size = New System.Drawing.Size(800, 600)
        Me.BLayoutControl1_Schvalovanie.TabIndex = 0
        Me.BLayoutControl1_Schvalovanie.Text = "BLayoutControl1"
        '
        'BTextEditDruhPohybu
        '
        Me.BTextEditDruhPohybu.EnterMoveNextControl = True
        Me.BTextEditDruhPohybu.HodnotaAutomatickyPamatat = False
        Me.BTextEditDruhPohybu.Location = New System.Drawing.Point(648, 310)
        Me.BTextEditDruhPohybu.Name = "BTextEditDruhPohybu"
        Me.BTextEditDruhPohybu.NoUpAndDown = True
        Me.BTextEditDruhPohybu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDruhPohybu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDruhPohybu.Size = New System.Drawing.Size(147, 20)
        Me.BTextEditDruhPohybu.StyleController = Me.BLayoutControl1_Schvalovanie
        Me.BTextEditDruhPohybu.TabIndex = 12
        Me.BTextEditDruhPohybu.ToolTip = resources.GetString("BTextEditDruhPohybu.ToolTip")
        '
        'BTextEditCisloObjednavky
        '
        Me.BTextEditCisloObjednavky.EnterMoveNextControl = True
        Me.BTextEditCisloObjednavky.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloObjednavky.Location = New System.Drawing.Point(417, 310)
        Me.BTextEditCisloObjednavky.Name = "BTextEditCisloObjednavky"
        Me.BTextEditCisloObjednavky.NoUpAndDown = True
        Me.BTextEditCisloObjednavky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloObjednavky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloObjednavky.Size = New System.Drawing.Size(159, 20)
        Me.BTextEditCisloObjednavky.StyleController = Me.BLayoutControl1_Schvalovanie
        Me.BTextEditCisloObjednavky.TabIndex = 11
        '
        'BLabelSchvalovatelia
        '
        Me.BLabelSchvalovatelia.Location = New System.Drawing.Point(5, 570)
        Me.BLabelSchvalovatelia.Name = "BLabelSchvalovatelia"
        Me.BLabelSchvalovatelia.Size = New System.Drawing.Size(790, 25)
        Me.BLabelSchvalovatelia.TabIndex = 10
        '
        'BTextEditPoznamkaEU
        '
        Me.BTextEditPoznamkaEU.EnterMoveNextControl = True
        Me.BTextEditPoznamkaEU.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamkaEU.Location = New System.Drawing.Point(416, 280)
        Me.BTextEditPoznamkaEU.Name = "BTextEditPoznamkaEU"
        Me.BTextEditPoznamkaEU.NoUpAndDown = True
        Me.BTextEditPoznamkaEU.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoznamkaEU.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamkaEU.Size = New System.Drawing.Size(379, 20)
        Me.BTextEditPoznamkaEU.StyleController = Me.BLayoutControl1_Schvalovanie
        Me.BTextEditPoznamkaEU.TabIndex = 9
        '
        'BSimpleButtonVyjadrenie
        '
        Me.BSimpleButtonVyjadrenie.Image = My.Resources.Resources.comment
        Me.BSimpleButtonVyjadrenie.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonVyjadrenie.Location = New System.Drawing.Point(332, 280)
        Me.BSimpleButtonVyjadrenie.Name = "BSimpleButtonVyjadrenie"
        Me.BSimpleButtonVyjadrenie.Size = New System.Drawing.Size(26, 22)
        Me.BSimpleButtonVyjadrenie.StyleController = Me.BLayoutControl1_Schvalovanie
        Me.BSimpleButtonVyjadrenie.TabIndex = 8
        Me.BSimpleButtonVyjadrenie.ToolTip = resources.GetString("BSimpleButtonVyjadrenie.ToolTip")
        '
        'BCalcEditCiastka
        '
        Me.BCalcEditCiastka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCiastka.Location = New System.Drawing.Point(127, 280)
        Me.BCalcEditCiastka.Name = "BCalcEditCiastka"
        Me.BCalcEditCiastka.NezobrazovatNulu = False
        Me.BCalcEditCiastka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCiastka.Size = New System.Drawing.Size(67, 20)
        Me.BCalcEditCiastka.StyleController = Me.BLayoutControl1_Schvalovanie
        Me.BCalcEditCiastka.TabIndex = 7
        Me.BCalcEditCiastka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditNeuhradzatFakturu
        '
        Me.BCheckEditNeuhradzatFakturu.EnterMoveNextControl = True
        Me.BCheckEditNeuhradzatFakturu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNeuhradzatFakturu.Location = New System.Drawing.Point(204, 280)
        Me.BCheckEditNeuhradzatFakturu.Name = "BCheckEditNeuhradzatFakturu"
        Me.BCheckEditNeuhradzatFakturu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNeuhradzatFakturu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNeuhradzatFakturu.Properties.Caption = resources.GetString("BCheckEditNeuhradzatFakturu.Properties.Caption")
        Me.BCheckEditNeuhradzatFakturu.Size = New System.Drawing.Size(118, 19)
        Me.BCheckEditNeuhradzatFakturu.StyleController = Me.BLayoutControl1_Schvalovanie
        Me.BCheckEditNeuhradzatFakturu.TabIndex = 6
        '
        'UPanelPdf1
        '
        Me.UPanelPdf1.Location = New System.Drawing.Point(5, 340)
        Me.UPanelPdf1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UPanelPdf1.Name = "UPanelPdf1"
        Me.UPanelPdf1.Size = New System.Drawing.Size(790, 220)
        Me.UPanelPdf1.TabIndex = 5
        '
        'UPanelGridLikvidacnyList1
        '
        Me.UPanelGridLikvidacnyList1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridLikvidacnyList1.DataSource = Nothing
        Me.UPanelGridLikvidacnyList1.LinqIFSource = Nothing
        Me.UPanelGridLikvidacnyList1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridLikvidacnyList1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridLikvidacnyList1.Name = "UPanelGridLikvidacnyList1"
        Me.UPanelGridLikvidacnyList1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridLikvidacnyList1.NechcemNacitavatPohlady = False
        Me.UPanelGridLikvidacnyList1.NechcemSpravuFiltrov = False
        Me.UPanelGridLikvidacnyList1.NotSaveRestore = False
        Me.UPanelGridLikvidacnyList1.oAplikaciaData = Nothing
        Me.UPanelGridLikvidacnyList1.oAplikaciaWin = Nothing
        Me.UPanelGridLikvidacnyList1.PivotForm = Nothing
        Me.UPanelGridLikvidacnyList1.PovolDragDropNaPaneli = False
        Me.UPanelGridLikvidacnyList1.repositoryCalcEdit = Me.BRepositoryItemCalcEdit1
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditAuto = Me.BRepositoryItemSearchLookupEditEnterVyber11
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditCStroja = Me.BRepositoryItemSearchLookupEditEnterVyber12
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditInvCislo = Me.BRepositoryItemSearchLookupEditEnterVyber13
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditKoop = Me.BRepositoryItemSearchLookupEditEnterVyber14
        RepositoryItemSearchLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemSearchLookUpEdit3.UseSeparator = False
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditPrijemka = RepositoryItemSearchLookUpEdit3
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditStredisko = Me.BRepositoryItemSearchLookupEditEnterVyber15
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditTelefon = Me.BRepositoryItemSearchLookupEditEnterVyber16
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditUcet = Me.BRepositoryItemSearchLookupEditEnterVyber17
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditZakazka = Me.BRepositoryItemSearchLookupEditEnterVyber18
        Me.UPanelGridLikvidacnyList1.RiadkovaEditacia = True
        Me.UPanelGridLikvidacnyList1.RokVisible = False
        Me.UPanelGridLikvidacnyList1.SchovavatTooBar = False
        Me.UPanelGridLikvidacnyList1.SchovavatZalozku = False
        Me.UPanelGridLikvidacnyList1.Size = New System.Drawing.Size(790, 260)
        Me.UPanelGridLikvidacnyList1.TabIndex = 4
        Me.UPanelGridLikvidacnyList1.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.SplitterItem2, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 600)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridLikvidacnyList1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(800, 270)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelPdf1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 335)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(800, 230)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditCiastka
        Me.LayoutControlItem4.CustomizationFormText = "Celková čiastka bez DPH"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 275)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(199, 60)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditNeuhradzatFakturu
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(199, 275)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(128, 60)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonVyjadrenie
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(327, 275)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(36, 60)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditPoznamkaEU
        Me.LayoutControlItem6.CustomizationFormText = "Pozn. EU:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(363, 275)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(437, 30)
        Me.LayoutControlItem6.Text = "Pozn. EU"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(43, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLabelSchvalovatelia
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 565)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(800, 35)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.CustomizationFormText = "SplitterItem2"
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 270)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(800, 5)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditCisloObjednavky
        Me.LayoutControlItem8.CustomizationFormText = "Číslo obj."
        Me.LayoutControlItem8.Location = New System.Drawing.Point(363, 305)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(218, 30)
        Me.LayoutControlItem8.Text = resources.GetString("LayoutControlItem8.Text")
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(44, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditDruhPohybu
        Me.LayoutControlItem9.CustomizationFormText = "Typ pohybu"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(581, 305)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(219, 30)
        Me.LayoutControlItem9.Text = resources.GetString("LayoutControlItem9.Text")
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(57, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'PanelLikvidacia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1_Schvalovanie)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "PanelLikvidacia"
        Me.Size = New System.Drawing.Size(800, 600)
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchLookUpEdit12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1_Schvalovanie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1_Schvalovanie.ResumeLayout(False)
        CType(Me.BTextEditDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloObjednavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamkaEU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeuhradzatFakturu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemSearchLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1_Schvalovanie As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Public WithEvents UPanelGridLikvidacnyList1 As ObneDor.EcoSun.Win.uPanelGridLikvidacnyList
    Friend WithEvents RepositoryItemSearchLookUpEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit8 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit9 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit10 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit11 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit12 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents UPanelPdf1 As Fw.Win.uPanelPdf
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeuhradzatFakturu As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCiastka As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemSearchLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents BRepositoryItemCalcEdit1 As Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber11 As Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber12 As Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber13 As Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber14 As Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber15 As Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber16 As Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber17 As Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber18 As Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BSimpleButtonVyjadrenie As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoznamkaEU As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelSchvalovatelia As Fw.Win.bLabel
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As Fw.Win.bSplitterItem
    Friend WithEvents BTextEditCisloObjednavky As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDruhPohybu As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem

End Class
