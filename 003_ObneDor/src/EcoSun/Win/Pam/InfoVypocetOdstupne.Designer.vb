Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoVypocetOdstupne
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonKoniec = New Fw.Win.bSimpleButton()
        Me.BTextEditVysledok = New Fw.Win.bCalcEdit()
        Me.BSpinEditNasobok = New Fw.Win.bSpinEdit()
        Me.BTextEditPriemernyUvazok = New Fw.Win.bCalcEdit()
        Me.BTextEditPriemerNaNahrady = New Fw.Win.bCalcEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditVysledok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditNasobok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriemernyUvazok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriemerNaNahrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVysledok)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditNasobok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPriemernyUvazok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPriemerNaNahrady)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(882, 30, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(324, 199)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(156, 165)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(156, 22)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKoniec.TabIndex = 8
        Me.BSimpleButtonKoniec.Text = "Koniec"
        '
        'BTextEditVysledok
        '
        Me.BTextEditVysledok.EnterIndex = 0
        Me.BTextEditVysledok.EnterStop = False
        Me.BTextEditVysledok.HodnotaAutomatickyPamatat = False
        Me.BTextEditVysledok.Location = New System.Drawing.Point(155, 84)
        Me.BTextEditVysledok.Name = "BTextEditVysledok"
        Me.BTextEditVysledok.NemenitDisabledColor = False
        Me.BTextEditVysledok.NezobrazovatKalkulacku = True
        Me.BTextEditVysledok.NezobrazovatNulu = False
        Me.BTextEditVysledok.Size = New System.Drawing.Size(157, 20)
        Me.BTextEditVysledok.StyleController = Me.BLayoutControl1
        Me.BTextEditVysledok.TabIndex = 7
        Me.BTextEditVysledok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSpinEditNasobok
        '
        Me.BSpinEditNasobok.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditNasobok.Location = New System.Drawing.Point(155, 60)
        Me.BSpinEditNasobok.Name = "BSpinEditNasobok"
        Me.BSpinEditNasobok.NoUpAndDown = True
        Me.BSpinEditNasobok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditNasobok.Size = New System.Drawing.Size(157, 20)
        Me.BSpinEditNasobok.StyleController = Me.BLayoutControl1
        Me.BSpinEditNasobok.TabIndex = 6
        '
        'BTextEditPriemernyUvazok
        '
        Me.BTextEditPriemernyUvazok.EnterIndex = 0
        Me.BTextEditPriemernyUvazok.EnterStop = False
        Me.BTextEditPriemernyUvazok.HodnotaAutomatickyPamatat = False
        Me.BTextEditPriemernyUvazok.Location = New System.Drawing.Point(155, 36)
        Me.BTextEditPriemernyUvazok.Name = "BTextEditPriemernyUvazok"
        Me.BTextEditPriemernyUvazok.NemenitDisabledColor = False
        Me.BTextEditPriemernyUvazok.NezobrazovatKalkulacku = True
        Me.BTextEditPriemernyUvazok.NezobrazovatNulu = False
        Me.BTextEditPriemernyUvazok.Size = New System.Drawing.Size(157, 20)
        Me.BTextEditPriemernyUvazok.StyleController = Me.BLayoutControl1
        Me.BTextEditPriemernyUvazok.TabIndex = 5
        Me.BTextEditPriemernyUvazok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPriemerNaNahrady
        '
        Me.BTextEditPriemerNaNahrady.EnterIndex = 0
        Me.BTextEditPriemerNaNahrady.EnterStop = False
        Me.BTextEditPriemerNaNahrady.HodnotaAutomatickyPamatat = False
        Me.BTextEditPriemerNaNahrady.Location = New System.Drawing.Point(155, 12)
        Me.BTextEditPriemerNaNahrady.Name = "BTextEditPriemerNaNahrady"
        Me.BTextEditPriemerNaNahrady.NemenitDisabledColor = False
        Me.BTextEditPriemerNaNahrady.NezobrazovatKalkulacku = True
        Me.BTextEditPriemerNaNahrady.NezobrazovatNulu = False
        Me.BTextEditPriemerNaNahrady.Size = New System.Drawing.Size(157, 20)
        Me.BTextEditPriemerNaNahrady.StyleController = Me.BLayoutControl1
        Me.BTextEditPriemerNaNahrady.TabIndex = 4
        Me.BTextEditPriemerNaNahrady.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.EmptySpaceItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(324, 199)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditPriemerNaNahrady
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(304, 24)
        Me.BLayoutControlItem1.Text = "Priemer pre náhrady"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(140, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(304, 57)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditPriemernyUvazok
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(304, 24)
        Me.BLayoutControlItem2.Text = "Priemerný úväzok"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(140, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSpinEditNasobok
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(304, 24)
        Me.BLayoutControlItem3.Text = "Násobok"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(140, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditVysledok
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(304, 24)
        Me.BLayoutControlItem4.Text = "Čiastka odstupné / odchodné"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(140, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BSimpleButtonKoniec
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(144, 153)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 153)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(144, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'InfoVypocetOdstupne
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(324, 199)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "InfoVypocetOdstupne"
        Me.Text = "Výpočet odstupné / odchodné"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditVysledok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditNasobok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriemernyUvazok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriemerNaNahrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonKoniec As Fw.Win.bSimpleButton
    Friend WithEvents BTextEditVysledok As Fw.Win.bCalcEdit
    Friend WithEvents BSpinEditNasobok As Fw.Win.bSpinEdit
    Friend WithEvents BTextEditPriemernyUvazok As Fw.Win.bCalcEdit
    Friend WithEvents BTextEditPriemerNaNahrady As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
