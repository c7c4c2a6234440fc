<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FromGenerovaniePenalizacnychFA
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonVyberOrgGenerovatPenale = New ObneDor.Fw.Win.bSimpleButton()
        Me.GridRozpisPenale = New ObneDor.Fw.Win.bGridControl()
        Me.BGridView1 = New ObneDor.Fw.Win.bGridView()
        Me.ColumnSposobPenalizacie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnKDatumu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnDniOmeskanie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnPercento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnZCiastky = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnPenale = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EditPodmienkyGenerovaniaNadPenale = New ObneDor.Fw.Win.bSpinEdit()
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti = New ObneDor.Fw.Win.bCalcEdit()
        Me.EditVyberOrganizacii = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.ButtonNapocitatPenale = New ObneDor.Fw.Win.bSimpleButton()
        Me.EditParametreFANeskladovaPolozka = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.EditParametreFAMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.EditParametreFATypFaktury = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.EditHranicnyDatumPenale = New ObneDor.Fw.Win.bDateEdit()
        Me.EditDataPreVypocetPenale = New ObneDor.Fw.Win.bRadioGroup()
        Me.EditPercentoPenale = New ObneDor.Fw.Win.bCalcEdit()
        Me.ButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonGenerovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelGridFaktury = New ObneDor.EcoSun.Win.uPanelGridZberneDoklady()
        Me.EditParametreFAVyhotovenie = New ObneDor.Fw.Win.bDateEdit()
        Me.EditParametreFADanPlenenie = New ObneDor.Fw.Win.bDateEdit()
        Me.EditParametreFAUctPlenenie = New ObneDor.Fw.Win.bDateEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutGridFaktury = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutGroupParametrePenalizacnejFA = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutParametreFAUctPlenenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutParametreFADanPlenenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutParametreFAVyhotovenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutParametreFATypFaktury = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutParametreFAMena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutParametreFANeskladovaPolozka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutGroupParametreVypoctuPenalov = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutGroupPodmienkyGenerovania = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutPodmienkyGenerovaniaDniPoSplatnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPodmienkyGenerovaniaNadPenale = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutGroupUhradyPrePenale = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutPercentoPenale = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutDataPreVypocetPenale = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutHranicnyDatumPenale = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutVyberOrganizacii = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemVyberOrgGenerovatPenale = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutGenerovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutNapocitatPenale = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinq2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.GridRozpisPenale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPodmienkyGenerovaniaNadPenale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPodmienkyGenerovaniaDniPoSplatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditVyberOrganizacii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditParametreFANeskladovaPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditParametreFAMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditParametreFATypFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditHranicnyDatumPenale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditHranicnyDatumPenale.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDataPreVypocetPenale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPercentoPenale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditParametreFAVyhotovenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditParametreFAVyhotovenie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditParametreFADanPlenenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditParametreFADanPlenenie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditParametreFAUctPlenenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditParametreFAUctPlenenie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGridFaktury, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroupParametrePenalizacnejFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutParametreFAUctPlenenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutParametreFADanPlenenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutParametreFAVyhotovenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutParametreFATypFaktury, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutParametreFAMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutParametreFANeskladovaPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroupParametreVypoctuPenalov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroupPodmienkyGenerovania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPodmienkyGenerovaniaDniPoSplatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPodmienkyGenerovaniaNadPenale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroupUhradyPrePenale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPercentoPenale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDataPreVypocetPenale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutHranicnyDatumPenale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutVyberOrganizacii, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyberOrgGenerovatPenale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGenerovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutNapocitatPenale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVyberOrgGenerovatPenale)
        Me.BLayoutControl1.Controls.Add(Me.GridRozpisPenale)
        Me.BLayoutControl1.Controls.Add(Me.EditPodmienkyGenerovaniaNadPenale)
        Me.BLayoutControl1.Controls.Add(Me.EditPodmienkyGenerovaniaDniPoSplatnosti)
        Me.BLayoutControl1.Controls.Add(Me.EditVyberOrganizacii)
        Me.BLayoutControl1.Controls.Add(Me.ButtonNapocitatPenale)
        Me.BLayoutControl1.Controls.Add(Me.EditParametreFANeskladovaPolozka)
        Me.BLayoutControl1.Controls.Add(Me.EditParametreFAMena)
        Me.BLayoutControl1.Controls.Add(Me.EditParametreFATypFaktury)
        Me.BLayoutControl1.Controls.Add(Me.EditHranicnyDatumPenale)
        Me.BLayoutControl1.Controls.Add(Me.EditDataPreVypocetPenale)
        Me.BLayoutControl1.Controls.Add(Me.EditPercentoPenale)
        Me.BLayoutControl1.Controls.Add(Me.ButtonZrusit)
        Me.BLayoutControl1.Controls.Add(Me.ButtonGenerovat)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFaktury)
        Me.BLayoutControl1.Controls.Add(Me.EditParametreFAVyhotovenie)
        Me.BLayoutControl1.Controls.Add(Me.EditParametreFADanPlenenie)
        Me.BLayoutControl1.Controls.Add(Me.EditParametreFAUctPlenenie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1244, 278, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(808, 749)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButtonVyberOrgGenerovatPenale
        '
        Me.BSimpleButtonVyberOrgGenerovatPenale.EnterIndex = 0
        Me.BSimpleButtonVyberOrgGenerovatPenale.EnterMoveNextControl = False
        Me.BSimpleButtonVyberOrgGenerovatPenale.EnterStop = False
        Me.BSimpleButtonVyberOrgGenerovatPenale.Location = New System.Drawing.Point(310, 36)
        Me.BSimpleButtonVyberOrgGenerovatPenale.Name = "BSimpleButtonVyberOrgGenerovatPenale"
        Me.BSimpleButtonVyberOrgGenerovatPenale.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVyberOrgGenerovatPenale.Size = New System.Drawing.Size(119, 22)
        Me.BSimpleButtonVyberOrgGenerovatPenale.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonVyberOrgGenerovatPenale.TabIndex = 39
        Me.BSimpleButtonVyberOrgGenerovatPenale.Text = "Vyber org. s penále"
        '
        'GridRozpisPenale
        '
        Me.GridRozpisPenale.Location = New System.Drawing.Point(12, 579)
        Me.GridRozpisPenale.MainView = Me.BGridView1
        Me.GridRozpisPenale.Name = "GridRozpisPenale"
        Me.GridRozpisPenale.ShowOnlyPredefinedDetails = True
        Me.GridRozpisPenale.Size = New System.Drawing.Size(784, 158)
        Me.GridRozpisPenale.TabIndex = 38
        Me.GridRozpisPenale.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridView1})
        '
        'BGridView1
        '
        Me.BGridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridView1.CallingControl = Nothing
        Me.BGridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColumnSposobPenalizacie, Me.ColumnKDatumu, Me.ColumnDniOmeskanie, Me.ColumnPercento, Me.ColumnZCiastky, Me.ColumnPenale})
        Me.BGridView1.GridControl = Me.GridRozpisPenale
        Me.BGridView1.MoveHistory = GridViewMoveHistory1
        Me.BGridView1.Name = "BGridView1"
        Me.BGridView1.Nastavovac = False
        Me.BGridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridView1.OptionsBehavior.Editable = False
        Me.BGridView1.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.BGridView1.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridView1.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        Me.BGridView1.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridView1.OptionsSelection.MultiSelect = True
        Me.BGridView1.OptionsView.ColumnAutoWidth = False
        Me.BGridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridView1.OptionsView.ShowGroupPanel = False
        Me.BGridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridView1.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Default
        '
        'ColumnSposobPenalizacie
        '
        Me.ColumnSposobPenalizacie.Caption = "Spôsob penalizácie"
        Me.ColumnSposobPenalizacie.FieldName = "SposobPenalizacie"
        Me.ColumnSposobPenalizacie.Name = "ColumnSposobPenalizacie"
        Me.ColumnSposobPenalizacie.Visible = True
        Me.ColumnSposobPenalizacie.VisibleIndex = 0
        '
        'ColumnKDatumu
        '
        Me.ColumnKDatumu.Caption = "K dátumu"
        Me.ColumnKDatumu.FieldName = "KDatumu"
        Me.ColumnKDatumu.Name = "ColumnKDatumu"
        Me.ColumnKDatumu.Visible = True
        Me.ColumnKDatumu.VisibleIndex = 1
        '
        'ColumnDniOmeskanie
        '
        Me.ColumnDniOmeskanie.Caption = "Počet dní omeškania"
        Me.ColumnDniOmeskanie.FieldName = "DniOmeskania"
        Me.ColumnDniOmeskanie.Name = "ColumnDniOmeskanie"
        Me.ColumnDniOmeskanie.Visible = True
        Me.ColumnDniOmeskanie.VisibleIndex = 2
        '
        'ColumnPercento
        '
        Me.ColumnPercento.Caption = "Percento penále"
        Me.ColumnPercento.FieldName = "PercentoPenale"
        Me.ColumnPercento.Name = "ColumnPercento"
        Me.ColumnPercento.Visible = True
        Me.ColumnPercento.VisibleIndex = 3
        '
        'ColumnZCiastky
        '
        Me.ColumnZCiastky.Caption = "Z čiastky"
        Me.ColumnZCiastky.FieldName = "ZCiastky"
        Me.ColumnZCiastky.Name = "ColumnZCiastky"
        Me.ColumnZCiastky.Visible = True
        Me.ColumnZCiastky.VisibleIndex = 4
        '
        'ColumnPenale
        '
        Me.ColumnPenale.Caption = "Penále"
        Me.ColumnPenale.FieldName = "Penale"
        Me.ColumnPenale.Name = "ColumnPenale"
        Me.ColumnPenale.Visible = True
        Me.ColumnPenale.VisibleIndex = 5
        '
        'EditPodmienkyGenerovaniaNadPenale
        '
        Me.EditPodmienkyGenerovaniaNadPenale.EditValue = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.EditPodmienkyGenerovaniaNadPenale.Location = New System.Drawing.Point(308, 129)
        Me.EditPodmienkyGenerovaniaNadPenale.Name = "EditPodmienkyGenerovaniaNadPenale"
        Me.EditPodmienkyGenerovaniaNadPenale.NoUpAndDown = True
        Me.EditPodmienkyGenerovaniaNadPenale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditPodmienkyGenerovaniaNadPenale.Properties.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.EditPodmienkyGenerovaniaNadPenale.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.EditPodmienkyGenerovaniaNadPenale.Size = New System.Drawing.Size(120, 20)
        Me.EditPodmienkyGenerovaniaNadPenale.StyleController = Me.BLayoutControl1
        Me.EditPodmienkyGenerovaniaNadPenale.TabIndex = 37
        '
        'EditPodmienkyGenerovaniaDniPoSplatnosti
        '
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.EnterIndex = 0
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.EnterStop = False
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.HodnotaAutomatickyPamatat = True
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.Location = New System.Drawing.Point(308, 105)
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.Name = "EditPodmienkyGenerovaniaDniPoSplatnosti"
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.NemenitDisabledColor = False
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.NezobrazovatKalkulacku = True
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.NezobrazovatNulu = False
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.Size = New System.Drawing.Size(120, 20)
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.StyleController = Me.BLayoutControl1
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.TabIndex = 36
        Me.EditPodmienkyGenerovaniaDniPoSplatnosti.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditVyberOrganizacii
        '
        Me.EditVyberOrganizacii.EnterMoveNextControl = True
        Me.EditVyberOrganizacii.HodnotaAutomatickyPamatat = True
        Me.EditVyberOrganizacii.Location = New System.Drawing.Point(93, 36)
        Me.EditVyberOrganizacii.Name = "EditVyberOrganizacii"
        Me.EditVyberOrganizacii.NoCriteriaAutoHodnota = False
        Me.EditVyberOrganizacii.NoUpAndDown = False
        Me.EditVyberOrganizacii.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.EditVyberOrganizacii.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.EditVyberOrganizacii.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditVyberOrganizacii.Properties.IncrementalSearch = True
        Me.EditVyberOrganizacii.Properties.NullText = "Všetci pertneri"
        Me.EditVyberOrganizacii.Properties.NullValuePrompt = "Všetci partneri"
        Me.EditVyberOrganizacii.Size = New System.Drawing.Size(177, 20)
        Me.EditVyberOrganizacii.StyleController = Me.BLayoutControl1
        Me.EditVyberOrganizacii.TabIndex = 34
        '
        'ButtonNapocitatPenale
        '
        Me.ButtonNapocitatPenale.EnterIndex = 0
        Me.ButtonNapocitatPenale.EnterMoveNextControl = False
        Me.ButtonNapocitatPenale.EnterStop = False
        Me.ButtonNapocitatPenale.ImageOptions.Image = My.Resources.Resources.trovyspisu
        Me.ButtonNapocitatPenale.Location = New System.Drawing.Point(230, 355)
        Me.ButtonNapocitatPenale.Name = "ButtonNapocitatPenale"
        Me.ButtonNapocitatPenale.PaintDisabledAsEnabled = False
        Me.ButtonNapocitatPenale.Size = New System.Drawing.Size(228, 22)
        Me.ButtonNapocitatPenale.StyleController = Me.BLayoutControl1
        Me.ButtonNapocitatPenale.TabIndex = 33
        Me.ButtonNapocitatPenale.Text = "Napočítať penále"
        '
        'EditParametreFANeskladovaPolozka
        '
        Me.EditParametreFANeskladovaPolozka.DajLenPrezeranie = False
        Me.EditParametreFANeskladovaPolozka.EditValueObject = Nothing
        Me.EditParametreFANeskladovaPolozka.EnterIndex = 0
        Me.EditParametreFANeskladovaPolozka.EnterStop = False
        Me.EditParametreFANeskladovaPolozka.HodnotaAutomatickyPamatat = True
        Me.EditParametreFANeskladovaPolozka.Location = New System.Drawing.Point(629, 181)
        Me.EditParametreFANeskladovaPolozka.Name = "EditParametreFANeskladovaPolozka"
        Me.EditParametreFANeskladovaPolozka.NoCriteriaAutoHodnota = False
        Me.EditParametreFANeskladovaPolozka.NoUpAndDown = True
        Me.EditParametreFANeskladovaPolozka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditParametreFANeskladovaPolozka.Size = New System.Drawing.Size(155, 20)
        Me.EditParametreFANeskladovaPolozka.StyleController = Me.BLayoutControl1
        Me.EditParametreFANeskladovaPolozka.TabIndex = 32
        Me.EditParametreFANeskladovaPolozka.VypniTriBodkyTlacitka = False
        '
        'EditParametreFAMena
        '
        Me.EditParametreFAMena.DajLenPrezeranie = False
        Me.EditParametreFAMena.EditValueObject = Nothing
        Me.EditParametreFAMena.EnterIndex = 0
        Me.EditParametreFAMena.EnterStop = False
        Me.EditParametreFAMena.HodnotaAutomatickyPamatat = False
        Me.EditParametreFAMena.Location = New System.Drawing.Point(629, 215)
        Me.EditParametreFAMena.Name = "EditParametreFAMena"
        Me.EditParametreFAMena.NoCriteriaAutoHodnota = False
        Me.EditParametreFAMena.NoUpAndDown = True
        Me.EditParametreFAMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditParametreFAMena.Size = New System.Drawing.Size(155, 20)
        Me.EditParametreFAMena.StyleController = Me.BLayoutControl1
        Me.EditParametreFAMena.TabIndex = 31
        Me.EditParametreFAMena.VypniTriBodkyTlacitka = False
        '
        'EditParametreFATypFaktury
        '
        Me.EditParametreFATypFaktury.DajLenPrezeranie = False
        Me.EditParametreFATypFaktury.EditValueObject = Nothing
        Me.EditParametreFATypFaktury.EnterIndex = 0
        Me.EditParametreFATypFaktury.EnterStop = False
        Me.EditParametreFATypFaktury.HodnotaAutomatickyPamatat = True
        Me.EditParametreFATypFaktury.Location = New System.Drawing.Point(629, 147)
        Me.EditParametreFATypFaktury.Name = "EditParametreFATypFaktury"
        Me.EditParametreFATypFaktury.NoCriteriaAutoHodnota = False
        Me.EditParametreFATypFaktury.NoUpAndDown = True
        Me.EditParametreFATypFaktury.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditParametreFATypFaktury.Size = New System.Drawing.Size(155, 20)
        Me.EditParametreFATypFaktury.StyleController = Me.BLayoutControl1
        Me.EditParametreFATypFaktury.TabIndex = 30
        Me.EditParametreFATypFaktury.VypniTriBodkyTlacitka = False
        '
        'EditHranicnyDatumPenale
        '
        Me.EditHranicnyDatumPenale.EditValue = Nothing
        Me.EditHranicnyDatumPenale.EnterIndex = 0
        Me.EditHranicnyDatumPenale.EnterStop = False
        Me.EditHranicnyDatumPenale.HodnotaAutomatickyPamatat = False
        Me.EditHranicnyDatumPenale.Location = New System.Drawing.Point(232, 316)
        Me.EditHranicnyDatumPenale.Name = "EditHranicnyDatumPenale"
        Me.EditHranicnyDatumPenale.NoUpAndDown = True
        Me.EditHranicnyDatumPenale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditHranicnyDatumPenale.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditHranicnyDatumPenale.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditHranicnyDatumPenale.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditHranicnyDatumPenale.Size = New System.Drawing.Size(119, 20)
        Me.EditHranicnyDatumPenale.StyleController = Me.BLayoutControl1
        Me.EditHranicnyDatumPenale.TabIndex = 29
        '
        'EditDataPreVypocetPenale
        '
        Me.EditDataPreVypocetPenale.HodnotaAutomatickyPamatat = True
        Me.EditDataPreVypocetPenale.Location = New System.Drawing.Point(27, 232)
        Me.EditDataPreVypocetPenale.Name = "EditDataPreVypocetPenale"
        Me.EditDataPreVypocetPenale.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.EditDataPreVypocetPenale.Properties.Appearance.Options.UseBackColor = True
        Me.EditDataPreVypocetPenale.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.EditDataPreVypocetPenale.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Len z úhrad po lehote splatnosti", True, 1), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Len z neuhradenej časti pohľadávky", True, 2), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Z úhrad po lehote splatnosti + z neuhradenej časti pohľadávky", True, 3)})
        Me.EditDataPreVypocetPenale.Size = New System.Drawing.Size(416, 80)
        Me.EditDataPreVypocetPenale.StyleController = Me.BLayoutControl1
        Me.EditDataPreVypocetPenale.TabIndex = 28
        '
        'EditPercentoPenale
        '
        Me.EditPercentoPenale.EnterIndex = 0
        Me.EditPercentoPenale.EnterStop = False
        Me.EditPercentoPenale.HodnotaAutomatickyPamatat = True
        Me.EditPercentoPenale.Location = New System.Drawing.Point(232, 208)
        Me.EditPercentoPenale.Name = "EditPercentoPenale"
        Me.EditPercentoPenale.NemenitDisabledColor = False
        Me.EditPercentoPenale.NezobrazovatKalkulacku = True
        Me.EditPercentoPenale.NezobrazovatNulu = False
        Me.EditPercentoPenale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditPercentoPenale.Size = New System.Drawing.Size(119, 20)
        Me.EditPercentoPenale.StyleController = Me.BLayoutControl1
        Me.EditPercentoPenale.TabIndex = 27
        Me.EditPercentoPenale.ZobrazovatNulyZaDesCiarkou = False
        '
        'ButtonZrusit
        '
        Me.ButtonZrusit.EnterIndex = 0
        Me.ButtonZrusit.EnterMoveNextControl = False
        Me.ButtonZrusit.EnterStop = False
        Me.ButtonZrusit.ImageOptions.Image = My.Resources.Resources.Action_Deny
        Me.ButtonZrusit.Location = New System.Drawing.Point(629, 355)
        Me.ButtonZrusit.Name = "ButtonZrusit"
        Me.ButtonZrusit.PaintDisabledAsEnabled = False
        Me.ButtonZrusit.Size = New System.Drawing.Size(167, 22)
        Me.ButtonZrusit.StyleController = Me.BLayoutControl1
        Me.ButtonZrusit.TabIndex = 23
        Me.ButtonZrusit.Text = "Zrušiť"
        '
        'ButtonGenerovat
        '
        Me.ButtonGenerovat.EnterIndex = 0
        Me.ButtonGenerovat.EnterMoveNextControl = False
        Me.ButtonGenerovat.EnterStop = False
        Me.ButtonGenerovat.ImageOptions.Image = My.Resources.Resources.Action_Grant
        Me.ButtonGenerovat.Location = New System.Drawing.Point(462, 355)
        Me.ButtonGenerovat.Name = "ButtonGenerovat"
        Me.ButtonGenerovat.PaintDisabledAsEnabled = False
        Me.ButtonGenerovat.Size = New System.Drawing.Size(163, 22)
        Me.ButtonGenerovat.StyleController = Me.BLayoutControl1
        Me.ButtonGenerovat.TabIndex = 22
        Me.ButtonGenerovat.Text = "Generovať FA"
        '
        'UPanelGridFaktury
        '
        Me.UPanelGridFaktury.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFaktury.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFaktury.ChangeColumnsDict = Nothing
        Me.UPanelGridFaktury.DataObjectType = Nothing
        Me.UPanelGridFaktury.DataSource = Nothing
        Me.UPanelGridFaktury.DataTypeCollection = Nothing
        Me.UPanelGridFaktury.DC_Postfix = ""
        Me.UPanelGridFaktury.ExportImport = False
        Me.UPanelGridFaktury.filteringUIContext = Nothing
        Me.UPanelGridFaktury.FormatColumnsDict = Nothing
        Me.UPanelGridFaktury.GridID = Nothing
        Me.UPanelGridFaktury.GridStatusBar = ObneDor.Fw.Win.Moznosti.Zobrazit
        Me.UPanelGridFaktury.IsLinqDatasource = False
        Me.UPanelGridFaktury.jePrezeraciMod = False
        Me.UPanelGridFaktury.KontrolovatChybneSumare = False
        Me.UPanelGridFaktury.LinqIFSource = Nothing
        Me.UPanelGridFaktury.Location = New System.Drawing.Point(12, 381)
        Me.UPanelGridFaktury.MaSumary = False
        Me.UPanelGridFaktury.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFaktury.Name = "UPanelGridFaktury"
        Me.UPanelGridFaktury.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFaktury.NechcemNacitavatPohlady = False
        Me.UPanelGridFaktury.NechcemSpravuFiltrov = False
        Me.UPanelGridFaktury.NedavatMesiacDoTextu = False
        Me.UPanelGridFaktury.NotSaveRestore = False
        Me.UPanelGridFaktury.oAplikaciaData = Nothing
        Me.UPanelGridFaktury.oAplikaciaWin = Nothing
        Me.UPanelGridFaktury.ObdobiePanelu = Nothing
        Me.UPanelGridFaktury.Oid = ""
        Me.UPanelGridFaktury.oStlpceHelper = Nothing
        Me.UPanelGridFaktury.ParentPanel = Nothing
        Me.UPanelGridFaktury.PivotForm = Nothing
        Me.UPanelGridFaktury.PomObjectType = Nothing
        Me.UPanelGridFaktury.PovolDragDropNaPaneli = False
        Me.UPanelGridFaktury.PriamaTlac = False
        Me.UPanelGridFaktury.QuickSearchEnabled = False
        Me.UPanelGridFaktury.RiadkovaEditacia = False
        Me.UPanelGridFaktury.RokVisible = False
        Me.UPanelGridFaktury.SchovavatTooBar = False
        Me.UPanelGridFaktury.SchovavatZalozku = False
        Me.UPanelGridFaktury.Size = New System.Drawing.Size(784, 184)
        Me.UPanelGridFaktury.SpravcaRozlozeni = Nothing
        Me.UPanelGridFaktury.StlpcePostFix = Nothing
        Me.UPanelGridFaktury.StlpcePostFixPivot = Nothing
        Me.UPanelGridFaktury.TabIndex = 19
        Me.UPanelGridFaktury.Uow = Nothing
        Me.UPanelGridFaktury.UseQuickSearch = True
        Me.UPanelGridFaktury.ZakazKopia = False
        Me.UPanelGridFaktury.ZobrazitBarNadpis = True
        '
        'EditParametreFAVyhotovenie
        '
        Me.EditParametreFAVyhotovenie.EditValue = Nothing
        Me.EditParametreFAVyhotovenie.EnterIndex = 0
        Me.EditParametreFAVyhotovenie.EnterStop = False
        Me.EditParametreFAVyhotovenie.HodnotaAutomatickyPamatat = False
        Me.EditParametreFAVyhotovenie.Location = New System.Drawing.Point(629, 113)
        Me.EditParametreFAVyhotovenie.Name = "EditParametreFAVyhotovenie"
        Me.EditParametreFAVyhotovenie.NoUpAndDown = True
        Me.EditParametreFAVyhotovenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditParametreFAVyhotovenie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditParametreFAVyhotovenie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditParametreFAVyhotovenie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditParametreFAVyhotovenie.Size = New System.Drawing.Size(155, 20)
        Me.EditParametreFAVyhotovenie.StyleController = Me.BLayoutControl1
        Me.EditParametreFAVyhotovenie.TabIndex = 12
        '
        'EditParametreFADanPlenenie
        '
        Me.EditParametreFADanPlenenie.EditValue = Nothing
        Me.EditParametreFADanPlenenie.EnterIndex = 0
        Me.EditParametreFADanPlenenie.EnterStop = False
        Me.EditParametreFADanPlenenie.HodnotaAutomatickyPamatat = False
        Me.EditParametreFADanPlenenie.Location = New System.Drawing.Point(629, 79)
        Me.EditParametreFADanPlenenie.Name = "EditParametreFADanPlenenie"
        Me.EditParametreFADanPlenenie.NoUpAndDown = True
        Me.EditParametreFADanPlenenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditParametreFADanPlenenie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditParametreFADanPlenenie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditParametreFADanPlenenie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditParametreFADanPlenenie.Size = New System.Drawing.Size(155, 20)
        Me.EditParametreFADanPlenenie.StyleController = Me.BLayoutControl1
        Me.EditParametreFADanPlenenie.TabIndex = 11
        '
        'EditParametreFAUctPlenenie
        '
        Me.EditParametreFAUctPlenenie.EditValue = Nothing
        Me.EditParametreFAUctPlenenie.EnterIndex = 0
        Me.EditParametreFAUctPlenenie.EnterStop = False
        Me.EditParametreFAUctPlenenie.HodnotaAutomatickyPamatat = False
        Me.EditParametreFAUctPlenenie.Location = New System.Drawing.Point(629, 45)
        Me.EditParametreFAUctPlenenie.MaximumSize = New System.Drawing.Size(500, 20)
        Me.EditParametreFAUctPlenenie.Name = "EditParametreFAUctPlenenie"
        Me.EditParametreFAUctPlenenie.NoUpAndDown = True
        Me.EditParametreFAUctPlenenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditParametreFAUctPlenenie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditParametreFAUctPlenenie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditParametreFAUctPlenenie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditParametreFAUctPlenenie.Size = New System.Drawing.Size(155, 20)
        Me.EditParametreFAUctPlenenie.StyleController = Me.BLayoutControl1
        Me.EditParametreFAUctPlenenie.TabIndex = 10
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutGridFaktury, Me.LayoutGroupParametrePenalizacnejFA, Me.LayoutGroupParametreVypoctuPenalov, Me.SplitterItem1, Me.LayoutGenerovat, Me.LayoutZrusit, Me.LayoutNapocitatPenale, Me.EmptySpaceItem1, Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(808, 749)
        Me.Root.TextVisible = False
        '
        'LayoutGridFaktury
        '
        Me.LayoutGridFaktury.Control = Me.UPanelGridFaktury
        Me.LayoutGridFaktury.Location = New System.Drawing.Point(0, 369)
        Me.LayoutGridFaktury.Name = "LayoutGridFaktury"
        Me.LayoutGridFaktury.Size = New System.Drawing.Size(788, 188)
        Me.LayoutGridFaktury.TextVisible = False
        '
        'LayoutGroupParametrePenalizacnejFA
        '
        Me.LayoutGroupParametrePenalizacnejFA.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutGroupParametrePenalizacnejFA.AppearanceGroup.Options.UseFont = True
        Me.LayoutGroupParametrePenalizacnejFA.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutParametreFAUctPlenenie, Me.LayoutParametreFADanPlenenie, Me.LayoutParametreFAVyhotovenie, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem9, Me.LayoutParametreFATypFaktury, Me.LayoutParametreFAMena, Me.LayoutParametreFANeskladovaPolozka, Me.EmptySpaceItem7})
        Me.LayoutGroupParametrePenalizacnejFA.Location = New System.Drawing.Point(450, 0)
        Me.LayoutGroupParametrePenalizacnejFA.Name = "LayoutGroupParametrePenalizacnejFA"
        Me.LayoutGroupParametrePenalizacnejFA.Size = New System.Drawing.Size(338, 343)
        Me.LayoutGroupParametrePenalizacnejFA.Text = "Parametre penalizačnej faktúry"
        '
        'LayoutParametreFAUctPlenenie
        '
        Me.LayoutParametreFAUctPlenenie.Control = Me.EditParametreFAUctPlenenie
        Me.LayoutParametreFAUctPlenenie.Location = New System.Drawing.Point(0, 0)
        Me.LayoutParametreFAUctPlenenie.Name = "LayoutParametreFAUctPlenenie"
        Me.LayoutParametreFAUctPlenenie.Size = New System.Drawing.Size(314, 24)
        Me.LayoutParametreFAUctPlenenie.Text = "Dátum účtovného plnenia:"
        Me.LayoutParametreFAUctPlenenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutParametreFAUctPlenenie.TextSize = New System.Drawing.Size(150, 13)
        Me.LayoutParametreFAUctPlenenie.TextToControlDistance = 5
        '
        'LayoutParametreFADanPlenenie
        '
        Me.LayoutParametreFADanPlenenie.Control = Me.EditParametreFADanPlenenie
        Me.LayoutParametreFADanPlenenie.Location = New System.Drawing.Point(0, 34)
        Me.LayoutParametreFADanPlenenie.Name = "LayoutParametreFADanPlenenie"
        Me.LayoutParametreFADanPlenenie.Size = New System.Drawing.Size(314, 24)
        Me.LayoutParametreFADanPlenenie.Text = "Dátum daňového plnenia:"
        Me.LayoutParametreFADanPlenenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutParametreFADanPlenenie.TextSize = New System.Drawing.Size(150, 13)
        Me.LayoutParametreFADanPlenenie.TextToControlDistance = 5
        '
        'LayoutParametreFAVyhotovenie
        '
        Me.LayoutParametreFAVyhotovenie.Control = Me.EditParametreFAVyhotovenie
        Me.LayoutParametreFAVyhotovenie.Location = New System.Drawing.Point(0, 68)
        Me.LayoutParametreFAVyhotovenie.Name = "LayoutParametreFAVyhotovenie"
        Me.LayoutParametreFAVyhotovenie.Size = New System.Drawing.Size(314, 24)
        Me.LayoutParametreFAVyhotovenie.Text = "Dátum vyhotovenia:"
        Me.LayoutParametreFAVyhotovenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutParametreFAVyhotovenie.TextSize = New System.Drawing.Size(150, 13)
        Me.LayoutParametreFAVyhotovenie.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(314, 10)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(314, 10)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(314, 10)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 126)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(314, 10)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 194)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(314, 104)
        '
        'LayoutParametreFATypFaktury
        '
        Me.LayoutParametreFATypFaktury.Control = Me.EditParametreFATypFaktury
        Me.LayoutParametreFATypFaktury.Location = New System.Drawing.Point(0, 102)
        Me.LayoutParametreFATypFaktury.Name = "LayoutParametreFATypFaktury"
        Me.LayoutParametreFATypFaktury.Size = New System.Drawing.Size(314, 24)
        Me.LayoutParametreFATypFaktury.Text = "Typ faktúry:"
        Me.LayoutParametreFATypFaktury.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutParametreFATypFaktury.TextSize = New System.Drawing.Size(150, 20)
        Me.LayoutParametreFATypFaktury.TextToControlDistance = 5
        '
        'LayoutParametreFAMena
        '
        Me.LayoutParametreFAMena.Control = Me.EditParametreFAMena
        Me.LayoutParametreFAMena.Location = New System.Drawing.Point(0, 170)
        Me.LayoutParametreFAMena.Name = "LayoutParametreFAMena"
        Me.LayoutParametreFAMena.Size = New System.Drawing.Size(314, 24)
        Me.LayoutParametreFAMena.Text = "Mena:"
        Me.LayoutParametreFAMena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutParametreFAMena.TextSize = New System.Drawing.Size(150, 20)
        Me.LayoutParametreFAMena.TextToControlDistance = 5
        Me.LayoutParametreFAMena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutParametreFANeskladovaPolozka
        '
        Me.LayoutParametreFANeskladovaPolozka.Control = Me.EditParametreFANeskladovaPolozka
        Me.LayoutParametreFANeskladovaPolozka.Location = New System.Drawing.Point(0, 136)
        Me.LayoutParametreFANeskladovaPolozka.Name = "LayoutParametreFANeskladovaPolozka"
        Me.LayoutParametreFANeskladovaPolozka.Size = New System.Drawing.Size(314, 24)
        Me.LayoutParametreFANeskladovaPolozka.Text = "Neskladová položka:"
        Me.LayoutParametreFANeskladovaPolozka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutParametreFANeskladovaPolozka.TextSize = New System.Drawing.Size(150, 20)
        Me.LayoutParametreFANeskladovaPolozka.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 160)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(314, 10)
        '
        'LayoutGroupParametreVypoctuPenalov
        '
        Me.LayoutGroupParametreVypoctuPenalov.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutGroupParametreVypoctuPenalov.AppearanceGroup.Options.UseFont = True
        Me.LayoutGroupParametreVypoctuPenalov.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutGroupPodmienkyGenerovania, Me.LayoutGroupUhradyPrePenale, Me.EmptySpaceItem2, Me.EmptySpaceItem10, Me.EmptySpaceItem14, Me.LayoutVyberOrganizacii, Me.EmptySpaceItem13, Me.BEmptySpaceItem1, Me.BLayoutControlItemVyberOrgGenerovatPenale, Me.BEmptySpaceItem4})
        Me.LayoutGroupParametreVypoctuPenalov.Location = New System.Drawing.Point(0, 0)
        Me.LayoutGroupParametreVypoctuPenalov.Name = "LayoutGroupParametreVypoctuPenalov"
        Me.LayoutGroupParametreVypoctuPenalov.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutGroupParametreVypoctuPenalov.Size = New System.Drawing.Size(450, 343)
        Me.LayoutGroupParametreVypoctuPenalov.Text = "Parametre výpočtu penálov"
        '
        'LayoutGroupPodmienkyGenerovania
        '
        Me.LayoutGroupPodmienkyGenerovania.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutPodmienkyGenerovaniaDniPoSplatnosti, Me.LayoutPodmienkyGenerovaniaNadPenale})
        Me.LayoutGroupPodmienkyGenerovania.Location = New System.Drawing.Point(0, 36)
        Me.LayoutGroupPodmienkyGenerovania.Name = "LayoutGroupPodmienkyGenerovania"
        Me.LayoutGroupPodmienkyGenerovania.Size = New System.Drawing.Size(429, 93)
        Me.LayoutGroupPodmienkyGenerovania.Text = "Faktúra sa vygeneruje ak:"
        '
        'LayoutPodmienkyGenerovaniaDniPoSplatnosti
        '
        Me.LayoutPodmienkyGenerovaniaDniPoSplatnosti.Control = Me.EditPodmienkyGenerovaniaDniPoSplatnosti
        Me.LayoutPodmienkyGenerovaniaDniPoSplatnosti.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPodmienkyGenerovaniaDniPoSplatnosti.Name = "LayoutPodmienkyGenerovaniaDniPoSplatnosti"
        Me.LayoutPodmienkyGenerovaniaDniPoSplatnosti.Size = New System.Drawing.Size(405, 24)
        Me.LayoutPodmienkyGenerovaniaDniPoSplatnosti.Text = "Počet dní po splatnosti je väčší alebo rovný ako:"
        Me.LayoutPodmienkyGenerovaniaDniPoSplatnosti.TextSize = New System.Drawing.Size(269, 13)
        '
        'LayoutPodmienkyGenerovaniaNadPenale
        '
        Me.LayoutPodmienkyGenerovaniaNadPenale.Control = Me.EditPodmienkyGenerovaniaNadPenale
        Me.LayoutPodmienkyGenerovaniaNadPenale.Location = New System.Drawing.Point(0, 24)
        Me.LayoutPodmienkyGenerovaniaNadPenale.Name = "LayoutPodmienkyGenerovaniaNadPenale"
        Me.LayoutPodmienkyGenerovaniaNadPenale.Size = New System.Drawing.Size(405, 24)
        Me.LayoutPodmienkyGenerovaniaNadPenale.Text = "Výška vypočítatných penálov je vyššia alebo rovná ako:"
        Me.LayoutPodmienkyGenerovaniaNadPenale.TextSize = New System.Drawing.Size(269, 13)
        '
        'LayoutGroupUhradyPrePenale
        '
        Me.LayoutGroupUhradyPrePenale.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutPercentoPenale, Me.LayoutDataPreVypocetPenale, Me.LayoutHranicnyDatumPenale, Me.EmptySpaceItem8, Me.EmptySpaceItem15})
        Me.LayoutGroupUhradyPrePenale.Location = New System.Drawing.Point(0, 139)
        Me.LayoutGroupUhradyPrePenale.Name = "LayoutGroupUhradyPrePenale"
        Me.LayoutGroupUhradyPrePenale.Size = New System.Drawing.Size(444, 177)
        Me.LayoutGroupUhradyPrePenale.Text = "Výpočet penálov podľa:"
        '
        'LayoutPercentoPenale
        '
        Me.LayoutPercentoPenale.Control = Me.EditPercentoPenale
        Me.LayoutPercentoPenale.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPercentoPenale.Name = "LayoutPercentoPenale"
        Me.LayoutPercentoPenale.Size = New System.Drawing.Size(328, 24)
        Me.LayoutPercentoPenale.Text = "Sadzba penálov v % za 1 deň omeškania:"
        Me.LayoutPercentoPenale.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutPercentoPenale.TextSize = New System.Drawing.Size(200, 13)
        Me.LayoutPercentoPenale.TextToControlDistance = 5
        '
        'LayoutDataPreVypocetPenale
        '
        Me.LayoutDataPreVypocetPenale.Control = Me.EditDataPreVypocetPenale
        Me.LayoutDataPreVypocetPenale.Location = New System.Drawing.Point(0, 24)
        Me.LayoutDataPreVypocetPenale.MaxSize = New System.Drawing.Size(0, 84)
        Me.LayoutDataPreVypocetPenale.MinSize = New System.Drawing.Size(54, 84)
        Me.LayoutDataPreVypocetPenale.Name = "LayoutDataPreVypocetPenale"
        Me.LayoutDataPreVypocetPenale.Size = New System.Drawing.Size(420, 84)
        Me.LayoutDataPreVypocetPenale.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutDataPreVypocetPenale.TextVisible = False
        '
        'LayoutHranicnyDatumPenale
        '
        Me.LayoutHranicnyDatumPenale.Control = Me.EditHranicnyDatumPenale
        Me.LayoutHranicnyDatumPenale.Location = New System.Drawing.Point(0, 108)
        Me.LayoutHranicnyDatumPenale.Name = "LayoutHranicnyDatumPenale"
        Me.LayoutHranicnyDatumPenale.Size = New System.Drawing.Size(328, 24)
        Me.LayoutHranicnyDatumPenale.Text = "Výpočet penálov k dátumu:"
        Me.LayoutHranicnyDatumPenale.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutHranicnyDatumPenale.TextSize = New System.Drawing.Size(200, 13)
        Me.LayoutHranicnyDatumPenale.TextToControlDistance = 5
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(328, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(92, 24)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(328, 108)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(92, 24)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 129)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(444, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 26)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(444, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(429, 36)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(15, 93)
        '
        'LayoutVyberOrganizacii
        '
        Me.LayoutVyberOrganizacii.Control = Me.EditVyberOrganizacii
        Me.LayoutVyberOrganizacii.Location = New System.Drawing.Point(13, 0)
        Me.LayoutVyberOrganizacii.Name = "LayoutVyberOrganizacii"
        Me.LayoutVyberOrganizacii.Size = New System.Drawing.Size(246, 26)
        Me.LayoutVyberOrganizacii.Text = "Organizacia:"
        Me.LayoutVyberOrganizacii.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutVyberOrganizacii.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutVyberOrganizacii.TextToControlDistance = 5
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(13, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(13, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(13, 26)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(418, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(26, 26)
        '
        'BLayoutControlItemVyberOrgGenerovatPenale
        '
        Me.BLayoutControlItemVyberOrgGenerovatPenale.Control = Me.BSimpleButtonVyberOrgGenerovatPenale
        Me.BLayoutControlItemVyberOrgGenerovatPenale.Location = New System.Drawing.Point(295, 0)
        Me.BLayoutControlItemVyberOrgGenerovatPenale.Name = "BLayoutControlItemVyberOrgGenerovatPenale"
        Me.BLayoutControlItemVyberOrgGenerovatPenale.Size = New System.Drawing.Size(123, 26)
        Me.BLayoutControlItemVyberOrgGenerovatPenale.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(259, 0)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(36, 26)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 557)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(788, 10)
        '
        'LayoutGenerovat
        '
        Me.LayoutGenerovat.Control = Me.ButtonGenerovat
        Me.LayoutGenerovat.Location = New System.Drawing.Point(450, 343)
        Me.LayoutGenerovat.Name = "LayoutGenerovat"
        Me.LayoutGenerovat.Size = New System.Drawing.Size(167, 26)
        Me.LayoutGenerovat.TextVisible = False
        '
        'LayoutZrusit
        '
        Me.LayoutZrusit.Control = Me.ButtonZrusit
        Me.LayoutZrusit.Location = New System.Drawing.Point(617, 343)
        Me.LayoutZrusit.Name = "LayoutZrusit"
        Me.LayoutZrusit.Size = New System.Drawing.Size(171, 26)
        Me.LayoutZrusit.TextVisible = False
        '
        'LayoutNapocitatPenale
        '
        Me.LayoutNapocitatPenale.Control = Me.ButtonNapocitatPenale
        Me.LayoutNapocitatPenale.Location = New System.Drawing.Point(218, 343)
        Me.LayoutNapocitatPenale.Name = "LayoutNapocitatPenale"
        Me.LayoutNapocitatPenale.Size = New System.Drawing.Size(232, 26)
        Me.LayoutNapocitatPenale.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 343)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(218, 26)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.GridRozpisPenale
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 567)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(788, 162)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinq2View
        '
        Me.BSearchLookUpEditLinq2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq2View.Name = "BSearchLookUpEditLinq2View"
        Me.BSearchLookUpEditLinq2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq2View.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'FromGenerovaniePenalizacnychFA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(808, 749)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Image = My.Resources.Resources.vefa
        Me.Name = "FromGenerovaniePenalizacnychFA"
        Me.Text = "Generovanie penalizačnej faktúry"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.GridRozpisPenale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPodmienkyGenerovaniaNadPenale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPodmienkyGenerovaniaDniPoSplatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditVyberOrganizacii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditParametreFANeskladovaPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditParametreFAMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditParametreFATypFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditHranicnyDatumPenale.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditHranicnyDatumPenale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDataPreVypocetPenale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPercentoPenale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditParametreFAVyhotovenie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditParametreFAVyhotovenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditParametreFADanPlenenie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditParametreFADanPlenenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditParametreFAUctPlenenie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditParametreFAUctPlenenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGridFaktury, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroupParametrePenalizacnejFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutParametreFAUctPlenenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutParametreFADanPlenenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutParametreFAVyhotovenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutParametreFATypFaktury, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutParametreFAMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutParametreFANeskladovaPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroupParametreVypoctuPenalov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroupPodmienkyGenerovania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPodmienkyGenerovaniaDniPoSplatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPodmienkyGenerovaniaNadPenale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroupUhradyPrePenale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPercentoPenale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDataPreVypocetPenale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutHranicnyDatumPenale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVyberOrganizacii, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyberOrgGenerovatPenale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGenerovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutNapocitatPenale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BSearchLookUpEditLinq2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EditParametreFAVyhotovenie As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EditParametreFADanPlenenie As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EditParametreFAUctPlenenie As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutGroupPodmienkyGenerovania As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutGroupUhradyPrePenale As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutGroupParametrePenalizacnejFA As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutParametreFAUctPlenenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutParametreFADanPlenenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutParametreFAVyhotovenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridFaktury As ObneDor.EcoSun.Win.uPanelGridZberneDoklady
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents LayoutGridFaktury As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutGroupParametreVypoctuPenalov As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents ButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents ButtonGenerovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutGenerovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EditPercentoPenale As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutPercentoPenale As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditHranicnyDatumPenale As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EditDataPreVypocetPenale As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutDataPreVypocetPenale As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutHranicnyDatumPenale As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EditParametreFANeskladovaPolozka As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents EditParametreFAMena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents EditParametreFATypFaktury As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutParametreFATypFaktury As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutParametreFAMena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutParametreFANeskladovaPolozka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ButtonNapocitatPenale As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutNapocitatPenale As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EditVyberOrganizacii As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutVyberOrganizacii As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EditPodmienkyGenerovaniaDniPoSplatnosti As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutPodmienkyGenerovaniaDniPoSplatnosti As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditPodmienkyGenerovaniaNadPenale As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutPodmienkyGenerovaniaNadPenale As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridRozpisPenale As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridView1 As ObneDor.Fw.Win.bGridView
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ColumnKDatumu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnDniOmeskanie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnPercento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnZCiastky As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnPenale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSposobPenalizacie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonVyberOrgGenerovatPenale As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemVyberOrgGenerovatPenale As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
