Imports DevExpress.XtraEditors

Partial Class XtraPropertyGrid

    Protected Overrides Sub Dispose(disposing As Boolean)
        If (disposing AndAlso (Not components Is Nothing)) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private propertyGridControl1 As DevExpress.XtraVerticalGrid.PropertyGridControl
    Private propertyDescriptionControl1 As DevExpress.XtraVerticalGrid.PropertyDescriptionControl
    Private btnCategories As CheckButton
    Private btnAlphabetical As CheckButton
    Private btnDescription As CheckButton
    Private separatorControl1 As SeparatorControl

    Private searchControl1 As SearchControl

    Private buttonsPanel As DevExpress.Utils.Layout.StackPanel
    Private panelControl1 As PanelControl

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraPropertyGrid))
        Me.propertyGridControl1 = New DevExpress.XtraVerticalGrid.PropertyGridControl()
        Me.propertyDescriptionControl1 = New DevExpress.XtraVerticalGrid.PropertyDescriptionControl()
        Me.btnCategories = New DevExpress.XtraEditors.CheckButton()
        Me.btnAlphabetical = New DevExpress.XtraEditors.CheckButton()
        Me.btnDescription = New DevExpress.XtraEditors.CheckButton()
        Me.separatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.searchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.buttonsPanel = New DevExpress.Utils.Layout.StackPanel()
        Me.panelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.propertyGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.separatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.searchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.buttonsPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.buttonsPanel.SuspendLayout()
        CType(Me.panelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'propertyGridControl1
        '
        Me.propertyGridControl1.BandsInterval = 1
        Me.propertyGridControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.propertyGridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.propertyGridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.propertyGridControl1.Location = New System.Drawing.Point(5, 0)
        Me.propertyGridControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.propertyGridControl1.Name = "propertyGridControl1"
        Me.propertyGridControl1.OptionsFind.FindFilterColumns = "Caption;SearchTags"
        Me.propertyGridControl1.OptionsView.AllowReadOnlyRowAppearance = DevExpress.Utils.DefaultBoolean.[True]
        Me.propertyGridControl1.OptionsView.FixedLineWidth = 1
        Me.propertyGridControl1.OptionsView.MinRowAutoHeight = 20
        Me.propertyGridControl1.Size = New System.Drawing.Size(372, 305)
        Me.propertyGridControl1.TabIndex = 0
        '
        'propertyDescriptionControl1
        '
        Me.propertyDescriptionControl1.AutoHeight = True
        Me.propertyDescriptionControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.propertyDescriptionControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.propertyDescriptionControl1.Location = New System.Drawing.Point(5, 305)
        Me.propertyDescriptionControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.propertyDescriptionControl1.Name = "propertyDescriptionControl1"
        Me.propertyDescriptionControl1.PropertyGrid = Me.propertyGridControl1
        Me.propertyDescriptionControl1.Size = New System.Drawing.Size(372, 63)
        Me.propertyDescriptionControl1.TabIndex = 1
        Me.propertyDescriptionControl1.TabStop = False
        '
        'btnCategories
        '
        Me.btnCategories.AutoSize = True
        Me.btnCategories.Checked = True
        Me.btnCategories.GroupIndex = 1
        Me.btnCategories.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnCategories.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnCategories.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCategories.Location = New System.Drawing.Point(5, 7)
        Me.btnCategories.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCategories.MinimumSize = New System.Drawing.Size(24, 24)
        Me.btnCategories.Name = "btnCategories"
        Me.btnCategories.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.btnCategories.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnCategories.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCategories.Size = New System.Drawing.Size(24, 24)
        Me.btnCategories.TabIndex = 2
        AddHandler Me.btnCategories.CheckedChanged, AddressOf Me.btnCategories_CheckedChanged
        '
        'btnAlphabetical
        '
        Me.btnAlphabetical.AutoSize = True
        Me.btnAlphabetical.GroupIndex = 1
        Me.btnAlphabetical.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnAlphabetical.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnAlphabetical.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAlphabetical.Location = New System.Drawing.Point(34, 7)
        Me.btnAlphabetical.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.btnAlphabetical.MinimumSize = New System.Drawing.Size(24, 24)
        Me.btnAlphabetical.Name = "btnAlphabetical"
        Me.btnAlphabetical.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.btnAlphabetical.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnAlphabetical.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnAlphabetical.Size = New System.Drawing.Size(24, 24)
        Me.btnAlphabetical.TabIndex = 3
        Me.btnAlphabetical.TabStop = False
        AddHandler Me.btnAlphabetical.CheckedChanged, AddressOf Me.btnCategories_CheckedChanged
        '
        'btnDescription
        '
        Me.btnDescription.AutoSize = True
        Me.btnDescription.Checked = True
        Me.btnDescription.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnDescription.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnDescription.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnDescription.Location = New System.Drawing.Point(67, 7)
        Me.btnDescription.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDescription.MinimumSize = New System.Drawing.Size(24, 24)
        Me.btnDescription.Name = "btnDescription"
        Me.btnDescription.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.btnDescription.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnDescription.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnDescription.Size = New System.Drawing.Size(24, 24)
        Me.btnDescription.TabIndex = 5
        AddHandler Me.btnDescription.CheckedChanged, AddressOf Me.btnDescription_CheckedChanged
        '
        'separatorControl1
        '
        Me.separatorControl1.AutoSizeMode = True
        Me.separatorControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.separatorControl1.LineOrientation = System.Windows.Forms.Orientation.Vertical
        Me.separatorControl1.Location = New System.Drawing.Point(58, 7)
        Me.separatorControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.separatorControl1.Name = "separatorControl1"
        Me.separatorControl1.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.separatorControl1.Size = New System.Drawing.Size(9, 24)
        Me.separatorControl1.TabIndex = 4
        '
        'searchControl1
        '
        Me.searchControl1.Client = Me.propertyGridControl1
        Me.searchControl1.Location = New System.Drawing.Point(96, 9)
        Me.searchControl1.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.searchControl1.MinimumSize = New System.Drawing.Size(10, 24)
        Me.searchControl1.Name = "searchControl1"
        Me.searchControl1.Properties.AutoHeight = False
        Me.searchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.searchControl1.Properties.Client = Me.propertyGridControl1
        Me.searchControl1.Size = New System.Drawing.Size(281, 20)
        Me.buttonsPanel.SetStretched(Me.searchControl1, True)
        Me.searchControl1.TabIndex = 6
        '
        'buttonsPanel
        '
        Me.buttonsPanel.Controls.Add(Me.btnCategories)
        Me.buttonsPanel.Controls.Add(Me.btnAlphabetical)
        Me.buttonsPanel.Controls.Add(Me.separatorControl1)
        Me.buttonsPanel.Controls.Add(Me.btnDescription)
        Me.buttonsPanel.Controls.Add(Me.searchControl1)
        Me.buttonsPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttonsPanel.Location = New System.Drawing.Point(0, 0)
        Me.buttonsPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.buttonsPanel.Name = "buttonsPanel"
        Me.buttonsPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.buttonsPanel.Size = New System.Drawing.Size(382, 38)
        Me.buttonsPanel.TabIndex = 7
        '
        'panelControl1
        '
        Me.panelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelControl1.Controls.Add(Me.propertyGridControl1)
        Me.panelControl1.Controls.Add(Me.propertyDescriptionControl1)
        Me.panelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelControl1.Location = New System.Drawing.Point(0, 38)
        Me.panelControl1.Name = "panelControl1"
        Me.panelControl1.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.panelControl1.Size = New System.Drawing.Size(382, 373)
        Me.panelControl1.TabIndex = 8
        '
        'XtraPropertyGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelControl1)
        Me.Controls.Add(Me.buttonsPanel)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "XtraPropertyGrid"
        Me.Size = New System.Drawing.Size(382, 411)
        CType(Me.propertyGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.separatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.searchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.buttonsPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.buttonsPanel.ResumeLayout(False)
        Me.buttonsPanel.PerformLayout()
        CType(Me.panelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
