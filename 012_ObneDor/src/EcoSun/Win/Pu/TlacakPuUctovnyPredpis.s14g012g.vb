Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Class TlacakPuUctovnyPredpis
    ' s14 g012g: InitControls (PoShowGroup calls it, no part has it). The designer's radio group picks which grid records
    ' print; it is bound to the selection object's VyberZGridu, which JeTlacZGridu and UpravDataSource read.
    Private Sub InitControls()
        SposobVyberuZaznamov.Bind("VyberZGridu", lObjektRadiaVybery)
    End Sub
End Class
End Namespace
