Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridPrehladSumareFifoWelbenex
    Inherits ObneDor.Fw.Win.uPanelGrid

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridPrehladSumareFifoWelbenex))
        Me.BBarManager1 = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarFunkcie = New DevExpress.XtraBars.Bar()
        Me.BarEditItemVyberRoka = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItemGP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrehlady = New DevExpress.XtraBars.BarButtonItem()
        CType((Me.BPopupMenuGrid), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.BPopupMenuMail), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.BPopupMenuNovyCopy), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.BBarManager1), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.RepositoryItemComboBox1), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarSubItemZaznam
        '
        Me.BarSubItemZaznam.ImageOptions.Image = CType(resources.GetObject("BarSubItemZaznam.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemTabulka
        '
        Me.BarSubItemTabulka.ImageOptions.Image = CType(resources.GetObject("BarSubItemTabulka.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemDalsie
        '
        Me.BarSubItemDalsie.ImageOptions.Image = CType(resources.GetObject("BarSubItemDalsie.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFunkcieBase
        '
        Me.BarSubItemFunkcieBase.ImageOptions.Image = CType(resources.GetObject("BarSubItemFunkcieBase.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemFunkcieBase.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemFunkcieBase.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrehlady)})
        '
        'BarSubItemServisneNastroje
        '
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BBarManager1
        '
        Me.BBarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BBarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BBarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BBarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BBarManager1.Form = Me
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BBarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(948, 0)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 415)
        Me.BarDockControl2.Manager = Me.BBarManager1
        Me.BarDockControl2.Size = New System.Drawing.Size(948, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl3.Manager = Me.BBarManager1
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 415)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(948, 0)
        Me.BarDockControl4.Manager = Me.BBarManager1
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 415)
        '
        'BarFunkcie
        '
        Me.BarFunkcie.BarName = "Custom 6"
        Me.BarFunkcie.DockCol = 1
        Me.BarFunkcie.DockRow = 1
        Me.BarFunkcie.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarFunkcie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemVyberRoka)})
        Me.BarFunkcie.Offset = 207
        Me.BarFunkcie.Text = "Custom 6"
        Me.BarFunkcie.Visible = False
        '
        'BarEditItemVyberRoka
        '
        Me.BarEditItemVyberRoka.Caption = "Výber obdobia"
        Me.BarEditItemVyberRoka.Edit = Me.RepositoryItemComboBox1
        Me.BarEditItemVyberRoka.Id = 73
        Me.BarEditItemVyberRoka.Name = "BarEditItemVyberRoka"
        Me.BarEditItemVyberRoka.Size = New System.Drawing.Size(150, 0)
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'BarButtonItemGP
        '
        Me.BarButtonItemGP.Caption = "Prepočet"
        Me.BarButtonItemGP.Id = 75
        Me.BarButtonItemGP.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.ObjPrepocet
        Me.BarButtonItemGP.Name = "BarButtonItemGP"
        Me.BarButtonItemGP.ShortcutKeyDisplayString = "Alt + S"
        '
        'BarButtonItemPrehlady
        '
        Me.BarButtonItemPrehlady.Caption = "Porovnanie zákaziek a produktivity"
        Me.BarButtonItemPrehlady.Id = 76
        Me.BarButtonItemPrehlady.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Porovnanie
        Me.BarButtonItemPrehlady.Name = "BarButtonItemPrehlady"
        Me.BarButtonItemPrehlady.ShortcutKeyDisplayString = "Alt + Z"
        '
        'uPanelGridPrehladSumareFifoWelbenex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "uPanelGridPrehladSumareFifoWelbenex"
        Me.Controls.SetChildIndex(Me.BarDockControl1, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl2, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl4, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl3, 0)
        CType((Me.BPopupMenuGrid), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.BPopupMenuMail), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.BPopupMenuNovyCopy), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.BBarManager1), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.RepositoryItemComboBox1), System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#Region "Bar manager"


    Friend WithEvents BBarManager1 As ObneDor.Fw.Win.bBarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Public WithEvents BarFunkcie As DevExpress.XtraBars.Bar
    Public WithEvents BarEditItemVyberRoka As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarButtonItemGP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrehlady As DevExpress.XtraBars.BarButtonItem
#End Region

End Class
End Namespace
