<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class SynchronizaciaGoogle
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SynchronizaciaGoogle))
        Me.BGroupControl1 = New ObneDor.Fw.Win.bGroupControl()
        Me.BLabelControl2 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControlKalendar = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl5 = New ObneDor.Fw.Win.bLabelControl()
        Me.lblUzivatelMeno = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl4 = New ObneDor.Fw.Win.bLabelControl()
        Me.ProgressSync = New ObneDor.Fw.Win.bProgressBarControl()
        Me.cmdExport = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdImport = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.lblStav = New ObneDor.Fw.Win.bLabelControl()
        Me.cmdSync = New ObneDor.Fw.Win.bSimpleButton()
        CType(Me.BGroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BGroupControl1.SuspendLayout()
        CType(Me.ProgressSync.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BGroupControl1
        '
        resources.ApplyResources(Me.BGroupControl1, "BGroupControl1")
        Me.BGroupControl1.Controls.Add(Me.BLabelControl2)
        Me.BGroupControl1.Controls.Add(Me.BLabelControl1)
        Me.BGroupControl1.Controls.Add(Me.BLabelControlKalendar)
        Me.BGroupControl1.Controls.Add(Me.BLabelControl5)
        Me.BGroupControl1.Controls.Add(Me.lblUzivatelMeno)
        Me.BGroupControl1.Controls.Add(Me.BLabelControl4)
        Me.BGroupControl1.Name = "BGroupControl1"
        '
        'BLabelControl2
        '
        Me.BLabelControl2.Appearance.Font = CType(resources.GetObject("BLabelControl2.Appearance.Font"), System.Drawing.Font)
        Me.BLabelControl2.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl2, "BLabelControl2")
        Me.BLabelControl2.Name = "BLabelControl2"
        '
        'BLabelControl1
        '
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        '
        'BLabelControlKalendar
        '
        Me.BLabelControlKalendar.Appearance.Font = CType(resources.GetObject("BLabelControlKalendar.Appearance.Font"), System.Drawing.Font)
        Me.BLabelControlKalendar.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlKalendar, "BLabelControlKalendar")
        Me.BLabelControlKalendar.Name = "BLabelControlKalendar"
        '
        'BLabelControl5
        '
        Me.BLabelControl5.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl5, "BLabelControl5")
        Me.BLabelControl5.Name = "BLabelControl5"
        '
        'lblUzivatelMeno
        '
        Me.lblUzivatelMeno.Appearance.Font = CType(resources.GetObject("lblUzivatelMeno.Appearance.Font"), System.Drawing.Font)
        Me.lblUzivatelMeno.FontAutoSize = False
        resources.ApplyResources(Me.lblUzivatelMeno, "lblUzivatelMeno")
        Me.lblUzivatelMeno.Name = "lblUzivatelMeno"
        '
        'BLabelControl4
        '
        Me.BLabelControl4.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl4, "BLabelControl4")
        Me.BLabelControl4.Name = "BLabelControl4"
        '
        'ProgressSync
        '
        resources.ApplyResources(Me.ProgressSync, "ProgressSync")
        Me.ProgressSync.Name = "ProgressSync"
        '
        'cmdExport
        '
        resources.ApplyResources(Me.cmdExport, "cmdExport")
        Me.cmdExport.EnterMoveNextControl = False
        Me.cmdExport.Name = "cmdExport"
        '
        'cmdImport
        '
        resources.ApplyResources(Me.cmdImport, "cmdImport")
        Me.cmdImport.EnterMoveNextControl = False
        Me.cmdImport.Name = "cmdImport"
        '
        'cmdZrusit
        '
        resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.Name = "cmdZrusit"
        '
        'lblStav
        '
        resources.ApplyResources(Me.lblStav, "lblStav")
        Me.lblStav.Appearance.ForeColor = CType(resources.GetObject("lblStav.Appearance.ForeColor"), System.Drawing.Color)
        Me.lblStav.FontAutoSize = False
        Me.lblStav.Name = "lblStav"
        '
        'cmdSync
        '
        resources.ApplyResources(Me.cmdSync, "cmdSync")
        Me.cmdSync.Appearance.Font = CType(resources.GetObject("cmdSync.Appearance.Font"), System.Drawing.Font)
        Me.cmdSync.Appearance.Options.UseFont = True
        Me.cmdSync.EnterMoveNextControl = False
        Me.cmdSync.Image = My.Resources.Resources.globe
        Me.cmdSync.Name = "cmdSync"
        '
        'SynchronizaciaGoogle
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.cmdSync)
        Me.Controls.Add(Me.lblStav)
        Me.Controls.Add(Me.ProgressSync)
        Me.Controls.Add(Me.cmdZrusit)
        Me.Controls.Add(Me.cmdExport)
        Me.Controls.Add(Me.BGroupControl1)
        Me.Controls.Add(Me.cmdImport)
        Me.Name = "SynchronizaciaGoogle"
        CType(Me.BGroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BGroupControl1.ResumeLayout(False)
        Me.BGroupControl1.PerformLayout()
        CType(Me.ProgressSync.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BGroupControl1 As ObneDor.Fw.Win.bGroupControl
    Friend WithEvents cmdImport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLabelControl5 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblUzivatelMeno As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl4 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents cmdExport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents ProgressSync As ObneDor.Fw.Win.bProgressBarControl
    Friend WithEvents lblStav As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents cmdSync As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLabelControlKalendar As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl2 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
End Class
