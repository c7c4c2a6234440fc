' Builds the health-insurance notice records (tPamOznamenieZP) for the payroll period held in the
' unit of work's AplikaciaData, either for all employees or for one. VytvorenieOznameniaPreZP
' first deletes the month's earlier generated notices. It then works through absences that start
' in the month, absences that end in it, code 126 deviations, and payroll results with a non-zero
' employee health contribution. Each candidate is looked up by employee, code, date and validity Z
' (start) or K (end), and a record is created only when none exists. Absence notices also pass a
' code-and-date filter in VytvorZaznamOznamenia before VytvorZaznamPamOznamenieZP builds and
' commits them. Because each record is committed at once, later checks in the same run can see it.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Keeps no state between calls. The unit of work passed to each method supplies the period
''' (ROT.Obdobie and ROT.AppRok.Rok) and receives every record that is deleted or created.
''' </summary>
Public Class VypocetOznameniaZP2

    Public Sub New(ByVal uowVypocet As UnitOfWorkEcoSun)

    End Sub

    ''' <summary>
    ''' Regenerates the current period's notices. When lZamestnanec is given, every query below is
    ''' narrowed to that employee, so only that employee's records are deleted and rebuilt. The
    ''' order matters: deletion runs first so the existence checks that follow do not find the
    ''' month's old generated records.
    ''' </summary>
    Public Sub VytvorenieOznameniaPreZP(ByVal lUow As UnitOfWorkEcoSun, Optional lZamestnanec As tPamKmen = Nothing)

        Dim lMesiac = CType(lUow.AplikaciaData, AplikaciaBase).ROT.Obdobie
        Dim lRok As Integer = CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
        Dim lodDatum As Date = New Date(lRok, lMesiac, 1)
        ' Example: period 2 of 2024 gives lodDatum 1 Feb 2024 and ldoDatum 29 Feb 2024, both at
        ' midnight. These bound the deletion and the two absence queries.
        Dim ldoDatum As Date = lodDatum.AddMonths(1).AddDays(-1)

        '<20251107> Vymazanie záznamov
        VymazOznameniaPreZP(lUow, lodDatum, ldoDatum, lZamestnanec)

        'tPamNepritomnosti sa u kotorých NE/(Oid)'odmlkaDatum (zač. mes. vypočit. obdobia) v sledovanom mesiaci
        Dim cPromNep2 As DevExpress.Data.Filtering.CriteriaOperator =
                                                       DevExpress.Data.Filtering.CriteriaOperator.Parse("ObdobieOd>=? And ObdobieOd<=? And PracPomer.NepravidelnyPrijem<>?",
                                                                                                          lodDatum, ldoDatum, True)
        ' The employee filter is ANDed onto the base criterion. The same pattern repeats for each
        ' query below.
        If Not lZamestnanec Is Nothing Then
            cPromNep2 = DevExpress.Data.Filtering.CriteriaOperator.And(cPromNep2, DevExpress.Data.Filtering.CriteriaOperator.Parse("PracPomer.Zamestnanec.Oid=?", lZamestnanec.Oid))
        End If
        ' Start pass. It loads absences whose ObdobieOd falls in the month, leaving out
        ' employments flagged NepravidelnyPrijem.
        Dim xpcolProdLaDo As New XPCollectionSun(Of tPamNepritomnost)(lUow, cPromNep2)
        If xpcolProdLaDo.Count > 0 Then
            For Each lProd2 As tPamNepritomnost In xpcolProdLaDo
                ' Hourly absences and employment type 009 never get absence notices here. Type 009
                ' is handled only through the code 126 deviations and the 2D branch of the payroll
                ' pass.
                If lProd2.HodinovaNepritomnost Then Continue For
                If lProd2.PracPomer.DruhZamestnania.DruhZamestnania = "009" Then Continue For
                If lProd2.PracPomer.NepravidelnyPrijem Then Continue For
                Dim lKodOznamu As String = DajKodOznamenia(lProd2)
                ' An empty code from DajKodOznamenia means this absence kind produces no notice at
                ' all.
                If Not String.IsNullOrEmpty(lKodOznamu) Then
                    ' False selects the start pass. It writes the Z notice at ObdobieOd and, when
                    ' the absence also ends within the month, the K notice at ObdobieDo.
                    KontrolaOznameniaZP(lUow, lKodOznamu, lProd2, False)
                End If
            Next
        End If
        'tPamNepritomnosti sa u kotorých NE/(Oid)'odmlkaDatum (zač. mes. vypočit. obdobia) v sledovanom mesiaci
        cPromNep2 = DevExpress.Data.Filtering.CriteriaOperator.Parse("ObdobieDo>=? And ObdobieDo<=? And ObdobieOd<? And PracPomer.NepravidelnyPrijem<>?",
                                                                           lodDatum, ldoDatum, ldoDatum, True)
        If Not lZamestnanec Is Nothing Then
            cPromNep2 = DevExpress.Data.Filtering.CriteriaOperator.And(cPromNep2, DevExpress.Data.Filtering.CriteriaOperator.Parse("PracPomer.Zamestnanec.Oid=?", lZamestnanec.Oid))
        End If
        ' End pass. It loads absences ending in the month. ObdobieOd<ldoDatum still admits
        ' absences that started this month, so they come through both passes. If the first pass
        ' already stored their K, the True call finds it and stops; otherwise it tries again, and
        ' for 1C adds the follow-up 2 records. A one-day absence on the last day is excluded here
        ' and handled only by the start pass.
        Dim xpcolProdLaDo2 As New XPCollectionSun(Of tPamNepritomnost)(lUow, cPromNep2)
        If xpcolProdLaDo2.Count > 0 Then
            For Each lProd As tPamNepritomnost In xpcolProdLaDo2
                If lProd.HodinovaNepritomnost Then Continue For
                If lProd.PracPomer.DruhZamestnania.DruhZamestnania = "009" Then Continue For
                If lProd.PracPomer.NepravidelnyPrijem Then Continue For
                Dim lKodOznamu As String = DajKodOznamenia(lProd)
                If Not String.IsNullOrEmpty(lKodOznamu) Then
                    ' True selects the end pass, which works from ObdobieDo and the K notice.
                    KontrolaOznameniaZP(lUow, lKodOznamu, lProd, True)
                End If
            Next
        End If
        '########################################################################################################

        'tOdchylky sa 126-tym kódom
        Dim cOdch As DevExpress.Data.Filtering.CriteriaOperator =
                                                       DevExpress.Data.Filtering.CriteriaOperator.Parse("Mesiac=? And Odchylka.Kod=?",
                                                                                                          lMesiac, "126")
        If Not lZamestnanec Is Nothing Then
            cOdch = DevExpress.Data.Filtering.CriteriaOperator.And(cOdch, DevExpress.Data.Filtering.CriteriaOperator.Parse("PracPomer.Zamestnanec.Oid=?", lZamestnanec.Oid))
        End If
        ' Loads deviations with code 126 for the period month. Unlike the absence passes, they are
        ' used only for employment type 009.
        Dim xpcolOdch126 As New XPCollectionSun(Of tPamOdchylky)(lUow, cOdch)
        If xpcolOdch126.Count > 0 Then

            For Each lOdch As tPamOdchylky In xpcolOdch126
                ' A 2D notice is made only when all of these hold. The employment is type 009 and
                ' lacks the NeodhlasovatZPDohoda flag. Health state is one of the three listed
                ' states. The employment kind is neither a student brigade agreement nor
                ' vocational training. There is no irregular income, and the employee has a health
                ' insurer set.
                If lOdch.PracPomer.DruhZamestnania.DruhZamestnania <> "009" Then Continue For
                If lOdch.PracPomer.NeodhlasovatZPDohoda Then Continue For

                If lOdch.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Predčasný_starobný_dôchodca AndAlso
                    lOdch.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Bežný_stav AndAlso
                    lOdch.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod Then Continue For

                If lOdch.PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta OrElse
                    lOdch.PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Odborný_výcvik Then Continue For

                If lOdch.PracPomer.NepravidelnyPrijem Then Continue For

                If lOdch.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist Is Nothing Then Continue For

                If lOdch.PracPomer.NeodhlasovatZPDohoda Then
                    Continue For
                End If

                ' The 2D Z and K are dated from the day numbers stored in the deviation's Hodnota1
                ' and Hodnota2.
                KontrolaOznameniaZP(lUow, "2D", lOdch)
            Next
        End If
        '########################################################################################################

        'tDatumZdravotneUdaje
        '9 Ak v danom mesiaci nastala zmena poistenia meneného podľa § 2, napr. vznik poistenia, 
        'jeho zánik, začiatok (ukončenie) nároku na platenie preddavkov na poistné, 
        'zmena zdravotnej poisťovne a pod., v tomto prípade sa vypíše celý rozsah mesiaca,
        'na ktorý zmena pripadla. Pri výpočte mzdy podľa § 5 alebo § 6 sa pri poistenci typu zamestnanca
        'vypíše takisto celý kalendárny mesiac. To platí nielen pri zmene údajov vyplnených v tomto výkaze,
        'ale aj pri zmene údajov vyplnených v samostatnom výkaze R 10 02.
        Dim cMzdyNe As DevExpress.Data.Filtering.CriteriaOperator =
                                                       DevExpress.Data.Filtering.CriteriaOperator.Parse("Mesiac=? And Rok=?",
                                                                                                          lMesiac, lRok)
        ' Payroll results count when the employee health contribution is non-zero and either the
        ' employment has irregular income or its Koniec lies before the first day of the month, as
        ' for a payroll computed after the employment ended.
        Dim cMzdyNe2 As DevExpress.Data.Filtering.CriteriaOperator =
                                  DevExpress.Data.Filtering.CriteriaOperator.Parse("(PracPomer.NepravidelnyPrijem=? And ZdravotnePoistenieZamestnanec<>?) Or (PracPomer.Koniec<? And ZdravotnePoistenieZamestnanec<>?)",
                                                                                     True, 0, lodDatum, 0)
        Dim lCrit = DevExpress.Data.Filtering.CriteriaOperator.And(cMzdyNe, cMzdyNe2)

        If Not lZamestnanec Is Nothing Then
            lCrit = DevExpress.Data.Filtering.CriteriaOperator.And(lCrit, DevExpress.Data.Filtering.CriteriaOperator.Parse("PracPomer.Zamestnanec.Oid=?", lZamestnanec.Oid))
        End If

        ' Each matching payroll row yields a Z and a K on the last day of the month. Type 009 gets
        ' code 2D and every other type 2Y, e.g. 31 Jan 2024 for period 1.
        Dim xpcolMZ As New XPCollectionSun(Of tPamMzdyVypocet)(lUow, lCrit)
        Dim lKodOznamenia As String = String.Empty

        If xpcolMZ.Count > 0 Then

            For Each lMzdyVypocet As tPamMzdyVypocet In xpcolMZ
                If lMzdyVypocet.PracPomer.DruhZamestnania.DruhZamestnania = "009" Then
                    lKodOznamenia = "2D"

                Else
                    lKodOznamenia = "2Y"
                End If

                'začiatok vzniku PP na konci sledovaného mesiaca
                Dim lOznamenie As tPamOznamenieZP = lUow.FindObject(GetType(tPamOznamenieZP),
                                                    DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                    String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=?", "Zamestnanec", "Oid", "Kod", "Datum", "Platnost"), lMzdyVypocet.PracPomer.Zamestnanec.Oid, lKodOznamenia, lodDatum.AddMonths(1).AddDays(-1), "Z"))
                ' The lookup is keyed by employee, not employment, so two payroll rows for one
                ' employee with the same code share a single Z and a single K.
                If lOznamenie Is Nothing Then
                    VytvorZaznamOznamenia(lUow, lKodOznamenia, "Z", lodDatum.AddMonths(1).AddDays(-1), lMzdyVypocet)
                End If

                'koniec vzniku PP na konci sledovaného mesiaca
                lOznamenie = lUow.FindObject(GetType(tPamOznamenieZP),
                                                    DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                    String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=?", "Zamestnanec", "Oid", "Kod", "Datum", "Platnost"), lMzdyVypocet.PracPomer.Zamestnanec.Oid, lKodOznamenia, lodDatum.AddMonths(1).AddDays(-1), "K"))
                ' The K check runs independently of the Z check, so a missing half of an existing
                ' pair is still added.
                If lOznamenie Is Nothing Then
                    VytvorZaznamOznamenia(lUow, lKodOznamenia, "K", lodDatum.AddMonths(1).AddDays(-1), lMzdyVypocet)
                End If
            Next
        End If


    End Sub


    ''' <summary>
    ''' Deletes notices dated from lodDatum to ldoDatum that have no DatumVytvoreniaOznamenia and
    ''' SposobZadania 0. Records with either field set are kept. It receives the same unit of work
    ''' as the entry point.
    ''' </summary>
    Private Sub VymazOznameniaPreZP(ByVal lUow As UnitOfWorkSun, lodDatum As Date, ldoDatum As Date, lZamestnanec As tPamKmen)
        Dim cCriterion As DevExpress.Data.Filtering.CriteriaOperator =
                DevExpress.Data.Filtering.CriteriaOperator.Parse(
                    String.Format("Isnull({0}) And {1}>=? And {2}<=? And {3}=?", "DatumVytvoreniaOznamenia", "Datum", "Datum", "SposobZadania"),
                    lodDatum, ldoDatum, 0)

        If Not lZamestnanec Is Nothing Then
            cCriterion = DevExpress.Data.Filtering.CriteriaOperator.And(cCriterion, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zamestnanec", "Oid"), lZamestnanec.Oid))
        End If

        Dim xpcolOZP As New XPCollection(Of tPamOznamenieZP)(lUow, cCriterion)

        If xpcolOZP.Count > 0 Then
            lUow.Delete(xpcolOZP)
        End If
        ' Commits even when nothing matched, so the deletions are already in the store when the
        ' rebuild's FindObject checks run.
        lUow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Deviation variant. The start and end days come from Hodnota1 and Hodnota2, combined with the
    ''' deviation's own iMesiac and the application year rather than ROT.Obdobie.
    ''' </summary>
    Private Sub KontrolaOznameniaZP(ByVal lUow As UnitOfWorkSun, ByVal lKodOznamenia As String, ByVal lOdch As tPamOdchylky)

        Dim ldat As Date = New Date(CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok, lOdch.iMesiac, Convert.ToInt32(lOdch.Hodnota1))
        Dim ldat2 As Date = Date.MinValue
        ' Example: iMesiac 3 with Hodnota1 4 and Hodnota2 0 puts both Z and K on 4 March; Hodnota2
        ' 9 would move K to 9 March. A day number outside the month makes the Date constructor
        ' throw.
        If lOdch.Hodnota2 <> 0 Then
            ldat2 = New Date(CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok, lOdch.iMesiac, Convert.ToInt32(lOdch.Hodnota2))
        Else
            ldat2 = ldat
        End If

        ' Looks for a Z with the same employee Oid, code and date. Only when none exists is a new
        ' one created.
        Dim lOznamenie As tPamOznamenieZP = lUow.FindObject(GetType(tPamOznamenieZP),
                                                    DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                    String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=?", "Zamestnanec", "Oid", "Kod", "Datum", "Platnost"), lOdch.PracPomer.Zamestnanec.Oid, lKodOznamenia, ldat, "Z"))
        If lOznamenie Is Nothing Then
            VytvorZaznamOznamenia(lUow, lKodOznamenia, "Z", ldat, lOdch)
        End If

        ' Same check for the K on the end day, done separately so an existing Z does not block a
        ' missing K.
        lOznamenie = lUow.FindObject(GetType(tPamOznamenieZP),
                                                    DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                    String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=?", "Zamestnanec", "Oid", "Kod", "Datum", "Platnost"), lOdch.PracPomer.Zamestnanec.Oid, lKodOznamenia, ldat2, "K"))
        If lOznamenie Is Nothing Then
            VytvorZaznamOznamenia(lUow, lKodOznamenia, "K", ldat2, lOdch)
        End If
    End Sub

    ''' <summary>
    ''' Absence variant. laplikovatDatumDO chooses the end pass (K at ObdobieDo) or the start pass
    ''' (Z at ObdobieOd). Only that one record is looked up, and creation goes through the
    ''' VytvorZaznamOznamenia filter, which may drop it. For 1C, matching 2 records are written
    ''' around the leave.
    ''' </summary>
    Private Sub KontrolaOznameniaZP(ByVal lUow As UnitOfWorkSun, ByVal lKodOznamenia As String, ByVal lNeprit As tPamNepritomnost, Optional ByVal laplikovatDatumDO As Boolean = False)
        Dim lDate As Date = New Date(CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok, CType(lUow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1, 0, 0, 0)
        lDate = lDate.AddMonths(1)
        ' lDatumDo is the last second of the period month. Example: period 2 of 2024 gives 29 Feb
        ' 2024 23:59:59, so an ObdobieDo at any time on the last day still counts as inside the
        ' month.
        Dim lDatumDo As Date = lDate.AddSeconds(-1)
        Dim lOznamenie As tPamOznamenieZP = Nothing
        ' The end pass searches by ObdobieDo and K; the start pass by ObdobieOd and Z.
        If laplikovatDatumDO Then
            lOznamenie = lUow.FindObject(GetType(tPamOznamenieZP),
                                                    DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                    String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=?", "Zamestnanec", "Oid", "Kod", "Datum", "Platnost"), lNeprit.PracPomer.Zamestnanec.Oid, lKodOznamenia, lNeprit.ObdobieDo, "K"))
        Else
            lOznamenie = lUow.FindObject(GetType(tPamOznamenieZP),
                                                    DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                    String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=?", "Zamestnanec", "Oid", "Kod", "Datum", "Platnost"), lNeprit.PracPomer.Zamestnanec.Oid, lKodOznamenia, lNeprit.ObdobieOd, "Z"))

        End If
        If lOznamenie Is Nothing Then
            If laplikovatDatumDO Then
                VytvorZaznamOznamenia(lUow, lKodOznamenia, "K", lNeprit.ObdobieDo, lNeprit)

                ' For parental leave (1C) ending, code 2 resumes the day after. This lookup for a
                ' 2 Z on ObdobieDo+1 is used by the Else branch below.
                If lKodOznamenia = "1C" Then
                    'nastav sa aj koniec 2
                    lOznamenie = lUow.FindObject(GetType(tPamOznamenieZP),
                                                      DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                      String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=?", "Zamestnanec", "Oid", "Kod", "Datum", "Platnost"), lNeprit.PracPomer.Zamestnanec.Oid, "2", lNeprit.ObdobieDo.AddDays(1), "Z"))

                    ' If the employment itself ends on the last day of the leave, no 2 Z is
                    ' written. Instead, a 2Y Z and K pair dated on the month's last day is added,
                    ' but only when that month's payroll row exists with a non-zero employee
                    ' health contribution. A Nothing Koniec always takes the Else branch.
                    If lNeprit.PracPomer.Koniec IsNot Nothing AndAlso lNeprit.ObdobieDo = lNeprit.PracPomer.Koniec Then

                        ' Finds the payroll row by employment Oid and the period month and year
                        ' from ROT.
                        Dim lMesacneZP As tPamMzdyVypocet =
                        lUow.FindObject(GetType(tPamMzdyVypocet),
                            DevExpress.Data.Filtering.CriteriaOperator.Parse(
                            String.Format("{0}.{1}=? And {2}=? And {3}=?",
                                          "PracPomer", "Oid", "Mesiac", "Rok"), lNeprit.PracPomer.Oid, CType(lUow.AplikaciaData, AplikaciaBase).ROT.Obdobie, CInt(CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)))

                        If lMesacneZP IsNot Nothing Then
                            If lMesacneZP.ZdravotnePoistenieZamestnanec <> 0 Then
                                lDate = New Date(CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok, CType(lUow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1)
                                lDate = lDate.AddMonths(1)
                                ' lDate is reused here, while lDatumDo computed above keeps its
                                ' value. Example: period 6 gives lDatumDO2 30 June.
                                Dim lDatumDO2 As Date = lDate.AddDays(-1)
                                lOznamenie = lUow.FindObject(GetType(tPamOznamenieZP),
                                                        DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                        String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=?", "Zamestnanec", "Oid", "Kod", "Datum", "Platnost"), lNeprit.PracPomer.Zamestnanec.Oid, "2Y", lDatumDO2, "Z"))
                                If lOznamenie Is Nothing Then
                                    VytvorZaznamOznamenia(lUow, "2Y", "Z", lDatumDO2, lNeprit)
                                End If
                                'ak je koniec, tak sa aj zaznam 2Y ukoncuje
                                lOznamenie = lUow.FindObject(GetType(tPamOznamenieZP),
                                                                 DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                                 String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=?", "Zamestnanec", "Oid", "Kod", "Datum", "Platnost"), lNeprit.PracPomer.Zamestnanec.Oid, "2Y", lDatumDO2, "K"))
                                If lOznamenie Is Nothing Then
                                    VytvorZaznamOznamenia(lUow, "2Y", "K", lDatumDO2, lNeprit)
                                End If
                            End If
                        End If
                    Else

                        'vynimka pre nepritomnosti nastupujuce po R
                        If lOznamenie Is Nothing Then
                            ' Example: parental leave ending 14 May yields a 2 Z notice dated 15
                            ' May, unless one already exists.
                            VytvorZaznamOznamenia(lUow, "2", "Z", lNeprit.ObdobieDo.AddDays(1), lNeprit)
                        End If

                    End If
                End If
            Else
                ' Start pass: Z at ObdobieOd, subject to the code filter.
                VytvorZaznamOznamenia(lUow, lKodOznamenia, "Z", lNeprit.ObdobieOd, lNeprit)
                'vynimka pre nastupujuce po R
                If lKodOznamenia = "1C" Then
                    ' For 1C, code 2 is closed the day before the leave begins. A leave from 1 Apr
                    ' gets a 2 K dated 31 Mar, unless that K already exists.
                    Dim lOzn As tPamOznamenieZP = lUow.FindObject(GetType(tPamOznamenieZP),
                                                    DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                    String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=?", "Zamestnanec", "Oid", "Kod", "Datum", "Platnost"), lNeprit.PracPomer.Zamestnanec.Oid, "2", lNeprit.ObdobieOd.AddDays(-1), "K"))
                    If lOzn Is Nothing Then
                        VytvorZaznamOznamenia(lUow, "2", "K", lNeprit.ObdobieOd.AddDays(-1), lNeprit)
                    End If
                End If
            End If
        End If

        ' In the start pass, an absence that also ends within the month gets its K here, whether
        ' or not the Z already existed. An unset ObdobieDo (Date.MinValue) fails the first test,
        ' so open-ended absences get no K from this step.
        If lNeprit.ObdobieDo >= lNeprit.ObdobieOd AndAlso lNeprit.ObdobieDo <= lDatumDo AndAlso Not laplikovatDatumDO Then
            VytvorZaznamOznamenia(lUow, lKodOznamenia, "K", lNeprit.ObdobieDo, lNeprit)
        End If
    End Sub


    ''' <summary>
    ''' Decides whether an absence notice is written and only then creates it. 1O and 1C are checked
    ''' against dates and durations; 2N and every other code, including the 2 and 2Y records from
    ''' the 1C handling, always pass.
    ''' </summary>
    Private Sub VytvorZaznamOznamenia(ByVal lUow As UnitOfWorkSun, lKodOznamenia As String, lplatnost As String, ldatum As Date, in_Neprit As tPamNepritomnost)
        Dim lvytvorDoDeklaracie As Boolean = False

        ' For 1O, employments whose TypZamestnancaSPcislo is 14, 15, 16 or 17 pass regardless of
        ' kind or dates.
        If lKodOznamenia = "1O" Then
            'dohoda
            If in_Neprit.PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = 14 OrElse
                in_Neprit.PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = 15 OrElse
                in_Neprit.PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = 16 OrElse
                in_Neprit.PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = 17 Then
                lvytvorDoDeklaracie = True

            ElseIf in_Neprit.DruhNepritomnosti = enumDruhNepritomnosti.Materské OrElse
                in_Neprit.DruhNepritomnosti = enumDruhNepritomnosti.Nemoc_BezNP OrElse
                in_Neprit.DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d OrElse
                in_Neprit.DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d OrElse
                in_Neprit.DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné_bez_obmedzenia Then
                'Dovetedy (30. 9. 2021 vrátane) sa vypĺňalo v Deklarácii SP pole KOD a v ňom kód dôvodu odmlky 
                '(pre kód <2> dôvodu: "Iný dôvod vzniku neprítomností platiteľov poistného" sa nevypĺňal KOD odmlky, pole ostalo prázdne)
                '-ak je odmlka ZP aj v tejto Deklarácii, tak sa vyplní zaznamom v PAMOZNAMENIEZP (Kód odmlky z čísel - kód odmlky z <0001>)

                '- ak je odmlka <=30.9.2021, tak sa vypĺňal v deklarácii len pre nemoci, materske a OS
                '   - začiatok odmlky: zaznam 1O Z
                '   - koniec odmlky - zaznam 1O K

                '- Od deklarácia za mesiac október 2021 sa pre tieto TYP odmlky prestal vypĺňať
                '  - všetky všetky ukončenia a začiatočné odmlky <= 30.9.2021 sa ešte vykazujú v deklarácií za 10/2021
                '- ak je nemoc v spadá celá pod obdobie 1.10.2021, do sa v deklarácií (od 10/2021) tieto údaje nevypĺňajú
                '   - žiadny zaznam 1O
                If in_Neprit.ObdobieOd < New Date(2021, 10, 1) AndAlso lplatnost = "Z" Then
                    ' For Materské, Nemoc_BezNP and the three limited care kinds, a Z passes only
                    ' when the absence began before 1 Oct 2021. Either validity passes when a set
                    ' ObdobieDo is before that date. Everything else is dropped.
                    lvytvorDoDeklaracie = True

                ElseIf in_Neprit.ObdobieDo < New Date(2021, 10, 1) AndAlso in_Neprit.ObdobieDo <> Date.MinValue Then
                    lvytvorDoDeklaracie = True

                ElseIf lplatnost = "K" AndAlso in_Neprit.ObdobieDo >= New Date(2021, 10, 1) Then
                    lvytvorDoDeklaracie = False

                Else
                    lvytvorDoDeklaracie = False
                End If

            ElseIf in_Neprit.ObdobieDo.Year < 2026 AndAlso
                lplatnost = "K" AndAlso
                DateDiff(DateInterval.Day, in_Neprit.ObdobieOd.Date, in_Neprit.ObdobieDo.Date) + 1 <= 10 Then
                'v patame do OP a v dekl. po 30.9.2021 sa uz nevyplnuje ukoncenie odmlky trvajuce viac nez 10 dni
                lvytvorDoDeklaracie = True

            ElseIf in_Neprit.ObdobieDo.Year >= 2026 AndAlso
                lplatnost = "K" AndAlso
                DateDiff(DateInterval.Day, in_Neprit.ObdobieOd.Date, in_Neprit.ObdobieDo.Date) + 1 <= 14 Then
                ' For other 1O kinds, a K passes when the inclusive length is at most 10 days with
                ' an end year before 2026, or at most 14 days from 2026. Example: 3 to 12 Mar 2025
                ' is DateDiff 9 plus 1, so 10 days, and passes; 3 to 13 Mar is 11 and fails; 1 to
                ' 14 Mar 2026 is 14 and passes.
                lvytvorDoDeklaracie = True

            ElseIf in_Neprit.ObdobieDo.Year < 2026 AndAlso
                lplatnost = "K" AndAlso
                DateDiff(DateInterval.Day, in_Neprit.ObdobieOd.Date, in_Neprit.ObdobieDo.Date) + 1 > 10 Then
                'v patame do OP a v dekl. po 30.9.2021 sa uz nevyplnuje ukoncenie odmlky trvajuce viac nez 10 dni
                'ukoncene suvisle nemoci trvajuce viac nez 10 dni po dobu ziskavania nemocenskeho
                'a aj ak sa nemoc skonci v roku 2021, tak sa v deklaracii za 11/2021 uz nevyplna
                If in_Neprit.ObdobieDo < New Date(2021, 10, 1) Then
                    ' A longer K ending before 2026 passes only when the absence ended before 1
                    ' Oct 2021.
                    lvytvorDoDeklaracie = True
                Else
                    lvytvorDoDeklaracie = False
                End If

            ElseIf in_Neprit.ObdobieDo.Year >= 2026 AndAlso
                lplatnost = "K" AndAlso
                DateDiff(DateInterval.Day, in_Neprit.ObdobieOd.Date, in_Neprit.ObdobieDo.Date) + 1 > 14 Then
                lvytvorDoDeklaracie = False

            Else
                ' Z records for these other 1O kinds always pass.
                lvytvorDoDeklaracie = True
            End If

        ElseIf lKodOznamenia = "2N" Then
            '<20220421> - Deklas. SP druhe kolo roka 2021, Oprava 2N
            lvytvorDoDeklaracie = True

        ElseIf lKodOznamenia = "1C" Then
            ' 1C passes only for dates before 1 Oct 2021. A Z with ObdobieOd, or a K with
            ' ObdobieDo, on or after that day is dropped.
            If lplatnost = "Z" AndAlso in_Neprit.ObdobieOd.Date >= New Date(2021, 10, 1) Then
                lvytvorDoDeklaracie = False
            ElseIf lplatnost = "K" AndAlso in_Neprit.ObdobieDo.Date >= New Date(2021, 10, 1) Then
                'nepritomnosti 1D nasledujuce po RD a v tejto majú ukončenie v OK_V - kvôli tomu, že v tejto 2021 sa NEVYKAZUJÚ odmlky ZP na konci 09/2021
                'v RD ukončené v 2021 koncia "Nevyplňujú sa v ZP"
                lvytvorDoDeklaracie = False
            Else
                lvytvorDoDeklaracie = True
            End If

        Else
            lvytvorDoDeklaracie = True
        End If

        If lvytvorDoDeklaracie Then
            VytvorZaznamPamOznamenieZP(lUow,
                           in_Neprit.PracPomer,
                           ldatum,
                           lKodOznamenia,
                           lplatnost)
        End If
    End Sub

    ''' <summary>
    ''' Deviation and payroll variants apply no filter and always create the record for the source's
    ''' employment.
    ''' </summary>
    Private Sub VytvorZaznamOznamenia(ByVal lUow As UnitOfWorkSun, lKodOznamenia As String, lplatnost As String, ldatum As Date, in_Odch As tPamOdchylky)
        VytvorZaznamPamOznamenieZP(lUow,
                                   in_Odch.PracPomer,
                                   ldatum,
                                   lKodOznamenia,
                                   lplatnost)
    End Sub
    Private Sub VytvorZaznamOznamenia(ByVal lUow As UnitOfWorkSun, lKodOznamenia As String, lplatnost As String, ldatum As Date, in_MzdyVypocet As tPamMzdyVypocet)
        VytvorZaznamPamOznamenieZP(lUow,
                                     in_MzdyVypocet.PracPomer,
                                     ldatum,
                                     lKodOznamenia,
                                     lplatnost)
    End Sub

    ''' <summary>
    ''' Builds one notice for the employment's employee, always with Typ Vznik. It takes the period
    ''' month and year from ROT, today as DatumVytvoreniaZaznamu, and the health insurer currently
    ''' set on the employee, which may be Nothing for absence sources.
    ''' </summary>
    Private Sub VytvorZaznamPamOznamenieZP(ByVal in_Uow As UnitOfWorkSun,
                                      ByVal in_PracPomer As tPamPracovnyPomer,
                                      ByVal in_datum As Date,
                                      ByVal in_KodOznamenia As String,
                                      ByVal in_Platnost As String)
        Dim lOznamZP = New tPamOznamenieZP(in_Uow) With {
                                    .PracovnyPomer = in_PracPomer,
                                    .Datum = in_datum,
                                    .DatumVytvoreniaZaznamu = Today,
                                    .Identifikator = in_PracPomer.Zamestnanec.Oid,
                                    .Kod = in_KodOznamenia,
                                    .iMesiac = CType(in_Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie,
                                    .Platnost = in_Platnost,
                                    .PracPomerOid = in_PracPomer.Oid,
                                    .iRok = CType(in_Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok,
                                    .Typ = enumTypOznameniaZP.Vznik,
                                    .Zamestnanec = in_PracPomer.Zamestnanec,
                                    .ZamestnanecOid = in_PracPomer.Zamestnanec.Oid,
                                    .ZdravotnaPoistovna = in_PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist
                                    }
        ' Committing each record immediately puts it in the store, so the FindObject existence
        ' checks later in the same run find it.
        in_Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Maps an absence kind to a notice code: the sickness, care, injury and Materské kinds give
    ''' 1O, and Rodičovská_dovolenka gives 1C. Pracovné_voľno_bez_náhrady, Neplatené_voľno, the
    ''' Absencia kinds and Štrajk give 2N. Any kind without an assignment returns the empty string,
    ''' which the caller skips.
    ''' </summary>
    Private Function DajKodOznamenia(ByRef in_Nepritomnost As tPamNepritomnost) As String
        DajKodOznamenia = String.Empty

        Select Case in_Nepritomnost.DruhNepritomnosti
            Case enumDruhNepritomnosti.Nemoc
                DajKodOznamenia = "1O"

            Case enumDruhNepritomnosti.Nemoc_BezNP
                DajKodOznamenia = "1O"

            Case enumDruhNepritomnosti.Ošetrovné
                DajKodOznamenia = "1O"

            Case enumDruhNepritomnosti.Ošetrovné14d
                DajKodOznamenia = "1O"

            Case enumDruhNepritomnosti.Ošetrovné90d
                DajKodOznamenia = "1O"

            Case enumDruhNepritomnosti.Ošetrovné_bez_obmedzenia
                DajKodOznamenia = "1O"

            Case enumDruhNepritomnosti.Nepracovný_úraz
                DajKodOznamenia = "1O"

            Case enumDruhNepritomnosti.Pracovný_úraz
                DajKodOznamenia = "1O"

            Case enumDruhNepritomnosti.Materské
                DajKodOznamenia = "1O"

            Case enumDruhNepritomnosti.Rodičovská_dovolenka
                DajKodOznamenia = "1C"

            Case enumDruhNepritomnosti.Riadna_dovolenka
            Case enumDruhNepritomnosti.Pracovné_voľno_s_náhradou
            Case enumDruhNepritomnosti.PV_s_náhradou_nesledované
            Case enumDruhNepritomnosti.PV_odbory_a_zamestnanecká_rada
            Case enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady
                DajKodOznamenia = "2N"
            Case enumDruhNepritomnosti.Sprevádzanie_člena_rodiny
            Case enumDruhNepritomnosti.Náhradné_voľno
            Case enumDruhNepritomnosti.Náhradné_voľno_bez_náhrady
            Case enumDruhNepritomnosti.Školské_voľno
            Case enumDruhNepritomnosti.Kĺzavé_voľno
            Case enumDruhNepritomnosti.Neplatené_voľno
                DajKodOznamenia = "2N"
            Case enumDruhNepritomnosti.Absencia
                DajKodOznamenia = "2N"
            Case enumDruhNepritomnosti.Absencia_bez_krátenia_dovolenky
                DajKodOznamenia = "2N"
            Case enumDruhNepritomnosti.Absencia_krátenie_dovolenky_2_dni
                DajKodOznamenia = "2N"
            Case enumDruhNepritomnosti.Nariadené_voľno_60_percent_zamestnávateľom
            Case enumDruhNepritomnosti.Poveternostné_vplyvy
            Case enumDruhNepritomnosti.Štrajk
                'Do kódu ktorý spôsobil zánik povinnosti platiť ZP účastníkovi boli cisto 
                'uvedené aj neprítomnosti typu štrajk Samostatné kódy zatiaľ neboli vytvorené
                DajKodOznamenia = "2N"
            Case enumDruhNepritomnosti.Výkon_funkcie
            Case enumDruhNepritomnosti.Väzba_a_odňatie_slobody
            Case enumDruhNepritomnosti.Zánik_podporného_obdobia
        End Select
    End Function

End Class
