<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTestEditServerCol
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
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.UPanelGrid1 = New ObneDor.Fw.Win.uPanelGrid()
        Me.SuspendLayout()
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(127, 402)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.Text = "Add"
        '
        'UPanelGrid1
        '
        Me.UPanelGrid1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGrid1.ChangeColumnsDict = Nothing
        Me.UPanelGrid1.DataObjectType = Nothing
        Me.UPanelGrid1.DataSource = Nothing
        Me.UPanelGrid1.DataTypeCollection = Nothing
        Me.UPanelGrid1.DC_Postfix = ""
        Me.UPanelGrid1.ExportImport = False
        Me.UPanelGrid1.filteringUIContext = Nothing
        Me.UPanelGrid1.FormatColumnsDict = Nothing
        Me.UPanelGrid1.GridID = Nothing
        Me.UPanelGrid1.GridStatusBar = CType(0, Byte)
        Me.UPanelGrid1.IsLinqDatasource = False
        Me.UPanelGrid1.jePrezeraciMod = False
        Me.UPanelGrid1.LinqIFSource = Nothing
        Me.UPanelGrid1.Location = New System.Drawing.Point(13, 13)
        Me.UPanelGrid1.MaSumary = False
        Me.UPanelGrid1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGrid1.Name = "UPanelGrid1"
        Me.UPanelGrid1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid1.NechcemNacitavatPohlady = False
        Me.UPanelGrid1.NechcemSpravuFiltrov = False
        Me.UPanelGrid1.NedavatMesiacDoTextu = False
        Me.UPanelGrid1.NotSaveRestore = False
        Me.UPanelGrid1.oAplikaciaData = Nothing
        Me.UPanelGrid1.oAplikaciaWin = Nothing
        Me.UPanelGrid1.ObdobiePanelu = Nothing
        Me.UPanelGrid1.Oid = ""
        Me.UPanelGrid1.oStlpceHelper = Nothing
        Me.UPanelGrid1.ParentPanel = Nothing
        Me.UPanelGrid1.PivotForm = Nothing
        Me.UPanelGrid1.PomObjectType = Nothing
        Me.UPanelGrid1.PovolDragDropNaPaneli = False
        Me.UPanelGrid1.PriamaTlac = False
        Me.UPanelGrid1.QuickSearchEnabled = False
        Me.UPanelGrid1.RiadkovaEditacia = False
        Me.UPanelGrid1.RokVisible = False
        Me.UPanelGrid1.SchovavatTooBar = False
        Me.UPanelGrid1.SchovavatZalozku = False
        Me.UPanelGrid1.Size = New System.Drawing.Size(775, 374)
        Me.UPanelGrid1.SpravcaRozlozeni = Nothing
        Me.UPanelGrid1.StlpcePostFix = Nothing
        Me.UPanelGrid1.StlpcePostFixPivot = Nothing
        Me.UPanelGrid1.TabIndex = 2
        Me.UPanelGrid1.Uow = Nothing
        Me.UPanelGrid1.UseQuickSearch = True
        Me.UPanelGrid1.ZakazKopia = False
        Me.UPanelGrid1.ZobrazitBarNadpis = True
        '
        'FormTestEditServerCol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.UPanelGrid1)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Name = "FormTestEditServerCol"
        Me.Text = "FormTestEditServerCol"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UPanelGrid1 As ObneDor.Fw.Win.uPanelGrid
End Class
