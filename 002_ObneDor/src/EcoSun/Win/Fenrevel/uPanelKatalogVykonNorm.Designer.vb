Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelKatalogVykonNorm
    Inherits ObneDor.Fw.Win.bXtraUserControl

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
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControlKatalogVykonNorm = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditTolerancia = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGridVykonovaNorma1 = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridVykonovaNorma()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlKatalogVykonNorm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlKatalogVykonNorm.SuspendLayout()
        CType(Me.BCalcEditTolerancia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlKatalogVykonNorm
        '
        Me.BLayoutControlKatalogVykonNorm.Controls.Add(Me.BCalcEditTolerancia)
        Me.BLayoutControlKatalogVykonNorm.Controls.Add(Me.UPanelGridVykonovaNorma1)
        Me.BLayoutControlKatalogVykonNorm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlKatalogVykonNorm.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlKatalogVykonNorm.Name = "BLayoutControlKatalogVykonNorm"
        Me.BLayoutControlKatalogVykonNorm.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlKatalogVykonNorm.OptionsView.UseSkinIndents = False
        Me.BLayoutControlKatalogVykonNorm.Root = Me.LayoutControlGroup1
        Me.BLayoutControlKatalogVykonNorm.Size = New System.Drawing.Size(815, 505)
        Me.BLayoutControlKatalogVykonNorm.TabIndex = 0
        Me.BLayoutControlKatalogVykonNorm.Text = "BLayoutControl1"
        '
        'BCalcEditTolerancia
        '
        Me.BCalcEditTolerancia.EnterIndex = 0
        Me.BCalcEditTolerancia.EnterStop = False
        Me.BCalcEditTolerancia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTolerancia.Location = New System.Drawing.Point(111, 480)
        Me.BCalcEditTolerancia.Name = "BCalcEditTolerancia"
        Me.BCalcEditTolerancia.NemenitDisabledColor = False
        Me.BCalcEditTolerancia.NezobrazovatKalkulacku = True
        Me.BCalcEditTolerancia.NezobrazovatNulu = False
        Me.BCalcEditTolerancia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTolerancia.Size = New System.Drawing.Size(57, 20)
        Me.BCalcEditTolerancia.StyleController = Me.BLayoutControlKatalogVykonNorm
        Me.BCalcEditTolerancia.TabIndex = 33
        Me.BCalcEditTolerancia.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGridVykonovaNorma1
        '
        Me.UPanelGridVykonovaNorma1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVykonovaNorma1.ChangeColumnsDict = Nothing
        Me.UPanelGridVykonovaNorma1.DataObjectType = Nothing
        Me.UPanelGridVykonovaNorma1.DataSource = Nothing
        Me.UPanelGridVykonovaNorma1.DataTypeCollection = Nothing
        Me.UPanelGridVykonovaNorma1.DC_Postfix = ""
        Me.UPanelGridVykonovaNorma1.filteringUIContext = Nothing
        Me.UPanelGridVykonovaNorma1.FormatColumnsDict = Nothing
        Me.UPanelGridVykonovaNorma1.GridID = Nothing
        Me.UPanelGridVykonovaNorma1.IsLinqDatasource = False
        Me.UPanelGridVykonovaNorma1.jePrezeraciMod = False
        Me.UPanelGridVykonovaNorma1.LinqIFSource = Nothing
        Me.UPanelGridVykonovaNorma1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridVykonovaNorma1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridVykonovaNorma1.MaSumary = False
        Me.UPanelGridVykonovaNorma1.Name = "UPanelGridVykonovaNorma1"
        Me.UPanelGridVykonovaNorma1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVykonovaNorma1.NechcemNacitavatPohlady = False
        Me.UPanelGridVykonovaNorma1.NechcemSpravuFiltrov = False
        Me.UPanelGridVykonovaNorma1.NotSaveRestore = False
        Me.UPanelGridVykonovaNorma1.oAplikaciaData = Nothing
        Me.UPanelGridVykonovaNorma1.oAplikaciaWin = Nothing
        Me.UPanelGridVykonovaNorma1.ObdobiePanelu = Nothing
        Me.UPanelGridVykonovaNorma1.PivotForm = Nothing
        Me.UPanelGridVykonovaNorma1.PovolDragDropNaPaneli = False
        Me.UPanelGridVykonovaNorma1.PriamaTlac = False
        Me.UPanelGridVykonovaNorma1.QuickSearchEnabled = False
        Me.UPanelGridVykonovaNorma1.RiadkovaEditacia = False
        Me.UPanelGridVykonovaNorma1.RokVisible = False
        Me.UPanelGridVykonovaNorma1.SchovavatTooBar = False
        Me.UPanelGridVykonovaNorma1.SchovavatZalozku = False
        Me.UPanelGridVykonovaNorma1.Size = New System.Drawing.Size(805, 465)
        Me.UPanelGridVykonovaNorma1.TabIndex = 4
        Me.UPanelGridVykonovaNorma1.Uow = Nothing
        Me.UPanelGridVykonovaNorma1.UseQuickSearch = True
        Me.UPanelGridVykonovaNorma1.ZakazKopia = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24, Me.LayoutControlItem1, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(815, 505)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.UPanelGridVykonovaNorma1
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(815, 475)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditTolerancia
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 475)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(173, 30)
        Me.LayoutControlItem1.Text = "Tolerancia stavu [%]"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(101, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(173, 475)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(642, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'upanelKatalogVykonNorm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControlKatalogVykonNorm)
        Me.Name = "upanelKatalogVykonNorm"
        Me.Size = New System.Drawing.Size(815, 505)
        CType(Me.BLayoutControlKatalogVykonNorm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlKatalogVykonNorm.ResumeLayout(False)
        CType(Me.BCalcEditTolerancia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlKatalogVykonNorm As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVykonovaNorma1 As ObneDor.SelneRix.Win.Fenrevel.uPanelGridVykonovaNorma
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditTolerancia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
