<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucPolozkyTlacitka
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucPolozkyTlacitka))
        Me.btnNovy = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnPredosly = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnDalsi = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnVymaz = New ObneDor.Fw.Win.bSimpleButton()
        Me.SuspendLayout()
        '
        'btnNovy
        '
        resources.ApplyResources(Me.btnNovy, "btnNovy")
        Me.btnNovy.EnterIndex = 0
        Me.btnNovy.EnterMoveNextControl = False
        Me.btnNovy.EnterStop = False
        Me.btnNovy.ImageOptions.Image = My.Resources.Resources.add_16x16
        Me.btnNovy.Name = "btnNovy"
        Me.btnNovy.PaintDisabledAsEnabled = False
        '
        'btnPredosly
        '
        resources.ApplyResources(Me.btnPredosly, "btnPredosly")
        Me.btnPredosly.EnterIndex = 0
        Me.btnPredosly.EnterMoveNextControl = False
        Me.btnPredosly.EnterStop = False
        Me.btnPredosly.ImageOptions.Image = My.Resources.Resources.prev_16x16
        Me.btnPredosly.Name = "btnPredosly"
        Me.btnPredosly.PaintDisabledAsEnabled = False
        '
        'btnDalsi
        '
        resources.ApplyResources(Me.btnDalsi, "btnDalsi")
        Me.btnDalsi.EnterIndex = 0
        Me.btnDalsi.EnterMoveNextControl = False
        Me.btnDalsi.EnterStop = False
        Me.btnDalsi.ImageOptions.Image = My.Resources.Resources.next_16x16
        Me.btnDalsi.Name = "btnDalsi"
        Me.btnDalsi.PaintDisabledAsEnabled = False
        '
        'btnVymaz
        '
        resources.ApplyResources(Me.btnVymaz, "btnVymaz")
        Me.btnVymaz.EnterIndex = 0
        Me.btnVymaz.EnterMoveNextControl = False
        Me.btnVymaz.EnterStop = False
        Me.btnVymaz.ImageOptions.Image = My.Resources.Resources.delete_16x16
        Me.btnVymaz.Name = "btnVymaz"
        Me.btnVymaz.PaintDisabledAsEnabled = False
        '
        'ucPolozkyTlacitka
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnVymaz)
        Me.Controls.Add(Me.btnDalsi)
        Me.Controls.Add(Me.btnPredosly)
        Me.Controls.Add(Me.btnNovy)
        Me.Name = "ucPolozkyTlacitka"
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents btnNovy As bSimpleButton
    Public WithEvents btnPredosly As bSimpleButton
    Public WithEvents btnDalsi As bSimpleButton
    Public WithEvents btnVymaz As bSimpleButton
End Class
