' Written from its caller (012 uPanelGridDennik's journal-vs-saldo check reads the period toolbar's VybraneKluce):
' the keys picked in the toolbar's multi-choice list; Nothing when none is picked (the caller then takes every period).
Partial Public Class ToolbarHelper

    Public VybraneKluce As Object = Nothing

End Class
