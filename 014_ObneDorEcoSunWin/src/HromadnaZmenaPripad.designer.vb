<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HromadnaZmenaPripad
    Inherits ObneDor.Fw.Win._frmHromadnaZmena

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HromadnaZmenaPripad))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UcZmenaLookUpOrganizacia = New ObneDor.Fw.Win.ucZmenaGridLookUp()
        Me.UcZmenaPercento = New ObneDor.Fw.Win.ucZmenaCalcEdit()
        Me.UcZmenaDokoncene = New ObneDor.Fw.Win.ucZmenaCheckEdit()
        Me.UcZmenaLookUpZodpovedny = New ObneDor.Fw.Win.ucZmenaLookUp()
        Me.UcZmenaDateEditTermin = New ObneDor.Fw.Win.ucZmenaDateEdit()
        Me.UcZmenaLookUpStav = New ObneDor.Fw.Win.ucZmenaLookUp()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTermin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDokoncene = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPercentoDokoncenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTermin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDokoncene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPercentoDokoncenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaPercento)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaDokoncene)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaDateEditTermin)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpStav)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(54, 151, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UcZmenaLookUpOrganizacia
        '
        resources.ApplyResources(Me.UcZmenaLookUpOrganizacia, "UcZmenaLookUpOrganizacia")
        Me.UcZmenaLookUpOrganizacia.Name = "UcZmenaLookUpOrganizacia"
        '
        'UcZmenaPercento
        '
        resources.ApplyResources(Me.UcZmenaPercento, "UcZmenaPercento")
        Me.UcZmenaPercento.Name = "UcZmenaPercento"
        '
        'UcZmenaDokoncene
        '
        resources.ApplyResources(Me.UcZmenaDokoncene, "UcZmenaDokoncene")
        Me.UcZmenaDokoncene.Name = "UcZmenaDokoncene"
        '
        'UcZmenaLookUpZodpovedny
        '
        resources.ApplyResources(Me.UcZmenaLookUpZodpovedny, "UcZmenaLookUpZodpovedny")
        Me.UcZmenaLookUpZodpovedny.Name = "UcZmenaLookUpZodpovedny"
        '
        'UcZmenaDateEditTermin
        '
        resources.ApplyResources(Me.UcZmenaDateEditTermin, "UcZmenaDateEditTermin")
        Me.UcZmenaDateEditTermin.Name = "UcZmenaDateEditTermin"
        '
        'UcZmenaLookUpStav
        '
        resources.ApplyResources(Me.UcZmenaLookUpStav, "UcZmenaLookUpStav")
        Me.UcZmenaLookUpStav.Name = "UcZmenaLookUpStav"
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemStav, Me.LayoutControlItemTermin, Me.LayoutControlItemZodpovedny, Me.LayoutControlItemDokoncene, Me.LayoutControlItemPercentoDokoncenia, Me.LayoutControlItemOrganizacia})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(379, 191)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemStav
        '
        Me.LayoutControlItemStav.Control = Me.UcZmenaLookUpStav
        resources.ApplyResources(Me.LayoutControlItemStav, "LayoutControlItemStav")
        Me.LayoutControlItemStav.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemStav.Name = "LayoutControlItemStav"
        Me.LayoutControlItemStav.Size = New System.Drawing.Size(379, 30)
        Me.LayoutControlItemStav.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemStav.TextToControlDistance = 0
        Me.LayoutControlItemStav.TextVisible = False
        '
        'LayoutControlItemTermin
        '
        Me.LayoutControlItemTermin.Control = Me.UcZmenaDateEditTermin
        resources.ApplyResources(Me.LayoutControlItemTermin, "LayoutControlItemTermin")
        Me.LayoutControlItemTermin.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItemTermin.Name = "LayoutControlItemTermin"
        Me.LayoutControlItemTermin.Size = New System.Drawing.Size(379, 33)
        Me.LayoutControlItemTermin.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTermin.TextToControlDistance = 0
        Me.LayoutControlItemTermin.TextVisible = False
        '
        'LayoutControlItemZodpovedny
        '
        Me.LayoutControlItemZodpovedny.Control = Me.UcZmenaLookUpZodpovedny
        resources.ApplyResources(Me.LayoutControlItemZodpovedny, "LayoutControlItemZodpovedny")
        Me.LayoutControlItemZodpovedny.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        Me.LayoutControlItemZodpovedny.Size = New System.Drawing.Size(379, 33)
        Me.LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZodpovedny.TextToControlDistance = 0
        Me.LayoutControlItemZodpovedny.TextVisible = False
        '
        'LayoutControlItemDokoncene
        '
        Me.LayoutControlItemDokoncene.Control = Me.UcZmenaDokoncene
        resources.ApplyResources(Me.LayoutControlItemDokoncene, "LayoutControlItemDokoncene")
        Me.LayoutControlItemDokoncene.Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItemDokoncene.Name = "LayoutControlItemDokoncene"
        Me.LayoutControlItemDokoncene.Size = New System.Drawing.Size(379, 32)
        Me.LayoutControlItemDokoncene.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDokoncene.TextToControlDistance = 0
        Me.LayoutControlItemDokoncene.TextVisible = False
        '
        'LayoutControlItemPercentoDokoncenia
        '
        Me.LayoutControlItemPercentoDokoncenia.Control = Me.UcZmenaPercento
        resources.ApplyResources(Me.LayoutControlItemPercentoDokoncenia, "LayoutControlItemPercentoDokoncenia")
        Me.LayoutControlItemPercentoDokoncenia.Location = New System.Drawing.Point(0, 158)
        Me.LayoutControlItemPercentoDokoncenia.Name = "LayoutControlItemPercentoDokoncenia"
        Me.LayoutControlItemPercentoDokoncenia.Size = New System.Drawing.Size(379, 33)
        Me.LayoutControlItemPercentoDokoncenia.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPercentoDokoncenia.TextToControlDistance = 0
        Me.LayoutControlItemPercentoDokoncenia.TextVisible = False
        '
        'LayoutControlItemOrganizacia
        '
        Me.LayoutControlItemOrganizacia.Control = Me.UcZmenaLookUpOrganizacia
        resources.ApplyResources(Me.LayoutControlItemOrganizacia, "LayoutControlItemOrganizacia")
        Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
        Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(379, 30)
        Me.LayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemOrganizacia.TextToControlDistance = 0
        Me.LayoutControlItemOrganizacia.TextVisible = False
        '
        'HromadnaZmenaPripad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "HromadnaZmenaPripad"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTermin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDokoncene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPercentoDokoncenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UcZmenaLookUpStav As ObneDor.Fw.Win.ucZmenaLookUp
    Friend WithEvents LayoutControlItemStav As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UcZmenaLookUpZodpovedny As ObneDor.Fw.Win.ucZmenaLookUp
    Friend WithEvents UcZmenaDateEditTermin As ObneDor.Fw.Win.ucZmenaDateEdit
    Friend WithEvents LayoutControlItemTermin As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZodpovedny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UcZmenaDokoncene As ObneDor.Fw.Win.ucZmenaCheckEdit
    Friend WithEvents LayoutControlItemDokoncene As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UcZmenaPercento As ObneDor.Fw.Win.ucZmenaCalcEdit
    Friend WithEvents LayoutControlItemPercentoDokoncenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UcZmenaLookUpOrganizacia As ObneDor.Fw.Win.ucZmenaGridLookUp
    Friend WithEvents LayoutControlItemOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
End Class
