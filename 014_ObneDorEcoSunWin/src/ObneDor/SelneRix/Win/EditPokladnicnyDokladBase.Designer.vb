Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditPokladnicnyDokladBase
    Inherits Fw.Win._frmEditDetail


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <Global.System.Diagnostics.DebuggerStepThrough()> _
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
    Friend WithEvents pBLookUpEditXpcProtiUcet As Fw.Win.bLookUpEditXpc
    Friend WithEvents pBcalcEditPolozka As Fw.Win.bCalcEdit
    Friend WithEvents pBDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents pBCalcEditVydaj As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditVydajCM As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditPrijem As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditPrijemCM As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditVydajZaklad As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditPrijemZaklad As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditPrijemDPH As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditVydajDPH As Fw.Win.bCalcEdit
    Friend WithEvents pBCalcEditPrijemDoklad As Fw.Win.bCalcEditBold
    Friend WithEvents pBCalcEditPrijemDokladCM As Fw.Win.bCalcEditBold
    Friend WithEvents pBCalcEditVydajDoklad As Fw.Win.bCalcEditBold
    Friend WithEvents pBCalcEditVydajDokladCM As Fw.Win.bCalcEditBold
    Friend WithEvents pUcPolozkyTlacitka1 As Fw.Win.ucPolozkyTlacitka
    Friend WithEvents pBLookUpEditDphSadzba As bLookUpEditDphPol
    Friend WithEvents pBLookUpEditPredkont As Fw.Win.bLookUpEditXpc
    Friend WithEvents pBLookUpEditDphPlnenie As Fw.Win.bLookUpEditXpc
    Friend WithEvents pBSearchLookUpOrg As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents pBTextEditVS As Fw.Win.bTextEdit
    Friend WithEvents pBButtonEditKomu As Fw.Win.bButtonEditEx
    Friend WithEvents pBTextEditKomu As Fw.Win.bMRUEditEx
    Friend WithEvents pbtnZrusitUhradu As Fw.Win.bSimpleButton
    Friend WithEvents pbtnZapisatDoNorritec As Fw.Win.bSimpleButton
    Friend WithEvents pBLookUpEditUcetDPH As Fw.Win.bLookUpEditXpc
    Friend WithEvents pgrpDoklad As Fw.Win.bLayoutControlGroup
    Friend WithEvents playZjednoduseny As Fw.Win.bLayoutControlItem
    Friend WithEvents playERP As Fw.Win.bLayoutControlItem
    Friend WithEvents pBLookUpEditMena As Fw.Win.bLookUpEditXpc
    Friend WithEvents pButtonEditKurz As bButtonEditKurz
End Class

End Namespace
