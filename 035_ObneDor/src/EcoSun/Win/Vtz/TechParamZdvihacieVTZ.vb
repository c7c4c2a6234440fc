' Declares the controls of a designer-built data panel (eight text editors, eleven layout items
' and three empty spacer items) plus one public event the panel can raise. Being Friend, the
' controls are reachable from anywhere in the same assembly.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TechParamZdvihacieVTZ
    Inherits ObneDor.Fw.Win.bPanelData

    ''' <summary>
    ''' Holds non-visual components and stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on these fields receive their events, and assigning a new
    ''' control to a field moves those handlers onto it.
    ''' </summary>
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' DevExpress layout spacer items that take up unused room in the layout.
    ''' </summary>
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditMeraciePristroje As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditRozvodovaSustava As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditSachta As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNosneProstriedky As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditDrevnyUzaver As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditZachytavace As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNarazniky As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditObmedzovacR As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' RaiseEvent on this does nothing when no handler is attached, and its arguments follow the
    ''' named delegate type.
    ''' </summary>
    Public Event ZmenaTypuViazaciehoProstriedku As ZmenaTypuViazaciehoProstriedkuEventHandler
End Class
End Namespace
