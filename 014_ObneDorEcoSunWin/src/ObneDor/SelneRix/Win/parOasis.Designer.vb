Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data.Enums
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win.bWinFormsHelper
Imports ObneDor.Fw.Base.Attributes
Imports ObneDor.Fw.Win.Attributes
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports ObneDor.SelneRix.Data.Attributes
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class parOasis
    Inherits _parSelneRix

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasis))
        '
        'BEnumGridLookUpEditCharakterCeny6
        '
        Me.BEnumGridLookUpEditCharakterCeny6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditCharakterCeny6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditCharakterCeny6.Properties.NullText = resources.GetString("BEnumGridLookUpEditCharakterCeny6.Properties.NullText")
        Me.BEnumGridLookUpEditCharakterCeny6.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditCharakterCeny5
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditCharakterCeny5, "BEnumGridLookUpEditCharakterCeny5")
        Me.BEnumGridLookUpEditCharakterCeny5.EnterIndex = 0
        Me.BEnumGridLookUpEditCharakterCeny5.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditCharakterCeny5.EnterStop = False
        Me.BEnumGridLookUpEditCharakterCeny5.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditCharakterCeny5.Name = "BEnumGridLookUpEditCharakterCeny5"
        Me.BEnumGridLookUpEditCharakterCeny5.NoUpAndDown = True
        Me.BEnumGridLookUpEditCharakterCeny5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditCharakterCeny5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditCharakterCeny5.Properties.NullText = resources.GetString("BEnumGridLookUpEditCharakterCeny5.Properties.NullText")
        Me.BEnumGridLookUpEditCharakterCeny5.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditCharakterCeny4
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditCharakterCeny4, "BEnumGridLookUpEditCharakterCeny4")
        Me.BEnumGridLookUpEditCharakterCeny4.EnterIndex = 0
        Me.BEnumGridLookUpEditCharakterCeny4.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditCharakterCeny4.EnterStop = False
        Me.BEnumGridLookUpEditCharakterCeny4.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditCharakterCeny4.Name = "BEnumGridLookUpEditCharakterCeny4"
        Me.BEnumGridLookUpEditCharakterCeny4.NoUpAndDown = True
        Me.BEnumGridLookUpEditCharakterCeny4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditCharakterCeny4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditCharakterCeny4.Properties.NullText = resources.GetString("BEnumGridLookUpEditCharakterCeny4.Properties.NullText")
        Me.BEnumGridLookUpEditCharakterCeny4.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditCharakterCeny3
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditCharakterCeny3, "BEnumGridLookUpEditCharakterCeny3")
        Me.BEnumGridLookUpEditCharakterCeny3.EnterIndex = 0
        Me.BEnumGridLookUpEditCharakterCeny3.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditCharakterCeny3.EnterStop = False
        Me.BEnumGridLookUpEditCharakterCeny3.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditCharakterCeny3.Name = "BEnumGridLookUpEditCharakterCeny3"
        Me.BEnumGridLookUpEditCharakterCeny3.NoUpAndDown = True
        Me.BEnumGridLookUpEditCharakterCeny3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditCharakterCeny3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditCharakterCeny3.Properties.NullText = resources.GetString("BEnumGridLookUpEditCharakterCeny3.Properties.NullText")
        Me.BEnumGridLookUpEditCharakterCeny3.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditCharakterCeny2
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditCharakterCeny2, "BEnumGridLookUpEditCharakterCeny2")
        Me.BEnumGridLookUpEditCharakterCeny2.EnterIndex = 0
        Me.BEnumGridLookUpEditCharakterCeny2.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditCharakterCeny2.EnterStop = False
        Me.BEnumGridLookUpEditCharakterCeny2.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditCharakterCeny2.Name = "BEnumGridLookUpEditCharakterCeny2"
        Me.BEnumGridLookUpEditCharakterCeny2.NoUpAndDown = True
        Me.BEnumGridLookUpEditCharakterCeny2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditCharakterCeny2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditCharakterCeny2.Properties.NullText = resources.GetString("BEnumGridLookUpEditCharakterCeny2.Properties.NullText")
        Me.BEnumGridLookUpEditCharakterCeny2.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditCharakterCeny1
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditCharakterCeny1, "BEnumGridLookUpEditCharakterCeny1")
        Me.BEnumGridLookUpEditCharakterCeny1.EnterIndex = 0
        Me.BEnumGridLookUpEditCharakterCeny1.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditCharakterCeny1.EnterStop = False
        Me.BEnumGridLookUpEditCharakterCeny1.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditCharakterCeny1.Name = "BEnumGridLookUpEditCharakterCeny1"
        Me.BEnumGridLookUpEditCharakterCeny1.NoUpAndDown = True
        Me.BEnumGridLookUpEditCharakterCeny1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditCharakterCeny1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditCharakterCeny1.Properties.NullText = resources.GetString("BEnumGridLookUpEditCharakterCeny1.Properties.NullText")
        Me.BEnumGridLookUpEditCharakterCeny1.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditMetodaOcenovania
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditMetodaOcenovania, "BEnumGridLookUpEditMetodaOcenovania")
        Me.BEnumGridLookUpEditMetodaOcenovania.EnterIndex = 0
        Me.BEnumGridLookUpEditMetodaOcenovania.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditMetodaOcenovania.EnterStop = False
        Me.BEnumGridLookUpEditMetodaOcenovania.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditMetodaOcenovania.Name = "BEnumGridLookUpEditMetodaOcenovania"
        Me.BEnumGridLookUpEditMetodaOcenovania.NoUpAndDown = True
        Me.BEnumGridLookUpEditMetodaOcenovania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditMetodaOcenovania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditMetodaOcenovania.Properties.NullText = resources.GetString("BEnumGridLookUpEditMetodaOcenovania.Properties.NullText")
        Me.BEnumGridLookUpEditMetodaOcenovania.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditPrirazkaC1
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditPrirazkaC1, "BEnumGridLookUpEditPrirazkaC1")
        Me.BEnumGridLookUpEditPrirazkaC1.EnterIndex = 0
        Me.BEnumGridLookUpEditPrirazkaC1.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPrirazkaC1.EnterStop = False
        Me.BEnumGridLookUpEditPrirazkaC1.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditPrirazkaC1.Name = "BEnumGridLookUpEditPrirazkaC1"
        Me.BEnumGridLookUpEditPrirazkaC1.NoUpAndDown = True
        Me.BEnumGridLookUpEditPrirazkaC1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPrirazkaC1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPrirazkaC1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditPrirazkaC1.Properties.NullText = resources.GetString("BEnumGridLookUpEditPrirazkaC1.Properties.NullText")
        Me.BEnumGridLookUpEditPrirazkaC1.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditPrirazkaC1.Tag = "1"
        '
        'BEnumGridLookUpEditPrirazkaC2
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditPrirazkaC2, "BEnumGridLookUpEditPrirazkaC2")
        Me.BEnumGridLookUpEditPrirazkaC2.EnterIndex = 0
        Me.BEnumGridLookUpEditPrirazkaC2.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPrirazkaC2.EnterStop = False
        Me.BEnumGridLookUpEditPrirazkaC2.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditPrirazkaC2.Name = "BEnumGridLookUpEditPrirazkaC2"
        Me.BEnumGridLookUpEditPrirazkaC2.NoUpAndDown = True
        Me.BEnumGridLookUpEditPrirazkaC2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPrirazkaC2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPrirazkaC2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditPrirazkaC2.Properties.NullText = resources.GetString("BEnumGridLookUpEditPrirazkaC2.Properties.NullText")
        Me.BEnumGridLookUpEditPrirazkaC2.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditPrirazkaC2.Tag = "2"
        '
        'BEnumGridLookUpEditPrirazkaC3
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditPrirazkaC3, "BEnumGridLookUpEditPrirazkaC3")
        Me.BEnumGridLookUpEditPrirazkaC3.EnterIndex = 0
        Me.BEnumGridLookUpEditPrirazkaC3.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPrirazkaC3.EnterStop = False
        Me.BEnumGridLookUpEditPrirazkaC3.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditPrirazkaC3.Name = "BEnumGridLookUpEditPrirazkaC3"
        Me.BEnumGridLookUpEditPrirazkaC3.NoUpAndDown = True
        Me.BEnumGridLookUpEditPrirazkaC3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPrirazkaC3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPrirazkaC3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditPrirazkaC3.Properties.NullText = resources.GetString("BEnumGridLookUpEditPrirazkaC3.Properties.NullText")
        Me.BEnumGridLookUpEditPrirazkaC3.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditPrirazkaC3.Tag = "3"
        '
        'BEnumGridLookUpEditPrirazkaC4
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditPrirazkaC4, "BEnumGridLookUpEditPrirazkaC4")
        Me.BEnumGridLookUpEditPrirazkaC4.EnterIndex = 0
        Me.BEnumGridLookUpEditPrirazkaC4.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPrirazkaC4.EnterStop = False
        Me.BEnumGridLookUpEditPrirazkaC4.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditPrirazkaC4.Name = "BEnumGridLookUpEditPrirazkaC4"
        Me.BEnumGridLookUpEditPrirazkaC4.NoUpAndDown = True
        Me.BEnumGridLookUpEditPrirazkaC4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPrirazkaC4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPrirazkaC4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditPrirazkaC4.Properties.NullText = resources.GetString("BEnumGridLookUpEditPrirazkaC4.Properties.NullText")
        Me.BEnumGridLookUpEditPrirazkaC4.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditPrirazkaC4.Tag = "4"
        '
        'BEnumGridLookUpEditPrirazkaC5
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditPrirazkaC5, "BEnumGridLookUpEditPrirazkaC5")
        Me.BEnumGridLookUpEditPrirazkaC5.EnterIndex = 0
        Me.BEnumGridLookUpEditPrirazkaC5.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPrirazkaC5.EnterStop = False
        Me.BEnumGridLookUpEditPrirazkaC5.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditPrirazkaC5.Name = "BEnumGridLookUpEditPrirazkaC5"
        Me.BEnumGridLookUpEditPrirazkaC5.NoUpAndDown = True
        Me.BEnumGridLookUpEditPrirazkaC5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPrirazkaC5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPrirazkaC5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditPrirazkaC5.Properties.NullText = resources.GetString("BEnumGridLookUpEditPrirazkaC5.Properties.NullText")
        Me.BEnumGridLookUpEditPrirazkaC5.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditPrirazkaC5.Tag = "5"
        '
        'BEnumGridLookUpEditPrirazkaC6
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditPrirazkaC6, "BEnumGridLookUpEditPrirazkaC6")
        Me.BEnumGridLookUpEditPrirazkaC6.EnterIndex = 0
        Me.BEnumGridLookUpEditPrirazkaC6.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPrirazkaC6.EnterStop = False
        Me.BEnumGridLookUpEditPrirazkaC6.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditPrirazkaC6.Name = "BEnumGridLookUpEditPrirazkaC6"
        Me.BEnumGridLookUpEditPrirazkaC6.NoUpAndDown = True
        Me.BEnumGridLookUpEditPrirazkaC6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPrirazkaC6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPrirazkaC6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditPrirazkaC6.Properties.NullText = resources.GetString("BEnumGridLookUpEditPrirazkaC6.Properties.NullText")
        Me.BEnumGridLookUpEditPrirazkaC6.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditPrirazkaC6.Tag = "6"
        '
        'BEnumGridLookUpEditPrirazkaC7
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditPrirazkaC7, "BEnumGridLookUpEditPrirazkaC7")
        Me.BEnumGridLookUpEditPrirazkaC7.EnterIndex = 0
        Me.BEnumGridLookUpEditPrirazkaC7.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPrirazkaC7.EnterStop = False
        Me.BEnumGridLookUpEditPrirazkaC7.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditPrirazkaC7.Name = "BEnumGridLookUpEditPrirazkaC7"
        Me.BEnumGridLookUpEditPrirazkaC7.NoUpAndDown = True
        Me.BEnumGridLookUpEditPrirazkaC7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPrirazkaC7.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPrirazkaC7.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditPrirazkaC7.Properties.NullText = resources.GetString("BEnumGridLookUpEditPrirazkaC7.Properties.NullText")
        Me.BEnumGridLookUpEditPrirazkaC7.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditPrirazkaC7.Tag = "7"
        '
        'BEnumGridLookUpEditPrirazkaC8
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditPrirazkaC8, "BEnumGridLookUpEditPrirazkaC8")
        Me.BEnumGridLookUpEditPrirazkaC8.EnterIndex = 0
        Me.BEnumGridLookUpEditPrirazkaC8.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPrirazkaC8.EnterStop = False
        Me.BEnumGridLookUpEditPrirazkaC8.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditPrirazkaC8.Name = "BEnumGridLookUpEditPrirazkaC8"
        Me.BEnumGridLookUpEditPrirazkaC8.NoUpAndDown = True
        Me.BEnumGridLookUpEditPrirazkaC8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPrirazkaC8.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPrirazkaC8.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditPrirazkaC8.Properties.NullText = resources.GetString("BEnumGridLookUpEditPrirazkaC8.Properties.NullText")
        Me.BEnumGridLookUpEditPrirazkaC8.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditPrirazkaC8.Tag = "8"
        '
        'BLookUpEditXpcMenaCeny2
        '
        Me.BLookUpEditXpcMenaCeny2.DajLenPrezeranie = False
        Me.BLookUpEditXpcMenaCeny2.EditValueObject = Nothing
        Me.BLookUpEditXpcMenaCeny2.EnterIndex = 0
        Me.BLookUpEditXpcMenaCeny2.EnterMoveNextControl = True
        Me.BLookUpEditXpcMenaCeny2.EnterStop = False
        Me.BLookUpEditXpcMenaCeny2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcMenaCeny2, "BLookUpEditXpcMenaCeny2")
        Me.BLookUpEditXpcMenaCeny2.Name = "BLookUpEditXpcMenaCeny2"
        Me.BLookUpEditXpcMenaCeny2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMenaCeny2.NoUpAndDown = True
        Me.BLookUpEditXpcMenaCeny2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcMenaCeny2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcMenaCeny2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcMenaCeny2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcMenaCeny2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcMenaCeny2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcMenaCeny2.Properties.NullText = resources.GetString("BLookUpEditXpcMenaCeny2.Properties.NullText")
        Me.BLookUpEditXpcMenaCeny2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcMenaCeny2.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcMenaCeny3
        '
        Me.BLookUpEditXpcMenaCeny3.DajLenPrezeranie = False
        Me.BLookUpEditXpcMenaCeny3.EditValueObject = Nothing
        Me.BLookUpEditXpcMenaCeny3.EnterIndex = 0
        Me.BLookUpEditXpcMenaCeny3.EnterMoveNextControl = True
        Me.BLookUpEditXpcMenaCeny3.EnterStop = False
        Me.BLookUpEditXpcMenaCeny3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcMenaCeny3, "BLookUpEditXpcMenaCeny3")
        Me.BLookUpEditXpcMenaCeny3.Name = "BLookUpEditXpcMenaCeny3"
        Me.BLookUpEditXpcMenaCeny3.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMenaCeny3.NoUpAndDown = True
        Me.BLookUpEditXpcMenaCeny3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcMenaCeny3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcMenaCeny3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcMenaCeny3.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcMenaCeny3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcMenaCeny3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcMenaCeny3.Properties.NullText = resources.GetString("BLookUpEditXpcMenaCeny3.Properties.NullText")
        Me.BLookUpEditXpcMenaCeny3.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcMenaCeny3.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcMenaCeny4
        '
        Me.BLookUpEditXpcMenaCeny4.DajLenPrezeranie = False
        Me.BLookUpEditXpcMenaCeny4.EditValueObject = Nothing
        Me.BLookUpEditXpcMenaCeny4.EnterIndex = 0
        Me.BLookUpEditXpcMenaCeny4.EnterMoveNextControl = True
        Me.BLookUpEditXpcMenaCeny4.EnterStop = False
        Me.BLookUpEditXpcMenaCeny4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcMenaCeny4, "BLookUpEditXpcMenaCeny4")
        Me.BLookUpEditXpcMenaCeny4.Name = "BLookUpEditXpcMenaCeny4"
        Me.BLookUpEditXpcMenaCeny4.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMenaCeny4.NoUpAndDown = True
        Me.BLookUpEditXpcMenaCeny4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcMenaCeny4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcMenaCeny4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcMenaCeny4.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcMenaCeny4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcMenaCeny4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcMenaCeny4.Properties.NullText = resources.GetString("BLookUpEditXpcMenaCeny4.Properties.NullText")
        Me.BLookUpEditXpcMenaCeny4.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcMenaCeny4.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcMenaCeny5
        '
        Me.BLookUpEditXpcMenaCeny5.DajLenPrezeranie = False
        Me.BLookUpEditXpcMenaCeny5.EditValueObject = Nothing
        Me.BLookUpEditXpcMenaCeny5.EnterIndex = 0
        Me.BLookUpEditXpcMenaCeny5.EnterMoveNextControl = True
        Me.BLookUpEditXpcMenaCeny5.EnterStop = False
        Me.BLookUpEditXpcMenaCeny5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcMenaCeny5, "BLookUpEditXpcMenaCeny5")
        Me.BLookUpEditXpcMenaCeny5.Name = "BLookUpEditXpcMenaCeny5"
        Me.BLookUpEditXpcMenaCeny5.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMenaCeny5.NoUpAndDown = True
        Me.BLookUpEditXpcMenaCeny5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcMenaCeny5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcMenaCeny5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcMenaCeny5.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcMenaCeny5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcMenaCeny5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcMenaCeny5.Properties.NullText = resources.GetString("BLookUpEditXpcMenaCeny5.Properties.NullText")
        Me.BLookUpEditXpcMenaCeny5.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcMenaCeny5.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcMenaCeny6
        '
        Me.BLookUpEditXpcMenaCeny6.DajLenPrezeranie = False
        Me.BLookUpEditXpcMenaCeny6.EditValueObject = Nothing
        Me.BLookUpEditXpcMenaCeny6.EnterIndex = 0
        Me.BLookUpEditXpcMenaCeny6.EnterMoveNextControl = True
        Me.BLookUpEditXpcMenaCeny6.EnterStop = False
        Me.BLookUpEditXpcMenaCeny6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcMenaCeny6, "BLookUpEditXpcMenaCeny6")
        Me.BLookUpEditXpcMenaCeny6.Name = "BLookUpEditXpcMenaCeny6"
        Me.BLookUpEditXpcMenaCeny6.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMenaCeny6.NoUpAndDown = True
        Me.BLookUpEditXpcMenaCeny6.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcMenaCeny6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcMenaCeny6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcMenaCeny6.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcMenaCeny6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcMenaCeny6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcMenaCeny6.Properties.NullText = resources.GetString("BLookUpEditXpcMenaCeny6.Properties.NullText")
        Me.BLookUpEditXpcMenaCeny6.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcMenaCeny6.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcMenaCeny7
        '
        Me.BLookUpEditXpcMenaCeny7.DajLenPrezeranie = False
        Me.BLookUpEditXpcMenaCeny7.EditValueObject = Nothing
        Me.BLookUpEditXpcMenaCeny7.EnterIndex = 0
        Me.BLookUpEditXpcMenaCeny7.EnterMoveNextControl = True
        Me.BLookUpEditXpcMenaCeny7.EnterStop = False
        Me.BLookUpEditXpcMenaCeny7.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcMenaCeny7, "BLookUpEditXpcMenaCeny7")
        Me.BLookUpEditXpcMenaCeny7.Name = "BLookUpEditXpcMenaCeny7"
        Me.BLookUpEditXpcMenaCeny7.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMenaCeny7.NoUpAndDown = True
        Me.BLookUpEditXpcMenaCeny7.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcMenaCeny7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcMenaCeny7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcMenaCeny7.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcMenaCeny7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcMenaCeny7.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcMenaCeny7.Properties.NullText = resources.GetString("BLookUpEditXpcMenaCeny7.Properties.NullText")
        Me.BLookUpEditXpcMenaCeny7.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcMenaCeny7.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcMenaCeny8
        '
        Me.BLookUpEditXpcMenaCeny8.DajLenPrezeranie = False
        Me.BLookUpEditXpcMenaCeny8.EditValueObject = Nothing
        Me.BLookUpEditXpcMenaCeny8.EnterIndex = 0
        Me.BLookUpEditXpcMenaCeny8.EnterMoveNextControl = True
        Me.BLookUpEditXpcMenaCeny8.EnterStop = False
        Me.BLookUpEditXpcMenaCeny8.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcMenaCeny8, "BLookUpEditXpcMenaCeny8")
        Me.BLookUpEditXpcMenaCeny8.Name = "BLookUpEditXpcMenaCeny8"
        Me.BLookUpEditXpcMenaCeny8.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMenaCeny8.NoUpAndDown = True
        Me.BLookUpEditXpcMenaCeny8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcMenaCeny8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcMenaCeny8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcMenaCeny8.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcMenaCeny8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcMenaCeny8.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcMenaCeny8.Properties.NullText = resources.GetString("BLookUpEditXpcMenaCeny8.Properties.NullText")
        Me.BLookUpEditXpcMenaCeny8.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcMenaCeny8.VypniTriBodkyTlacitka = True
        '
        'BEnumLookUpEditZaokruhlovanieNakupnychCien
        '
        resources.ApplyResources(Me.BEnumLookUpEditZaokruhlovanieNakupnychCien, "BEnumLookUpEditZaokruhlovanieNakupnychCien")
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCien.EnterIndex = 0
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCien.EnterMoveNextControl = True
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCien.EnterStop = False
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCien.HodnotaAutomatickyPamatat = False
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCien.Name = "BEnumLookUpEditZaokruhlovanieNakupnychCien"
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCien.NoUpAndDown = True
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCien.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumLookUpEditZaokruhlovanieNakupnychCien.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCien.Properties.NullText = resources.GetString("BEnumLookUpEditZaokruhlovanieNakupnychCien.Properties.NullText")
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCien.StyleController = Me.BLayoutControl1
        '
        'BEnumLookUpEditZaokruhlovaniePredajnychCienCM
        '
        resources.ApplyResources(Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM, "BEnumLookUpEditZaokruhlovaniePredajnychCienCM")
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM.EnterIndex = 0
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM.EnterMoveNextControl = True
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM.EnterStop = False
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM.HodnotaAutomatickyPamatat = False
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM.Name = "BEnumLookUpEditZaokruhlovaniePredajnychCienCM"
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM.NoUpAndDown = True
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumLookUpEditZaokruhlovaniePredajnychCienCM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM.Properties.NullText = resources.GetString("BEnumLookUpEditZaokruhlovaniePredajnychCienCM.Properties.NullText")
        Me.BEnumLookUpEditZaokruhlovaniePredajnychCienCM.StyleController = Me.BLayoutControl1
        '
        'BEnumLookUpEditZaokruhlovanieNakupnychCienCM
        '
        resources.ApplyResources(Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM, "BEnumLookUpEditZaokruhlovanieNakupnychCienCM")
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM.EnterIndex = 0
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM.EnterMoveNextControl = True
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM.EnterStop = False
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM.HodnotaAutomatickyPamatat = False
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM.Name = "BEnumLookUpEditZaokruhlovanieNakupnychCienCM"
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM.NoUpAndDown = True
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumLookUpEditZaokruhlovanieNakupnychCienCM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM.Properties.NullText = resources.GetString("BEnumLookUpEditZaokruhlovanieNakupnychCienCM.Properties.NullText")
        Me.BEnumLookUpEditZaokruhlovanieNakupnychCienCM.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFiltrovatTypyPodlaHS
        '
        Me.BCheckEditFiltrovatTypyPodlaHS.EnterIndex = 0
        Me.BCheckEditFiltrovatTypyPodlaHS.EnterStop = False
        Me.BCheckEditFiltrovatTypyPodlaHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFiltrovatTypyPodlaHS, "BCheckEditFiltrovatTypyPodlaHS")
        Me.BCheckEditFiltrovatTypyPodlaHS.Name = "BCheckEditFiltrovatTypyPodlaHS"
        Me.BCheckEditFiltrovatTypyPodlaHS.Properties.Caption = resources.GetString("BCheckEditFiltrovatTypyPodlaHS.Properties.Caption")
        Me.BCheckEditFiltrovatTypyPodlaHS.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditPovoleneSklady
        '
        Me.BCheckedComboBoxEditPovoleneSklady.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPovoleneSklady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditPovoleneSklady, "BCheckedComboBoxEditPovoleneSklady")
        Me.BCheckedComboBoxEditPovoleneSklady.Name = "BCheckedComboBoxEditPovoleneSklady"
        Me.BCheckedComboBoxEditPovoleneSklady.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPovoleneSklady.NoUpAndDown = False
        Me.BCheckedComboBoxEditPovoleneSklady.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPovoleneSklady.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPovoleneSklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPovoleneSklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditPovoleneSklady.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPovoleneSklady.Properties.NullText = resources.GetString("BCheckedComboBoxEditPovoleneSklady.Properties.NullText")
        Me.BCheckedComboBoxEditPovoleneSklady.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditPovoleneSklady.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditPovoleneSklady.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditPovoleneTypyVI
        '
        Me.BCheckedComboBoxEditPovoleneTypyVI.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPovoleneTypyVI.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckedComboBoxEditPovoleneTypyVI, "BCheckedComboBoxEditPovoleneTypyVI")
        Me.BCheckedComboBoxEditPovoleneTypyVI.Name = "BCheckedComboBoxEditPovoleneTypyVI"
        Me.BCheckedComboBoxEditPovoleneTypyVI.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPovoleneTypyVI.NoUpAndDown = True
        Me.BCheckedComboBoxEditPovoleneTypyVI.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BCheckedComboBoxEditPovoleneTypyVI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckedComboBoxEditPovoleneTypyVI.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckedComboBoxEditPovoleneTypyVI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPovoleneTypyVI.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditPovoleneTypyVI.Properties.NullText = resources.GetString("BCheckedComboBoxEditPovoleneTypyVI.Properties.NullText")
        Me.BCheckedComboBoxEditPovoleneTypyVI.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditPovoleneTypyVI.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditPovoleneTypyVI.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditPovoleneTypyPI
        '
        Me.BCheckedComboBoxEditPovoleneTypyPI.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPovoleneTypyPI.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckedComboBoxEditPovoleneTypyPI, "BCheckedComboBoxEditPovoleneTypyPI")
        Me.BCheckedComboBoxEditPovoleneTypyPI.Name = "BCheckedComboBoxEditPovoleneTypyPI"
        Me.BCheckedComboBoxEditPovoleneTypyPI.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPovoleneTypyPI.NoUpAndDown = True
        Me.BCheckedComboBoxEditPovoleneTypyPI.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BCheckedComboBoxEditPovoleneTypyPI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckedComboBoxEditPovoleneTypyPI.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckedComboBoxEditPovoleneTypyPI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPovoleneTypyPI.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditPovoleneTypyPI.Properties.NullText = resources.GetString("BCheckedComboBoxEditPovoleneTypyPI.Properties.NullText")

    End Sub

End Class
End Namespace
