Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
  Partial Class TlacakRodinniPrislusnici
  Inherits TlacakEcoSun

  'UserControl overrides dispose to clean up the component list.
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakRodinniPrislusnici))
    Me.BCalcEditMesiac = New ObneDor.Fw.Win.bCalcEdit()
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
    Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.BCheckEditDanovyBonus = New ObneDor.Fw.Win.bCheckEdit()
    Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BCheckEditVypisDanovehoBonusu = New ObneDor.Fw.Win.bCheckEdit()
    Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BCheckEditVariantyDB = New ObneDor.Fw.Win.bCheckEdit()
    Me.lciVariantyDB = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditDanovyBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditVypisDanovehoBonusu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditVariantyDB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciVariantyDB, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditVariantyDB)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditVypisDanovehoBonusu)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditDanovyBonus)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesiac)
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.lciVariantyDB})
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    '
    'BCalcEditMesiac
    '
    Me.BCalcEditMesiac.EnterIndex = 0
    Me.BCalcEditMesiac.EnterMoveNextControl = True
    Me.BCalcEditMesiac.EnterStop = False
    Me.BCalcEditMesiac.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditMesiac, "BCalcEditMesiac")
    Me.BCalcEditMesiac.Name = "BCalcEditMesiac"
    Me.BCalcEditMesiac.NemenitDisabledColor = False
    Me.BCalcEditMesiac.NezobrazovatKalkulacku = True
    Me.BCalcEditMesiac.NezobrazovatNulu = False
    Me.BCalcEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditMesiac.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditMesiac.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditMesiac.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditMesiac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    CType(Me.BCalcEditMesiac.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditMesiac.Properties.Mask.EditMask")
    Me.BCalcEditMesiac.Properties.Precision = 2
    Me.BCalcEditMesiac.StyleController = Me.BLayoutControl1
    Me.BCalcEditMesiac.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.BCalcEditMesiac
    resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
    Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(200, 32)
    Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(32, 13)
    Me.LayoutControlItem2.TextToControlDistance = 5
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.BCalcEditMesiac
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(200, 30)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(32, 13)
    '
    'BCalcEditRok
    '
    Me.BCalcEditRok.EnterIndex = 0
    Me.BCalcEditRok.EnterMoveNextControl = True
    Me.BCalcEditRok.EnterStop = False
    Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditRok, "BCalcEditRok")
    Me.BCalcEditRok.Name = "BCalcEditRok"
    Me.BCalcEditRok.NemenitDisabledColor = False
    Me.BCalcEditRok.NezobrazovatKalkulacku = True
    Me.BCalcEditRok.NezobrazovatNulu = False
    Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditRok.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditRok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditRok.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditRok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    CType(Me.BCalcEditRok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditRok.Properties.Mask.EditMask")
    Me.BCalcEditRok.Properties.Precision = 2
    Me.BCalcEditRok.StyleController = Me.BLayoutControl1
    Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.BCalcEditRok
    resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
    Me.LayoutControlItem4.Location = New System.Drawing.Point(200, 60)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Size = New System.Drawing.Size(200, 32)
    Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(18, 13)
    Me.LayoutControlItem4.TextToControlDistance = 5
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.BCalcEditRok
    resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
    Me.LayoutControlItem3.Location = New System.Drawing.Point(200, 0)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(200, 30)
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(32, 13)
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(400, 0)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(201, 30)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'BCheckEditDanovyBonus
    '
    Me.BCheckEditDanovyBonus.EnterIndex = 0
    Me.BCheckEditDanovyBonus.EnterMoveNextControl = True
    Me.BCheckEditDanovyBonus.EnterStop = False
    Me.BCheckEditDanovyBonus.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditDanovyBonus, "BCheckEditDanovyBonus")
    Me.BCheckEditDanovyBonus.Name = "BCheckEditDanovyBonus"
    Me.BCheckEditDanovyBonus.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditDanovyBonus.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditDanovyBonus.Properties.Caption = resources.GetString("BCheckEditDanovyBonus.Properties.Caption")
    Me.BCheckEditDanovyBonus.StyleController = Me.BLayoutControl1
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.BCheckEditDanovyBonus
    resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
    Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 30)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(601, 29)
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem5.TextVisible = False
    '
    'BCheckEditVypisDanovehoBonusu
    '
    Me.BCheckEditVypisDanovehoBonusu.EnterIndex = 0
    Me.BCheckEditVypisDanovehoBonusu.EnterStop = False
    Me.BCheckEditVypisDanovehoBonusu.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditVypisDanovehoBonusu, "BCheckEditVypisDanovehoBonusu")
    Me.BCheckEditVypisDanovehoBonusu.Name = "BCheckEditVypisDanovehoBonusu"
    Me.BCheckEditVypisDanovehoBonusu.Properties.Caption = resources.GetString("BCheckEditVypisDanovehoBonusu.Properties.Caption")
    Me.BCheckEditVypisDanovehoBonusu.StyleController = Me.BLayoutControl1
    '
    'LayoutControlItem6
    '
    Me.LayoutControlItem6.Control = Me.BCheckEditVypisDanovehoBonusu
    Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 59)
    Me.LayoutControlItem6.Name = "LayoutControlItem6"
    Me.LayoutControlItem6.Size = New System.Drawing.Size(601, 29)
    Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem6.TextVisible = False
    '
    'BCheckEditVariantyDB
    '
    Me.BCheckEditVariantyDB.EnterIndex = 0
    Me.BCheckEditVariantyDB.EnterStop = False
    Me.BCheckEditVariantyDB.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditVariantyDB, "BCheckEditVariantyDB")
    Me.BCheckEditVariantyDB.Name = "BCheckEditVariantyDB"
    Me.BCheckEditVariantyDB.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
    Me.BCheckEditVariantyDB.StyleController = Me.BLayoutControl1
    '
    'lciVariantyDB
    '
    Me.lciVariantyDB.Control = Me.BCheckEditVariantyDB
    Me.lciVariantyDB.Location = New System.Drawing.Point(0, 88)
    Me.lciVariantyDB.Name = "lciVariantyDB"
    Me.lciVariantyDB.Size = New System.Drawing.Size(601, 295)
    Me.lciVariantyDB.TextSize = New System.Drawing.Size(0, 0)
    Me.lciVariantyDB.TextVisible = False
    '
    'TlacakRodinniPrislusnici
    '
    resources.ApplyResources(Me, "$this")
    Me.Name = "TlacakRodinniPrislusnici"
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditDanovyBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditVypisDanovehoBonusu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditVariantyDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciVariantyDB, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents BCalcEditMesiac As Fw.Win.bCalcEdit
  Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
  Friend WithEvents BCalcEditRok As Fw.Win.bCalcEdit
  Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
  Friend WithEvents BCheckEditDanovyBonus As Fw.Win.bCheckEdit
  Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditVypisDanovehoBonusu As Fw.Win.bCheckEdit
  Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditVariantyDB As Fw.Win.bCheckEdit
  Friend WithEvents lciVariantyDB As Fw.Win.bLayoutControlItem
End Class
End Namespace
