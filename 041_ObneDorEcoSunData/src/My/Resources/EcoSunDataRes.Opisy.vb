' Written from its callers: the three setting descriptions that tNastaveniaEcoSunGlobal names through
' NameOf and that the generated designer files lack. Their texts are in EcoSunDataRes.resx.
Namespace My.Resources
    Partial Friend Module EcoSunDataRes

        Friend ReadOnly Property NastaveniaOpistNastaveniaEcoSunGlobalNovyVyberSablon() As String
            Get
                Return ResourceManager.GetString("NastaveniaOpistNastaveniaEcoSunGlobalNovyVyberSablon", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NastaveniaOpistNastaveniaEcoSunGlobalRevSpravy2020() As String
            Get
                Return ResourceManager.GetString("NastaveniaOpistNastaveniaEcoSunGlobalRevSpravy2020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NastaveniaOpistNastaveniaEcoSunGlobalStareSkoleniaOsvedcenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaOpistNastaveniaEcoSunGlobalStareSkoleniaOsvedcenia", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
