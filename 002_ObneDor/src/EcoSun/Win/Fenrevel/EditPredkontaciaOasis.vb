' Declares a detail edit form for tPredkontaciaOasis records, built on the framework's
' _frmEditDetail base form. It holds the layout items and editors, declared WithEvents, and the
' private state of an edit: the record itself and XPCollectionSun collections reached through
' enum-keyed dictionaries. Dispose releases the component container before the base form runs its
' own cleanup.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditPredkontaciaOasis
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Container for non-visual components; it can stay Nothing, which Dispose checks before
    ''' releasing it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal (disposing True); finalizer-path calls
        ' and a Nothing container skip this step.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs last and on both paths, after this form's components are gone.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses; most items use the framework's
    ''' b-prefixed wrappers, while five use plain DevExpress layout types.
    ''' </summary>
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemHSFaPolDL As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemFaPolDL As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemHSFaPolMD As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemFaPolMD As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditTypPoh As Fw.Win.bTextEdit
    Friend WithEvents BLabelControlFaDL As Fw.Win.bLabelControl
    Friend WithEvents BLabelControlFaMD As Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItemDoklDL As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDoklMD As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' Record being edited by the form.
    ''' </summary>
    Private _editPredkont As tPredkontaciaOasis
    Private ColTypDokladu As XPCollectionSun
    ''' <summary>
    ''' Each dictionary holds at most one collection per enum value; calling Add with a key already
    ''' present throws, so repeated registration must check or overwrite by indexer.
    ''' </summary>
    Private ZoznamCollUctov As New Dictionary(Of EditPredkontaciaOasis.eEditTypCollUctov, XPCollectionSun)
    Private ZoznamCollHS As New Dictionary(Of EditPredkontaciaOasis.eEditTypCollHS, XPCollectionSun)
    Private ZoznamCollMain As New Dictionary(Of EditPredkontaciaOasis.eTypCollection, XPCollectionSun)

    Private POmocnyUow As UnitOfWorkEcoSun

    Private ParentPomColl As XPCollectionSun
    Private lcolltypPoh As XPCollectionSun
End Class
End Namespace
