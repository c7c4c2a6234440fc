''' <summary>
''' Written from its callers: what the main window shows in its title, kept in SpolocneAppBase. The
''' global settings write the own organisation's name (empty when there is none), the licence check
''' writes whether the program runs in demo mode.
''' </summary>
Public Class InfoHlavnehoOkna
    Public Property VlastanOrganizacia As String = String.Empty
    Public Property Demo As Boolean
End Class
