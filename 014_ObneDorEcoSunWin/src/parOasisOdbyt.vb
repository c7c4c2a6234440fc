' Declares, as one part of a partial form class derived from _parEcoSun, the fields for its
' settings editors and the layout items that place them. The editors are image combo boxes, check
' edits and one calc edit, and empty space items pad the layout between them. WithEvents lets any
' member of this class handle their events through Handles clauses, and Friend access opens the
' fields to other code in the same assembly.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class parOasisOdbyt
    Inherits ObneDor.EcoSun.Win._parEcoSun


#Region "Component Designer generated code"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BImageComboBoxEditKredObmFA As bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditKredObmOBJ As bImageComboBoxEdit
    ''' <summary>
    ''' Layout items here mix the DevExpress LayoutControlItem type with the bLayoutControlItem
    ''' type, so code that walks these fields should not assume one type for all of them.
    ''' </summary>
    Friend WithEvents LayoutControlItemKredit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemKreditPrekroceny As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layKreditVystaveneFA As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layKreditOBJD As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItemKredit As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BImageComboBoxEditPredajPodCenu As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditUplatnovatZlavyNaIndCennik As bCheckEdit
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BCheckEditIndividZlavyEditPol As bCheckEdit
    Friend WithEvents BLayoutControlIndividZlavyEditPol As bLayoutControlItem
    Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Despite its SpinEdit name, this field is typed bCalcEdit, and any code that uses it must
    ''' treat it as a bCalcEdit.
    ''' </summary>
    Friend WithEvents BSpinEditPrekrocenyODni As bCalcEdit
    Friend WithEvents LayoutControlItemKreditDniPoSpl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditPripocitajNevybaveneObj As bCheckEdit
    Friend WithEvents layKreditPripocitajNevybaveneObj As bLayoutControlItem
    Friend WithEvents BCheckEditUplatTOZNaIndCennik As bCheckEdit
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BCheckEditAkUplatnenaTovOdbZlavaNeuplatnujOdbZlavu As bCheckEdit
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BCheckVyssiaZlava As bCheckEdit
    Friend WithEvents BLayoutControlItem7 As bLayoutControlItem
    ''' <summary>
    ''' Spacers also come in two types, bEmptySpaceItem and the DevExpress EmptySpaceItem; they hold
    ''' no values and only affect placement.
    ''' </summary>
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditKreditNevysporiadaneZalohy As bImageComboBoxEdit
    Friend WithEvents BEmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents layKreditNevysporZal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Most check edits from here to the end have a generically numbered bLayoutControlItem, so the
    ''' pairing is known only by the order of declaration.
    ''' </summary>
    Friend WithEvents BCheckEditNedovolitViacZliav As bCheckEdit
    Friend WithEvents BLayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BCheckEditAkUplatnenaIndPolZlavaNeuplatnujOdbZlavu As bCheckEdit
    Friend WithEvents BLayoutControlItem10 As bLayoutControlItem
    Friend WithEvents BCheckEditZlavuUplatnitObalK As bCheckEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCheckEditAkRucneZmenenaCenaNeuplatnovatPolZlavy As bCheckEdit
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BCheckEditIndZlavaNeuplatnitTOZ As bCheckEdit
    Friend WithEvents BLayoutControlItemIndZlavaNeuplatnitTOZ As bLayoutControlItem

#End Region

End Class
