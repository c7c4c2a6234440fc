' s15 g003h: set by 003's EditPlanovaciKalendar on its button bar (another version's flag: the buttons wait for the
' window's start); kept as set.
Partial Public Class ucStyriEditTlacitka
    Public Property WaitForStart As Boolean
End Class
