' Decides, for one employment relation and the current month, which social insurance funds apply
' and how irregular income is classified, and clears zero-valued irregular-income report
' attachments. The fund flags travel in a string array of "0"/"1" passed ByRef, where
' PevneNastavenie maps slots 0 to 6 to Nemocenske, Starobne, Invalidne, VNezamestnanosti, Urazove,
' Garancne and RezervnyFond. PevneNastavenie writes every slot, while the other two flag methods
' only overwrite some, so earlier values survive in untouched slots. The members share class
' state: Rok, Mesiac, PocetKalendarnychDni, the first and last day of the month, EditUOW,
' dc_pamNeprit and rozsahZP.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.DialogsNET

Partial Public Class VypocetMzdy : Implements IDisposable

#Region "Premenne pre ciselniky"

#End Region

    ''' <summary>
    ''' Sets OdvodyNepravidelnyPrijem from the worker's TypZamestnancaSP, then may override it to -1
    ''' by employment end or to 1 by absence; the absence step runs last, so it wins.
    ''' </summary>
    Private Sub NastavitNepravidelnyPrijem2023(in_Rok As Integer, ByRef in_PamMzdyVypocet As PamMzdyVypocet, in_PracPomer As tPamPracovnyPomer, in_PracPomParam As tPamPracovnyPomerParametre)
        ' Before 2023 the agreement types map to 3, 4 or 5 and ZECN to 2; from 2023 only the
        ' listed types get 2. Any other type leaves the value the caller passed in.
        If in_Rok < 2023 Then
            Select Case in_PracPomParam.DruhRLFO.TypZamestnancaSP
                Case "ZECD1N", "ZECD2N", "ZECD1NB", "ZECD2NB", "ZECD1DPN", "ZECD2DPN"
                    in_PamMzdyVypocet.OdvodyNepravidelnyPrijem = 3
                Case "ZECD3N"
                    in_PamMzdyVypocet.OdvodyNepravidelnyPrijem = 4
                Case "ZECD4N", "ZECDDPN"
                    in_PamMzdyVypocet.OdvodyNepravidelnyPrijem = 5
                Case "ZECN"
                    in_PamMzdyVypocet.OdvodyNepravidelnyPrijem = 2
            End Select
        Else
            Select Case in_PracPomParam.DruhRLFO.TypZamestnancaSP
                Case "ZECD2N", "ZECD1N", "ZECD3N"
                    in_PamMzdyVypocet.OdvodyNepravidelnyPrijem = 2
                Case "ZECN"
                    in_PamMzdyVypocet.OdvodyNepravidelnyPrijem = 2
            End Select
        End If

        ' Uses the class fields Rok and Mesiac, not in_Rok. When the relation has no end date on
        ' or before the last day of the month, a pre-2023 value above 2 becomes -1; e.g. ZECD3N
        ' (4) with an open-ended relation gives -1.
        If Rok < 2023 AndAlso Not (in_PracPomer.Koniec.HasValue AndAlso in_PracPomer.Koniec <> DateTime.MinValue AndAlso in_PracPomer.Koniec <= New DateTime(Rok, Mesiac, PocetKalendarnychDni)) AndAlso in_PamMzdyVypocet.OdvodyNepravidelnyPrijem > 2 Then
            in_PamMzdyVypocet.OdvodyNepravidelnyPrijem = -1
        End If

        Dim lDatumOd As DateTime = New DateTime(Rok, Mesiac, 1)
        ' Collects end dates of type-5 absences of this relation that began on or before the first
        ' of the month; an open end (year 1) is replaced by the first day of the next month.
        Dim lKonceNepritomnosti As List(Of Object) = dc_pamNeprit.Where(Function(c) c.PracPomer.Oid = in_PracPomer.Oid AndAlso c.ObdobieOd <= lDatumOd AndAlso CInt(c.DruhNepritomnosti) = 5).Select(Function(c) IIf(c.ObdobieDo.Year = 1, lDatumOd.AddMonths(1), c.ObdobieDo)).ToList()

        For Each lKoniec As DateTime In lKonceNepritomnosti
            ' Only an absence ending before the last calendar day leaves the value alone; any
            ' absence reaching that day, including an open one, sets 1, e.g. an end on the 30th of
            ' a 30-day month.
            If lKoniec <> DateTime.MinValue AndAlso lKoniec < New DateTime(Rok, Mesiac, PocetKalendarnychDni) Then
            Else
                in_PamMzdyVypocet.OdvodyNepravidelnyPrijem = 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears or sets fund flags by employment-type code, health status, statutory-body share and
    ''' SP worker type. Steps run in order, so a later step overrides an earlier one for the same
    ''' slot.
    ''' </summary>
    Private Sub NastaveniaPodlaDruhuZamestnania(ByRef in_rozsahSP As String(), in_pracPomer As tPamPracovnyPomer, Optional in_Zdravotnystav As enumZdravotnyStav = enumZdravotnyStav.Neurčený, Optional in_Zamestnanec As tPamKmen = Nothing)
        ' Health status as the integer text of the enum; defaults to the stored employee status,
        ' or Dobrý_zdravotný_stav when none is stored. A caller-supplied status other than
        ' Neurčený replaces it.
        Dim lZdravotnyStav As String = CInt(IIf(Not IsNothing(in_pracPomer?.Zamestnanec?.PamKmenParametre?.ZdravotnyStav), in_pracPomer?.Zamestnanec?.PamKmenParametre?.ZdravotnyStav, enumZdravotnyStav.Dobrý_zdravotný_stav)).ToString()
        If Not in_Zdravotnystav = enumZdravotnyStav.Neurčený Then lZdravotnyStav = CInt(in_Zdravotnystav).ToString()

        ' Code lists are matched with String.Contains on a comma-joined string, so a three-digit
        ' code such as "021" matches when it appears in the list.
        If "009,017,019,020,021,022,023,024,025,026,027,030,031, ".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then
            in_rozsahSP(0) = "0"
            in_rozsahSP(3) = "0"
        End If
        If "009,030,031".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then in_rozsahSP(1) = "0"
        If "008,028,029".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then in_rozsahSP(3) = "0"
        If "010,011,012,013,014,015,016,021,022,023,024,025,026,027".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then in_rozsahSP(4) = "0"
        If "028,029,030,031".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then in_rozsahSP(4) = "0"
        ' Garancne is switched on for these codes only when the global NeplatiGarancnyFond setting
        ' is off; other codes keep the incoming slot 5.
        If "000,001,009,017".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) AndAlso Not PamNastaveniaGlobal.NeplatiGarancnyFond Then in_rozsahSP(5) = "1"

        ' Status lists are single digits, so "2,6".Contains works as an exact match for statuses 0
        ' to 9.
        If "2,6".Contains(lZdravotnyStav) Then in_rozsahSP(3) = "0"
        If "7".Contains(lZdravotnyStav) Then in_rozsahSP(2) = "0"
        If "3,4,5".Contains(lZdravotnyStav) Then
            in_rozsahSP(2) = "0"
            in_rozsahSP(3) = "0"
        End If
        ' Status 8 turns Invalidne and VNezamestnanosti back on even if the employment-type checks
        ' above cleared them.
        If CInt(lZdravotnyStav) = 8 Then
            in_rozsahSP(2) = "1"
            in_rozsahSP(3) = "1"
        End If

        ' Either the relation's employee or the optional in_Zamestnanec can trigger this, but the
        ' date checks below always read the relation's employee.
        If in_pracPomer?.Zamestnanec?.PamKmenParametre?.ZamestnanecStatutar50perc OrElse in_Zamestnanec?.PamKmenParametre?.ZamestnanecStatutar50perc Then
            ' No dates set at all means the statutory flag applies without a time limit, so
            ' Garancne is cleared.
            If in_pracPomer.Zamestnanec.PamKmenParametre.DatumOdStatutar50 = DateTime.MinValue AndAlso in_pracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50 = DateTime.MinValue Then
                in_rozsahSP(5) = "0"
            ElseIf in_pracPomer.Zamestnanec.PamKmenParametre.DatumOdStatutar50 <= lPrvyDenVMesiaci AndAlso (in_pracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50 >= lPoslednyDenVMesiaci OrElse in_pracPomer.Zamestnanec.PamKmenParametre.DatumDoStatutar50 = DateTime.MinValue) Then
                in_rozsahSP(5) = "0"
            End If
        End If

        ' ZECN workers lose Nemocenske and VNezamestnanosti regardless of the employment-type
        ' code.
        If in_pracPomer.Parametre?.DruhRLFO?.TypZamestnancaSP = "ZECN" Then
            in_rozsahSP(0) = "0"
            in_rozsahSP(3) = "0"
        End If

        ' For status 4 from July 2018 onward, Nemocenske is cleared unless PozastavPredcasDoch is
        ' set.
        If CInt(lZdravotnyStav) = 4 AndAlso Not (New DateTime(Rok, Mesiac, 1) < New DateTime(2018, 7, 1)) Then
            If Not in_pracPomer.Parametre.PozastavPredcasDoch Then
                in_rozsahSP(0) = "0"
            End If
        End If

        ' For the PamCas_Vazba worker type with status 3, Nemocenske is switched back on after the
        ' earlier clearing.
        If in_pracPomer.Parametre?.DruhRLFO?.TypZamestnancaSPcislo = PamCas_Vazba AndAlso CInt(lZdravotnyStav) = 3 Then in_rozsahSP(0) = "1"

        If CInt(lZdravotnyStav) = 7 Then
            in_rozsahSP(2) = "0"
            in_rozsahSP(3) = "0"
        End If
    End Sub

    ''' <summary>
    ''' Copies the fund choices from the relation parameters into every slot 0 to 6, so the array
    ''' must have at least seven elements.
    ''' </summary>
    Private Sub PevneNastavenie(ByRef in_rozsahSP As String(), in_param As tPamPracovnyPomerParametre)
        ' Health insurance is kept in the class field rozsahZP, not in the array.
        rozsahZP = IIf(in_param.Zdravotne, "1", "0").ToString()
        in_rozsahSP(0) = IIf(in_param.Nemocenske, 1, 0).ToString()
        in_rozsahSP(1) = IIf(in_param.Starobne, 1, 0).ToString()
        in_rozsahSP(2) = IIf(in_param.Invalidne, 1, 0).ToString()
        in_rozsahSP(3) = IIf(in_param.VNezamestnanosti, 1, 0).ToString()
        in_rozsahSP(4) = IIf(in_param.Urazove, 1, 0).ToString()
        in_rozsahSP(5) = IIf(in_param.Garancne, 1, 0).ToString()
        in_rozsahSP(6) = IIf(in_param.RezervnyFond, 1, 0).ToString()
    End Sub

    ''' <summary>
    ''' Flag rules for agreement workers; health status comes from the employee parameters unless
    ''' the caller passes one other than Neurčený.
    ''' </summary>
    Private Sub DohodariNastavenie(ByRef in_rozsahSP As String(), in_param As tPamPracovnyPomerParametre, in_kmenParam As tPamKmenParametre, Optional in_ZdravotnyStav As enumZdravotnyStav = enumZdravotnyStav.Neurčený)
        Dim lZdravotnyStav As enumZdravotnyStav = in_kmenParam.ZdravotnyStav
        If Not in_ZdravotnyStav = enumZdravotnyStav.Neurčený Then lZdravotnyStav = in_ZdravotnyStav

        ' Garancne starts from the global setting and is only cleared again at the end for
        ' statutory-body members.
        If PamNastaveniaGlobal.NeplatiGarancnyFond Then
            in_rozsahSP(5) = "0"
        Else
            in_rozsahSP(5) = "1"
        End If

        ' Student agreements clear Nemocenske and VNezamestnanosti and skip all status-based
        ' branches.
        If in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta Then
            in_rozsahSP(0) = "0"
            in_rozsahSP(3) = "0"
        Else
            ' The ElseIf chain stops at the first match, so order decides the result; an old-age
            ' pensioner never reaches the agreement-type or ZECD2N/ZECD1N branches below.
            If (lZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca Or lZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou) AndAlso Not in_param.DruhRLFO?.TypZamestnancaSPcislo = PamCas_Vazba Then
                in_rozsahSP(0) = "0"
                in_rozsahSP(2) = "0"
                in_rozsahSP(3) = "0"
            ElseIf (lZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca Or lZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou) AndAlso in_param.DruhRLFO?.TypZamestnancaSPcislo = PamCas_Vazba Then
                in_rozsahSP(0) = "1"
                in_rozsahSP(2) = "0"
                in_rozsahSP(3) = "0"
            ElseIf lZdravotnyStav = enumZdravotnyStav.Predčasný_starobný_dôchodca Then
                ' Appending "|" forces an exact type match: "ZECD2" gives "ZECD2|", which is
                ' found, while "ZECD2N" gives "ZECD2N|", which is not.
                If Not IsNothing(in_param.DruhRLFO) AndAlso "ZECD2|,ZECD1|".Contains(in_param.DruhRLFO.TypZamestnancaSP & "|") Then
                    in_rozsahSP(2) = "0"
                    in_rozsahSP(3) = "0"
                    If in_param.PozastavPredcasDoch Then
                        in_rozsahSP(0) = "1"
                    Else
                        in_rozsahSP(0) = "0"
                    End If
                Else
                    ' Seasonal-work agreements keep Nemocenske for early pensioners whose type is
                    ' not ZECD1 or ZECD2.
                    If Not in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca Then in_rozsahSP(0) = "0"
                    in_rozsahSP(2) = "0"
                    in_rozsahSP(3) = "0"
                End If
            ElseIf in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca AndAlso lZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent Then
                in_rozsahSP(3) = "0"
            ElseIf "1,2".Contains(CInt(lZdravotnyStav).ToString()) AndAlso Not in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca Then
                in_rozsahSP(0) = "0"
                in_rozsahSP(3) = "0"
            ElseIf Not IsNothing(in_param.DruhRLFO) AndAlso "ZECD2N|ZECD1N|".Contains(in_param.DruhRLFO.TypZamestnancaSP & "|") Then
                in_rozsahSP(0) = "0"
                in_rozsahSP(3) = "0"
            ElseIf lZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku Then
                in_rozsahSP(0) = "1"
                in_rozsahSP(2) = "1"
                in_rozsahSP(3) = "1"
            ElseIf lZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku_dovŕšil_dôchodkový_vek AndAlso Not in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca Then
                in_rozsahSP(2) = "0"
                in_rozsahSP(0) = "0"
                in_rozsahSP(3) = "0"
            ElseIf lZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku_dovŕšil_dôchodkový_vek AndAlso in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca Then
                in_rozsahSP(2) = "0"
                in_rozsahSP(0) = "1"
                in_rozsahSP(3) = "1"
            ElseIf in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_Sezonna_Praca AndAlso lZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_do_70_percent_dovŕšil_dôchodkový_vek Then
                in_rozsahSP(3) = "0"
            End If
        End If

        ' Applied last, so a statutory-body member loses Garancne whatever the branches above or
        ' the global setting chose.
        If in_param?.Rodic?.Zamestnanec?.PamKmenParametre?.ZamestnanecStatutar50perc OrElse in_kmenParam?.ZamestnanecStatutar50perc Then in_rozsahSP(5) = "0"
    End Sub

    ''' <summary>
    ''' Deletes this relation's irregular-income attachments for the current month when all their
    ''' contributions add up to zero.
    ''' </summary>
    Private Sub VymazPrilohyNepravidelnehoVykazuAkSuVsetkyOdvodyNulove(in_PracPomer As tPamPracovnyPomer)
        Dim lSumaOdvodov As Decimal = 0
        ' The XPO criteria select attachments by PracovnyPomer.Oid, Mesiac and Rok in EditUOW.
        Dim lPrilohy As New XPCollectionSun(Of tVykazSocPoistPrilNepravidelny)(EditUOW, CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracovnyPomer", "Oid", "Mesiac", "Rok"), in_PracPomer.Oid, Mesiac, Rok))

        If lPrilohy.Count > 0 Then
            For Each lPriloha As tVykazSocPoistPrilNepravidelny In lPrilohy
                lSumaOdvodov += lPriloha.NPZamestnanec
                lSumaOdvodov += lPriloha.NPZamestnavatel
                lSumaOdvodov += lPriloha.SPZamestnanec
                lSumaOdvodov += lPriloha.OSPZamestnanec
                lSumaOdvodov += lPriloha.SPZamestnavatel
                lSumaOdvodov += lPriloha.IPZamestnanec
                lSumaOdvodov += lPriloha.IPZamestnavatel
                lSumaOdvodov += lPriloha.PvNZamestnanec
                lSumaOdvodov += lPriloha.PvNZamestnavatel
                lSumaOdvodov += lPriloha.UPZamestnavatel
                lSumaOdvodov += lPriloha.GPZamestnavatel
                lSumaOdvodov += lPriloha.RFSZamestnavatel
            Next

            ' The sum is signed, so amounts that cancel, such as 5 and -5, also lead to deletion.
            If lSumaOdvodov = 0 Then
                EditUOW.Delete(lPrilohy)
                ' CommitChanges saves the whole EditUOW, including any other pending changes in
                ' it.
                EditUOW.CommitChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the employee's total insurance: health insurance from the current computation plus
    ''' the employee shares of the other funds, recomputed separately.
    ''' </summary>
    Private Function DajSumuPoistnehoBezDividend(in_PracPomer As tPamPracovnyPomer, in_OdvodyDoSocPoistovne As tSocPoistovnaOdvody, ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet, in_SumMaxSubeh As Decimal(), in_SumMaxMimoSubeh As Decimal(), in_SumMinSubeh As Decimal(), in_SumMinMimoSubeh As Decimal(), in_SumMaxSubehNepravid As Decimal(), in_SumMaxMimoSubehNepravid As Decimal(), in_SumMinSubehNepravid As Decimal(), in_SumMinMimoSubehNepravid As Decimal()) As Decimal
        Dim lSuma As Decimal
        ' A new computation object takes only these four fields, so JednotlivePoistne never writes
        ' into in_PamMzdyVypocetAktual.
        Dim lVypocet As New PamMzdyVypocet With {
            .PocetDniNemocenskehoPoistenia = in_PamMzdyVypocetAktual.PocetDniNemocenskehoPoistenia,
            .OdvodyNepravidelnyPrijem = in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem,
            .RokNepravid_6 = in_PamMzdyVypocetAktual.RokNepravid_6,
            .MesiacNepravid_6 = in_PamMzdyVypocetAktual.MesiacNepravid_6}

        ' Each running-sum array is cloned; decimals are value types, so updates JednotlivePoistne
        ' makes to the copies leave the caller's totals unchanged.
        Dim lSumMaxSubeh As Decimal() = CType(in_SumMaxSubeh.Clone(), Decimal())
        Dim lSumMinSubeh As Decimal() = CType(in_SumMinSubeh.Clone(), Decimal())
        Dim lSumMaxMimoSubeh As Decimal() = CType(in_SumMaxMimoSubeh.Clone(), Decimal())
        Dim lSumMinMimoSubeh As Decimal() = CType(in_SumMinMimoSubeh.Clone(), Decimal())
        Dim lSumMaxSubehNepravid As Decimal() = CType(in_SumMaxSubehNepravid.Clone(), Decimal())
        Dim lSumMinSubehNepravid As Decimal() = CType(in_SumMinSubehNepravid.Clone(), Decimal())
        Dim lSumMaxMimoSubehNepravid As Decimal() = CType(in_SumMaxMimoSubehNepravid.Clone(), Decimal())
        Dim lSumMinMimoSubehNepravid As Decimal() = CType(in_SumMinMimoSubehNepravid.Clone(), Decimal())

        JednotlivePoistne(in_PracPomer, lVypocet, in_OdvodyDoSocPoistovne, lSumMaxSubeh, lSumMaxMimoSubeh, lSumMinSubeh, lSumMinMimoSubeh, lSumMaxSubehNepravid, lSumMaxMimoSubehNepravid, lSumMinSubehNepravid, lSumMinMimoSubehNepravid, True, enumZdravotnyStav.Neurčený, 0, "")

        ' Health insurance is read from the current computation, while NP, SP, OSP, IP and PvN
        ' come from the temporary one.
        lSuma = in_PamMzdyVypocetAktual.ZdravotnePoistenieZamestnanec + lVypocet.NpOdvodZamestnanec + lVypocet.SpOdvodZamestnanec + lVypocet.OspOdvodZamestnanec + lVypocet.IpOdvodZamestnanec + lVypocet.PvnOdvodZamestnanec
        Return lSuma
    End Function

End Class
