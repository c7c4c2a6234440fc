Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakPuVystupy
    Inherits TlacakSelneRix

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BGridLookUpEditXnoVykaz = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLayoutControlItemVykaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckedComboBoxEditRiadkyPrehladu = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemRiadkyPrehladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditKDatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItemKDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CheckEditFajkaSadzby = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItemFajkaSadzby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditDoplnUdaje = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemDoplnUdaje = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditSumarDruhCislo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemSumarDruhCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoVykaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVykaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditRiadkyPrehladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRiadkyPrehladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditFajkaSadzby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFajkaSadzby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDoplnUdaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDoplnUdaje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSumarDruhCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSumarDruhCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDoplnUdaje)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKDatumu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditRiadkyPrehladu)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoVykaz)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditFajkaSadzby)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSumarDruhCislo)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemVykaz, Me.EmptySpaceItem1, Me.BLayoutControlItemRiadkyPrehladu, Me.BLayoutControlItemKDatumu, Me.LayoutControlItemFajkaSadzby, Me.BLayoutControlItemDoplnUdaje, Me.BLayoutControlItemSumarDruhCislo})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BGridLookUpEditXnoVykaz
        '
        Me.BGridLookUpEditXnoVykaz.DetailMember = Nothing
        Me.BGridLookUpEditXnoVykaz.EditValueObject = Nothing
        Me.BGridLookUpEditXnoVykaz.EnterIndex = 0
        Me.BGridLookUpEditXnoVykaz.EnterStop = False
        Me.BGridLookUpEditXnoVykaz.Funkcie = Nothing
        Me.BGridLookUpEditXnoVykaz.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoVykaz.Location = New System.Drawing.Point(89, 5)
        Me.BGridLookUpEditXnoVykaz.Name = "BGridLookUpEditXnoVykaz"
        Me.BGridLookUpEditXnoVykaz.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoVykaz.NoUpAndDown = False
        Me.BGridLookUpEditXnoVykaz.ParentObject = Nothing
        Me.BGridLookUpEditXnoVykaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoVykaz.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoVykaz.Size = New System.Drawing.Size(507, 20)
        Me.BGridLookUpEditXnoVykaz.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoVykaz.TabIndex = 4
        Me.BGridLookUpEditXnoVykaz.VypniEditTlacitka = True
        Me.BGridLookUpEditXnoVykaz.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditXnoVykaz.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BLayoutControlItemVykaz
        '
        Me.BLayoutControlItemVykaz.Control = Me.BGridLookUpEditXnoVykaz
        Me.BLayoutControlItemVykaz.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemVykaz.Name = "BLayoutControlItemVykaz"
        Me.BLayoutControlItemVykaz.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItemVykaz.Text = "Vykaz"
        Me.BLayoutControlItemVykaz.TextSize = New System.Drawing.Size(79, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 180)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 203)
        '
        'BCheckedComboBoxEditRiadkyPrehladu
        '
        Me.BCheckedComboBoxEditRiadkyPrehladu.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditRiadkyPrehladu.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditRiadkyPrehladu.Location = New System.Drawing.Point(89, 35)
        Me.BCheckedComboBoxEditRiadkyPrehladu.Name = "BCheckedComboBoxEditRiadkyPrehladu"
        Me.BCheckedComboBoxEditRiadkyPrehladu.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditRiadkyPrehladu.NoUpAndDown = False
        Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditRiadkyPrehladu.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditRiadkyPrehladu.Size = New System.Drawing.Size(507, 20)
        Me.BCheckedComboBoxEditRiadkyPrehladu.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditRiadkyPrehladu.TabIndex = 5
        '
        'BLayoutControlItemRiadkyPrehladu
        '
        Me.BLayoutControlItemRiadkyPrehladu.Control = Me.BCheckedComboBoxEditRiadkyPrehladu
        Me.BLayoutControlItemRiadkyPrehladu.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItemRiadkyPrehladu.Name = "BLayoutControlItemRiadkyPrehladu"
        Me.BLayoutControlItemRiadkyPrehladu.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItemRiadkyPrehladu.Text = "Riadky prehľadu"
        Me.BLayoutControlItemRiadkyPrehladu.TextSize = New System.Drawing.Size(79, 13)
        '
        'BDateEditKDatumu
        '
        Me.BDateEditKDatumu.EditValue = Nothing
        Me.BDateEditKDatumu.EnterIndex = 0
        Me.BDateEditKDatumu.EnterStop = False
        Me.BDateEditKDatumu.HodnotaAutomatickyPamatat = False
        Me.BDateEditKDatumu.Location = New System.Drawing.Point(89, 65)
        Me.BDateEditKDatumu.Name = "BDateEditKDatumu"
        Me.BDateEditKDatumu.NoUpAndDown = True
        Me.BDateEditKDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditKDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditKDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKDatumu.Size = New System.Drawing.Size(507, 20)
        Me.BDateEditKDatumu.StyleController = Me.BLayoutControl1
        Me.BDateEditKDatumu.TabIndex = 6
        '
        'BLayoutControlItemKDatumu
        '
        Me.BLayoutControlItemKDatumu.Control = Me.BDateEditKDatumu
        Me.BLayoutControlItemKDatumu.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItemKDatumu.Name = "BLayoutControlItemKDatumu"
        Me.BLayoutControlItemKDatumu.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItemKDatumu.Text = "K dátumu"
        Me.BLayoutControlItemKDatumu.TextSize = New System.Drawing.Size(79, 13)
        '
        'CheckEditFajkaSadzby
        '
        Me.CheckEditFajkaSadzby.Location = New System.Drawing.Point(5, 95)
        Me.CheckEditFajkaSadzby.Name = "CheckEditFajkaSadzby"
        Me.CheckEditFajkaSadzby.Properties.Caption = "Medzisúčty po sadzbách"
        Me.CheckEditFajkaSadzby.Size = New System.Drawing.Size(591, 20)
        Me.CheckEditFajkaSadzby.StyleController = Me.BLayoutControl1
        Me.CheckEditFajkaSadzby.TabIndex = 6
        '
        'LayoutControlItemFajkaSadzby
        '
        Me.LayoutControlItemFajkaSadzby.Control = Me.CheckEditFajkaSadzby
        Me.LayoutControlItemFajkaSadzby.CustomizationFormText = "LayoutControlItemFajkaDL"
        Me.LayoutControlItemFajkaSadzby.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemFajkaSadzby.Name = "LayoutControlItemFajkaSadzby"
        Me.LayoutControlItemFajkaSadzby.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItemFajkaSadzby.Text = "LayoutControlItemFajkaDL"
        Me.LayoutControlItemFajkaSadzby.TextVisible = False
        '
        'BCheckEditDoplnUdaje
        '
        Me.BCheckEditDoplnUdaje.EnterIndex = 0
        Me.BCheckEditDoplnUdaje.EnterStop = False
        Me.BCheckEditDoplnUdaje.HodnotaAutomatickyPamatat = False
        Me.BCheckEditDoplnUdaje.Location = New System.Drawing.Point(5, 125)
        Me.BCheckEditDoplnUdaje.Name = "BCheckEditDoplnUdaje"
        Me.BCheckEditDoplnUdaje.Properties.Caption = "Tlačiť aj doplňujúce údaje (Riadok KV, Číslo KV, IČ DPH)"
        Me.BCheckEditDoplnUdaje.Size = New System.Drawing.Size(591, 20)
        Me.BCheckEditDoplnUdaje.StyleController = Me.BLayoutControl1
        Me.BCheckEditDoplnUdaje.TabIndex = 7
        '
        'BLayoutControlItemDoplnUdaje
        '
        Me.BLayoutControlItemDoplnUdaje.Control = Me.BCheckEditDoplnUdaje
        Me.BLayoutControlItemDoplnUdaje.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemDoplnUdaje.Name = "BLayoutControlItemDoplnUdaje"
        Me.BLayoutControlItemDoplnUdaje.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItemDoplnUdaje.TextVisible = False
        '
        'BCheckEditSumarDruhCislo
        '
        Me.BCheckEditSumarDruhCislo.EnterIndex = 0
        Me.BCheckEditSumarDruhCislo.EnterStop = False
        Me.BCheckEditSumarDruhCislo.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSumarDruhCislo.Location = New System.Drawing.Point(5, 155)
        Me.BCheckEditSumarDruhCislo.Name = "BCheckEditSumarDruhCislo"
        Me.BCheckEditSumarDruhCislo.Properties.Caption = "Sumarizovať za druh a číslo dokladu"
        Me.BCheckEditSumarDruhCislo.Size = New System.Drawing.Size(591, 20)
        Me.BCheckEditSumarDruhCislo.StyleController = Me.BLayoutControl1
        Me.BCheckEditSumarDruhCislo.TabIndex = 7
        '
        'BLayoutControlItemSumarDruhCislo
        '
        Me.BLayoutControlItemSumarDruhCislo.Control = Me.BCheckEditSumarDruhCislo
        Me.BLayoutControlItemSumarDruhCislo.CustomizationFormText = "BLayoutControlItemDoplnUdaje"
        Me.BLayoutControlItemSumarDruhCislo.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItemSumarDruhCislo.Name = "BLayoutControlItemSumarDruhCislo"
        Me.BLayoutControlItemSumarDruhCislo.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItemSumarDruhCislo.Text = "BLayoutControlItemDoplnUdaje"
        Me.BLayoutControlItemSumarDruhCislo.TextVisible = False
        '
        'TlacakPuVystupy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakPuVystupy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoVykaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVykaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditRiadkyPrehladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRiadkyPrehladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKDatumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditFajkaSadzby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFajkaSadzby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDoplnUdaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDoplnUdaje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSumarDruhCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSumarDruhCislo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BGridLookUpEditXnoVykaz As bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemVykaz As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditRiadkyPrehladu As bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemRiadkyPrehladu As bLayoutControlItem
    Friend WithEvents BDateEditKDatumu As bDateEdit
    Friend WithEvents BLayoutControlItemKDatumu As bLayoutControlItem
    Friend WithEvents CheckEditFajkaSadzby As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemFajkaSadzby As bLayoutControlItem
    Friend WithEvents BCheckEditDoplnUdaje As bCheckEdit
    Friend WithEvents BLayoutControlItemDoplnUdaje As bLayoutControlItem
    Friend WithEvents BCheckEditSumarDruhCislo As bCheckEdit
    Friend WithEvents BLayoutControlItemSumarDruhCislo As bLayoutControlItem
End Class
End Namespace
