Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakVyrobnyPrikaz
        ' s17g002pd: InitControls (PoShowGroup / the constructor call it, no part has it; as 012's s14g012g print forms). The
        ' designer's radio group picks which grid records print; it is bound to the selection object's VyberZGridu, which
        ' the print reads.
        Private Sub InitControls()
            TlacitkaVyberZGridu.Bind("VyberZGridu", lObjektRadioVybery)
        End Sub
    End Class
End Namespace
