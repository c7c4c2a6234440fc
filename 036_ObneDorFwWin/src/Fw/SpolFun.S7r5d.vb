Imports System.Drawing
Imports System.Windows.Forms

' ColorZapornyStav existed in no part; grids of 002 (uPanelKartaPohybyZaSklady) and 014 (uPanelGridPracovnyProstriedok)
' colour negative stocks and overdue dates with it through a format condition's fore colour.
Partial Public Module SpolFun

    ''' <summary>The fore colour of a negative or overdue value in the given control's grids: red.</summary>
    Public Function ColorZapornyStav(ByVal ovladac As Control) As Color
        Return Color.Red
    End Function

End Module
