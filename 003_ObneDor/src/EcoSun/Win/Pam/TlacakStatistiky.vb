' Designer-generated part of a partial form class derived from TlacakEcoSun, declaring its
' calculator edits, layout items and empty-space items plus private data fields. Nothing is
' assigned here, so every field starts as Nothing until set.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakStatistiky
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses on these edits attach to their events whenever
    ''' the field is assigned.
    ''' </summary>
    Friend WithEvents BCalcEditB2_04_09 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB2_04_08 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB2_04_07 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB2_04_06 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB2_04_05 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB2_04_04 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB2_04_03 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditB2_04_02 As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem193 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem194 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem195 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem196 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem197 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem198 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem199 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem200 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem201 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem202 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem203 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Empty-space items fill layout gaps and carry no data.
    ''' </summary>
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem

#Region "Field Declarations"
    Private AplikaciaData As Fw.Data.AplikaciaData
    ''' <summary>
    ''' The only Public field, so code outside the class can reach this export object directly.
    ''' </summary>
    Public lStatExportPDF As ExportToFDF
    Private VlastnaOrganizacia As EcoSun.Data.tOrganizacia
    Private lPamPracUNP As EcoSun.Data.tPamPracUNP101
    ''' <summary>
    ''' Plain DataTable rather than a typed table, so columns are reached by name at run time.
    ''' </summary>
    Private obdobiaTable As DataTable
    Private colPrvaPomoc As Fw.Data.XPCollectionSun
#End Region

End Class
End Namespace
