' Written from its callers (S5 fix4): tHlavnaKniha.NapocetObdobia runs it in OnSaving, and RozdielAktObd
' sums the stored RozdielNN columns it fills. Rozdiel = Má dať - Dal of the same period; PocstavNN/OkStavNN the running balance.
Partial Public Class tHlavnaKniha

    Private Sub NapocitajRozdiely()
        Rozdiel00 = MaDat00 - Dal00
        MinRokRozdiel = MinRokMD - MinRokDL
        Rozdiel01 = MaDat01 - Dal01
        Rozdiel02 = MaDat02 - Dal02
        Rozdiel03 = MaDat03 - Dal03
        Rozdiel04 = MaDat04 - Dal04
        Rozdiel05 = MaDat05 - Dal05
        Rozdiel06 = MaDat06 - Dal06
        Rozdiel07 = MaDat07 - Dal07
        Rozdiel08 = MaDat08 - Dal08
        Rozdiel09 = MaDat09 - Dal09
        Rozdiel10 = MaDat10 - Dal10
        Rozdiel11 = MaDat11 - Dal11
        Rozdiel12 = MaDat12 - Dal12
        ' The running balances on the account's side (MD_DL: debit for assets and costs, credit otherwise): the opening
        ' balance (period 00), then each period's opening and closing balance; the year-end closing reads OkStav12.
        Dim naMD = Ucet Is Nothing OrElse MD_DL()
        OkStav00 = If(naMD, MaDat00 - Dal00, Dal00 - MaDat00)
        For i = 1 To 12
            SetMemberValue("Pocstav" & GetObd(i), GetMemberValue("OkStav" & GetObd(i - 1)))
            SetMemberValue("OkStav" & GetObd(i), GetMemberValue("Pocstav" & GetObd(i)) + If(naMD, MD(i) - DL(i), DL(i) - MD(i)))
        Next
    End Sub

End Class
