Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportZostatkov152
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportZostatkov152))
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEdit1 = New ObneDor.Fw.Win.bDateEdit()
        Me.pbLookUpEditXpcSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = CType(resources.GetObject("BSimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton1.Location = New System.Drawing.Point(110, 101)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.BSimpleButton1.TabIndex = 0
        Me.BSimpleButton1.Text = "Načítať"
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = CType(resources.GetObject("BSimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton2.Location = New System.Drawing.Point(195, 101)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(75, 23)
        Me.BSimpleButton2.TabIndex = 1
        Me.BSimpleButton2.Text = "Zrušiť"
        '
        'BDateEdit1
        '
        Me.BDateEdit1.EditValue = Nothing
        Me.BDateEdit1.EnterIndex = 0
        Me.BDateEdit1.EnterStop = False
        Me.BDateEdit1.HodnotaAutomatickyPamatat = True
        Me.BDateEdit1.Location = New System.Drawing.Point(85, 62)
        Me.BDateEdit1.Name = "BDateEdit1"
        Me.BDateEdit1.NoUpAndDown = True
        Me.BDateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEdit1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEdit1.Size = New System.Drawing.Size(100, 20)
        Me.BDateEdit1.TabIndex = 2
        '
        'pbLookUpEditXpcSklad
        '
        Me.pbLookUpEditXpcSklad.DajLenPrezeranie = False
        Me.pbLookUpEditXpcSklad.EditValueObject = Nothing
        Me.pbLookUpEditXpcSklad.EnterIndex = 0
        Me.pbLookUpEditXpcSklad.EnterStop = False
        Me.pbLookUpEditXpcSklad.HodnotaAutomatickyPamatat = True
        Me.pbLookUpEditXpcSklad.Location = New System.Drawing.Point(85, 36)
        Me.pbLookUpEditXpcSklad.Name = "pbLookUpEditXpcSklad"
        Me.pbLookUpEditXpcSklad.NoCriteriaAutoHodnota = False
        Me.pbLookUpEditXpcSklad.NoUpAndDown = True
        Me.pbLookUpEditXpcSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pbLookUpEditXpcSklad.Size = New System.Drawing.Size(100, 20)
        Me.pbLookUpEditXpcSklad.TabIndex = 3
        Me.pbLookUpEditXpcSklad.VypniTriBodkyTlacitka = False
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(13, 39)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(49, 23)
        Me.BLabel1.TabIndex = 4
        Me.BLabel1.Text = "Sklad"
        '
        'BLabel2
        '
        Me.BLabel2.Location = New System.Drawing.Point(13, 65)
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel2.Size = New System.Drawing.Size(49, 23)
        Me.BLabel2.TabIndex = 5
        Me.BLabel2.Text = "Dátum"
        '
        'ImportZostatkov152
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(346, 147)
        Me.Controls.Add(Me.BLabel2)
        Me.Controls.Add(Me.BLabel1)
        Me.Controls.Add(Me.pbLookUpEditXpcSklad)
        Me.Controls.Add(Me.BDateEdit1)
        Me.Controls.Add(Me.BSimpleButton2)
        Me.Controls.Add(Me.BSimpleButton1)
        Me.Name = "ImportZostatkov152"
        Me.Text = "Import zostatkov na type dokladu 152"
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BSimpleButton1 As obnedor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton2 As obnedor.Fw.Win.bSimpleButton
    Friend WithEvents BDateEdit1 As obnedor.Fw.Win.bDateEdit
    Friend WithEvents pbLookUpEditXpcSklad As obnedor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLabel1 As obnedor.Fw.Win.bLabel
    Friend WithEvents BLabel2 As obnedor.Fw.Win.bLabel
End Class
End Namespace
