' Declares the designer-held controls of a panel built on bPanelData: text editors, the DevExpress
' layout items that place them, and empty space items for spacing. The fields are WithEvents, so
' handlers using Handles clauses attach to whatever control a field currently holds, and they
' follow the field if it is reassigned. The class also exposes one public event for outside
' subscribers.
Imports ObneDor.EcoSun.Data.Vtz
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.CommonX


Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TechParamZdvihacieVTZParV3
    Inherits ObneDor.Fw.Win.bPanelData

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each layout item and empty space item is referenced by the designer through its field name,
    ''' so renaming one means renaming it wherever it is assigned.
    ''' </summary>
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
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
    ''' Handlers must match the signature of ZmenaTypuViazaciehoProstriedkuEventHandler, and
    ''' subscribers are notified only when the class calls RaiseEvent for this event.
    ''' </summary>
    Public Event ZmenaTypuViazaciehoProstriedku As ZmenaTypuViazaciehoProstriedkuEventHandler

End Class
End Namespace
