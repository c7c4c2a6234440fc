''' <summary>
''' Builds the monthly social-insurance reports for the period held in the application's current
''' period settings. For one insurer it rebuilds a regular report with one attachment per matching
''' payroll calculation row, and for each insurer in a loaded collection it makes sure an
''' irregular-income report header exists. The constructor captures the month and year once, and
''' every query and every new record afterwards uses that pair. The regular path deletes the
''' previous report for the same insurer and period before creating a new one, then fills
''' attachments from payroll rows, or from recalculation records in a correction batch. All reads,
''' writes and commits go through the single unit of work passed to the constructor.
''' </summary>
Public Structure NarokDB
    Public Property Stary As Decimal
    Public Property Novy As Decimal
    Public Property MaNarok As Integer
    Public Property PocetMesiacov As Integer
End Structure

''' <summary>
''' Holds the unit of work and the reporting month and year. Create it after the application period
''' is set, because an existing instance does not pick up later changes to that period.
''' </summary>
Public Class VypocetVykazuSP
    ''' <summary>
    ''' Shared unit of work through which every lookup, new object, delete and commit in this class
    ''' runs.
    ''' </summary>
    Public uow As Fw.Data.UnitOfWorkSun
    ''' <summary>
    ''' Reporting month and year, read once in the constructor and fixed for the instance's
    ''' lifetime. Every New Date built from them needs the month to be in the range 1 to 12.
    ''' </summary>
    ReadOnly lAktualnyMesiac As Integer = 0
    ReadOnly lAktualnyRok As Integer = 0

    ''' <summary>
    ''' Copies the period from the application data of the given unit of work. A month outside 1 to
    ''' 12 would make the later New Date calls throw.
    ''' </summary>
    Sub New(ByVal uowVypocet As Fw.Data.UnitOfWorkSun)
        Me.uow = uowVypocet
        lAktualnyMesiac = uow.AplikaciaData.ROT.Obdobie
        lAktualnyRok = uow.AplikaciaData.ROT.AppRok.Rok
    End Sub

    ''' <summary>
    ''' Rebuilds the regular report for one insurer and the current period. sourceObject may be the
    ''' insurer itself or an existing report, from which the insurer is taken. Nothing, or any other
    ''' type, ends the method without changes. The steps run in this order: require a contribution
    ''' setup valid for the insurer's state, build the payroll filter, delete any existing report
    ''' for this insurer and period, create a fresh report, fill its attachments, then commit.
    ''' </summary>
    Public Sub VypocetVykazZamestnavatelPravidelny(ByVal sourceObject As Fw.Data.XPObjectObneDor, ByVal in_CharakterDavky As enumCharakterDavky)
        Dim lSocPoistovna As tSocPoistovna = Nothing
        Dim lVykazSocialnaPoistovna As tVykazSocialnaPoistovna = Nothing
        Dim lZTyzden As Integer = 0
        Dim lUTyzden As Integer = 0
        Dim zMzda As Decimal = 0

        If sourceObject Is Nothing Then Exit Sub

        ' GetType Is compares exact runtime types, so a subclass of either type is not recognized
        ' and leaves the insurer Nothing.
        If sourceObject.GetType() Is GetType(tSocPoistovna) Then
            lSocPoistovna = CType(sourceObject, tSocPoistovna)
        ElseIf sourceObject.GetType() Is GetType(tVykazSocialnaPoistovna) Then
            lSocPoistovna = CType(sourceObject, tVykazSocialnaPoistovna).SocPoistovna
        End If

        If lSocPoistovna Is Nothing Then Exit Sub

        ' Looks up the contribution setup record valid on the first day of the reporting month
        ' whose OdvodPreStat matches the insurer's state. If there is none, no report is built.
        Dim lVykazOdvody As tSocPoistovnaOdvody = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), uow, New Date(lAktualnyRok, lAktualnyMesiac, 1), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tSocPoistovnaOdvody.OdvodPreStat), NameOf(tSocPoistovnaOdvody.Oid)), lSocPoistovna.StatPoistovne.Oid), Nothing)

        If lVykazOdvody Is Nothing Then Exit Sub

        Dim originalCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        ' Selects payroll calculation rows of the reporting month and year with NepravidelnyPrijem
        ' False. A row qualifies when its four levies NpOdvodZamestnanec, SpOdvodZamestnanec,
        ' UpOdvodZamestnavatel and RfsOdvodZamestnavatel sum above zero, or when it is flagged
        ' TiezZaraditDoPrilVykazuSP. The arguments bind to the ? marks in order: month, year,
        ' False, 0, True.
        originalCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And (({3} + {4} + {5} + {6})>? Or {7}=?)",
                                                                                  If(NameOf(tPamMzdyVypocet.Mesiac), ""), If(NameOf(tPamMzdyVypocet.Rok), ""), NameOf(tPamMzdyVypocet.NepravidelnyPrijem),
                                                                                  If(NameOf(tPamMzdyVypocet.NpOdvodZamestnanec), ""), If(NameOf(tPamMzdyVypocet.SpOdvodZamestnanec), ""),
                                                                                  If(NameOf(tPamMzdyVypocet.UpOdvodZamestnavatel), ""), If(NameOf(tPamMzdyVypocet.RfsOdvodZamestnavatel), ""),
                                                                                  If(NameOf(tPamMzdyVypocet.TiezZaraditDoPrilVykazuSP), "")), lAktualnyMesiac, lAktualnyRok, False, 0, True)

        ' Adds a condition on the employment relationship: it has no end date, or it ends on or
        ' after the first day of the month. A relationship that ended before the month drops out,
        ' while one ending mid-month stays in.
        originalCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, originalCriteria,
                                                  DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("(Isnull({0}.{1}) Or {2}.{3}>=?)", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPracovnyPomer.Koniec), NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPracovnyPomer.Koniec)), New Date(lAktualnyRok, lAktualnyMesiac, 1, 0, 0, 0)))

        ' Adds a condition that the employee's insurer is the one being reported, following the
        ' path from calculation row to employment relationship to employee to insurer.
        originalCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, originalCriteria,
                                                                              DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}.{2}.{3}=?", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPracovnyPomer.Zamestnanec), NameOf(tZamestnanec.SocPoistovna), NameOf(tSocPoistovna.Oid)), lSocPoistovna.Oid))

        ' Finds an existing regular report for this insurer and period. "Mesiac" and "Rok" are
        ' given here as literal property names.
        lVykazSocialnaPoistovna = Me.uow.FindObject(Of tVykazSocialnaPoistovna)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? AND {1}=? AND {2}=?", If(NameOf(tVykazSocialnaPoistovna.SocPoistovna), ""), "Mesiac", "Rok"), lSocPoistovna.Oid, lAktualnyMesiac, lAktualnyRok))

        ' An existing report is deleted together with all its attachments and committed, not
        ' updated. This way the rebuilt report never keeps attachments for rows that no longer
        ' match the filter.
        If (lVykazSocialnaPoistovna IsNot Nothing) Then
            VymazVsetkyVykazy(lVykazSocialnaPoistovna)
            lVykazSocialnaPoistovna = Nothing
        End If

        ' After the deletion above this branch always runs, so every call that gets this far
        ' leaves a newly created report.
        If lVykazSocialnaPoistovna Is Nothing Then
            lVykazSocialnaPoistovna = New tVykazSocialnaPoistovna(uow) With {.iMesiac = lAktualnyMesiac, .iRok = lAktualnyRok, .SocPoistovna = lSocPoistovna}
        End If

        ' Month and year are passed as strings and converted back with CInt inside VypocetPriloh.
        VypocetPriloh(lVykazSocialnaPoistovna, CStr(lAktualnyMesiac), CStr(lAktualnyRok), originalCriteria, in_CharakterDavky)

        ' Commits the report header after VypocetPriloh has saved its attachments one by one.
        lVykazSocialnaPoistovna.SaveAndCommit()
    End Sub

    ''' <summary>
    ''' Runs the irregular-income step once for each insurer in a display collection loaded without
    ''' criteria. Each call commits on its own.
    ''' </summary>
    Public Sub NacitajVykazySPNepravidelny()
        Dim listPoistovien = New Fw.Data.XPCollectionSunDisplay(uow, GetType(tSocPoistovna))

        For Each itemPoistovna As tSocPoistovna In listPoistovien
            VypocetVykazZamestnavatelNepravidelny(itemPoistovna)
        Next
    End Sub

    ''' <summary>
    ''' Makes sure an irregular-income report header exists for the insurer and the current period,
    ''' creating and committing it when missing. Unlike the regular path, an existing header is kept
    ''' and not deleted. The method returns without changes when the insurer is Nothing, or when no
    ''' contribution setup is valid on the first day of the month for the insurer's state.
    ''' </summary>
    Public Sub VypocetVykazZamestnavatelNepravidelny(ByRef in_Poistovna As tSocPoistovna)
        Dim lSocPoistovna As tSocPoistovna = Nothing
        Dim VypocetVykazSPNepravidelny As tVykazSocialnaPoistovnaNepravidelny = Nothing
        Dim lZTyzden As Integer = 0
        Dim lUTyzden As Integer = 0
        Dim zMzda As Decimal = 0

        lSocPoistovna = in_Poistovna
        If lSocPoistovna Is Nothing Then Exit Sub


        ' Applies the same contribution-setup check as the regular path.
        Dim lVykazOdvody As tSocPoistovnaOdvody = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), uow, New Date(lAktualnyRok, lAktualnyMesiac, 1), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tSocPoistovnaOdvody.OdvodPreStat), NameOf(tSocPoistovnaOdvody.Oid)), lSocPoistovna.StatPoistovne.Oid), Nothing)
        If lVykazOdvody Is Nothing Then Exit Sub

        Dim originalCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim zamestnanecFilter As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        ' Looks up the header by insurer, month and year, again with "Mesiac" and "Rok" as literal
        ' property names.
        VypocetVykazSPNepravidelny = Me.uow.FindObject(Of tVykazSocialnaPoistovnaNepravidelny)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? AND {1}=? AND {2}=?", If(NameOf(tVykazSocialnaPoistovnaNepravidelny.SocPoistovna), ""), "Mesiac", "Rok"), lSocPoistovna.Oid, lAktualnyMesiac, lAktualnyRok))

        ' Filter over records reached through a PamMzdyVypocet reference. It requires month and
        ' year to match, NepravidelnyPrijem to be True and the four levies to sum above zero. The
        ' arguments bind in order: month, year, True, 0.
        originalCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? AND {2}.{3} = ? AND (
            {4}.{5}+
            {6}.{7}+
            {8}.{9}+
            {10}.{11}) > ?",
            NameOf(tPamMzdyVypocet.Mesiac), NameOf(tPamMzdyVypocet.Rok),
            "PamMzdyVypocet", NameOf(tPamMzdyVypocet.NepravidelnyPrijem),
           "PamMzdyVypocet", NameOf(tPamMzdyVypocet.NpOdvodZamestnanec),
           "PamMzdyVypocet", NameOf(tPamMzdyVypocet.SpOdvodZamestnanec),
           "PamMzdyVypocet", NameOf(tPamMzdyVypocet.UpOdvodZamestnavatel),
           "PamMzdyVypocet", NameOf(tPamMzdyVypocet.RfsOdvodZamestnavatel)), lAktualnyMesiac, lAktualnyRok, True, 0)

        ' Adds the insurer condition, following the path from PamMzdyVypocet to employment
        ' relationship to employee to insurer.
        originalCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, originalCriteria,
                                                                              DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}.{2}.{3}.{4}=?",
                                                                                                                                              "PamMzdyVypocet",
                                                                                                                                              NameOf(tPamMzdyVypocet.PracPomer),
                                                                                                                                              NameOf(tPracovnyPomer.Zamestnanec),
                                                                                                                                              NameOf(tZamestnanec.SocPoistovna),
                                                                                                                                              NameOf(tSocPoistovna.Oid)),
                                                                                                                               lSocPoistovna.Oid))

        ' Filter on irregular report records of this period whose eight employee and employer
        ' amounts sum above zero. The arguments bind in order: month, year, 0.
        zamestnanecFilter = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? AND (
            {2}+
            {3}+
            {4}+
            {5}+
            {6}+
            {7}+
            {8}+
            {9}) > ?",
            NameOf(tVykazSocialnaPoistovnaNepravidelny.Mesiac), NameOf(tVykazSocialnaPoistovnaNepravidelny.Rok),
            NameOf(tVykazSocialnaPoistovnaNepravidelny.NPZamestnanec),
            NameOf(tVykazSocialnaPoistovnaNepravidelny.SPZamestnanec),
            NameOf(tVykazSocialnaPoistovnaNepravidelny.IPZamestnanec),
            NameOf(tVykazSocialnaPoistovnaNepravidelny.PvNZamestnanec),
            NameOf(tVykazSocialnaPoistovnaNepravidelny.PfpZamestnavatel),
            NameOf(tVykazSocialnaPoistovnaNepravidelny.UPZamestnavatel),
            NameOf(tVykazSocialnaPoistovnaNepravidelny.GPZamestnavatel),
            NameOf(tVykazSocialnaPoistovnaNepravidelny.RFSZamestnavatel)), lAktualnyMesiac, lAktualnyRok, 0)

        ' Adds a condition that the record's Vykaz belongs to the insurer being processed.
        zamestnanecFilter = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, zamestnanecFilter,
                                                                              DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=?",
                                                                                                                                              NameOf(tVykazSocPoistPrilNepravidelny.Vykaz),
                                                                                                                                              NameOf(tVykazSocialnaPoistovnaNepravidelny.SocPoistovna),
                                                                                                                                              NameOf(tSocPoistovna.Oid)),
                                                                                                                               lSocPoistovna.Oid))

        ' A header is created only when the lookup found none, so repeated calls for the same
        ' insurer and period reuse one header.
        If VypocetVykazSPNepravidelny Is Nothing Then
            VypocetVykazSPNepravidelny = New tVykazSocialnaPoistovnaNepravidelny(uow) With {.iMesiac = lAktualnyMesiac, .iRok = lAktualnyRok, .SocPoistovna = lSocPoistovna}
        End If

        VypocetVykazSPNepravidelny.SaveAndCommit()
    End Sub

    ''' <summary>
    ''' Creates or updates one attachment per payroll calculation row matching in_Filter and saves
    ''' each one inside the loop. Rows already covered by an irregular-income attachment are
    ''' skipped, and so are rows with no levies and no inclusion flag. For each remaining row it
    ''' fills in calendar days, employee type, range code, assessment bases, levies and hours. In a
    ''' correction batch (Opravná), bases and levies come from the recalculation record of the same
    ''' employment relationship and period, when one exists.
    ''' </summary>
    Private Sub VypocetPriloh(ByVal lAktualnyVykazSP As tVykazSocialnaPoistovna, ByVal lAktualnyMesiac As String, ByVal lAktualnyRok As String, ByVal in_Filter As DevExpress.Data.Filtering.CriteriaOperator, ByVal in_CharacterDavky As enumCharakterDavky)
        Dim lAktualnyDatum As Date

        lAktualnyDatum = New Date(CInt(lAktualnyRok), CInt(lAktualnyMesiac), 1)

        ' The sort array is empty, so rows are processed in whatever order the data layer returns
        ' them.
        Dim CursorPoistenci As New Fw.Data.XPCollectionSun(Of tPamMzdyVypocet)(uow, in_Filter, New DevExpress.Xpo.SortProperty() {})

        For Each PocterPamVypocet As tPamMzdyVypocet In CursorPoistenci
            Dim lPrilohaSP As tVykazSocialnaPoistovnaPriloha
            Dim lVykazSocialnaPoistovnaPrilohaNepravidelný As tVykazSocPoistPrilNepravidelny

            ' Looks for an irregular-income attachment with the same month, year and employment
            ' relationship as this row.
            lVykazSocialnaPoistovnaPrilohaNepravidelný = Me.uow.FindObject(Of tVykazSocPoistPrilNepravidelny)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3} =?",
                                                            NameOf(tVykazSocPoistPrilNepravidelny.Mesiac), NameOf(tVykazSocPoistPrilNepravidelny.Rok), NameOf(tVykazSocPoistPrilNepravidelny.PracovnyPomer), NameOf(tVykazSocPoistPrilNepravidelny.Oid)), CInt(lAktualnyMesiac), CInt(lAktualnyRok), PocterPamVypocet.PracPomer.Oid))

            ' When such an attachment exists, this row's own figures are not reported. At most an
            ' empty placeholder attachment is added, and then the row is skipped.
            If lVykazSocialnaPoistovnaPrilohaNepravidelný IsNot Nothing Then
                ' The placeholder is added only for a regular-income row with zero worked hours
                ' but a non-zero gross wage. It gets zero calendar days and no bases or levies.
                ' The outer And evaluates both sides, unlike AndAlso.
                If (Not PocterPamVypocet.NepravidelnyPrijem AndAlso PocterPamVypocet.OdpracovaneHodiny = 0) And PocterPamVypocet.HrubaMzda <> 0 Then
                    lPrilohaSP = New tVykazSocialnaPoistovnaPriloha(uow) With {
                                .iMesiac = CInt(lAktualnyMesiac),
                                .iRok = CInt(lAktualnyRok),
                                .Vykaz = lAktualnyVykazSP,
                                .Zamestnanec = PocterPamVypocet.PracPomer.Zamestnanec,
                                .PracovnyPomer = PocterPamVypocet.PracPomer,
                                .KalenarneDni = 0}
                End If

                ' Jumps to the label just before Next, which works like Continue For.
                GoTo NextPamMzdy

            End If

            ' Repeats the filter's levy test for each row: a row whose four levies sum to zero or
            ' less is dropped unless TiezZaraditDoPrilVykazuSP is set.
            If PocterPamVypocet.NpOdvodZamestnanec + PocterPamVypocet.SpOdvodZamestnanec + PocterPamVypocet.UpOdvodZamestnavatel + PocterPamVypocet.RfsOdvodZamestnavatel <= 0 AndAlso PocterPamVypocet.TiezZaraditDoPrilVykazuSP = False Then
                GoTo NextPamMzdy

            End If

            Dim lTempPamMzdyVypocetOpravny As tPamMzdySpatnyPrepocetOdvodov = Nothing
            ' Only a correction batch reads the recalculation record. Otherwise it stays Nothing,
            ' and the normal branch further down is taken.
            If in_CharacterDavky = enumCharakterDavky.Opravná Then
                lTempPamMzdyVypocetOpravny = Me.uow.FindObject(Of tPamMzdySpatnyPrepocetOdvodov)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tPamMzdySpatnyPrepocetOdvodov.PracovnyPomer)}.{NameOf(tPracovnyPomer.Oid)}=? And {NameOf(tPamMzdySpatnyPrepocetOdvodov.Mesiac)}=? And {NameOf(tPamMzdySpatnyPrepocetOdvodov.Rok)}=?", PocterPamVypocet.PracPomer.Oid, CInt(lAktualnyMesiac), CInt(lAktualnyRok)))
            End If

            ' If an attachment for this report and employment relationship is found, it is updated
            ' rather than a second one being created.
            lPrilohaSP = Me.uow.FindObject(Of tVykazSocialnaPoistovnaPriloha)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? AND {1}.{2} = ?", NameOf(tVykazSocialnaPoistovnaPriloha.Vykaz), NameOf(tVykazSocialnaPoistovnaPriloha.PracovnyPomer), NameOf(tPracovnyPomer.Oid)), lAktualnyVykazSP, PocterPamVypocet.PracPomer.Oid))

            If lPrilohaSP Is Nothing Then
                lPrilohaSP = New tVykazSocialnaPoistovnaPriloha(uow) With {
                .iMesiac = CInt(lAktualnyMesiac),
                .iRok = CInt(lAktualnyRok),
                .Vykaz = lAktualnyVykazSP,
                .Zamestnanec = PocterPamVypocet.PracPomer.Zamestnanec,
                .PracovnyPomer = PocterPamVypocet.PracPomer
            }
            End If
            ' Starts from the calculation row's calendar days. The checks that follow may reset
            ' this value or recompute it.
            lPrilohaSP.KalenarneDni = PocterPamVypocet.KalenarneDni

            ' When every employer assessment base is zero except UP, and the relationship's
            ' parameters have FondyPevneNastavenie set, the days are forced to 0.
            If PocterPamVypocet.VymerZakladNPZamestnavatel = 0 AndAlso PocterPamVypocet.VymerZakladSPZamestnavatel = 0 AndAlso PocterPamVypocet.VymerZakladIPZamestnavatel = 0 AndAlso PocterPamVypocet.VymerZakladPvNZamestnavatel = 0 AndAlso PocterPamVypocet.VymerZakladPfpZamestnavatel = 0 AndAlso PocterPamVypocet.VymerZakladGPZamestnavatel = 0 AndAlso PocterPamVypocet.VymerZakladRFSZamestnavatel = 0 AndAlso PocterPamVypocet.VymerZakladUPZamestnavatel <> 0 Then
                If PocterPamVypocet.PracPomer.Parametre.FondyPevneNastavenie Then
                    lPrilohaSP.KalenarneDni = 0
                End If
            End If

            ' If the days are still 0 while the employee SP base is non-zero, and neither the
            ' parental nor the maternity leave flag is set, the days are recomputed as the part of
            ' the reporting month covered by the employment relationship.
            If (lPrilohaSP.KalenarneDni = 0 AndAlso PocterPamVypocet.VymeriavaciZakladSPZamestnanec <> 0) AndAlso (Not PocterPamVypocet.PracPomer.RodicovskaDovolenka) AndAlso (Not PocterPamVypocet.PracPomer.MaterskaDovolenka) Then
                ' dArodr1 starts as the first day of the month, and dArodr2 becomes the last day,
                ' found as the first of the next month minus one day.
                Dim dArodr1 As Date = New Date(CInt(lAktualnyRok), CInt(lAktualnyMesiac), 1)
                Dim dArodr3 As Date = New Date(CInt(lAktualnyRok), CInt(lAktualnyMesiac), 1)
                dArodr3 = dArodr3.AddMonths(1)
                Dim dArodr2 As Date = dArodr3.AddDays(-1)

                ' A start date inside the month moves the lower bound. A start before the month
                ' leaves the lower bound on the first day.
                If dArodr1 < PocterPamVypocet.PracPomer.Zaciatok AndAlso PocterPamVypocet.PracPomer.Zaciatok <= dArodr2 Then
                    dArodr1 = PocterPamVypocet.PracPomer.Zaciatok
                End If

                ' An end date on or before the last day of the month moves the upper bound.
                ' Nothing or Date.MinValue means the relationship has no end.
                If PocterPamVypocet.PracPomer.Koniec IsNot Nothing AndAlso PocterPamVypocet.PracPomer.Koniec <> Date.MinValue AndAlso PocterPamVypocet.PracPomer.Koniec <= dArodr2 Then
                    dArodr2 = PocterPamVypocet.PracPomer.Koniec
                End If

                ' Inclusive day count. For example, in March with a start on the 10th and no end,
                ' the result is 31 - 10 + 1 = 22. With an end on the 20th it is 20 - 10 + 1 = 11.
                lPrilohaSP.KalenarneDni = dArodr2.Day - dArodr1.Day + 1


            End If

            ' Otcovske_Materske serves both as the condition and as the number of days subtracted.
            ' When the period value is below 202601, the days are reduced by it and clamped at 0;
            ' for example, 22 - 5 = 17.
            If PocterPamVypocet.Otcovske_Materske Then
                If Me.uow.AplikaciaData.ROT.ObdobieRokMesiac < 202601 Then
                    'V roku2026 sme tuto upravu zrusili.
                    lPrilohaSP.KalenarneDni = lPrilohaSP.KalenarneDni - PocterPamVypocet.Otcovske_Materske
                    If lPrilohaSP.KalenarneDni < 0 Then lPrilohaSP.KalenarneDni = 0
                End If
            End If

            ' The employee type is set only when both the parameters and their DruhRLFO exist.
            ' Otherwise the attachment keeps its earlier or default value.
            If PocterPamVypocet.PracPomer.Parametre IsNot Nothing AndAlso PocterPamVypocet.PracPomer.Parametre.DruhRLFO IsNot Nothing Then
                lPrilohaSP.TypZamestnanca = PocterPamVypocet.PracPomer.Parametre.DruhRLFO.TypZamestnancaSP
            End If

            ' Produces a range code of at least seven characters. A shorter value is left-padded
            ' with zeros, so "101" becomes "0000101", and a missing value gives seven zeros.
            ' PadLeft does not shorten a longer value.
            Dim lRozsahSPstr As String = "0000000"
            If Not String.IsNullOrEmpty(PocterPamVypocet.RozsahSP) Then lRozsahSPstr = PocterPamVypocet.RozsahSP.PadLeft(7, "0")
            If String.IsNullOrEmpty(lRozsahSPstr) Then lRozsahSPstr = "0000000"
            lPrilohaSP.RozsahSPstr = lRozsahSPstr

            ' In the correction branch, bases and levies come from the recalculation record, with
            ' the levies taken from its properties ending in New. These replace the calculation
            ' row's own figures.
            If in_CharacterDavky = enumCharakterDavky.Opravná AndAlso lTempPamMzdyVypocetOpravny IsNot Nothing Then
                lPrilohaSP.VZNPZamestnavatel = lTempPamMzdyVypocetOpravny.VymerZakladNPZamestnavatel
                lPrilohaSP.VZSPZamestnavatel = lTempPamMzdyVypocetOpravny.VymerZakladSPZamestnavatel
                lPrilohaSP.VZIPZamestnavatel = lTempPamMzdyVypocetOpravny.VymerZakladIPZamestnavatel
                lPrilohaSP.VZPvNZamestnavatel = lTempPamMzdyVypocetOpravny.VymerZakladPvNZamestnavatel
                lPrilohaSP.VZUPZamestnavatel = lTempPamMzdyVypocetOpravny.VymerZakladUPZamestnavatel
                lPrilohaSP.VZGPZamestnavatel = lTempPamMzdyVypocetOpravny.VymerZakladGPZamestnavatel
                lPrilohaSP.VZRFSZamestnavatel = lTempPamMzdyVypocetOpravny.VymerZakladRFSZamestnavatel

                lPrilohaSP.VZNPZamestnanec = lTempPamMzdyVypocetOpravny.VymeriavaciZakladNPZamestnanec
                lPrilohaSP.VZSPZamestnanec = lTempPamMzdyVypocetOpravny.VymeriavaciZakladSPZamestnanec
                lPrilohaSP.VZOSPZamestnanec = lTempPamMzdyVypocetOpravny.VZOSPZamestnanec
                lPrilohaSP.VZIPZamestnanec = lTempPamMzdyVypocetOpravny.VymeriavaciZakladIPZamestnanec
                lPrilohaSP.VZPvNZamestnanec = lTempPamMzdyVypocetOpravny.VymeriavaciZakladPvNZamestnanec

                lPrilohaSP.NPZamestnavatel = lTempPamMzdyVypocetOpravny.NpOdvodZamestnavatelNew
                lPrilohaSP.NPZamestnanec = lTempPamMzdyVypocetOpravny.NpOdvodZamestnanecNew
                lPrilohaSP.SPZamestnavatel = lTempPamMzdyVypocetOpravny.SpOdvodZamestnavatelNew
                lPrilohaSP.SPZamestnanec = lTempPamMzdyVypocetOpravny.SpOdvodZamestnanecNew
                lPrilohaSP.OSPZamestnanec = lTempPamMzdyVypocetOpravny.OspOdvodZamestnanecNew
                lPrilohaSP.IPZamestnavatel = lTempPamMzdyVypocetOpravny.IpOdvodZamestnavatelNew
                lPrilohaSP.IPZamestnanec = lTempPamMzdyVypocetOpravny.IpOdvodZamestnanecNew
                lPrilohaSP.PvNZamestnavatel = lTempPamMzdyVypocetOpravny.PvnOdvodZamestnavatelNew
                lPrilohaSP.PvNZamestnanec = lTempPamMzdyVypocetOpravny.PvnOdvodZamestnanecNew
                lPrilohaSP.PfpZamestnavatel = lTempPamMzdyVypocetOpravny.PfpOdvodZamestnavatelNew
                lPrilohaSP.UPZamestnavatel = lTempPamMzdyVypocetOpravny.UpOdvodZamestnavatelNew
                lPrilohaSP.GPZamestnavatel = lTempPamMzdyVypocetOpravny.GpOdvodZamestnavatelNew
                lPrilohaSP.RFSZamestnavatel = lTempPamMzdyVypocetOpravny.RfsOdvodZamestnavatelNew
            Else
                ' The normal branch, also used in a correction batch when no recalculation record
                ' was found, copies bases and levies straight from the calculation row.
                lPrilohaSP.VZNPZamestnavatel = PocterPamVypocet.VymerZakladNPZamestnavatel
                lPrilohaSP.VZSPZamestnavatel = PocterPamVypocet.VymerZakladSPZamestnavatel
                lPrilohaSP.VZIPZamestnavatel = PocterPamVypocet.VymerZakladIPZamestnavatel
                lPrilohaSP.VZPvNZamestnavatel = PocterPamVypocet.VymerZakladPvNZamestnavatel
                lPrilohaSP.VZPfpZamestnavatel = PocterPamVypocet.VymerZakladPfpZamestnavatel
                lPrilohaSP.VZUPZamestnavatel = PocterPamVypocet.VymerZakladUPZamestnavatel
                lPrilohaSP.VZGPZamestnavatel = PocterPamVypocet.VymerZakladGPZamestnavatel
                lPrilohaSP.VZRFSZamestnavatel = PocterPamVypocet.VymerZakladRFSZamestnavatel

                lPrilohaSP.VZNPZamestnanec = PocterPamVypocet.VymeriavaciZakladNPZamestnanec
                lPrilohaSP.VZSPZamestnanec = PocterPamVypocet.VymeriavaciZakladSPZamestnanec
                lPrilohaSP.VZOSPZamestnanec = PocterPamVypocet.VzOspZamestnanec
                lPrilohaSP.VZIPZamestnanec = PocterPamVypocet.VymeriavaciZakladIPZamestnanec
                lPrilohaSP.VZPvNZamestnanec = PocterPamVypocet.VymeriavaciZakladPvNZamestnanec

                lPrilohaSP.NPZamestnavatel = PocterPamVypocet.NpOdvodZamestnavatel
                lPrilohaSP.NPZamestnanec = PocterPamVypocet.NpOdvodZamestnanec
                lPrilohaSP.SPZamestnavatel = PocterPamVypocet.SpOdvodZamestnavatel
                lPrilohaSP.SPZamestnanec = PocterPamVypocet.SpOdvodZamestnanec
                lPrilohaSP.OSPZamestnanec = PocterPamVypocet.OspOdvodZamestnanec
                lPrilohaSP.IPZamestnavatel = PocterPamVypocet.IpOdvodZamestnavatel
                lPrilohaSP.IPZamestnanec = PocterPamVypocet.IpOdvodZamestnanec
                lPrilohaSP.PvNZamestnavatel = PocterPamVypocet.PvnOdvodZamestnavatel
                lPrilohaSP.PfpZamestnavatel = PocterPamVypocet.PfpOdvodZamestnavatel
                lPrilohaSP.PvNZamestnanec = PocterPamVypocet.PvnOdvodZamestnanec
                lPrilohaSP.UPZamestnavatel = PocterPamVypocet.UpOdvodZamestnavatel
                lPrilohaSP.GPZamestnavatel = PocterPamVypocet.GpOdvodZamestnavatel
                lPrilohaSP.RFSZamestnavatel = PocterPamVypocet.RfsOdvodZamestnavatel
            End If

            ' The Pot levies are taken from the calculation row whichever branch ran above.
            lPrilohaSP.NPZamestnavatelPot = PocterPamVypocet.NpOdvodZamestnavatelPot
            lPrilohaSP.SPZamestnavatelPot = PocterPamVypocet.SpOdvodZamestnavatelPot
            lPrilohaSP.IPZamestnavatelPot = PocterPamVypocet.IpOdvodZamestnavatelPot
            lPrilohaSP.PvNZamestnavatelPot = PocterPamVypocet.PvnOdvodZamestnavatelPot
            lPrilohaSP.PfpZamestnavatelPot = PocterPamVypocet.PfpOdvodZamestnavatelPot
            lPrilohaSP.RFSZamestnavatelPot = PocterPamVypocet.RfsOdvodZamestnavatelPot


            ' Strike days, the exclusion period and worked hours are copied from the calculation
            ' row regardless of batch type.
            lPrilohaSP.DniStrajku = PocterPamVypocet.DniStrajku
            lPrilohaSP.DniObdPar26 = PocterPamVypocet.DniObdPar26
            lPrilohaSP.VylucDobyObdobieOd = PocterPamVypocet.VylucDobyObdobieOd
            lPrilohaSP.VylucDobyObdobieDo = PocterPamVypocet.VylucDobyObdobieDo
            lPrilohaSP.VylucDobyTrva = PocterPamVypocet.VylucDobyTrva
            lPrilohaSP.OdpracovaneHodiny = PocterPamVypocet.OdpracovaneHodiny

            ' Reported hours are the worked hours plus the sum of the listed M fields of the
            ' calculation row.
            lPrilohaSP.OdpracovaneHodiny += PocterPamVypocet.M139 + PocterPamVypocet.M145 + PocterPamVypocet.M2_1452 + PocterPamVypocet.M2_1454 + PocterPamVypocet.M3_1454 + PocterPamVypocet.M2_1456 + PocterPamVypocet.M2_1455 + PocterPamVypocet.M917 + PocterPamVypocet.M2917 +
                PocterPamVypocet.M918 + PocterPamVypocet.M3918 + PocterPamVypocet.M919 + PocterPamVypocet.M195

            ' Each attachment is saved inside the loop, before the caller saves the report header.
            lPrilohaSP.SaveAndCommit()

' Target of the skip jumps. Nothing runs between this label and Next.
NextPamMzdy:
        Next

    End Sub

    ''' <summary>
    ''' Deletes the report's attachments first, then the report itself, then commits the unit of
    ''' work. Because of this order, no attachment is left pointing at a deleted report.
    ''' </summary>
    Private Sub VymazVsetkyVykazy(ByVal vykazSP As tVykazSocialnaPoistovna)
        Dim listVykazyPrilohy As Fw.Data.XPCollectionSun(Of tVykazSocialnaPoistovnaPriloha) = New Fw.Data.XPCollectionSun(Of tVykazSocialnaPoistovnaPriloha)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", If(NameOf(tVykazSocialnaPoistovnaPriloha.Vykaz), "")), vykazSP))
        uow.Delete(listVykazyPrilohy)
        vykazSP.Delete()
        uow.CommitChanges()
    End Sub

End Class
