''' <summary>
''' r5c: more names designer files give the grid panels' status-bar choice (uPanelGrid.GridStatusBar, the
''' values of Moznosti), as GridStatusBarItems does: EditDennyPlan, GridWfsPrebiehajuce, GridPracovnyProstriedok (014).
''' </summary>
Public Enum GridStatusBarType
    NotDefined = Moznosti.Predvolene
End Enum

''' <summary>The same choice under another designer's name; AiSpan has a value of its own (none of Moznosti's).</summary>
Public Enum GridStatusItem
    <Global.System.ComponentModel.Browsable(False)> AiSpan = 1000
End Enum

''' <summary>The same choice as GridPracovnyProstriedok's designer names it (set as CType(0, cRiadokStav)).</summary>
Public Enum cRiadokStav
    Predvolene = Moznosti.Predvolene
End Enum
