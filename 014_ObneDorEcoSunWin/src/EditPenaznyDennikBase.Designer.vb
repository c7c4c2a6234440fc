<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPenaznyDennikBase
    Inherits ObneDor.Fw.Win._frmEditDetail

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPokladnicnyDokladBase))
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerEdit
        '
        Me.BarManagerEdit.MaxItemId = 14
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'EditPokladnicnyDokladBase
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "EditPokladnicnyDokladBase"
        Me.RokVisible = True
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pBCalcEditCislo As Fw.Win.bCalcEdit
    Friend WithEvents pBLookUpEditXpcDruh As Fw.Win.bLookUpEditXpc
    Friend WithEvents pBTextEditPoznamka As Fw.Win.bMRUEditEx
    Friend WithEvents pBLookUpEditXpcZakazka As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents pBLookUpEditXpcHS As Fw.Win.bLookUpEditXpc
    Friend WithEvents pBLookUpEditXpcPohyb As Fw.Win.bLookUpEditXpc
    Friend WithEvents pBcalcEditPolozka As Fw.Win.bCalcEdit
    Friend WithEvents pBDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents pBCalcEditVydaj As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditVydajZaDoklad As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditVydajCM As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditPrijem As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditPrijemZaDoklad As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditPrijemCM As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditZakladNulova As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditZakladZnizena As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditZakladZnizena2 As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditZakladZakladna As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditDphZakladna As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditDphZnizena As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditDphZnizena2 As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditCelkomZaklad As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditPreplatokUhrady As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditPreplatokDoklad As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditCelkomDPH As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditCelkom As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditRozdiel As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditSpoluNulova As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditSpoluZnizena As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditSpoluZnizena2 As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditSpoluZakladna As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditDokladCelkom As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditDokladZaklad As Fw.Win.bCalcEditBold
    Friend WithEvents pBCalcEditPrijemDokladCM As Fw.Win.bCalcEditBold
    Friend WithEvents pBCalcEditDokladDPH As Fw.Win.bCalcEditBold
    Friend WithEvents pBCalcEditVydajDokladCM As Fw.Win.bCalcEditBold
    Friend WithEvents pUcPolozkyTlacitka1 As Fw.Win.ucPolozkyTlacitka
    Friend WithEvents pBLookUpEditDphSadzbaZakladna As bLookUpEditDphPol
    Friend WithEvents pBLookUpEditDphSadzbaZnizena As bLookUpEditDphPol
    Friend WithEvents pBLookUpEditDphSadzbaZnizena2 As bLookUpEditDphPol
    Friend WithEvents pBLookUpEditDphSadzbaNulova As bLookUpEditDphPol
    Friend WithEvents pBLookUpEditPredkont As Fw.Win.bLookUpEditXpc
    Friend WithEvents pBImageComboBoxUplatnenieDPH As Fw.Win.bImageComboBoxEdit
    Friend WithEvents pBImageComboBoxSposobVypoctuDPH As Fw.Win.bImageComboBoxEdit
    Friend WithEvents pBSearchLookUpOrg As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents pBTextEditVS As Fw.Win.bTextEdit
    Friend WithEvents pBButtonEditKomu As Fw.Win.bButtonEditEx
    Friend WithEvents pBTextEditKomu As Fw.Win.bMRUEditEx
    Friend WithEvents pbtnZrusitUhradu As Fw.Win.bSimpleButton
    Friend WithEvents pbtnZapisatDoNorritec As Fw.Win.bSimpleButton
    Friend WithEvents pbtnParovanie As Fw.Win.bSimpleButton
    Friend WithEvents pgrpDoklad As Fw.Win.bLayoutControlGroup
    Friend WithEvents pGrpRozuctovanie As Fw.Win.bLayoutControlGroup
    Friend WithEvents pGrpPolozkyDPH As Fw.Win.bLayoutControlGroup
    Friend WithEvents playZjednoduseny As Fw.Win.bLayoutControlItem
    Friend WithEvents playUplatnenieDPH As Fw.Win.bLayoutControlItem
    Friend WithEvents playERP As Fw.Win.bLayoutControlItem
    Friend WithEvents playHS As Fw.Win.bLayoutControlItem
    Friend WithEvents playDobropis As Fw.Win.bLayoutControlItem
    Friend WithEvents playPovodnaFA As Fw.Win.bLayoutControlItem
    Friend WithEvents playRozdiel As Fw.Win.bLayoutControlItem
    Friend WithEvents playPovolitUpravuDPH As Fw.Win.bLayoutControlItem
    Friend WithEvents plblRozdiel As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents pBLookUpEditMena As Fw.Win.bLookUpEditXpc
    Friend WithEvents pButtonEditKurz As bButtonEditKurz
    Friend WithEvents pUPanelGridPol As uPanelGridPenaznyDennik
    Friend WithEvents pUPanelGridRozuctovanie As Fw.Win.uPanelGrid
    Friend WithEvents pUPanelGridDPH1 As uPanelGridDPH
    Friend WithEvents pBTabbedGroup1 As Fw.Win.bTabbedGroup
    Friend WithEvents pBCheckEditERP As Fw.Win.bCheckEdit
    Friend WithEvents pBCheckEditPovolitZmenuDPH As Fw.Win.bCheckEdit
End Class
