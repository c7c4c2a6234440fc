Imports System.Runtime.CompilerServices

' g002g: List(Of T).ForEach for any sequence, as 002's order panel (uPanelGridOVPFD) calls it on LINQ queries and
' XPQuery results; in no part of the first commit.
Public Module ExtensionsEnumerable

    ''' <summary>Runs akcia on each item of the sequence, in order (the sequence is enumerated once).</summary>
    <Extension()>
    Public Sub ForEach(Of T)(ByVal items As IEnumerable(Of T), ByVal akcia As Action(Of T))
        For Each item As T In items
            akcia(item)
        Next
    End Sub
End Module
