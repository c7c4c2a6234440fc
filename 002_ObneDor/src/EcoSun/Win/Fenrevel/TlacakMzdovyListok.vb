' Declares the designer-managed controls of a form derived from TlacakEcoSun and the private state
' that form keeps between events. Each input editor (grid lookup, checked combo, calc, date,
' button, text, label and simple button) is paired with a layout control item that places it in
' the layout. Empty-space, separator and simple label items fill and divide the layout around
' those editors. Dispose releases the designer's component container when called explicitly, then
' always hands off to the base form.
Imports System.IO.Compression
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Extensions

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Trieda implementujúca formulár na tlač mzdového listka
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakMzdovyListok
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so procedures with Handles clauses attach to it
    ''' automatically, and assigning a new object to the field moves those handlers to that object.
    ''' </summary>
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    ''' <summary>
    ''' The lookup editor shows its rows through the GridView declared on the next line, which sets
    ''' its columns and filtering.
    ''' </summary>
    Friend WithEvents BGridLookUpEditPracovnik As ObneDor.Fw.Win.bGridLookUpEdit
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemLookupPracovnik As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditOSC As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemOSC As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditObdobie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditRok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemXml1 As ObneDor.Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' The checked combo editors allow several items to be ticked at once, unlike the
    ''' single-selection lookup editor above.
    ''' </summary>
    Friend WithEvents BCheckedComboBoxEditPracovnik As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemComboPracovnici As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemPracovnici As ObneDor.Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' A second grid view, separate from the one used by the lookup editor.
    ''' </summary>
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BCheckedComboBoxEditPP As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemPracPomery As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatumOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDatumDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditVP As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layComboVP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemComboVP As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemXml2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleSeparatorXml As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BEmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' A button editor combines a text box with one or more buttons that can raise their own click
    ''' events.
    ''' </summary>
    Friend WithEvents BButtonEditXmlPriecinok As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents layXmlPriecinok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloZasielky As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layCisloZasielky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabelDragXml As ObneDor.Fw.Win.bLabel
    Friend WithEvents layLabelDragXml As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnGenerovatXml As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layBtnGenerovatXml As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemXml3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditXmlCisloDodavatela As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layXmlCisloDodavatela As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditXmlCisloVyrobku As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layXmlCisloVyrobku As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem

#Region " Deklarácie "

    ''' <summary>
    ''' Server-mode collection source, holding the data source object for the whole lifetime of the
    ''' form.
    ''' </summary>
    Private xpPracovnici As ObneDor.Fw.Data.XPServerCollectionSourceSun
    ''' <summary>
    ''' Ordered LINQ query over tOsoba records; as an IQueryable it describes the query and is run
    ''' by its provider when it is enumerated.
    ''' </summary>
    Private pracovnici As IOrderedQueryable(Of ObneDor.EcoSun.Data.tOsoba)
    Private vyexportovaneXml As String
    ''' <summary>
    ''' Holds a NastaveniaTlaceMzdovyListok instance as form state.
    ''' </summary>
    Private Pracovnik As NastaveniaTlaceMzdovyListok

#End Region

    'The form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing when the designer added no components that need
        ' disposal, so the check prevents a null reference. When disposing is False the call comes
        ' from finalization, and managed objects must not be touched then.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both paths so the inherited form can release its own controls and handles.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
