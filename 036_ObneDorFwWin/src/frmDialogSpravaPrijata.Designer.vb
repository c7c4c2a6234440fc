<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialogSpravaPrijata
   Inherits ObneDor.Fw.Win._frmDialog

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
         Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialogSpravaPrijata))
         Me.lblText = New ObneDor.Fw.Win.bLabelControl()
         Me.meeText = New ObneDor.Fw.Win.bMemoEdit()
         Me.cmdZatvorit = New ObneDor.Fw.Win.bSimpleButton()
         Me.cmdOdpovedat = New ObneDor.Fw.Win.bSimpleButton()
         Me.lblOd1 = New ObneDor.Fw.Win.bLabelControl()
         Me.lblOd = New ObneDor.Fw.Win.bLabelControl()
         Me.lblDatumCas = New ObneDor.Fw.Win.bLabelControl()
         CType(Me.meeText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
         Me.SuspendLayout()
         '
         'lblText
         '
         resources.ApplyResources(Me.lblText, "lblText")
         Me.lblText.Name = "lblText"
         '
         'meeText
         '
         resources.ApplyResources(Me.meeText, "meeText")
         Me.meeText.Name = "meeText"
         CType(Me.meeText.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 250
         CType(Me.meeText.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
         '
         'cmdZatvorit
         '
         Me.cmdZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
         resources.ApplyResources(Me.cmdZatvorit, "cmdZatvorit")
         Me.cmdZatvorit.Name = "cmdZatvorit"
         '
         'cmdOdpovedat
         '
         resources.ApplyResources(Me.cmdOdpovedat, "cmdOdpovedat")
         Me.cmdOdpovedat.Name = "cmdOdpovedat"
         '
         'lblOd1
         '
         resources.ApplyResources(Me.lblOd1, "lblOd1")
         Me.lblOd1.Name = "lblOd1"
         '
         'lblOd
         '
         Me.lblOd.Appearance.Font = CType(resources.GetObject("lblOd.Appearance.Font"), System.Drawing.Font)
         resources.ApplyResources(Me.lblOd, "lblOd")
         Me.lblOd.Name = "lblOd"
         '
         'lblDatumCas
         '
         Me.lblDatumCas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
         resources.ApplyResources(Me.lblDatumCas, "lblDatumCas")
         Me.lblDatumCas.Name = "lblDatumCas"
         '
         'frmDialogSpravaPrijata
         '
         resources.ApplyResources(Me, "$this")
         Me.CancelButton = Me.cmdZatvorit
         Me.Controls.Add(Me.lblDatumCas)
         Me.Controls.Add(Me.lblOd)
         Me.Controls.Add(Me.lblOd1)
         Me.Controls.Add(Me.lblText)
         Me.Controls.Add(Me.meeText)
         Me.Controls.Add(Me.cmdZatvorit)
         Me.Controls.Add(Me.cmdOdpovedat)
         Me.Name = "frmDialogSpravaPrijata"
         Me.ShowInTaskbar = True
         CType(Me.meeText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
         Me.ResumeLayout(False)
         Me.PerformLayout()

   End Sub
   Friend WithEvents lblText As bLabelControl
   Friend WithEvents meeText As bMemoEdit
   Friend WithEvents cmdZatvorit As bSimpleButton
   Friend WithEvents cmdOdpovedat As bSimpleButton
   Friend WithEvents lblOd1 As bLabelControl
   Friend WithEvents lblOd As bLabelControl
   Friend WithEvents lblDatumCas As bLabelControl
End Class
