Partial Class bGridLookUpEdit

	Friend WithEvents fProperties As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
	Friend WithEvents fPropertiesView As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView

	Private Sub InitializeComponent()
		Me.fProperties = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
		Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
		CType(Me.fProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'fProperties
		'
		Me.fProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.fProperties.Name = "fProperties"
		Me.fProperties.View = Me.GridView2
		'
		'GridView2
		'
		Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.GridView2.Name = "GridView2"
		Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.GridView2.OptionsView.ShowGroupPanel = False
		CType(Me.fProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
