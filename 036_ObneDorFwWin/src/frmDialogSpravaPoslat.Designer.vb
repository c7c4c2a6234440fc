<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialogSpravaPoslat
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
         Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialogSpravaPoslat))
         Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
         Me.cmdOdoslat = New ObneDor.Fw.Win.bSimpleButton()
         Me.meeText = New ObneDor.Fw.Win.bMemoEdit()
         Me.lblKomu = New ObneDor.Fw.Win.bLabelControl()
         Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
         Me.cbeKomu = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
         CType(Me.meeText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
         CType(Me.cbeKomu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
         Me.SuspendLayout()
         '
         'cmdZrusit
         '
         Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
         Me.cmdZrusit.EnterIndex = 0
         Me.cmdZrusit.EnterMoveNextControl = False
         Me.cmdZrusit.EnterStop = False
         resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
         Me.cmdZrusit.Name = "cmdZrusit"
         Me.cmdZrusit.PaintDisabledAsEnabled = False
         '
         'cmdOdoslat
         '
         resources.ApplyResources(Me.cmdOdoslat, "cmdOdoslat")
         Me.cmdOdoslat.EnterIndex = 0
         Me.cmdOdoslat.EnterMoveNextControl = False
         Me.cmdOdoslat.EnterStop = False
         Me.cmdOdoslat.Name = "cmdOdoslat"
         Me.cmdOdoslat.PaintDisabledAsEnabled = False
         '
         'meeText
         '
         resources.ApplyResources(Me.meeText, "meeText")
         Me.meeText.Name = "meeText"
         Me.meeText.NoUpAndDown = False
         CType(Me.meeText.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 250
         '
         'lblKomu
         '
         Me.lblKomu.FontAutoSize = False
         resources.ApplyResources(Me.lblKomu, "lblKomu")
         Me.lblKomu.Name = "lblKomu"
         '
         'BLabelControl1
         '
         Me.BLabelControl1.FontAutoSize = False
         resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
         Me.BLabelControl1.Name = "BLabelControl1"
         '
         'cbeKomu
         '
         Me.cbeKomu.EnterMoveNextControl = True
         Me.cbeKomu.HodnotaAutomatickyPamatat = False
         resources.ApplyResources(Me.cbeKomu, "cbeKomu")
         Me.cbeKomu.Name = "cbeKomu"
         Me.cbeKomu.NoCriteriaAutoHodnota = False
         Me.cbeKomu.NoUpAndDown = False
         CType(Me.cbeKomu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cbeKomu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
         Me.cbeKomu.Properties.SelectAllItemCaption = resources.GetString("cbeKomu.Properties.SelectAllItemCaption")
         '
         'frmDialogSpravaPoslat
         '
         resources.ApplyResources(Me, "$this")
         Me.CancelButton = Me.cmdZrusit
         Me.Controls.Add(Me.cbeKomu)
         Me.Controls.Add(Me.BLabelControl1)
         Me.Controls.Add(Me.lblKomu)
         Me.Controls.Add(Me.meeText)
         Me.Controls.Add(Me.cmdZrusit)
         Me.Controls.Add(Me.cmdOdoslat)
         Me.Name = "frmDialogSpravaPoslat"
         Me.ShowInTaskbar = True
         CType(Me.meeText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
         CType(Me.cbeKomu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
         Me.ResumeLayout(False)
         Me.PerformLayout()

   End Sub
   Friend WithEvents cmdZrusit As bSimpleButton
   Friend WithEvents cmdOdoslat As bSimpleButton
   Friend WithEvents meeText As bMemoEdit
   Friend WithEvents lblKomu As bLabelControl
   Friend WithEvents BLabelControl1 As bLabelControl
   Friend WithEvents cbeKomu As bCheckedComboBoxEdit
End Class
