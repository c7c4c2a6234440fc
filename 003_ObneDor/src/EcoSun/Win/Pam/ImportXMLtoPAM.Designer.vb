Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ImportXMLtoPAM
    Inherits ObneDor.Fw.Win.bXtraForm

    'Formulár prepisuje Dispose, aby vyčistil zoznam komponentov.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadované programom Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Poznámka: Nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Môžete ju upravovať pomocou programu Windows Form Designer.  
    'Neupravujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
    Me.BSimpleButtonImport = New ObneDor.Fw.Win.bSimpleButton()
    Me.BButtonEditSuborVyberXMLsubor = New ObneDor.Fw.Win.bButtonEditSubor()
    Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.lciVyberXMLsubor = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.BButtonEditSuborVyberXMLsubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciVyberXMLsubor, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImport)
    Me.BLayoutControl1.Controls.Add(Me.BButtonEditSuborVyberXMLsubor)
    Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1078, 184, 650, 400)
    Me.BLayoutControl1.Root = Me.Root
    Me.BLayoutControl1.Size = New System.Drawing.Size(689, 139)
    Me.BLayoutControl1.TabIndex = 0
    Me.BLayoutControl1.Text = "BLayoutControl1"
    '
    'BSimpleButtonKoniec
    '
    Me.BSimpleButtonKoniec.EnterIndex = 0
    Me.BSimpleButtonKoniec.EnterMoveNextControl = False
    Me.BSimpleButtonKoniec.EnterStop = False
    Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(521, 105)
    Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
    Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
    Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(116, 22)
    Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
    Me.BSimpleButtonKoniec.TabIndex = 7
    Me.BSimpleButtonKoniec.Text = "&Koniec"
    '
    'BSimpleButtonImport
    '
    Me.BSimpleButtonImport.EnterIndex = 0
    Me.BSimpleButtonImport.EnterMoveNextControl = False
    Me.BSimpleButtonImport.EnterStop = False
    Me.BSimpleButtonImport.Location = New System.Drawing.Point(353, 105)
    Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
    Me.BSimpleButtonImport.PaintDisabledAsEnabled = False
    Me.BSimpleButtonImport.Size = New System.Drawing.Size(116, 22)
    Me.BSimpleButtonImport.StyleController = Me.BLayoutControl1
    Me.BSimpleButtonImport.TabIndex = 6
    Me.BSimpleButtonImport.Text = "&Import"
    '
    'BButtonEditSuborVyberXMLsubor
    '
    Me.BButtonEditSuborVyberXMLsubor.EnterIndex = 0
    Me.BButtonEditSuborVyberXMLsubor.EnterStop = False
    Me.BButtonEditSuborVyberXMLsubor.HodnotaAutomatickyPamatat = True
    Me.BButtonEditSuborVyberXMLsubor.Location = New System.Drawing.Point(104, 12)
    Me.BButtonEditSuborVyberXMLsubor.Name = "BButtonEditSuborVyberXMLsubor"
    Me.BButtonEditSuborVyberXMLsubor.NoUpAndDown = True
    Me.BButtonEditSuborVyberXMLsubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.BButtonEditSuborVyberXMLsubor.Size = New System.Drawing.Size(573, 20)
    Me.BButtonEditSuborVyberXMLsubor.StyleController = Me.BLayoutControl1
    Me.BButtonEditSuborVyberXMLsubor.TabIndex = 4
    '
    'Root
    '
    Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.Root.GroupBordersVisible = False
    Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciVyberXMLsubor, Me.EmptySpaceItem1, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4})
    Me.Root.Name = "Root"
    Me.Root.Size = New System.Drawing.Size(689, 139)
    Me.Root.TextVisible = False
    '
    'lciVyberXMLsubor
    '
    Me.lciVyberXMLsubor.Control = Me.BButtonEditSuborVyberXMLsubor
    Me.lciVyberXMLsubor.Location = New System.Drawing.Point(0, 0)
    Me.lciVyberXMLsubor.Name = "lciVyberXMLsubor"
    Me.lciVyberXMLsubor.Size = New System.Drawing.Size(669, 24)
    Me.lciVyberXMLsubor.Text = "Výber XML súbor"
    Me.lciVyberXMLsubor.TextSize = New System.Drawing.Size(80, 13)
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(669, 69)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'BLayoutControlItem3
    '
    Me.BLayoutControlItem3.Control = Me.BSimpleButtonImport
    Me.BLayoutControlItem3.Location = New System.Drawing.Point(341, 93)
    Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
    Me.BLayoutControlItem3.Size = New System.Drawing.Size(120, 26)
    Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem3.TextVisible = False
    '
    'BLayoutControlItem4
    '
    Me.BLayoutControlItem4.Control = Me.BSimpleButtonKoniec
    Me.BLayoutControlItem4.Location = New System.Drawing.Point(509, 93)
    Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
    Me.BLayoutControlItem4.Size = New System.Drawing.Size(120, 26)
    Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem4.TextVisible = False
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(629, 93)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(40, 26)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(461, 93)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(48, 26)
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem4
    '
    Me.EmptySpaceItem4.AllowHotTrack = False
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 93)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(341, 26)
    Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
    '
    'ImportXMLtoPAM
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.ClientSize = New System.Drawing.Size(689, 139)
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "ImportXMLtoPAM"
    Me.Text = "Import ELDP z XML"
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.BButtonEditSuborVyberXMLsubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciVyberXMLsubor, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
  Friend WithEvents Root As Fw.Win.bLayoutControlGroup
  Friend WithEvents BButtonEditSuborVyberXMLsubor As Fw.Win.bButtonEditSubor
  Friend WithEvents lciVyberXMLsubor As Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents BSimpleButtonKoniec As Fw.Win.bSimpleButton
  Friend WithEvents BSimpleButtonImport As Fw.Win.bSimpleButton
  Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem

End Class
End Namespace
