' Declares the controls of a panel derived from bXtraUserControl, along with three private fields
' that hold state for the whole partial class. Each editor field is normally paired with a
' bLayoutControlItem that places it in the layout. The SimpleLabelItem and EmptySpaceItem fields
' only shape that layout. Because every control is declared Friend WithEvents, any handler with a
' Handles clause elsewhere in the class attaches to whichever instance the field currently holds.
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class uPanelKatalogDoplUdaje
    Inherits Fw.Win.bXtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The editors and their layout items are Friend WithEvents fields. Assigning a new instance to
    ''' one of them detaches Handles-bound handlers from the old control and attaches them to the
    ''' new one, so replacing a control in code keeps its event handling intact.
    ''' </summary>
    Friend WithEvents BEditSpotrebnaDanMJ As Fw.Win.bLookUpEdit
    Friend WithEvents BDecimalEditPercentoLiehu As Fw.Win.bCalcEdit
    Friend WithEvents BDecimalEditSpotrebnaDan As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlKoeficientSPD As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlPercentoLiehu As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlMJPreSpotrebnuDan As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKupon As Fw.Win.bCheckEdit
    Friend WithEvents layKupon As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSkupinova As Fw.Win.bCheckEdit
    Friend WithEvents lciSkupinova As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditTrvanlivost As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemTrvanlivost As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditBodovaHodnota As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemBodovaHodnota As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoPrevadzka As Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKratenie As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPomernyOdpocet As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckKoeficient As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' These two DevExpress layout item types hold no editor; they only add a label or blank space
    ''' to the arrangement, so changing them alters placement rather than data entry.
    ''' </summary>
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditPriradeny As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKratenieBezZakladu As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZakazRefVratenia As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemZakazRefVratenia As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditKuponPlatnost As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemKuponPlatnost As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditTolerancia As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemTolerancia As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditVolne_Pole As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemVolne_Pole As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVCPUvazovatAkoPracu As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemCpUvazovatAkoPracu As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPomOdpocetZaklad As Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditKratenieZakladu As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' These four text editors are each hosted by their own layout item, declared just below them,
    ''' so a caption or visibility change is made on the matching lay item rather than on the
    ''' editor.
    ''' </summary>
    Friend WithEvents BTextEditNazov2Jazyk4 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov2Jazyk2 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov2Jazyk3 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov2Jazyk1 As Fw.Win.bTextEdit
    Friend WithEvents layNazov2Jazyk1 As Fw.Win.bLayoutControlItem
    Friend WithEvents layNazov2Jazyk3 As Fw.Win.bLayoutControlItem
    Friend WithEvents layNazov2Jazyk2 As Fw.Win.bLayoutControlItem
    Friend WithEvents layNazov2Jazyk4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSadzbaDSN As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemSadzbaDSN As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNomenklatura As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemNomenklatura As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTypPreDSN As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTypPreDSN As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As Fw.Win.bEmptySpaceItem

    ''' <summary>
    ''' Because the field is Private, it is reachable from every part of this partial class but not
    ''' from outside it, and it stays Nothing until some code assigns it.
    ''' </summary>
    Private oEditKatalog As EditKatalogKarta

    ''' <summary>
    ''' A Boolean field starts as False, so any check on it reads False until code in the class sets
    ''' it.
    ''' </summary>
    Private Loaded As Boolean

    ''' <summary>
    ''' Like the editor field above, this stays Nothing until assigned, so any code that reads it
    ''' first has to allow for that.
    ''' </summary>
    Private _PrevadzkyAll As XpViewSun
End Class
End Namespace
