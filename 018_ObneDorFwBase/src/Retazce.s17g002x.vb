' s17 g002x: the Retazce member 002's shop sale window (EditShopPredaj.7, the customer-card status text "obrat za 30 dní")
' uses: a count of days with the word declined by the count, through Sklonovanie as the other duration texts here.
Partial Public Module Retazce

    ''' <summary> Počet dní slovom podľa počtu, napr. "1 deň", "3 dni", "30 dní". </summary>
    Public Function PocetDniVysklonovane(ByVal pPocet As Long) As String
        Return $"{pPocet} {Sklonovanie(pPocet, "dní", "deň", "dni")}"
    End Function

End Module
