' Helpers for an inventory print report read each card's stock and prices. They take them either
' from stored per-period columns or, when printing to a date, by summing movement rows up to that
' date, and they filter batch (Sarza) stock rows the same way. A settings class holds the user's
' print choices and turns them into a DevExpress filter over the cards of one warehouse. The
' helpers read those settings through VlastnyEditObject, so the date, flags and warehouse must be
' set before they run. Option Compare Text makes string equality, including the batch match,
' case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakInvPodklad
    Inherits TlacakEcoSun

    Private Function DajStav(k As tKarta, lMinObdobie As String, obdobie As String, PolAktMesiac As List(Of PolAktMesiac)) As Decimal

        ' With TlacKuDatumu, stock is the stored column for lMinObdobie plus the net movement up
        ' to DatumPehladu; otherwise it is the column for obdobie alone, e.g. "03" reads "Stav03".
        ' IIf evaluates both branches, so both column reads and the sum run whichever flag is set.
        Return IIf(VlastnyEditObject.TlacKuDatumu,
                   CDec(k.GetMemberValue("Stav" & lMinObdobie)) + VratStavkDatumu3(k.Oid, PolAktMesiac, VlastnyEditObject.DatumPehladu),
                   CDec(k.GetMemberValue("Stav" & obdobie)))
    End Function

    Private Function DajCenaPriem(k As tKarta, lMinObdobie As String, obdobie As String, PolAktMesiac As List(Of PolAktMesiac)) As Decimal

        'Treba vratit cenu priemernu ukladaciu, ak sa nebude posielat cez otvaraciu stavy, tak sa da lineris konvertor
        Return k.Katalog.GetMemberValue("CenaPriem" & obdobie)
    End Function

    Private Function DajPredajnaCenaX(k As tKarta, cenovaHladina As String) As Decimal

        Dim fieldName As String = String.Empty

        'Nie som si isty ci nakupna uz nie je aj *neviazany
        If VlastnyEditObject.CenovaHladina <> eCenoveHladiny_IbaCeny.Nakupna_Cena Then
            ' Price levels build the column name from the level suffix; warehouses marked
            ' Neviazany use the "Neviazana" variant of the name.
            fieldName = If(VlastnyEditObject.Sklad.Neviazany,
                            "CenaBezDph" & cenovaHladina & "Neviazana",
                            "CenaBezDph" & cenovaHladina)
        Else
            fieldName = If(VlastnyEditObject.Sklad.Neviazany,
                            "CenaNakupBezDphNeviazana",
                            "CenaNakupBezDph")
        End If

        ' Neviazany warehouses keep prices on the card itself, others on its catalog entry, so the
        ' same name is read from a different object.
        Return If(VlastnyEditObject.Sklad.Neviazany,
                  k.GetMemberValue(fieldName),
                  k.Katalog.GetMemberValue(fieldName))
    End Function

    ''' <summary>
    ''' Weighted average of a card's movement prices through the end of in_datum: the sum of
    ''' quantity times CenaPriem over the total quantity, with receipts and issues both counted
    ''' positively. E.g. 2 units at 10 and 3 at 20 give 80 / 5 = 16.
    ''' </summary>
    Private Function VratCenuPriemernu(in_Oid As Guid, xpPol As List(Of PolAktMesiac), in_datum As Date) As Decimal

        Dim result As Decimal = 0

        ' Comparing against the next day's midnight includes every row of in_datum whatever its
        ' time of day.
        Dim lSumCelkovaCenaN As Decimal = xpPol.Where(Function(x) x.OidKarty = in_Oid And x.Datum < in_datum.Date.AddDays(1)).Sum(Function(f) (f.Vydaj_mj + f.Prijem_mj) * f.CenaPriem)

        Dim lSumVydajPrijemN As Decimal = xpPol.Where(Function(x) x.OidKarty = in_Oid And x.Datum < in_datum.Date.AddDays(1)).Sum(Function(f) f.Vydaj_mj + f.Prijem_mj)


        ' A total quantity of zero or less returns 0 instead of dividing.
        If lSumVydajPrijemN > 0 Then
            result = lSumCelkovaCenaN / lSumVydajPrijemN
        End If

        Return result

    End Function

    Private Function VratStavkDatumu3(in_Oid As Guid, xpPol As List(Of PolAktMesiac), in_datum As Date) As Decimal

        Dim result As Decimal = 0

        ' Net change is receipts minus issues up to the end of the date; a card with no rows gives
        ' 0.
        result = xpPol.Where(Function(x) x.OidKarty = in_Oid And x.Datum < in_datum.Date.AddDays(1)).Sum(Function(s) s.Prijem_mj - s.Vydaj_mj)

        Return result

    End Function

    Private Function getRezervovane(dictionary As Dictionary(Of Guid, Decimal), oidKarty As Guid) As Decimal

        Dim resultSum As Decimal = 0

        ' Cards missing from the dictionary count as nothing reserved.
        If dictionary.TryGetValue(oidKarty, resultSum) Then
            Return resultSum
        Else
            Return 0
        End If

    End Function

    Private Function VratStavkDatumu3Sarze(in_Oid As Guid, in_Sarza As String, in_Pol As List(Of PolAktMesiac), in_datum As Date) As Decimal

        Dim result As Decimal = 0

        ' Same sum as VratStavkDatumu3, limited to one batch of the card.
        result = in_Pol.Where(Function(x) (x.OidKarty = in_Oid) And (x.Sarza = in_Sarza) And (x.Datum < in_datum.Date.AddDays(1))).Sum(Function(s) s.Prijem_mj - s.Vydaj_mj)

        Return result

    End Function

    Private Function VratStavySarzeKDatumu(in_Oid As Guid, KarStavSarza As List(Of InvPodkladSarze), in_AjNulove As Boolean) As List(Of InvPodkladSarze)
        Dim result As List(Of InvPodkladSarze) = Nothing
        ' Zero-stock batch rows are dropped unless TlacNuloveStavySarzi is set; the zero test uses
        ' StavKDatumu when printing to a date and StavObdo otherwise.
        If (VlastnyEditObject.TlacKuDatumu) Then

            If (VlastnyEditObject.TlacNuloveStavySarzi = False) Then
                result = KarStavSarza.Where(Function(n) (n.Oid = in_Oid) And (n.StavKDatumu <> 0)).ToList
            Else
                result = KarStavSarza.Where(Function(x) (x.Oid = in_Oid)).ToList
            End If

        Else

            If (VlastnyEditObject.TlacNuloveStavySarzi = False) Then
                result = KarStavSarza.Where(Function(n) (n.Oid = in_Oid) And (n.StavObdo <> 0)).ToList
            Else
                result = KarStavSarza.Where(Function(x) (x.Oid = in_Oid)).ToList
            End If

        End If
        Return result
    End Function
End Class

''' <summary>
''' Print settings tied to one user id, which the grid filters match inside OznacVx.
''' </summary>
Public Class NastavenieTlaceInvPrehladu
    Public Sub New(lIdUzivatel As String)
        idUzivatel = lIdUzivatel
    End Sub

    Private idUzivatel As String

    Private Function EscapeHodnota(hodnota As String) As String
        If hodnota Is Nothing Then Return String.Empty
        ' Doubles single quotes so the id stays inside the quoted like pattern.
        Return hodnota.Replace("'", "''")
    End Function

    Public Function GetVyberZGriduFilter() As String

        Dim result As String = String.Empty

        Select Case VyberZGridu

            Case eAkeZaznamyGridu.VybratVyfiltrovanie
                result = String.Format("[OznacX] = 'X' And [OznacVx] like '%{0}%'", EscapeHodnota(idUzivatel))
            Case eAkeZaznamyGridu.VybratVyfiltrovanie_Aj_Vybrane
                result = String.Format("[OznacX] = 'X' Or [OznacVx] like '%{0}%'", EscapeHodnota(idUzivatel))
            Case eAkeZaznamyGridu.SoVybranimVTlaciSubore_id
                result = "[OznacX] = 'X'"

            Case eAkeZaznamyGridu.IbaVyfiltrovaneZaznamy
                result = String.Format("[OznacVx] like '%{0}%'", EscapeHodnota(idUzivatel))


        End Select

        ' Parentheses keep the Or variant grouped before the conditions appended later; an
        ' unmatched option yields "()".
        Return String.Format("({0})", result)
    End Function
    Public Function GetCriteriaOperator() As DevExpress.Data.Filtering.CriteriaOperator

        Dim vstup As String = String.Empty

        vstup = GetVyberZGriduFilter()

        If Not String.IsNullOrEmpty(vstup) Then
            vstup &= " And"
        End If

        ' The ? placeholders bind by position, so Sklad.Oid comes first and the group Oid second,
        ' matching the Parse calls below.
        vstup &= String.Format(" [Sklad.Oid] = ? And [Katalog.Charakter] <> {0}",
                             30)

        If TovSkupina IsNot Nothing Then
            vstup &= " And [Katalog.KartaSkupina.Oid] = ?"
        End If

        If KomisneKarty = False Then
            ' Charakter 20 is excluded unless KomisneKarty is set.
            vstup &= String.Format(" And [Katalog.Charakter] <> {0}", 20)
        End If

        If TovSkupina IsNot Nothing Then
            Return DevExpress.Data.Filtering.CriteriaOperator.Parse(vstup, Sklad.Oid, TovSkupina.Oid)
        Else
            Return DevExpress.Data.Filtering.CriteriaOperator.Parse(vstup, Sklad.Oid)
        End If

    End Function
    Public ReadOnly Property Obdobie As String
        Get
            ' Two-digit month, e.g. March gives "03", used as the suffix of the period columns.
            Return DatumPehladu.ToString("MM")
        End Get
    End Property

    Public Property Sklad As tSklad
    Public Property TovSkupina As tKartaSkupina
    Public Property CenovaHladina As eCenoveHladiny_IbaCeny
    Public Property NuloveKarty As Boolean
    Public Property KomisneKarty As Boolean
    Public Property ZaporneKarty As Boolean
    Public Property TlacKuDatumu As Boolean
    Public Property PoSarziach As Boolean
    Public Property TlacNuloveStavySarzi As Boolean
    Public Property TlacitBalenie As Boolean
    Public Property DatumPehladu As Date
    Public Property VyberZGridu As eAkeZaznamyGridu
    Public Property Usporiadanie As eUsporiadanie
End Class
End Namespace
