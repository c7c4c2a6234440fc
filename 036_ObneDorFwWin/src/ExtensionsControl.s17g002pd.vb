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
End Module
