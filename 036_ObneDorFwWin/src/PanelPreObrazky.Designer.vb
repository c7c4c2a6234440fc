<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelPreObrazky
    Inherits bXtraUserControl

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelPreObrazky))
        Me.BSimpleButtonZobrazPanleObrazkov = New ObneDor.Fw.Win.bSimpleButton
        Me.SuspendLayout()
        '
        'BSimpleButtonZobrazPanleObrazkov
        '
        resources.ApplyResources(Me.BSimpleButtonZobrazPanleObrazkov, "BSimpleButtonZobrazPanleObrazkov")
        Me.BSimpleButtonZobrazPanleObrazkov.EnterIndex = 0
        Me.BSimpleButtonZobrazPanleObrazkov.EnterMoveNextControl = False
        Me.BSimpleButtonZobrazPanleObrazkov.EnterStop = False
        Me.BSimpleButtonZobrazPanleObrazkov.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Obrazky
        Me.BSimpleButtonZobrazPanleObrazkov.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BSimpleButtonZobrazPanleObrazkov.ImageOptions.ImageToTextIndent = 7
        Me.BSimpleButtonZobrazPanleObrazkov.Name = "BSimpleButtonZobrazPanleObrazkov"
        Me.BSimpleButtonZobrazPanleObrazkov.PaintDisabledAsEnabled = False
        '
        'PanelPreObrazky
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BSimpleButtonZobrazPanleObrazkov)
        Me.Name = "PanelPreObrazky"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BSimpleButtonZobrazPanleObrazkov As ObneDor.Fw.Win.bSimpleButton

End Class
