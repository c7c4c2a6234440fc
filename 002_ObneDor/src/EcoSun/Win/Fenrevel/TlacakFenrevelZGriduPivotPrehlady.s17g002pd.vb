Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakFenrevelZGriduPivotPrehlady
        ' s17g002pd: the print-tree indexes of this form's rows (TlacakObjektFenrevel: "Analýza dát FA vystavené" 133,
        ' "Analýza produktivity" 151; the code's own comments give the same numbers)
        Private Enum ePivotFENREVEL
            FakturyVE = 133
            ProduktivitaFENREVEL = 151
        End Enum
    End Class
End Namespace
