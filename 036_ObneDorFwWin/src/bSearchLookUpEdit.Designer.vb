Partial Class bSearchLookUpEdit
    Inherits bSearchLookUpEditBase

    Private Sub InitializeComponent()
        Me.fpProperties = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.fPropertiesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.fpProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fPropertiesView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fProperties
        '
        Me.fpProperties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        Me.fpProperties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.fpProperties.AppearanceDisabled.Options.UseForeColor = True
        Me.fpProperties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.fpProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fpProperties.Name = "fProperties"
        Me.fpProperties.NullText = "-"
        Me.fpProperties.View = Me.fPropertiesView
        '
        'fPropertiesView
        '
        Me.fPropertiesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.fPropertiesView.Name = "fPropertiesView"
        Me.fPropertiesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.fPropertiesView.OptionsView.ShowGroupPanel = False
        CType(Me.fpProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fPropertiesView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents fpProperties As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents fPropertiesView As DevExpress.XtraGrid.Views.Grid.GridView

End Class
