Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportIneMoney
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportIneMoney))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditTypDokladu3 = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditTypDokladu2 = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditOdseknut3CharVsAkViacAko9 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditDph22 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDph5 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabelDragAndDrop = New ObneDor.Fw.Win.bLabel()
        Me.BLookUpEditKarta = New ObneDor.Fw.Win.bSearchLookUpEdit()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BButtonEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditSubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditTypDokladu1 = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditKartaZ = New ObneDor.Fw.Win.bSearchLookUpEdit()
        Me.BCalcEditDph19 = New ObneDor.Fw.Win.bCalcEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSubor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKartaZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDph5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDph22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layDph19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layOdseknut3CharVS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPouzitPoleDoklad = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BLookUpEditTypDokladu3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdseknut3CharVsAkViacAko9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDph22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDph5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKartaZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDph19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartaZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDph5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDph22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDph19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOdseknut3CharVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPouzitPoleDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditPouzitPoleDoklad)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu3)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu2)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditOdseknut3CharVsAkViacAko9)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDph22)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDph5)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelDragAndDrop)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKarta)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditAdresar)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonImport)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditSubor)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu1)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKartaZ)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDph19)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(803, 29, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(561, 380)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditTypDokladu3
        '
        Me.BLookUpEditTypDokladu3.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu3.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu3.EnterIndex = 0
        Me.BLookUpEditTypDokladu3.EnterStop = False
        Me.BLookUpEditTypDokladu3.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTypDokladu3.Location = New System.Drawing.Point(211, 132)
        Me.BLookUpEditTypDokladu3.Name = "BLookUpEditTypDokladu3"
        Me.BLookUpEditTypDokladu3.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu3.NoUpAndDown = True
        Me.BLookUpEditTypDokladu3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu3.Size = New System.Drawing.Size(338, 20)
        Me.BLookUpEditTypDokladu3.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu3.TabIndex = 59
        Me.BLookUpEditTypDokladu3.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypDokladu2
        '
        Me.BLookUpEditTypDokladu2.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu2.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu2.EnterIndex = 0
        Me.BLookUpEditTypDokladu2.EnterStop = False
        Me.BLookUpEditTypDokladu2.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTypDokladu2.Location = New System.Drawing.Point(211, 108)
        Me.BLookUpEditTypDokladu2.Name = "BLookUpEditTypDokladu2"
        Me.BLookUpEditTypDokladu2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu2.NoUpAndDown = True
        Me.BLookUpEditTypDokladu2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu2.Size = New System.Drawing.Size(338, 20)
        Me.BLookUpEditTypDokladu2.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu2.TabIndex = 58
        Me.BLookUpEditTypDokladu2.VypniTriBodkyTlacitka = False
        '
        'BCheckEditOdseknut3CharVsAkViacAko9
        '
        Me.BCheckEditOdseknut3CharVsAkViacAko9.EditValue = True
        Me.BCheckEditOdseknut3CharVsAkViacAko9.EnterIndex = 0
        Me.BCheckEditOdseknut3CharVsAkViacAko9.EnterStop = False
        Me.BCheckEditOdseknut3CharVsAkViacAko9.HodnotaAutomatickyPamatat = True
        Me.BCheckEditOdseknut3CharVsAkViacAko9.Location = New System.Drawing.Point(12, 276)
        Me.BCheckEditOdseknut3CharVsAkViacAko9.Name = "BCheckEditOdseknut3CharVsAkViacAko9"
        Me.BCheckEditOdseknut3CharVsAkViacAko9.Properties.Caption = "Ak má variabilný symbol <VarSymbol> viac ako 9 znakov, odseknúť prvé 3"
        Me.BCheckEditOdseknut3CharVsAkViacAko9.Size = New System.Drawing.Size(537, 20)
        Me.BCheckEditOdseknut3CharVsAkViacAko9.StyleController = Me.BLayoutControlMain
        Me.BCheckEditOdseknut3CharVsAkViacAko9.TabIndex = 57
        '
        'BCalcEditDph22
        '
        Me.BCalcEditDph22.EditValue = New Decimal(New Integer() {23, 0, 0, 0})
        Me.BCalcEditDph22.EnterIndex = 0
        Me.BCalcEditDph22.EnterStop = False
        Me.BCalcEditDph22.HodnotaAutomatickyPamatat = True
        Me.BCalcEditDph22.Location = New System.Drawing.Point(268, 252)
        Me.BCalcEditDph22.Name = "BCalcEditDph22"
        Me.BCalcEditDph22.NemenitDisabledColor = False
        Me.BCalcEditDph22.NezobrazovatKalkulacku = True
        Me.BCalcEditDph22.NezobrazovatNulu = False
        Me.BCalcEditDph22.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDph22.Size = New System.Drawing.Size(71, 20)
        Me.BCalcEditDph22.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDph22.TabIndex = 56
        Me.BCalcEditDph22.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDph5
        '
        Me.BCalcEditDph5.EditValue = New Decimal(New Integer() {19, 0, 0, 0})
        Me.BCalcEditDph5.EnterIndex = 0
        Me.BCalcEditDph5.EnterStop = False
        Me.BCalcEditDph5.HodnotaAutomatickyPamatat = True
        Me.BCalcEditDph5.Location = New System.Drawing.Point(268, 204)
        Me.BCalcEditDph5.Name = "BCalcEditDph5"
        Me.BCalcEditDph5.NemenitDisabledColor = False
        Me.BCalcEditDph5.NezobrazovatKalkulacku = True
        Me.BCalcEditDph5.NezobrazovatNulu = False
        Me.BCalcEditDph5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDph5.Size = New System.Drawing.Size(71, 20)
        Me.BCalcEditDph5.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDph5.TabIndex = 55
        Me.BCalcEditDph5.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabelDragAndDrop
        '
        Me.BLabelDragAndDrop.AllowDrop = True
        Me.BLabelDragAndDrop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BLabelDragAndDrop.Location = New System.Drawing.Point(377, 12)
        Me.BLabelDragAndDrop.Name = "BLabelDragAndDrop"
        Me.BLabelDragAndDrop.Size = New System.Drawing.Size(172, 44)
        Me.BLabelDragAndDrop.TabIndex = 54
        Me.BLabelDragAndDrop.Text = "Alebo sem potiahnite súbor(y)"
        Me.BLabelDragAndDrop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLookUpEditKarta
        '
        Me.BLookUpEditKarta.CriteriaIgnorovat = False
        Me.BLookUpEditKarta.DajLenPrezeranie = False
        Me.BLookUpEditKarta.EditValueObject = Nothing
        Me.BLookUpEditKarta.EnterIndex = 0
        Me.BLookUpEditKarta.EnterMoveNextControl = True
        Me.BLookUpEditKarta.EnterStop = False
        Me.BLookUpEditKarta.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditKarta.Location = New System.Drawing.Point(211, 156)
        Me.BLookUpEditKarta.Name = "BLookUpEditKarta"
        Me.BLookUpEditKarta.NoUpAndDown = True
        Me.BLookUpEditKarta.OknoZVonka = False
        Me.BLookUpEditKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditKarta.Properties.NullText = "-"
        Me.BLookUpEditKarta.Size = New System.Drawing.Size(338, 20)
        Me.BLookUpEditKarta.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKarta.TabIndex = 8
        Me.BLookUpEditKarta.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(211, 60)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(338, 20)
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu.TabIndex = 7
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BButtonEditAdresar
        '
        Me.BButtonEditAdresar.EnterIndex = 0
        Me.BButtonEditAdresar.EnterStop = False
        Me.BButtonEditAdresar.HodnotaAutomatickyPamatat = True
        Me.BButtonEditAdresar.Location = New System.Drawing.Point(211, 12)
        Me.BButtonEditAdresar.Name = "BButtonEditAdresar"
        Me.BButtonEditAdresar.NoUpAndDown = True
        Me.BButtonEditAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresar.Size = New System.Drawing.Size(162, 20)
        Me.BButtonEditAdresar.StyleController = Me.BLayoutControlMain
        Me.BButtonEditAdresar.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(303, 346)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(246, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonImport
        '
        Me.BSimpleButtonImport.EnterIndex = 0
        Me.BSimpleButtonImport.EnterMoveNextControl = False
        Me.BSimpleButtonImport.EnterStop = False
        Me.BSimpleButtonImport.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonImport.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(160, 346)
        Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
        Me.BSimpleButtonImport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImport.Size = New System.Drawing.Size(139, 22)
        Me.BSimpleButtonImport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImport.TabIndex = 4
        Me.BSimpleButtonImport.Text = "Spustiť import"
        '
        'BButtonEditSubor
        '
        Me.BButtonEditSubor.EnterIndex = 0
        Me.BButtonEditSubor.EnterStop = False
        Me.BButtonEditSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSubor.Location = New System.Drawing.Point(211, 36)
        Me.BButtonEditSubor.Name = "BButtonEditSubor"
        Me.BButtonEditSubor.NoUpAndDown = True
        Me.BButtonEditSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSubor.Size = New System.Drawing.Size(162, 20)
        Me.BButtonEditSubor.StyleController = Me.BLayoutControlMain
        Me.BButtonEditSubor.TabIndex = 6
        '
        'BLookUpEditTypDokladu1
        '
        Me.BLookUpEditTypDokladu1.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu1.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu1.EnterIndex = 0
        Me.BLookUpEditTypDokladu1.EnterStop = False
        Me.BLookUpEditTypDokladu1.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu1.Location = New System.Drawing.Point(211, 84)
        Me.BLookUpEditTypDokladu1.Name = "BLookUpEditTypDokladu1"
        Me.BLookUpEditTypDokladu1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu1.NoUpAndDown = True
        Me.BLookUpEditTypDokladu1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu1.Size = New System.Drawing.Size(338, 20)
        Me.BLookUpEditTypDokladu1.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu1.TabIndex = 7
        Me.BLookUpEditTypDokladu1.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditKartaZ
        '
        Me.BLookUpEditKartaZ.CriteriaIgnorovat = False
        Me.BLookUpEditKartaZ.DajLenPrezeranie = False
        Me.BLookUpEditKartaZ.EditValueObject = Nothing
        Me.BLookUpEditKartaZ.EnterIndex = 0
        Me.BLookUpEditKartaZ.EnterMoveNextControl = True
        Me.BLookUpEditKartaZ.EnterStop = False
        Me.BLookUpEditKartaZ.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditKartaZ.Location = New System.Drawing.Point(211, 180)
        Me.BLookUpEditKartaZ.Name = "BLookUpEditKartaZ"
        Me.BLookUpEditKartaZ.NoUpAndDown = True
        Me.BLookUpEditKartaZ.OknoZVonka = False
        Me.BLookUpEditKartaZ.Properties.AllowMouseWheel = False
        Me.BLookUpEditKartaZ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKartaZ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKartaZ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKartaZ.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditKartaZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditKartaZ.Properties.NullText = "-"
        Me.BLookUpEditKartaZ.Size = New System.Drawing.Size(338, 20)
        Me.BLookUpEditKartaZ.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKartaZ.TabIndex = 8
        Me.BLookUpEditKartaZ.VypniTriBodkyTlacitka = False
        '
        'BCalcEditDph19
        '
        Me.BCalcEditDph19.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BCalcEditDph19.EnterIndex = 0
        Me.BCalcEditDph19.EnterStop = False
        Me.BCalcEditDph19.HodnotaAutomatickyPamatat = True
        Me.BCalcEditDph19.Location = New System.Drawing.Point(268, 228)
        Me.BCalcEditDph19.Name = "BCalcEditDph19"
        Me.BCalcEditDph19.NemenitDisabledColor = False
        Me.BCalcEditDph19.NezobrazovatKalkulacku = True
        Me.BCalcEditDph19.NezobrazovatNulu = False
        Me.BCalcEditDph19.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDph19.Size = New System.Drawing.Size(71, 20)
        Me.BCalcEditDph19.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDph19.TabIndex = 56
        Me.BCalcEditDph19.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemSubor, Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem3, Me.BLayoutControlItem2, Me.BLayoutControlItemKartaZ, Me.BLayoutControlItem4, Me.layDph5, Me.layDph22, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.layDph19, Me.layOdseknut3CharVS, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(561, 380)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(148, 334)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(143, 26)
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(291, 334)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(250, 26)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BButtonEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(365, 24)
        Me.BLayoutControlItemAdresar.Text = "Adresár"
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(187, 13)
        '
        'BLayoutControlItemSubor
        '
        Me.BLayoutControlItemSubor.Control = Me.BButtonEditSubor
        Me.BLayoutControlItemSubor.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(365, 24)
        Me.BLayoutControlItemSubor.Text = "Súbor"
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(187, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 334)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(148, 26)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(541, 24)
        Me.BLayoutControlItem1.Text = "Typ dokladu - tuzem., neplatci EU"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(187, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditTypDokladu1
        Me.BLayoutControlItem3.CustomizationFormText = "Typ dokladu - tuzemsko"
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(541, 24)
        Me.BLayoutControlItem3.Text = "Typ dokladu - platcovia v EU"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(187, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditKarta
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(541, 24)
        Me.BLayoutControlItem2.Text = "Karta"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(187, 13)
        '
        'BLayoutControlItemKartaZ
        '
        Me.BLayoutControlItemKartaZ.Control = Me.BLookUpEditKartaZ
        Me.BLayoutControlItemKartaZ.CustomizationFormText = "Karta"
        Me.BLayoutControlItemKartaZ.Location = New System.Drawing.Point(0, 168)
        Me.BLayoutControlItemKartaZ.Name = "BLayoutControlItemKartaZ"
        Me.BLayoutControlItemKartaZ.Size = New System.Drawing.Size(541, 24)
        Me.BLayoutControlItemKartaZ.Text = "Zakrúhlenie"
        Me.BLayoutControlItemKartaZ.TextSize = New System.Drawing.Size(187, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLabelDragAndDrop
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(365, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(176, 48)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'layDph5
        '
        Me.layDph5.Control = Me.BCalcEditDph5
        Me.layDph5.CustomizationFormText = "V XML pri sumách tagu <DPH5> použiť DPH sadzbu "
        Me.layDph5.Location = New System.Drawing.Point(0, 192)
        Me.layDph5.Name = "layDph5"
        Me.layDph5.Size = New System.Drawing.Size(331, 24)
        Me.layDph5.Text = "V XML pri sumách tagu <DPH5> použiť DPH sadzbu  "
        Me.layDph5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDph5.TextSize = New System.Drawing.Size(251, 13)
        Me.layDph5.TextToControlDistance = 5
        '
        'layDph22
        '
        Me.layDph22.Control = Me.BCalcEditDph22
        Me.layDph22.Location = New System.Drawing.Point(0, 240)
        Me.layDph22.Name = "layDph22"
        Me.layDph22.Size = New System.Drawing.Size(331, 24)
        Me.layDph22.Text = "V XML pri sumách tagu <DPH22> použiť DPH sadzbu"
        Me.layDph22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDph22.TextSize = New System.Drawing.Size(251, 13)
        Me.layDph22.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 312)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(541, 22)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(331, 192)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(210, 72)
        '
        'layDph19
        '
        Me.layDph19.Control = Me.BCalcEditDph19
        Me.layDph19.CustomizationFormText = "V XML pri sumách tagu <DPH19> použiť DPH sadzbu"
        Me.layDph19.Location = New System.Drawing.Point(0, 216)
        Me.layDph19.Name = "layDph19"
        Me.layDph19.Size = New System.Drawing.Size(331, 24)
        Me.layDph19.Text = "V XML pri sumách tagu <DPH19> použiť DPH sadzbu"
        Me.layDph19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDph19.TextSize = New System.Drawing.Size(251, 13)
        Me.layDph19.TextToControlDistance = 5
        '
        'layOdseknut3CharVS
        '
        Me.layOdseknut3CharVS.Control = Me.BCheckEditOdseknut3CharVsAkViacAko9
        Me.layOdseknut3CharVS.Location = New System.Drawing.Point(0, 264)
        Me.layOdseknut3CharVS.Name = "layOdseknut3CharVS"
        Me.layOdseknut3CharVS.Size = New System.Drawing.Size(541, 24)
        Me.layOdseknut3CharVS.Text = "Ak má variabilný symbol <VarSymbol> viac ako 9 znakov, odseknúť prvé 3"
        Me.layOdseknut3CharVS.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLookUpEditTypDokladu2
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(541, 24)
        Me.BLayoutControlItem5.Text = "Typ dokladu - tuzemské samozdanenie "
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(187, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLookUpEditTypDokladu3
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(541, 24)
        Me.BLayoutControlItem6.Text = "Typ dokladu - OSS "
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(187, 13)
        '
        'BCheckEditPouzitPoleDoklad
        '
        Me.BCheckEditPouzitPoleDoklad.EnterIndex = 0
        Me.BCheckEditPouzitPoleDoklad.EnterStop = False
        Me.BCheckEditPouzitPoleDoklad.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPouzitPoleDoklad.Location = New System.Drawing.Point(12, 300)
        Me.BCheckEditPouzitPoleDoklad.Name = "BCheckEditPouzitPoleDoklad"
        Me.BCheckEditPouzitPoleDoklad.Properties.Caption = "Číslo faktúry nastaviť podla <Doklad>"
        Me.BCheckEditPouzitPoleDoklad.Size = New System.Drawing.Size(537, 20)
        Me.BCheckEditPouzitPoleDoklad.StyleController = Me.BLayoutControlMain
        Me.BCheckEditPouzitPoleDoklad.TabIndex = 60
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditPouzitPoleDoklad
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 288)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(541, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'ImportIneMoney
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(561, 380)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ImportIneMoney"
        Me.Text = "Import MoneyS3"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BLookUpEditTypDokladu3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdseknut3CharVsAkViacAko9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDph22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDph5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKartaZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDph19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartaZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDph5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDph22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDph19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOdseknut3CharVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPouzitPoleDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BButtonEditAdresar As ObneDor.Fw.Win.bButtonEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BSimpleButtonImport As ObneDor.Fw.Win.bSimpleButton
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlItemImport As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlItemAdresar As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BButtonEditSubor As ObneDor.Fw.Win.bButtonEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlItemSubor As DevExpress.XtraLayout.LayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLookUpEditKarta As ObneDor.Fw.Win.bSearchLookUpEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLookUpEditTypDokladu1 As ObneDor.Fw.Win.bLookUpEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLookUpEditKartaZ As ObneDor.Fw.Win.bSearchLookUpEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlItemKartaZ As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLabelDragAndDrop As ObneDor.Fw.Win.bLabel
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BCalcEditDph22 As ObneDor.Fw.Win.bCalcEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BCalcEditDph5 As ObneDor.Fw.Win.bCalcEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents layDph5 As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents layDph22 As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BCalcEditDph19 As ObneDor.Fw.Win.bCalcEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents layDph19 As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BCheckEditOdseknut3CharVsAkViacAko9 As ObneDor.Fw.Win.bCheckEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents layOdseknut3CharVS As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLookUpEditTypDokladu3 As ObneDor.Fw.Win.bLookUpEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLookUpEditTypDokladu2 As ObneDor.Fw.Win.bLookUpEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BCheckEditPouzitPoleDoklad As ObneDor.Fw.Win.bCheckEdit
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
#Enable Warning IDE1006 ' Naming Styles
End Class
End Namespace
