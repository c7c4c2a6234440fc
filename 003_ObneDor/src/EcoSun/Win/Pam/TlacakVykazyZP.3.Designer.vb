Namespace EcoSun.Win.Pam
Partial Public Class TlacakVykazyZP
  Inherits TlacakEcoSun

  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponentPart3()

    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakVykazyZP))
    Me.LCR7_2.Control = Me.BLabelR7_2
    Me.LCR7_2.Location = New System.Drawing.Point(410, 192)
    Me.LCR7_2.MaxSize = New System.Drawing.Size(100, 32)
    Me.LCR7_2.MinSize = New System.Drawing.Size(42, 24)
    Me.LCR7_2.Name = "LCR7_2"
    Me.LCR7_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LCR7_2.Size = New System.Drawing.Size(42, 24)
    Me.LCR7_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LCR7_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LCR7_2.TextSize = New System.Drawing.Size(0, 0)
    Me.LCR7_2.TextToControlDistance = 0
    Me.LCR7_2.TextVisible = False
    resources.ApplyResources(Me.BLabelR7_2, "BLabelR7_2")
    Me.BLabelR7_2.Name = "BLabelR7_2"
    Me.LCR8_2.Control = Me.BLabelR8_2
    Me.LCR8_2.Location = New System.Drawing.Point(410, 216)
    Me.LCR8_2.MaxSize = New System.Drawing.Size(100, 32)
    Me.LCR8_2.MinSize = New System.Drawing.Size(42, 24)
    Me.LCR8_2.Name = "LCR8_2"
    Me.LCR8_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LCR8_2.Size = New System.Drawing.Size(42, 48)
    Me.LCR8_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LCR8_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LCR8_2.TextSize = New System.Drawing.Size(0, 0)
    Me.LCR8_2.TextToControlDistance = 0
    Me.LCR8_2.TextVisible = False
    resources.ApplyResources(Me.BLabelR8_2, "BLabelR8_2")
    Me.BLabelR8_2.Name = "BLabelR8_2"
    Me.LCSkupinaSPostihnutim_2.Control = Me.BLabelSkupinaSPostihnutim_2
    Me.LCSkupinaSPostihnutim_2.Location = New System.Drawing.Point(410, 264)
    Me.LCSkupinaSPostihnutim_2.MaxSize = New System.Drawing.Size(100, 32)
    Me.LCSkupinaSPostihnutim_2.MinSize = New System.Drawing.Size(42, 24)
    Me.LCSkupinaSPostihnutim_2.Name = "LCSkupinaSPostihnutim_2"
    Me.LCSkupinaSPostihnutim_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LCSkupinaSPostihnutim_2.Size = New System.Drawing.Size(42, 24)
    Me.LCSkupinaSPostihnutim_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LCSkupinaSPostihnutim_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LCSkupinaSPostihnutim_2.TextSize = New System.Drawing.Size(0, 0)
    Me.LCSkupinaSPostihnutim_2.TextToControlDistance = 0
    Me.LCSkupinaSPostihnutim_2.TextVisible = False
    resources.ApplyResources(Me.BLabelSkupinaSPostihnutim_2, "BLabelSkupinaSPostihnutim_2")
    Me.BLabelSkupinaSPostihnutim_2.Name = "BLabelSkupinaSPostihnutim_2"
    Me.LCR9_2.Control = Me.BLabelR9_2
    Me.LCR9_2.Location = New System.Drawing.Point(410, 288)
    Me.LCR9_2.MaxSize = New System.Drawing.Size(100, 32)
    Me.LCR9_2.MinSize = New System.Drawing.Size(42, 24)
    Me.LCR9_2.Name = "LCR9_2"
    Me.LCR9_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LCR9_2.Size = New System.Drawing.Size(42, 24)
    Me.LCR9_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LCR9_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LCR9_2.TextSize = New System.Drawing.Size(0, 0)
    Me.LCR9_2.TextToControlDistance = 0
    Me.LCR9_2.TextVisible = False
    resources.ApplyResources(Me.BLabelR9_2, "BLabelR9_2")
    Me.BLabelR9_2.Name = "BLabelR9_2"
    Me.LCR10_2.Control = Me.BLabelR10_2
    Me.LCR10_2.Location = New System.Drawing.Point(410, 312)
    Me.LCR10_2.MaxSize = New System.Drawing.Size(100, 32)
    Me.LCR10_2.MinSize = New System.Drawing.Size(42, 24)
    Me.LCR10_2.Name = "LCR10_2"
    Me.LCR10_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LCR10_2.Size = New System.Drawing.Size(42, 24)
    Me.LCR10_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LCR10_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LCR10_2.TextSize = New System.Drawing.Size(0, 0)
    Me.LCR10_2.TextToControlDistance = 0
    Me.LCR10_2.TextVisible = False
    resources.ApplyResources(Me.BLabelR10_2, "BLabelR10_2")
    Me.BLabelR10_2.Name = "BLabelR10_2"
    Me.LCR11_2.Control = Me.BLabelR11_2
    Me.LCR11_2.Location = New System.Drawing.Point(410, 336)
    Me.LCR11_2.MaxSize = New System.Drawing.Size(100, 32)
    Me.LCR11_2.MinSize = New System.Drawing.Size(42, 24)
    Me.LCR11_2.Name = "LCR11_2"
    Me.LCR11_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LCR11_2.Size = New System.Drawing.Size(42, 24)
    Me.LCR11_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LCR11_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LCR11_2.TextSize = New System.Drawing.Size(0, 0)
    Me.LCR11_2.TextToControlDistance = 0
    Me.LCR11_2.TextVisible = False
    resources.ApplyResources(Me.BLabelR11_2, "BLabelR11_2")
    Me.BLabelR11_2.Name = "BLabelR11_2"
    Me.LCR12_2.Control = Me.BLabelR12_2
    Me.LCR12_2.Location = New System.Drawing.Point(410, 360)
    Me.LCR12_2.MaxSize = New System.Drawing.Size(100, 32)
    Me.LCR12_2.MinSize = New System.Drawing.Size(42, 24)
    Me.LCR12_2.Name = "LCR12_2"
    Me.LCR12_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LCR12_2.Size = New System.Drawing.Size(42, 24)
    Me.LCR12_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LCR12_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LCR12_2.TextSize = New System.Drawing.Size(0, 0)
    Me.LCR12_2.TextToControlDistance = 0
    Me.LCR12_2.TextVisible = False
    resources.ApplyResources(Me.BLabelR12_2, "BLabelR12_2")
    Me.BLabelR12_2.Name = "BLabelR12_2"
    Me.LCR13_2.Control = Me.BLabelR13_2
    Me.LCR13_2.Location = New System.Drawing.Point(410, 384)
    Me.LCR13_2.Name = "LCR13_2"
    Me.LCR13_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LCR13_2.Size = New System.Drawing.Size(42, 24)
    Me.LCR13_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
    Me.LCR13_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LCR13_2.TextSize = New System.Drawing.Size(0, 0)
    Me.LCR13_2.TextToControlDistance = 0
    Me.LCR13_2.TextVisible = False
    resources.ApplyResources(Me.BLabelR13_2, "BLabelR13_2")
    Me.BLabelR13_2.Name = "BLabelR13_2"
    Me.LCR14_2.Control = Me.BLabelR14_2
    Me.LCR14_2.Location = New System.Drawing.Point(410, 408)
    Me.LCR14_2.MaxSize = New System.Drawing.Size(100, 32)
    Me.LCR14_2.MinSize = New System.Drawing.Size(42, 24)
    Me.LCR14_2.Name = "LCR14_2"
    Me.LCR14_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LCR14_2.Size = New System.Drawing.Size(42, 24)
    Me.LCR14_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LCR14_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LCR14_2.TextSize = New System.Drawing.Size(0, 0)
    Me.LCR14_2.TextToControlDistance = 0
    Me.LCR14_2.TextVisible = False
    resources.ApplyResources(Me.BLabelR14_2, "BLabelR14_2")
    Me.BLabelR14_2.Name = "BLabelR14_2"
    Me.LCR15_2.Control = Me.BLabelR15_2
    Me.LCR15_2.Location = New System.Drawing.Point(410, 432)
    Me.LCR15_2.MaxSize = New System.Drawing.Size(100, 32)
    Me.LCR15_2.MinSize = New System.Drawing.Size(42, 24)
    Me.LCR15_2.Name = "LCR15_2"
    Me.LCR15_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LCR15_2.Size = New System.Drawing.Size(42, 24)
    Me.LCR15_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LCR15_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LCR15_2.TextSize = New System.Drawing.Size(0, 0)
    Me.LCR15_2.TextToControlDistance = 0
    Me.LCR15_2.TextVisible = False
    resources.ApplyResources(Me.BLabelR15_2, "BLabelR15_2")
    Me.BLabelR15_2.Name = "BLabelR15_2"
    Me.LCR16_2.Control = Me.BLabelR16_2
    Me.LCR16_2.Location = New System.Drawing.Point(410, 456)
    Me.LCR16_2.MaxSize = New System.Drawing.Size(100, 32)
    Me.LCR16_2.MinSize = New System.Drawing.Size(42, 24)
    Me.LCR16_2.Name = "LCR16_2"
    Me.LCR16_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LCR16_2.Size = New System.Drawing.Size(42, 24)
    Me.LCR16_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LCR16_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LCR16_2.TextSize = New System.Drawing.Size(0, 0)
    Me.LCR16_2.TextToControlDistance = 0
    Me.LCR16_2.TextVisible = False
    resources.ApplyResources(Me.BLabelR16_2, "BLabelR16_2")
    Me.BLabelR16_2.Name = "BLabelR16_2"
    Me.LCSkupinaSPostihnutim_3.Control = Me.BLabelSkupinaSPostihnutim_3
    Me.LCSkupinaSPostihnutim_3.Location = New System.Drawing.Point(452, 264)
    Me.LCSkupinaSPostihnutim_3.MaxSize = New System.Drawing.Size(0, 24)
    Me.LCSkupinaSPostihnutim_3.MinSize = New System.Drawing.Size(30, 24)
    Me.LCSkupinaSPostihnutim_3.Name = "LCSkupinaSPostihnutim_3"
    Me.LCSkupinaSPostihnutim_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LCSkupinaSPostihnutim_3.Size = New System.Drawing.Size(163, 24)
    Me.LCSkupinaSPostihnutim_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LCSkupinaSPostihnutim_3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LCSkupinaSPostihnutim_3.TextSize = New System.Drawing.Size(0, 0)
    Me.LCSkupinaSPostihnutim_3.TextToControlDistance = 0
    Me.LCSkupinaSPostihnutim_3.TextVisible = False
    resources.ApplyResources(Me.BLabelSkupinaSPostihnutim_3, "BLabelSkupinaSPostihnutim_3")
    Me.BLabelSkupinaSPostihnutim_3.Name = "BLabelSkupinaSPostihnutim_3"
    Me.BLayoutControlItem1.Control = Me.BCalcEditPocetPrihlasenych
    Me.BLayoutControlItem1.Location = New System.Drawing.Point(452, 0)
    Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
    Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem1.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem1.TextToControlDistance = 0
    Me.BLayoutControlItem1.TextVisible = False
    Me.BCalcEditPocetPrihlasenych.EnterIndex = 0
    Me.BCalcEditPocetPrihlasenych.EnterStop = False
    Me.BCalcEditPocetPrihlasenych.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditPocetPrihlasenych, "BCalcEditPocetPrihlasenych")
    Me.BCalcEditPocetPrihlasenych.Name = "BCalcEditPocetPrihlasenych"
    Me.BCalcEditPocetPrihlasenych.NemenitDisabledColor = False
    Me.BCalcEditPocetPrihlasenych.NezobrazovatKalkulacku = True
    Me.BCalcEditPocetPrihlasenych.NezobrazovatNulu = False
    Me.BCalcEditPocetPrihlasenych.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocetPrihlasenych.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPocetPrihlasenych.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPocetPrihlasenych.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPocetPrihlasenych.StyleController = Me.BLayoutControl1
    Me.BCalcEditPocetPrihlasenych.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem2.Control = Me.BCalcEditVsetciZamestnanci
    Me.BLayoutControlItem2.Location = New System.Drawing.Point(452, 24)
    Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
    Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem2.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem2.TextToControlDistance = 0
    Me.BLayoutControlItem2.TextVisible = False
    Me.BCalcEditVsetciZamestnanci.EnterIndex = 0
    Me.BCalcEditVsetciZamestnanci.EnterStop = False
    Me.BCalcEditVsetciZamestnanci.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditVsetciZamestnanci, "BCalcEditVsetciZamestnanci")
    Me.BCalcEditVsetciZamestnanci.Name = "BCalcEditVsetciZamestnanci"
    Me.BCalcEditVsetciZamestnanci.NemenitDisabledColor = False
    Me.BCalcEditVsetciZamestnanci.NezobrazovatKalkulacku = True
    Me.BCalcEditVsetciZamestnanci.NezobrazovatNulu = False
    Me.BCalcEditVsetciZamestnanci.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVsetciZamestnanci.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditVsetciZamestnanci.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditVsetciZamestnanci.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditVsetciZamestnanci.StyleController = Me.BLayoutControl1
    Me.BCalcEditVsetciZamestnanci.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem3.Control = Me.BCalcEditPocetZamesZdr
    Me.BLayoutControlItem3.Location = New System.Drawing.Point(452, 72)
    Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
    Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem3.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem3.TextToControlDistance = 0
    Me.BLayoutControlItem3.TextVisible = False
    Me.BCalcEditPocetZamesZdr.EnterIndex = 0
    Me.BCalcEditPocetZamesZdr.EnterStop = False
    Me.BCalcEditPocetZamesZdr.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditPocetZamesZdr, "BCalcEditPocetZamesZdr")
    Me.BCalcEditPocetZamesZdr.Name = "BCalcEditPocetZamesZdr"
    Me.BCalcEditPocetZamesZdr.NemenitDisabledColor = False
    Me.BCalcEditPocetZamesZdr.NezobrazovatKalkulacku = True
    Me.BCalcEditPocetZamesZdr.NezobrazovatNulu = False
    Me.BCalcEditPocetZamesZdr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocetZamesZdr.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPocetZamesZdr.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPocetZamesZdr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPocetZamesZdr.StyleController = Me.BLayoutControl1
    Me.BCalcEditPocetZamesZdr.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem4.Control = Me.BCalcEditPocetDniZdr
    Me.BLayoutControlItem4.Location = New System.Drawing.Point(452, 96)
    Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
    Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem4.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem4.TextToControlDistance = 0
    Me.BLayoutControlItem4.TextVisible = False
    Me.BCalcEditPocetDniZdr.EnterIndex = 0
    Me.BCalcEditPocetDniZdr.EnterStop = False
    Me.BCalcEditPocetDniZdr.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditPocetDniZdr, "BCalcEditPocetDniZdr")
    Me.BCalcEditPocetDniZdr.Name = "BCalcEditPocetDniZdr"
    Me.BCalcEditPocetDniZdr.NemenitDisabledColor = False
    Me.BCalcEditPocetDniZdr.NezobrazovatKalkulacku = True
    Me.BCalcEditPocetDniZdr.NezobrazovatNulu = False
    Me.BCalcEditPocetDniZdr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocetDniZdr.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPocetDniZdr.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPocetDniZdr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPocetDniZdr.StyleController = Me.BLayoutControl1
    Me.BCalcEditPocetDniZdr.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem5.Control = Me.BCalcEditCelkovyPrijemZdr
    Me.BLayoutControlItem5.Location = New System.Drawing.Point(452, 120)
    Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
    Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem5.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem5.TextToControlDistance = 0
    Me.BLayoutControlItem5.TextVisible = False
    Me.BCalcEditCelkovyPrijemZdr.EnterIndex = 0
    Me.BCalcEditCelkovyPrijemZdr.EnterStop = False
    Me.BCalcEditCelkovyPrijemZdr.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditCelkovyPrijemZdr, "BCalcEditCelkovyPrijemZdr")
    Me.BCalcEditCelkovyPrijemZdr.Name = "BCalcEditCelkovyPrijemZdr"
    Me.BCalcEditCelkovyPrijemZdr.NemenitDisabledColor = False
    Me.BCalcEditCelkovyPrijemZdr.NezobrazovatKalkulacku = True
    Me.BCalcEditCelkovyPrijemZdr.NezobrazovatNulu = False
    Me.BCalcEditCelkovyPrijemZdr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCelkovyPrijemZdr.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditCelkovyPrijemZdr.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditCelkovyPrijemZdr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditCelkovyPrijemZdr.StyleController = Me.BLayoutControl1
    Me.BCalcEditCelkovyPrijemZdr.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem6.Control = Me.BCalcEditVymeriavaciZakladZdr
    Me.BLayoutControlItem6.Location = New System.Drawing.Point(452, 144)
    Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
    Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem6.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem6.TextToControlDistance = 0
    Me.BLayoutControlItem6.TextVisible = False
    Me.BCalcEditVymeriavaciZakladZdr.EnterIndex = 0
    Me.BCalcEditVymeriavaciZakladZdr.EnterStop = False
    Me.BCalcEditVymeriavaciZakladZdr.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditVymeriavaciZakladZdr, "BCalcEditVymeriavaciZakladZdr")
    Me.BCalcEditVymeriavaciZakladZdr.Name = "BCalcEditVymeriavaciZakladZdr"
    Me.BCalcEditVymeriavaciZakladZdr.NemenitDisabledColor = False
    Me.BCalcEditVymeriavaciZakladZdr.NezobrazovatKalkulacku = True
    Me.BCalcEditVymeriavaciZakladZdr.NezobrazovatNulu = False
    Me.BCalcEditVymeriavaciZakladZdr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVymeriavaciZakladZdr.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditVymeriavaciZakladZdr.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditVymeriavaciZakladZdr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditVymeriavaciZakladZdr.StyleController = Me.BLayoutControl1
    Me.BCalcEditVymeriavaciZakladZdr.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem7.Control = Me.BCalcEditPoistneZamestnavatelZdr
    Me.BLayoutControlItem7.Location = New System.Drawing.Point(452, 168)
    Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
    Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem7.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem7.TextToControlDistance = 0
    Me.BLayoutControlItem7.TextVisible = False
    Me.BCalcEditPoistneZamestnavatelZdr.EnterIndex = 0
    Me.BCalcEditPoistneZamestnavatelZdr.EnterStop = False
    Me.BCalcEditPoistneZamestnavatelZdr.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditPoistneZamestnavatelZdr, "BCalcEditPoistneZamestnavatelZdr")
    Me.BCalcEditPoistneZamestnavatelZdr.Name = "BCalcEditPoistneZamestnavatelZdr"
    Me.BCalcEditPoistneZamestnavatelZdr.NemenitDisabledColor = False
    Me.BCalcEditPoistneZamestnavatelZdr.NezobrazovatKalkulacku = True
    Me.BCalcEditPoistneZamestnavatelZdr.NezobrazovatNulu = False
    Me.BCalcEditPoistneZamestnavatelZdr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoistneZamestnavatelZdr.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPoistneZamestnavatelZdr.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPoistneZamestnavatelZdr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPoistneZamestnavatelZdr.StyleController = Me.BLayoutControl1
    Me.BCalcEditPoistneZamestnavatelZdr.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem8.Control = Me.BCalcEditPoistneZamestnanecZdr
    Me.BLayoutControlItem8.Location = New System.Drawing.Point(452, 192)
    Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
    Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem8.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem8.TextToControlDistance = 0
    Me.BLayoutControlItem8.TextVisible = False
    Me.BCalcEditPoistneZamestnanecZdr.EnterIndex = 0
    Me.BCalcEditPoistneZamestnanecZdr.EnterStop = False
    Me.BCalcEditPoistneZamestnanecZdr.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditPoistneZamestnanecZdr, "BCalcEditPoistneZamestnanecZdr")
    Me.BCalcEditPoistneZamestnanecZdr.Name = "BCalcEditPoistneZamestnanecZdr"
    Me.BCalcEditPoistneZamestnanecZdr.NemenitDisabledColor = False
    Me.BCalcEditPoistneZamestnanecZdr.NezobrazovatKalkulacku = True
    Me.BCalcEditPoistneZamestnanecZdr.NezobrazovatNulu = False
    Me.BCalcEditPoistneZamestnanecZdr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoistneZamestnanecZdr.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPoistneZamestnanecZdr.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPoistneZamestnanecZdr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPoistneZamestnanecZdr.StyleController = Me.BLayoutControl1
    Me.BCalcEditPoistneZamestnanecZdr.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem9.Control = Me.BCalcEditPoistneZdr
    Me.BLayoutControlItem9.Location = New System.Drawing.Point(452, 216)
    Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
    Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem9.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem9.TextToControlDistance = 0
    Me.BLayoutControlItem9.TextVisible = False
    Me.BCalcEditPoistneZdr.EnterIndex = 0
    Me.BCalcEditPoistneZdr.EnterStop = False
    Me.BCalcEditPoistneZdr.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditPoistneZdr, "BCalcEditPoistneZdr")
    Me.BCalcEditPoistneZdr.Name = "BCalcEditPoistneZdr"
    Me.BCalcEditPoistneZdr.NemenitDisabledColor = False
    Me.BCalcEditPoistneZdr.NezobrazovatKalkulacku = True
    Me.BCalcEditPoistneZdr.NezobrazovatNulu = False
    Me.BCalcEditPoistneZdr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoistneZdr.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPoistneZdr.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPoistneZdr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPoistneZdr.StyleController = Me.BLayoutControl1
    Me.BCalcEditPoistneZdr.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem10.Control = Me.BCalcEditPocetZamesInv
    Me.BLayoutControlItem10.Location = New System.Drawing.Point(452, 288)
    Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
    Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem10.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem10.TextToControlDistance = 0
    Me.BLayoutControlItem10.TextVisible = False
    Me.BCalcEditPocetZamesInv.EnterIndex = 0
    Me.BCalcEditPocetZamesInv.EnterStop = False
    Me.BCalcEditPocetZamesInv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditPocetZamesInv, "BCalcEditPocetZamesInv")
    Me.BCalcEditPocetZamesInv.Name = "BCalcEditPocetZamesInv"
    Me.BCalcEditPocetZamesInv.NemenitDisabledColor = False
    Me.BCalcEditPocetZamesInv.NezobrazovatKalkulacku = True
    Me.BCalcEditPocetZamesInv.NezobrazovatNulu = False
    Me.BCalcEditPocetZamesInv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocetZamesInv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPocetZamesInv.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPocetZamesInv.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPocetZamesInv.StyleController = Me.BLayoutControl1
    Me.BCalcEditPocetZamesInv.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem11.Control = Me.BCalcEditPocetDniInv
    Me.BLayoutControlItem11.Location = New System.Drawing.Point(452, 312)
    Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
    Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem11.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem11.TextToControlDistance = 0
    Me.BLayoutControlItem11.TextVisible = False
    Me.BCalcEditPocetDniInv.EnterIndex = 0
    Me.BCalcEditPocetDniInv.EnterStop = False
    Me.BCalcEditPocetDniInv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditPocetDniInv, "BCalcEditPocetDniInv")
    Me.BCalcEditPocetDniInv.Name = "BCalcEditPocetDniInv"
    Me.BCalcEditPocetDniInv.NemenitDisabledColor = False
    Me.BCalcEditPocetDniInv.NezobrazovatKalkulacku = True
    Me.BCalcEditPocetDniInv.NezobrazovatNulu = False
    Me.BCalcEditPocetDniInv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocetDniInv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPocetDniInv.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPocetDniInv.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPocetDniInv.StyleController = Me.BLayoutControl1
    Me.BCalcEditPocetDniInv.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem12.Control = Me.BCalcEditCelkovyPrijemInv
    Me.BLayoutControlItem12.Location = New System.Drawing.Point(452, 336)
    Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
    Me.BLayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem12.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem12.TextToControlDistance = 0
    Me.BLayoutControlItem12.TextVisible = False
    Me.BCalcEditCelkovyPrijemInv.EnterIndex = 0
    Me.BCalcEditCelkovyPrijemInv.EnterStop = False
    Me.BCalcEditCelkovyPrijemInv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditCelkovyPrijemInv, "BCalcEditCelkovyPrijemInv")
    Me.BCalcEditCelkovyPrijemInv.Name = "BCalcEditCelkovyPrijemInv"
    Me.BCalcEditCelkovyPrijemInv.NemenitDisabledColor = False
    Me.BCalcEditCelkovyPrijemInv.NezobrazovatKalkulacku = True
    Me.BCalcEditCelkovyPrijemInv.NezobrazovatNulu = False
    Me.BCalcEditCelkovyPrijemInv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCelkovyPrijemInv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditCelkovyPrijemInv.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditCelkovyPrijemInv.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditCelkovyPrijemInv.StyleController = Me.BLayoutControl1
    Me.BCalcEditCelkovyPrijemInv.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem13.Control = Me.BCalcEditVymeriavaciZakladInv
    Me.BLayoutControlItem13.Location = New System.Drawing.Point(452, 360)
    Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
    Me.BLayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem13.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem13.TextToControlDistance = 0
    Me.BLayoutControlItem13.TextVisible = False
    Me.BCalcEditVymeriavaciZakladInv.EnterIndex = 0
    Me.BCalcEditVymeriavaciZakladInv.EnterStop = False
    Me.BCalcEditVymeriavaciZakladInv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditVymeriavaciZakladInv, "BCalcEditVymeriavaciZakladInv")
    Me.BCalcEditVymeriavaciZakladInv.Name = "BCalcEditVymeriavaciZakladInv"
    Me.BCalcEditVymeriavaciZakladInv.NemenitDisabledColor = False
    Me.BCalcEditVymeriavaciZakladInv.NezobrazovatKalkulacku = True
    Me.BCalcEditVymeriavaciZakladInv.NezobrazovatNulu = False
    Me.BCalcEditVymeriavaciZakladInv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVymeriavaciZakladInv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditVymeriavaciZakladInv.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditVymeriavaciZakladInv.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditVymeriavaciZakladInv.StyleController = Me.BLayoutControl1
    Me.BCalcEditVymeriavaciZakladInv.ZobrazovatNulyZaDesCiarkou = False
    Me.BLayoutControlItem14.Control = Me.BCalcEditPoistneZamestnavatelInv
    Me.BLayoutControlItem14.Location = New System.Drawing.Point(452, 384)
    Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
    Me.BLayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem14.Size = New System.Drawing.Size(163, 24)
    Me.BLayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem14.TextToControlDistance = 0
    Me.BLayoutControlItem14.TextVisible = False
    Me.BCalcEditPoistneZamestnavatelInv.EnterIndex = 0
    Me.BCalcEditPoistneZamestnavatelInv.EnterStop = False
    Me.BCalcEditPoistneZamestnavatelInv.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditPoistneZamestnavatelInv, "BCalcEditPoistneZamestnavatelInv")
    Me.BCalcEditPoistneZamestnavatelInv.Name = "BCalcEditPoistneZamestnavatelInv"
    Me.BCalcEditPoistneZamestnavatelInv.NemenitDisabledColor = False
    Me.BCalcEditPoistneZamestnavatelInv.NezobrazovatKalkulacku = True
    Me.BCalcEditPoistneZamestnavatelInv.NezobrazovatNulu = False
    Me.BCalcEditPoistneZamestnavatelInv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoistneZamestnavatelInv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPoistneZamestnavatelInv.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"

  End Sub

End Class
End Namespace
