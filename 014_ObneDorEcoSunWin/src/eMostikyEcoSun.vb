' eMostikyEcoSun existed in no part; written from its one caller (014 uPanelGridSaldo.5.vb, the balance panel's
' "accounts" button, MostikyWinEcosun.Instance.MostikPu.VolajVolbu(..., eMostikyEcoSun.SaldoCiselnikUcty, ...)):
' the numbers of the bridge actions. 1-22 are taken by MostikWinPuDll.VolajVolbu; SaldoCiselnikUcty gets the next one,
' which the accounting bridge does not handle yet (codes it does not list do nothing).
Public Enum eMostikyEcoSun
    SaldoCiselnikUcty = 23
End Enum
