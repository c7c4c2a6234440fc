' Turns payroll annual-settlement records into rh2023 objects for XML export.
' DajHodnotyStlpcaCast4 builds a stlpecType from a tPamRocneZDPrijmy, and DajHodnotyStlpcaCast5
' builds a c5stlpecType from a tPamRocneZD. Both copy the employee's identity and address, write
' amounts as text with two decimals and a dot separator, and fill month boxes in r4Type. Each
' passes at most the first three children to NaplZoznamDetiPreDB2023Trieda, which builds one child
' entry with its own month boxes.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pam
  Partial Public Class ExportToXMLPam


#Region "doplnené 18.01.2022, ROH2023"

    Private Function DajHodnotyStlpcaCast4(ByRef in_Zaznam As tPamRocneZDPrijmy) As ObneDor.EcoSun.Data.rh2023.stlpecType

      ' Every string field starts as String.Empty, so a field whose source is missing is exported
      ' empty rather than Nothing; r4 is not set here and is assigned further down.
      Dim nZaznam As New EcoSun.Data.rh2023.stlpecType With {.cislo = String.Empty, .ic = String.Empty, .kodStatu = String.Empty, .meno = String.Empty, .obec = String.Empty, .priezvisko = String.Empty, .psc = String.Empty, .r3a = String.Empty, .r3b = String.Empty, .r5a = String.Empty, .r5b = String.Empty, .r6 = String.Empty, .r7deti = String.Empty, .r7suma = String.Empty, .r8ano = 0, .rodneCislo = String.Empty, .ulica = String.Empty, .stat = String.Empty}

      ' A Nothing record returns the empty-string object unchanged, and r4 stays unassigned on
      ' this path.
      If in_Zaznam Is Nothing Then Return nZaznam

      ' RocneZD, Zamestnanec, RodneCislo and DICznec are dereferenced without checks, so they must
      ' be non-null once the record itself exists.
      nZaznam.rodneCislo = CType(in_Zaznam.RocneZD.Zamestnanec, tOsoba).RodneCislo.Trim
      nZaznam.ic = in_Zaznam.RocneZD.Zamestnanec.DICznec.Trim
      nZaznam.priezvisko = CType(in_Zaznam.RocneZD.Zamestnanec, tOsoba).Priezvisko
      nZaznam.meno = CType(in_Zaznam.RocneZD.Zamestnanec, tOsoba).Meno
      ' Address fields are copied only when non-empty; otherwise they keep String.Empty from the
      ' initializer, and with no address at all the country fields also stay empty.
      If Not in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca Is Nothing Then
        If Not String.IsNullOrEmpty(in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.Ulica) Then nZaznam.ulica = in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.Ulica
        If Not String.IsNullOrEmpty(in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.SupisnePlusOrientacne) Then nZaznam.cislo = in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.SupisnePlusOrientacne
        If Not String.IsNullOrEmpty(in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.PSC) Then nZaznam.psc = in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.PSC.Replace(" ", String.Empty)
        If Not String.IsNullOrEmpty(in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.Mesto) Then nZaznam.obec = in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.Mesto
        ' Only a missing Stat object gets the fixed stat/kodStatu pair; a Stat object with empty
        ' texts leaves both fields empty.
        If Not in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.Stat Is Nothing Then
          If Not String.IsNullOrEmpty(in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.Stat.Stat) Then nZaznam.stat = in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.Stat.Stat
          If Not String.IsNullOrEmpty(in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.Stat.StatKod) Then nZaznam.kodStatu = in_Zaznam.RocneZD.Zamestnanec.AdresaZamestnanca.Stat.StatKod
        Else
          nZaznam.stat = "Slovensko"
          nZaznam.kodStatu = "703"
        End If
      End If

      ' The format always gives at least one integer digit and two decimals, and Replace turns a
      ' culture's decimal comma into a dot, e.g. 1234.5 becomes "1234,50" under a comma culture
      ' and then "1234.50".
      nZaznam.r3a = in_Zaznam.Prijem.ToString("#############0.00").Replace(",", ".")
      nZaznam.r3b = 0.ToString("#############0.00").Replace(",", ".")

      nZaznam.r4 = New EcoSun.Data.rh2023.r4Type With {.box00 = 0, .box01 = 0, .box02 = 0, .box03 = 0, .box04 = 0, .box05 = 0, .box06 = 0, .box07 = 0, .box08 = 0, .box09 = 0, .box10 = 0, .box11 = 0, .box12 = 0}
      Dim subs() As Char
      ReDim Preserve subs(in_Zaznam.MesiaceZuctovania.Length)
      ' subs is replaced by the characters of MesiaceZuctovania: position 0 is the "all months"
      ' flag and positions 1 to 12 are the individual months.
      subs = in_Zaznam.MesiaceZuctovania.ToCharArray

      ' Only the exact character "1" at position 0 counts as all months; any other character falls
      ' back to the per-month digits.
      Dim vsetky As Boolean = CType(subs(0), String) = "1"

      ' With all months, only box00 is 1 and boxes 01 to 12 are 0; otherwise box00 is 0 and each
      ' month box takes its digit, e.g. "0110000000000" gives box01 = 1, box02 = 1 and the rest 0.
      nZaznam.r4.box00 = IIf(vsetky, 1, 0)
      ' IIf evaluates both branches, so Decimal.Parse runs on positions 1 to 12 even when vsetky
      ' is True; the string needs at least 13 characters that are all digits, or an exception is
      ' thrown.
      nZaznam.r4.box01 = IIf(vsetky, 0, CDec(Decimal.Parse(CType(subs(1), String))))
      nZaznam.r4.box02 = IIf(vsetky, 0, CDec(Decimal.Parse(CType(subs(2), String))))
      nZaznam.r4.box03 = IIf(vsetky, 0, CDec(Decimal.Parse(CType(subs(3), String))))
      nZaznam.r4.box04 = IIf(vsetky, 0, CDec(Decimal.Parse(CType(subs(4), String))))
      nZaznam.r4.box05 = IIf(vsetky, 0, CDec(Decimal.Parse(CType(subs(5), String))))
      nZaznam.r4.box06 = IIf(vsetky, 0, CDec(Decimal.Parse(CType(subs(6), String))))
      nZaznam.r4.box07 = IIf(vsetky, 0, CDec(Decimal.Parse(CType(subs(7), String))))
      nZaznam.r4.box08 = IIf(vsetky, 0, CDec(Decimal.Parse(CType(subs(8), String))))
      nZaznam.r4.box09 = IIf(vsetky, 0, CDec(Decimal.Parse(CType(subs(9), String))))
      nZaznam.r4.box10 = IIf(vsetky, 0, CDec(Decimal.Parse(CType(subs(10), String))))
      nZaznam.r4.box11 = IIf(vsetky, 0, CDec(Decimal.Parse(CType(subs(11), String))))
      nZaznam.r4.box12 = IIf(vsetky, 0, CDec(Decimal.Parse(CType(subs(12), String))))

      nZaznam.r5a = in_Zaznam.Socialne.ToString("#############0.00").Replace(",", ".")
      nZaznam.r5b = in_Zaznam.Zdravotne.ToString("#############0.00").Replace(",", ".")
      nZaznam.r6 = in_Zaznam.PreddavokDan.ToString("#############0.00").Replace(",", ".")

      ' r7suma is always written, while the child count in r7deti is "0" whenever the bonus amount
      ' is zero, even if DetiNaBonus has entries.
      nZaznam.r7suma = in_Zaznam.DanovyBonus.ToString("#############0.00").Replace(",", ".")
      If in_Zaznam.DanovyBonus = 0 Then
        nZaznam.r7deti = "0"
      Else
        nZaznam.r7deti = in_Zaznam.DetiNaBonus.Count
      End If
      ' r8ano is the numeric flag 1 or 0 taken from UplatnujeNCZD.
      If in_Zaznam.UplatnujeNCZD Then
        nZaznam.r8ano = 1
      Else
        nZaznam.r8ano = 0
      End If
      Dim hod As Integer = CInt(in_Zaznam.DetiNaBonus.Count)
      ' Children are listed only when the bonus is positive and the list has entries, so a
      ' negative or zero bonus exports no child entries.
      If in_Zaznam.DanovyBonus > 0 AndAlso in_Zaznam.DetiNaBonus.Count > 0 Then
        For i01 As Integer = 0 To in_Zaznam.DetiNaBonus.Count - 1
          ' Only indexes 0, 1 and 2 are processed, so at most three children reach detiZoznam
          ' whatever the list length.
          If i01 > 2 Then Exit For

          ' Each item must be a tPamRocneZDDeti, or the CType cast throws.
          Dim dieta = NaplZoznamDetiPreDB2023Trieda(CType(in_Zaznam.DetiNaBonus.Item(i01), tPamRocneZDDeti))
          nZaznam.detiZoznam.Add(dieta)
        Next
      End If


      Return nZaznam

    End Function

    Private Function DajHodnotyStlpcaCast5(ByVal in_Zaznam As tPamRocneZD) As ObneDor.EcoSun.Data.rh2023.c5stlpecType

      ' c5doplnUdaj starts as "0" and is set to "1" for every non-null record, so "0" appears only
      ' in the object returned for Nothing input.
      Dim nZaznam As New EcoSun.Data.rh2023.c5stlpecType With {.c5cislo = String.Empty, .c5doplnUdaj = "0", .c5ic = String.Empty, .c5kodStatu = String.Empty, .c5meno = String.Empty, .c5obec = String.Empty, .c5priezvisko = String.Empty,
        .c5psc = String.Empty, .c5r10 = String.Empty, .c5r3a = String.Empty, .c5r3b = String.Empty, .c5r3c = String.Empty, .c5r4a = String.Empty, .c5r4b = String.Empty, .c5r5 = String.Empty,
        .c5r6 = String.Empty, .c5r7suma = String.Empty, .c5r7sumaDds = String.Empty, .c5r8deti = String.Empty, .c5r8suma = String.Empty, .c5r9 = String.Empty, .c5rodneCislo = String.Empty,
        .c5stat = String.Empty, .c5ulica = String.Empty}

      If in_Zaznam Is Nothing Then Return nZaznam

      ' If StatObcianstvo is Nothing, the ?. yields Nothing, the comparison is False, and the
      ' record takes the second branch.
      If CType(in_Zaznam.Zamestnanec, tOsoba).StatObcianstvo?.StatKod = "703" Then
        nZaznam.c5rodneCislo = CType(in_Zaznam.Zamestnanec, tOsoba).RodneCislo.Trim
        nZaznam.c5ic = in_Zaznam.Zamestnanec.DICznec.Trim
      Else
        nZaznam.c5rodneCislo = String.Empty
        ' Without the fixed citizenship code, no personal number is exported and c5ic falls back
        ' to the birth date when DICznec is blank, e.g. 5 March 1990 gives "05.03.1990".
        nZaznam.c5ic = IIf(String.IsNullOrEmpty(in_Zaznam.Zamestnanec.DICznec.Trim), CType(in_Zaznam.Zamestnanec, tOsoba).DatumNarodenia.ToString("dd.MM.yyyy"), in_Zaznam.Zamestnanec.DICznec.Trim).ToString
      End If

      nZaznam.c5doplnUdaj = "1"
      nZaznam.c5priezvisko = CType(in_Zaznam.Zamestnanec, tOsoba).Priezvisko
      nZaznam.c5meno = CType(in_Zaznam.Zamestnanec, tOsoba).Meno
      If Not in_Zaznam.Zamestnanec.AdresaZamestnanca Is Nothing Then
        If Not String.IsNullOrEmpty(in_Zaznam.Zamestnanec.AdresaZamestnanca.Ulica) Then nZaznam.c5ulica = in_Zaznam.Zamestnanec.AdresaZamestnanca.Ulica
        If Not String.IsNullOrEmpty(in_Zaznam.Zamestnanec.AdresaZamestnanca.SupisnePlusOrientacne) Then nZaznam.c5cislo = in_Zaznam.Zamestnanec.AdresaZamestnanca.SupisnePlusOrientacne
        If Not String.IsNullOrEmpty(in_Zaznam.Zamestnanec.AdresaZamestnanca.PSC) Then nZaznam.c5psc = in_Zaznam.Zamestnanec.AdresaZamestnanca.PSC.Replace(" ", String.Empty)
        If Not String.IsNullOrEmpty(in_Zaznam.Zamestnanec.AdresaZamestnanca.Mesto) Then nZaznam.c5obec = in_Zaznam.Zamestnanec.AdresaZamestnanca.Mesto
        If Not in_Zaznam.Zamestnanec.AdresaZamestnanca.Stat Is Nothing Then
          If Not String.IsNullOrEmpty(in_Zaznam.Zamestnanec.AdresaZamestnanca.Stat.Stat) Then nZaznam.c5stat = in_Zaznam.Zamestnanec.AdresaZamestnanca.Stat.Stat
          If Not String.IsNullOrEmpty(in_Zaznam.Zamestnanec.AdresaZamestnanca.Stat.StatKod) Then nZaznam.c5kodStatu = in_Zaznam.Zamestnanec.AdresaZamestnanca.Stat.StatKod
        Else
          nZaznam.c5stat = "Slovensko"
          nZaznam.c5kodStatu = "703"
        End If
      End If

      nZaznam.c5r3a = in_Zaznam.UhrnPrijmov.ToString("#############0.00").Replace(",", ".")
      nZaznam.c5r3b = in_Zaznam.PrijmyZamestnavatel.ToString("#############0.00").Replace(",", ".")
      nZaznam.c5r3c = 0.ToString("#############0.00").Replace(",", ".")

      nZaznam.c5r4a = in_Zaznam.Socialne.ToString("#############0.00").Replace(",", ".")
      nZaznam.c5r4b = in_Zaznam.Zdravotne.ToString("#############0.00").Replace(",", ".")
      ' This pattern has one fewer optional # than the others, but the text produced is the same
      ' because the # places print only needed digits.
      nZaznam.c5r5 = in_Zaznam.ZnizenieNaDanovnika.ToString("############0.00").Replace(",", ".")
      nZaznam.c5r6 = in_Zaznam.UhrnPreddavkovNaDan.ToString("#############0.00").Replace(",", ".")

      nZaznam.c5r7suma = in_Zaznam.ZnizenieNaManzelku.ToString("#############0.00").Replace(",", ".")
      nZaznam.c5r7sumaDds = in_Zaznam.DoplnkoveDochSpor.ToString("#############0.00").Replace(",", ".")
      nZaznam.c5r8suma = in_Zaznam.NarokNaDBonus.ToString("#############0.00").Replace(",", ".")
      ' The child count is exported as a plain integer string, not in the two-decimal amount
      ' format.
      nZaznam.c5r8deti = CStr(in_Zaznam.PocetDeti)
      nZaznam.c5r9 = in_Zaznam.NarokNaBonusNaUroky.ToString("#############0.00").Replace(",", ".")

      ' c5r10 carries one signed amount: NedoplatokDane when non-zero, otherwise PreplatokDane
      ' negated, e.g. 0 and 120.5 give "-120.50"; when both are zero the result is "0.00".
      If in_Zaznam.NedoplatokDane <> 0 Then
        nZaznam.c5r10 = in_Zaznam.NedoplatokDane.ToString("#############0.00").Replace(",", ".")
      Else
        Dim pp As Decimal = in_Zaznam.PreplatokDane * (-1)
        nZaznam.c5r10 = pp.ToString("#############0.00").Replace(",", ".")
      End If

      ' Child entries need both PocetDeti > 0 and a non-empty DetiDB, and as in part 4 only the
      ' first three are taken.
      If in_Zaznam.PocetDeti > 0 AndAlso in_Zaznam.DetiDB.Count > 0 Then
        For i01 As Integer = 0 To in_Zaznam.DetiDB.Count - 1
          If i01 > 2 Then Exit For

          Dim dieta = NaplZoznamDetiPreDB2023Trieda(CType(in_Zaznam.DetiDB.Item(i01), tPamRocneZDDeti))
          nZaznam.detiZoznam.Add(dieta)
        Next
      End If

      Return nZaznam

    End Function

    Private Function NaplZoznamDetiPreDB2023Trieda(ByVal in_Dieta As tPamRocneZDDeti) As ObneDor.EcoSun.Data.rh2023.dietaUdajeStranaType

      Dim nZaznam As New EcoSun.Data.rh2023.dietaUdajeStranaType With {.dietaMenoPriezv = String.Empty, .dietaRodneCislo = String.Empty}
      ' If the child's number is missing, the birth date with no separators takes its place, e.g.
      ' 5 March 1990 becomes "05031990".
      If String.IsNullOrEmpty(in_Dieta.RodneCisloPreDB) Then
        nZaznam.dietaRodneCislo = in_Dieta.DatumNarodeniaPreDB.ToString("ddMMyyyy")
      Else
        nZaznam.dietaRodneCislo = in_Dieta.RodneCisloPreDB
      End If
      nZaznam.dietaMenoPriezv = in_Dieta.DietaPreDB
      nZaznam.dietaMesiace = New EcoSun.Data.rh2023.r4Type With {.box00 = 0, .box01 = 0, .box02 = 0, .box03 = 0, .box04 = 0, .box05 = 0, .box06 = 0, .box07 = 0, .box08 = 0, .box09 = 0, .box10 = 0, .box11 = 0, .box12 = 0}

      Dim vsetky As Boolean
      ' A Nothing RocneZD makes the ?. result Nothing, which If treats as False, so such children
      ' use the DBMes values in the second branch.
      If in_Dieta.RocneZD?.VykonatRZD Then
        ' A count of 12 in RZDdbPreMes00 means all months: box00 becomes 1 and the month boxes 0;
        ' otherwise each Boolean month flag becomes 1 or 0.
        vsetky = in_Dieta.RZDdbPreMes00 = 12
        nZaznam.dietaMesiace.box00 = IIf(vsetky, 1, 0)
        nZaznam.dietaMesiace.box01 = IIf(vsetky, 0, IIf(in_Dieta.RZDdbPreMes01, 1, 0))
        nZaznam.dietaMesiace.box02 = IIf(vsetky, 0, IIf(in_Dieta.RZDdbPreMes02, 1, 0))
        nZaznam.dietaMesiace.box03 = IIf(vsetky, 0, IIf(in_Dieta.RZDdbPreMes03, 1, 0))
        nZaznam.dietaMesiace.box04 = IIf(vsetky, 0, IIf(in_Dieta.RZDdbPreMes04, 1, 0))
        nZaznam.dietaMesiace.box05 = IIf(vsetky, 0, IIf(in_Dieta.RZDdbPreMes05, 1, 0))
        nZaznam.dietaMesiace.box06 = IIf(vsetky, 0, IIf(in_Dieta.RZDdbPreMes06, 1, 0))
        nZaznam.dietaMesiace.box07 = IIf(vsetky, 0, IIf(in_Dieta.RZDdbPreMes07, 1, 0))
        nZaznam.dietaMesiace.box08 = IIf(vsetky, 0, IIf(in_Dieta.RZDdbPreMes08, 1, 0))
        nZaznam.dietaMesiace.box09 = IIf(vsetky, 0, IIf(in_Dieta.RZDdbPreMes09, 1, 0))
        nZaznam.dietaMesiace.box10 = IIf(vsetky, 0, IIf(in_Dieta.RZDdbPreMes10, 1, 0))
        nZaznam.dietaMesiace.box11 = IIf(vsetky, 0, IIf(in_Dieta.RZDdbPreMes11, 1, 0))
        nZaznam.dietaMesiace.box12 = IIf(vsetky, 0, IIf(in_Dieta.RZDdbPreMes12, 1, 0))
      Else
        ' Same all-months rule as above, but DBMes00 is the count, and each DBMes month value is
        ' copied into its box as-is instead of being mapped to 1/0.
        vsetky = in_Dieta.DBMes00 = 12
        nZaznam.dietaMesiace.box00 = IIf(vsetky, 1, 0)
        nZaznam.dietaMesiace.box01 = IIf(vsetky, 0, in_Dieta.DBMes01)
        nZaznam.dietaMesiace.box02 = IIf(vsetky, 0, in_Dieta.DBMes02)
        nZaznam.dietaMesiace.box03 = IIf(vsetky, 0, in_Dieta.DBMes03)
        nZaznam.dietaMesiace.box04 = IIf(vsetky, 0, in_Dieta.DBMes04)
        nZaznam.dietaMesiace.box05 = IIf(vsetky, 0, in_Dieta.DBMes05)
        nZaznam.dietaMesiace.box06 = IIf(vsetky, 0, in_Dieta.DBMes06)
        nZaznam.dietaMesiace.box07 = IIf(vsetky, 0, in_Dieta.DBMes07)
        nZaznam.dietaMesiace.box08 = IIf(vsetky, 0, in_Dieta.DBMes08)
        nZaznam.dietaMesiace.box09 = IIf(vsetky, 0, in_Dieta.DBMes09)
        nZaznam.dietaMesiace.box10 = IIf(vsetky, 0, in_Dieta.DBMes10)
        nZaznam.dietaMesiace.box11 = IIf(vsetky, 0, in_Dieta.DBMes11)
        nZaznam.dietaMesiace.box12 = IIf(vsetky, 0, in_Dieta.DBMes12)
      End If

      Return nZaznam

    End Function

#End Region

  End Class
End Namespace
