<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HromadnaZmenaOrganizacia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HromadnaZmenaOrganizacia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UcZmenaLookUpKat3 = New ObneDor.Fw.Win.ucZmenaLookUp()
        Me.UcZmenaLookUpKat2 = New ObneDor.Fw.Win.ucZmenaLookUp()
        Me.UcZmenaLookUpDolezitost = New ObneDor.Fw.Win.ucZmenaLookUp()
        Me.UcZmenaLookUpKat1 = New ObneDor.Fw.Win.ucZmenaLookUp()
        Me.UcZmenaLookUpZdroj = New ObneDor.Fw.Win.ucZmenaLookUp()
        Me.UcZmenaOASIS = New ObneDor.Fw.Win.ucZmenaCheckEdit()
        Me.UcZmenaLookUpPriradeny = New ObneDor.Fw.Win.ucZmenaLookUp()
        Me.UcZmenaLookUpStav = New ObneDor.Fw.Win.ucZmenaLookUp()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UcZmenaLookUpOrgJednotka = New ObneDor.Fw.Win.ucZmenaLookUp()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpOrgJednotka)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpKat3)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpKat2)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpDolezitost)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpKat1)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpZdroj)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaOASIS)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpPriradeny)
        Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpStav)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(54, 151, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UcZmenaLookUpKat3
        '
        resources.ApplyResources(Me.UcZmenaLookUpKat3, "UcZmenaLookUpKat3")
        Me.UcZmenaLookUpKat3.Name = "UcZmenaLookUpKat3"
        '
        'UcZmenaLookUpKat2
        '
        resources.ApplyResources(Me.UcZmenaLookUpKat2, "UcZmenaLookUpKat2")
        Me.UcZmenaLookUpKat2.Name = "UcZmenaLookUpKat2"
        '
        'UcZmenaLookUpDolezitost
        '
        resources.ApplyResources(Me.UcZmenaLookUpDolezitost, "UcZmenaLookUpDolezitost")
        Me.UcZmenaLookUpDolezitost.Name = "UcZmenaLookUpDolezitost"
        '
        'UcZmenaLookUpKat1
        '
        resources.ApplyResources(Me.UcZmenaLookUpKat1, "UcZmenaLookUpKat1")
        Me.UcZmenaLookUpKat1.Name = "UcZmenaLookUpKat1"
        '
        'UcZmenaLookUpZdroj
        '
        resources.ApplyResources(Me.UcZmenaLookUpZdroj, "UcZmenaLookUpZdroj")
        Me.UcZmenaLookUpZdroj.Name = "UcZmenaLookUpZdroj"
        '
        'UcZmenaOASIS
        '
        resources.ApplyResources(Me.UcZmenaOASIS, "UcZmenaOASIS")
        Me.UcZmenaOASIS.Name = "UcZmenaOASIS"
        '
        'UcZmenaLookUpPriradeny
        '
        resources.ApplyResources(Me.UcZmenaLookUpPriradeny, "UcZmenaLookUpPriradeny")
        Me.UcZmenaLookUpPriradeny.Name = "UcZmenaLookUpPriradeny"
        '
        'UcZmenaLookUpStav
        '
        resources.ApplyResources(Me.UcZmenaLookUpStav, "UcZmenaLookUpStav")
        Me.UcZmenaLookUpStav.Name = "UcZmenaLookUpStav"
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(322, 295)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UcZmenaLookUpStav
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(302, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UcZmenaLookUpPriradeny
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 188)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(302, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UcZmenaOASIS
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 220)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(302, 31)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UcZmenaLookUpZdroj
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(302, 31)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UcZmenaLookUpKat1
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(302, 31)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UcZmenaLookUpDolezitost
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(302, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UcZmenaLookUpKat2
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(302, 31)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UcZmenaLookUpKat3
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 157)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(302, 31)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'UcZmenaLookUpOrgJednotka
        '
        resources.ApplyResources(Me.UcZmenaLookUpOrgJednotka, "UcZmenaLookUpOrgJednotka")
        Me.UcZmenaLookUpOrgJednotka.Name = "UcZmenaLookUpOrgJednotka"
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UcZmenaLookUpOrgJednotka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 251)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(302, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'HromadnaZmenaOrganizacia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "HromadnaZmenaOrganizacia"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UcZmenaLookUpStav As ObneDor.Fw.Win.ucZmenaLookUp
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UcZmenaLookUpPriradeny As ObneDor.Fw.Win.ucZmenaLookUp
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UcZmenaOASIS As ObneDor.Fw.Win.ucZmenaCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UcZmenaLookUpDolezitost As ObneDor.Fw.Win.ucZmenaLookUp
    Friend WithEvents UcZmenaLookUpKat1 As ObneDor.Fw.Win.ucZmenaLookUp
    Friend WithEvents UcZmenaLookUpZdroj As ObneDor.Fw.Win.ucZmenaLookUp
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UcZmenaLookUpKat3 As ObneDor.Fw.Win.ucZmenaLookUp
    Friend WithEvents UcZmenaLookUpKat2 As ObneDor.Fw.Win.ucZmenaLookUp
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UcZmenaLookUpOrgJednotka As ObneDor.Fw.Win.ucZmenaLookUp
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
