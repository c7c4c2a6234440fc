Option Strict On
Option Explicit On

Imports System.Runtime.CompilerServices
Imports DevExpress.XtraLayout

Partial Public Module ExtensionsControl
    ''' <summary>
    ''' s17g002pd: shows or hides groups of layout items (002 TlacakZoznamPohybovFADL passes its date and delivery groups
    ''' together), as the two-argument overloads above do for one group.
    ''' </summary>
    <Extension()>
    Public Sub SetVisibility(ByVal itemsOfItems As IEnumerable(Of IEnumerable(Of BaseLayoutItem)), ByVal visible As Boolean)
        Dim visibility = ToVisibility(visible)
        For Each items In itemsOfItems
            For Each item In items
                item.Visibility = visibility
            Next
        Next
    End Sub

    ''' <summary>
    ''' s17g002pd: the same for one group given as base layout items (002 TlacakZoznamPohybovFADL's date group); with the
    ''' overload above, such a group would otherwise match neither without a narrowing conversion.
    ''' </summary>
    <Extension()>
    Public Sub SetVisibility(ByVal items As IEnumerable(Of BaseLayoutItem), ByVal visible As Boolean)
        Dim visibility = ToVisibility(visible)
        For Each item In items
            item.Visibility = visibility
        Next
    End Sub
End Module
