Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakPaletySSCCparametre
    Inherits ObneDor.EcoSun.Win.TlacakBase

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLabelControlInformacia = New ObneDor.Fw.Win.bLabelControl()
        Me.layInformacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditLogistika = New ObneDor.Fw.Win.bTextEdit()
        Me.layBTextEditLogistika = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditAdresa = New ObneDor.Fw.Win.bLookUpEdit()
        Me.layBLookUpEditAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layInformacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLogistika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBTextEditLogistika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBLookUpEditAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlInformacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLogistika)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditAdresa)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(640, 140)
        '
        'Root
        '
        Me.Root.Name = "Root"
        Me.Root.GroupBordersVisible = False
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.TextVisible = False
        Me.Root.Size = New System.Drawing.Size(640, 140)
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layInformacia, Me.layBTextEditLogistika, Me.layBLookUpEditAdresa, Me.EmptySpaceItem1})
        '
        'BLabelControlInformacia
        '
        Me.BLabelControlInformacia.Name = "BLabelControlInformacia"
        Me.BLabelControlInformacia.Text = "RDC a krajina sa načítajú z dokladu. Pre odovzdanie dopravcovi vyberte adresu odb" &
    "erateľa alebo jeho prevádzky."
        Me.BLabelControlInformacia.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BLabelControlInformacia.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLabelControlInformacia.Location = New System.Drawing.Point(12, 12)
        Me.BLabelControlInformacia.Size = New System.Drawing.Size(616, 32)
        '
        'layInformacia
        '
        Me.layInformacia.Control = Me.BLabelControlInformacia
        Me.layInformacia.Name = "layInformacia"
        Me.layInformacia.Location = New System.Drawing.Point(0, 0)
        Me.layInformacia.Size = New System.Drawing.Size(620, 36)
        Me.layInformacia.TextVisible = False
        '
        'BTextEditLogistika
        '
        Me.BTextEditLogistika.Name = "BTextEditLogistika"
        Me.BTextEditLogistika.Location = New System.Drawing.Point(176, 48)
        Me.BTextEditLogistika.Size = New System.Drawing.Size(452, 20)
        Me.BTextEditLogistika.StyleController = Me.BLayoutControl1
        Me.BTextEditLogistika.TabIndex = 0
        Me.BTextEditLogistika.EditValue = "Suchá logistika"
        Me.BTextEditLogistika.ToolTip = "Druh logistiky tovaru, napríklad suchá alebo chladená logistika."
        Me.BTextEditLogistika.Properties.MaxLength = 200
        '
        'layBTextEditLogistika
        '
        Me.layBTextEditLogistika.Control = Me.BTextEditLogistika
        Me.layBTextEditLogistika.Name = "layBTextEditLogistika"
        Me.layBTextEditLogistika.Location = New System.Drawing.Point(0, 36)
        Me.layBTextEditLogistika.Size = New System.Drawing.Size(620, 24)
        Me.layBTextEditLogistika.Text = "Logistický druh"
        Me.layBTextEditLogistika.TextSize = New System.Drawing.Size(160, 13)
        '
        'BLookUpEditAdresa
        '
        Me.BLookUpEditAdresa.Name = "BLookUpEditAdresa"
        Me.BLookUpEditAdresa.Location = New System.Drawing.Point(176, 72)
        Me.BLookUpEditAdresa.Size = New System.Drawing.Size(452, 20)
        Me.BLookUpEditAdresa.StyleController = Me.BLayoutControl1
        Me.BLookUpEditAdresa.TabIndex = 1
        Me.BLookUpEditAdresa.Enabled = False
        Me.BLookUpEditAdresa.ToolTip = "Adresa odberateľa alebo jeho prevádzky pre Delivery to Forwarder. Bez výberu zos" &
    "tane údaj na etikete prázdny."
        Me.BLookUpEditAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditAdresa.Properties.NullText = "Bez odovzdania dopravcovi"
        Me.BLookUpEditAdresa.Properties.DisplayMember = "OsobaAleboAdresa"
        Me.BLookUpEditAdresa.Properties.ValueMember = "Oid"
        Me.BLookUpEditAdresa.Properties.PopupWidth = 760
        Me.BLookUpEditAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditAdresa.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Prevadzka.Nazov", "Prevádzka"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Popis", "Popis"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Ulica", "Ulica"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PSC", "PSČ"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Mesto", "Mesto")})
        '
        'layBLookUpEditAdresa
        '
        Me.layBLookUpEditAdresa.Control = Me.BLookUpEditAdresa
        Me.layBLookUpEditAdresa.Name = "layBLookUpEditAdresa"
        Me.layBLookUpEditAdresa.Location = New System.Drawing.Point(0, 60)
        Me.layBLookUpEditAdresa.Size = New System.Drawing.Size(620, 24)
        Me.layBLookUpEditAdresa.Text = "Odovzdanie dopravcovi"
        Me.layBLookUpEditAdresa.TextSize = New System.Drawing.Size(160, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 84)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(620, 36)
        Me.EmptySpaceItem1.TextVisible = False
        '
        'TlacakPaletySSCCparametre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TlacakPaletySSCCparametre"
        Me.Size = New System.Drawing.Size(640, 140)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layInformacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLogistika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBTextEditLogistika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBLookUpEditAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLabelControlInformacia As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents layInformacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditLogistika As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layBTextEditLogistika As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditAdresa As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents layBLookUpEditAdresa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem

End Class
End Namespace
