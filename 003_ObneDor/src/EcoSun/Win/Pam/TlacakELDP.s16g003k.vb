Namespace EcoSun.Win.Pam

    ' s16 g003k: members of another version that TlacakELDP calls and no file of this version holds.
    Partial Public Class TlacakELDP

        ''' <summary>
        ''' Binds the editors of the chosen print on its first show: the employment list (the checked combo) is filled
        ''' for the ELDP choice the radio group holds, as its SelectedIndexChanged does.
        ''' </summary>
        Private Sub BindingByIndex()
            BRadioGroup1_SelectedIndexChanged(BRadioGroupKtoreELDP, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' One employment's payroll sums of a month (VypocitajPomocneHodnoty's query rows): year, month, employment,
        ''' tax base, tax, annual settlement, tax bonus, the settlement's tax bonus and the employee premium.
        ''' </summary>
        Private Class bv(Of TRok, TMesiac, TPracPomer, TZaklad, TDan, TRZD, TBonus, TBonusRZD, TPremia)
            Public Sub New(rok As TRok, mesiac As TMesiac, pracPomer As TPracPomer, vymeriavaciZakladDane As TZaklad, dan As TDan,
                           rocneZuctovanieDane As TRZD, danovyBonus As TBonus, danovyBonusRZD As TBonusRZD, zamestnaneckaPremia As TPremia)
                Me.Rok = rok : Me.Mesiac = mesiac : Me.PracPomer = pracPomer
                Me.VymeriavaciZakladDane = vymeriavaciZakladDane : Me.Dan = dan : Me.RocneZuctovanieDane = rocneZuctovanieDane
                Me.DanovyBonus = danovyBonus : Me.DanovyBonusRZD = danovyBonusRZD : Me.ZamestnaneckaPremia = zamestnaneckaPremia
            End Sub
            Public ReadOnly Property Rok As TRok
            Public ReadOnly Property Mesiac As TMesiac
            Public ReadOnly Property PracPomer As TPracPomer
            Public ReadOnly Property VymeriavaciZakladDane As TZaklad
            Public ReadOnly Property Dan As TDan
            Public ReadOnly Property RocneZuctovanieDane As TRZD
            Public ReadOnly Property DanovyBonus As TBonus
            Public ReadOnly Property DanovyBonusRZD As TBonusRZD
            Public ReadOnly Property ZamestnaneckaPremia As TPremia
        End Class

    End Class

    ' s16 g003k: the monthly overview's figures of one payroll row that TlacakELDP reads.
    Partial Public Structure MzdyPrePrehlad
        ''' <summary>Row 1 of the monthly overview: the tax advance withheld (as the older ExportToFDFPam sums x.Dan).</summary>
        Public ReadOnly Property I_r1 As Decimal
            Get
                Return Dan
            End Get
        End Property

        ''' <summary>The payout month of the row's wages (the payroll's year and month; the first day).</summary>
        Public ReadOnly Property DatumVyplacania As Date
            Get
                If Rok < 1 OrElse Mesiac < 1 OrElse Mesiac > 12 Then Return Date.MinValue
                Return New Date(Rok, Mesiac, 1)
            End Get
        End Property
    End Structure

End Namespace
