' Builds a small edit window with two text boxes stacked in a layout control and binds them to the
' edited record's Kod and Nazov. Both constructors skip building controls in design mode.
' InitializeComponent must run before InitControls, because the bindings need the editors to
' exist.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

' s18g: written from its caller (GridMernaJednotka opens it for a row of its list of tMernaJednotka, the VTZ units of
' measure): the edit window of one unit, its two fields Kod and Nazov bound to the edited record, laid out as the
' part's other small code-list windows (EditKartaKategoria2) lay out theirs.
Namespace EcoSun.Win.Fenrevel
Public Class EditMernaJednotka
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    ''' <summary>
    ''' EnterMoveNextControl on both editors lets Enter move from Kod to Nazov and then onward.
    ''' </summary>
    Friend WithEvents BTextEditKod As bTextEdit
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents LayoutControlItemKod As bLayoutControlItem
    Friend WithEvents LayoutControlItemNazov As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem

    Public Sub New()
        If Systemove.IsDesignMode Then Exit Sub
        InitializeComponent()
        InitControls()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        If Systemove.IsDesignMode Then Exit Sub
        InitializeComponent()
        InitControls()
    End Sub

    Private Sub InitializeComponent()
        BLayoutControl1 = New bLayoutControl()
        BTextEditKod = New bTextEdit()
        BTextEditNazov = New bTextEdit()
        LayoutControlGroup1 = New bLayoutControlGroup()
        LayoutControlItemKod = New bLayoutControlItem()
        LayoutControlItemNazov = New bLayoutControlItem()
        EmptySpaceItem1 = New bEmptySpaceItem()
        BLayoutControl1.SuspendLayout()
        SuspendLayout()

        BLayoutControl1.Controls.Add(BTextEditKod)
        BLayoutControl1.Controls.Add(BTextEditNazov)
        BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        BLayoutControl1.LayoutVersion = "1"
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.Root = LayoutControlGroup1
        BLayoutControl1.Size = New System.Drawing.Size(465, 93)

        BTextEditKod.Name = "BTextEditKod"
        BTextEditKod.EnterMoveNextControl = True
        BTextEditKod.Size = New System.Drawing.Size(120, 20)
        BTextEditKod.StyleController = BLayoutControl1
        BTextEditKod.TabIndex = 0

        BTextEditNazov.Name = "BTextEditNazov"
        BTextEditNazov.EnterMoveNextControl = True
        BTextEditNazov.Size = New System.Drawing.Size(363, 20)
        BTextEditNazov.StyleController = BLayoutControl1
        BTextEditNazov.TabIndex = 1

        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.TextVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItemKod, LayoutControlItemNazov, EmptySpaceItem1})

        LayoutControlItemKod.Control = BTextEditKod
        LayoutControlItemKod.Name = "LayoutControlItemKod"
        LayoutControlItemKod.Location = New System.Drawing.Point(0, 0)
        LayoutControlItemKod.Size = New System.Drawing.Size(445, 24)
        LayoutControlItemKod.Text = "Kód"

        LayoutControlItemNazov.Control = BTextEditNazov
        LayoutControlItemNazov.Name = "LayoutControlItemNazov"
        LayoutControlItemNazov.Location = New System.Drawing.Point(0, 24)
        LayoutControlItemNazov.Size = New System.Drawing.Size(445, 24)
        LayoutControlItemNazov.Text = "Názov"

        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        EmptySpaceItem1.Size = New System.Drawing.Size(445, 25)

        ClientSize = New System.Drawing.Size(465, 168)
        Controls.Add(BLayoutControl1)
        Controls.SetChildIndex(BLayoutControl1, 0)
        Name = "EditMernaJednotka"
        Text = "Merná jednotka VTZ"
        BLayoutControl1.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Private Sub InitControls()
        BindXpoTextEdit(BTextEditKod, NameOf(ObneDor.EcoSun.Data.tMernaJednotka.Kod))
        BindXpoTextEdit(BTextEditNazov, NameOf(ObneDor.EcoSun.Data.tMernaJednotka.Nazov))
    End Sub

    ''' <summary>
    ''' Layout upgrades are passed to the base window's LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
