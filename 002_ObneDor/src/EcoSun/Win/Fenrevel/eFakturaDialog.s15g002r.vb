Namespace EcoSun.Win.Fenrevel
Partial Public Class eFakturaDialog
    ' s15g002r: delegate types in no part, written from their callers: nbSetButtonText (go, a
    ' one-value step called like a method) in .3.vb and the row collectors (gr, called by Invoke) in .5.vb.
    Private Delegate Sub go(Of T)(hodnota As T)
    Private Delegate Sub gr(Of T)(hodnota As T)
End Class
End Namespace
