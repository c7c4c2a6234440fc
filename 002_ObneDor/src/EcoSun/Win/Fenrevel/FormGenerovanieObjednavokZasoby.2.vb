' Extends the partial form with a check that reports whether any of three option check boxes is
' ticked.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormGenerovanieObjednavokZasoby
    Inherits ObneDor.Fw.Win.bXtraForm

    Private WithEvents RepositoryKusy As bRepositoryItemCalcEdit

#Region " Methods - Enablers "

    Private Function NepodporovanyRezimLorreRex() As Boolean
        ' By De Morgan this equals A OrElse B OrElse C, so it is False only when all three boxes
        ' are clear.
        Return Not (Not BCheckEditObjednatPredany.Checked AndAlso Not BCheckEditPodlaRezervacii.Checked) OrElse BCheckEditSucetSkladov.Checked
    End Function

#End Region

End Class
End Namespace
