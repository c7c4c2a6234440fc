<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormEkonomickyPrehlad
    Inherits Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditTrzbaDnes As Fw.Win.bCalcEdit
    Friend WithEvents grpTrzba As Fw.Win.bLayoutControlGroup
    Friend WithEvents layTrzbaDnes As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditTrzbaMesiac As Fw.Win.bCalcEdit
    Friend WithEvents layTrzbaMesiac As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditMarzaDnes As Fw.Win.bCalcEdit
    Friend WithEvents layMarzaDnes As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditMarzaMesiac As Fw.Win.bCalcEdit
    Friend WithEvents layMarzaMesiac As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BarButtonItemRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BCalcEditPohladavkyFA As Fw.Win.bCalcEdit
    Friend WithEvents layPohladavkyCelkom As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPohladavkyPoSplatnostiFA As Fw.Win.bCalcEdit
    Friend WithEvents grpPohladavkyZavazky As Fw.Win.bLayoutControlGroup
    Friend WithEvents layPohladavkyFAPoSplatnosti As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditZavazkyFA As Fw.Win.bCalcEdit
    Friend WithEvents layZavazkyCelkom As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditZavazkyPoSplatnostiFA As Fw.Win.bCalcEdit
    Friend WithEvents layZavazkyPoSplatnosti As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPokladne As Fw.Win.bCalcEdit
    Friend WithEvents grpPokladneBanky As Fw.Win.bLayoutControlGroup
    Friend WithEvents layPokladne As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditBanky As Fw.Win.bCalcEdit
    Friend WithEvents layBanky As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditDPH As Fw.Win.bCalcEdit
    Friend WithEvents grpDPH As Fw.Win.bLayoutControlGroup
    Friend WithEvents layDPH As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPercMarzeDnes As Fw.Win.bCalcEdit
    Friend WithEvents layPercMarzeDnes As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPercMarzeMesiac As Fw.Win.bCalcEdit
    Friend WithEvents layPercMarzeMesiac As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditPohladavkyIne As Fw.Win.bCalcEdit
    Friend WithEvents layPohladavkyCelkom1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPohladavkyPoSplatnostiIne As Fw.Win.bCalcEdit
    Friend WithEvents layPohladavkyPoSplatnosti1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPohladavkyPF As Fw.Win.bCalcEdit
    Friend WithEvents layPohladavkyCelkom2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPohladavkyPoSplatnostiPF As Fw.Win.bCalcEdit
    Friend WithEvents layPohladavkyPoSplatnosti2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditZavazkyIne As Fw.Win.bCalcEdit
    Friend WithEvents layZavazkyCelkom1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditZavazkyPoSplatnostiIne As Fw.Win.bCalcEdit
    Friend WithEvents layZavazkyPoSplatnosti1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditZavazkyPF As Fw.Win.bCalcEdit
    Friend WithEvents layZavazkyCelkom2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZavazkyPoSplatnostiPF As Fw.Win.bCalcEdit
    Friend WithEvents layZavazkyPoSplatnosti2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditMarzaDLPelmevex As Fw.Win.bCalcEdit
    Friend WithEvents grpPelmevex As Fw.Win.bLayoutControlGroup
    Friend WithEvents layMarzaDLPelmevex As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMarzaPokPelmevex As Fw.Win.bCalcEdit
    Friend WithEvents layMarzaPokPelmevex As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
End Class
