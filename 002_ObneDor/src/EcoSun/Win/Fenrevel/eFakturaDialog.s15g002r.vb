Imports System.Runtime.CompilerServices
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class eFakturaDialog
    ' s15g002r: delegate types in no part, written from their callers: nbSetButtonText (go, a
    ' one-value step called like a method) in .3.vb and the row collectors (gr, called by Invoke) in .5.vb.
    Private Delegate Sub go(Of T)(hodnota As T)
    Private Delegate Sub gr(Of T)(hodnota As T)

    ' s15g002r: .5.vb's "all grids in the object" choice: the open forms whose grid panel lists records
    ' of TObjekt (the view type TPohlad, one of the *_POJ below, only names the kind of list).
    Private Function ObjectInForm(Of TObjekt, TPohlad)() As List(Of bXtraForm)
        Return Application.OpenForms.OfType(Of bXtraForm)().Where(Function(f) f.GridPanel IsNot Nothing AndAlso
            f.GridPanel.PomObjectType IsNot Nothing AndAlso GetType(TObjekt).IsAssignableFrom(f.GridPanel.PomObjectType)).ToList()
    End Function
    Private NotInheritable Class Transformacia_POJ
    End Class
    Private NotInheritable Class TransformaciaPDF_POJ
    End Class
    Private NotInheritable Class EfakturaOdoslane_POJ
    End Class
End Class

' s15g002r: eFakturaDialog.6 picks the open forms that show a grid (not a tree) and takes their grid panel.
Friend Module eFakturaDialogFormy
    <Extension>
    Friend Function IsTreeView_Not(pForm As bXtraForm) As Boolean
        Return pForm.GridPanel IsNot Nothing
    End Function
End Module
End Namespace
