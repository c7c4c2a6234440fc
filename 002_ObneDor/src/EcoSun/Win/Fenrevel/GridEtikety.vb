' Declares the designer half of a form derived from bXtraForm: the Dispose override that releases
' its component container, and the fields for its layout control, layout items, text, calc and
' check editors, buttons and a popup container edit. It also declares the form's state fields:
' collections, units of work, a tKarta reference, a CenyNaKarte value, a Boolean flag and a shared
' tParEtikety field. Every control field is declared WithEvents, so event handlers for these
' controls can be bound with Handles clauses.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Odp
Imports ObneDor.EcoSun.Data.Pu
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GridEtikety
    Inherits bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is True only on an explicit Dispose call. On the finalizer path,
        ' managed objects such as this container must not be touched. The Nothing check covers a
        ' form whose designer never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the base form releases its own
        ' resources on both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields detaches Handles-bound
    ''' handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelEtikety1 As ObneDor.SelneRix.Win.Fenrevel.uPanelEtikety
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTypVyberu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BTextEditKusyNavyse As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPrazdneKusy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents btnCancel As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BRepositoryItemCalcEdit2 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents PopupContainerControl1 As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents VyberTypuCeny1 As VyberTypuCeny
    Friend WithEvents PopupContainerEdit1 As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents CheckEditTlacitOkamzityStav As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layTypVyberu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPocetPredvyplnit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditVydajovaMJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemVydajovaMJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZmenenaCena As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemZmenenaCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitEANzPrijatychBaleni As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemTlacitEANzPrijatychBaleni As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRepositoryItemCalcEdit1 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents BCheckEditDokladStavNaSklade As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layPridatStavNaSklade As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNezmenenaCena As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNezmenenaCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacEtiketyZVedlajsichMJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemTlacEtiketyZVedlajsichMJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditPrirazka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LCPrirazka1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents btnVymazatPriznakyXV As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' This per-instance tParEtikety field is separate from the Shared ltParEtikety below. Setting
    ''' one does not change the other.
    ''' </summary>
    Private otParaCenPon As tParEtikety

#Region "Premenne"

    Private uPrehladavacCennik As PrehladavanieStitkoveZoznamy
    ''' <summary>
    ''' Unlike the other state fields, these two are Public, so any code holding a reference to the
    ''' form can read or replace them.
    ''' </summary>
    Public XpcollectionStitky As XPCollectionSun
    Public UnitOfWorkStitok As UnitOfWorkEcoSun

    Private uPanel As uPanelGrid

    Private pomMainCollection As XPCollectionSun

    ''' <summary>
    ''' This is one of three UnitOfWorkEcoSun fields, alongside UnitOfWorkStitok and
    ''' HlavnyUnitOfWork. They are independent references, and nothing here links them.
    ''' </summary>
    Private uowEtiketa As UnitOfWorkEcoSun
    Public Karta As tKarta
    Private lCenyNaKarte As CenyNaKarte
    Private HlavnyUnitOfWork As UnitOfWorkEcoSun
    ''' <summary>
    ''' Like any Boolean field, this starts as False until code assigns it.
    ''' </summary>
    Private BeziZmenaChecked As Boolean

    ''' <summary>
    ''' Because this field is Shared, one value is held for all instances of the form. It starts as
    ''' Nothing and keeps whatever is assigned after an instance is closed.
    ''' </summary>
    Private Shared ltParEtikety As tParEtikety = Nothing

#End Region

End Class
End Namespace
