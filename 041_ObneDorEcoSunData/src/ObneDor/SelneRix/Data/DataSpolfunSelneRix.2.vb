' Builds XPO filter criteria for the EcoSun data layer and provides helpers that check a personal
' birth number, validate a character mask and split an address string. The criteria functions are
' independent. Each starts from a parsed base condition and ANDs extra conditions onto it only
' when its inputs supply them. The address splitter relies on DajIndexKoncaUlice, which relies on
' JeCislo. None of these helpers keeps state between calls.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

Namespace Global.ObneDor.EcoSun.Data
Partial Public Class DataSpolfunEcoSun

    Public Shared Function DajCriteriaAnalytUcet() As CriteriaOperator
        ' Matches records where Neplatny is either unset or False.
        Return CriteriaOperator.Parse("(isnull(Neplatny) OR Neplatny = False)")
    End Function

    Public Shared Function DajCriteriaZodpovedni(zoznam As String) As CriteriaOperator
        Dim vysledok As CriteriaOperator
        ' With no list given, every valid record matches. Otherwise the validity condition is
        ' dropped and only the listed Oids match.
        If zoznam.IsEmpty Then
            vysledok = CriteriaOperator.Parse("Neplatny=False")
        Else
            vysledok = CriteriaOperator.Parse(String.Format("Oid IN({0})", DataSpolFun.DajGuidyPreCriteriaInZoZoznamu(zoznam)))
        End If
        Return vysledok
    End Function

    Public Shared Function DajCriteriaZalohy(pUow As UnitOfWorkSelneRix, ADE As AplikaciaDataSelnerix,
                                             Optional pVarSymbolPreFilter As String = "") As CriteriaOperator

        ' The four placeholders are filled in order: Typ, Agenda, ManualneZadane = True, Rozdiel >
        ' 0. Typ and Agenda are bound as parameters rather than embedded in the text.
        Dim filter = CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?) And ({2} = True) And ({3} > 0)",
                                                          "Typ", "Agenda",
                                                          "ManualneZadane", "Rozdiel"), eTypNorritec.Záväzky, eSaldoAgenda.InéZaväzky)

        ' A missing UzavierkaDennaHS makes the null-conditional comparison Nothing, which AndAlso
        ' treats as False, so the HS lookup is skipped.
        If pUow.AplikaciaDataSelneRix.SpolocneAppDataSelneRix.GarneLin AndAlso ADE.Nastavenia.PocitacShop.UzavierkaDennaHS?.Oid <> Guid.Empty Then
            Dim najdenyHS = (From hs In New XPQuery(Of tHS)(pUow) Where hs.Oid = ADE.Nastavenia.PocitacShop.UzavierkaDennaHS.Oid).FirstOrDefault()
            ' If no tHS record has that Oid, the filter is returned without an HS condition
            ' instead of matching nothing.
            If najdenyHS IsNot Nothing Then
                Dim CriteriaHS = CriteriaOperator.FromLambda(Of tSaldo)(Function(s) s.HS Is najdenyHS)
                filter = CriteriaOperator.And(filter, CriteriaHS)
            End If
        End If

        ' The variable symbol is passed as a parameter, so its text is never parsed as criteria
        ' syntax.
        If Not String.IsNullOrEmpty(pVarSymbolPreFilter) Then
            Dim CriteriaVarSymbol = CriteriaOperator.Parse(String.Format("{0} = ?", "VarSymbol"), pVarSymbolPreFilter)
            filter = CriteriaOperator.And(filter, CriteriaVarSymbol)
        End If

        Return filter
    End Function

    Public Shared Function KontrolaRodnehoCisla(ByVal lRC As String) As Integer
        Dim lDen As Integer
        Dim lMesiac As Integer
        Dim lKratkyRok As Integer
        Dim lDlhyRok As Integer
        Dim lPlatnost2RC As Integer
        Dim lRozdelenie_Roka As Integer = 10
        Dim RCQ As String
        Dim pomRC As String
        Dim pomMax As Integer
        'uvodne nastavenie
        RCQ = lRC
        ' Returns -2 for empty input or fewer than 7 raw characters, -1 for a stripped length too
        ' short or a failed checksum, 1 for a valid number, and 0 for more than 10 digits. A
        ' non-numeric character in the first six positions makes the conversion throw.
        If String.IsNullOrEmpty(RCQ) Then
            Return -2
        End If
        ' pre osoby narodene po 31.12.1953 rozdelenie roka je 9 mesiacov od roku 1954, pre osoby narodene v roku 1954 rozdelenie roka je 10 mesiacov od roka 1954
        If (lRC.Length < 7) Then
            Return -2
        End If
        pomRC = RCQ
        If IsNothing(pomRC) = False Then
            pomRC = pomRC.Replace("/", String.Empty)
            pomRC = pomRC.Replace(ChrW(Keys.Space), String.Empty)
            pomRC = pomRC.Replace("_", String.Empty)
        End If
        lPlatnost2RC = -1 'vnutorná premenná pre druhu serioznu chybu
        lKratkyRok = CType(pomRC.Substring(0, 2), Integer)
        lDlhyRok = 0
        lMesiac = CType(pomRC.Substring(2, 2), Integer)
        lDen = CType(pomRC.Substring(4, 2), Integer)
        pomMax = 0
        ' Years below 54 allow a 9-digit number, so their minimum length is 9 instead of 10.
        If (lKratkyRok < 54) Then
            lRozdelenie_Roka = 9
        Else
            lRozdelenie_Roka = 10
        End If
        Dim pomRC_Max As Integer = Len(pomRC)
        If (pomRC_Max < lRozdelenie_Roka) Then
            Return -1 ' nespravna dlzka
        ElseIf pomRC_Max = 10 Then
            If pomRC.Substring(0, 1) = "0" Then
                lDlhyRok = 2000 + lKratkyRok
            Else
                lDlhyRok = 1900 + lKratkyRok
            End If
            ' Because 100 leaves remainder 1 when divided by 11, the sum of the five two-digit
            ' groups has the same remainder as the whole number. For 7801011207 the groups give
            ' 78+1+1+12+7 = 99, which divides by 11, so the result is 1.
            pomMax = lKratkyRok + lMesiac + lDen + CInt(pomRC.Substring(6, 2)) + CInt(pomRC.Substring(8, 2))
            If pomMax Mod 11 = 0 Then
                lPlatnost2RC = 1
            End If
        ElseIf pomRC_Max = 9 Then
            If (lKratkyRok > 53) Then
                lPlatnost2RC = -1
                lDlhyRok = 1900 + lKratkyRok
            Else
                lPlatnost2RC = 1
                lDlhyRok = 1900 + lKratkyRok
            End If
        Else
            lPlatnost2RC = 0
        End If
        ' kontrola ci nie je zly datum (mesiac, den, rok, cislo, datum pre vybrany format, ci nie je nalepeny)
        If lMesiac > 70 Then
            lMesiac -= 70
        Else
            If lMesiac > 50 Then
                lMesiac -= 50
            Else
                If lMesiac > 20 Then
                    lMesiac -= 20
                End If
            End If
        End If
        KontrolaRodnehoCisla = lPlatnost2RC
    End Function

    Private Shared Function JeCislo(znak As Char) As Boolean
        ' True only for characters from "0" to "9".
        Return (CStr(znak) >= "0") And (CStr(znak) <= "9")
    End Function

    Public Shared Function MaskaJeValidna(maska As String) As Boolean
        Dim poziciaC As New List(Of Integer)()
        Dim i As Integer
        For i = 0 To maska.Length - 1
            If maska(i) = "C" Then
                poziciaC.Add(i)
            End If
        Next i
        ' Every "C" must sit directly after the previous one, so all C's form one contiguous
        ' block. For example, "99CCC9" passes and "C9C" fails. A mask with zero or one C passes.
        For i = 1 To poziciaC.Count - 1
            If poziciaC(i) - poziciaC(i - 1) > 1 Then
                Return False
            End If
        Next i
        Return True
    End Function

    Private Shared Function DajIndexKoncaUlice(adresa As String) As Integer
        Dim rozkladStarysl As Boolean = False
        Dim Index As Integer = adresa.Length - 1
        ' Scans from the end and, after the first digit, stops at the first non-digit. For "Hlavna
        ' 12a" it stops at the space and returns 7. With no such non-digit it returns the full
        ' length.
        For i As Integer = Index To 0 Step -1
            If Not JeCislo(adresa(i)) And rozkladStarysl Then
                Index = i
                Exit For
            End If
            If JeCislo(adresa(i)) Then
                rozkladStarysl = True
            End If
        Next
        Return Index + 1
    End Function

    Public Shared Function DajSparsovanuAdresu(adresa As String) As String()
        Dim vysledok() As String = {String.Empty, String.Empty, String.Empty}
        If adresa.IsEmpty Then Return vysledok
        '----
        Dim pom() As String = {adresa, String.Empty}
        ' Only the text between the first and second slash goes to element 2. Anything after a
        ' second slash is dropped.
        If adresa.Contains("/") Then
            pom = adresa.Split("/"c)
            vysledok(2) = pom(1).Trim
        End If

        Dim index As Integer = DajIndexKoncaUlice(pom(0))
        Dim lenPred As Integer = pom(0).Length
        vysledok(0) = pom(0).Substring(0, index).Trim
        vysledok(1) = pom(0).Substring(index, lenPred - index).Trim
        ' Assumes the marker ends the street part. For "Hlavna č. 12" the street is "Hlavna č.",
        ' and cutting 3 characters leaves "Hlavna".
        If vysledok(0).Contains(" c.") Or vysledok(0).Contains(" č.") Then vysledok(0) = vysledok(0).Substring(0, vysledok(0).Length - 3)

        Return vysledok
    End Function

End Class
End Namespace
