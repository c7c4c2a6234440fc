<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridVseobecneNotifikacie
    Inherits ObneDor.Fw.Win.uPanelGrid

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridVseobecneNotifikacie))
        Me.BarButtonItemInfo = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemInfo})
        '
        'BarButtonItemInfo
        '
        Me.BarButtonItemInfo.Caption = "Informácie o všeobecných notifikáciách"
        Me.BarButtonItemInfo.ImageOptions.Image = CType(resources.GetObject("BarButtonItemInfo.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemInfo.Name = "BarButtonItemInfo"
        '
        'BarHlavny
        '
        Me.BarHlavny.LinksPersistInfo.Insert(13, New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemInfo, DevExpress.XtraBars.BarItemPaintStyle.Standard))
        '
        'uPanelGridVseobecneNotifikacie
        '
        Me.Name = "uPanelGridVseobecneNotifikacie"
        Me.StlpcePostFix = "VseobecneNotifikacie"
        Me.ZakazKopia = True
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarButtonItemInfo As DevExpress.XtraBars.BarButtonItem
End Class
