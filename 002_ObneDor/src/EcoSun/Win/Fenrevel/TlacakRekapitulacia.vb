' Defines the designer-managed part of the TlacakRekapitulacia print form. It disposes the
' designer's component container, declares the editor and layout-item controls, and holds the
' private state those controls work with. That state is a read-only settings object and panel, two
' deferred LINQ queries, a date range with a flag, and a checked-list item with its text and flag.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakRekapitulacia
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base class is disposed even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose call, where disposing is True;
            ' on the finalizer path other managed objects may already be gone. The null check
            ' covers a form whose designer created no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base dispose runs on every call, with the same disposing flag, so the base form
            ' still releases its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses. Each editor is
    ''' paired with a layout item that positions it inside the layout control.
    ''' </summary>
    Friend WithEvents BCheckedComboBoxEditSklad As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItemSklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditObdobie As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditTS As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItemTS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemObdobie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupTyp As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItemDruhTovaru As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditObdobie As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents LayoutControlItemObdobie2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTyp As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItemTyp As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpZoradenieDLFA As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlZoradenieDLFA As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemObdobie2EmptySpace As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNenuloveKarty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNenuloveKarty As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditMedzisuctyPoHS As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItemObdobieEmptySpaceItem As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItemMedzisuctyPoHS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTypDokladu As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayCtrlTypDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BRadioGroupData As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItemGroupData As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDatumy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemDatumy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditHS As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayHS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSumarizovatPoTypoch As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemSumarizovatPoTypoch As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' ReadOnly means these references can be set only in a constructor or initializer and never
    ''' replaced afterwards.
    ''' </summary>
    Private ReadOnly nastavenieTlace As NastavenieTlaceRekapitulacie
    Private ReadOnly panel As Fw.Win.uPanelGrid
    ''' <summary>
    ''' IQueryable queries are deferred: nothing runs until the query is enumerated, and each
    ''' enumeration runs it again. Dim at class level makes these fields Private.
    ''' </summary>
    Dim queryKartaStav As IQueryable(Of tKarta)
    Dim queryPolozky As IQueryable(Of tPolFS)

    ''' <summary>
    ''' Until they are assigned, the dates hold DateTime.MinValue and Zaobdobie holds False.
    ''' </summary>
    Private DatumOd As DateTime
    Private Datumdo As DateTime
    Private Zaobdobie As Boolean

    ''' <summary>
    ''' Until they are assigned, the item and text fields are Nothing and the flag is False.
    ''' </summary>
    Private prazdneHS As CheckedListBoxItem
    Private prazdneHStext As String
    Private jePrazdneHS As Boolean

End Class
End Namespace
