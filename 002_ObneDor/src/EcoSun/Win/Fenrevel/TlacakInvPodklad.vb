' A designer-generated partial form class that inherits TlacakEcoSun and declares the editors of a
' parameter panel: a radio group, lookup editors, check boxes, a date editor and an image combo
' box, each placed by a layout item, with empty space items as padding. Dispose releases the
' designer's component container before handing off to the base class. Three plain fields at the
' end hold a grid panel, a settings object and a report parameter object for the form instance.
Imports DevExpress.Data.ExpressionEditor
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TlacakInvPodklad
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class still disposes even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), not from the
            ' finalizer path; the field stays Nothing when the designer created no non-visual
            ' components.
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
    ''' WithEvents lets Handles clauses bind to these controls' events, and Friend exposes them to
    ''' the whole assembly.
    ''' </summary>
    Friend WithEvents BRadioGroupUsporiadanie As Fw.Win.bRadioGroup
    Friend WithEvents BLookUpEditXpcTS As bLookUpEditXpc
    Friend WithEvents BCheckEditKomisneKarty As bCheckEdit
    Friend WithEvents BCheckEditNuloveKarty As bCheckEdit
    Friend WithEvents BLookUpEditXpcSklad As bLookUpEditXpc
    Friend WithEvents LayoutControlItemSklad As bLayoutControlItem
    Friend WithEvents LayoutControlItemUsporiadanie As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents LayoutControlItemTS As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BRadioGroupVyberZGridu1 As bRadioGroupVyberZGridu
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditPredajnaCena As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As bEmptySpaceItem
    Friend WithEvents BCheckEditDatum As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BDateEditDatumInv As bDateEdit
    Friend WithEvents BLayoutControlItemDatum As bLayoutControlItem
    Friend WithEvents BCheckEditZaporneKarty As bCheckEdit
    ''' <summary>
    ''' This item uses the plain DevExpress LayoutControlItem type, unlike the other layout items.
    ''' </summary>
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditPoSarziach As bCheckEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BChEditTlacitNuloveSarze As bCheckEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCheckEditTlacitBalenie As bCheckEdit
    Friend WithEvents BLayoutControlItemTlacitBalenie As bLayoutControlItem

    ''' <summary>
    ''' These fields lack WithEvents, so Handles clauses cannot bind their events; VlastnyEditObject
    ''' is Public and can be read or replaced from outside the assembly.
    ''' </summary>
    Private panelKarta As uPanelGridKarta
    Public VlastnyEditObject As NastavenieTlaceInvPrehladu
    Private oReportParObj As ReportParObjEcoSun
End Class
End Namespace
