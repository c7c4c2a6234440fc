' Describes one stock card for a chosen month, Obdobie, which should be 1 to 12. Properties read
' monthly members of Karta and its Katalog by building names such as Stav07 or VE07 from a
' two-digit suffix and calling GetMemberValue. The "Napocitane" properties instead combine totals
' the caller stored in the ZaObdobie fields. A report can therefore set values read from the card
' beside values summed from movements. Each card-reading property returns 0 when Karta is missing
' or Obdobie is out of range.
Option Strict On
Option Explicit On
Option Infer Off

Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<VisibleForReport>
<NonPersistent()> _
Public Class tTlacakKartaPohybyObdobie : Inherits XPObjectObneDor

	Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

    ''' <summary>
    ''' Obdobie selects the month suffix. Values outside 1–12 make the card-reading properties
    ''' return 0 and not build a member name.
    ''' </summary>
    Public Property Obdobie As Integer
    ''' <summary>
    ''' Gives the previous month by plain subtraction, with no wrap to the prior year: 1 gives 0.
    ''' </summary>
    Public ReadOnly Property ObdobieMinusJedna As Integer
        Get
            Return Obdobie - 1
        End Get
    End Property

    Public Property DatumOd As Date
    Public Property DatumDo As Date
    Public Property Mnozstvo As Decimal
    Public Property VEZaObdobie As Decimal
    Public Property PEZaObdobie As Decimal
    Public Property VIZaObdobie As Decimal
    Public Property PIZaObdobie As Decimal
    Public Property VEZaObdobieMinus1 As Decimal
    Public Property PEZaObdobieMinus1 As Decimal
    Public Property VIZaObdobieMinus1 As Decimal
    Public Property PIZaObdobieMinus1 As Decimal

    Public Property Cena As Decimal
    Public Property Karta As tKarta

    Public ReadOnly Property ObdobieSPrefixom As String
        Get
            ' Pads and then keeps the last two characters. For example, 3 becomes "003" and then
            ' "03", and 12 becomes "0012" and then "12".
            Return Right(String.Format("00{0}", Obdobie), 2)
        End Get
    End Property

    Public ReadOnly Property ObdobieMinusJednaSPrefixom As String
        Get
            ' For Obdobie 1 this gives "00", so StavObdobieMinus1 asks Karta for a member named
            ' Stav00.
            Return Right(String.Format("00{0}", ObdobieMinusJedna), 2)
        End Get
    End Property

    Public ReadOnly Property StavObdobie As Decimal
        Get
            ' Checking before the lookup stops a name such as Stav13 from being built and prevents
            ' a call on a missing Karta.
            If Karta Is Nothing OrElse Obdobie > 12 OrElse Obdobie < 1 Then Return 0
            ' For Obdobie 7 this reads Karta's Stav07 by name and casts the boxed value to
            ' Decimal.
            Return CType(Karta.GetMemberValue(String.Format("Stav{0}", ObdobieSPrefixom)), Decimal)
        End Get
    End Property

    Public ReadOnly Property StavObdobieNapocitane As Decimal
        Get
            ' VE and VI subtract, while PE and PI add. For example, VE 5, VI 2, PE 10 and PI 0
            ' give −5 − 2 + 10 + 0 = 3. There is no Karta or range check here.
            Return -VEZaObdobie - VIZaObdobie + PEZaObdobie + PIZaObdobie
        End Get
    End Property

    Public ReadOnly Property StavObdobieMinus1 As Decimal
        Get
            If Karta Is Nothing OrElse Obdobie > 12 OrElse Obdobie < 1 Then Return 0
            ' This uses the previous month's suffix, but the range check still tests Obdobie, so
            ' Obdobie 1 passes and reads Stav00.
            Return CType(Karta.GetMemberValue(String.Format("Stav{0}", ObdobieMinusJednaSPrefixom)), Decimal)
        End Get
    End Property

    Public ReadOnly Property StavObdobieMinus1Napocitane As Decimal
        Get
            ' Applies the same sign rule as StavObdobieNapocitane to the previous month's stored
            ' totals.
            Return -VEZaObdobieMinus1 - VIZaObdobieMinus1 + PEZaObdobieMinus1 + PIZaObdobieMinus1
        End Get
    End Property

    Public ReadOnly Property PriemCenaObdobie As Decimal
        Get
            If Karta Is Nothing OrElse Obdobie > 12 OrElse Obdobie < 1 Then Return 0
            ' The average price comes from Karta.Katalog, not from Karta, so Katalog must also be
            ' set.
            Return CType(Karta.Katalog.GetMemberValue(String.Format("CenaPriem{0}", ObdobieSPrefixom)), Decimal)
        End Get
    End Property

    Public ReadOnly Property PohybyObdobie As Decimal
        Get
            If Karta Is Nothing OrElse Obdobie > 12 OrElse Obdobie < 1 Then Return 0
            ' All four monthly members are added with a plus sign, unlike the signed balance. For
            ' example, VE 5, PE 10, VI 2 and PI 0 give 17.
            Return CType(Karta.GetMemberValue(String.Format("VE{0}", ObdobieSPrefixom)), Decimal) _
                   + CType(Karta.GetMemberValue(String.Format("PE{0}", ObdobieSPrefixom)), Decimal) _
                   + CType(Karta.GetMemberValue(String.Format("VI{0}", ObdobieSPrefixom)), Decimal) _
                   + CType(Karta.GetMemberValue(String.Format("PI{0}", ObdobieSPrefixom)), Decimal)
        End Get
    End Property

    Public ReadOnly Property PrijmyObdobie As Decimal
        Get
            If Karta Is Nothing OrElse Obdobie > 12 OrElse Obdobie < 1 Then Return 0
            ' PrijmyObdobie and VydajeObdobie split the same four members into PE+PI and VE+VI, so
            ' together they sum to PohybyObdobie.
            Return CType(Karta.GetMemberValue(String.Format("PE{0}", ObdobieSPrefixom)), Decimal) _
                   + CType(Karta.GetMemberValue(String.Format("PI{0}", ObdobieSPrefixom)), Decimal)
        End Get
    End Property

    Public ReadOnly Property VydajeObdobie As Decimal
        Get
            If Karta Is Nothing OrElse Obdobie > 12 OrElse Obdobie < 1 Then Return 0
            Return CType(Karta.GetMemberValue(String.Format("VE{0}", ObdobieSPrefixom)), Decimal) _
                   + CType(Karta.GetMemberValue(String.Format("VI{0}", ObdobieSPrefixom)), Decimal)
        End Get
    End Property

    Public ReadOnly Property PrijmyObdobieNapocitane As Decimal
        Get
            ' The stored totals need no card, yet the same Karta and range check still applies, so
            ' without Karta this returns 0.
            If Karta Is Nothing OrElse Obdobie > 12 OrElse Obdobie < 1 Then Return 0
            Return PEZaObdobie + PIZaObdobie
        End Get
    End Property

    Public ReadOnly Property VydajeObdobieNapocitane As Decimal
        Get
            If Karta Is Nothing OrElse Obdobie > 12 OrElse Obdobie < 1 Then Return 0
            Return VEZaObdobie + VIZaObdobie
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string, so these rows add no text to logging.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
