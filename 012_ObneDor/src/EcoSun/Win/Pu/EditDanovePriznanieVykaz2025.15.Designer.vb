Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
        resources.ApplyResources(Me.BCheckEditDruhDPopr, "BCheckEditDruhDPopr")
        Me.BCheckEditDruhDPopr.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPopr.Name = "BCheckEditDruhDPopr"
        Me.BCheckEditDruhDPopr.Properties.Caption = resources.GetString("BCheckEditDruhDPopr.Properties.Caption")
        resources.ApplyResources(Me.BDateEditDatumDpDo, "BDateEditDatumDpDo")
        Me.BDateEditDatumDpDo.EnterIndex = 0
        Me.BDateEditDatumDpDo.EnterStop = False
        Me.BDateEditDatumDpDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDpDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDpDo.Name = "BDateEditDatumDpDo"
        Me.BDateEditDatumDpDo.NoUpAndDown = True
        Me.BDateEditDatumDpDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDpDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs01R17pocet.EnterIndex = 0
        Me.BCs01R17pocet.EnterStop = False
        Me.BCs01R17pocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs01R17pocet, "BCs01R17pocet")
        Me.BCs01R17pocet.MenuManager = Me.BarManagerEdit
        Me.BCs01R17pocet.Name = "BCs01R17pocet"
        Me.BCs01R17pocet.NemenitDisabledColor = False
        Me.BCs01R17pocet.NezobrazovatKalkulacku = True
        Me.BCs01R17pocet.NezobrazovatNulu = False
        Me.BCs01R17pocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs01R17pocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs01R17pocet.ZobrazovatNulyZaDesCiarkou = False
        Me.BTextEditB01DIC.EnterIndex = 0
        Me.BTextEditB01DIC.EnterStop = False
        Me.BTextEditB01DIC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB01DIC, "BTextEditB01DIC")
        Me.BTextEditB01DIC.MenuManager = Me.BarManagerEdit
        Me.BTextEditB01DIC.Name = "BTextEditB01DIC"
        Me.BTextEditB01DIC.NoUpAndDown = True
        Me.BTextEditB01DIC.ReadOnlyKeepNormalColors = True
        resources.ApplyResources(Me.BDateEditDatumDpOd, "BDateEditDatumDpOd")
        Me.BDateEditDatumDpOd.EnterIndex = 0
        Me.BDateEditDatumDpOd.EnterStop = False
        Me.BDateEditDatumDpOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDpOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDpOd.Name = "BDateEditDatumDpOd"
        Me.BDateEditDatumDpOd.NoUpAndDown = True
        Me.BDateEditDatumDpOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDpOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCheckEditDruhDP1.EnterIndex = 0
        Me.BCheckEditDruhDP1.EnterStop = False
        Me.BCheckEditDruhDP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDP1, "BCheckEditDruhDP1")
        Me.BCheckEditDruhDP1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDP1.Name = "BCheckEditDruhDP1"
        Me.BCheckEditDruhDP1.Properties.Caption = resources.GetString("BCheckEditDruhDP1.Properties.Caption")
        Me.PictureBox1.Image = My.Resources.Resources.PO2025_1
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.BCheckEditZamknuty.EnterIndex = 0
        Me.BCheckEditZamknuty.EnterStop = False
        Me.BCheckEditZamknuty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZamknuty, "BCheckEditZamknuty")
        Me.BCheckEditZamknuty.Name = "BCheckEditZamknuty"
        Me.BCheckEditZamknuty.Properties.Caption = resources.GetString("BCheckEditZamknuty.Properties.Caption")
        Me.BCheckEditZamknuty.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr231)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr221)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr211)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr201)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr19s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr19s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr18s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr18s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr17s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr17s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr16s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr16s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr15s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr15s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr14s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr14s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr131)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr121)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr111)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr101)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr091)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr081)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr071)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr06s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr06s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr05s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr05s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr04s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr04s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr03s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr03s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr02s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17fr02s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr01s21)
        Me.XtraScrollableControl101.Controls.Add(Me.BCs10par17Fr01s11)
        Me.XtraScrollableControl101.Controls.Add(Me.BTs10dic1)
        Me.XtraScrollableControl101.Controls.Add(Me.PictureBox101)
        resources.ApplyResources(Me.XtraScrollableControl101, "XtraScrollableControl101")
        Me.XtraScrollableControl101.Name = "XtraScrollableControl101"
        Me.BCs10par17Fr231.EnterIndex = 0
        Me.BCs10par17Fr231.EnterStop = False
        Me.BCs10par17Fr231.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr231, "BCs10par17Fr231")
        Me.BCs10par17Fr231.Name = "BCs10par17Fr231"
        Me.BCs10par17Fr231.NemenitDisabledColor = False
        Me.BCs10par17Fr231.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr231.NezobrazovatNulu = False
        Me.BCs10par17Fr231.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr221.EnterIndex = 0
        Me.BCs10par17Fr221.EnterStop = False
        Me.BCs10par17Fr221.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr221, "BCs10par17Fr221")
        Me.BCs10par17Fr221.Name = "BCs10par17Fr221"
        Me.BCs10par17Fr221.NemenitDisabledColor = False
        Me.BCs10par17Fr221.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr221.NezobrazovatNulu = False
        Me.BCs10par17Fr221.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr211.EnterIndex = 0
        Me.BCs10par17Fr211.EnterStop = False
        Me.BCs10par17Fr211.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr211, "BCs10par17Fr211")
        Me.BCs10par17Fr211.Name = "BCs10par17Fr211"
        Me.BCs10par17Fr211.NemenitDisabledColor = False
        Me.BCs10par17Fr211.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr211.NezobrazovatNulu = False
        Me.BCs10par17Fr211.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr211.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr211.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr201.EnterIndex = 0
        Me.BCs10par17Fr201.EnterStop = False
        Me.BCs10par17Fr201.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr201, "BCs10par17Fr201")
        Me.BCs10par17Fr201.Name = "BCs10par17Fr201"
        Me.BCs10par17Fr201.NemenitDisabledColor = False
        Me.BCs10par17Fr201.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr201.NezobrazovatNulu = False
        Me.BCs10par17Fr201.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr201.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr201.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr19s21.EnterIndex = 0
        Me.BCs10par17Fr19s21.EnterStop = False
        Me.BCs10par17Fr19s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr19s21, "BCs10par17Fr19s21")
        Me.BCs10par17Fr19s21.Name = "BCs10par17Fr19s21"
        Me.BCs10par17Fr19s21.NemenitDisabledColor = False
        Me.BCs10par17Fr19s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr19s21.NezobrazovatNulu = False
        Me.BCs10par17Fr19s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr19s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr19s21.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr19s11, "BCs10par17Fr19s11")
        Me.BCs10par17Fr19s11.EnterIndex = 0
        Me.BCs10par17Fr19s11.EnterStop = False
        Me.BCs10par17Fr19s11.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr19s11.Name = "BCs10par17Fr19s11"
        Me.BCs10par17Fr19s11.NemenitDisabledColor = False
        Me.BCs10par17Fr19s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr19s11.NezobrazovatNulu = False
        Me.BCs10par17Fr19s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr19s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr19s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr18s21.EnterIndex = 0
        Me.BCs10par17Fr18s21.EnterStop = False
        Me.BCs10par17Fr18s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr18s21, "BCs10par17Fr18s21")
        Me.BCs10par17Fr18s21.Name = "BCs10par17Fr18s21"
        Me.BCs10par17Fr18s21.NemenitDisabledColor = False
        Me.BCs10par17Fr18s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr18s21.NezobrazovatNulu = False
        Me.BCs10par17Fr18s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr18s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr18s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr18s11.EnterIndex = 0
        Me.BCs10par17Fr18s11.EnterStop = False
        Me.BCs10par17Fr18s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr18s11, "BCs10par17Fr18s11")
        Me.BCs10par17Fr18s11.Name = "BCs10par17Fr18s11"
        Me.BCs10par17Fr18s11.NemenitDisabledColor = False
        Me.BCs10par17Fr18s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr18s11.NezobrazovatNulu = False
        Me.BCs10par17Fr18s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr18s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr18s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr17s21.EnterIndex = 0
        Me.BCs10par17Fr17s21.EnterStop = False
        Me.BCs10par17Fr17s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr17s21, "BCs10par17Fr17s21")
        Me.BCs10par17Fr17s21.Name = "BCs10par17Fr17s21"
        Me.BCs10par17Fr17s21.NemenitDisabledColor = False
        Me.BCs10par17Fr17s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr17s21.NezobrazovatNulu = False
        Me.BCs10par17Fr17s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr17s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr17s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr17s11.EnterIndex = 0
        Me.BCs10par17Fr17s11.EnterStop = False
        Me.BCs10par17Fr17s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr17s11, "BCs10par17Fr17s11")
        Me.BCs10par17Fr17s11.Name = "BCs10par17Fr17s11"
        Me.BCs10par17Fr17s11.NemenitDisabledColor = False
        Me.BCs10par17Fr17s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr17s11.NezobrazovatNulu = False
        Me.BCs10par17Fr17s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr17s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr17s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr16s21.EnterIndex = 0
        Me.BCs10par17Fr16s21.EnterStop = False
        Me.BCs10par17Fr16s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr16s21, "BCs10par17Fr16s21")
        Me.BCs10par17Fr16s21.Name = "BCs10par17Fr16s21"
        Me.BCs10par17Fr16s21.NemenitDisabledColor = False
        Me.BCs10par17Fr16s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr16s21.NezobrazovatNulu = False
        Me.BCs10par17Fr16s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr16s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr16s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr16s11.EnterIndex = 0
        Me.BCs10par17Fr16s11.EnterStop = False
        Me.BCs10par17Fr16s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr16s11, "BCs10par17Fr16s11")
        Me.BCs10par17Fr16s11.Name = "BCs10par17Fr16s11"
        Me.BCs10par17Fr16s11.NemenitDisabledColor = False
        Me.BCs10par17Fr16s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr16s11.NezobrazovatNulu = False
        Me.BCs10par17Fr16s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr16s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr16s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr15s21.EnterIndex = 0
        Me.BCs10par17Fr15s21.EnterStop = False
        Me.BCs10par17Fr15s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr15s21, "BCs10par17Fr15s21")
        Me.BCs10par17Fr15s21.Name = "BCs10par17Fr15s21"
        Me.BCs10par17Fr15s21.NemenitDisabledColor = False
        Me.BCs10par17Fr15s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr15s21.NezobrazovatNulu = False
        Me.BCs10par17Fr15s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr15s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr15s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr15s11.EnterIndex = 0
        Me.BCs10par17Fr15s11.EnterStop = False
        Me.BCs10par17Fr15s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr15s11, "BCs10par17Fr15s11")
        Me.BCs10par17Fr15s11.Name = "BCs10par17Fr15s11"
        Me.BCs10par17Fr15s11.NemenitDisabledColor = False
        Me.BCs10par17Fr15s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr15s11.NezobrazovatNulu = False
        Me.BCs10par17Fr15s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr15s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr15s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr14s21.EnterIndex = 0
        Me.BCs10par17Fr14s21.EnterStop = False
        Me.BCs10par17Fr14s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr14s21, "BCs10par17Fr14s21")
        Me.BCs10par17Fr14s21.Name = "BCs10par17Fr14s21"
        Me.BCs10par17Fr14s21.NemenitDisabledColor = False
        Me.BCs10par17Fr14s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr14s21.NezobrazovatNulu = False
        Me.BCs10par17Fr14s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr14s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr14s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr14s11.EnterIndex = 0
        Me.BCs10par17Fr14s11.EnterStop = False
        Me.BCs10par17Fr14s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr14s11, "BCs10par17Fr14s11")
        Me.BCs10par17Fr14s11.Name = "BCs10par17Fr14s11"
        Me.BCs10par17Fr14s11.NemenitDisabledColor = False
        Me.BCs10par17Fr14s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr14s11.NezobrazovatNulu = False
        Me.BCs10par17Fr14s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr14s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr14s11.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr131, "BCs10par17Fr131")
        Me.BCs10par17Fr131.EnterIndex = 0
        Me.BCs10par17Fr131.EnterStop = False
        Me.BCs10par17Fr131.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr131.Name = "BCs10par17Fr131"
        Me.BCs10par17Fr131.NemenitDisabledColor = False
        Me.BCs10par17Fr131.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr131.NezobrazovatNulu = False
        Me.BCs10par17Fr131.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr131.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr131.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr121, "BCs10par17Fr121")
        Me.BCs10par17Fr121.EnterIndex = 0
        Me.BCs10par17Fr121.EnterStop = False
        Me.BCs10par17Fr121.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr121.Name = "BCs10par17Fr121"
        Me.BCs10par17Fr121.NemenitDisabledColor = False
        Me.BCs10par17Fr121.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr121.NezobrazovatNulu = False
        Me.BCs10par17Fr121.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr121.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr121.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr111.EnterIndex = 0
        Me.BCs10par17Fr111.EnterStop = False
        Me.BCs10par17Fr111.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr111, "BCs10par17Fr111")
        Me.BCs10par17Fr111.Name = "BCs10par17Fr111"
        Me.BCs10par17Fr111.NemenitDisabledColor = False
        Me.BCs10par17Fr111.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr111.NezobrazovatNulu = False
        Me.BCs10par17Fr111.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr111.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr111.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr101.EnterIndex = 0
        Me.BCs10par17Fr101.EnterStop = False
        Me.BCs10par17Fr101.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr101, "BCs10par17Fr101")
        Me.BCs10par17Fr101.Name = "BCs10par17Fr101"
        Me.BCs10par17Fr101.NemenitDisabledColor = False
        Me.BCs10par17Fr101.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr101.NezobrazovatNulu = False
        Me.BCs10par17Fr101.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr101.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr101.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr091.EnterIndex = 0
        Me.BCs10par17Fr091.EnterStop = False
        Me.BCs10par17Fr091.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr091, "BCs10par17Fr091")
        Me.BCs10par17Fr091.Name = "BCs10par17Fr091"
        Me.BCs10par17Fr091.NemenitDisabledColor = False
        Me.BCs10par17Fr091.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr091.NezobrazovatNulu = False
        Me.BCs10par17Fr091.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr091.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr091.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr081.EnterIndex = 0
        Me.BCs10par17Fr081.EnterStop = False
        Me.BCs10par17Fr081.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr081, "BCs10par17Fr081")
        Me.BCs10par17Fr081.Name = "BCs10par17Fr081"
        Me.BCs10par17Fr081.NemenitDisabledColor = False
        Me.BCs10par17Fr081.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr081.NezobrazovatNulu = False
        Me.BCs10par17Fr081.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr081.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr081.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr071.EnterIndex = 0
        Me.BCs10par17Fr071.EnterStop = False
        Me.BCs10par17Fr071.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr071, "BCs10par17Fr071")
        Me.BCs10par17Fr071.Name = "BCs10par17Fr071"
        Me.BCs10par17Fr071.NemenitDisabledColor = False
        Me.BCs10par17Fr071.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr071.NezobrazovatNulu = False
        Me.BCs10par17Fr071.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr071.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr071.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr06s21, "BCs10par17Fr06s21")
        Me.BCs10par17Fr06s21.EnterIndex = 0
        Me.BCs10par17Fr06s21.EnterStop = False
        Me.BCs10par17Fr06s21.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr06s21.Name = "BCs10par17Fr06s21"
        Me.BCs10par17Fr06s21.NemenitDisabledColor = False
        Me.BCs10par17Fr06s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr06s21.NezobrazovatNulu = False
        Me.BCs10par17Fr06s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr06s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr06s21.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10par17Fr06s11, "BCs10par17Fr06s11")
        Me.BCs10par17Fr06s11.EnterIndex = 0
        Me.BCs10par17Fr06s11.EnterStop = False
        Me.BCs10par17Fr06s11.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr06s11.Name = "BCs10par17Fr06s11"
        Me.BCs10par17Fr06s11.NemenitDisabledColor = False
        Me.BCs10par17Fr06s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr06s11.NezobrazovatNulu = False
        Me.BCs10par17Fr06s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr06s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr06s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr05s21.EnterIndex = 0
        Me.BCs10par17Fr05s21.EnterStop = False
        Me.BCs10par17Fr05s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr05s21, "BCs10par17Fr05s21")
        Me.BCs10par17Fr05s21.Name = "BCs10par17Fr05s21"
        Me.BCs10par17Fr05s21.NemenitDisabledColor = False
        Me.BCs10par17Fr05s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr05s21.NezobrazovatNulu = False
        Me.BCs10par17Fr05s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr05s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr05s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr05s11.EnterIndex = 0
        Me.BCs10par17Fr05s11.EnterStop = False
        Me.BCs10par17Fr05s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr05s11, "BCs10par17Fr05s11")
        Me.BCs10par17Fr05s11.Name = "BCs10par17Fr05s11"
        Me.BCs10par17Fr05s11.NemenitDisabledColor = False
        Me.BCs10par17Fr05s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr05s11.NezobrazovatNulu = False
        Me.BCs10par17Fr05s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr05s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr05s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr04s21.EnterIndex = 0
        Me.BCs10par17Fr04s21.EnterStop = False
        Me.BCs10par17Fr04s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr04s21, "BCs10par17Fr04s21")
        Me.BCs10par17Fr04s21.Name = "BCs10par17Fr04s21"
        Me.BCs10par17Fr04s21.NemenitDisabledColor = False
        Me.BCs10par17Fr04s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr04s21.NezobrazovatNulu = False
        Me.BCs10par17Fr04s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr04s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr04s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr04s11.EnterIndex = 0
        Me.BCs10par17Fr04s11.EnterStop = False
        Me.BCs10par17Fr04s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr04s11, "BCs10par17Fr04s11")
        Me.BCs10par17Fr04s11.Name = "BCs10par17Fr04s11"
        Me.BCs10par17Fr04s11.NemenitDisabledColor = False
        Me.BCs10par17Fr04s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr04s11.NezobrazovatNulu = False
        Me.BCs10par17Fr04s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr04s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr04s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr03s21.EnterIndex = 0
        Me.BCs10par17Fr03s21.EnterStop = False
        Me.BCs10par17Fr03s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr03s21, "BCs10par17Fr03s21")
        Me.BCs10par17Fr03s21.Name = "BCs10par17Fr03s21"
        Me.BCs10par17Fr03s21.NemenitDisabledColor = False
        Me.BCs10par17Fr03s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr03s21.NezobrazovatNulu = False
        Me.BCs10par17Fr03s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr03s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr03s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr03s11.EnterIndex = 0
        Me.BCs10par17Fr03s11.EnterStop = False
        Me.BCs10par17Fr03s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr03s11, "BCs10par17Fr03s11")
        Me.BCs10par17Fr03s11.Name = "BCs10par17Fr03s11"
        Me.BCs10par17Fr03s11.NemenitDisabledColor = False
        Me.BCs10par17Fr03s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr03s11.NezobrazovatNulu = False
        Me.BCs10par17Fr03s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr03s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr03s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr02s21.EnterIndex = 0
        Me.BCs10par17Fr02s21.EnterStop = False
        Me.BCs10par17Fr02s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr02s21, "BCs10par17Fr02s21")
        Me.BCs10par17Fr02s21.Name = "BCs10par17Fr02s21"
        Me.BCs10par17Fr02s21.NemenitDisabledColor = False
        Me.BCs10par17Fr02s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr02s21.NezobrazovatNulu = False
        Me.BCs10par17Fr02s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr02s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr02s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17fr02s11.EnterIndex = 0
        Me.BCs10par17fr02s11.EnterStop = False
        Me.BCs10par17fr02s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17fr02s11, "BCs10par17fr02s11")
        Me.BCs10par17fr02s11.Name = "BCs10par17fr02s11"
        Me.BCs10par17fr02s11.NemenitDisabledColor = False
        Me.BCs10par17fr02s11.NezobrazovatKalkulacku = True
        Me.BCs10par17fr02s11.NezobrazovatNulu = False
        Me.BCs10par17fr02s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17fr02s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17fr02s11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr01s21.EnterIndex = 0
        Me.BCs10par17Fr01s21.EnterStop = False
        Me.BCs10par17Fr01s21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr01s21, "BCs10par17Fr01s21")
        Me.BCs10par17Fr01s21.Name = "BCs10par17Fr01s21"
        Me.BCs10par17Fr01s21.NemenitDisabledColor = False
        Me.BCs10par17Fr01s21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr01s21.NezobrazovatNulu = False
        Me.BCs10par17Fr01s21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr01s21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr01s21.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10par17Fr01s11.EnterIndex = 0
        Me.BCs10par17Fr01s11.EnterStop = False
        Me.BCs10par17Fr01s11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr01s11, "BCs10par17Fr01s11")
        Me.BCs10par17Fr01s11.Name = "BCs10par17Fr01s11"
        Me.BCs10par17Fr01s11.NemenitDisabledColor = False
        Me.BCs10par17Fr01s11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr01s11.NezobrazovatNulu = False
        Me.BCs10par17Fr01s11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr01s11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr01s11.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs10dic1, "BTs10dic1")
        Me.BTs10dic1.EnterIndex = 0
        Me.BTs10dic1.EnterStop = False
        Me.BTs10dic1.HodnotaAutomatickyPamatat = False
        Me.BTs10dic1.Name = "BTs10dic1"
        Me.BTs10dic1.NoUpAndDown = True
        Me.BTs10dic1.ReadOnlyKeepNormalColors = True
        Me.PictureBox101.Image = My.Resources.Resources.PO2025_11
        resources.ApplyResources(Me.PictureBox101, "PictureBox101")
        Me.PictureBox101.Name = "PictureBox101"
        Me.PictureBox101.TabStop = False
        Me.BCs10lr5.EnterIndex = 0
        Me.BCs10lr5.EnterStop = False
        Me.BCs10lr5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10lr5, "BCs10lr5")
        Me.BCs10lr5.MenuManager = Me.BarManagerEdit
        Me.BCs10lr5.Name = "BCs10lr5"
        Me.BCs10lr5.NemenitDisabledColor = False
        Me.BCs10lr5.NezobrazovatKalkulacku = True
        Me.BCs10lr5.NezobrazovatNulu = False
        Me.BCs10lr5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10lr5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10lr5.StyleController = Me.BLayoutControl1
        Me.BCs10lr5.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1108, 647)
        Me.LayoutControlGroup1.TextVisible = False
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.Strana1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(1088, 627)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.Strana1, Me.Strana2, Me.Strana4, Me.BLayoutControlGroup2, Me.BLayoutControlGroup3, Me.BLayoutControlGroup4, Me.BLayoutControlGroup5, Me.BLayoutControlGroup6, Me.BLayoutControlGroup7, Me.BLayoutControlGroup8, Me.BLayoutControlGroup16, Me.BLayoutControlGroup9, Me.BLayoutControlGroup17, Me.BLayoutControlGroup10, Me.BLayoutControlGroup11, Me.BLayoutControlGroup12, Me.BLayoutControlGroup13, Me.BLayoutControlGroup19, Me.BLayoutControlGroup14, Me.BLayoutControlGroup15})
        Me.Strana1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Strana1.Location = New System.Drawing.Point(0, 0)
        Me.Strana1.Name = "Strana1"
        Me.Strana1.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.Strana1, "Strana1")
        Me.BLayoutControlItem1.Control = Me.XtraScrollableControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(1064, 580)
        Me.BLayoutControlItem1.TextVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleLabelItem1, Me.LayoutControlItem6, Me.BLayoutControlItem17})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(1064, 580)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        Me.LayoutControlItem1.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1064, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(143, 13)
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(1064, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(70, 13)
        Me.SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutControlItem6.Control = Me.BCheckEditZamknuty
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1064, 504)
        Me.LayoutControlItem6.TextVisible = False
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BLayoutControlItem17.Control = Me.ButtonEditCestaNaUlozenieXML
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(1064, 24)
    End Sub

End Class
End Namespace
