Imports System.Runtime.CompilerServices
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class eFakturaDialog
    ' s15g002r: delegate types in no part, written from their callers: nbSetButtonText (go, a
    ' one-value step called like a method) in .3.vb and the row collectors (gr, called by Invoke) in .5.vb.
    Private Delegate Sub go(Of T)(hodnota As T)
    Private Delegate Sub gr(Of T)(hodnota As T)
End Class

' s15g002r: eFakturaDialog.6 picks the open forms that show a grid (not a tree) and takes their grid panel.
Friend Module eFakturaDialogFormy
    <Extension>
    Friend Function IsTreeView_Not(pForm As bXtraForm) As Boolean
        Return pForm.GridPanel IsNot Nothing
    End Function
End Module
End Namespace
