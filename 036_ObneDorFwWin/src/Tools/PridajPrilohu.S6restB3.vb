' Written from its callers (014 PrilohyExtensions, uPanelGridUloha, EditUlohaN.6: a file is added as an attachment only
' when this returns True, otherwise the caller skips it): whether a file name fits the attachment's name column.
Partial Public Class PridajPrilohu

    ''' <summary>
    ''' True, keď sa názov súboru lNazov zmestí do stĺpca NazovSuboru prílohy (alebo keď veľkosť stĺpca nie je známa).
    ''' Inak používateľovi oznámi, že príloha sa nepridá, a vráti False. lRodic je záznam, ku ktorému sa príloha pridáva.
    ''' </summary>
    Public Shared Function OverDlzkuNazvuPrilohy(lAplikaciaData As Data.AplikaciaData, lNazov As String, lRodic As Object) As Boolean
        If lAplikaciaData Is Nothing OrElse String.IsNullOrEmpty(lNazov) Then Return True
        Dim lMax As Integer = lAplikaciaData.GetMaxPropertySize(GetType(Data.tPrilohaNpBase), "NazovSuboru", True)
        If lMax <= 0 OrElse lNazov.Length <= lMax Then Return True
        Info.Oznam($"Názov súboru ""{lNazov}"" má {lNazov.Length} znakov, najviac je {lMax}.", "Príloha sa nepridá, súbor treba premenovať.")
        Return False
    End Function

End Class
