' Builds the employer's monthly social-insurance reports for the period fixed when the object is
' created. The regular path takes an insurer or one of its reports and selects the period's wage
' calculations for that insurer's employees. It wipes any report already stored for that insurer
' and period through VymazVsetkyVykazy, creates a fresh header and lets VypocetPriloh write and
' commit one attachment row per calculation, then commits the header. The irregular path, run for
' one insurer or for every insurer through NacitajVykazySPNepravidelny, only makes sure a header
' for the period exists and saves it. All methods share the one unit of work passed to the
' constructor and the month and year read from it.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
Public Class VypocetVykazuSP
    ''' <summary>
    ''' Every lookup, new object, delete and commit in this class goes through this unit of work.
    ''' The constructor reads the period from it at once, so it must not be Nothing.
    ''' </summary>
    Public uow As Fw.Data.UnitOfWorkSun
    ''' <summary>
    ''' Month of the processed period, copied once in the constructor. It must be 1 to 12, because
    ''' every New Date built from it throws otherwise. Later changes to the application period do
    ''' not reach an instance that already exists.
    ''' </summary>
    Private ReadOnly lAktualnyMesiac As Integer = 0
    Private ReadOnly lAktualnyRok As Integer = 0
    ''' <summary>
    ''' Takes the period from the application data reached through the unit of work. No later method
    ''' reads it again.
    ''' </summary>
    Sub New(ByVal uowVypocet As Fw.Data.UnitOfWorkSun)
        uow = uowVypocet
        lAktualnyMesiac = uow.AplikaciaData.ROT.Obdobie
        lAktualnyRok = uow.AplikaciaData.ROT.AppRok.Rok
    End Sub
    ''' <summary>
    ''' Rebuilds the regular report for one insurer. sourceObject may be the insurer itself or one
    ''' of its reports. The type test is exact, so Nothing, any other type and any subclass make the
    ''' call do nothing. in_CharakterDavky is only passed on to VypocetPriloh, where a correction
    ''' batch switches to the stored recalculation values.
    ''' </summary>
    Public Sub VypocetVykazZamestnavatelPravidelny(ByVal sourceObject As Fw.Data.XPObjectObneDor, ByVal in_CharakterDavky As enumCharakterDavky)
        Dim lPoistovna As tSocPoistovna = Nothing
        Dim lVykazSP As tVykazSocialnaPoistovna = Nothing
        Dim lPocetDni As Integer = 0
        Dim lPocetHodin As Integer = 0
        Dim lSadzbaLaG As Decimal = 0
        Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        If Not sourceObject Is Nothing Then
            If sourceObject.GetType() Is GetType(tSocPoistovna) Then
                lPoistovna = sourceObject
            ElseIf sourceObject.GetType() Is GetType(tVykazSocialnaPoistovna) Then
                lPoistovna = DirectCast(sourceObject, tVykazSocialnaPoistovna).SocPoistovna
            End If
            If lPoistovna Is Nothing Then Return
            ' A contribution-rates record must be valid on the first day of the period for the
            ' insurer's state. Without one, nothing is deleted or created. The record is used only
            ' as this gate.
            Dim lAktualnaDPS As tSocPoistovnaOdvody = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), uow, New Date(lAktualnyRok, lAktualnyMesiac, 1), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tSocPoistovnaOdvody.OdvodPreStat), NameOf(tStatyCis.Oid)), lPoistovna.StatPoistovne.Oid))
            If lAktualnaDPS Is Nothing Then Return
            ' Selects the period's regular wage calculations that either have a positive sum of
            ' the four contribution amounts or carry the inclusion flag. Parameters bind to the ?
            ' marks in order: month, year, False, 0, True. Example: amounts 0, 0, 0, 0 with the
            ' flag set still qualify, and amounts 0, 12.5, 0, 0 qualify without it.
            lCriteria = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And (({3} + {4} + {5} + {6})>? Or {7}=?)",
                                                              NameOf(tPamMzdyVypocet.Mesiac),
                                                              NameOf(tPamMzdyVypocet.Rok),
                                                              NameOf(tPamMzdyVypocet.NepravidelnyPrijem),
                                                              NameOf(tPamMzdyVypocet.NpOdvodZamestnanec),
                                                              NameOf(tPamMzdyVypocet.SpOdvodZamestnanec),
                                                              NameOf(tPamMzdyVypocet.UpOdvodZamestnavatel),
                                                              NameOf(tPamMzdyVypocet.RfsOdvodZamestnavatel), NameOf(tPamMzdyVypocet.TiezZaraditDoPrilVykazuSP)),
                                                              lAktualnyMesiac, lAktualnyRok, False, 0, True)
            ' Keeps employment relations with no end date or an end on or after the first day of
            ' the period, so a relation that ended in an earlier month drops out.
            lCriteria = GroupOperator.Combine(GroupOperatorType.And, lCriteria, CriteriaOperator.Parse(String.Format("(Isnull({0}.{1}) Or {2}.{3}>=?)", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPrmPrac.Koniec), NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPrmPrac.Koniec)), New Date(lAktualnyRok, lAktualnyMesiac, 1, 0, 0, 0)))
            ' Limits the selection to employees whose insurer is the one being processed.
            lCriteria = GroupOperator.Combine(GroupOperatorType.And, lCriteria, CriteriaOperator.Parse(String.Format("{0}.{1}.{2}.{3}=?", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPrmPrac.Zamestnanec), NameOf(tZamestnanci.SocPoistovna), NameOf(tSocPoistovna.Oid)), lPoistovna.Oid))
            lVykazSP = uow.FindObject(Of tVykazSocialnaPoistovna)(CriteriaOperator.Parse(String.Format("{0}=? AND {1}=? AND {2}=?", NameOf(tVykazSocialnaPoistovna.SocPoistovna), NameOf(tVykazSocialnaPoistovna.Mesiac), NameOf(tVykazSocialnaPoistovna.Rok)), lPoistovna.Oid, lAktualnyMesiac, lAktualnyRok))
            ' An existing report is deleted together with all its attachments and committed at
            ' once, before the new data is computed. Each run therefore rebuilds the period from
            ' scratch instead of merging into old rows.
            If Not lVykazSP Is Nothing Then
                VymazVsetkyVykazy(lVykazSP)
                lVykazSP = Nothing
            End If
            ' After the block above the reference is always Nothing here, so a new header is
            ' created on every run.
            If lVykazSP Is Nothing Then
                lVykazSP = New tVykazSocialnaPoistovna(uow) With {.iMesiac = lAktualnyMesiac, .iRok = lAktualnyRok, .SocPoistovna = lPoistovna}
            End If
            ' Month and year are passed as text, and VypocetPriloh converts them back to integers.
            VypocetPriloh(lVykazSP, lAktualnyMesiac.ToString, lAktualnyRok.ToString, lCriteria, in_CharakterDavky)
            ' The header is committed after the attachment rows, which VypocetPriloh commits one
            ' by one.
            lVykazSP.SaveAndCommit()
        End If
    End Sub
    ''' <summary>
    ''' Runs the irregular-income report for each insurer the collection loads, one after another.
    ''' An exception from one insurer stops the remaining ones.
    ''' </summary>
    Public Sub NacitajVykazySPNepravidelny()
        Dim lPois As Fw.Data.XPCollectionSunDisplay = New Fw.Data.XPCollectionSunDisplay(uow, GetType(tSocPoistovna))
        For Each lPoistovna As tSocPoistovna In lPois
            VypocetVykazZamestnavatelNepravidelny(lPoistovna)
        Next
    End Sub
    ''' <summary>
    ''' Makes sure an irregular-income report header exists for the insurer and period, then saves
    ''' it. Unlike the regular path, an existing header is reused rather than deleted. Nothing
    ''' happens when the insurer is Nothing or when no contribution-rates record is valid on the
    ''' first day of the period.
    ''' </summary>
    Public Sub VypocetVykazZamestnavatelNepravidelny(ByRef in_Poistovna As tSocPoistovna)
        Dim lPoistovna As tSocPoistovna = Nothing
        Dim lVykazSP As tVykazSocialnaPoistovnaNepravidelny = Nothing
        Dim lPocetDni As Integer = 0
        Dim lPocetHodin As Integer = 0
        Dim lSadzbaLaG As Decimal = 0
        Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim lCriteria2 As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        lPoistovna = in_Poistovna
        If lPoistovna Is Nothing Then Return
        Dim lAktualnaDPS As tSocPoistovnaOdvody = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), uow, New Date(lAktualnyRok, lAktualnyMesiac, 1), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tSocPoistovnaOdvody.OdvodPreStat), NameOf(tStatyCis.Oid)), lPoistovna.StatPoistovne.Oid))
        If lAktualnaDPS Is Nothing Then Return
        ' Looks for a header already stored for this insurer and period.
        lVykazSP = uow.FindObject(Of tVykazSocialnaPoistovnaNepravidelny)(CriteriaOperator.Parse(String.Format("{0}=? AND {1}=? AND {2}=?", NameOf(tVykazSocialnaPoistovnaNepravidelny.SocPoistovna), NameOf(tVykazSocialnaPoistovnaNepravidelny.Mesiac), NameOf(tVykazSocialnaPoistovnaNepravidelny.Rok)), lPoistovna.Oid, lAktualnyMesiac, lAktualnyRok))
        lCriteria = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? AND {2}.{3} = ? AND (
            {4}.{5}+
            {6}.{7}+
            {8}.{9}+
            {10}.{11}) > ?", NameOf(tPamMzdyVypocet.Mesiac),
                                                          NameOf(tPamMzdyVypocet.Rok),
                                                          NameOf(tPamMzdyVypocet.PamMzdyVypocet),
                                                          NameOf(tPamMzdyVypocet.NepravidelnyPrijem),
                                                          NameOf(tPamMzdyVypocet.PamMzdyVypocet),
                                                          NameOf(tPamMzdyVypocet.NpOdvodZamestnanec),
                                                          NameOf(tPamMzdyVypocet.PamMzdyVypocet),
                                                          NameOf(tPamMzdyVypocet.SpOdvodZamestnanec),
                                                          NameOf(tPamMzdyVypocet.PamMzdyVypocet),
                                                          NameOf(tPamMzdyVypocet.UpOdvodZamestnavatel),
                                                          NameOf(tPamMzdyVypocet.PamMzdyVypocet),
                                                          NameOf(tPamMzdyVypocet.RfsOdvodZamestnavatel)),
                                                          lAktualnyMesiac, lAktualnyRok, True, 0)
        lCriteria = GroupOperator.Combine(GroupOperatorType.And, lCriteria, CriteriaOperator.Parse(String.Format("{0}.{1}.{2}.{3}.{4}=?", NameOf(tPamMzdyVypocet.PamMzdyVypocet), NameOf(tPrmPrac.PracPomer), NameOf(tPrmPrac.Zamestnanec), NameOf(tZamestnanci.SocPoistovna), NameOf(tSocPoistovna.Oid)), lPoistovna.Oid))

        lCriteria2 = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? AND (
            {2}+
            {3}+
            {4}+
            {5}+
            {6}+
            {7}+
            {8}+
            {9}) > ?", NameOf(tVykazSocPoistPrilNepravidelny.Mesiac), NameOf(tVykazSocPoistPrilNepravidelny.Rok),
                                                          NameOf(tVykazSocPoistPrilNepravidelny.NPZamestnanec),
                                                          NameOf(tVykazSocPoistPrilNepravidelny.SPZamestnanec),
                                                          NameOf(tVykazSocPoistPrilNepravidelny.IPZamestnanec),
                                                          NameOf(tVykazSocPoistPrilNepravidelny.PvNZamestnanec),
                                                          NameOf(tVykazSocPoistPrilNepravidelny.PfpZamestnavatel),
                                                          NameOf(tVykazSocPoistPrilNepravidelny.UPZamestnavatel),
                                                          NameOf(tVykazSocPoistPrilNepravidelny.GPZamestnavatel),
                                                          NameOf(tVykazSocPoistPrilNepravidelny.RFSZamestnavatel)),
                                                          lAktualnyMesiac, lAktualnyRok, 0)
        lCriteria2 = GroupOperator.Combine(GroupOperatorType.And, lCriteria2, CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=?", NameOf(tVykazSocPoistPrilNepravidelny.Vykaz), NameOf(tVykazSocialnaPoistovnaNepravidelny.SocPoistovna), NameOf(tSocPoistovna.Oid)), lPoistovna.Oid))

        ' A header is created only when the lookup found none.
        If lVykazSP Is Nothing Then
            lVykazSP = New tVykazSocialnaPoistovnaNepravidelny(uow) With {.iMesiac = lAktualnyMesiac, .iRok = lAktualnyRok, .SocPoistovna = lPoistovna}
        End If
        ' Commits the header whether it was found or newly created.
        lVykazSP.SaveAndCommit()
    End Sub

    ''' <summary>
    ''' Writes attachment rows for the selected wage calculations into the given report. Month and
    ''' year arrive as strings and must be numeric text, because they are converted with CInt or
    ''' CType and also passed to New Date. A relation that already has an irregular-income
    ''' attachment for the period takes a short separate path. Every other row gets its days,
    ''' employee type, range code, assessment bases and contributions filled in, and is committed on
    ''' its own.
    ''' </summary>
    Private Sub VypocetPriloh(ByVal lAktualnyVykazSP As tVykazSocialnaPoistovna, ByVal lAktualnyMesiac As String, ByVal lAktualnyRok As String, ByVal in_Filter As CriteriaOperator, ByVal in_CharacterDavky As enumCharakterDavky)
        Dim lDatum As Date = New Date(lAktualnyRok, lAktualnyMesiac, 1)
        ' Applies the caller's filter to tPamMzdyVypocet. An empty result leaves the report with
        ' no attachments.
        Dim VsetkyPomery As XPCollectionSun(Of tPamMzdyVypocet) = New XPCollectionSun(Of tPamMzdyVypocet)(uow, in_Filter)
        Dim lPriloha As tVykazSocialnaPoistovnaPriloha
        Dim prils1 As tVykazSocPoistPrilNepravidelny
        Dim lSpatnyOdvod As tPamMzdySpatnyPrepocetOdvodov

        For Each pomer As tPamMzdyVypocet In VsetkyPomery
            ' Checks whether this employment relation already has an irregular-income attachment
            ' for the same month and year.
            prils1 = uow.FindObject(Of tVykazSocPoistPrilNepravidelny)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3} =?", NameOf(tVykazSocPoistPrilNepravidelny.Mesiac), NameOf(tVykazSocPoistPrilNepravidelny.Rok), NameOf(tVykazSocPoistPrilNepravidelny.PracovnyPomer), NameOf(tPrmPrac.Oid)), CType(lAktualnyMesiac, Integer), CType(lAktualnyRok, Integer), pomer.PracPomer.Oid))
            If Not prils1 Is Nothing Then
                ' For such a relation, a regular attachment is added only when the calculation is
                ' not irregular, has zero worked hours and has a non-zero gross wage. The row gets
                ' zero calendar days and no amounts. The non-short-circuit And evaluates HrubaMzda
                ' in every case. This branch creates the row in the unit of work but does not
                ' commit it.
                If pomer.NepravidelnyPrijem = False AndAlso pomer.OdpracovaneHodiny = 0 _
                   And Not pomer.HrubaMzda = 0 Then
                    lPriloha = New tVykazSocialnaPoistovnaPriloha(uow) With {.iMesiac = CInt(lAktualnyMesiac), .iRok = CInt(lAktualnyRok), .Vykaz = lAktualnyVykazSP, .Zamestnanec = pomer.PracPomer.Zamestnanec, .PracovnyPomer = pomer.PracPomer, .KalenarneDni = 0}
                End If
            Else
                ' Repeats the contribution-sum-or-flag test of the regular filter, so rows
                ' selected by VypocetVykazZamestnavatelPravidelny always pass it.
                If CType(pomer.NpOdvodZamestnanec + pomer.SpOdvodZamestnanec + pomer.UpOdvodZamestnavatel + pomer.RfsOdvodZamestnavatel, Decimal) > 0 OrElse pomer.TiezZaraditDoPrilVykazuSP = True Then
                    lSpatnyOdvod = Nothing
                    ' A correction batch looks up the stored recalculation for this relation and
                    ' period. When none exists, the row falls back to the current calculation
                    ' values further down.
                    If in_CharacterDavky = enumCharakterDavky.Opravná Then
                        lSpatnyOdvod = uow.FindObject(Of tPamMzdySpatnyPrepocetOdvodov)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?",
                                                                                                      NameOf(tPamMzdySpatnyPrepocetOdvodov.PracovnyPomer),
                                                                                                      NameOf(tPrmPrac.Oid),
                                                                                                      NameOf(tPamMzdySpatnyPrepocetOdvodov.Mesiac),
                                                                                                      NameOf(tPamMzdySpatnyPrepocetOdvodov.Rok)), pomer.PracPomer.Oid, CType(lAktualnyMesiac, Integer), CType(lAktualnyRok, Integer)))
                    End If

                    ' Reuses an attachment already linked to this report and relation, or creates
                    ' one otherwise. A reused row has its fields overwritten below.
                    lPriloha = uow.FindObject(Of tVykazSocialnaPoistovnaPriloha)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? AND {1}.{2} = ?",
                                                                                                                                            NameOf(tVykazSocialnaPoistovnaPriloha.Vykaz),
                                                                                                                                            NameOf(tVykazSocialnaPoistovnaPriloha.PracovnyPomer),
                                                                                                                                            NameOf(tPrmPrac.Oid)), lAktualnyVykazSP, pomer.PracPomer.Oid))
                    If lPriloha Is Nothing Then
                        lPriloha = New tVykazSocialnaPoistovnaPriloha(uow) _
                                                                          With {.iMesiac = CInt(lAktualnyMesiac),
                                                                          .iRok = CInt(lAktualnyRok),
                                                                          .Vykaz = lAktualnyVykazSP,
                                                                          .Zamestnanec = pomer.PracPomer.Zamestnanec,
                                                                          .PracovnyPomer = pomer.PracPomer}
                    End If
                    ' Starts from the calculation's calendar days. The steps below may set them to
                    ' zero, recompute them or reduce them.
                    lPriloha.KalenarneDni = pomer.KalenarneDni

                    ' vyplnenie bodky - v pripade ak nie je ziadny vymeriavaci zaklad
                    If pomer.VymerZakladNPZamestnavatel = 0 _
                        AndAlso pomer.VymerZakladSPZamestnavatel = 0 _
                        AndAlso pomer.VymerZakladIPZamestnavatel = 0 _
                        AndAlso pomer.VymerZakladPvNZamestnavatel = 0 _
                        AndAlso pomer.VymerZakladPfpZamestnavatel = 0 _
                        AndAlso pomer.VymerZakladGPZamestnavatel = 0 _
                        AndAlso pomer.VymerZakladRFSZamestnavatel = 0 _
                        AndAlso Not pomer.VymerZakladUPZamestnavatel = 0 _
                        AndAlso pomer.PracPomer.Parametre.FondyPevneNastavenie Then lPriloha.KalenarneDni = 0

                    ' If the days are still zero while VymeriavaciZakladSPZamestnanec is non-zero
                    ' and neither leave flag is set, the days are recomputed as the part of the
                    ' month that the relation covers.
                    If lPriloha.KalenarneDni = 0 _
                        AndAlso Not pomer.VymeriavaciZakladSPZamestnanec = 0 _
                        AndAlso Not pomer.PracPomer.RodicovskaDovolenka _
                        AndAlso Not pomer.PracPomer.MaterskaDovolenka Then

                        ' Starts from the whole month. The last day is found by adding one month
                        ' and stepping back one day, which works for months of 28 to 31 days.
                        Dim lDatumOd As Date = New Date(lAktualnyRok, lAktualnyMesiac, 1)
                        Dim lDatumDo As Date
                        Dim lTemp As Date = New Date(lAktualnyRok, lAktualnyMesiac, 1)
                        lTemp = lTemp.AddMonths(1)
                        lDatumDo = lTemp.AddDays(-1)


                        ' A start date inside the month moves the start forward. A start before
                        ' the month keeps the first day.
                        If lDatumOd < pomer.PracPomer.Zaciatok _
                            AndAlso pomer.PracPomer.Zaciatok <= lDatumDo Then
                            lDatumOd = pomer.PracPomer.Zaciatok
                        End If


                        ' An unset end date is the default Date value, which is below any month
                        ' end. The second test keeps such a value from replacing the last day. An
                        ' end date inside the month pulls the end back.
                        If pomer.PracPomer.Koniec <= lDatumDo _
                            AndAlso Not pomer.PracPomer.Koniec = Nothing Then
                            lDatumDo = pomer.PracPomer.Koniec
                        End If

                        ' Counts days inclusively within one month. Example: in a 30-day month, a
                        ' relation starting on the 10th and ending on the 20th gives 20 − 10 + 1 =
                        ' 11. Starting on the 10th with no end gives 30 − 10 + 1 = 21.
                        lPriloha.KalenarneDni = lDatumDo.Day - lDatumOd.Day + 1

                    End If

                    ' Subtracts the days in Otcovske_Materske and clamps the result at zero, so 21
                    ' days minus 25 gives 0, not −4.
                    If Not pomer.Otcovske_Materske = 0 Then
                        lPriloha.KalenarneDni -= pomer.Otcovske_Materske
                        If lPriloha.KalenarneDni < 0 Then lPriloha.KalenarneDni = 0
                    End If


                    ' The employee type is set only when both the parameters and their DruhRLFO
                    ' exist. Otherwise a reused row keeps its old value and a new row keeps its
                    ' default.
                    If pomer.PracPomer.Parametre IsNot Nothing AndAlso pomer.PracPomer.Parametre.DruhRLFO IsNot Nothing Then
                        lPriloha.TypZamestnanca = pomer.PracPomer.Parametre.DruhRLFO.TypZamestnancaSP
                    End If

                    ' The range code is left-padded with zeros to seven characters, so "101"
                    ' becomes "0000101". Longer text is kept unchanged, and an empty or missing
                    ' value becomes seven zeros.
                    Dim lTempRozsahSP As String = "0000000"
                    If Not String.IsNullOrEmpty(pomer.RozsahSP) Then
                        lTempRozsahSP = pomer.RozsahSP.PadLeft(7, CChar("0"))
                    End If
                    If String.IsNullOrEmpty(lTempRozsahSP) Then lTempRozsahSP = "0000000"
                    lPriloha.RozsahSPstr = lTempRozsahSP


                    ' Ak je opravný, použijú sa údaje z lSpatnyOdvod
                    If in_CharacterDavky = enumCharakterDavky.Opravná AndAlso Not lSpatnyOdvod Is Nothing Then
                        ' Assessment bases come from the stored recalculation.
                        lPriloha.VZNPZamestnavatel = lSpatnyOdvod.VymerZakladNPZamestnavatel
                        lPriloha.VZSPZamestnavatel = lSpatnyOdvod.VymerZakladSPZamestnavatel
                        lPriloha.VZIPZamestnavatel = lSpatnyOdvod.VymerZakladIPZamestnavatel
                        lPriloha.VZPvNZamestnavatel = lSpatnyOdvod.VymerZakladPvNZamestnavatel
                        lPriloha.VZUPZamestnavatel = lSpatnyOdvod.VymerZakladUPZamestnavatel
                        lPriloha.VZGPZamestnavatel = lSpatnyOdvod.VymerZakladGPZamestnavatel
                        lPriloha.VZRFSZamestnavatel = lSpatnyOdvod.VymerZakladRFSZamestnavatel
                        lPriloha.VZNPZamestnanec = lSpatnyOdvod.VymeriavaciZakladNPZamestnanec
                        lPriloha.VZSPZamestnanec = lSpatnyOdvod.VymeriavaciZakladSPZamestnanec
                        lPriloha.VZOSPZamestnanec = lSpatnyOdvod.VZOSPZamestnanec
                        lPriloha.VZIPZamestnanec = lSpatnyOdvod.VymeriavaciZakladIPZamestnanec
                        lPriloha.VZPvNZamestnanec = lSpatnyOdvod.VymeriavaciZakladPvNZamestnanec

                        ' Contributions come from the recalculation's New fields.
                        lPriloha.NPZamestnavatel = lSpatnyOdvod.NpOdvodZamestnavatelNew
                        lPriloha.NPZamestnanec = lSpatnyOdvod.NpOdvodZamestnanecNew
                        lPriloha.SPZamestnavatel = lSpatnyOdvod.SpOdvodZamestnavatelNew
                        lPriloha.SPZamestnanec = lSpatnyOdvod.SpOdvodZamestnanecNew
                        lPriloha.OSPZamestnanec = lSpatnyOdvod.OspOdvodZamestnanecNew
                        lPriloha.IPZamestnavatel = lSpatnyOdvod.IpOdvodZamestnavatelNew
                        lPriloha.IPZamestnanec = lSpatnyOdvod.IpOdvodZamestnanecNew
                        lPriloha.PvNZamestnavatel = lSpatnyOdvod.PvnOdvodZamestnavatelNew
                        lPriloha.PvNZamestnanec = lSpatnyOdvod.PvnOdvodZamestnanecNew
                        lPriloha.PfpZamestnavatel = lSpatnyOdvod.PfpOdvodZamestnavatelNew
                        lPriloha.UPZamestnavatel = lSpatnyOdvod.UpOdvodZamestnavatelNew
                        lPriloha.GPZamestnavatel = lSpatnyOdvod.GpOdvodZamestnavatelNew
                        lPriloha.RFSZamestnavatel = lSpatnyOdvod.RfsOdvodZamestnavatelNew
                    Else
                        ' Regular batches, and correction batches without a stored recalculation,
                        ' copy bases and contributions straight from the wage calculation.
                        lPriloha.VZNPZamestnavatel = pomer.VymerZakladNPZamestnavatel
                        lPriloha.VZSPZamestnavatel = pomer.VymerZakladSPZamestnavatel
                        lPriloha.VZIPZamestnavatel = pomer.VymerZakladIPZamestnavatel
                        lPriloha.VZPvNZamestnavatel = pomer.VymerZakladPvNZamestnavatel
                        lPriloha.VZPfpZamestnavatel = pomer.VymerZakladPfpZamestnavatel
                        lPriloha.VZUPZamestnavatel = pomer.VymerZakladUPZamestnavatel
                        lPriloha.VZGPZamestnavatel = pomer.VymerZakladGPZamestnavatel
                        lPriloha.VZRFSZamestnavatel = pomer.VymerZakladRFSZamestnavatel
                        lPriloha.VZNPZamestnanec = pomer.VymeriavaciZakladNPZamestnanec
                        lPriloha.VZSPZamestnanec = pomer.VymeriavaciZakladSPZamestnanec
                        lPriloha.VZOSPZamestnanec = pomer.VzOspZamestnanec
                        lPriloha.VZIPZamestnanec = pomer.VymeriavaciZakladIPZamestnanec
                        lPriloha.VZPvNZamestnanec = pomer.VymeriavaciZakladPvNZamestnanec

                        lPriloha.NPZamestnavatel = pomer.NpOdvodZamestnavatel
                        lPriloha.NPZamestnanec = pomer.NpOdvodZamestnanec
                        lPriloha.SPZamestnavatel = pomer.SpOdvodZamestnavatel
                        lPriloha.SPZamestnanec = pomer.SpOdvodZamestnanec
                        lPriloha.OSPZamestnanec = pomer.OspOdvodZamestnanec
                        lPriloha.IPZamestnavatel = pomer.IpOdvodZamestnavatel
                        lPriloha.IPZamestnanec = pomer.IpOdvodZamestnanec
                        lPriloha.PvNZamestnavatel = pomer.PvnOdvodZamestnavatel
                        lPriloha.PfpZamestnavatel = pomer.PfpOdvodZamestnavatel
                        lPriloha.PvNZamestnanec = pomer.PvnOdvodZamestnanec
                        lPriloha.UPZamestnavatel = pomer.UpOdvodZamestnavatel
                        lPriloha.GPZamestnavatel = pomer.GpOdvodZamestnavatel
                        lPriloha.RFSZamestnavatel = pomer.RfsOdvodZamestnavatel
                    End If

                    ' The fields from here on are copied from the calculation in both cases,
                    ' correction or not.
                    lPriloha.NPZamestnavatelPot = pomer.NpOdvodZamestnavatelPot
                    lPriloha.SPZamestnavatelPot = pomer.SpOdvodZamestnavatelPot
                    lPriloha.IPZamestnavatelPot = pomer.IpOdvodZamestnavatelPot
                    lPriloha.PvNZamestnavatelPot = pomer.PvnOdvodZamestnavatelPot
                    lPriloha.PfpZamestnavatelPot = pomer.PfpOdvodZamestnavatelPot
                    lPriloha.RFSZamestnavatelPot = pomer.RfsOdvodZamestnavatelPot
                    lPriloha.DniStrajku = pomer.DniStrajku
                    lPriloha.DniObdPar26 = pomer.DniObdPar26
                    lPriloha.VylucDobyObdobieOd = pomer.VylucDobyObdobieOd
                    lPriloha.VylucDobyObdobieDo = pomer.VylucDobyObdobieDo
                    lPriloha.VylucDobyTrva = pomer.VylucDobyTrva
                    lPriloha.OdpracovaneHodiny = pomer.OdpracovaneHodiny
                    ' Worked hours are the calculation's own hours plus the sum of the listed M
                    ' amounts.
                    lPriloha.OdpracovaneHodiny += pomer.M139 + pomer.M145 + pomer.M2_1452 + pomer.M2_1454 + pomer.M2_1456 + pomer.M2_1455 + pomer.M917 + pomer.M2917 + pomer.M918 + pomer.M919 + pomer.M195


                    ' Each attachment is committed as soon as it is filled, so rows written before
                    ' a later exception stay stored.
                    lPriloha.SaveAndCommit()
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Deletes every attachment linked to the report, then the report itself, and commits all of it
    ''' with one CommitChanges call.
    ''' </summary>
    Private Sub VymazVsetkyVykazy(ByVal vykazSP As tVykazSocialnaPoistovna)
        Dim VsetkyPrilohy As XPCollectionSun(Of tVykazSocialnaPoistovnaPriloha) = New XPCollectionSun(Of tVykazSocialnaPoistovnaPriloha)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tVykazSocialnaPoistovnaPriloha.Vykaz)), vykazSP))
        uow.Delete(VsetkyPrilohy)
        vykazSP.Delete()
        uow.CommitChanges()
    End Sub
End Class
End Namespace
