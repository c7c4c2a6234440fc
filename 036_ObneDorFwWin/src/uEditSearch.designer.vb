<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uEditSearch
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uEditSearch))
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GridLookUpEdit1 = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bButtonEdit()
        CType(Me.GridLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridLookUpEdit1
        '
        resources.ApplyResources(Me.GridLookUpEdit1, "GridLookUpEdit1")
        Me.GridLookUpEdit1.Name = "GridLookUpEdit1"
        Me.GridLookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("GridLookUpEdit1.Properties.Buttons1"), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons2"), Integer), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons3"), Boolean), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons4"), Boolean), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons5"), Boolean), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject18, resources.GetString("GridLookUpEdit1.Properties.Buttons8"), resources.GetObject("GridLookUpEdit1.Properties.Buttons9"), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons11"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons12"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("GridLookUpEdit1.Properties.Buttons13"), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons14"), Integer), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons15"), Boolean), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons16"), Boolean), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons17"), Boolean), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons18"), DevExpress.XtraEditors.ImageLocation), My.Resources.Resources.Edit_16x16, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)), SerializableAppearanceObject19, resources.GetString("GridLookUpEdit1.Properties.Buttons19"), resources.GetObject("GridLookUpEdit1.Properties.Buttons20"), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons21"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("GridLookUpEdit1.Properties.Buttons22"), Boolean))})
        Me.GridLookUpEdit1.Properties.View = Me.GridLookUpEdit1View
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEdit1
        '
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        SerializableAppearanceObject21.Image = My.Resources.Resources.Action_Save
        SerializableAppearanceObject21.Options.UseImage = True
        Me.BTextEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEdit1.Properties.Buttons1"), CType(resources.GetObject("BTextEdit1.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEdit1.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEdit1.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEdit1.Properties.Buttons5"), Boolean), CType(resources.GetObject("BTextEdit1.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), My.Resources.Resources.prior0, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4), SerializableAppearanceObject20, resources.GetString("BTextEdit1.Properties.Buttons7"), resources.GetObject("BTextEdit1.Properties.Buttons8"), CType(resources.GetObject("BTextEdit1.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEdit1.Properties.Buttons10"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEdit1.Properties.Buttons11"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEdit1.Properties.Buttons12"), CType(resources.GetObject("BTextEdit1.Properties.Buttons13"), Integer), CType(resources.GetObject("BTextEdit1.Properties.Buttons14"), Boolean), CType(resources.GetObject("BTextEdit1.Properties.Buttons15"), Boolean), CType(resources.GetObject("BTextEdit1.Properties.Buttons16"), Boolean), CType(resources.GetObject("BTextEdit1.Properties.Buttons17"), DevExpress.XtraEditors.ImageLocation), My.Resources.Resources.Action_Save, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)), SerializableAppearanceObject21, resources.GetString("BTextEdit1.Properties.Buttons18"), resources.GetObject("BTextEdit1.Properties.Buttons19"), CType(resources.GetObject("BTextEdit1.Properties.Buttons20"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEdit1.Properties.Buttons21"), Boolean))})
        '
        'uEditSearch
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BTextEdit1)
        Me.Controls.Add(Me.GridLookUpEdit1)
        Me.MaximumSize = New System.Drawing.Size(0, 21)
        Me.MinimumSize = New System.Drawing.Size(60, 21)
        Me.Name = "uEditSearch"
        CType(Me.GridLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridLookUpEdit1 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEdit1 As bButtonEdit
End Class
