' Exposes a working-element name, a DevExpress BarManager and a user-directory prefix string.
Imports DevExpress.XtraBars

Public Interface IPanelRozlozenia
    Property NazovPracovnehoPrvku As String
    ReadOnly Property BarManager As BarManager
    ReadOnly Property PrefixUserDir As String
End Interface
