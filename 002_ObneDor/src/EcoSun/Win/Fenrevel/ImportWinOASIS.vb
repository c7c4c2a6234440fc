' Declares the controls and private fields of a designer-generated import window that inherits
' ImportWinVfp. The controls are buttons, check boxes, a text box and the DevExpress layout and
' label items that position them. The private fields are a data table, a string-to-string map and
' a list, which serve as working state. Every control field is declared WithEvents, so a method
' with a Handles clause on one of them is attached when that field is assigned and detached when
' it is reassigned.
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Util
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.NmvsApiClient

Namespace EcoSun.Win.Fenrevel
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ImportWinOASIS
    Inherits ObneDor.EcoSun.Win.ImportWinVfp

    ''' <summary>
    ''' Stays Nothing until assigned, because this declaration creates no container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents EmptySpaceItem28 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem9 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonCisKar As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonAllBlok As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonFIFO As ObneDor.Fw.Win.bSimpleButton
    ''' <summary>
    ''' Unlike most layout items here, this one and the three other FIFO-named items are typed as
    ''' the plain DevExpress LayoutControlItem, so members specific to bLayoutControlItem are not
    ''' available on them.
    ''' </summary>
    Friend WithEvents BLayoutControlItemFIFO As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem10 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonFIFOP As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonFIFOV As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemFIFO1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemFIFO2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButtonFIFOV1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemFIFOUhrada As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This button, btnHistoriaCien and btnPrepocty are the only buttons of type bButtonImport;
    ''' every other button is a bSimpleButton.
    ''' </summary>
    Friend WithEvents btnVyrobneCisla As bButtonImport
    Friend WithEvents BLayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnHistoriaCien As bButtonImport
    Friend WithEvents BLayoutControlItemHistoriaCien As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonTovOdberZlavy As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemCisTZ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPSCBaz As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemPSCBaz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPokracovatNapriekChybe As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoslednySklad As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonImportSZ As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem32 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonImportCisAut As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem11 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents btnPrepocty As bButtonImport
    Friend WithEvents BLayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem34 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem35 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditZachovatKartyAOrg As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layZachovatKarty As ObneDor.Fw.Win.bLayoutControlItem

#Region "PRIVATE DECLARATIONS"
    ''' <summary>
    ''' Declared without New, so the table is Nothing until some code assigns it, and reading it
    ''' earlier throws NullReferenceException.
    ''' </summary>
    Private _dataTable As System.Data.DataTable
    ''' <summary>
    ''' Also Nothing until created. Once created, the default Dictionary comparer makes keys
    ''' case-sensitive. Add with an existing key throws ArgumentException, while indexer assignment
    ''' overwrites the value.
    ''' </summary>
    Private lAdresare As Dictionary(Of String, String)
    ''' <summary>
    ''' Nothing until created. A List keeps insertion order and allows duplicate entries.
    ''' </summary>
    Private ZoznamSkladov As List(Of ListSklad)
#End Region

End Class
End Namespace
