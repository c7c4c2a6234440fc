Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDokladPrevzal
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.ButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonUlozit = New ObneDor.Fw.Win.bSimpleButton()
        Me.TextEditSPZ = New ObneDor.Fw.Win.bTextEdit()
        Me.TextEditPrevzal = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutPrevzal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutSPZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutUlozit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.DatePrevzatie = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutDatumPrevzatie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditPreukaz = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutPreukaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditPrepravky = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutPrepravky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutHmotnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditVyskladnil = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutVyskladnil = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.TextEditSPZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditPrevzal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPrevzal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSPZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutUlozit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatePrevzatie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatePrevzatie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDatumPrevzatie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPreukaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPreukaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPrepravky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPrepravky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutHmotnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditVyskladnil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutVyskladnil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.EditVyskladnil)
        Me.BLayoutControl1.Controls.Add(Me.EditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.EditHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.EditPrepravky)
        Me.BLayoutControl1.Controls.Add(Me.EditPreukaz)
        Me.BLayoutControl1.Controls.Add(Me.DatePrevzatie)
        Me.BLayoutControl1.Controls.Add(Me.ButtonZrusit)
        Me.BLayoutControl1.Controls.Add(Me.ButtonUlozit)
        Me.BLayoutControl1.Controls.Add(Me.TextEditSPZ)
        Me.BLayoutControl1.Controls.Add(Me.TextEditPrevzal)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(608, 0, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(328, 249)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'ButtonZrusit
        '
        Me.ButtonZrusit.EnterIndex = 0
        Me.ButtonZrusit.EnterMoveNextControl = False
        Me.ButtonZrusit.EnterStop = False
        Me.ButtonZrusit.Location = New System.Drawing.Point(165, 215)
        Me.ButtonZrusit.Name = "ButtonZrusit"
        Me.ButtonZrusit.PaintDisabledAsEnabled = False
        Me.ButtonZrusit.Size = New System.Drawing.Size(151, 22)
        Me.ButtonZrusit.StyleController = Me.BLayoutControl1
        Me.ButtonZrusit.TabIndex = 7
        Me.ButtonZrusit.Text = "Zrušiť"
        '
        'ButtonUlozit
        '
        Me.ButtonUlozit.EnterIndex = 0
        Me.ButtonUlozit.EnterMoveNextControl = False
        Me.ButtonUlozit.EnterStop = False
        Me.ButtonUlozit.Location = New System.Drawing.Point(12, 215)
        Me.ButtonUlozit.Name = "ButtonUlozit"
        Me.ButtonUlozit.PaintDisabledAsEnabled = False
        Me.ButtonUlozit.Size = New System.Drawing.Size(149, 22)
        Me.ButtonUlozit.StyleController = Me.BLayoutControl1
        Me.ButtonUlozit.TabIndex = 6
        Me.ButtonUlozit.Text = "Uložiť"
        '
        'TextEditSPZ
        '
        Me.TextEditSPZ.EnterIndex = 0
        Me.TextEditSPZ.EnterStop = False
        Me.TextEditSPZ.HodnotaAutomatickyPamatat = False
        Me.TextEditSPZ.Location = New System.Drawing.Point(108, 108)
        Me.TextEditSPZ.Name = "TextEditSPZ"
        Me.TextEditSPZ.NoUpAndDown = True
        Me.TextEditSPZ.ReadOnlyKeepNormalColors = True
        Me.TextEditSPZ.Size = New System.Drawing.Size(208, 20)
        Me.TextEditSPZ.StyleController = Me.BLayoutControl1
        Me.TextEditSPZ.TabIndex = 5
        '
        'TextEditPrevzal
        '
        Me.TextEditPrevzal.EnterIndex = 0
        Me.TextEditPrevzal.EnterStop = False
        Me.TextEditPrevzal.HodnotaAutomatickyPamatat = False
        Me.TextEditPrevzal.Location = New System.Drawing.Point(108, 36)
        Me.TextEditPrevzal.Name = "TextEditPrevzal"
        Me.TextEditPrevzal.NoUpAndDown = True
        Me.TextEditPrevzal.ReadOnlyKeepNormalColors = True
        Me.TextEditPrevzal.Size = New System.Drawing.Size(208, 20)
        Me.TextEditPrevzal.StyleController = Me.BLayoutControl1
        Me.TextEditPrevzal.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutPrevzal, Me.LayoutSPZ, Me.EmptySpaceItem2, Me.LayoutUlozit, Me.LayoutZrusit, Me.LayoutDatumPrevzatie, Me.LayoutPreukaz, Me.LayoutPrepravky, Me.LayoutHmotnost, Me.LayoutPoznamka, Me.LayoutVyskladnil})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(328, 249)
        Me.Root.TextVisible = False
        '
        'LayoutPrevzal
        '
        Me.LayoutPrevzal.Control = Me.TextEditPrevzal
        Me.LayoutPrevzal.Location = New System.Drawing.Point(0, 24)
        Me.LayoutPrevzal.Name = "LayoutPrevzal"
        Me.LayoutPrevzal.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutPrevzal.Size = New System.Drawing.Size(308, 24)
        Me.LayoutPrevzal.Text = "Prevzal"
        Me.LayoutPrevzal.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutSPZ
        '
        Me.LayoutSPZ.Control = Me.TextEditSPZ
        Me.LayoutSPZ.Location = New System.Drawing.Point(0, 96)
        Me.LayoutSPZ.Name = "LayoutSPZ"
        Me.LayoutSPZ.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutSPZ.Size = New System.Drawing.Size(308, 24)
        Me.LayoutSPZ.Text = "ŠPZ"
        Me.LayoutSPZ.TextSize = New System.Drawing.Size(88, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 192)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(308, 11)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutUlozit
        '
        Me.LayoutUlozit.Control = Me.ButtonUlozit
        Me.LayoutUlozit.Location = New System.Drawing.Point(0, 203)
        Me.LayoutUlozit.Name = "LayoutUlozit"
        Me.LayoutUlozit.Size = New System.Drawing.Size(153, 26)
        Me.LayoutUlozit.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutUlozit.TextVisible = False
        '
        'LayoutZrusit
        '
        Me.LayoutZrusit.Control = Me.ButtonZrusit
        Me.LayoutZrusit.Location = New System.Drawing.Point(153, 203)
        Me.LayoutZrusit.Name = "LayoutZrusit"
        Me.LayoutZrusit.Size = New System.Drawing.Size(155, 26)
        Me.LayoutZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutZrusit.TextVisible = False
        '
        'DatePrevzatie
        '
        Me.DatePrevzatie.EditValue = Nothing
        Me.DatePrevzatie.EnterIndex = 0
        Me.DatePrevzatie.EnterStop = False
        Me.DatePrevzatie.HodnotaAutomatickyPamatat = False
        Me.DatePrevzatie.Location = New System.Drawing.Point(108, 60)
        Me.DatePrevzatie.Name = "DatePrevzatie"
        Me.DatePrevzatie.NoUpAndDown = True
        Me.DatePrevzatie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DatePrevzatie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DatePrevzatie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.DatePrevzatie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.DatePrevzatie.Size = New System.Drawing.Size(208, 20)
        Me.DatePrevzatie.StyleController = Me.BLayoutControl1
        Me.DatePrevzatie.TabIndex = 8
        '
        'LayoutDatumPrevzatie
        '
        Me.LayoutDatumPrevzatie.Control = Me.DatePrevzatie
        Me.LayoutDatumPrevzatie.Location = New System.Drawing.Point(0, 48)
        Me.LayoutDatumPrevzatie.Name = "LayoutDatumPrevzatie"
        Me.LayoutDatumPrevzatie.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutDatumPrevzatie.Size = New System.Drawing.Size(308, 24)
        Me.LayoutDatumPrevzatie.Text = "Dátum prevzatia"
        Me.LayoutDatumPrevzatie.TextSize = New System.Drawing.Size(88, 13)
        '
        'EditPreukaz
        '
        Me.EditPreukaz.EnterIndex = 0
        Me.EditPreukaz.EnterStop = False
        Me.EditPreukaz.HodnotaAutomatickyPamatat = False
        Me.EditPreukaz.Location = New System.Drawing.Point(108, 84)
        Me.EditPreukaz.Name = "EditPreukaz"
        Me.EditPreukaz.NoUpAndDown = True
        Me.EditPreukaz.ReadOnlyKeepNormalColors = True
        Me.EditPreukaz.Size = New System.Drawing.Size(208, 20)
        Me.EditPreukaz.StyleController = Me.BLayoutControl1
        Me.EditPreukaz.TabIndex = 9
        '
        'LayoutPreukaz
        '
        Me.LayoutPreukaz.Control = Me.EditPreukaz
        Me.LayoutPreukaz.Location = New System.Drawing.Point(0, 72)
        Me.LayoutPreukaz.Name = "LayoutPreukaz"
        Me.LayoutPreukaz.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutPreukaz.Size = New System.Drawing.Size(308, 24)
        Me.LayoutPreukaz.Text = "Preukaz"
        Me.LayoutPreukaz.TextSize = New System.Drawing.Size(88, 13)
        '
        'EditPrepravky
        '
        Me.EditPrepravky.EnterIndex = 0
        Me.EditPrepravky.EnterStop = False
        Me.EditPrepravky.HodnotaAutomatickyPamatat = False
        Me.EditPrepravky.Location = New System.Drawing.Point(108, 156)
        Me.EditPrepravky.Name = "EditPrepravky"
        Me.EditPrepravky.NoUpAndDown = True
        Me.EditPrepravky.ReadOnlyKeepNormalColors = True
        Me.EditPrepravky.Size = New System.Drawing.Size(208, 20)
        Me.EditPrepravky.StyleController = Me.BLayoutControl1
        Me.EditPrepravky.TabIndex = 10
        '
        'LayoutPrepravky
        '
        Me.LayoutPrepravky.Control = Me.EditPrepravky
        Me.LayoutPrepravky.Location = New System.Drawing.Point(0, 144)
        Me.LayoutPrepravky.Name = "LayoutPrepravky"
        Me.LayoutPrepravky.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutPrepravky.Size = New System.Drawing.Size(308, 24)
        Me.LayoutPrepravky.Text = "Prepravky"
        Me.LayoutPrepravky.TextSize = New System.Drawing.Size(88, 13)
        '
        'EditHmotnost
        '
        Me.EditHmotnost.EnterIndex = 0
        Me.EditHmotnost.EnterStop = False
        Me.EditHmotnost.HodnotaAutomatickyPamatat = False
        Me.EditHmotnost.Location = New System.Drawing.Point(108, 132)
        Me.EditHmotnost.Name = "EditHmotnost"
        Me.EditHmotnost.NemenitDisabledColor = False
        Me.EditHmotnost.NezobrazovatKalkulacku = True
        Me.EditHmotnost.NezobrazovatNulu = False
        Me.EditHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditHmotnost.Size = New System.Drawing.Size(208, 20)
        Me.EditHmotnost.StyleController = Me.BLayoutControl1
        Me.EditHmotnost.TabIndex = 11
        Me.EditHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutHmotnost
        '
        Me.LayoutHmotnost.Control = Me.EditHmotnost
        Me.LayoutHmotnost.Location = New System.Drawing.Point(0, 120)
        Me.LayoutHmotnost.Name = "LayoutHmotnost"
        Me.LayoutHmotnost.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutHmotnost.Size = New System.Drawing.Size(308, 24)
        Me.LayoutHmotnost.Text = "Hmotnosť"
        Me.LayoutHmotnost.TextSize = New System.Drawing.Size(88, 13)
        '
        'EditPoznamka
        '
        Me.EditPoznamka.EnterIndex = 0
        Me.EditPoznamka.EnterStop = False
        Me.EditPoznamka.HodnotaAutomatickyPamatat = False
        Me.EditPoznamka.Location = New System.Drawing.Point(108, 180)
        Me.EditPoznamka.Name = "EditPoznamka"
        Me.EditPoznamka.NoUpAndDown = True
        Me.EditPoznamka.ReadOnlyKeepNormalColors = True
        Me.EditPoznamka.Size = New System.Drawing.Size(208, 20)
        Me.EditPoznamka.StyleController = Me.BLayoutControl1
        Me.EditPoznamka.TabIndex = 12
        '
        'LayoutPoznamka
        '
        Me.LayoutPoznamka.Control = Me.EditPoznamka
        Me.LayoutPoznamka.Location = New System.Drawing.Point(0, 168)
        Me.LayoutPoznamka.Name = "LayoutPoznamka"
        Me.LayoutPoznamka.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutPoznamka.Size = New System.Drawing.Size(308, 24)
        Me.LayoutPoznamka.Text = "Stručná poznámka"
        Me.LayoutPoznamka.TextSize = New System.Drawing.Size(88, 13)
        '
        'EditVyskladnil
        '
        Me.EditVyskladnil.DajLenPrezeranie = False
        Me.EditVyskladnil.EditValueObject = Nothing
        Me.EditVyskladnil.EnterIndex = 0
        Me.EditVyskladnil.EnterStop = False
        Me.EditVyskladnil.HodnotaAutomatickyPamatat = False
        Me.EditVyskladnil.Location = New System.Drawing.Point(108, 12)
        Me.EditVyskladnil.Name = "EditVyskladnil"
        Me.EditVyskladnil.NoCriteriaAutoHodnota = False
        Me.EditVyskladnil.NoUpAndDown = True
        Me.EditVyskladnil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditVyskladnil.Size = New System.Drawing.Size(208, 20)
        Me.EditVyskladnil.StyleController = Me.BLayoutControl1
        Me.EditVyskladnil.TabIndex = 13
        Me.EditVyskladnil.VypniTriBodkyTlacitka = False
        '
        'LayoutVyskladnil
        '
        Me.LayoutVyskladnil.Control = Me.EditVyskladnil
        Me.LayoutVyskladnil.Location = New System.Drawing.Point(0, 0)
        Me.LayoutVyskladnil.Name = "LayoutVyskladnil"
        Me.LayoutVyskladnil.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutVyskladnil.Size = New System.Drawing.Size(308, 24)
        Me.LayoutVyskladnil.Text = "Vyskladnil"
        Me.LayoutVyskladnil.TextSize = New System.Drawing.Size(88, 13)
        '
        'FormDokladPrevzal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(328, 249)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormDokladPrevzal"
        Me.Text = "Prevzatie dokladu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.TextEditSPZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditPrevzal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPrevzal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSPZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutUlozit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatePrevzatie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatePrevzatie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDatumPrevzatie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPreukaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPreukaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPrepravky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPrepravky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutHmotnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditVyskladnil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVyskladnil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents TextEditPrevzal As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutPrevzal As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TextEditSPZ As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutSPZ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents ButtonUlozit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutUlozit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditPoznamka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents EditHmotnost As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EditPrepravky As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents EditPreukaz As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents DatePrevzatie As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutDatumPrevzatie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPreukaz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPrepravky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutHmotnost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditVyskladnil As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutVyskladnil As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
