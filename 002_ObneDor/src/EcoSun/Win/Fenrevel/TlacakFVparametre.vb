' Declares the designer-managed controls of a print-parameter form that derives from
' TlacakBaseFenrevel and implements iTlacDokladu: a series of check editors, one radio group,
' layout control items and empty space items, plus one private field of type tParTlacDokladFADL.
' The controls are Friend, so other code in the same assembly can read or set them directly.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Parametre pre tlac
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakFVparametre : Inherits TlacakBaseFenrevel : Implements iTlacDokladu

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents, so a method bound to it with a Handles clause is
    ''' detached from the old instance and attached to the new one whenever the field is assigned.
    ''' </summary>
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitColnySadzobnik As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitSarze As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZlucitPolozky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRenviniaVC As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemRenviniaVC As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitKrajinuPovodu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditZrusitX As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZjednotitKopie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNetlacitNulove As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditSpojitPrilohy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layMnozstvoAlkoholu As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' This radio group is the only control here that is not a check editor, layout item or empty
    ''' space item.
    ''' </summary>
    Friend WithEvents BRadioGroupMnozstvoAlhoholu As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BCheckEditTlacitCisloDL As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKontakt As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKontakt As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Dim at class level makes this field private to the class, and because it is not WithEvents,
    ''' no Handles clause can bind to its events.
    ''' </summary>
    Dim ParaTlaDoklo As tParTlacDokladFADL

End Class
End Namespace
