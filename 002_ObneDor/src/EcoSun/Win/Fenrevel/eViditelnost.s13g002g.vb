Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Keys for AplikaciaData.DajViditelnost: names of the module switches in the global settings (tNastaveniaEcoSunGlobal),
    ''' so each constant is its own member name. In no part of the first commit.
    ''' </summary>
    Public NotInheritable Class eViditelnost
        Public Const FenrevelModulyObj As String = "FenrevelModulyObj"
        Public Const FenrevelModulyRozsirenaVyroba As String = "FenrevelModulyRozsirenaVyroba"
        Public Const FenrevelModulySarze As String = "FenrevelModulySarze"
        Public Const FenrevelModulyVarianty As String = "FenrevelModulyVarianty"
        Public Const FenrevelModulyViacnasobnePozicie As String = "FenrevelModulyViacnasobnePozicie"
        Public Const FenrevelModulyVyroba As String = "FenrevelModulyVyroba"
        Public Const FenrevelModulyWebObchod As String = "FenrevelModulyWebObchod"
        Public Const Zakazky As String = "Zakazky"
    End Class
End Namespace
