<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditKategoriaPrilohy
    Inherits _frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKategoriaPrilohy))
        Me.LayoutControlKatAktivity = New Win.bLayoutControl()
        Me.UPanelGridChild1 = New Win.uPanelGrid()
        Me.BTextEditNazov = New Win.bTextEdit()
        Me.LayoutControlGroup1 = New Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlKatAktivity.SuspendLayout()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        resources.ApplyResources(Me.BarButtonItemStromObjektu, "BarButtonItemStromObjektu")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.BarHlavny, "BarHlavny")
        '
        'LayoutControlKatAktivity
        '
        resources.ApplyResources(Me.LayoutControlKatAktivity, "LayoutControlKatAktivity")
        Me.LayoutControlKatAktivity.Appearance.DisabledLayoutGroupCaption.GradientMode = CType(resources.GetObject("LayoutControlKatAktivity.Appearance.DisabledLayoutGroupCaption.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.LayoutControlKatAktivity.Appearance.DisabledLayoutGroupCaption.Image = CType(resources.GetObject("LayoutControlKatAktivity.Appearance.DisabledLayoutGroupCaption.Image"), System.Drawing.Image)
        Me.LayoutControlKatAktivity.Appearance.DisabledLayoutItem.GradientMode = CType(resources.GetObject("LayoutControlKatAktivity.Appearance.DisabledLayoutItem.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.LayoutControlKatAktivity.Appearance.DisabledLayoutItem.Image = CType(resources.GetObject("LayoutControlKatAktivity.Appearance.DisabledLayoutItem.Image"), System.Drawing.Image)
        Me.LayoutControlKatAktivity.Controls.Add(Me.UPanelGridChild1)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditNazov)
        Me.LayoutControlKatAktivity.Name = "LayoutControlKatAktivity"
        Me.LayoutControlKatAktivity.Root = Me.LayoutControlGroup1
        '
        'UPanelGridChild1
        '
        resources.ApplyResources(Me.UPanelGridChild1, "UPanelGridChild1")
        Me.UPanelGridChild1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridChild1.DataSource = Nothing
        Me.UPanelGridChild1.Name = "UPanelGridChild1"
        Me.UPanelGridChild1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridChild1.oAplikaciaData = Nothing
        Me.UPanelGridChild1.oAplikaciaWin = Nothing
        Me.UPanelGridChild1.PivotForm = Nothing
        Me.UPanelGridChild1.Uow = Nothing
        '
        'BTextEditNazov
        '
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.Properties.AccessibleDescription = resources.GetString("BTextEditNazov.Properties.AccessibleDescription")
        Me.BTextEditNazov.Properties.AccessibleName = resources.GetString("BTextEditNazov.Properties.AccessibleName")
        Me.BTextEditNazov.Properties.AutoHeight = CType(resources.GetObject("BTextEditNazov.Properties.AutoHeight"), Boolean)
        Me.BTextEditNazov.Properties.Mask.AutoComplete = CType(resources.GetObject("BTextEditNazov.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.BTextEditNazov.Properties.Mask.BeepOnError = CType(resources.GetObject("BTextEditNazov.Properties.Mask.BeepOnError"), Boolean)
        Me.BTextEditNazov.Properties.Mask.EditMask = resources.GetString("BTextEditNazov.Properties.Mask.EditMask")
        Me.BTextEditNazov.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditNazov.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditNazov.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditNazov.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditNazov.Properties.Mask.PlaceHolder = CType(resources.GetObject("BTextEditNazov.Properties.Mask.PlaceHolder"), Char)
        Me.BTextEditNazov.Properties.Mask.SaveLiteral = CType(resources.GetObject("BTextEditNazov.Properties.Mask.SaveLiteral"), Boolean)
        Me.BTextEditNazov.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditNazov.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditNazov.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditNazov.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditNazov.Properties.NullValuePrompt = resources.GetString("BTextEditNazov.Properties.NullValuePrompt")
        Me.BTextEditNazov.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("BTextEditNazov.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.BTextEditNazov.StyleController = Me.LayoutControlKatAktivity
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(401, 243)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AllowHotTrack = False
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(381, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AllowHotTrack = False
        Me.LayoutControlItem2.Control = Me.UPanelGridChild1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(381, 199)
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(82, 13)
        '
        'EditKategoriaPrilohy
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlKatAktivity)
        Me.Name = "EditKategoriaPrilohy"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControlKatAktivity, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlKatAktivity.ResumeLayout(False)
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlKatAktivity As bLayoutControl
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents UPanelGridChild1 As uPanelGrid
    Friend WithEvents LayoutControlItem2 As Win.bLayoutControlItem
End Class
