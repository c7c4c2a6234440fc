' Declares the designer-side fields of a form class: check-box editors, a radio group and a
' button, each placed by its own layout control item, along with empty-space items and one
' class-level data field. Because the controls are declared WithEvents, handler methods in any
' part of this partial class can bind to their events through Handles clauses. The class derives
' from TlacakBaseFenrevel and implements iTlacDokladu, so the interface members must be supplied
' somewhere across its partial parts.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakDLparametre
    Inherits TlacakBaseFenrevel
    Implements iTlacDokladu

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets code anywhere in the same assembly reach these controls directly.
    ''' WithEvents turns each field into a property, so assigning a new control instance moves any
    ''' Handles-bound handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitVyrobneCisloACisloVP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemTlacitVyrobneCisloACisloVP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditTlacitKomponenty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSumar As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZrusitX As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPrevzal As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZjednotitKopie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNetlacitNuloveCeny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupMnozstvoAlkoholu As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layMnozstvoAlkoholu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPodpisOdberatela As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodpisDopravcu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButtonOdoslatDokumentNaPodpis As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemOdoslatDokumentNaPodpis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPodpisDopravcu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPodpisOdberatela As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditKontakt As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKontakt As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' A class-level Dim is Private, so only this class's partial parts can read or set this field,
    ''' and it stays Nothing until one of them assigns it.
    ''' </summary>
    Dim ParaTlaDoklo As ObneDor.EcoSun.Data.tParTlacDokladFADL

End Class
End Namespace
