<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parProVyjazdy
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parProVyjazdy))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditVyjazdyKedyRocnyReport = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVyjazdyKedyMailFakturant = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaVyjazdu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditVyjazdyKedyRocnyReport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyjazdyKedyMailFakturant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaVyjazdu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVyjazdyKedyRocnyReport)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVyjazdyKedyMailFakturant)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaVyjazdu)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(520, 320)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditVyjazdyKedyRocnyReport
        '
        Me.BCalcEditVyjazdyKedyRocnyReport.EnterIndex = 0
        Me.BCalcEditVyjazdyKedyRocnyReport.EnterStop = False
        Me.BCalcEditVyjazdyKedyRocnyReport.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVyjazdyKedyRocnyReport.Location = New System.Drawing.Point(352, 60)
        Me.BCalcEditVyjazdyKedyRocnyReport.Name = "BCalcEditVyjazdyKedyRocnyReport"
        Me.BCalcEditVyjazdyKedyRocnyReport.NemenitDisabledColor = False
        Me.BCalcEditVyjazdyKedyRocnyReport.NezobrazovatKalkulacku = True
        Me.BCalcEditVyjazdyKedyRocnyReport.NezobrazovatNulu = False
        Me.BCalcEditVyjazdyKedyRocnyReport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditVyjazdyKedyRocnyReport.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditVyjazdyKedyRocnyReport.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyjazdyKedyRocnyReport.TabIndex = 8
        Me.BCalcEditVyjazdyKedyRocnyReport.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVyjazdyKedyMailFakturant
        '
        Me.BCalcEditVyjazdyKedyMailFakturant.EnterIndex = 0
        Me.BCalcEditVyjazdyKedyMailFakturant.EnterStop = False
        Me.BCalcEditVyjazdyKedyMailFakturant.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVyjazdyKedyMailFakturant.Location = New System.Drawing.Point(292, 36)
        Me.BCalcEditVyjazdyKedyMailFakturant.Name = "BCalcEditVyjazdyKedyMailFakturant"
        Me.BCalcEditVyjazdyKedyMailFakturant.NemenitDisabledColor = False
        Me.BCalcEditVyjazdyKedyMailFakturant.NezobrazovatKalkulacku = True
        Me.BCalcEditVyjazdyKedyMailFakturant.NezobrazovatNulu = False
        Me.BCalcEditVyjazdyKedyMailFakturant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditVyjazdyKedyMailFakturant.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditVyjazdyKedyMailFakturant.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyjazdyKedyMailFakturant.TabIndex = 7
        Me.BCalcEditVyjazdyKedyMailFakturant.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaVyjazdu
        '
        Me.BCalcEditCenaVyjazdu.EnterIndex = 0
        Me.BCalcEditCenaVyjazdu.EnterStop = False
        Me.BCalcEditCenaVyjazdu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaVyjazdu.Location = New System.Drawing.Point(81, 12)
        Me.BCalcEditCenaVyjazdu.Name = "BCalcEditCenaVyjazdu"
        Me.BCalcEditCenaVyjazdu.NemenitDisabledColor = False
        Me.BCalcEditCenaVyjazdu.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaVyjazdu.NezobrazovatNulu = False
        Me.BCalcEditCenaVyjazdu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditCenaVyjazdu.Size = New System.Drawing.Size(61, 20)
        Me.BCalcEditCenaVyjazdu.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaVyjazdu.TabIndex = 5
        Me.BCalcEditCenaVyjazdu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.BLayoutControlItem1, Me.BEmptySpaceItem4})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 228)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditCenaVyjazdu
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(134, 24)
        Me.BLayoutControlItem2.Text = resources.GetString("BLayoutControlItem2.Text")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(66, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditVyjazdyKedyMailFakturant
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(334, 24)
        Me.BLayoutControlItem4.Text = resources.GetString("BLayoutControlItem4.Text")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(275, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(334, 24)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(166, 24)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(134, 0)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(366, 24)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditVyjazdyKedyRocnyReport
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(394, 24)
        Me.BLayoutControlItem1.Text = resources.GetString("BLayoutControlItem1.Text")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(335, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(394, 48)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(106, 24)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'parProVyjazdy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parProVyjazdy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditVyjazdyKedyRocnyReport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyjazdyKedyMailFakturant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaVyjazdu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditVyjazdyKedyMailFakturant As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaVyjazdu As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditVyjazdyKedyRocnyReport As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As Fw.Win.bEmptySpaceItem
End Class
