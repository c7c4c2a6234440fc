' Declares the designer-managed controls and the form-level state of TlacakFifoWelbenex, a form
' deriving from TlacakEcoSun. Each input control (date editors, a calc editor, checked combo
' boxes, image combo boxes, check editors and a button) is paired with a layout item that places
' it. Empty-space items pad the layout. Dispose releases the component container before the base
' form cleans up. The other fields hold an AplikaciaData instance, a uPanelGrid, an
' XPCollectionSunDisplay, a NastavenieTlaceFifoPrehladu settings object, two pairs of date bounds
' and a tOrganizacnaJednotka.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports Elcomm
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakFifoWelbenex
    Inherits TlacakEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose, and only if a container was
            ' ever created, since the field stays Nothing otherwise.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses, and reassigning a field moves those
    ''' handlers to the new control.
    ''' </summary>
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditPrepocetKdatumu As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatePrepocetKuDnu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditNadNakupnuCenu As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemZlava0 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditOdDatumu As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDateFifoOd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BDateEditPoDatum As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDateFifoDo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckEditRezanie As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemFajkaDL As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' The two warehouse pickers are separate controls, one for FIFO and one for Priemer, each with
    ''' its own layout item.
    ''' </summary>
    Friend WithEvents BCheckedComboBoxVyberSkladovFifo As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlVyberSkladovFifo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckedComboBoxVyberSkladovPriemer As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlVyberSkladovPriemer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckedComboBoxDokladyVI As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlDokladyVI As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckedComboBoxDokladyPI As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlDokladyPI As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditTriedenie As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTriedenie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BImageComboBoxEditTlacitJKPOV As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTlacitJKPOV As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BImageComboBoxEditTypZostavy As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTypZostavy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonFIFO As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemFIFO As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckEditDesatiny As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemFajkaDL1 As Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' At class level, Dim declares a Private field, like the explicitly Private fields around it.
    ''' </summary>
    Dim AplikaciaData As Fw.Data.AplikaciaData
    Private panel As uPanelGrid
    Dim vsetkyHlavicky As XPCollectionSunDisplay

    ''' <summary>
    ''' Public and not read-only, so any caller can read or replace this settings object.
    ''' </summary>
    Public VlastnyEditObject As NastavenieTlaceFifoPrehladu

    ''' <summary>
    ''' Until assigned, these DateTime fields hold DateTime.MinValue, and nothing here sets them.
    ''' </summary>
    Private DatumOd As DateTime
    Private DatumDo As DateTime
    Private DatumUhrOd As DateTime
    Private DatumUhrDo As DateTime

    ''' <summary>
    ''' Stays Nothing until assigned.
    ''' </summary>
    Private OrgJed As tOrganizacnaJednotka
End Class
End Namespace
