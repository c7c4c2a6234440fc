<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HromadnaZmenaUloha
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
    	Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HromadnaZmenaUloha))
    	Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    	Me.UcZmenaDokoncene = New ObneDor.Fw.Win.ucZmenaCheckEdit()
    	Me.UcZmenaLookUpZodpovedny = New ObneDor.Fw.Win.ucZmenaLookUp()
    	Me.UcZmenaDateEditTermin = New ObneDor.Fw.Win.ucZmenaDateEdit()
    	Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    	Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    	Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    	Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    	Me.UcZmenaLookUpStav = New ObneDor.Fw.Win.ucZmenaLookUp()
    	Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
    	CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    	Me.BLayoutControl1.SuspendLayout()
    	CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    	CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    	CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    	CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    	CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    	Me.SuspendLayout()
    	'
    	'BLayoutControl1
    	'
    	Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpStav)
    	Me.BLayoutControl1.Controls.Add(Me.UcZmenaDokoncene)
    	Me.BLayoutControl1.Controls.Add(Me.UcZmenaLookUpZodpovedny)
    	Me.BLayoutControl1.Controls.Add(Me.UcZmenaDateEditTermin)
    	resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    	Me.BLayoutControl1.Name = "BLayoutControl1"
    	Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    	Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    	Me.BLayoutControl1.Root = Me.LayoutControlGroup1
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
    	'LayoutControlGroup1
    	'
    	resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
    	Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
    	Me.LayoutControlGroup1.GroupBordersVisible = False
    	Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4})
    	Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    	Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
    	Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    	Me.LayoutControlGroup1.Size = New System.Drawing.Size(301, 120)
    	Me.LayoutControlGroup1.TextVisible = False
    	'
    	'LayoutControlItem1
    	'
    	Me.LayoutControlItem1.Control = Me.UcZmenaDateEditTermin
    	resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    	Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    	Me.LayoutControlItem1.Name = "LayoutControlItem1"
    	Me.LayoutControlItem1.Size = New System.Drawing.Size(301, 30)
    	Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    	Me.LayoutControlItem1.TextToControlDistance = 0
    	Me.LayoutControlItem1.TextVisible = False
    	'
    	'LayoutControlItem2
    	'
    	Me.LayoutControlItem2.Control = Me.UcZmenaLookUpZodpovedny
    	resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
    	Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
    	Me.LayoutControlItem2.Name = "LayoutControlItem2"
    	Me.LayoutControlItem2.Size = New System.Drawing.Size(301, 30)
    	Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
    	Me.LayoutControlItem2.TextToControlDistance = 0
    	Me.LayoutControlItem2.TextVisible = False
    	'
    	'LayoutControlItem3
    	'
    	Me.LayoutControlItem3.Control = Me.UcZmenaDokoncene
    	resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
    	Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
    	Me.LayoutControlItem3.Name = "LayoutControlItem3"
    	Me.LayoutControlItem3.Size = New System.Drawing.Size(301, 30)
    	Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    	Me.LayoutControlItem3.TextToControlDistance = 0
    	Me.LayoutControlItem3.TextVisible = False
    	'
    	'UcZmenaLookUpStav
    	'
    	resources.ApplyResources(Me.UcZmenaLookUpStav, "UcZmenaLookUpStav")
    	Me.UcZmenaLookUpStav.Name = "UcZmenaLookUpStav"
    	'
    	'LayoutControlItem4
    	'
    	Me.LayoutControlItem4.Control = Me.UcZmenaLookUpStav
    	resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
    	Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 90)
    	Me.LayoutControlItem4.Name = "LayoutControlItem4"
    	Me.LayoutControlItem4.Size = New System.Drawing.Size(301, 30)
    	Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
    	Me.LayoutControlItem4.TextToControlDistance = 0
    	Me.LayoutControlItem4.TextVisible = False
    	'
    	'HromadnaZmenaUloha
    	'
    	resources.ApplyResources(Me, "$this")
    	Me.Controls.Add(Me.BLayoutControl1)
    	Me.Name = "HromadnaZmenaUloha"
    	Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
    	CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    	Me.BLayoutControl1.ResumeLayout(false)
    	CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    	CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    	CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    	CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    	CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    	Me.ResumeLayout(false)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UcZmenaDateEditTermin As ObneDor.Fw.Win.ucZmenaDateEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UcZmenaLookUpZodpovedny As ObneDor.Fw.Win.ucZmenaLookUp
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UcZmenaDokoncene As ObneDor.Fw.Win.ucZmenaCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UcZmenaLookUpStav As ObneDor.Fw.Win.ucZmenaLookUp
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
