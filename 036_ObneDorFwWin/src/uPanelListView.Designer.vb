<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelListView
    Inherits bXtraUserControl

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelListView))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.ListViewSun = New ObneDor.Fw.Win.bListView()
        Me.Nazov = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ButtonEditLv = New ObneDor.Fw.Win.bButtonEdit()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BBarManager1 = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.ButtonEditLv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListViewSun
        '
        Me.ListViewSun.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewSun.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Nazov})
        Me.ListViewSun.DetailMember = Nothing
        resources.ApplyResources(Me.ListViewSun, "ListViewSun")
        Me.ListViewSun.Name = "ListViewSun"
        Me.ListViewSun.NoPlusMinusButton = False
        Me.ListViewSun.ParentObject = Nothing
        Me.ListViewSun.ShowGroups = False
        Me.ListViewSun.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewSun.UseCompatibleStateImageBehavior = False
        Me.ListViewSun.View = System.Windows.Forms.View.SmallIcon
        '
        'Nazov
        '
        resources.ApplyResources(Me.Nazov, "Nazov")
        '
        'ButtonEditLv
        '
        resources.ApplyResources(Me.ButtonEditLv, "ButtonEditLv")
        Me.ButtonEditLv.Name = "ButtonEditLv"
        Me.ButtonEditLv.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ButtonEditLv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ButtonEditLv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("ButtonEditLv.Properties.Buttons1"), CType(resources.GetObject("ButtonEditLv.Properties.Buttons2"), Integer), CType(resources.GetObject("ButtonEditLv.Properties.Buttons3"), Boolean), CType(resources.GetObject("ButtonEditLv.Properties.Buttons4"), Boolean), CType(resources.GetObject("ButtonEditLv.Properties.Buttons5"), Boolean), CType(resources.GetObject("ButtonEditLv.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("ButtonEditLv.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, resources.GetString("ButtonEditLv.Properties.Buttons8"), resources.GetString("ButtonEditLv.Properties.Buttons9"), CType(resources.GetObject("ButtonEditLv.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("ButtonEditLv.Properties.Buttons11"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ButtonEditLv.Properties.Buttons12"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("ButtonEditLv.Properties.Buttons13"), CType(resources.GetObject("ButtonEditLv.Properties.Buttons14"), Integer), CType(resources.GetObject("ButtonEditLv.Properties.Buttons15"), Boolean), CType(resources.GetObject("ButtonEditLv.Properties.Buttons16"), Boolean), CType(resources.GetObject("ButtonEditLv.Properties.Buttons17"), Boolean), CType(resources.GetObject("ButtonEditLv.Properties.Buttons18"), DevExpress.XtraEditors.ImageLocation), Global.ObneDor.Fw.Win.My.Resources.Resources.MenuBar_New, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, resources.GetString("ButtonEditLv.Properties.Buttons19"), resources.GetString("ButtonEditLv.Properties.Buttons20"), CType(resources.GetObject("ButtonEditLv.Properties.Buttons21"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("ButtonEditLv.Properties.Buttons22"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ButtonEditLv.Properties.Buttons23"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("ButtonEditLv.Properties.Buttons24"), CType(resources.GetObject("ButtonEditLv.Properties.Buttons25"), Integer), CType(resources.GetObject("ButtonEditLv.Properties.Buttons26"), Boolean), CType(resources.GetObject("ButtonEditLv.Properties.Buttons27"), Boolean), CType(resources.GetObject("ButtonEditLv.Properties.Buttons28"), Boolean), CType(resources.GetObject("ButtonEditLv.Properties.Buttons29"), DevExpress.XtraEditors.ImageLocation), Global.ObneDor.Fw.Win.My.Resources.Resources.MenuBar_Delete, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, resources.GetString("ButtonEditLv.Properties.Buttons30"), resources.GetString("ButtonEditLv.Properties.Buttons31"), CType(resources.GetObject("ButtonEditLv.Properties.Buttons32"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("ButtonEditLv.Properties.Buttons33"), Boolean))})
        Me.ButtonEditLv.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.ImageList1, "ImageList1")
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'BBarManager1
        '
        Me.BBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BBarManager1.Form = Me
        Me.BBarManager1.MaxItemId = 0
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        '
        'uPanelListView
        '
        Me.Controls.Add(Me.ButtonEditLv)
        Me.Controls.Add(Me.ListViewSun)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "uPanelListView"
        resources.ApplyResources(Me, "$this")
        CType(Me.ButtonEditLv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ListViewSun As bListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Nazov As System.Windows.Forms.ColumnHeader
    Public WithEvents ButtonEditLv As bButtonEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents BBarManager1 As bBarManager

End Class
