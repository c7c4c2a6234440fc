<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridDatoveProstredia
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
        Me.Bar1 = New DevExpress.XtraBars.Bar
        Me.BarButtonVyber2 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonTest = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonPrednastaveny = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemPrihlasovacieDP = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridView
        '
        Me.GridView.Appearance.EvenRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonTest, Me.BarButtonPrednastaveny, Me.BarButtonItemPrihlasovacieDP, Me.BarButtonVyber2})
        Me.BarManagerGrid.MaxItemId = 23
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarStatic
        '
        Me.BarStatic.OptionsBar.AllowQuickCustomization = False
        Me.BarStatic.OptionsBar.DrawDragBorder = False
        Me.BarStatic.OptionsBar.UseWholeRow = True
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 4"
        Me.Bar1.DockCol = 2
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVyber2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonTest), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrednastaveny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrihlasovacieDP)})
        Me.Bar1.Text = "Custom 4"
        Me.Bar1.Visible = False
        '
        'BarButtonVyber2
        '
        Me.BarButtonVyber2.Caption = "Výber"
        Me.BarButtonVyber2.Id = 22
        Me.BarButtonVyber2.Name = "BarButtonVyber2"
        '
        'BarButtonTest
        '
        Me.BarButtonTest.Caption = "Test"
        Me.BarButtonTest.Id = 18
        Me.BarButtonTest.Name = "BarButtonTest"
        '
        'BarButtonPrednastaveny
        '
        Me.BarButtonPrednastaveny.Caption = "Prednastavený"
        Me.BarButtonPrednastaveny.Id = 19
        Me.BarButtonPrednastaveny.Name = "BarButtonPrednastaveny"
        '
        'BarButtonItemPrihlasovacieDP
        '
        Me.BarButtonItemPrihlasovacieDP.Caption = "PrihlasovacieDP"
        Me.BarButtonItemPrihlasovacieDP.Id = 20
        Me.BarButtonItemPrihlasovacieDP.Name = "BarButtonItemPrihlasovacieDP"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 21
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'uPanelGridDatoveProstredia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridDatoveProstredia"
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonTest As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPrednastaveny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrihlasovacieDP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVyber2 As DevExpress.XtraBars.BarButtonItem

End Class
