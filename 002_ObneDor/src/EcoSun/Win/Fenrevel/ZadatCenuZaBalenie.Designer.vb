Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ZadatCenuZaBalenie
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.SimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.SimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.SimpleButtonOK)
        Me.BLayoutControl1.Controls.Add(Me.BCalcCena)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButtonZrus)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(204, 88)
        Me.BLayoutControl1.TabIndex = 6
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.Location = New System.Drawing.Point(90, 61)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.Size = New System.Drawing.Size(41, 22)
        Me.SimpleButtonOK.StyleController = Me.BLayoutControl1
        Me.SimpleButtonOK.TabIndex = 2
        Me.SimpleButtonOK.Text = "OK"
        '
        'BCalcCena
        '
        Me.BCalcCena.HodnotaAutomatickyPamatat = False
        Me.BCalcCena.Location = New System.Drawing.Point(86, 5)
        Me.BCalcCena.Name = "BCalcCena"
        Me.BCalcCena.NezobrazovatKalkulacku = True
        Me.BCalcCena.NezobrazovatNulu = False
        Me.BCalcCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.BCalcCena.Size = New System.Drawing.Size(113, 20)
        Me.BCalcCena.StyleController = Me.BLayoutControl1
        Me.BCalcCena.TabIndex = 1
        Me.BCalcCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'SimpleButtonZrus
        '
        Me.SimpleButtonZrus.Location = New System.Drawing.Point(141, 61)
        Me.SimpleButtonZrus.Name = "SimpleButtonZrus"
        Me.SimpleButtonZrus.Size = New System.Drawing.Size(58, 22)
        Me.SimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.SimpleButtonZrus.TabIndex = 2
        Me.SimpleButtonZrus.Text = "Zruš"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layCena, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(204, 88)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layCena
        '
        Me.layCena.Control = Me.BCalcCena
        Me.layCena.Location = New System.Drawing.Point(0, 0)
        Me.layCena.Name = "layCena"
        Me.layCena.Size = New System.Drawing.Size(204, 30)
        Me.layCena.Text = "Cena za balenie"
        Me.layCena.TextSize = New System.Drawing.Size(76, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(204, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 56)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(85, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.SimpleButtonOK
        Me.LayoutControlItem4.Location = New System.Drawing.Point(85, 56)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(51, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SimpleButtonZrus
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(136, 56)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(68, 32)
        Me.LayoutControlItem1.Text = "LayoutControlItem4"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'ZadatCenuZaBalenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(204, 88)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ZadatCenuZaBalenie"
        Me.Text = "Zadať cenu za balenie / inú MJ"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BCalcCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents SimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents layCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
