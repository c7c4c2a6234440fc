Namespace EcoSun.Win.Vtz
Public Class uPanelGridPoziarneNadrzeV3

    ''' <summary>
    ''' postara sa o nastavenie spravnej viditelnosti na zaklade právomoci
    ''' </summary>
    ''' <param name="koho">menia parameter na to čo používajú</param>
    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' Always checks the VtzModulyPoziarneNadrze permission, whatever key the caller passes.
        MyBase.NastavViditelnostZalozky("VtzModulyPoziarneNadrze")
    End Sub

End Class
End Namespace
