Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOptimalizaciaTrasy
    Inherits ObneDor.Fw.Win.bXtraForm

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
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        BSimpleButton8 = New ObneDor.Fw.Win.bSimpleButton()
        BSimpleButtonCC = New ObneDor.Fw.Win.bSimpleButton()
        BSimpleButtonCV = New ObneDor.Fw.Win.bSimpleButton()
        BSimpleButton5 = New ObneDor.Fw.Win.bSimpleButton()
        BSimpleButton4 = New ObneDor.Fw.Win.bSimpleButton()
        BSimpleButtonRC = New ObneDor.Fw.Win.bSimpleButton()
        BListBox1 = New ObneDor.Fw.Win.bListBox()
        BMemoEdit1 = New ObneDor.Fw.Win.bMemoEdit()
        MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        BSimpleButtonRV = New ObneDor.Fw.Win.bSimpleButton()
        UPanelMapaBing1 = New ObneDor.Fw.Win.uPanelMapaAzure()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        SplitterItem3 = New ObneDor.Fw.Win.bSplitterItem()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(BListBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BSimpleButton8)
        BLayoutControl1.Controls.Add(BSimpleButtonCC)
        BLayoutControl1.Controls.Add(BSimpleButtonCV)
        BLayoutControl1.Controls.Add(BSimpleButton5)
        BLayoutControl1.Controls.Add(BSimpleButton4)
        BLayoutControl1.Controls.Add(BSimpleButtonRC)
        BLayoutControl1.Controls.Add(BListBox1)
        BLayoutControl1.Controls.Add(BMemoEdit1)
        BLayoutControl1.Controls.Add(MemoEdit1)
        BLayoutControl1.Controls.Add(BSimpleButton2)
        BLayoutControl1.Controls.Add(BSimpleButtonRV)
        BLayoutControl1.Controls.Add(UPanelMapaBing1)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(54, 176, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        BLayoutControl1.Size = New Size(1001, 839)
        BLayoutControl1.TabIndex = 0
        BLayoutControl1.Text = "BLayoutControl1"
        ' 
        ' BSimpleButton8
        ' 
        BSimpleButton8.Location = New Point(272, 5)
        BSimpleButton8.Name = "BSimpleButton8"
        BSimpleButton8.Size = New Size(82, 22)
        BSimpleButton8.StyleController = BLayoutControl1
        BSimpleButton8.TabIndex = 17
        BSimpleButton8.Text = "Ulož tuto trasu"
        ' 
        ' BSimpleButtonCC
        ' 
        BSimpleButtonCC.Location = New Point(860, 5)
        BSimpleButtonCC.Name = "BSimpleButtonCC"
        BSimpleButtonCC.Size = New Size(136, 22)
        BSimpleButtonCC.StyleController = BLayoutControl1
        BSimpleButtonCC.TabIndex = 16
        BSimpleButtonCC.Text = "Najrychlejšie -  Optim. čas"
        ' 
        ' BSimpleButtonCV
        ' 
        BSimpleButtonCV.Location = New Point(676, 5)
        BSimpleButtonCV.Name = "BSimpleButtonCV"
        BSimpleButtonCV.Size = New Size(174, 22)
        BSimpleButtonCV.StyleController = BLayoutControl1
        BSimpleButtonCV.TabIndex = 15
        BSimpleButtonCV.Text = "Najrychlejšie - Optim. vzdialenosť"
        ' 
        ' BSimpleButton5
        ' 
        BSimpleButton5.Location = New Point(127, 5)
        BSimpleButton5.Name = "BSimpleButton5"
        BSimpleButton5.Size = New Size(125, 22)
        BSimpleButton5.StyleController = BLayoutControl1
        BSimpleButton5.TabIndex = 14
        BSimpleButton5.Text = "Daj orginal najrychlejsiu"
        ' 
        ' BSimpleButton4
        ' 
        BSimpleButton4.Location = New Point(839, 259)
        BSimpleButton4.Name = "BSimpleButton4"
        BSimpleButton4.Size = New Size(157, 22)
        BSimpleButton4.StyleController = BLayoutControl1
        BSimpleButton4.TabIndex = 13
        BSimpleButton4.Text = "Vymaz altrnativne trasy"
        ' 
        ' BSimpleButtonRC
        ' 
        BSimpleButtonRC.Location = New Point(545, 5)
        BSimpleButtonRC.Name = "BSimpleButtonRC"
        BSimpleButtonRC.Size = New Size(121, 22)
        BSimpleButtonRC.StyleController = BLayoutControl1
        BSimpleButtonRC.TabIndex = 12
        BSimpleButtonRC.Text = "Najkratiše - Optim. čas"
        ' 
        ' BListBox1
        ' 
        BListBox1.Location = New Point(839, 37)
        BListBox1.Name = "BListBox1"
        BListBox1.NoUpAndDown = False
        BListBox1.Size = New Size(157, 212)
        BListBox1.StyleController = BLayoutControl1
        BListBox1.TabIndex = 11
        ' 
        ' BMemoEdit1
        ' 
        BMemoEdit1.Location = New Point(839, 296)
        BMemoEdit1.Name = "BMemoEdit1"
        BMemoEdit1.NoUpAndDown = False
        BMemoEdit1.Properties.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Italic, GraphicsUnit.Point, CByte(238))
        BMemoEdit1.Properties.Appearance.Options.UseFont = True
        BMemoEdit1.Properties.WordWrap = False
        BMemoEdit1.Size = New Size(157, 177)
        BMemoEdit1.StyleController = BLayoutControl1
        BMemoEdit1.TabIndex = 8
        ' 
        ' MemoEdit1
        ' 
        MemoEdit1.Location = New Point(839, 488)
        MemoEdit1.Name = "MemoEdit1"
        MemoEdit1.Properties.WordWrap = False
        MemoEdit1.Size = New Size(157, 346)
        MemoEdit1.StyleController = BLayoutControl1
        MemoEdit1.TabIndex = 7
        ' 
        ' BSimpleButton2
        ' 
        BSimpleButton2.Location = New Point(5, 5)
        BSimpleButton2.Name = "BSimpleButton2"
        BSimpleButton2.Size = New Size(112, 22)
        BSimpleButton2.StyleController = BLayoutControl1
        BSimpleButton2.TabIndex = 6
        BSimpleButton2.Text = "Daj orginal najkratsiu"
        ' 
        ' BSimpleButtonRV
        ' 
        BSimpleButtonRV.Location = New Point(374, 5)
        BSimpleButtonRV.Name = "BSimpleButtonRV"
        BSimpleButtonRV.Size = New Size(161, 22)
        BSimpleButtonRV.StyleController = BLayoutControl1
        BSimpleButtonRV.TabIndex = 5
        BSimpleButtonRV.Text = "Najkratiše - Optim. vzdialenosť"
        ' 
        ' UPanelMapaBing1
        ' 
        UPanelMapaBing1.Location = New Point(5, 37)
        UPanelMapaBing1.MapaTyp = ObneDor.Fw.Base.eTypMapa.StandardZakladna
        UPanelMapaBing1.Name = "UPanelMapaBing1"
        UPanelMapaBing1.ReadOnly = False
        UPanelMapaBing1.Size = New Size(819, 797)
        UPanelMapaBing1.TabIndex = 4
        UPanelMapaBing1.TrasaDatumCasZaciatok = New Date(2015, 9, 22, 12, 51, 37, 183)
        UPanelMapaBing1.VypnutyZoomFitRefresh = False
        UPanelMapaBing1.VypocetDopravaTyp = ObneDor.Fw.Base.eTypVypocetDoprava.Nespecifikovane
        UPanelMapaBing1.VypocetOptimalizaciaTyp = ObneDor.Fw.Base.eTypVypocetOptimalizacia.Vzdialenost
        UPanelMapaBing1.ZobrazitPlanovanieTrasy = True
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1, LayoutControlItem2, LayoutControlItem3, LayoutControlItem5, LayoutControlItem4, LayoutControlItem6, LayoutControlItem7, LayoutControlItem8, LayoutControlItem9, LayoutControlItem10, LayoutControlItem11, EmptySpaceItem1, LayoutControlItem12, EmptySpaceItem2, SplitterItem1, SplitterItem2, SplitterItem3})
        LayoutControlGroup1.Location = New Point(0, 0)
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(1001, 839)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = UPanelMapaBing1
        LayoutControlItem1.Location = New Point(0, 32)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(829, 807)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' LayoutControlItem2
        ' 
        LayoutControlItem2.Control = BSimpleButtonRV
        LayoutControlItem2.Location = New Point(369, 0)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(171, 32)
        LayoutControlItem2.TextSize = New Size(0, 0)
        LayoutControlItem2.TextVisible = False
        ' 
        ' LayoutControlItem3
        ' 
        LayoutControlItem3.Control = BSimpleButton2
        LayoutControlItem3.Location = New Point(0, 0)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New Size(122, 32)
        LayoutControlItem3.TextSize = New Size(0, 0)
        LayoutControlItem3.TextVisible = False
        ' 
        ' LayoutControlItem5
        ' 
        LayoutControlItem5.Control = BMemoEdit1
        LayoutControlItem5.Location = New Point(834, 291)
        LayoutControlItem5.Name = "LayoutControlItem5"
        LayoutControlItem5.Size = New Size(167, 187)
        LayoutControlItem5.TextSize = New Size(0, 0)
        LayoutControlItem5.TextVisible = False
        ' 
        ' LayoutControlItem4
        ' 
        LayoutControlItem4.Control = MemoEdit1
        LayoutControlItem4.Location = New Point(834, 483)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Size = New Size(167, 356)
        LayoutControlItem4.TextSize = New Size(0, 0)
        LayoutControlItem4.TextVisible = False
        ' 
        ' LayoutControlItem6
        ' 
        LayoutControlItem6.Control = BListBox1
        LayoutControlItem6.Location = New Point(834, 32)
        LayoutControlItem6.Name = "LayoutControlItem6"
        LayoutControlItem6.Size = New Size(167, 222)
        LayoutControlItem6.TextSize = New Size(0, 0)
        LayoutControlItem6.TextVisible = False
        ' 
        ' LayoutControlItem7
        ' 
        LayoutControlItem7.Control = BSimpleButtonRC
        LayoutControlItem7.Location = New Point(540, 0)
        LayoutControlItem7.Name = "LayoutControlItem7"
        LayoutControlItem7.Size = New Size(131, 32)
        LayoutControlItem7.TextSize = New Size(0, 0)
        LayoutControlItem7.TextVisible = False
        ' 
        ' LayoutControlItem8
        ' 
        LayoutControlItem8.Control = BSimpleButton4
        LayoutControlItem8.Location = New Point(834, 254)
        LayoutControlItem8.Name = "LayoutControlItem8"
        LayoutControlItem8.Size = New Size(167, 32)
        LayoutControlItem8.TextSize = New Size(0, 0)
        LayoutControlItem8.TextVisible = False
        ' 
        ' LayoutControlItem9
        ' 
        LayoutControlItem9.Control = BSimpleButton5
        LayoutControlItem9.Location = New Point(122, 0)
        LayoutControlItem9.Name = "LayoutControlItem9"
        LayoutControlItem9.Size = New Size(135, 32)
        LayoutControlItem9.TextSize = New Size(0, 0)
        LayoutControlItem9.TextVisible = False
        ' 
        ' LayoutControlItem10
        ' 
        LayoutControlItem10.Control = BSimpleButtonCV
        LayoutControlItem10.Location = New Point(671, 0)
        LayoutControlItem10.Name = "LayoutControlItem10"
        LayoutControlItem10.Size = New Size(184, 32)
        LayoutControlItem10.TextSize = New Size(0, 0)
        LayoutControlItem10.TextVisible = False
        ' 
        ' LayoutControlItem11
        ' 
        LayoutControlItem11.Control = BSimpleButtonCC
        LayoutControlItem11.Location = New Point(855, 0)
        LayoutControlItem11.Name = "LayoutControlItem11"
        LayoutControlItem11.Size = New Size(146, 32)
        LayoutControlItem11.TextSize = New Size(0, 0)
        LayoutControlItem11.TextVisible = False
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(257, 0)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(10, 32)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' LayoutControlItem12
        ' 
        LayoutControlItem12.Control = BSimpleButton8
        LayoutControlItem12.Location = New Point(267, 0)
        LayoutControlItem12.Name = "LayoutControlItem12"
        LayoutControlItem12.Size = New Size(92, 32)
        LayoutControlItem12.TextSize = New Size(0, 0)
        LayoutControlItem12.TextVisible = False
        ' 
        ' EmptySpaceItem2
        ' 
        EmptySpaceItem2.AllowHotTrack = False
        EmptySpaceItem2.Location = New Point(359, 0)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(10, 32)
        EmptySpaceItem2.TextSize = New Size(0, 0)
        ' 
        ' SplitterItem1
        ' 
        SplitterItem1.AllowHotTrack = True
        SplitterItem1.Location = New Point(829, 32)
        SplitterItem1.Name = "SplitterItem1"
        SplitterItem1.Size = New Size(5, 807)
        ' 
        ' SplitterItem2
        ' 
        SplitterItem2.AllowHotTrack = True
        SplitterItem2.Location = New Point(834, 286)
        SplitterItem2.Name = "SplitterItem2"
        SplitterItem2.Size = New Size(167, 5)
        ' 
        ' SplitterItem3
        ' 
        SplitterItem3.AllowHotTrack = True
        SplitterItem3.Location = New Point(834, 478)
        SplitterItem3.Name = "SplitterItem3"
        SplitterItem3.Size = New Size(167, 5)
        ' 
        ' FormOptimalizaciaTrasy
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        ClientSize = New Size(1001, 839)
        Controls.Add(BLayoutControl1)
        Name = "FormOptimalizaciaTrasy"
        Text = "Optimalizacia trasy"
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BListBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem3, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelMapaBing1 As ObneDor.Fw.Win.uPanelMapaAzure
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonRV As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEdit1 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BListBox1 As ObneDor.Fw.Win.bListBox
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonRC As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton4 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton5 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonCC As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonCV As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButton8 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents SplitterItem3 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
