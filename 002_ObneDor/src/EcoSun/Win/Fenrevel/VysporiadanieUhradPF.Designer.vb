Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VysporiadanieUhradPF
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
        Dim OptionsMove11 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VysporiadanieUhradPF))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridControlZoznam = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewZoznam = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnDatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPredfaktura = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnUhrada = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMena = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnUhradaNaPfvCM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnKurz = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPreddavok = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPouzite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCMPouzite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnKolko = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCmKolko = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemZoznam = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridControlZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlZoznam)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(979, 216, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(788, 338)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BGridControlZoznam
        '
        Me.BGridControlZoznam.Location = New System.Drawing.Point(5, 5)
        Me.BGridControlZoznam.MainView = Me.BGridViewZoznam
        Me.BGridControlZoznam.Name = "BGridControlZoznam"
        Me.BGridControlZoznam.ShowOnlyPredefinedDetails = True
        Me.BGridControlZoznam.Size = New System.Drawing.Size(778, 296)
        Me.BGridControlZoznam.TabIndex = 6
        Me.BGridControlZoznam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewZoznam})
        '
        'BGridViewZoznam
        '
        Me.BGridViewZoznam.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewZoznam.CallingControl = Nothing
        Me.BGridViewZoznam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnDatum, Me.GridColumnPredfaktura, Me.GridColumnUhrada, Me.GridColumnMena, Me.GridColumnUhradaNaPfvCM, Me.GridColumnKurz, Me.GridColumnPreddavok, Me.GridColumnPouzite, Me.GridColumnCMPouzite, Me.GridColumnKolko, Me.GridColumnCmKolko})
        Me.BGridViewZoznam.GridControl = Me.BGridControlZoznam
        Me.BGridViewZoznam.MoveHistory = OptionsMove11
        Me.BGridViewZoznam.Name = "BGridViewZoznam"
        Me.BGridViewZoznam.Nastavovac = False
        Me.BGridViewZoznam.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewZoznam.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewZoznam.OptionsSelection.MultiSelect = True
        Me.BGridViewZoznam.OptionsView.ColumnAutoWidth = False
        Me.BGridViewZoznam.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewZoznam.OptionsView.ShowGroupPanel = False
        Me.BGridViewZoznam.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewZoznam.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewZoznam.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Visible
        '
        'GridColumnDatum
        '
        Me.GridColumnDatum.Caption = "Dátum úhrady"
        Me.GridColumnDatum.FieldName = "Datum"
        Me.GridColumnDatum.Name = "GridColumnDatum"
        Me.GridColumnDatum.OptionsColumn.AllowEdit = False
        Me.GridColumnDatum.Visible = True
        Me.GridColumnDatum.VisibleIndex = 0
        Me.GridColumnDatum.Width = 88
        '
        'GridColumnPredfaktura
        '
        Me.GridColumnPredfaktura.Caption = "Predfaktúra"
        Me.GridColumnPredfaktura.FieldName = "PredfakturaCislo"
        Me.GridColumnPredfaktura.Name = "GridColumnPredfaktura"
        Me.GridColumnPredfaktura.OptionsColumn.AllowEdit = False
        Me.GridColumnPredfaktura.Visible = True
        Me.GridColumnPredfaktura.VisibleIndex = 1
        '
        'GridColumnUhrada
        '
        Me.GridColumnUhrada.Caption = "Úhrada na PF"
        Me.GridColumnUhrada.DisplayFormat.FormatString = "n2"
        Me.GridColumnUhrada.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnUhrada.FieldName = "Payment.Uhrada"
        Me.GridColumnUhrada.Name = "GridColumnUhrada"
        Me.GridColumnUhrada.OptionsColumn.AllowEdit = False
        Me.GridColumnUhrada.Visible = True
        Me.GridColumnUhrada.VisibleIndex = 2
        Me.GridColumnUhrada.Width = 130
        '
        'GridColumnMena
        '
        Me.GridColumnMena.Caption = "Mena"
        Me.GridColumnMena.FieldName = "Payment.Mena.KodMeny"
        Me.GridColumnMena.Name = "GridColumnMena"
        Me.GridColumnMena.OptionsColumn.AllowEdit = False
        Me.GridColumnMena.Visible = True
        Me.GridColumnMena.VisibleIndex = 3
        Me.GridColumnMena.Width = 50
        '
        'GridColumnUhradaNaPfvCM
        '
        Me.GridColumnUhradaNaPfvCM.Caption = "Úhrada na PF v CM"
        Me.GridColumnUhradaNaPfvCM.DisplayFormat.FormatString = "n2"
        Me.GridColumnUhradaNaPfvCM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnUhradaNaPfvCM.FieldName = "Payment.CmUhrada"
        Me.GridColumnUhradaNaPfvCM.Name = "GridColumnUhradaNaPfvCM"
        Me.GridColumnUhradaNaPfvCM.OptionsColumn.AllowEdit = False
        Me.GridColumnUhradaNaPfvCM.Visible = True
        Me.GridColumnUhradaNaPfvCM.VisibleIndex = 5
        Me.GridColumnUhradaNaPfvCM.Width = 130
        '
        'GridColumnKurz
        '
        Me.GridColumnKurz.Caption = "Kurz"
        Me.GridColumnKurz.DisplayFormat.FormatString = "n3"
        Me.GridColumnKurz.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnKurz.FieldName = "Payment.Kurz"
        Me.GridColumnKurz.Name = "GridColumnKurz"
        Me.GridColumnKurz.OptionsColumn.AllowEdit = False
        Me.GridColumnKurz.Visible = True
        Me.GridColumnKurz.VisibleIndex = 4
        '
        'GridColumnPreddavok
        '
        Me.GridColumnPreddavok.Caption = "PDF"
        Me.GridColumnPreddavok.FieldName = "Preddavok"
        Me.GridColumnPreddavok.Name = "GridColumnPreddavok"
        Me.GridColumnPreddavok.OptionsColumn.AllowEdit = False
        Me.GridColumnPreddavok.Visible = True
        Me.GridColumnPreddavok.VisibleIndex = 6
        Me.GridColumnPreddavok.Width = 40
        '
        'GridColumnPouzite
        '
        Me.GridColumnPouzite.Caption = "Už použité na Fa"
        Me.GridColumnPouzite.DisplayFormat.FormatString = "n2"
        Me.GridColumnPouzite.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPouzite.FieldName = "Pouzite"
        Me.GridColumnPouzite.Name = "GridColumnPouzite"
        Me.GridColumnPouzite.OptionsColumn.AllowEdit = False
        Me.GridColumnPouzite.Visible = True
        Me.GridColumnPouzite.VisibleIndex = 7
        Me.GridColumnPouzite.Width = 130
        '
        'GridColumnCMPouzite
        '
        Me.GridColumnCMPouzite.Caption = "Už použité na Fa v CM"
        Me.GridColumnCMPouzite.DisplayFormat.FormatString = "n2"
        Me.GridColumnCMPouzite.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnCMPouzite.FieldName = "CMPouzite"
        Me.GridColumnCMPouzite.Name = "GridColumnCMPouzite"
        Me.GridColumnCMPouzite.OptionsColumn.AllowEdit = False
        Me.GridColumnCMPouzite.Visible = True
        Me.GridColumnCMPouzite.VisibleIndex = 8
        Me.GridColumnCMPouzite.Width = 130
        '
        'GridColumnKolko
        '
        Me.GridColumnKolko.Caption = "Nová úhrada"
        Me.GridColumnKolko.FieldName = "Amount"
        Me.GridColumnKolko.Name = "GridColumnKolko"
        Me.GridColumnKolko.Visible = True
        Me.GridColumnKolko.VisibleIndex = 9
        Me.GridColumnKolko.Width = 130
        '
        'GridColumnCmKolko
        '
        Me.GridColumnCmKolko.Caption = "Nová úhrada v CM"
        Me.GridColumnCmKolko.FieldName = "CmAmount"
        Me.GridColumnCmKolko.Name = "GridColumnCmKolko"
        Me.GridColumnCmKolko.Visible = True
        Me.GridColumnCmKolko.VisibleIndex = 10
        Me.GridColumnCmKolko.Width = 130
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(609, 311)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(174, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(422, 311)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(177, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = "OK"
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.LayoutControlItemZoznam})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(788, 338)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem1.Location = New System.Drawing.Point(417, 306)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(187, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItem2.Location = New System.Drawing.Point(604, 306)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(184, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 306)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(417, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemZoznam
        '
        Me.LayoutControlItemZoznam.Control = Me.BGridControlZoznam
        Me.LayoutControlItemZoznam.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemZoznam.Name = "LayoutControlItemZoznam"
        Me.LayoutControlItemZoznam.Size = New System.Drawing.Size(788, 306)
        Me.LayoutControlItemZoznam.Text = "Zoznam"
        Me.LayoutControlItemZoznam.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZoznam.TextVisible = False
        '
        'VysporiadanieUhradPF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(788, 338)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "VysporiadanieUhradPF"
        Me.Text = "Vysporiadanie úhrad z predfaktúr"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridControlZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemZoznam As ObneDor.Fw.Win.bLayoutControlItem
    Private WithEvents BGridControlZoznam As ObneDor.Fw.Win.bGridControl
    Private WithEvents BGridViewZoznam As ObneDor.Fw.Win.bGridView
    Friend WithEvents GridColumnDatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnUhrada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnKolko As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPredfaktura As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPouzite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPreddavok As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMena As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnUhradaNaPfvCM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnKurz As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCmKolko As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCMPouzite As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
