Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVyrobneCisla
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVyrobneCisla))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonInfo = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BSimpleButtonRemoveAll = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonRemove = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonAdd = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonUloz = New ObneDor.Fw.Win.bSimpleButton()
        Me.BListBox1 = New ObneDor.Fw.Win.bListBox()
        Me.BComboBoxEdit1 = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditCmat = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSkladCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPocKusov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSkladNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCombo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZmena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemText = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BListBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCmat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkladCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocKusov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkladNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZmena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonInfo)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRemoveAll)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRemove)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonAdd)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonUloz)
        Me.BLayoutControl1.Controls.Add(Me.BListBox1)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCmat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkladCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocKusov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkladNazov)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(467, 208, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(458, 431)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonInfo
        '
        Me.BSimpleButtonInfo.EnterIndex = 0
        Me.BSimpleButtonInfo.EnterMoveNextControl = False
        Me.BSimpleButtonInfo.EnterStop = False
        Me.BSimpleButtonInfo.ImageOptions.Image = My.Resources.Resources.bochangehistory_16x16
        Me.BSimpleButtonInfo.Location = New System.Drawing.Point(340, 369)
        Me.BSimpleButtonInfo.Name = "BSimpleButtonInfo"
        Me.BSimpleButtonInfo.PaintDisabledAsEnabled = False
        Me.BSimpleButtonInfo.Size = New System.Drawing.Size(110, 22)
        Me.BSimpleButtonInfo.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonInfo.TabIndex = 17
        Me.BSimpleButtonInfo.Text = "Info o čísle"
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = My.Resources.Resources.barcode2_16x16
        Me.BSimpleButton1.Location = New System.Drawing.Point(421, 119)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(26, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 16
        Me.BSimpleButton1.ToolTip = "Dočasne zmeniť zadavanie výr. čísla"
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.Location = New System.Drawing.Point(107, 119)
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.Size = New System.Drawing.Size(50, 20)
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabIndex = 15
        '
        'BLabel2
        '
        Me.BLabel2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabel2.Location = New System.Drawing.Point(11, 151)
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel2.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BLabel2.Size = New System.Drawing.Size(319, 20)
        Me.BLabel2.TabIndex = 14
        Me.BLabel2.Text = "BLabel2"
        '
        'BLabel1
        '
        Me.BLabel1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabel1.Location = New System.Drawing.Point(340, 151)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BLabel1.Size = New System.Drawing.Size(107, 20)
        Me.BLabel1.TabIndex = 13
        Me.BLabel1.Text = "BLabel1"
        '
        'BSimpleButtonRemoveAll
        '
        Me.BSimpleButtonRemoveAll.EnterIndex = 0
        Me.BSimpleButtonRemoveAll.EnterMoveNextControl = False
        Me.BSimpleButtonRemoveAll.EnterStop = False
        Me.BSimpleButtonRemoveAll.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonRemoveAll.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonRemoveAll.Location = New System.Drawing.Point(340, 216)
        Me.BSimpleButtonRemoveAll.Name = "BSimpleButtonRemoveAll"
        Me.BSimpleButtonRemoveAll.PaintDisabledAsEnabled = False
        Me.BSimpleButtonRemoveAll.Size = New System.Drawing.Size(110, 22)
        Me.BSimpleButtonRemoveAll.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonRemoveAll.TabIndex = 12
        Me.BSimpleButtonRemoveAll.Text = "Zmazať všetky"
        '
        'BSimpleButtonRemove
        '
        Me.BSimpleButtonRemove.EnterIndex = 0
        Me.BSimpleButtonRemove.EnterMoveNextControl = False
        Me.BSimpleButtonRemove.EnterStop = False
        Me.BSimpleButtonRemove.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonRemove.Location = New System.Drawing.Point(340, 184)
        Me.BSimpleButtonRemove.Name = "BSimpleButtonRemove"
        Me.BSimpleButtonRemove.PaintDisabledAsEnabled = False
        Me.BSimpleButtonRemove.Size = New System.Drawing.Size(110, 22)
        Me.BSimpleButtonRemove.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonRemove.TabIndex = 11
        Me.BSimpleButtonRemove.Text = "Zmazať aktuálne"
        '
        'BSimpleButtonAdd
        '
        Me.BSimpleButtonAdd.EnterIndex = 0
        Me.BSimpleButtonAdd.EnterMoveNextControl = False
        Me.BSimpleButtonAdd.EnterStop = False
        Me.BSimpleButtonAdd.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonAdd.Location = New System.Drawing.Point(340, 119)
        Me.BSimpleButtonAdd.Name = "BSimpleButtonAdd"
        Me.BSimpleButtonAdd.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAdd.Size = New System.Drawing.Size(71, 22)
        Me.BSimpleButtonAdd.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonAdd.TabIndex = 10
        Me.BSimpleButtonAdd.Text = "Pridať"
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        Me.BSimpleButtonZrus.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrus.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrus.Location = New System.Drawing.Point(341, 404)
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrus.Size = New System.Drawing.Size(112, 22)
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrus.TabIndex = 9
        Me.BSimpleButtonZrus.Text = "Zrušiť"
        '
        'BSimpleButtonUloz
        '
        Me.BSimpleButtonUloz.EnterIndex = 0
        Me.BSimpleButtonUloz.EnterMoveNextControl = False
        Me.BSimpleButtonUloz.EnterStop = False
        Me.BSimpleButtonUloz.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonUloz.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonUloz.Location = New System.Drawing.Point(225, 404)
        Me.BSimpleButtonUloz.Name = "BSimpleButtonUloz"
        Me.BSimpleButtonUloz.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUloz.Size = New System.Drawing.Size(106, 22)
        Me.BSimpleButtonUloz.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonUloz.TabIndex = 8
        Me.BSimpleButtonUloz.Text = "Uložiť"
        '
        'BListBox1
        '
        Me.BListBox1.Location = New System.Drawing.Point(8, 184)
        Me.BListBox1.Name = "BListBox1"
        Me.BListBox1.NoUpAndDown = False
        Me.BListBox1.Size = New System.Drawing.Size(322, 207)
        Me.BListBox1.StyleController = Me.BLayoutControl1
        Me.BListBox1.TabIndex = 7
        Me.BListBox1.ToolTip = "<Del> - Vymazanie aktuálneho výrobného čísla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<Ctrl+Del> - V" &
    "ymazanie všetkých výrobných čísiel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<Ctrl+I> - Pohyby aktuálneho výrobného čísla"
        '
        'BComboBoxEdit1
        '
        Me.BComboBoxEdit1.DajLenPrezeranie = False
        Me.BComboBoxEdit1.EditValueObject = Nothing
        Me.BComboBoxEdit1.EnterIndex = 0
        Me.BComboBoxEdit1.EnterStop = False
        Me.BComboBoxEdit1.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEdit1.Location = New System.Drawing.Point(271, 119)
        Me.BComboBoxEdit1.Name = "BComboBoxEdit1"
        Me.BComboBoxEdit1.NoCriteriaAutoHodnota = False
        Me.BComboBoxEdit1.NoUpAndDown = True
        Me.BComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEdit1.Size = New System.Drawing.Size(59, 20)
        Me.BComboBoxEdit1.StyleController = Me.BLayoutControl1
        Me.BComboBoxEdit1.TabIndex = 6
        Me.BComboBoxEdit1.VypniTriBodkyTlacitka = False
        '
        'BTextEditCmat
        '
        Me.BTextEditCmat.EnterIndex = 0
        Me.BTextEditCmat.EnterStop = False
        Me.BTextEditCmat.HodnotaAutomatickyPamatat = False
        Me.BTextEditCmat.Location = New System.Drawing.Point(56, 59)
        Me.BTextEditCmat.Name = "BTextEditCmat"
        Me.BTextEditCmat.NoUpAndDown = True
        Me.BTextEditCmat.Properties.ReadOnly = True
        Me.BTextEditCmat.ReadOnlyKeepNormalColors = True
        Me.BTextEditCmat.Size = New System.Drawing.Size(115, 20)
        Me.BTextEditCmat.StyleController = Me.BLayoutControl1
        Me.BTextEditCmat.TabIndex = 5
        Me.BTextEditCmat.TabStop = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(229, 59)
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.ReadOnly = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(221, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 4
        Me.BTextEditNazov.TabStop = False
        '
        'BTextEditSkladCislo
        '
        Me.BTextEditSkladCislo.EnterIndex = 0
        Me.BTextEditSkladCislo.EnterStop = False
        Me.BTextEditSkladCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditSkladCislo.Location = New System.Drawing.Point(229, 29)
        Me.BTextEditSkladCislo.Name = "BTextEditSkladCislo"
        Me.BTextEditSkladCislo.NoUpAndDown = True
        Me.BTextEditSkladCislo.Properties.ReadOnly = True
        Me.BTextEditSkladCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkladCislo.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditSkladCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditSkladCislo.TabIndex = 4
        Me.BTextEditSkladCislo.TabStop = False
        '
        'BTextEditPocKusov
        '
        Me.BTextEditPocKusov.EnterIndex = 0
        Me.BTextEditPocKusov.EnterStop = False
        Me.BTextEditPocKusov.HodnotaAutomatickyPamatat = False
        Me.BTextEditPocKusov.Location = New System.Drawing.Point(56, 29)
        Me.BTextEditPocKusov.Name = "BTextEditPocKusov"
        Me.BTextEditPocKusov.NoUpAndDown = True
        Me.BTextEditPocKusov.Properties.ReadOnly = True
        Me.BTextEditPocKusov.ReadOnlyKeepNormalColors = True
        Me.BTextEditPocKusov.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditPocKusov.StyleController = Me.BLayoutControl1
        Me.BTextEditPocKusov.TabIndex = 4
        Me.BTextEditPocKusov.TabStop = False
        '
        'BTextEditSkladNazov
        '
        Me.BTextEditSkladNazov.EnterIndex = 0
        Me.BTextEditSkladNazov.EnterStop = False
        Me.BTextEditSkladNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditSkladNazov.Location = New System.Drawing.Point(289, 29)
        Me.BTextEditSkladNazov.Name = "BTextEditSkladNazov"
        Me.BTextEditSkladNazov.NoUpAndDown = True
        Me.BTextEditSkladNazov.Properties.ReadOnly = True
        Me.BTextEditSkladNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkladNazov.Size = New System.Drawing.Size(161, 20)
        Me.BTextEditSkladNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditSkladNazov.TabIndex = 4
        Me.BTextEditSkladNazov.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem3, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(458, 431)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(458, 87)
        Me.LayoutControlGroup2.Text = "Položka"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPocKusov
        Me.LayoutControlItem4.CustomizationFormText = "Názov"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(108, 30)
        Me.LayoutControlItem4.Text = "Počet MJ"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(43, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditSkladCislo
        Me.LayoutControlItem3.CustomizationFormText = "Názov"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(173, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(108, 30)
        Me.LayoutControlItem3.Text = "Sklad"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(43, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(108, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(65, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditCmat
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(173, 30)
        Me.LayoutControlItem2.Text = "Číslo"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(43, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        Me.LayoutControlItem1.Location = New System.Drawing.Point(173, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(279, 30)
        Me.LayoutControlItem1.Text = "Názov"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(43, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditSkladNazov
        Me.LayoutControlItem5.CustomizationFormText = "Názov"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(281, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(171, 30)
        Me.LayoutControlItem5.Text = "Sklad"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonUloz
        Me.LayoutControlItem8.Location = New System.Drawing.Point(220, 399)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(116, 32)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSimpleButtonZrus
        Me.LayoutControlItem9.Location = New System.Drawing.Point(336, 399)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(122, 32)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 399)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(220, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.CaptionImageOptions.Image = My.Resources.Resources.barcode2_16x16
        Me.LayoutControlGroup3.CaptionImageOptions.Location = DevExpress.Utils.GroupElementLocation.BeforeText
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem12, Me.EmptySpaceItem1, Me.LayoutControlItem11, Me.LayoutControlGroup4, Me.LayoutControlItem6})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 87)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(458, 312)
        Me.LayoutControlGroup3.Text = "Výrobné čísla"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BListBox1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(332, 217)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BSimpleButtonRemoveAll
        Me.LayoutControlItem12.Location = New System.Drawing.Point(332, 100)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(120, 32)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(332, 132)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(120, 121)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButtonRemove
        Me.LayoutControlItem11.Location = New System.Drawing.Point(332, 68)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(120, 32)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItemCombo, Me.LayoutControlItem10, Me.LayoutControlItem14, Me.LayoutControlItemZmena, Me.LayoutControlItemText})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(452, 68)
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLabel1
        Me.LayoutControlItem13.Location = New System.Drawing.Point(329, 32)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(117, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItemCombo
        '
        Me.LayoutControlItemCombo.Control = Me.BComboBoxEdit1
        Me.LayoutControlItemCombo.Location = New System.Drawing.Point(156, 0)
        Me.LayoutControlItemCombo.Name = "LayoutControlItemCombo"
        Me.LayoutControlItemCombo.Size = New System.Drawing.Size(173, 32)
        Me.LayoutControlItemCombo.Text = "Vybrať výrobné číslo"
        Me.LayoutControlItemCombo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemCombo.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemCombo.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButtonAdd
        Me.LayoutControlItem10.Location = New System.Drawing.Point(329, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(81, 32)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLabel2
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(329, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItemZmena
        '
        Me.LayoutControlItemZmena.Control = Me.BSimpleButton1
        Me.LayoutControlItemZmena.Location = New System.Drawing.Point(410, 0)
        Me.LayoutControlItemZmena.Name = "LayoutControlItemZmena"
        Me.LayoutControlItemZmena.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItemZmena.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZmena.TextVisible = False
        '
        'LayoutControlItemText
        '
        Me.LayoutControlItemText.Control = Me.BTextEdit1
        Me.LayoutControlItemText.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemText.Name = "LayoutControlItemText"
        Me.LayoutControlItemText.Size = New System.Drawing.Size(156, 32)
        Me.LayoutControlItemText.Text = "Nové výrobné číslo"
        Me.LayoutControlItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemText.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItemText.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonInfo
        Me.LayoutControlItem6.Location = New System.Drawing.Point(332, 253)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(120, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EditVyrobneCisla
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(458, 431)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVyrobneCisla"
        Me.Text = "Výrobné čísla"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BListBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCmat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkladCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocKusov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkladNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZmena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCmat As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSkladCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPocKusov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditSkladNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonRemoveAll As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonRemove As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonAdd As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonUloz As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BListBox1 As ObneDor.Fw.Win.bListBox
    Friend WithEvents BComboBoxEdit1 As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCombo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemText As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemZmena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonInfo As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
