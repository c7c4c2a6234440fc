' Decides which social insurance funds an employment relationship pays into, flags how irregular
' income is reported, and uses these settings in contribution calculations. The fund choice is a
' string array with one "0"/"1" character per fund. PevneNastavenie fills all seven slots from
' fixed parameter flags. NastaveniaPodlaDruhuZamestnania and DohodariNastavenie override single
' slots by employment kind code, employee type code, health status and global settings. The
' methods share class state such as Rok, Mesiac, PocetKalendarnychDni, OdvodyNepravidelnyPrijem,
' rozsahSP and EditUOW.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pam.EnumyT141zz
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' OdvodyNepravidelnyPrijem is set in three passes, and each later pass can override the
    ''' earlier ones. First, the employee type code chooses a value, using different code lists
    ''' before and from in_Rok 2023. A code that is not listed leaves the previous value. Next, the
    ''' pre-2023 reset runs. Last, the absence records are checked.
    ''' </summary>
    Private Sub NastavitNepravidelnyPrijem2023(in_Rok As Integer, in_PracPomer As tPamPracovnyPomer, in_PracPomParam As tPamPracovnyPomerParametre)
        If in_Rok < 2023 Then
        Select Case in_PracPomParam.DruhRLFO.TypZamestnancaSP
            Case "ZECD2N", "ZECD1N", "ZECD1NB", "ZECD2NB", "ZECD1DPN", "ZECD2DPN"
                'zamestnanec a ZSVČ
                OdvodyNepravidelnyPrijem = 3
            Case "ZECD3N"
                'vyslúžilec
                OdvodyNepravidelnyPrijem = 4
            Case "ZECD4N", "ZECDDPN"
                'dôchodca
                OdvodyNepravidelnyPrijem = 5
            Case "ZECN"
                'nezamestnaný
                OdvodyNepravidelnyPrijem = 2
        End Select
        Else
            Select Case in_PracPomParam.DruhRLFO.TypZamestnancaSP
                Case "ZECD2N", "ZECD1N", "ZECD3N"
                    'zamestnanec
                    OdvodyNepravidelnyPrijem = 2
                Case "ZECN"
                    'nezamestnaný
                    OdvodyNepravidelnyPrijem = 2
            End Select
        End If

        ' Reads the class fields Rok and Mesiac, and builds the month's last day from
        ' PocetKalendarnychDni, so that field must hold the day count of the current month. Before
        ' 2023, a value above 2 becomes -1 when the relationship has no end date or ends after
        ' this month.
        If (Rok < 2023) AndAlso (in_PracPomer.Koniec = Nothing OrElse in_PracPomer.Koniec > New Date(Rok, Mesiac, PocetKalendarnychDni)) AndAlso Me.OdvodyNepravidelnyPrijem > 2 Then
            OdvodyNepravidelnyPrijem = -1
        End If

        Dim lDatum_PlatPraCas23 As Date

        lDatum_PlatPraCas23 = New DateTime(Rok, Mesiac, 1)

        ' Collects end dates of absence records of kind 5 for this relationship that start on or
        ' before the first of the month. An unset end date (year 1) becomes the first of the next
        ' month, so an open record counts as lasting past this month. For March 2023 that gives 1
        ' April 2023.
        Dim ld_VyplatenyNePolrok As List(Of Object) = (From c In dc_pamNeprit Where c.PracPomer.Oid = in_PracPomer.Oid _
                            AndAlso c.ObdobieOd <= lDatum_PlatPraCas23 AndAlso c.DruhNepritomnosti = 5
                                        Select IIf(c.ObdobieDo.Year = 1, lDatum_PlatPraCas23.AddMonths(1), c.ObdobieDo)).ToList

        ' IIf returns Object, so each list item is converted back to Date here.
        For Each ld_VyplatenyNePolrokObjekt As Date In ld_VyplatenyNePolrok
            ' Only an end date on or after the month's last day sets the value to 1. For example,
            ' a record ending 15 March, checked for March, leaves the value unchanged, while an
            ' open record always sets 1.
            If ld_VyplatenyNePolrokObjekt <> Nothing AndAlso ld_VyplatenyNePolrokObjekt < New Date(Rok, Mesiac, PocetKalendarnychDni) Then
            Else
                'nie je nastavenie nepravidelného výplatného termínu
                Me.OdvodyNepravidelnyPrijem = 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Slot meaning follows PevneNastavenie: 0 sickness, 1 old-age, 2 disability, 3 unemployment, 4
    ''' accident, 5 guarantee, 6 reserve fund. Rules run in sequence and later ones win, so moving a
    ''' block changes the result for employees who match several rules.
    ''' </summary>
    Private Sub NastaveniaPodlaDruhuZamestnania(ByRef in_rozsahSP() As String, in_pracPomer As tPamPracovnyPomer, Optional in_Zdravotnystav As enumZdravotnyStav = enumZdravotnyStav.Neurčený, Optional in_Zamestnanec As tPamKmen = Nothing)
        ' Health status comes from the employee's master parameters, or defaults to good health
        ' when they are missing. A passed in_Zdravotnystav other than Neurčený replaces it. It is
        ' kept as integer text for the Contains checks below.
        Dim l_ZdravotnyStav As String = CInt(IIf(Not IsNothing(in_pracPomer?.Zamestnanec?.PamKmenParametre?.ZdravotnyStav), in_pracPomer?.Zamestnanec?.PamKmenParametre?.ZdravotnyStav, enumZdravotnyStav.Dobrý_zdravotný_stav)).ToString
        If in_Zdravotnystav <> enumZdravotnyStav.Neurčený Then l_ZdravotnyStav = CInt(in_Zdravotnystav).ToString

        'rozsah odvodov podľa DFO
        If "009,017,019,020,021,022,023,024,025,026,027,030,031, ".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then
            ' The employment kind code is matched as a substring of the comma-separated list, not
            ' compared for exact equality.
            in_rozsahSP(0) = "0"
            in_rozsahSP(3) = "0"
        End If
        If "009,030,031".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then
            in_rozsahSP(1) = "0"
        End If
        If "008,028,029".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then
            in_rozsahSP(3) = "0"
        End If
        If "010,011,012,013,014,015,016,021,022,023,024,025,026,027".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then
            in_rozsahSP(4) = "0"
        End If
        If "028,029,030,031".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then
            in_rozsahSP(4) = "0"
        End If
        If "000,001,009,017".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) AndAlso Not PamNastaveniaGlobal.NeplatiGarancnyFond Then
            ' Sets the guarantee slot only when the global setting allows it. The statutory 50
            ' percent rule further down can clear it again.
            in_rozsahSP(5) = "1"
        End If
        'rozsah odvodov podľa zdravotného stavu zamestnanca
        If "2,6".Contains(l_ZdravotnyStav) Then
            ' The status digit is matched as a substring of the list text.
            in_rozsahSP(3) = "0"
        End If
        If "7".Contains(l_ZdravotnyStav) Then
            in_rozsahSP(2) = "0"
        End If
        If "3,4,5".Contains(l_ZdravotnyStav) Then
            in_rozsahSP(2) = "0"
            in_rozsahSP(3) = "0"
        End If
        ' Runs after the status rules above, so for this status slots 2 and 3 are forced back to 1
        ' even if an earlier rule cleared them.
        If CInt(l_ZdravotnyStav) = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku_dovŕšil_dôchodkový_vek Then
            in_rozsahSP(2) = "1"
            in_rozsahSP(3) = "1"
        End If

        ' Either the relationship's employee or the separately passed in_Zamestnanec can trigger
        ' this, and it overrides the guarantee slot set earlier.
        If in_pracPomer?.Zamestnanec?.PamKmenParametre?.ZamestnanecStatutar50perc OrElse in_Zamestnanec?.PamKmenParametre?.ZamestnanecStatutar50perc Then
            in_rozsahSP(5) = "0"
        End If
        If in_pracPomer.Parametre?.DruhRLFO?.TypZamestnancaSP = "ZECN" Then
            in_rozsahSP(0) = "0"
            in_rozsahSP(3) = "0"
        End If

        If CInt(l_ZdravotnyStav) = enumZdravotnyStav.Predčasný_starobný_dôchodca Then
            ' From July 2018 onwards, an early pensioner loses the sickness slot unless
            ' PozastavPredcasDoch is set on the relationship.
            If Not New Date(Rok, Mesiac, 1) < New Date(2018, 7, 1) Then
                If Not in_pracPomer.Parametre.PozastavPredcasDoch Then
                    in_rozsahSP(0) = "0"
                End If
            End If
        End If

        ' When the employee type number equals PamCas_Vazba, an old-age pensioner keeps the
        ' sickness slot even if an earlier rule cleared it.
        If in_pracPomer.Parametre?.DruhRLFO?.TypZamestnancaSPcislo = PamCas_Vazba Then
            If CInt(l_ZdravotnyStav) = enumZdravotnyStav.Starobný_dôchodca Then
                in_rozsahSP(0) = "1"
            End If
        End If

        ' This is the last status rule, so for this status slots 2 and 3 always end as 0.
        If CInt(l_ZdravotnyStav) = enumZdravotnyStav.Vyslúžilec Then
            in_rozsahSP(2) = "0"
            in_rozsahSP(3) = "0"
        End If

    End Sub
    ''' <summary>
    ''' pevne rozsahy nastavene pre pracovny pomer
    ''' </summary>
    Private Sub PevneNastavenie(ByRef in_rozsahSP() As String, in_param As tPamPracovnyPomerParametre)

        ' Also writes the class field rozsahZP. Each Boolean parameter becomes "1" or "0" in its
        ' slot.
        rozsahZP = IIf(in_param.Zdravotne, "1", "0").ToString
        in_rozsahSP(0) = IIf(in_param.Nemocenske, 1, 0).ToString
        in_rozsahSP(1) = IIf(in_param.Starobne, 1, 0).ToString
        in_rozsahSP(2) = IIf(in_param.Invalidne, 1, 0).ToString
        in_rozsahSP(3) = IIf(in_param.VNezamestnanosti, 1, 0).ToString
        in_rozsahSP(4) = IIf(in_param.Urazove, 1, 0).ToString
        in_rozsahSP(5) = IIf(in_param.Garancne, 1, 0).ToString
        in_rozsahSP(6) = IIf(in_param.RezervnyFond, 1, 0).ToString
    End Sub
    ''' <summary>
    '''nastavenia rozsahu odvodov dohodarov
    ''' </summary>
    Private Sub DohodariNastavenie(ByRef in_rozsahSP() As String, in_param As tPamPracovnyPomerParametre, in_kmenParam As tPamKmenParametre, Optional in_ZdravotnyStav As enumZdravotnyStav = enumZdravotnyStav.Neurčený)

        ' The status comes from the master parameters unless a status other than Neurčený is
        ' passed. The guarantee slot is decided first from the global setting. After that, the
        ' ElseIf chain applies only its first matching branch. The final 50 percent rule can still
        ' clear slot 5.
        Dim l_ZdravotnyStav As enumZdravotnyStav = in_kmenParam.ZdravotnyStav
        If in_ZdravotnyStav <> enumZdravotnyStav.Neurčený Then l_ZdravotnyStav = in_ZdravotnyStav

        If Me.PamNastaveniaGlobal.NeplatiGarancnyFond Then
            in_rozsahSP(5) = "0"
        Else
            in_rozsahSP(5) = "1"
        End If

        ' A student brigade agreement clears slots 0 and 3 whatever the health status, and the
        ' status branches are skipped.
        If in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta Then
            in_rozsahSP(0) = "0"
            in_rozsahSP(3) = "0"
        Else
            If (l_ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca Or l_ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou) AndAlso in_param.DruhRLFO?.TypZamestnancaSPcislo <> PamCas_Vazba Then
                in_rozsahSP(0) = "0"
                in_rozsahSP(2) = "0"
                in_rozsahSP(3) = "0"
            ElseIf (l_ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca Or l_ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou) AndAlso in_param.DruhRLFO?.TypZamestnancaSPcislo = PamCas_Vazba Then
                in_rozsahSP(0) = "1"
                in_rozsahSP(2) = "0"
                in_rozsahSP(3) = "0"
            ElseIf l_ZdravotnyStav = enumZdravotnyStav.Predčasný_starobný_dôchodca Then
                ' A "|" is appended to the code so that only whole codes match. "ZECD2" becomes
                ' "ZECD2|", which is found, while "ZECD2N" becomes "ZECD2N|", which is not, so it
                ' falls through to the Else branch.
                If Not IsNothing(in_param.DruhRLFO) AndAlso "ZECD2|,ZECD1|".Contains(in_param.DruhRLFO.TypZamestnancaSP & "|") Then
                    in_rozsahSP(2) = "0"
                    in_rozsahSP(3) = "0"
                    ' For the matched codes, the sickness slot depends only on
                    ' PozastavPredcasDoch: "1" when it is set, "0" otherwise.
                    If in_param.PozastavPredcasDoch Then
                        in_rozsahSP(0) = "1"
                    Else
                        in_rozsahSP(0) = "0"
                    End If
                Else
                    in_rozsahSP(0) = "0"
                    in_rozsahSP(2) = "0"
                    in_rozsahSP(3) = "0"
                End If
            ElseIf "1,2".Contains(CInt(l_ZdravotnyStav).ToString) Then
                in_rozsahSP(0) = "0"
                in_rozsahSP(3) = "0"
            ElseIf Not IsNothing(in_param.DruhRLFO) AndAlso "ZECD2N|ZECD1N|".Contains(in_param.DruhRLFO.TypZamestnancaSP & "|") Then
                in_rozsahSP(0) = "0"
                in_rozsahSP(3) = "0"
            ElseIf l_ZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku Then
                'Týka sa len PP vo forme §226 zo zachovaním invalidity
                in_rozsahSP(0) = "1"
                in_rozsahSP(2) = "1"
                in_rozsahSP(3) = "1"
            ElseIf l_ZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku_dovŕšil_dôchodkový_vek Then
                in_rozsahSP(2) = "0"
                in_rozsahSP(0) = "0"
                in_rozsahSP(3) = "0"
            End If

        End If
        If in_param?.Rodic?.Zamestnanec?.PamKmenParametre?.ZamestnanecStatutar50perc OrElse in_kmenParam?.ZamestnanecStatutar50perc Then
            in_rozsahSP(5) = "0"
        End If
    End Sub

    ''' <summary>
    ''' vymaže prílohy nepravidelného výkazu pracovného pomeru za mesiac, ak sú všetky odvody nulové
    ''' </summary>
    Private Sub VymazPrilohyNepravidelnehoVykazuAkSuVsetkyOdvodyNulove(in_PracPomer As tPamPracovnyPomer)
        Dim A As Decimal

        ' Loads this relationship's irregular-report attachments for the current Mesiac and Rok
        ' through a parameterized criteria on PracovnyPomer.Oid.
        Dim dc_pamVykazSocPoistPrilNepravidelny As New ObneDor.Fw.Data.XPCollectionSun(Of tVykazSocPoistPrilNepravidelny)(EditUOW, CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracovnyPomer", "Oid", "Mesiac", "Rok"), in_PracPomer.Oid, Mesiac, Rok))

        If dc_pamVykazSocPoistPrilNepravidelny.Count > 0 Then
            ' Adds up all twelve employee and employer amounts across every attachment row. Only
            ' when the grand total is zero are all rows deleted, and the deletion is committed at
            ' once.
            For Each X As tVykazSocPoistPrilNepravidelny In dc_pamVykazSocPoistPrilNepravidelny
                A += X.NPZamestnanec
                A += X.NPZamestnavatel
                A += X.SPZamestnanec
                A += X.OSPZamestnanec
                A += X.SPZamestnavatel
                A += X.IPZamestnanec
                A += X.IPZamestnavatel
                A += X.PvNZamestnanec
                A += X.PvNZamestnavatel
                A += X.UPZamestnavatel
                A += X.GPZamestnavatel
                A += X.RFSZamestnavatel
            Next
            If A = 0 Then
                EditUOW.Delete(dc_pamVykazSocPoistPrilNepravidelny)
                EditUOW.CommitChanges()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns the employee's deductions: health insurance taken from the current calculation, plus
    ''' sickness, old-age, Osp, disability and unemployment employee contributions recomputed by
    ''' JednotlivePoistne into a new PamMzdyVypocet. Only the sickness-days and irregular-income
    ''' fields are copied into it, so the recomputation starts from those values alone.
    ''' </summary>
    Private Function DajSumuPoistnehoBezDividend(in_PracPomer As tPamPracovnyPomer,
                                                  in_OdvodyDoSocPoistovne As tSocPoistovnaOdvody,
                                                  ByRef in_PamMzdyVypocetAktual As PamMzdyVypocet,
                                                  in_SumMaxSubeh() As Decimal,
                                                  in_SumMaxMimoSubeh() As Decimal,
                                                  in_SumMinSubeh() As Decimal,
                                                  in_SumMinMimoSubeh() As Decimal,
                                                  in_SumMaxSubehNepravid() As Decimal,
                                                  in_SumMaxMimoSubehNepravid() As Decimal,
                                                  in_SumMinSubehNepravid() As Decimal,
                                                  in_SumMinMimoSubehNepravid() As Decimal) As Decimal
        Dim l_PamMzdyVypocet As New PamMzdyVypocet With {
        .PocetDniNemocenskehoPoistenia = in_PamMzdyVypocetAktual.PocetDniNemocenskehoPoistenia,
        .OdvodyNepravidelnyPrijem = in_PamMzdyVypocetAktual.OdvodyNepravidelnyPrijem,
        .RokNepravid_6 = in_PamMzdyVypocetAktual.RokNepravid_6,
        .MesiacNepravid_6 = in_PamMzdyVypocetAktual.MesiacNepravid_6}

        ' The running-sum arrays are cloned because they hold Decimal values. The clones are
        ' independent, so JednotlivePoistne can update them without changing the caller's sums.
        Dim l_SumMaxSubeh() As Decimal = in_SumMaxSubeh.Clone
        Dim l_SumMinSubeh() As Decimal = in_SumMinSubeh.Clone
        Dim l_SumMaxMimoSubeh() As Decimal = in_SumMaxMimoSubeh.Clone
        Dim l_SumMinMimoSubeh() As Decimal = in_SumMinMimoSubeh.Clone
        Dim l_SumMaxSubehNepravid() As Decimal = in_SumMaxSubehNepravid.Clone
        Dim l_SumMinSubehNepravid() As Decimal = in_SumMinSubehNepravid.Clone
        Dim l_SumMaxMimoSubehNepravid() As Decimal = in_SumMaxMimoSubehNepravid.Clone
        Dim l_SumMinMimoSubehNepravid() As Decimal = in_SumMinMimoSubehNepravid.Clone

        JednotlivePoistne(in_PracPomer, l_PamMzdyVypocet, in_OdvodyDoSocPoistovne,
                          l_SumMaxSubeh, l_SumMaxMimoSubeh, l_SumMinSubeh, l_SumMinMimoSubeh,
                          l_SumMaxSubehNepravid, l_SumMaxMimoSubehNepravid, l_SumMinSubehNepravid, l_SumMinMimoSubehNepravid,
                          True, enumZdravotnyStav.Neurčený, 0, "")

        Dim A As Decimal = in_PamMzdyVypocetAktual.ZdravotnePoistenieZamestnanec + l_PamMzdyVypocet.NpOdvodZamestnanec + l_PamMzdyVypocet.SpOdvodZamestnanec + l_PamMzdyVypocet.OspOdvodZamestnanec + l_PamMzdyVypocet.IpOdvodZamestnanec + l_PamMzdyVypocet.PvnOdvodZamestnanec
        Return A

    End Function
    ''' <summary>
    ''' vypočíta odvody zamestnanca z oslobodenej časti 13. a 14. platu
    ''' </summary>
    ''' <returns>vypočítané odvody zamestnanca</returns>
    Private Function VypocitajOdvodyOslobodenia13a14Plat(lPracPomer As tPamPracovnyPomer, in_MzdyVypocet As PamMzdyVypocet) As Decimal
        Dim A As Decimal 'odvody v celku
        A = 0

        ' NastavRozsahOdvodov must run first because it fills rozsahSP, which the slot checks
        ' below read.
        NastavRozsahOdvodov(lPracPomer, lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav, Nothing)

        If lPracPomer.Zamestnanec.SocPoistovna IsNot Nothing Then
            ' Takes the contribution-rate record valid on the first of the month for the state of
            ' the employee's social insurer.
            Dim x_OdvodyDoSocPoistovne = DirectCast(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), EditUOW, New Date(Rok, Mesiac, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lPracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid), Nothing), tSocPoistovnaOdvody)
            Dim zakSumaMimoRP As Decimal
            zakSumaMimoRP = in_MzdyVypocet.OslobodeneZP13Plat
            ' From 2020 the base is only the exempt part of the 13th salary. For earlier years the
            ' exempt part of the 14th is added.
            If Rok >= 2020 Then
                zakSumaMimoRP += 0
            Else
                zakSumaMimoRP += in_MzdyVypocet.OslobodeneZP14Plat
            End If
            ' Each fund whose slot is not "0" adds Floor(base × rate) / 100, with the rate in
            ' percent, so the result is cut to whole cents. For example, 333.33 × 1.4 = 466.662,
            ' which floors to 466 and gives 4.66.
            If rozsahSP.Substring(0, 1) <> "0" Then A += Math.Floor((zakSumaMimoRP) * x_OdvodyDoSocPoistovne.NpOdvodZamestnanec) / 100
            If rozsahSP.Substring(1, 1) <> "0" Then A += Math.Floor((zakSumaMimoRP) * x_OdvodyDoSocPoistovne.SpOdvodZamestnanec) / 100
            If rozsahSP.Substring(2, 1) <> "0" Then A += Math.Floor((zakSumaMimoRP) * x_OdvodyDoSocPoistovne.IpOdvodZamestnanec) / 100
            If rozsahSP.Substring(3, 1) <> "0" Then A += Math.Floor((zakSumaMimoRP) * x_OdvodyDoSocPoistovne.PvnOdvodZamestnanec) / 100
        Else
            Return 47
        End If
        Return A
    End Function

    ''' <summary>
    ''' vytvorí mzdovú položku pre poistné bez právneho dôvodu
    ''' </summary>
    Private Sub VytvorMzdovuPolozkuPoistneBbezPravnehoDovodu(in_PracPomerOid As System.Guid, in_Preplatok As Decimal, in_Kod As String)
        ' A zero amount creates no item. Any other amount is rounded to two decimals away from
        ' zero, so 12.345 becomes 12.35. The item is built from the definition for in_Kod and
        ' added to this relationship's items in DictPamMzdyVypocetPolozky.
        If in_Preplatok <> 0 Then
            TestVytvorenieMzdovejPolozky(DictPamMzdyVypocetPolozky(in_PracPomerOid), VytvorAktualnuDefiniciuMzdovejPolozky(in_Kod, Nothing, 0, 0), System.Math.Round(in_Preplatok, 2, MidpointRounding.AwayFromZero), 0)
        End If
    End Sub

End Class
End Namespace
