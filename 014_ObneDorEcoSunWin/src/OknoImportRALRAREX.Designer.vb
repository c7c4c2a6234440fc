Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OknoImportRALRAREX
    Inherits Fw.Win.bXtraForm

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
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportDodavatelovSoSchvalovanim = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportDodavatelov = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportOsob = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportFunkcionarov = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportObjektov = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportVsetko = New Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.CheckEditProtokolRezim = New Fw.Win.bCheckEdit()
        Me.LayoutControlProtokolRezim = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditProtokolRezim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlProtokolRezim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.CheckEditProtokolRezim)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportDodavatelovSoSchvalovanim)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportDodavatelov)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportOsob)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportFunkcionarov)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportObjektov)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportVsetko)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(486, 164, 650, 400)
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(314, 332)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonImportDefiniciiSchvalovaniaObjednavky
        '
        Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky.EnterIndex = 0
        Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky.EnterMoveNextControl = False
        Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky.EnterStop = False
        Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky.Location = New System.Drawing.Point(12, 229)
        Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky.Name = "BSimpleButtonImportDefiniciiSchvalovaniaObjednavky"
        Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky.Size = New System.Drawing.Size(290, 22)
        Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky.TabIndex = 11
        Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky.Text = "Import definícií schvaľovania - objednávky"
        '
        'BSimpleButtonImportDefiniciiSchvalovaniaFaktury
        '
        Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury.EnterIndex = 0
        Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury.EnterMoveNextControl = False
        Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury.EnterStop = False
        Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury.Location = New System.Drawing.Point(12, 203)
        Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury.Name = "BSimpleButtonImportDefiniciiSchvalovaniaFaktury"
        Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury.Size = New System.Drawing.Size(290, 22)
        Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury.TabIndex = 10
        Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury.Text = "Import definícií schvaľovania - faktúry"
        '
        'BSimpleButtonImportDodavatelovSoSchvalovanim
        '
        Me.BSimpleButtonImportDodavatelovSoSchvalovanim.EnterIndex = 0
        Me.BSimpleButtonImportDodavatelovSoSchvalovanim.EnterMoveNextControl = False
        Me.BSimpleButtonImportDodavatelovSoSchvalovanim.EnterStop = False
        Me.BSimpleButtonImportDodavatelovSoSchvalovanim.Location = New System.Drawing.Point(12, 158)
        Me.BSimpleButtonImportDodavatelovSoSchvalovanim.Name = "BSimpleButtonImportDodavatelovSoSchvalovanim"
        Me.BSimpleButtonImportDodavatelovSoSchvalovanim.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportDodavatelovSoSchvalovanim.Size = New System.Drawing.Size(290, 22)
        Me.BSimpleButtonImportDodavatelovSoSchvalovanim.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonImportDodavatelovSoSchvalovanim.TabIndex = 9
        Me.BSimpleButtonImportDodavatelovSoSchvalovanim.Text = "Import / Update Dodávateľov so schvaľovaním"
        '
        'BSimpleButtonImportDodavatelov
        '
        Me.BSimpleButtonImportDodavatelov.EnterIndex = 0
        Me.BSimpleButtonImportDodavatelov.EnterMoveNextControl = False
        Me.BSimpleButtonImportDodavatelov.EnterStop = False
        Me.BSimpleButtonImportDodavatelov.Location = New System.Drawing.Point(12, 132)
        Me.BSimpleButtonImportDodavatelov.Name = "BSimpleButtonImportDodavatelov"
        Me.BSimpleButtonImportDodavatelov.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportDodavatelov.Size = New System.Drawing.Size(290, 22)
        Me.BSimpleButtonImportDodavatelov.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonImportDodavatelov.TabIndex = 8
        Me.BSimpleButtonImportDodavatelov.Text = "Import / Update Dodávateľov"
        '
        'BSimpleButtonImportOsob
        '
        Me.BSimpleButtonImportOsob.EnterIndex = 0
        Me.BSimpleButtonImportOsob.EnterMoveNextControl = False
        Me.BSimpleButtonImportOsob.EnterStop = False
        Me.BSimpleButtonImportOsob.Location = New System.Drawing.Point(12, 54)
        Me.BSimpleButtonImportOsob.Name = "BSimpleButtonImportOsob"
        Me.BSimpleButtonImportOsob.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportOsob.Size = New System.Drawing.Size(290, 22)
        Me.BSimpleButtonImportOsob.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonImportOsob.TabIndex = 7
        Me.BSimpleButtonImportOsob.Text = "Import / Update Osôb"
        '
        'BSimpleButtonImportFunkcionarov
        '
        Me.BSimpleButtonImportFunkcionarov.EnterIndex = 0
        Me.BSimpleButtonImportFunkcionarov.EnterMoveNextControl = False
        Me.BSimpleButtonImportFunkcionarov.EnterStop = False
        Me.BSimpleButtonImportFunkcionarov.Location = New System.Drawing.Point(12, 106)
        Me.BSimpleButtonImportFunkcionarov.Name = "BSimpleButtonImportFunkcionarov"
        Me.BSimpleButtonImportFunkcionarov.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportFunkcionarov.Size = New System.Drawing.Size(290, 22)
        Me.BSimpleButtonImportFunkcionarov.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonImportFunkcionarov.TabIndex = 6
        Me.BSimpleButtonImportFunkcionarov.Text = "Import / Update Domových funkcionárov"
        '
        'BSimpleButtonImportObjektov
        '
        Me.BSimpleButtonImportObjektov.EnterIndex = 0
        Me.BSimpleButtonImportObjektov.EnterMoveNextControl = False
        Me.BSimpleButtonImportObjektov.EnterStop = False
        Me.BSimpleButtonImportObjektov.Location = New System.Drawing.Point(12, 80)
        Me.BSimpleButtonImportObjektov.Name = "BSimpleButtonImportObjektov"
        Me.BSimpleButtonImportObjektov.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportObjektov.Size = New System.Drawing.Size(290, 22)
        Me.BSimpleButtonImportObjektov.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonImportObjektov.TabIndex = 5
        Me.BSimpleButtonImportObjektov.Text = "Import / Update Objektov"
        '
        'BSimpleButtonImportVsetko
        '
        Me.BSimpleButtonImportVsetko.EnterIndex = 0
        Me.BSimpleButtonImportVsetko.EnterMoveNextControl = False
        Me.BSimpleButtonImportVsetko.EnterStop = False
        Me.BSimpleButtonImportVsetko.Location = New System.Drawing.Point(12, 277)
        Me.BSimpleButtonImportVsetko.Name = "BSimpleButtonImportVsetko"
        Me.BSimpleButtonImportVsetko.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportVsetko.Size = New System.Drawing.Size(290, 22)
        Me.BSimpleButtonImportVsetko.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonImportVsetko.TabIndex = 4
        Me.BSimpleButtonImportVsetko.Text = "Import / Update všetkých údajov"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem1, Me.BEmptySpaceItem1, Me.BLayoutControlItem4, Me.LayoutControlProtokolRezim, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(314, 332)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonImportObjektov
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(294, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonImportFunkcionarov
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(294, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonImportOsob
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(294, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButtonImportVsetko
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 265)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(294, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 172)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(294, 19)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonImportDodavatelov
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(294, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonImportDodavatelovSoSchvalovanim
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 146)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(294, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButtonImportDefiniciiSchvalovaniaFaktury
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 191)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(294, 26)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 243)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(294, 22)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 291)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(294, 21)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSimpleButtonImportDefiniciiSchvalovaniaObjednavky
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 217)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(294, 26)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'CheckEditProtokolRezim
        '
        Me.CheckEditProtokolRezim.EnterIndex = 0
        Me.CheckEditProtokolRezim.EnterStop = False
        Me.CheckEditProtokolRezim.HodnotaAutomatickyPamatat = False
        Me.CheckEditProtokolRezim.Location = New System.Drawing.Point(12, 12)
        Me.CheckEditProtokolRezim.Name = "CheckEditProtokolRezim"
        Me.CheckEditProtokolRezim.Properties.Caption = "Protokolový režim"
        Me.CheckEditProtokolRezim.Size = New System.Drawing.Size(290, 19)
        Me.CheckEditProtokolRezim.StyleController = Me.BLayoutControl1
        Me.CheckEditProtokolRezim.TabIndex = 12
        Me.CheckEditProtokolRezim.ToolTip = "Protokolový režim zapisuje všetky zmeny" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "do textového súboru miesto databázy."
        Me.CheckEditProtokolRezim.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.[Object]
        '
        'LayoutControlProtokolRezim
        '
        Me.LayoutControlProtokolRezim.ContentVisible = False
        Me.LayoutControlProtokolRezim.Control = Me.CheckEditProtokolRezim
        Me.LayoutControlProtokolRezim.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlProtokolRezim.Name = "LayoutControlProtokolRezim"
        Me.LayoutControlProtokolRezim.Size = New System.Drawing.Size(294, 23)
        Me.LayoutControlProtokolRezim.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlProtokolRezim.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 23)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(294, 19)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'OknoImportRALRAREX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(314, 332)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "OknoImportRALRAREX"
        Me.Text = "Import/Update z databázy DOMUS"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditProtokolRezim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlProtokolRezim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BSimpleButtonImportFunkcionarov As bSimpleButton
    Friend WithEvents BSimpleButtonImportObjektov As bSimpleButton
    Friend WithEvents BSimpleButtonImportVsetko As bSimpleButton
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BSimpleButtonImportOsob As bSimpleButton
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BSimpleButtonImportDodavatelov As bSimpleButton
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BSimpleButtonImportDodavatelovSoSchvalovanim As bSimpleButton
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BSimpleButtonImportDefiniciiSchvalovaniaFaktury As bSimpleButton
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BSimpleButtonImportDefiniciiSchvalovaniaObjednavky As bSimpleButton
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents CheckEditProtokolRezim As bCheckEdit
    Friend WithEvents LayoutControlProtokolRezim As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
