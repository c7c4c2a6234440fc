' g002: 002's windows import both Konstanty modules (framework and EcoSun) and name one by an alias to EcoSun's; the
' registry key helper they call with it is the framework's.
Partial Public Module Konstanty

    Public Function GetRegKeyObneDor(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData) As String
        Return ObneDor.Fw.Data.Konstanty.GetRegKeyObneDor(lAplikaciaData)
    End Function

End Module
