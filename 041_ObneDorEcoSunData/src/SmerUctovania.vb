''' <summary>
''' Written from its callers (tBankovyDoklad: which bank presets apply to an incoming or outgoing amount): the side
''' of the bank account a preset posts to, as the preset's KreditDebet holds it: MA for incoming (credit) amounts,
''' DAL for outgoing (debit) ones, MADAL for all amounts.
''' </summary>
Public Enum SmerUctovania
    MADAL = eHBPredkontKreditDebet.VšetkyČiastky
    MA = eHBPredkontKreditDebet.Kredit
    DAL = eHBPredkontKreditDebet.Debet
End Enum
