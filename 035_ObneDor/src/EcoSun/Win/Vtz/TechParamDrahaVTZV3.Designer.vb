Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamDrahaVTZV3
    Inherits ObneDor.Fw.Win.bPanelData

    'UserControl overrides dispose to clean up the component list.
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Me.BCalcEditVyskovaUroven = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRozchod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDlzka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZatazenie = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BCalcEditVyskovaUroven.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDlzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZatazenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BCalcEditVyskovaUroven
        '
        Me.BCalcEditVyskovaUroven.EnterIndex = 0
        Me.BCalcEditVyskovaUroven.EnterStop = False
        Me.BCalcEditVyskovaUroven.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVyskovaUroven.Location = New System.Drawing.Point(134, 84)
        Me.BCalcEditVyskovaUroven.Name = "BCalcEditVyskovaUroven"
        Me.BCalcEditVyskovaUroven.NemenitDisabledColor = False
        Me.BCalcEditVyskovaUroven.NezobrazovatKalkulacku = True
        Me.BCalcEditVyskovaUroven.NezobrazovatNulu = False
        Me.BCalcEditVyskovaUroven.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVyskovaUroven.Size = New System.Drawing.Size(114, 20)
        Me.BCalcEditVyskovaUroven.TabIndex = 7
        Me.BCalcEditVyskovaUroven.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRozchod
        '
        Me.BCalcEditRozchod.EnterIndex = 0
        Me.BCalcEditRozchod.EnterStop = False
        Me.BCalcEditRozchod.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRozchod.Location = New System.Drawing.Point(134, 60)
        Me.BCalcEditRozchod.Name = "BCalcEditRozchod"
        Me.BCalcEditRozchod.NemenitDisabledColor = False
        Me.BCalcEditRozchod.NezobrazovatKalkulacku = True
        Me.BCalcEditRozchod.NezobrazovatNulu = False
        Me.BCalcEditRozchod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRozchod.Size = New System.Drawing.Size(114, 20)
        Me.BCalcEditRozchod.TabIndex = 6
        Me.BCalcEditRozchod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDlzka
        '
        Me.BCalcEditDlzka.EnterIndex = 0
        Me.BCalcEditDlzka.EnterStop = False
        Me.BCalcEditDlzka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDlzka.Location = New System.Drawing.Point(134, 36)
        Me.BCalcEditDlzka.Name = "BCalcEditDlzka"
        Me.BCalcEditDlzka.NemenitDisabledColor = False
        Me.BCalcEditDlzka.NezobrazovatKalkulacku = True
        Me.BCalcEditDlzka.NezobrazovatNulu = False
        Me.BCalcEditDlzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDlzka.Size = New System.Drawing.Size(114, 20)
        Me.BCalcEditDlzka.TabIndex = 5
        Me.BCalcEditDlzka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZatazenie
        '
        Me.BCalcEditZatazenie.EnterIndex = 0
        Me.BCalcEditZatazenie.EnterStop = False
        Me.BCalcEditZatazenie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZatazenie.Location = New System.Drawing.Point(134, 12)
        Me.BCalcEditZatazenie.Name = "BCalcEditZatazenie"
        Me.BCalcEditZatazenie.NemenitDisabledColor = False
        Me.BCalcEditZatazenie.NezobrazovatKalkulacku = True
        Me.BCalcEditZatazenie.NezobrazovatNulu = False
        Me.BCalcEditZatazenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZatazenie.Size = New System.Drawing.Size(114, 20)
        Me.BCalcEditZatazenie.TabIndex = 4
        Me.BCalcEditZatazenie.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 110)
        Me.LayoutControlGroup1.MaxSize = New System.Drawing.Size(0, 116)
        Me.LayoutControlGroup1.MinSize = New System.Drawing.Size(104, 116)
        Me.LayoutControlGroup1.Name = "LayoutControlGroupTechParametre"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(823, 116)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditZatazenie
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem1.Text = "Dovolené zaťaženie (t)"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditDlzka
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem2.Text = "Dĺžka (m)"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditRozchod
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem3.Text = "Rozchod (m)"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditVyskovaUroven
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem4.Text = "Výšková úroveň (m)"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(110, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(540, 96)
        '
        'TechParamDrahaVTZV3
        '
        Me.Name = "TechParamDrahaVTZV3"
        Me.Size = New System.Drawing.Size(800, 116)
        CType(Me.BCalcEditVyskovaUroven.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDlzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZatazenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPodrobnosti = New System.Windows.Forms.Panel()
        Me.BLayoutControlPodrobnosti = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditPrivod = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoTechnickeParametre = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditOsvedcenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDruhZariadenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhMerania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPopisZariadenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypoveOznacenie = New ObneDor.Fw.Win.bTextEdit()
        Me.lciPrivod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTypoveOznacenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopisZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemPodrobnosti = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDruhMerania = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOsvedcenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTechnickeParametre = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditNezobrazovatCenu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditCelkovaCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroupCena = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCelkovaCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNezobrazovatCenu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemCena2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemCena1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupObsah = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.PanelPodrobnosti.SuspendLayout()
        CType(Me.BLayoutControlPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlPodrobnosti.SuspendLayout()
        CType(Me.BImageComboBoxEditPrivod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTechnickeParametre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOsvedcenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrivod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypoveOznacenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopisZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhMerania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOsvedcenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTechnickeParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezobrazovatCenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkovaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCelkovaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNezobrazovatCenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemCena2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemCena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupObsah, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'BLayoutControlPodrobnosti
        '
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BImageComboBoxEditPrivod)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BLookUpEditXnoTechnickeParametre)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BTextEditOsvedcenie)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BLookUpEditXnoDruhZariadenia)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BTextEditPopisZariadenia)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BTextEditTypoveOznacenie)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BCalcEditVyskovaUroven)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BCalcEditRozchod)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BCalcEditDlzka)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BCalcEditZatazenie)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BCheckEditNezobrazovatCenu)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BCalcEditCelkovaCena)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BCalcEditCena)
        Me.BCalcEditVyskovaUroven.StyleController = Me.BLayoutControlPodrobnosti
        Me.BCalcEditRozchod.StyleController = Me.BLayoutControlPodrobnosti
        Me.BCalcEditDlzka.StyleController = Me.BLayoutControlPodrobnosti
        Me.BCalcEditZatazenie.StyleController = Me.BLayoutControlPodrobnosti
        Me.BLayoutControlPodrobnosti.Dock = System.Windows.Forms.DockStyle.Top
        Me.BLayoutControlPodrobnosti.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPrivod})
        Me.BLayoutControlPodrobnosti.Location = New System.Drawing.Point(10, 10)
        Me.BLayoutControlPodrobnosti.Name = "BLayoutControlPodrobnosti"
        Me.BLayoutControlPodrobnosti.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(605, 175, 650, 400)
        Me.BLayoutControlPodrobnosti.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlPodrobnosti.OptionsView.UseSkinIndents = False
        Me.BLayoutControlPodrobnosti.Root = Me.LayoutControlGroupObsah
        Me.BLayoutControlPodrobnosti.Size = New System.Drawing.Size(823, 281)
        Me.BLayoutControlPodrobnosti.TabIndex = 0
        Me.BLayoutControlPodrobnosti.Text = "BLayoutControl1"
        Me.BLayoutControlPodrobnosti.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BImageComboBoxEditPrivod
        '
        Me.BImageComboBoxEditPrivod.EnterIndex = 0
        Me.BImageComboBoxEditPrivod.EnterStop = False
        Me.BImageComboBoxEditPrivod.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditPrivod.Location = New System.Drawing.Point(94, 74)
        Me.BImageComboBoxEditPrivod.Name = "BImageComboBoxEditPrivod"
        Me.BImageComboBoxEditPrivod.NoUpAndDown = True
        Me.BImageComboBoxEditPrivod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPrivod.Size = New System.Drawing.Size(103, 20)
        Me.BImageComboBoxEditPrivod.StyleController = Me.BLayoutControlPodrobnosti
        Me.BImageComboBoxEditPrivod.TabIndex = 12
        '
        'BLookUpEditXnoTechnickeParametre
        '
        Me.BLookUpEditXnoTechnickeParametre.DajLenPrezeranie = False
        Me.BLookUpEditXnoTechnickeParametre.DetailMember = Nothing
        Me.BLookUpEditXnoTechnickeParametre.EditValueObject = Nothing
        Me.BLookUpEditXnoTechnickeParametre.EnterIndex = 0
        Me.BLookUpEditXnoTechnickeParametre.EnterStop = False
        Me.BLookUpEditXnoTechnickeParametre.Funkcie = Nothing
        Me.BLookUpEditXnoTechnickeParametre.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTechnickeParametre.Location = New System.Drawing.Point(503, 26)
        Me.BLookUpEditXnoTechnickeParametre.Name = "BLookUpEditXnoTechnickeParametre"
        Me.BLookUpEditXnoTechnickeParametre.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTechnickeParametre.NoUpAndDown = True
        Me.BLookUpEditXnoTechnickeParametre.ParentObject = Nothing
        Me.BLookUpEditXnoTechnickeParametre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoTechnickeParametre.Size = New System.Drawing.Size(318, 20)
        Me.BLookUpEditXnoTechnickeParametre.StyleController = Me.BLayoutControlPodrobnosti
        Me.BLookUpEditXnoTechnickeParametre.TabIndex = 11
        Me.BLookUpEditXnoTechnickeParametre.VypniEditTlacitka = False
        Me.BLookUpEditXnoTechnickeParametre.VypniGridTlacitko = False
        Me.BLookUpEditXnoTechnickeParametre.VypniNovy = False
        Me.BLookUpEditXnoTechnickeParametre.VypniTriBodkyTlacitka = False
        '
        'BTextEditOsvedcenie
        '
        Me.BTextEditOsvedcenie.EnterIndex = 0
        Me.BTextEditOsvedcenie.EnterStop = False
        Me.BTextEditOsvedcenie.HodnotaAutomatickyPamatat = False
        Me.BTextEditOsvedcenie.Location = New System.Drawing.Point(503, 74)
        Me.BTextEditOsvedcenie.Name = "BTextEditOsvedcenie"
        Me.BTextEditOsvedcenie.NoUpAndDown = True
        Me.BTextEditOsvedcenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditOsvedcenie.Size = New System.Drawing.Size(318, 20)
        Me.BTextEditOsvedcenie.StyleController = Me.BLayoutControlPodrobnosti
        Me.BTextEditOsvedcenie.TabIndex = 10
        '
        'BLookUpEditXnoDruhZariadenia
        '
        Me.BLookUpEditXnoDruhZariadenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhZariadenia.EnterStop = False
        Me.BLookUpEditXnoDruhZariadenia.Funkcie = Nothing
        Me.BLookUpEditXnoDruhZariadenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhZariadenia.Location = New System.Drawing.Point(503, 50)
        Me.BLookUpEditXnoDruhZariadenia.Name = "BLookUpEditXnoDruhZariadenia"
        Me.BLookUpEditXnoDruhZariadenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhZariadenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhZariadenia.Size = New System.Drawing.Size(318, 20)
        Me.BLookUpEditXnoDruhZariadenia.StyleController = Me.BLayoutControlPodrobnosti
        Me.BLookUpEditXnoDruhZariadenia.TabIndex = 9
        Me.BLookUpEditXnoDruhZariadenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhZariadenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhZariadenia.VypniNovy = False
        Me.BLookUpEditXnoDruhZariadenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhMerania
        '
        Me.BLookUpEditXnoDruhMerania.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhMerania.DetailMember = Nothing
        Me.BLookUpEditXnoDruhMerania.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhMerania.EnterIndex = 0
        Me.BLookUpEditXnoDruhMerania.EnterStop = False
        Me.BLookUpEditXnoDruhMerania.Funkcie = Nothing
        Me.BLookUpEditXnoDruhMerania.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhMerania.Location = New System.Drawing.Point(503, 2)
        Me.BLookUpEditXnoDruhMerania.Name = "BLookUpEditXnoDruhMerania"
        Me.BLookUpEditXnoDruhMerania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhMerania.NoUpAndDown = True
        Me.BLookUpEditXnoDruhMerania.ParentObject = Nothing
        Me.BLookUpEditXnoDruhMerania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhMerania.Size = New System.Drawing.Size(318, 20)
        Me.BLookUpEditXnoDruhMerania.StyleController = Me.BLayoutControlPodrobnosti
        Me.BLookUpEditXnoDruhMerania.TabIndex = 8
        Me.BLookUpEditXnoDruhMerania.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhMerania.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhMerania.VypniNovy = False
        Me.BLookUpEditXnoDruhMerania.VypniTriBodkyTlacitka = False
        '
        'BTextEditPopisZariadenia
        '
        Me.BTextEditPopisZariadenia.EnterIndex = 0
        Me.BTextEditPopisZariadenia.EnterStop = False
        Me.BTextEditPopisZariadenia.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopisZariadenia.Location = New System.Drawing.Point(94, 26)
        Me.BTextEditPopisZariadenia.Name = "BTextEditPopisZariadenia"
        Me.BTextEditPopisZariadenia.NoUpAndDown = True
        Me.BTextEditPopisZariadenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisZariadenia.Size = New System.Drawing.Size(303, 20)
        Me.BTextEditPopisZariadenia.StyleController = Me.BLayoutControlPodrobnosti
        Me.BTextEditPopisZariadenia.TabIndex = 5
        '
        'BTextEditTypoveOznacenie
        '
        Me.BTextEditTypoveOznacenie.EnterIndex = 0
        Me.BTextEditTypoveOznacenie.EnterStop = False
        Me.BTextEditTypoveOznacenie.HodnotaAutomatickyPamatat = False
        Me.BTextEditTypoveOznacenie.Location = New System.Drawing.Point(94, 2)
        Me.BTextEditTypoveOznacenie.Name = "BTextEditTypoveOznacenie"
        Me.BTextEditTypoveOznacenie.NoUpAndDown = True
        Me.BTextEditTypoveOznacenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypoveOznacenie.Size = New System.Drawing.Size(303, 20)
        Me.BTextEditTypoveOznacenie.StyleController = Me.BLayoutControlPodrobnosti
        Me.BTextEditTypoveOznacenie.TabIndex = 4
        '
        'lciPrivod
        '
        Me.lciPrivod.Control = Me.BImageComboBoxEditPrivod
        Me.lciPrivod.Location = New System.Drawing.Point(0, 72)
        Me.lciPrivod.Name = "lciPrivod"
        Me.lciPrivod.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciPrivod.Size = New System.Drawing.Size(199, 28)
        Me.lciPrivod.Text = "Prívod"
        Me.lciPrivod.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroupPodrobnosti
        '
        Me.LayoutControlGroupPodrobnosti.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupPodrobnosti.GroupBordersVisible = False
        Me.LayoutControlGroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTypoveOznacenie, Me.LayoutControlItemPopisZariadenia, Me.EmptySpaceItemPodrobnosti, Me.LayoutControlItemDruhMerania, Me.LayoutControlItemDruhZariadenia, Me.LayoutControlItemOsvedcenie, Me.BLayoutControlItemTechnickeParametre})
        Me.LayoutControlGroupPodrobnosti.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPodrobnosti.MaxSize = New System.Drawing.Size(0, 110)
        Me.LayoutControlGroupPodrobnosti.MinSize = New System.Drawing.Size(104, 110)
        Me.LayoutControlGroupPodrobnosti.Name = "LayoutControlGroupPodrobnosti"
        Me.LayoutControlGroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPodrobnosti.Size = New System.Drawing.Size(823, 110)
        Me.LayoutControlGroupPodrobnosti.TextVisible = False
        '
        'LayoutControlItemTypoveOznacenie
        '
        Me.LayoutControlItemTypoveOznacenie.Control = Me.BTextEditTypoveOznacenie
        Me.LayoutControlItemTypoveOznacenie.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTypoveOznacenie.Name = "LayoutControlItem3"
        Me.LayoutControlItemTypoveOznacenie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemTypoveOznacenie.Size = New System.Drawing.Size(399, 24)
        Me.LayoutControlItemTypoveOznacenie.Text = "Typové označenie"
        Me.LayoutControlItemTypoveOznacenie.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItemPopisZariadenia
        '
        Me.LayoutControlItemPopisZariadenia.Control = Me.BTextEditPopisZariadenia
        Me.LayoutControlItemPopisZariadenia.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemPopisZariadenia.Name = "LayoutControlItem4"
        Me.LayoutControlItemPopisZariadenia.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemPopisZariadenia.Size = New System.Drawing.Size(399, 28)
        Me.LayoutControlItemPopisZariadenia.Text = "Popis zariadenia"
        Me.LayoutControlItemPopisZariadenia.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItemPodrobnosti
        '
        Me.EmptySpaceItemPodrobnosti.Location = New System.Drawing.Point(399, 0)
        Me.EmptySpaceItemPodrobnosti.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItemPodrobnosti.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItemPodrobnosti.Name = "EmptySpaceItem2"
        Me.EmptySpaceItemPodrobnosti.Size = New System.Drawing.Size(10, 100)
        Me.EmptySpaceItemPodrobnosti.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemDruhMerania
        '
        Me.LayoutControlItemDruhMerania.Control = Me.BLookUpEditXnoDruhMerania
        Me.LayoutControlItemDruhMerania.Location = New System.Drawing.Point(409, 0)
        Me.LayoutControlItemDruhMerania.Name = "LayoutControlItemDruhMerania"
        Me.LayoutControlItemDruhMerania.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemDruhMerania.Size = New System.Drawing.Size(414, 24)
        Me.LayoutControlItemDruhMerania.Text = "Druh merania"
        Me.LayoutControlItemDruhMerania.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItemDruhZariadenia
        '
        Me.LayoutControlItemDruhZariadenia.Control = Me.BLookUpEditXnoDruhZariadenia
        Me.LayoutControlItemDruhZariadenia.Location = New System.Drawing.Point(409, 48)
        Me.LayoutControlItemDruhZariadenia.Name = "LayoutControlItemDruhZariadenia"
        Me.LayoutControlItemDruhZariadenia.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemDruhZariadenia.Size = New System.Drawing.Size(414, 24)
        Me.LayoutControlItemDruhZariadenia.Text = "Druh pre RS"
        Me.LayoutControlItemDruhZariadenia.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItemOsvedcenie
        '
        Me.LayoutControlItemOsvedcenie.Control = Me.BTextEditOsvedcenie
        Me.LayoutControlItemOsvedcenie.Location = New System.Drawing.Point(409, 72)
        Me.LayoutControlItemOsvedcenie.Name = "LayoutControlItemOsvedcenie"
        Me.LayoutControlItemOsvedcenie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemOsvedcenie.Size = New System.Drawing.Size(414, 28)
        Me.LayoutControlItemOsvedcenie.Text = "Osvedčenie"
        Me.LayoutControlItemOsvedcenie.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItemTechnickeParametre
        '
        Me.BLayoutControlItemTechnickeParametre.Control = Me.BLookUpEditXnoTechnickeParametre
        Me.BLayoutControlItemTechnickeParametre.Location = New System.Drawing.Point(409, 24)
        Me.BLayoutControlItemTechnickeParametre.Name = "BLayoutControlItemTechnickeParametre"
        Me.BLayoutControlItemTechnickeParametre.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItemTechnickeParametre.Size = New System.Drawing.Size(414, 24)
        Me.BLayoutControlItemTechnickeParametre.Text = "Tech. parametre"
        Me.BLayoutControlItemTechnickeParametre.TextSize = New System.Drawing.Size(87, 13)
        '
        'BCheckEditNezobrazovatCenu
        '
        Me.BCheckEditNezobrazovatCenu.EnterIndex = 0
        Me.BCheckEditNezobrazovatCenu.EnterStop = False
        Me.BCheckEditNezobrazovatCenu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNezobrazovatCenu.Location = New System.Drawing.Point(659, 12)
        Me.BCheckEditNezobrazovatCenu.Name = "BCheckEditNezobrazovatCenu"
        Me.BCheckEditNezobrazovatCenu.Properties.Caption = "Nezobrazovať cenu pri tlači"
        Me.BCheckEditNezobrazovatCenu.Size = New System.Drawing.Size(172, 19)
        Me.BCheckEditNezobrazovatCenu.StyleController = Me.BLayoutControlPodrobnosti
        Me.BCheckEditNezobrazovatCenu.TabIndex = 6
        '
        'BCalcEditCelkovaCena
        '
        Me.BCalcEditCelkovaCena.EnterIndex = 0
        Me.BCalcEditCelkovaCena.EnterStop = False
        Me.BCalcEditCelkovaCena.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCelkovaCena.Location = New System.Drawing.Point(368, 12)
        Me.BCalcEditCelkovaCena.Name = "BCalcEditCelkovaCena"
        Me.BCalcEditCelkovaCena.NemenitDisabledColor = False
        Me.BCalcEditCelkovaCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkovaCena.NezobrazovatNulu = False
        Me.BCalcEditCelkovaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1)})
        Me.BCalcEditCelkovaCena.Size = New System.Drawing.Size(140, 20)
        Me.BCalcEditCelkovaCena.StyleController = Me.BLayoutControlPodrobnosti
        Me.BCalcEditCelkovaCena.TabIndex = 5
        Me.BCalcEditCelkovaCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCena
        '
        Me.BCalcEditCena.EnterIndex = 0
        Me.BCalcEditCena.EnterStop = False
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCena.Location = New System.Drawing.Point(69, 12)
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions2)})
        Me.BCalcEditCena.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditCena.StyleController = Me.BLayoutControlPodrobnosti
        Me.BCalcEditCena.TabIndex = 4
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroupCena
        '
        Me.LayoutControlGroupCena.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupCena.GroupBordersVisible = False
        Me.LayoutControlGroupCena.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCena, Me.LayoutControlItemCelkovaCena, Me.LayoutControlItemNezobrazovatCenu, Me.EmptySpaceItemCena2, Me.EmptySpaceItemCena1})
        Me.LayoutControlGroupCena.Location = New System.Drawing.Point(0, 226)
        Me.LayoutControlGroupCena.MaxSize = New System.Drawing.Size(0, 45)
        Me.LayoutControlGroupCena.MinSize = New System.Drawing.Size(104, 45)
        Me.LayoutControlGroupCena.Name = "LayoutControlGroupCena"
        Me.LayoutControlGroupCena.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupCena.Size = New System.Drawing.Size(823, 45)
        Me.LayoutControlGroupCena.TextVisible = False
        '
        'LayoutControlItemCena
        '
        Me.LayoutControlItemCena.Control = Me.BCalcEditCena
        Me.LayoutControlItemCena.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemCena.Name = "LayoutControlItem1"
        Me.LayoutControlItemCena.Size = New System.Drawing.Size(240, 25)
        Me.LayoutControlItemCena.Text = "Cena (Eur)"
        Me.LayoutControlItemCena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCena.TextSize = New System.Drawing.Size(52, 13)
        Me.LayoutControlItemCena.TextToControlDistance = 5
        '
        'LayoutControlItemCelkovaCena
        '
        Me.LayoutControlItemCelkovaCena.Control = Me.BCalcEditCelkovaCena
        Me.LayoutControlItemCelkovaCena.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItemCelkovaCena.Name = "LayoutControlItem2"
        Me.LayoutControlItemCelkovaCena.Size = New System.Drawing.Size(240, 25)
        Me.LayoutControlItemCelkovaCena.Text = "Celková cena (Eur)"
        Me.LayoutControlItemCelkovaCena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCelkovaCena.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItemCelkovaCena.TextToControlDistance = 5
        '
        'LayoutControlItemNezobrazovatCenu
        '
        Me.LayoutControlItemNezobrazovatCenu.Control = Me.BCheckEditNezobrazovatCenu
        Me.LayoutControlItemNezobrazovatCenu.Location = New System.Drawing.Point(647, 0)
        Me.LayoutControlItemNezobrazovatCenu.Name = "LayoutControlItem3"
        Me.LayoutControlItemNezobrazovatCenu.Size = New System.Drawing.Size(176, 25)
        Me.LayoutControlItemNezobrazovatCenu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemNezobrazovatCenu.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemNezobrazovatCenu.TextToControlDistance = 0
        Me.LayoutControlItemNezobrazovatCenu.TextVisible = False
        '
        'EmptySpaceItemCena2
        '
        Me.EmptySpaceItemCena2.AllowHotTrack = False
        Me.EmptySpaceItemCena2.Location = New System.Drawing.Point(500, 0)
        Me.EmptySpaceItemCena2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItemCena2.Size = New System.Drawing.Size(147, 25)
        Me.EmptySpaceItemCena2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.EmptySpaceItemCena2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItemCena1
        '
        Me.EmptySpaceItemCena1.AllowHotTrack = False
        Me.EmptySpaceItemCena1.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItemCena1.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItemCena1.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItemCena1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItemCena1.Size = New System.Drawing.Size(20, 25)
        Me.EmptySpaceItemCena1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemCena1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupObsah
        '
        Me.LayoutControlGroupObsah.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroupObsah.GroupBordersVisible = False
        Me.LayoutControlGroupObsah.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPodrobnosti, Me.LayoutControlGroup1, Me.LayoutControlGroupCena})
        Me.LayoutControlGroupObsah.MinSize = New System.Drawing.Size(104, 281)
        Me.LayoutControlGroupObsah.Name = "LayoutControlGroupObsah"
        Me.LayoutControlGroupObsah.Size = New System.Drawing.Size(823, 281)
        Me.LayoutControlGroupObsah.TextVisible = False
        '
        'PanelPodrobnosti
        '
        Me.PanelPodrobnosti.AutoScroll = True
        Me.PanelPodrobnosti.Controls.Add(Me.BLayoutControlPodrobnosti)
        Me.PanelPodrobnosti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPodrobnosti.Location = New System.Drawing.Point(0, 0)
        Me.PanelPodrobnosti.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelPodrobnosti.Name = "PanelPodrobnosti"
        Me.PanelPodrobnosti.Padding = New System.Windows.Forms.Padding(10)
        Me.PanelPodrobnosti.Size = New System.Drawing.Size(843, 301)
        Me.PanelPodrobnosti.TabIndex = 0
        '
        'TechParamDrahaVTZV3
        '
        Me.Controls.Add(Me.PanelPodrobnosti)
        Me.Size = New System.Drawing.Size(843, 301)
        CType(Me.BLayoutControlPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlPodrobnosti.ResumeLayout(False)
        CType(Me.BImageComboBoxEditPrivod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTechnickeParametre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOsvedcenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrivod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypoveOznacenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopisZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhMerania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOsvedcenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTechnickeParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezobrazovatCenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCelkovaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCelkovaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNezobrazovatCenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemCena2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemCena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupObsah, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPodrobnosti.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditZatazenie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditDlzka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRozchod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVyskovaUroven As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PanelPodrobnosti As System.Windows.Forms.Panel
    Friend WithEvents BLayoutControlPodrobnosti As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditTypoveOznacenie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPopisZariadenia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXnoDruhMerania As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoDruhZariadenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditOsvedcenie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXnoTechnickeParametre As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BImageComboBoxEditPrivod As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlGroupPodrobnosti As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemTypoveOznacenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPopisZariadenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItemPodrobnosti As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemDruhMerania As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDruhZariadenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemOsvedcenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTechnickeParametre As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPrivod As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNezobrazovatCenu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditCelkovaCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlGroupCena As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCelkovaCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemNezobrazovatCenu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItemCena2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemCena1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupObsah As ObneDor.Fw.Win.bLayoutControlGroup

End Class
End Namespace
