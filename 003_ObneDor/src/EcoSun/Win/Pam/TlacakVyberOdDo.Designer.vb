Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakVyberOdDo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakVyberOdDo))
        BCalcEditMesiac = New ObneDor.Fw.Win.bCalcEdit()
        LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditMesiac.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCalcEditRok.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditOd.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditOd.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDo.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BDateEditDo)
        BLayoutControl1.Controls.Add(BDateEditOd)
        BLayoutControl1.Controls.Add(BCalcEditRok)
        BLayoutControl1.Controls.Add(BCalcEditMesiac)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1, LayoutControlItem3, EmptySpaceItem1, EmptySpaceItem2, LayoutControlItem5, LayoutControlItem6, EmptySpaceItem3})
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        ' 
        ' BCalcEditMesiac
        ' 
        BCalcEditMesiac.EnterMoveNextControl = True
        BCalcEditMesiac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCalcEditMesiac, "BCalcEditMesiac")
        BCalcEditMesiac.Name = "BCalcEditMesiac"
        BCalcEditMesiac.NezobrazovatKalkulacku = True
        BCalcEditMesiac.NezobrazovatNulu = False
        BCalcEditMesiac.Properties.DisplayFormat.FormatString = "###,###,###.##"
        BCalcEditMesiac.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        BCalcEditMesiac.Properties.EditFormat.FormatString = "###,###,###.##"
        BCalcEditMesiac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        BCalcEditMesiac.Properties.Mask.EditMask = resources.GetString("BCalcEditMesiac.Properties.Mask.EditMask")
        BCalcEditMesiac.Properties.Precision = 2
        BCalcEditMesiac.StyleController = BLayoutControl1
        BCalcEditMesiac.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' LayoutControlItem2
        ' 
        LayoutControlItem2.Control = BCalcEditMesiac
        resources.ApplyResources(LayoutControlItem2, "LayoutControlItem2")
        LayoutControlItem2.Location = New Point(0, 60)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(200, 32)
        LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem2.TextSize = New Size(32, 13)
        LayoutControlItem2.TextToControlDistance = 5
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = BCalcEditMesiac
        resources.ApplyResources(LayoutControlItem1, "LayoutControlItem1")
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(200, 30)
        LayoutControlItem1.TextSize = New Size(32, 13)
        ' 
        ' BCalcEditRok
        ' 
        BCalcEditRok.EnterMoveNextControl = True
        BCalcEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCalcEditRok, "BCalcEditRok")
        BCalcEditRok.Name = "BCalcEditRok"
        BCalcEditRok.NezobrazovatKalkulacku = True
        BCalcEditRok.NezobrazovatNulu = False
        BCalcEditRok.Properties.DisplayFormat.FormatString = "###,###,###.##"
        BCalcEditRok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        BCalcEditRok.Properties.EditFormat.FormatString = "###,###,###.##"
        BCalcEditRok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        BCalcEditRok.Properties.Mask.EditMask = resources.GetString("BCalcEditRok.Properties.Mask.EditMask")
        BCalcEditRok.Properties.Precision = 2
        BCalcEditRok.StyleController = BLayoutControl1
        BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        ' 
        ' LayoutControlItem4
        ' 
        LayoutControlItem4.Control = BCalcEditRok
        resources.ApplyResources(LayoutControlItem4, "LayoutControlItem4")
        LayoutControlItem4.Location = New Point(200, 60)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Size = New Size(200, 32)
        LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem4.TextSize = New Size(18, 13)
        LayoutControlItem4.TextToControlDistance = 5
        ' 
        ' LayoutControlItem3
        ' 
        LayoutControlItem3.Control = BCalcEditRok
        resources.ApplyResources(LayoutControlItem3, "LayoutControlItem3")
        LayoutControlItem3.Location = New Point(200, 0)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New Size(200, 30)
        LayoutControlItem3.TextSize = New Size(32, 13)
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem1, "EmptySpaceItem1")
        EmptySpaceItem1.Location = New Point(400, 0)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(201, 30)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem2
        ' 
        EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem2, "EmptySpaceItem2")
        EmptySpaceItem2.Location = New Point(0, 60)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(601, 323)
        EmptySpaceItem2.TextSize = New Size(0, 0)
        ' 
        ' BDateEditOd
        ' 
        resources.ApplyResources(BDateEditOd, "BDateEditOd")
        BDateEditOd.EnterMoveNextControl = True
        BDateEditOd.HodnotaAutomatickyPamatat = False
        BDateEditOd.Name = "BDateEditOd"
        BDateEditOd.NoUpAndDown = True
        BDateEditOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        BDateEditOd.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditOd.Properties.AppearanceDisabled.ForeColor"), Color)
        BDateEditOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BDateEditOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        BDateEditOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        BDateEditOd.Properties.Mask.EditMask = resources.GetString("BDateEditOd.Properties.Mask.EditMask")
        BDateEditOd.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditOd.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        BDateEditOd.Properties.NullDate = New Date(CType(0, Long))
        BDateEditOd.Properties.ShowWeekNumbers = True
        BDateEditOd.StyleController = BLayoutControl1
        ' 
        ' LayoutControlItem5
        ' 
        LayoutControlItem5.Control = BDateEditOd
        resources.ApplyResources(LayoutControlItem5, "LayoutControlItem5")
        LayoutControlItem5.Location = New Point(0, 30)
        LayoutControlItem5.Name = "LayoutControlItem5"
        LayoutControlItem5.Size = New Size(200, 30)
        LayoutControlItem5.TextSize = New Size(32, 13)
        ' 
        ' BDateEditDo
        ' 
        resources.ApplyResources(BDateEditDo, "BDateEditDo")
        BDateEditDo.EnterMoveNextControl = True
        BDateEditDo.HodnotaAutomatickyPamatat = False
        BDateEditDo.Name = "BDateEditDo"
        BDateEditDo.NoUpAndDown = True
        BDateEditDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        BDateEditDo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDo.Properties.AppearanceDisabled.ForeColor"), Color)
        BDateEditDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BDateEditDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        BDateEditDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        BDateEditDo.Properties.Mask.EditMask = resources.GetString("BDateEditDo.Properties.Mask.EditMask")
        BDateEditDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        BDateEditDo.Properties.NullDate = New Date(CType(0, Long))
        BDateEditDo.Properties.ShowWeekNumbers = True
        BDateEditDo.StyleController = BLayoutControl1
        ' 
        ' LayoutControlItem6
        ' 
        LayoutControlItem6.Control = BDateEditDo
        resources.ApplyResources(LayoutControlItem6, "LayoutControlItem6")
        LayoutControlItem6.Location = New Point(200, 30)
        LayoutControlItem6.Name = "LayoutControlItem6"
        LayoutControlItem6.Size = New Size(200, 30)
        LayoutControlItem6.TextSize = New Size(32, 13)
        ' 
        ' EmptySpaceItem3
        ' 
        EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem3, "EmptySpaceItem3")
        EmptySpaceItem3.Location = New Point(400, 30)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New Size(201, 30)
        EmptySpaceItem3.TextSize = New Size(0, 0)
        ' 
        ' TlacakVyberOdDo
        ' 
        resources.ApplyResources(Me, "$this")
        Name = "TlacakVyberOdDo"
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditMesiac.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditRok.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditOd.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditOd.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDo.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)

    End Sub
    Friend WithEvents BCalcEditMesiac As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace
