Partial Class bGridLookUpEditXno
    Inherits bGridLookUpEdit

    Friend WithEvents fPropertiesControl As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit

    Private Sub InitializeComponent()
        Me.fPropertiesControl = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.fPropertiesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.fPropertiesControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fPropertiesView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fProperties
        '
        Me.fPropertiesControl.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.fPropertiesControl.Name = "fProperties"
        Me.fPropertiesControl.View = Me.fPropertiesView
        '
        'fPropertiesView
        '
        Me.fPropertiesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.fPropertiesView.Name = "fPropertiesView"
        Me.fPropertiesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.fPropertiesView.OptionsView.ShowGroupPanel = False
        CType(Me.fPropertiesControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fPropertiesView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
