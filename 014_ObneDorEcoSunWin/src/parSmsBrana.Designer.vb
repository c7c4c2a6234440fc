<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parSmsBrana
    Inherits _parEcoSun

    'Form esplicitamente sovrascrive Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parSmsBrana))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.chkPovolene = New ObneDor.Fw.Win.bCheckEdit()
        Me.txtIdAplikacie = New ObneDor.Fw.Win.bTextEdit()
        Me.txtToken = New ObneDor.Fw.Win.bTextEdit()
        Me.txtIdProfilu = New ObneDor.Fw.Win.bTextEdit()
        Me.lblStav = New ObneDor.Fw.Win.bLabelControl()
        Me.txtCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.txtTextSms = New ObneDor.Fw.Win.bMemoEdit()
        Me.btnSkusobnaSms = New ObneDor.Fw.Win.bSimpleButton()
        Me.layRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.skupinaBulkGate = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.skupinaSkuska = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layPovolene = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layIdAplikacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layToken = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layIdProfilu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTextSms = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySkusobnaSms = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.prazdneMiesto = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.chkPovolene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdAplikacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtToken.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdProfilu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTextSms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.skupinaBulkGate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.skupinaSkuska, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPovolene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layIdAplikacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layToken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layIdProfilu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTextSms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySkusobnaSms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prazdneMiesto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkPovolene, Me.txtIdAplikacie, Me.txtToken, Me.txtIdProfilu, Me.lblStav, Me.txtCislo, Me.txtTextSms, Me.btnSkusobnaSms})
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.layRoot
        Me.BLayoutControl1.Size = New System.Drawing.Size(578, 395)
        Me.BLayoutControl1.TabIndex = 0
        '
        'chkPovolene
        '
        Me.chkPovolene.Name = "chkPovolene"
        Me.chkPovolene.StyleController = Me.BLayoutControl1
        Me.chkPovolene.TabIndex = 0
        Me.chkPovolene.Properties.Caption = resources.GetString("chkPovolene.Caption")
        '
        'txtIdAplikacie
        '
        Me.txtIdAplikacie.Name = "txtIdAplikacie"
        Me.txtIdAplikacie.StyleController = Me.BLayoutControl1
        Me.txtIdAplikacie.TabIndex = 1
        '
        'txtToken
        '
        Me.txtToken.Name = "txtToken"
        Me.txtToken.StyleController = Me.BLayoutControl1
        Me.txtToken.TabIndex = 2
        Me.txtToken.Properties.UseSystemPasswordChar = True
        Me.txtToken.ToolTip = resources.GetString("txtToken.ToolTip")
        '
        'txtIdProfilu
        '
        Me.txtIdProfilu.Name = "txtIdProfilu"
        Me.txtIdProfilu.StyleController = Me.BLayoutControl1
        Me.txtIdProfilu.TabIndex = 3
        Me.txtIdProfilu.ToolTip = resources.GetString("txtIdProfilu.ToolTip")
        '
        'lblStav
        '
        Me.lblStav.Name = "lblStav"
        Me.lblStav.StyleController = Me.BLayoutControl1
        Me.lblStav.TabIndex = 4
        Me.lblStav.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblStav.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblStav.Text = resources.GetString("lblStav.Text")
        '
        'txtCislo
        '
        Me.txtCislo.Name = "txtCislo"
        Me.txtCislo.StyleController = Me.BLayoutControl1
        Me.txtCislo.TabIndex = 5
        Me.txtCislo.Properties.MaxLength = 40
        '
        'txtTextSms
        '
        Me.txtTextSms.Name = "txtTextSms"
        Me.txtTextSms.StyleController = Me.BLayoutControl1
        Me.txtTextSms.TabIndex = 6
        Me.txtTextSms.Properties.MaxLength = 612
        Me.txtTextSms.Text = resources.GetString("txtTextSms.Text")
        '
        'btnSkusobnaSms
        '
        Me.btnSkusobnaSms.Name = "btnSkusobnaSms"
        Me.btnSkusobnaSms.StyleController = Me.BLayoutControl1
        Me.btnSkusobnaSms.TabIndex = 7
        Me.btnSkusobnaSms.Text = resources.GetString("btnSkusobnaSms.Text")
        '
        'layRoot
        '
        Me.layRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layRoot.GroupBordersVisible = False
        Me.layRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.skupinaBulkGate, Me.skupinaSkuska, Me.prazdneMiesto})
        Me.layRoot.Name = "layRoot"
        Me.layRoot.Size = New System.Drawing.Size(578, 395)
        Me.layRoot.TextVisible = False
        '
        'skupinaBulkGate
        '
        Me.skupinaBulkGate.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layPovolene, Me.layIdAplikacie, Me.layToken, Me.layIdProfilu, Me.layStav})
        Me.skupinaBulkGate.Location = New System.Drawing.Point(0, 0)
        Me.skupinaBulkGate.Name = "skupinaBulkGate"
        Me.skupinaBulkGate.Size = New System.Drawing.Size(558, 165)
        Me.skupinaBulkGate.Text = resources.GetString("skupinaBulkGate.Text")
        '
        'skupinaSkuska
        '
        Me.skupinaSkuska.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layCislo, Me.layTextSms, Me.laySkusobnaSms})
        Me.skupinaSkuska.Location = New System.Drawing.Point(0, 165)
        Me.skupinaSkuska.Name = "skupinaSkuska"
        Me.skupinaSkuska.Size = New System.Drawing.Size(558, 143)
        Me.skupinaSkuska.Text = resources.GetString("skupinaSkuska.Text")
        '
        'layPovolene
        '
        Me.layPovolene.Control = Me.chkPovolene
        Me.layPovolene.Location = New System.Drawing.Point(0, 0)
        Me.layPovolene.Name = "layPovolene"
        Me.layPovolene.Size = New System.Drawing.Size(534, 24)
        Me.layPovolene.TextSize = New System.Drawing.Size(0, 0)
        Me.layPovolene.TextVisible = False
        '
        'layIdAplikacie
        '
        Me.layIdAplikacie.Control = Me.txtIdAplikacie
        Me.layIdAplikacie.Location = New System.Drawing.Point(0, 24)
        Me.layIdAplikacie.Name = "layIdAplikacie"
        Me.layIdAplikacie.Size = New System.Drawing.Size(534, 24)
        Me.layIdAplikacie.Text = resources.GetString("layIdAplikacie.Text")
        Me.layIdAplikacie.TextSize = New System.Drawing.Size(121, 13)
        '
        'layToken
        '
        Me.layToken.Control = Me.txtToken
        Me.layToken.Location = New System.Drawing.Point(0, 48)
        Me.layToken.Name = "layToken"
        Me.layToken.Size = New System.Drawing.Size(534, 24)
        Me.layToken.Text = resources.GetString("layToken.Text")
        Me.layToken.TextSize = New System.Drawing.Size(121, 13)
        '
        'layIdProfilu
        '
        Me.layIdProfilu.Control = Me.txtIdProfilu
        Me.layIdProfilu.Location = New System.Drawing.Point(0, 72)
        Me.layIdProfilu.Name = "layIdProfilu"
        Me.layIdProfilu.Size = New System.Drawing.Size(534, 24)
        Me.layIdProfilu.Text = resources.GetString("layIdProfilu.Text")
        Me.layIdProfilu.TextSize = New System.Drawing.Size(121, 13)
        '
        'layStav
        '
        Me.layStav.Control = Me.lblStav
        Me.layStav.Location = New System.Drawing.Point(0, 96)
        Me.layStav.Name = "layStav"
        Me.layStav.MaxSize = New System.Drawing.Size(0, 38)
        Me.layStav.MinSize = New System.Drawing.Size(150, 38)
        Me.layStav.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layStav.Size = New System.Drawing.Size(534, 38)
        Me.layStav.TextSize = New System.Drawing.Size(0, 0)
        Me.layStav.TextVisible = False
        '
        'layCislo
        '
        Me.layCislo.Control = Me.txtCislo
        Me.layCislo.Location = New System.Drawing.Point(0, 0)
        Me.layCislo.Name = "layCislo"
        Me.layCislo.Size = New System.Drawing.Size(534, 24)
        Me.layCislo.Text = resources.GetString("layCislo.Text")
        Me.layCislo.TextSize = New System.Drawing.Size(121, 13)
        '
        'layTextSms
        '
        Me.layTextSms.Control = Me.txtTextSms
        Me.layTextSms.Location = New System.Drawing.Point(0, 24)
        Me.layTextSms.Name = "layTextSms"
        Me.layTextSms.Size = New System.Drawing.Size(534, 60)
        Me.layTextSms.Text = resources.GetString("layTextSms.Text")
        Me.layTextSms.TextSize = New System.Drawing.Size(121, 13)
        '
        'laySkusobnaSms
        '
        Me.laySkusobnaSms.Control = Me.btnSkusobnaSms
        Me.laySkusobnaSms.Location = New System.Drawing.Point(0, 84)
        Me.laySkusobnaSms.Name = "laySkusobnaSms"
        Me.laySkusobnaSms.Size = New System.Drawing.Size(534, 28)
        Me.laySkusobnaSms.TextSize = New System.Drawing.Size(0, 0)
        Me.laySkusobnaSms.TextVisible = False
        '
        'prazdneMiesto
        '
        Me.prazdneMiesto.AllowHotTrack = False
        Me.prazdneMiesto.Location = New System.Drawing.Point(0, 308)
        Me.prazdneMiesto.Name = "prazdneMiesto"
        Me.prazdneMiesto.Size = New System.Drawing.Size(558, 67)
        Me.prazdneMiesto.TextSize = New System.Drawing.Size(0, 0)
        '
        'parSmsBrana
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parSmsBrana"
        Me.Size = New System.Drawing.Size(578, 395)
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPovolene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdAplikacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtToken.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdProfilu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTextSms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.skupinaBulkGate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.skupinaSkuska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPovolene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layIdAplikacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layToken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layIdProfilu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTextSms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySkusobnaSms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prazdneMiesto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents chkPovolene As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents txtIdAplikacie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtToken As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtIdProfilu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lblStav As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents txtCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtTextSms As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents btnSkusobnaSms As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents skupinaBulkGate As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents skupinaSkuska As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents layPovolene As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layIdAplikacie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layToken As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layIdProfilu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layStav As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layTextSms As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents laySkusobnaSms As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents prazdneMiesto As ObneDor.Fw.Win.bEmptySpaceItem
End Class
