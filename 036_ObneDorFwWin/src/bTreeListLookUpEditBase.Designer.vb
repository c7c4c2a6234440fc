Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Class bTreeListLookUpEditBase

    Friend WithEvents fProperties As RepositoryItemTreeListLookUpEdit
    Friend WithEvents fPropertiesTreeList As DevExpress.XtraTreeList.TreeList

    Private Sub InitializeComponent()
        Me.fProperties = New RepositoryItemTreeListLookUpEdit()
        Me.fPropertiesTreeList = New DevExpress.XtraTreeList.TreeList()
        CType(Me.fProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fPropertiesTreeList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fProperties
        '
        Me.fProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fProperties.Name = "fProperties"
        Me.fProperties.TreeList = Me.fPropertiesTreeList
        '
        'fPropertiesTreeList
        '
        Me.fPropertiesTreeList.Location = New Point(0, 0)
        Me.fPropertiesTreeList.Name = "fPropertiesTreeList"
        Me.fPropertiesTreeList.OptionsView.ShowIndentAsRowStyle = True
        Me.fPropertiesTreeList.Size = New Size(400, 200)
        Me.fPropertiesTreeList.TabIndex = 0
        CType(Me.fProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fPropertiesTreeList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
