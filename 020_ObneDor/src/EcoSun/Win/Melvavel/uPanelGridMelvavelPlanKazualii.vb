' Applies a color repository to the grid's "Farba" column, skipping this at design time.
Namespace EcoSun.Win.Melvavel
Public Class uPanelGridMelvavelPlanKazualii

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            NastavColorRepositoryStlpca("Farba")
        End If

    End Sub

End Class
End Namespace
