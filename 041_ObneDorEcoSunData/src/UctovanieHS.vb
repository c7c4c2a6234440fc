''' <summary>
''' Written from its callers (tDokladFS, tPohybMajetok postings): the cost centre (HS) of a posting on an account.
''' An account with its own HS posts to it; an account that tracks cost centres (SledovatHS) takes the given one;
''' any other account posts without HS. Without an account the given HS stays.
''' </summary>
Public Module UctovanieHS

    Public Function DajHS(ucet As tUcetAnalytika, hs As tHS) As tHS
        If ucet Is Nothing Then Return hs
        If ucet.HS IsNot Nothing Then Return ucet.HS
        If ucet.SledovatHS Then Return hs
        Return Nothing
    End Function

End Module
