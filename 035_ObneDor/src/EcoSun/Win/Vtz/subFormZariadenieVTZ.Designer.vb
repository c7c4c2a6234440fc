Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subFormZariadenieVTZ
    Inherits ObneDor.Fw.Win.bPanelData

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
        Me.BLayoutControlZariadenieVTZ = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoPartner = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditUmiestnenieText = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditInventarneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPrevadzkovatel = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditTypZdvihaciehoZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BSimpleButtonHarmonogramPrehliadok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditVyhovujePrevadzke = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumZaradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoSkupinaDruh = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxEditDruhElektrickehoZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditEANEvidencneCislo = New ObneDor.Fw.Win.bTextEditEAN()
        Me.BCalcEditPausalVytahu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHavarijnaSluzba = New ObneDor.Fw.Win.bCalcEdit()
        Me.lciPausalVytahu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHavarijnaSluzba = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPrevadzkovatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciInventarneCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhElektrickehoZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSkupinaDruh = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUmiestnenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemTlacidloHarmonogram = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZariadenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTypZdvihaciehoZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditTelefon1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditTelefon2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlZariadenieVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlZariadenieVTZ.SuspendLayout()
        CType(Me.BLookUpEditXnoPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditInventarneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrevadzkovatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypZdvihaciehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEANEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPausalVytahu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHavarijnaSluzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPausalVytahu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHavarijnaSluzba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrevadzkovatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInventarneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhElektrickehoZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSkupinaDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlacidloHarmonogram, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypZdvihaciehoZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTelefon1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTelefon2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlZariadenieVTZ
        '
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BTextEditTelefon2)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BTextEditTelefon1)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BLookUpEditXnoPartner)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BTextEditUmiestnenieText)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BTextEditInventarneCislo)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BTextEditPrevadzkovatel)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BImageComboBoxEditTypZdvihaciehoZariadenia)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BSimpleButtonHarmonogramPrehliadok)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BCheckEditVyhovujePrevadzke)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BDateEditDatumZaradenia)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BImageComboBoxEditDruhElektrickehoZariadenia)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BTextEditEANEvidencneCislo)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BCalcEditPausalVytahu)
        Me.BLayoutControlZariadenieVTZ.Controls.Add(Me.BCalcEditHavarijnaSluzba)
        Me.BLayoutControlZariadenieVTZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlZariadenieVTZ.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPausalVytahu, Me.lciHavarijnaSluzba, Me.lciPrevadzkovatel, Me.lciInventarneCislo, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
        Me.BLayoutControlZariadenieVTZ.Location = New System.Drawing.Point(10, 10)
        Me.BLayoutControlZariadenieVTZ.Name = "BLayoutControlZariadenieVTZ"
        Me.BLayoutControlZariadenieVTZ.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1155, 274, 650, 400)
        Me.BLayoutControlZariadenieVTZ.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlZariadenieVTZ.OptionsView.UseSkinIndents = False
        Me.BLayoutControlZariadenieVTZ.Root = Me.LayoutControlGroup1
        Me.BLayoutControlZariadenieVTZ.Size = New System.Drawing.Size(899, 206)
        Me.BLayoutControlZariadenieVTZ.TabIndex = 0
        Me.BLayoutControlZariadenieVTZ.Text = "BLayoutControl1"
        Me.BLayoutControlZariadenieVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditXnoPartner
        '
        Me.BLookUpEditXnoPartner.DajLenPrezeranie = False
        Me.BLookUpEditXnoPartner.DetailMember = Nothing
        Me.BLookUpEditXnoPartner.EditValueObject = Nothing
        Me.BLookUpEditXnoPartner.EnterIndex = 0
        Me.BLookUpEditXnoPartner.EnterStop = False
        Me.BLookUpEditXnoPartner.Funkcie = Nothing
        Me.BLookUpEditXnoPartner.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoPartner.Location = New System.Drawing.Point(501, 103)
        Me.BLookUpEditXnoPartner.Name = "BLookUpEditXnoPartner"
        Me.BLookUpEditXnoPartner.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPartner.NoUpAndDown = True
        Me.BLookUpEditXnoPartner.ParentObject = Nothing
        Me.BLookUpEditXnoPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoPartner.Size = New System.Drawing.Size(351, 20)
        Me.BLookUpEditXnoPartner.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BLookUpEditXnoPartner.TabIndex = 40
        Me.BLookUpEditXnoPartner.VypniEditTlacitka = False
        Me.BLookUpEditXnoPartner.VypniGridTlacitko = False
        Me.BLookUpEditXnoPartner.VypniNovy = False
        Me.BLookUpEditXnoPartner.VypniTriBodkyTlacitka = False
        '
        'BTextEditUmiestnenieText
        '
        Me.BTextEditUmiestnenieText.EnterIndex = 0
        Me.BTextEditUmiestnenieText.EnterStop = False
        Me.BTextEditUmiestnenieText.HodnotaAutomatickyPamatat = False
        Me.BTextEditUmiestnenieText.Location = New System.Drawing.Point(501, 103)
        Me.BTextEditUmiestnenieText.Name = "BTextEditUmiestnenieText"
        Me.BTextEditUmiestnenieText.NoUpAndDown = True
        Me.BTextEditUmiestnenieText.ReadOnlyKeepNormalColors = True
        Me.BTextEditUmiestnenieText.Size = New System.Drawing.Size(341, 20)
        Me.BTextEditUmiestnenieText.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BTextEditUmiestnenieText.TabIndex = 39
        '
        'BTextEditInventarneCislo
        '
        Me.BTextEditInventarneCislo.EnterIndex = 0
        Me.BTextEditInventarneCislo.EnterStop = False
        Me.BTextEditInventarneCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditInventarneCislo.Location = New System.Drawing.Point(504, 103)
        Me.BTextEditInventarneCislo.Name = "BTextEditInventarneCislo"
        Me.BTextEditInventarneCislo.NoUpAndDown = True
        Me.BTextEditInventarneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditInventarneCislo.Size = New System.Drawing.Size(305, 20)
        Me.BTextEditInventarneCislo.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BTextEditInventarneCislo.TabIndex = 38
        '
        'BTextEditPrevadzkovatel
        '
        Me.BTextEditPrevadzkovatel.EnterIndex = 0
        Me.BTextEditPrevadzkovatel.EnterStop = False
        Me.BTextEditPrevadzkovatel.HodnotaAutomatickyPamatat = False
        Me.BTextEditPrevadzkovatel.Location = New System.Drawing.Point(504, 103)
        Me.BTextEditPrevadzkovatel.Name = "BTextEditPrevadzkovatel"
        Me.BTextEditPrevadzkovatel.NoUpAndDown = True
        Me.BTextEditPrevadzkovatel.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrevadzkovatel.Size = New System.Drawing.Size(135, 20)
        Me.BTextEditPrevadzkovatel.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BTextEditPrevadzkovatel.TabIndex = 37
        '
        'BImageComboBoxEditTypZdvihaciehoZariadenia
        '
        Me.BImageComboBoxEditTypZdvihaciehoZariadenia.EnterIndex = 0
        Me.BImageComboBoxEditTypZdvihaciehoZariadenia.EnterStop = False
        Me.BImageComboBoxEditTypZdvihaciehoZariadenia.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypZdvihaciehoZariadenia.Location = New System.Drawing.Point(112, 127)
        Me.BImageComboBoxEditTypZdvihaciehoZariadenia.Name = "BImageComboBoxEditTypZdvihaciehoZariadenia"
        Me.BImageComboBoxEditTypZdvihaciehoZariadenia.NoUpAndDown = True
        Me.BImageComboBoxEditTypZdvihaciehoZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypZdvihaciehoZariadenia.Size = New System.Drawing.Size(264, 20)
        Me.BImageComboBoxEditTypZdvihaciehoZariadenia.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BImageComboBoxEditTypZdvihaciehoZariadenia.TabIndex = 18
        '
        'BLabelControl1
        '
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Location = New System.Drawing.Point(118, 5)
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.Size = New System.Drawing.Size(776, 19)
        Me.BLabelControl1.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BLabelControl1.TabIndex = 17
        '
        'BSimpleButtonHarmonogramPrehliadok
        '
        Me.BSimpleButtonHarmonogramPrehliadok.EnterIndex = 0
        Me.BSimpleButtonHarmonogramPrehliadok.EnterMoveNextControl = False
        Me.BSimpleButtonHarmonogramPrehliadok.EnterStop = False
        Me.BSimpleButtonHarmonogramPrehliadok.Location = New System.Drawing.Point(220, 175)
        Me.BSimpleButtonHarmonogramPrehliadok.Name = "BSimpleButtonHarmonogramPrehliadok"
        Me.BSimpleButtonHarmonogramPrehliadok.PaintDisabledAsEnabled = False
        Me.BSimpleButtonHarmonogramPrehliadok.Size = New System.Drawing.Size(156, 22)
        Me.BSimpleButtonHarmonogramPrehliadok.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BSimpleButtonHarmonogramPrehliadok.TabIndex = 16
        Me.BSimpleButtonHarmonogramPrehliadok.Text = "Harmonogram prehliadok"
        '
        'BCheckEditVyhovujePrevadzke
        '
        Me.BCheckEditVyhovujePrevadzke.EnterIndex = 0
        Me.BCheckEditVyhovujePrevadzke.EnterStop = False
        Me.BCheckEditVyhovujePrevadzke.HodnotaAutomatickyPamatat = True
        Me.BCheckEditVyhovujePrevadzke.Location = New System.Drawing.Point(391, 177)
        Me.BCheckEditVyhovujePrevadzke.Name = "BCheckEditVyhovujePrevadzke"
        Me.BCheckEditVyhovujePrevadzke.Properties.Caption = "Zariadenie vyhovuje prevádzke"
        Me.BCheckEditVyhovujePrevadzke.Size = New System.Drawing.Size(506, 20)
        Me.BCheckEditVyhovujePrevadzke.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BCheckEditVyhovujePrevadzke.TabIndex = 15
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DajLenPrezeranie = False
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EditValueObject = Nothing
        Me.BLookUpEditXnoStav.EnterIndex = 0
        Me.BLookUpEditXnoStav.EnterStop = False
        Me.BLookUpEditXnoStav.Funkcie = Nothing
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoStav.Location = New System.Drawing.Point(501, 153)
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStav.NoUpAndDown = True
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoStav.Size = New System.Drawing.Size(396, 20)
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BLookUpEditXnoStav.TabIndex = 14
        Me.BLookUpEditXnoStav.VypniEditTlacitka = False
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniNovy = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        Me.BLookUpEditXnoZodpovedny.Funkcie = Nothing
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoZodpovedny.Location = New System.Drawing.Point(501, 129)
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoZodpovedny.Size = New System.Drawing.Size(396, 20)
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BLookUpEditXnoZodpovedny.TabIndex = 13
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = False
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniNovy = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoUmiestnenie
        '
        Me.BLookUpEditXnoUmiestnenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EditValueObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterIndex = 0
        Me.BLookUpEditXnoUmiestnenie.EnterStop = False
        Me.BLookUpEditXnoUmiestnenie.Funkcie = Nothing
        Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoUmiestnenie.Location = New System.Drawing.Point(501, 79)
        Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
        Me.BLookUpEditXnoUmiestnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUmiestnenie.NoUpAndDown = True
        Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoUmiestnenie.Size = New System.Drawing.Size(396, 20)
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BLookUpEditXnoUmiestnenie.TabIndex = 12
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = False
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoUmiestnenie.VypniNovy = False
        Me.BLookUpEditXnoUmiestnenie.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = Nothing
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoPrevadzka.Location = New System.Drawing.Point(501, 55)
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoPrevadzka.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditXnoPrevadzka.Size = New System.Drawing.Size(396, 20)
        Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BGridLookUpEditXnoPrevadzka.TabIndex = 11
        Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoOrganizacia.Location = New System.Drawing.Point(501, 31)
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoOrganizacia.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoOrganizacia.Size = New System.Drawing.Size(396, 20)
        Me.BGridLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BGridLookUpEditXnoOrganizacia.TabIndex = 10
        Me.BGridLookUpEditXnoOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumZaradenia
        '
        Me.BDateEditDatumZaradenia.EditValue = Nothing
        Me.BDateEditDatumZaradenia.EnterIndex = 0
        Me.BDateEditDatumZaradenia.EnterStop = False
        Me.BDateEditDatumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZaradenia.Location = New System.Drawing.Point(112, 175)
        Me.BDateEditDatumZaradenia.Name = "BDateEditDatumZaradenia"
        Me.BDateEditDatumZaradenia.NoUpAndDown = True
        Me.BDateEditDatumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZaradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZaradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZaradenia.Size = New System.Drawing.Size(104, 20)
        Me.BDateEditDatumZaradenia.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BDateEditDatumZaradenia.TabIndex = 9
        '
        'BLookUpEditXnoSkupinaDruh
        '
        Me.BLookUpEditXnoSkupinaDruh.DajLenPrezeranie = False
        Me.BLookUpEditXnoSkupinaDruh.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EditValueObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EnterIndex = 0
        Me.BLookUpEditXnoSkupinaDruh.EnterStop = False
        Me.BLookUpEditXnoSkupinaDruh.Funkcie = Nothing
        Me.BLookUpEditXnoSkupinaDruh.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoSkupinaDruh.Location = New System.Drawing.Point(112, 151)
        Me.BLookUpEditXnoSkupinaDruh.Name = "BLookUpEditXnoSkupinaDruh"
        Me.BLookUpEditXnoSkupinaDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSkupinaDruh.NoUpAndDown = True
        Me.BLookUpEditXnoSkupinaDruh.ParentObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoSkupinaDruh.Size = New System.Drawing.Size(264, 20)
        Me.BLookUpEditXnoSkupinaDruh.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BLookUpEditXnoSkupinaDruh.TabIndex = 8
        Me.BLookUpEditXnoSkupinaDruh.VypniEditTlacitka = False
        Me.BLookUpEditXnoSkupinaDruh.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkupinaDruh.VypniNovy = False
        Me.BLookUpEditXnoSkupinaDruh.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditDruhElektrickehoZariadenia
        '
        Me.BImageComboBoxEditDruhElektrickehoZariadenia.EnterIndex = 0
        Me.BImageComboBoxEditDruhElektrickehoZariadenia.EnterStop = False
        Me.BImageComboBoxEditDruhElektrickehoZariadenia.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhElektrickehoZariadenia.Location = New System.Drawing.Point(112, 103)
        Me.BImageComboBoxEditDruhElektrickehoZariadenia.Name = "BImageComboBoxEditDruhElektrickehoZariadenia"
        Me.BImageComboBoxEditDruhElektrickehoZariadenia.NoUpAndDown = True
        Me.BImageComboBoxEditDruhElektrickehoZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhElektrickehoZariadenia.Size = New System.Drawing.Size(264, 20)
        Me.BImageComboBoxEditDruhElektrickehoZariadenia.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BImageComboBoxEditDruhElektrickehoZariadenia.TabIndex = 7
        '
        'BTextEditVyrobneCislo
        '
        Me.BTextEditVyrobneCislo.EnterIndex = 0
        Me.BTextEditVyrobneCislo.EnterStop = False
        Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditVyrobneCislo.Location = New System.Drawing.Point(112, 79)
        Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
        Me.BTextEditVyrobneCislo.NoUpAndDown = True
        Me.BTextEditVyrobneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobneCislo.Size = New System.Drawing.Size(264, 20)
        Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BTextEditVyrobneCislo.TabIndex = 6
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.AllowDrop = True
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(112, 55)
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(264, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BTextEditNazov.TabIndex = 5
        '
        'BTextEditEANEvidencneCislo
        '
        Me.BTextEditEANEvidencneCislo.EnterIndex = 0
        Me.BTextEditEANEvidencneCislo.EnterStop = False
        Me.BTextEditEANEvidencneCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditEANEvidencneCislo.Location = New System.Drawing.Point(112, 31)
        Me.BTextEditEANEvidencneCislo.Name = "BTextEditEANEvidencneCislo"
        Me.BTextEditEANEvidencneCislo.NoUpAndDown = True
        Me.BTextEditEANEvidencneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditEANEvidencneCislo.Size = New System.Drawing.Size(264, 20)
        Me.BTextEditEANEvidencneCislo.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BTextEditEANEvidencneCislo.TabIndex = 4
        '
        'BCalcEditPausalVytahu
        '
        Me.BCalcEditPausalVytahu.EnterIndex = 0
        Me.BCalcEditPausalVytahu.EnterStop = False
        Me.BCalcEditPausalVytahu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPausalVytahu.Location = New System.Drawing.Point(115, 204)
        Me.BCalcEditPausalVytahu.Name = "BCalcEditPausalVytahu"
        Me.BCalcEditPausalVytahu.NemenitDisabledColor = False
        Me.BCalcEditPausalVytahu.NezobrazovatKalkulacku = True
        Me.BCalcEditPausalVytahu.NezobrazovatNulu = False
        Me.BCalcEditPausalVytahu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPausalVytahu.Size = New System.Drawing.Size(258, 20)
        Me.BCalcEditPausalVytahu.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BCalcEditPausalVytahu.TabIndex = 36
        Me.BCalcEditPausalVytahu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHavarijnaSluzba
        '
        Me.BCalcEditHavarijnaSluzba.EnterIndex = 0
        Me.BCalcEditHavarijnaSluzba.EnterStop = False
        Me.BCalcEditHavarijnaSluzba.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHavarijnaSluzba.Location = New System.Drawing.Point(504, 203)
        Me.BCalcEditHavarijnaSluzba.Name = "BCalcEditHavarijnaSluzba"
        Me.BCalcEditHavarijnaSluzba.NemenitDisabledColor = False
        Me.BCalcEditHavarijnaSluzba.NezobrazovatKalkulacku = True
        Me.BCalcEditHavarijnaSluzba.NezobrazovatNulu = False
        Me.BCalcEditHavarijnaSluzba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHavarijnaSluzba.Size = New System.Drawing.Size(390, 20)
        Me.BCalcEditHavarijnaSluzba.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BCalcEditHavarijnaSluzba.TabIndex = 35
        Me.BCalcEditHavarijnaSluzba.ZobrazovatNulyZaDesCiarkou = False
        '
        'lciPausalVytahu
        '
        Me.lciPausalVytahu.Control = Me.BCalcEditPausalVytahu
        Me.lciPausalVytahu.CustomizationFormText = "Paušál výťahu"
        Me.lciPausalVytahu.Location = New System.Drawing.Point(0, 199)
        Me.lciPausalVytahu.Name = "lciPausalVytahu"
        Me.lciPausalVytahu.Size = New System.Drawing.Size(378, 32)
        Me.lciPausalVytahu.Text = "Paušál výťahu"
        Me.lciPausalVytahu.TextSize = New System.Drawing.Size(50, 20)
        '
        'lciHavarijnaSluzba
        '
        Me.lciHavarijnaSluzba.Control = Me.BCalcEditHavarijnaSluzba
        Me.lciHavarijnaSluzba.CustomizationFormText = "Havarijná služba"
        Me.lciHavarijnaSluzba.Location = New System.Drawing.Point(389, 198)
        Me.lciHavarijnaSluzba.Name = "lciHavarijnaSluzba"
        Me.lciHavarijnaSluzba.Size = New System.Drawing.Size(510, 33)
        Me.lciHavarijnaSluzba.Text = "Havarijná služba"
        Me.lciHavarijnaSluzba.TextSize = New System.Drawing.Size(50, 20)
        '
        'lciPrevadzkovatel
        '
        Me.lciPrevadzkovatel.Control = Me.BTextEditPrevadzkovatel
        Me.lciPrevadzkovatel.Location = New System.Drawing.Point(389, 101)
        Me.lciPrevadzkovatel.Name = "lciPrevadzkovatel"
        Me.lciPrevadzkovatel.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciPrevadzkovatel.Size = New System.Drawing.Size(255, 26)
        Me.lciPrevadzkovatel.Text = "Prevádzkovateľ"
        Me.lciPrevadzkovatel.TextSize = New System.Drawing.Size(50, 20)
        '
        'lciInventarneCislo
        '
        Me.lciInventarneCislo.Control = Me.BTextEditInventarneCislo
        Me.lciInventarneCislo.Location = New System.Drawing.Point(389, 101)
        Me.lciInventarneCislo.Name = "lciInventarneCislo"
        Me.lciInventarneCislo.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciInventarneCislo.Size = New System.Drawing.Size(425, 26)
        Me.lciInventarneCislo.Text = "Inventárne číslo"
        Me.lciInventarneCislo.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditUmiestnenieText
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(389, 101)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(455, 26)
        Me.BLayoutControlItem1.Text = "Umiestnenie popis"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(105, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXnoPartner
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(389, 101)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(468, 26)
        Me.BLayoutControlItem2.Text = "Partner"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItemDruhElektrickehoZariadenia, Me.LayoutControlItemSkupinaDruh, Me.LayoutControlItem6, Me.EmptySpaceItem2, Me.LayoutControlItemOrganizacia, Me.LayoutControlItemPrevadzka, Me.LayoutControlItemUmiestnenie, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.EmptySpaceItem3, Me.LayoutControlItemTlacidloHarmonogram, Me.LayoutControlItemZariadenie, Me.LayoutControlItemTypZdvihaciehoZariadenia, Me.LayoutControlItem12})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(899, 206)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditEANEvidencneCislo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItem1.Text = "Evidenčné číslo"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 53)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItem2.Text = "Názov"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditVyrobneCislo
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 77)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItem3.Text = "Výrobné číslo"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItemDruhElektrickehoZariadenia
        '
        Me.LayoutControlItemDruhElektrickehoZariadenia.Control = Me.BImageComboBoxEditDruhElektrickehoZariadenia
        Me.LayoutControlItemDruhElektrickehoZariadenia.Location = New System.Drawing.Point(0, 101)
        Me.LayoutControlItemDruhElektrickehoZariadenia.Name = "LayoutControlItemDruhElektrickehoZariadenia"
        Me.LayoutControlItemDruhElektrickehoZariadenia.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemDruhElektrickehoZariadenia.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItemDruhElektrickehoZariadenia.Text = "Druh elektrického zar."
        Me.LayoutControlItemDruhElektrickehoZariadenia.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItemSkupinaDruh
        '
        Me.LayoutControlItemSkupinaDruh.Control = Me.BLookUpEditXnoSkupinaDruh
        Me.LayoutControlItemSkupinaDruh.Location = New System.Drawing.Point(0, 149)
        Me.LayoutControlItemSkupinaDruh.Name = "LayoutControlItemSkupinaDruh"
        Me.LayoutControlItemSkupinaDruh.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemSkupinaDruh.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItemSkupinaDruh.Text = "Skupina / Druh"
        Me.LayoutControlItemSkupinaDruh.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BDateEditDatumZaradenia
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 173)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(218, 33)
        Me.LayoutControlItem6.Text = "Dátum zaradenia"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(105, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(378, 29)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(11, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(11, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(11, 177)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemOrganizacia
        '
        Me.LayoutControlItemOrganizacia.Control = Me.BGridLookUpEditXnoOrganizacia
        Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(389, 29)
        Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
        Me.LayoutControlItemOrganizacia.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(510, 24)
        Me.LayoutControlItemOrganizacia.Text = "Organizácia"
        Me.LayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItemPrevadzka
        '
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(389, 53)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(510, 24)
        Me.LayoutControlItemPrevadzka.Text = "Prevádzka"
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItemUmiestnenie
        '
        Me.LayoutControlItemUmiestnenie.Control = Me.BLookUpEditXnoUmiestnenie
        Me.LayoutControlItemUmiestnenie.Location = New System.Drawing.Point(389, 77)
        Me.LayoutControlItemUmiestnenie.Name = "LayoutControlItemUmiestnenie"
        Me.LayoutControlItemUmiestnenie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemUmiestnenie.Size = New System.Drawing.Size(510, 24)
        Me.LayoutControlItemUmiestnenie.Text = "Umiestnenie (objekt)"
        Me.LayoutControlItemUmiestnenie.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXnoZodpovedny
        Me.LayoutControlItem10.Location = New System.Drawing.Point(389, 127)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(510, 24)
        Me.LayoutControlItem10.Text = "Zodpovedný"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditXnoStav
        Me.LayoutControlItem11.Location = New System.Drawing.Point(389, 151)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(510, 24)
        Me.LayoutControlItem11.Text = "Stav"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(105, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(389, 101)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 26)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(510, 26)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemTlacidloHarmonogram
        '
        Me.LayoutControlItemTlacidloHarmonogram.Control = Me.BSimpleButtonHarmonogramPrehliadok
        Me.LayoutControlItemTlacidloHarmonogram.Location = New System.Drawing.Point(218, 173)
        Me.LayoutControlItemTlacidloHarmonogram.Name = "LayoutControlItemTlacidloHarmonogram"
        Me.LayoutControlItemTlacidloHarmonogram.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemTlacidloHarmonogram.Size = New System.Drawing.Size(160, 33)
        Me.LayoutControlItemTlacidloHarmonogram.TextVisible = False
        '
        'LayoutControlItemZariadenie
        '
        Me.LayoutControlItemZariadenie.AppearanceItemCaption.FontSizeDelta = 4
        Me.LayoutControlItemZariadenie.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItemZariadenie.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemZariadenie.Control = Me.BLabelControl1
        Me.LayoutControlItemZariadenie.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Product
        Me.LayoutControlItemZariadenie.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemZariadenie.Name = "LayoutControlItemZariadenie"
        Me.LayoutControlItemZariadenie.Size = New System.Drawing.Size(899, 29)
        Me.LayoutControlItemZariadenie.Text = "Zariadenie"
        Me.LayoutControlItemZariadenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemZariadenie.TextSize = New System.Drawing.Size(108, 19)
        Me.LayoutControlItemZariadenie.TextToControlDistance = 5
        '
        'LayoutControlItemTypZdvihaciehoZariadenia
        '
        Me.LayoutControlItemTypZdvihaciehoZariadenia.Control = Me.BImageComboBoxEditTypZdvihaciehoZariadenia
        Me.LayoutControlItemTypZdvihaciehoZariadenia.Location = New System.Drawing.Point(0, 125)
        Me.LayoutControlItemTypZdvihaciehoZariadenia.Name = "LayoutControlItemTypZdvihaciehoZariadenia"
        Me.LayoutControlItemTypZdvihaciehoZariadenia.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemTypZdvihaciehoZariadenia.Size = New System.Drawing.Size(378, 24)
        Me.LayoutControlItemTypZdvihaciehoZariadenia.Text = "Typ zdvíhacieho zar."
        Me.LayoutControlItemTypZdvihaciehoZariadenia.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditVyhovujePrevadzke
        Me.LayoutControlItem12.Location = New System.Drawing.Point(389, 175)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(510, 31)
        Me.LayoutControlItem12.TextVisible = False
        '
        'BTextEditTelefon1
        '
        Me.BTextEditTelefon1.EnterIndex = 0
        Me.BTextEditTelefon1.EnterStop = False
        Me.BTextEditTelefon1.HodnotaAutomatickyPamatat = False
        Me.BTextEditTelefon1.Location = New System.Drawing.Point(497, 103)
        Me.BTextEditTelefon1.Name = "BTextEditTelefon1"
        Me.BTextEditTelefon1.NoUpAndDown = True
        Me.BTextEditTelefon1.ReadOnlyKeepNormalColors = True
        Me.BTextEditTelefon1.Size = New System.Drawing.Size(380, 20)
        Me.BTextEditTelefon1.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BTextEditTelefon1.TabIndex = 41
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditTelefon1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(382, 151)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(500, 30)
        Me.BLayoutControlItem3.Text = "Telefon1"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(50, 20)
        '
        'BTextEditTelefon2
        '
        Me.BTextEditTelefon2.EnterIndex = 0
        Me.BTextEditTelefon2.EnterStop = False
        Me.BTextEditTelefon2.HodnotaAutomatickyPamatat = False
        Me.BTextEditTelefon2.Location = New System.Drawing.Point(497, 133)
        Me.BTextEditTelefon2.Name = "BTextEditTelefon2"
        Me.BTextEditTelefon2.NoUpAndDown = True
        Me.BTextEditTelefon2.ReadOnlyKeepNormalColors = True
        Me.BTextEditTelefon2.Size = New System.Drawing.Size(380, 20)
        Me.BTextEditTelefon2.StyleController = Me.BLayoutControlZariadenieVTZ
        Me.BTextEditTelefon2.TabIndex = 42
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditTelefon2
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(382, 151)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(500, 30)
        Me.BLayoutControlItem4.Text = "Telefon2"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(50, 20)
        '
        'subFormZariadenieVTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.BLayoutControlZariadenieVTZ)
        Me.Name = "subFormZariadenieVTZ"
        Me.Padding = New System.Windows.Forms.Padding(10, 10, 10, 2)
        Me.Size = New System.Drawing.Size(919, 218)
        CType(Me.BLayoutControlZariadenieVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlZariadenieVTZ.ResumeLayout(False)
        CType(Me.BLookUpEditXnoPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditInventarneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrevadzkovatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypZdvihaciehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEANEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPausalVytahu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHavarijnaSluzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPausalVytahu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHavarijnaSluzba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrevadzkovatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInventarneCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhElektrickehoZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSkupinaDruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlacidloHarmonogram, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypZdvihaciehoZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTelefon1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTelefon2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlZariadenieVTZ As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditEANEvidencneCislo As ObneDor.Fw.Win.bTextEditEAN
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVyrobneCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDruhElektrickehoZariadenia As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemDruhElektrickehoZariadenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSkupinaDruh As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemSkupinaDruh As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumZaradenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoOrganizacia As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoPrevadzka As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPrevadzka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoUmiestnenie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemUmiestnenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoZodpovedny As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoStav As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyhovujePrevadzke As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonHarmonogramPrehliadok As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemTlacidloHarmonogram As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItemZariadenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTypZdvihaciehoZariadenia As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTypZdvihaciehoZariadenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPausalVytahu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHavarijnaSluzba As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lciPausalVytahu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciHavarijnaSluzba As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditInventarneCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPrevadzkovatel As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciPrevadzkovatel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciInventarneCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditUmiestnenieText As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoPartner As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTelefon2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditTelefon1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
