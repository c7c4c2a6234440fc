' Declares the designer-generated controls and the private state of EditRegPokladnica, a detail
' edit form that inherits ObneDor.Fw.Win._frmEditDetail. The Friend WithEvents fields expose
' lookup, check, text, memo, popup and grid panel controls, each placed in layout items and
' groups. The private fields hold the edited IRp and its name. They also hold typed
' XPCollectionSun collections of tRpPolozka, tParagon and tKarta records, two UnitOfWorkEcoSun
' instances, a private initialization event, a flag and a CenyNaKarte object. Being Private, these
' fields are reachable only from this class's partial parts.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditRegPokladnica
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring a control field WithEvents lets methods of this class handle its events through
    ''' Handles clauses, so renaming a field means updating every such clause.
    ''' </summary>
    Friend WithEvents BLookUpEditXnoSklad As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupTS As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridSkupiny As uPanelGridRpDepTovSkupiny
    Friend WithEvents LayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridDepartmenty As uPanelGridRpDepartmenty
    Friend WithEvents UPanelGridRpKarta1 As uPanelGridRpKarta
    Friend WithEvents BCheckEditZmenaCeny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem30 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupTrzby As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoTypDokladu As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemTypDokladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridRpPolozky1 As uPanelGridRpPolozky
    Friend WithEvents LayoutControlItemPLU As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem14 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupTXTLogos As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLabelDKPData As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabelDKP As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItem31 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem32 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem15 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BMemoEditLog As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents layoutControlGroupKarty As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents PopupContainerControl1 As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents VyberTypuCeny1 As VyberTypuCeny
    Friend WithEvents PopupContainerEdit1 As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents LayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoradoveCisloRP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditHeslo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layMeno As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layHeslo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridParagon As uPanelGridRpDoklady
    ''' <summary>
    ''' Although it is named as a group, this field is typed as a bLayoutControlItem.
    ''' </summary>
    Friend WithEvents LayoutControlGroupTrzbyFP As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Unlike the other grid panels, which use specific panel types, this one is typed as the
    ''' generic uPanelGrid.
    ''' </summary>
    Friend WithEvents UPanelGridParagonPol As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' This splitter is the plain DevExpress SplitterItem, while SplitterItem1 and SplitterItem2
    ''' use the bSplitterItem type.
    ''' </summary>
    Friend WithEvents SplitterItem3 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BLookUpEditCennik As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents layCennik As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditZariadenia As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layZariadenia As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' The field is typed by the interface, so any IRp implementation can be assigned, and it stays
    ''' Nothing until code assigns it.
    ''' </summary>
    Private rp As IRp
    Private rpName As String
    ''' <summary>
    ''' void - RP sa nemeni, rpName - v param je tlac z TFP, RP je zmeneny pred tlacom z TFP
    ''' </summary>
    Private rpInitializedType As String

    ''' <summary>
    ''' Because the collection is generic over tRpPolozka, items read from it need no cast.
    ''' </summary>
    Private xPCollectionSun1 As XPCollectionSun(Of tRpPolozka)

    Private xPCollectionSunDoklady As XPCollectionSun(Of tParagon)
    ''' <summary>
    ''' The collection is typed to tKarta, and it is kept separate from the tParagon collection
    ''' above.
    ''' </summary>
    Private xpCollectionKarty As XPCollectionSun(Of tKarta)

    ''' <summary>
    ''' This unit of work is a separate field from unitPreKarty, so the two can track different sets
    ''' of objects independently.
    ''' </summary>
    Private uowParagony As UnitOfWorkEcoSun

    ''' <summary>
    ''' The event is Private and uses an explicit delegate type, so only this class can raise it or
    ''' attach to it, and RaiseEvent does nothing while no handler is attached.
    ''' </summary>
    Private Event OnInitializeChanged As OnInitializeChangedEventHandler

    ''' <summary>
    ''' Like any Boolean field, it starts as False until code in this class sets it.
    ''' </summary>
    Private NacitaneCiselnikyFP As Boolean
    Private unitPreKarty As UnitOfWorkEcoSun
    ''' <summary>
    ''' The field stays Nothing until a CenyNaKarte instance is assigned.
    ''' </summary>
    Private lCenyNaKarte As CenyNaKarte

End Class
End Namespace
