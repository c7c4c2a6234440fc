' Declares part of a designer-managed form derived from TlacakEcoSun: its editor controls, each
' paired with a layout item, plus form-level state. That state is an XPO query over
' tPamMzdyVypocet, a spreadsheet control with its workbook, a file reference, a filter criterion
' and several period numbers. Dispose releases the designer component container before the base
' class cleans up.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraSpreadsheet.Menu
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.tPamMzdyVypocet_
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.DXErrorProvider.ErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.tUlohyPuStart_
Imports ObneDor.EcoSun.Data.Pam
Imports DevExpress.Data.Extensions
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.XtraScheduler.Internal.Commands
Imports System.Security.Policy
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TlacakPrehladyPam
    Inherits TlacakEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container stays Nothing when the designer created no components, so the check avoids
        ' a null dereference. Managed components are released only on an explicit dispose, not
        ' from a finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in both cases, so its own resources are freed even when
        ' disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and Friend exposes them to the
    ''' rest of the assembly. Each editor is placed on the form through the layout item declared
    ''' beside it.
    ''' </summary>
    Friend WithEvents BCalcEditMesiac As bCalcEdit
    Friend WithEvents BCalcEditRok As bCalcEdit
    Friend WithEvents BImageComboBoxEditTriedenie As bImageComboBoxEdit
    Friend WithEvents lciMesiac As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciRok As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTriedenie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditDruhNepritomnosti As bCheckedComboBoxEdit
    Friend WithEvents lciDruhNepritomnosti As bLayoutControlItem
    Friend WithEvents BCheckEditTlacNaZiadost As bCheckEdit
    Friend WithEvents lciTlacNaZiadost As bLayoutControlItem
    Friend WithEvents BButtonEditCielovyPriecinok As bButtonEdit
    Friend WithEvents lciCielovyPriecinok As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BRadioGroupOpatrenieVlady As bRadioGroup
    Friend WithEvents lciOpatrenieVlady As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CheckedComboBoxEditStredisko As bCheckedComboBoxEdit
    Friend WithEvents lciStredisko As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditPrvaPomocPlus As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents lciPrvaPomocPlus As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents blcgPomocPlus As bLayoutControlGroup
    Friend WithEvents BCheckEditAktualnyMesiac As bCheckEdit
    Friend WithEvents lciAktualnyMesiac As bLayoutControlItem
    Friend WithEvents lcgPrvaPomoc As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditPrevadzkyCSV As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents lcgKurzarbeit As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

#Region "Vars"

    ''' <summary>
    ''' This query stays Nothing until it is assigned. An XPQuery is an XPO LINQ query over
    ''' persistent tPamMzdyVypocet objects.
    ''' </summary>
    Dim dcx_pmv As DevExpress.Xpo.XPQuery(Of tPamMzdyVypocet)
#End Region
    Private lSuborVykaz As FileInfo
    ''' <summary>
    ''' The spreadsheet control and the workbook are both Public, so code outside the form can reach
    ''' them.
    ''' </summary>
    Public objExcel As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Public wb As DevExpress.Spreadsheet.IWorkbook
    Dim VykazOpatrenieZamestnanciI11 As Integer
    ''' <summary>
    ''' This is a Decimal while the field above it is an Integer, so the two can hold different
    ''' kinds of values.
    ''' </summary>
    Dim VykazOpatrenieZamestnanciI13 As Decimal
    Dim VyberRadioGroupOpatrenieVlady As Integer
    ''' <summary>
    ''' An unassigned CriteriaOperator is Nothing, which XPO filtering treats as no condition.
    ''' </summary>
    Private lCriteriaStredisko As DevExpress.Data.Filtering.CriteriaOperator

    Dim ObdobieRokMesiac As Integer

    ''' <summary>
    ''' Kópia m_Mesiac pre zmeny v Vykaz na Dochadzku
    ''' </summary>
    Private Mesiac As Integer

    ''' <summary>
    ''' Like Mesiac, this defaults to 0 until it is assigned.
    ''' </summary>
    Private Rok As Integer

End Class
End Namespace
