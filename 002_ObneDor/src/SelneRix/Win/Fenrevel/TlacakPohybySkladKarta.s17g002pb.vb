' s17g002pb: the two print rows this window serves (TlacakObjektFenrevel: 321 "Pohyby na skladovej karte", 322 the
' several-cards list with its EAN/paid_quantity CSV) and the set-up of its grid-rows choice.
Namespace SelneRix.Win.Fenrevel
Partial Public Class TlacakPohybySkladKarta

    Public Enum ePakety
        PohybyNaSkladoveKarte = 321
        PohybyNaSkladovychKartach = 322
    End Enum

    ''' <summary>
    ''' The grid-rows choice (marked X / all rows / selected rows) fills the print parameters' VyberZGridu, which
    ''' ParamTlacePohybySkladKarta turns into the card filter.
    ''' </summary>
    Private Sub InitRadioGroup()
        RadiGroupVyberDat.Bind("VyberZGridu", lParametreTlace)
    End Sub

End Class
End Namespace
