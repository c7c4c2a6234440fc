' Works out which insurance contributions apply to an employment and builds a month-by-month
' labour-cost report from payroll calculation records. The contribution flags are text "0"/"1" in
' a string array whose slot layout PevneNastavenie shows. PevneNastavenie fills every slot from
' the employment parameters. NastaveniaPodlaDruhuZamestnania and DohodariNastavenie apply rules on
' top of the array the caller passes in. For the report, CenaPraceHS or CenaPraceDruhZam builds
' XPO criteria for each month, CyklusCenyPrace sums each cost field through
' VratCiastkuCP/VratCiastkuCPPol, and TestZaznamuCenaPrace merges every sum into the shared row
' list; both of the last two read the BCheckEditIbaCenaPrace checkbox.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Changes the caller's flag array according to the employment's kind code and the health
    ''' status. It only writes "0", except slot 5, which can also be set to "1", so untouched slots
    ''' keep the caller's values. Slots follow PevneNastavenie: 0 Nemocenske, 1 Starobne, 2
    ''' Invalidne, 3 VNezamestnanosti, 4 Urazove, 5 Garancne. in_pracPomer and its DruhZamestnania
    ''' must be set, because the kind code is read without null checks.
    ''' </summary>
    Private Sub NastaveniaPodlaDruhuZamestnania(ByRef in_rozsahSP() As String, _
                                        ByVal in_pracPomer As tPamPracovnyPomer, _
                                        Optional ByVal in_Zdravotnystav As enumZdravotnyStav = CType(-1, enumZdravotnyStav), _
                                        Optional ByVal in_Zamestnanec As tPamKmen = Nothing)

        ' Health status becomes the text of its integer value, e.g. value 3 gives "3". If the
        ' employee, its parameters or the status is missing, nezaradené is used. IIf evaluates
        ' both branches, but the null-conditional chain yields Nothing instead of throwing.
        Dim zdrstav As String = CInt(IIf(Not IsNothing(in_pracPomer?.Zamestnanec?.PamKmenParametre?.ZdravotnyStav), in_pracPomer?.Zamestnanec?.PamKmenParametre?.ZdravotnyStav, enumZdravotnyStav.[nezaradené])).ToString()

        'Kedze nemame cislic zdravotny stav Doplnam si lokalne nastavenia pre ucely vypoctu pre blok "034|035|036", musim aj in_param dat dohromady
        If in_Zdravotnystav <> CType(-1, enumZdravotnyStav) Then
            ' -1 is the "not given" sentinel; a status passed by the caller replaces the stored
            ' one for this calculation only.
            zdrstav = CInt(in_Zdravotnystav).ToString()
        End If

        ' Each test is a substring search in a comma-separated code list. Rules run in order and
        ' each can only clear further flags, apart from the guarantee flag handled below.
        If "009,017,019,020,021,022,023,024,025,026,027,030,031, ".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then
            in_rozsahSP(0) = "0"
            in_rozsahSP(3) = "0"
        End If
        ' Kinds 009, 030 and 031 also lose the old-age flag, on top of sickness and unemployment
        ' cleared just above.
        If "009,030,031".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then
            in_rozsahSP(1) = "0"
        End If
        ' These kinds lose only the unemployment flag.
        If "008,028,029".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then
            in_rozsahSP(3) = "0"
        End If

        ' The accident flag is cleared for these kinds; the next block clears it for 028–031 as
        ' well.
        If "010,011,012,013,014,015,016,021,022,023,024,025,026,027".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then
            in_rozsahSP(4) = "0"
        End If

        If "028,029,030,031".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania) Then ' vsetky dohody + statutari
            in_rozsahSP(4) = "0"
        End If

        ' The guarantee flag is switched on for 000, 001, 009 and 017, but only while the global
        ' payroll setting NeplatiGarancnyFond is off. AplikaciaData must be an AplikaciaDataEcosun
        ' or the cast throws.
        If ("000,001,009,017".Contains(in_pracPomer.DruhZamestnania.DruhZamestnania)) _
               AndAlso Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.NeplatiGarancnyFond Then
            in_rozsahSP(5) = "1"
        End If

        ' Status text "2" or "6" clears unemployment, "7" clears disability, and "3", "4" or "5"
        ' clear both. Example: status 4 with kind 000 and the setting off ends with slot 5 "1" and
        ' slots 2 and 3 "0".
        If "2,6".Contains(zdrstav) Then
            in_rozsahSP(3) = "0"
        End If
        If "7".Contains(zdrstav) Then
            in_rozsahSP(2) = "0"
        End If
        If "3,4,5".Contains(zdrstav) Then
            in_rozsahSP(2) = "0"
            in_rozsahSP(3) = "0"
        End If


        ' Runs last so the 50% statutory flag, taken from the employment's employee or the
        ' separately passed employee, overrides the guarantee "1" set above.
        If in_pracPomer?.Zamestnanec?.PamKmenParametre?.ZamestnanecStatutar50perc _
            OrElse in_Zamestnanec?.PamKmenParametre?.ZamestnanecStatutar50perc Then
            in_rozsahSP(5) = "0"
        End If
    End Sub


    ''' <summary>
    ''' Overwrites the health flag and all seven contribution flags straight from the employment
    ''' parameters: "1" for True, "0" for False. Slot 6 is the reserve fund, so the array needs
    ''' seven slots; the rule-based methods touch at most slot 5.
    ''' </summary>
    Private Sub PevneNastavenie(ByRef in_rozsahSP() As String, _
                                ByVal in_param As tPamPracovnyPomerParametre, _
                                ByRef rozsahZP As String)
        ' rozsahZP is ByRef, so the caller's health-insurance flag is replaced.
        rozsahZP = (IIf(in_param.Zdravotne, "1", "0")).ToString
        in_rozsahSP(0) = (IIf(in_param.Nemocenske, 1, 0)).ToString
        in_rozsahSP(1) = (IIf(in_param.Starobne, 1, 0)).ToString
        in_rozsahSP(2) = (IIf(in_param.Invalidne, 1, 0)).ToString
        in_rozsahSP(3) = (IIf(in_param.VNezamestnanosti, 1, 0)).ToString
        in_rozsahSP(4) = (IIf(in_param.Urazove, 1, 0)).ToString
        in_rozsahSP(5) = (IIf(in_param.Garancne, 1, 0)).ToString
        in_rozsahSP(6) = (IIf(in_param.RezervnyFond, 1, 0)).ToString
    End Sub


    ''' <summary>
    ''' Flag rules for agreement-type work. The guarantee flag is forced to "1", then the first
    ''' matching case clears its flags and returns, so at most one case applies. Flags not named by
    ''' that case keep the caller's values.
    ''' </summary>
    Private Sub DohodariNastavenie(ByRef rozsahZP As String, _
                               ByRef in_rozsahSP() As String, _
                               ByVal in_param As tPamPracovnyPomerParametre, ByVal in_kmenParam As tPamKmenParametre, _
                               Optional ByVal in_ZdravotnyStav As enumZdravotnyStav = CType(-1, enumZdravotnyStav))

        ' in_kmenParam must not be Nothing, because its status is read unconditionally.
        Dim XZdravotnyStav As enumZdravotnyStav = in_kmenParam.ZdravotnyStav

        If in_ZdravotnyStav <> CType(-1, enumZdravotnyStav) Then
            XZdravotnyStav = in_ZdravotnyStav
        End If

        in_rozsahSP(5) = "1"

        ' A general agreement ends here whatever the health status.
        If in_param.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.VseobecnaDohoda Then
            rozsahZP = "0"
            in_rozsahSP(0) = "0"
            in_rozsahSP(3) = "0"
            Exit Sub
        End If

        ' Either of these two statuses removes health, sickness, disability and unemployment.
        If XZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku Or XZdravotnyStav = enumZdravotnyStav.UbezpecenecDovrsil2OrokPredNavrhovanouVP Then
            rozsahZP = "0"
            in_rozsahSP(0) = "0"
            in_rozsahSP(2) = "0"
            in_rozsahSP(3) = "0"
            Exit Sub
        End If

        If XZdravotnyStav = enumZdravotnyStav.Poberateľ_výsluhového_dôchodku_dovŕšil_dôchodkový_vek Then
            ' "|" is appended to the employee type and each listed code ends with "|", so "ZECD2"
            ' matches while "ZECD2N" (giving "ZECD2N|") does not. Matching types keep sickness;
            ' all other types lose it too. DruhRLFO is checked for Nothing first because
            ' TypZamestnancaSP is read from it.
            If Not IsNothing(in_param.DruhRLFO) AndAlso "ZECD2|,ZECD1|".Contains(in_param.DruhRLFO.TypZamestnancaSP & "|") Then
                in_rozsahSP(2) = "0"
                in_rozsahSP(3) = "0"
            Else
                in_rozsahSP(0) = "0"
                in_rozsahSP(2) = "0"
                in_rozsahSP(3) = "0"
            End If
            Exit Sub
        End If

        ' The numeric status text "1" or "2" removes health, sickness and unemployment.
        If "1,2".Contains(CInt(XZdravotnyStav).ToString()) Then
            rozsahZP = "0"
            in_rozsahSP(0) = "0"
            in_rozsahSP(3) = "0"
            Exit Sub
        End If

        ' Only "ZECD1N|" and "ZECD2N|" match here; plain ZECD1 or ZECD2 do not, since "ZECD1|" is
        ' not a substring of this list.
        If Not IsNothing(in_param.DruhRLFO) AndAlso "ZECD2N|ZECD1N|".Contains(in_param.DruhRLFO.TypZamestnancaSP & "|") Then
            in_rozsahSP(0) = "0"
            in_rozsahSP(3) = "0"
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Merges one monthly amount into the report list. The row is keyed by lPamMzdy.Cislo and the
    ''' line number Poradie, and is created on first use with all months zeroed. The amount goes
    ''' into the column for lMesiac and is added to Spolu.
    ''' </summary>
    Private Sub TestZaznamuCenaPrace(ByRef in_CenaPrace As List(Of rptCenaPrace), ByRef lPamMzdy As rptCenaPrace, ByVal lMesiac As Integer, ByVal lPoradie As Integer, ByVal lCiastka As Decimal)
        Dim Poradie As Integer = lPoradie
        Dim Popis As String = String.Empty
        Dim zaznam As rptCenaPrace = Nothing

        ' Zero amounts create no row, so a line that is zero in every month never appears.
        If lCiastka = 0 Then Exit Sub

        If BCheckEditIbaCenaPrace.Checked AndAlso Poradie > 1 Then Exit Sub

        ' Sets the row label; a Poradie outside 1–12 leaves Popis empty.
        Select Case Poradie
            Case 1
                Popis = "Cena práce"
            Case 2
                Popis = "Hrubá mzda"
            Case 3
                Popis = "Zdravotné poistenie"
            Case 4
                Popis = "Nemocenské poistenie"
            Case 5
                Popis = "Starobné poistenie"
            Case 6
                Popis = "Invalidné poistenie"
            Case 7
                Popis = "Poistenie v nezamestnanosti"
            Case 8
                Popis = "Poistenie finančnej podpory"
            Case 9
                Popis = "Úrazové poistenie"
            Case 10
                Popis = "Garančné poistenie"
            Case 11
                Popis = "Rezervný fond solidarity"
            Case 12
                Popis = "DDS / ŽP"
        End Select

        Dim Cislo As Integer = lPamMzdy.Cislo

        ' Rows are added only below, and only when none matches, so at most one row per Cislo and
        ' Poradie exists and the first hit is that row.
        Dim lvyber As List(Of rptCenaPrace) = in_CenaPrace.FindAll(Function(x) x.Cislo = Cislo AndAlso x.Poradie = Poradie)
        If lvyber.Count > 0 Then
            zaznam = lvyber(0)
            ' The month cell is assigned, not added to, while Spolu accumulates. Example: 100 in
            ' month 1 and 120 in month 2 give Mesiac01 100, Mesiac02 120 and Spolu 220. A month
            ' outside 1–12 changes only Spolu.
            Select Case lMesiac
                Case 1
                    zaznam.Mesiac01 = lCiastka
                Case 2
                    zaznam.Mesiac02 = lCiastka
                Case 3
                    zaznam.Mesiac03 = lCiastka
                Case 4
                    zaznam.Mesiac04 = lCiastka
                Case 5
                    zaznam.Mesiac05 = lCiastka
                Case 6
                    zaznam.Mesiac06 = lCiastka
                Case 7
                    zaznam.Mesiac07 = lCiastka
                Case 8
                    zaznam.Mesiac08 = lCiastka
                Case 9
                    zaznam.Mesiac09 = lCiastka
                Case 10
                    zaznam.Mesiac10 = lCiastka
                Case 11
                    zaznam.Mesiac11 = lCiastka
                Case 12
                    zaznam.Mesiac12 = lCiastka
            End Select
            zaznam.Spolu += lCiastka
        Else
            ' A new row copies its identity fields from the template lPamMzdy.
            zaznam = New rptCenaPrace With {.Cislo = lPamMzdy.Cislo _
                                            , .Hs = lPamMzdy.Hs _
                                            , .Popis = Popis _
                                            , .Poradie = Poradie _
                                            , .PracovnyPomer = lPamMzdy.PracovnyPomer _
                                            , .Zamestnanec = lPamMzdy.Zamestnanec _
                                            , .Mesiac01 = 0, .Mesiac02 = 0, .Mesiac03 = 0, .Mesiac04 = 0 _
                                            , .Mesiac05 = 0, .Mesiac06 = 0, .Mesiac07 = 0, .Mesiac08 = 0 _
                                            , .Mesiac09 = 0, .Mesiac10 = 0, .Mesiac11 = 0, .Mesiac12 = 0}
            ' Cislo 0 gets sort key 999999999, so such rows sort after the numbered ones.
            If lPamMzdy.Cislo = 0 Then
                zaznam.Triedenie = 999999999
            Else
                zaznam.Triedenie = lPamMzdy.Cislo
            End If
            Select Case lMesiac
                Case 1
                    zaznam.Mesiac01 = lCiastka
                Case 2
                    zaznam.Mesiac02 = lCiastka
                Case 3
                    zaznam.Mesiac03 = lCiastka
                Case 4
                    zaznam.Mesiac04 = lCiastka
                Case 5
                    zaznam.Mesiac05 = lCiastka
                Case 6
                    zaznam.Mesiac06 = lCiastka
                Case 7
                    zaznam.Mesiac07 = lCiastka
                Case 8
                    zaznam.Mesiac08 = lCiastka
                Case 9
                    zaznam.Mesiac09 = lCiastka
                Case 10
                    zaznam.Mesiac10 = lCiastka
                Case 11
                    zaznam.Mesiac11 = lCiastka
                Case 12
                    zaznam.Mesiac12 = lCiastka
            End Select
            zaznam.Spolu += lCiastka
            in_CenaPrace.Add(zaznam)
        End If
    End Sub
    '----------------------------------------------------------------------------
    'HlavnyZostavaením sa plní list 
    Private Sub CenaPraceHS(ByVal lMesiac As Integer, ByVal lRok As Integer, _
                        ByVal qZoznam As XPQuery(Of tPamMzdyVypocet), ByVal lCenaPRace As List(Of rptCenaPrace), _
                        ByVal ldataCenaPrace As rptCenaPrace, ByVal lStredisko As Guid, Optional ByVal in_ZaCelok As Boolean = False)

        Dim lCriteriaPreCP1 As CriteriaOperator
        Dim lCriteriaPrePol1 As CriteriaOperator


        ' Evaluates each month from 1 to lMesiac of lRok separately, e.g. lMesiac 3 fills the
        ' January, February and March columns.
        For iMES As Integer = 1 To lMesiac
            'filter celkový mesiac, rok, podmienka header
            If in_ZaCelok Then
                ' Whole-company mode filters only by month and year. The item criteria also limit
                ' wage items to display group 6 or code M2_907.
                lCriteriaPreCP1 = CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", _
                                                        "Mesiac", "Rok"), iMES, lRok)
                lCriteriaPrePol1 = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And ({2}.{3}=? Or {4}.{5}=?)", _
                                                        "Mesiac", "Rok", "MzdovaPolozka", "SkupinaZobrazenia", _
                                                        "MzdovaPolozka", "Kod"), iMES, lRok, 6, "M2_907")
            Else
                'filter celkový mesiac, rok, podmienka header
                lCriteriaPreCP1 = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}.{4}.{5}=?", _
                                                        "Mesiac", "Rok", "PracPomer", "Parametre", "HS", "Oid"), iMES, lRok, lStredisko)
                ' Cost-centre mode filters headers through PracPomer.Parametre.HS.Oid and items
                ' through PracovnyPomer.Parametre.HS.Oid. The paths differ because they are
                ' evaluated on tPamMzdyVypocet and tPamMzdyVypocetPolozky respectively.
                lCriteriaPrePol1 = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}.{4}.{5}=? And ({6}.{7}=? Or {8}.{9}=?)", _
                                                        "Mesiac", "Rok", "PracovnyPomer", "Parametre", "HS", "Oid", _
                                                        "MzdovaPolozka", "SkupinaZobrazenia", "MzdovaPolozka", "Kod"), iMES, lRok, lStredisko, 6, "M2_907")
            End If


            ' Each month's sums go into the shared lCenaPRace list, with ldataCenaPrace as the
            ' identity template for new rows.
            CyklusCenyPrace(lCriteriaPreCP1, lCenaPRace, ldataCenaPrace, iMES, lCriteriaPrePol1)

        Next

    End Sub
    '----------------------------------------------------------------------------
    'HlavnyZostavaením sa plní list 
    Private Sub CenaPraceDruhZam(ByVal lMesiac As Integer, ByVal lRok As Integer, _
                        ByVal qZoznam As XPQuery(Of tPamMzdyVypocet), ByVal lCenaPRace As List(Of rptCenaPrace), _
                        ByVal ldataCenaPrace As rptCenaPrace, ByVal lDruhZam As Guid, Optional ByVal in_ZaCelok As Boolean = False, _
                        Optional ByRef in_CriteriaPP As CriteriaOperator = Nothing)
        Dim lCiastka As Decimal = 0
        Dim lCriteriaPreCP1 As CriteriaOperator
        Dim lCriteriaPrePol1 As CriteriaOperator


        For iMES As Integer = 1 To lMesiac
            'filter celkový mesiac, rok, podmienka header
            If in_ZaCelok Then
                lCriteriaPreCP1 = CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", _
                                                        "Mesiac", "Rok"), iMES, lRok)
                lCriteriaPrePol1 = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And ({2}.{3}=? Or {4}.{5}=?)", _
                                                        "Mesiac", "Rok", "MzdovaPolozka", "SkupinaZobrazenia", _
                                                        "MzdovaPolozka", "Kod"), iMES, lRok, 6, "M2_907")
            Else
                'filter celkový mesiac, rok, podmienka header
                lCriteriaPreCP1 = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}.{4}=?", _
                                                        "Mesiac", "Rok", "PracPomer", "DruhZamestnania", "Oid"), iMES, lRok, lDruhZam)
                ' Same month filters as the cost-centre version, but keyed by the employment-kind
                ' Oid on both the header and item paths.
                lCriteriaPrePol1 = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}.{4}=? And ({5}.{6}=? Or {7}.{8}=?)", _
                                                        "Mesiac", "Rok", "PracovnyPomer", "DruhZamestnania", "Oid", _
                                                        "MzdovaPolozka", "SkupinaZobrazenia", "MzdovaPolozka", "Kod"), iMES, lRok, lDruhZam, 6, "M2_907")
            End If


            CyklusCenyPrace(lCriteriaPreCP1, lCenaPRace, ldataCenaPrace, iMES, lCriteriaPrePol1)

        Next

    End Sub

    ''' <summary>
    ''' Sums each cost component for one month and passes it to TestZaznamuCenaPrace with its line
    ''' number.
    ''' </summary>
    Private Sub CyklusCenyPrace(ByVal lCriteriaPreCP As CriteriaOperator, _
                                    ByVal lCenaPRace As List(Of rptCenaPrace), ByVal ldataCenaPrace As rptCenaPrace, _
                                    ByVal iMes As Integer, ByVal lCriteriaPrePol As CriteriaOperator)

        Dim lCiastka As Decimal = 0

        'celkový náklad 10 /Predpisane lohysa
        lCiastka = VratCiastkuCP("CenaPrace1", lCriteriaPreCP) + _
                    VratCiastkuCPPol("Ciastka", lCriteriaPrePol)

        TestZaznamuCenaPrace(lCenaPRace, ldataCenaPrace, iMes, 1, lCiastka)

        ' Only-labour-cost mode ends here, so the remaining queries are not run.
        If BCheckEditIbaCenaPrace.Checked Then Exit Sub

        lCiastka = VratCiastkuCP("HrubaMzda", lCriteriaPreCP)
        TestZaznamuCenaPrace(lCenaPRace, ldataCenaPrace, iMes, 2, lCiastka)

        'Poistné zamestnávateľa spolu 20
        'poistné zamestnávateľa Zdravotné 21
        lCiastka = VratCiastkuCP("ZdravotnePoistenieZamestnavatel", lCriteriaPreCP)
        TestZaznamuCenaPrace(lCenaPRace, ldataCenaPrace, iMes, 3, lCiastka)

        'poistné zamestnávateľa nemocenské 22
        lCiastka = VratCiastkuCP("NpOdvodZamestnavatel", lCriteriaPreCP)
        TestZaznamuCenaPrace(lCenaPRace, ldataCenaPrace, iMes, 4, lCiastka)

        'poistné zamestnávateľa Starobné23
        lCiastka = VratCiastkuCP("SpOdvodZamestnavatel", lCriteriaPreCP)
        TestZaznamuCenaPrace(lCenaPRace, ldataCenaPrace, iMes, 5, lCiastka)

        'poistné zamestnávateľa Invalidné24
        lCiastka = VratCiastkuCP("IpOdvodZamestnavatel", lCriteriaPreCP)
        TestZaznamuCenaPrace(lCenaPRace, ldataCenaPrace, iMes, 6, lCiastka)

        'poistné zamestnávateľa Poistenie v nezamestnanosti 25
        lCiastka = VratCiastkuCP("PfpOdvodZamestnavatel", lCriteriaPreCP)
        TestZaznamuCenaPrace(lCenaPRace, ldataCenaPrace, iMes, 7, lCiastka)

        'poistné zamestnávateľa Poistenie v fin pods 26
        lCiastka = VratCiastkuCP("PvnOdvodZamestnavatel", lCriteriaPreCP)
        TestZaznamuCenaPrace(lCenaPRace, ldataCenaPrace, iMes, 8, lCiastka)

        'poistné zamestnávateľa Úrazové  27
        lCiastka = VratCiastkuCP("UpOdvodZamestnavatel", lCriteriaPreCP)
        TestZaznamuCenaPrace(lCenaPRace, ldataCenaPrace, iMes, 9, lCiastka)

        'poistné zamestnávateľa GarančnépoistenieZamestnavatel 28
        lCiastka = VratCiastkuCP("GpOdvodZamestnavatel", lCriteriaPreCP)
        ' These last three rows take their line numbers from UPtel, GPtel and RFtel. The label
        ' TestZaznamuCenaPrace gives them depends on those values falling in its 1–12 cases.
        TestZaznamuCenaPrace(lCenaPRace, ldataCenaPrace, iMes, UPtel, lCiastka)

        'poistné zamestnávateľa Rezervný fond solidarity 29
        lCiastka = VratCiastkuCP("RfsOdvodZamestnavatel", lCriteriaPreCP)
        TestZaznamuCenaPrace(lCenaPRace, ldataCenaPrace, iMes, GPtel, lCiastka)

        lCiastka = VratCiastkuCP("DDSZamestnavatel", lCriteriaPreCP)
        TestZaznamuCenaPrace(lCenaPRace, ldataCenaPrace, iMes, RFtel, lCiastka)


    End Sub
    ''' <summary>
    ''' Builds the criteria text "Sum(field)" and evaluates it in Uow over the tPamMzdyVypocet
    ''' records matching the filter. The field name is inserted verbatim, so it must be a property
    ''' of that class.
    ''' </summary>
    Private Function VratCiastkuCP(ByVal pole As String, _
                                ByVal lCriteriaPreCP As CriteriaOperator) As Decimal

        Dim lCiastka As Decimal = CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse([String].Format("Sum({0})", pole)), lCriteriaPreCP))
        Return lCiastka
    End Function
    Private Function VratCiastkuCPPol(ByVal pole As String, _
                                ByVal lCriteriaPreCPPol As CriteriaOperator) As Decimal

        Dim lCiastka As Decimal = CDec(Uow.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse([String].Format("Sum({0})", pole)), lCriteriaPreCPPol))
        Return lCiastka
    End Function
    ''' <summary>
    ''' Re-runs NastavenieVyberuCenyPrace every time the grouping-by-employment-kind checkbox
    ''' toggles.
    ''' </summary>
    Private Sub BCheckEditPodlaDruhuZamestnania_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCheckEditPodlaDruhuZamestnania.CheckedChanged
        NastavenieVyberuCenyPrace()
    End Sub
    ''' <summary>
    ''' Projects one month's calculation records into health insurer, cost centre and work-function
    ''' category. A missing work function becomes Zakladna_cinnost, so Kategoria is never read from
    ''' Nothing.
    ''' </summary>
    Private Function DajVyber(ByVal in_Mesiac As Integer, ByVal in_Rok As Integer, ByVal MzdyVypocet As XPCollection(Of tPamMzdyVypocet)) As IQueryable(Of VyberPreDefinicie)
        Dim q = From x In MzdyVypocet _
                Where x.Rok = in_Rok And x.Mesiac = in_Mesiac _
                Select New VyberPreDefinicie() With {.Zp = x.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist, _
                        .Hs = x.PracPomer.Parametre.HS, _
                        .PracFunkcia = If(x.PracPomer.Parametre.PracovnaFunkcia Is Nothing, _
                                enumKategoriaCinnostPam.Zakladna_cinnost, x.PracPomer.Parametre.PracovnaFunkcia.Kategoria)}
        q.OrderBy(Function(x) x.Hs)
        ' The query runs in memory over the already loaded collection; AsQueryable only wraps it
        ' to match the return type.
        Return q.AsQueryable()
    End Function

    ''' <summary>
    ''' A shared Validating handler for three editors. BeginInvoke posts PrepocitajRiadok8_2019 to
    ''' the UI message queue, so it runs after the validation event finishes rather than inside it.
    ''' </summary>
    Private Sub B5_2019_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles B5_2019.Validating, B6_2019.Validating, B7_2019.Validating
        BeginInvoke(New InvokeDelegate(AddressOf PrepocitajRiadok8_2019))
    End Sub
End Class
End Namespace
