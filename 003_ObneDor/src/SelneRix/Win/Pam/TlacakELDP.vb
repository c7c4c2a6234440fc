' Helper routines for the TlacakELDP report form that fill tTlacakPam rows and compute employer
' insurance amounts. NaplnZaznamZalohy and PridajRiadokDoPrehladu turn an employment relation or
' an array of totals into report rows; PridajRiadokDoPrehladu creates its rows in Uow and adds
' them to MainCollection. DajSocialnePoistenie and DajZdravotnePoistenie look up contribution
' rates for the application's current year and period and apply them to the lPriemernaHod base,
' with DajPercentoFondu choosing the rate for one social fund. DajCriteriaNemocNepritomnost builds
' absence filters for the current year, Pokracuj reads the month check list, and
' DajCestuPotvrdeniPdf builds a per-user PDF path and stores the folder in tempUserDirectory.
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base.Subory

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakSelneRix




    ''' <summary>
    ''' Fills the record passed in and returns that same instance, so the caller may use either
    ''' reference. Pole30 holds the Oid as text and Pole5 holds the relation number, so rows can be
    ''' traced back to their source.
    ''' </summary>
    Private Shared Function NaplnZaznamZalohy(ByVal lZam As tPamPracovnyPomer, ByVal lNewRec As tTlacakPam) As tTlacakPam
        ' With no HS assigned, Pole1 gets a fixed label. Its leading space makes it sort ahead of
        ' real names in a plain text sort.
        If lZam.Parametre.HS Is Nothing Then
            lNewRec.Pole1 = " Neuvedené HS"
        Else
            lNewRec.Pole1 = lZam.Parametre.HS.Nazov
        End If
        lNewRec.Pole2 = lZam.Parametre.VyplatneMiesto.ToString()
        lNewRec.Pole3 = lZam.Zamestnanec.CeleMenoBezFunkcie
        lNewRec.PracovnyPomer = lZam
        lNewRec.Pole5 = lZam.Cislo.ToString()
        lNewRec.Pole30 = lZam.Oid.ToString()

        Return lNewRec
    End Function

    ''' <summary>
    ''' Every branch filters on Rok equal to the current application year, then ORs together absence
    ''' types. String.Format only inserts the property names; each ? is a positional parameter bound
    ''' in order to the values after the format call, so the count of ? marks must match the count
    ''' of values. The line breaks inside the literals are whitespace to the parser. All four
    ''' branches assign, so the result is never Nothing.
    ''' </summary>
    Private Function DajCriteriaNemocNepritomnost(ByVal in_AjMaterske As Boolean, ByVal in_AjRodicovska As Boolean) As CriteriaOperator
        Dim lCriteriaOperator As CriteriaOperator = Nothing
        ' The flags also change the first comparison. With in_AjMaterske set it is <=, so
        ' ULN_ques_nemocenske_davky itself matches. Otherwise it is a strict <, which leaves out
        ' that value.
        If in_AjMaterske Then
            If in_AjRodicovska Then
                ' Both flags set: the six base codes (OSS, OSS45, PNV, OP and TU plus the ULN
                ' comparison) are matched, together with PN, Materské and Rodičovská_dovolenka.
                lCriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? 
                                And ({1}<=?
                                Or {2}=? 
                                Or {3}=? 
                                Or {4}=? 
                                Or {5}=? 
                                Or {6}=? 
                                Or {7}=?
                                Or {8}=?
                                Or {9}=?)",
                                                                      "Rok",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti"),
                                                                      oAplikaciaWin.ROT.AppRok.Rok,
                                                                      enumDruhNepritomnosti.ULN_ques_nemocenske_davky,
                                                                      enumDruhNepritomnosti.OSS,
                                                                      enumDruhNepritomnosti.OSS45,
                                                                      enumDruhNepritomnosti.PNV,
                                                                      enumDruhNepritomnosti.OP,
                                                                      enumDruhNepritomnosti.TU,
                                                                      enumDruhNepritomnosti.PN,
                                                                      enumDruhNepritomnosti.Materské,
                                                                      enumDruhNepritomnosti.Rodičovská_dovolenka)
            Else
                ' Only in_AjMaterske set: this branch matches the <= comparison and OSS through
                ' TU, and nothing else.
                lCriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? 
                                And ({1}<=? 
                                Or {2}=? 
                                Or {3}=? 
                                Or {4}=? 
                                Or {5}=? 
                                Or {6}=?)",
                                        "Rok",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti"),
                                                                      oAplikaciaWin.ROT.AppRok.Rok,
                                                                      enumDruhNepritomnosti.ULN_ques_nemocenske_davky,
                                                                      enumDruhNepritomnosti.OSS,
                                                                      enumDruhNepritomnosti.OSS45,
                                                                      enumDruhNepritomnosti.PNV,
                                                                      enumDruhNepritomnosti.OP,
                                                                      enumDruhNepritomnosti.TU)
            End If
        Else
            If in_AjRodicovska Then
                ' Only in_AjRodicovska set: the value list is the same as in the both-flags
                ' branch, including PN, Materské and Rodičovská_dovolenka, but with the strict <
                ' comparison.
                lCriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? 
                                And ({1}<? 
                                Or {2}=? 
                                Or {3}=? 
                                Or {4}=? 
                                Or {5}=? 
                                Or {6}=?
                                Or {7}=?
                                Or {8}=?
                                Or {9}=?)",
                                                                      "Rok",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti"),
                                                                      oAplikaciaWin.ROT.AppRok.Rok,
                                                                      enumDruhNepritomnosti.ULN_ques_nemocenske_davky,
                                                                      enumDruhNepritomnosti.OSS,
                                                                      enumDruhNepritomnosti.OSS45,
                                                                      enumDruhNepritomnosti.PNV,
                                                                      enumDruhNepritomnosti.OP,
                                                                      enumDruhNepritomnosti.TU,
                                                                      enumDruhNepritomnosti.PN,
                                                                      enumDruhNepritomnosti.Materské,
                                                                      enumDruhNepritomnosti.Rodičovská_dovolenka)
            Else
                ' Neither flag set: the list is OSS through TU plus Materské and
                ' Rodičovská_dovolenka, without PN.
                lCriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? 
                                And ({1}<? 
                                Or {2}=? 
                                Or {3}=? 
                                Or {4}=? 
                                Or {5}=? 
                                Or {6}=?
                                Or {7}=?
                                Or {8}=?)",
                                                               "Rok",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti",
                                                                      "DruhNepritomnosti"),
                                                                      oAplikaciaWin.ROT.AppRok.Rok,
                                                                      enumDruhNepritomnosti.ULN_ques_nemocenske_davky,
                                                                      enumDruhNepritomnosti.OSS,
                                                                      enumDruhNepritomnosti.OSS45,
                                                                      enumDruhNepritomnosti.PNV,
                                                                      enumDruhNepritomnosti.OP,
                                                                      enumDruhNepritomnosti.TU,
                                                                      enumDruhNepritomnosti.Materské,
                                                                      enumDruhNepritomnosti.Rodičovská_dovolenka)
            End If

        End If
        Return lCriteriaOperator
    End Function


    ''' <summary>
    ''' This method has a side effect: it overwrites the tempUserDirectory field, so later code that
    ''' reads that field sees the folder from the last call. Example: in_NazovPdfSuboru "Potvrdenie"
    ''' with the default suffix gives "Potvrdenie_1.pdf" inside that folder.
    ''' </summary>
    Private Function DajCestuPotvrdeniPdf(ByVal in_NazovPodAdresara As String, ByVal in_NazovPdfSuboru As String, Optional ByVal in_IdetifikatorPdfSuboru As String = "_1") As String
        tempUserDirectory = oAplikaciaWin.AplikaciaData.Cesty.UsersDir(in_NazovPodAdresara, False, oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        ' Diacritics are stripped from the folder path only. The file name is appended later and
        ' keeps whatever characters the caller passes in.
        tempUserDirectory = Retazce.OdstranDiakritiku(tempUserDirectory)
        ' The folder is handed to AdresarKontrolaVytvor before the full path is returned, so
        ' callers can write to the path straight away.
        AdresarKontrolaVytvor(tempUserDirectory, True)

        Dim lPdfFullFileName As String
        lPdfFullFileName = IO.Path.Combine(tempUserDirectory, in_NazovPdfSuboru + in_IdetifikatorPdfSuboru + ".pdf")
        Return lPdfFullFileName
    End Function


    ''' <summary>
    ''' Returns False only when an item whose value equals lMesiac is Unchecked. A month that is
    ''' missing from the list, or is Checked or Indeterminate, gives True. If several items share
    ''' the value, any one unchecked item makes the result False.
    ''' </summary>
    Private Function Pokracuj(ByVal lMesiac As Integer) As Boolean
        Dim lPokracuj As Boolean = True
        For i As Integer = 0 To CheckedComboBoxEditMesiac.Properties.Items.Count - 1
            If CType(CheckedComboBoxEditMesiac.Properties.Items(i).Value, Integer) = lMesiac Then
                If CheckedComboBoxEditMesiac.Properties.Items(i).CheckState = Windows.Forms.CheckState.Unchecked Then
                    lPokracuj = False
                End If
            End If
        Next

        Return lPokracuj
    End Function

    ''' <summary>
    ''' The row is created in Uow and added to MainCollection. in_Vysledok must be long enough for
    ''' indices 0 to 9 and for the positions UPtel, GPtel, RFtel, OSPnec and PFPtel. None of the
    ''' ByRef arguments is reassigned here.
    ''' </summary>
    Private Sub PridajRiadokDoPrehladu(ByRef in_MainCollection As XPCollectionSunDisplay, ByRef in_Vysledok As Decimal(), ByRef in_HS As tHS, ByRef in_PracFunkcia As enumKategoriaCinnostPam, ByVal in_zp As tZdravPoistovna)
        Dim lRecord As New tTlacakPam(Uow)
        If in_HS Is Nothing Then
            lRecord.Pole1 = String.Empty
            lRecord.Pole2 = "Neuvedené HS"
        Else
            lRecord.Pole1 = in_HS.Cislo
            lRecord.Pole2 = in_HS.Nazov
        End If
        lRecord.Pole4 = EnumHelper.GetDescription(in_PracFunkcia)
        ' A missing insurer marks the social insurance row, which uses indices 2 to 9 and the
        ' named positions. A health insurer row uses only indices 0 and 1.
        If in_zp Is Nothing Then
            lRecord.Pole3 = "Sociálna poisťovňa"
            lRecord.PoleD3 = in_Vysledok(2)
            lRecord.PoleD4 = in_Vysledok(3)
            lRecord.PoleD5 = in_Vysledok(4)
            lRecord.PoleD6 = in_Vysledok(5)
            lRecord.PoleD7 = in_Vysledok(6)
            lRecord.PoleD8 = in_Vysledok(7)
            lRecord.PoleD9 = in_Vysledok(8)
            lRecord.PoleD10 = in_Vysledok(9)
            lRecord.PoleD11 = in_Vysledok(UPtel)
            lRecord.PoleD12 = in_Vysledok(GPtel)
            lRecord.PoleD13 = in_Vysledok(RFtel)
            lRecord.PoleD16 = in_Vysledok(OSPnec)
            lRecord.PoleD17 = in_Vysledok(PFPtel)
            ' PoleD14 sums the even indices 2, 4, 6 and 8 plus OSPnec. Example: 10, 5, 1, 2 and
            ' 0.5 give 18.5. PoleD15 sums the odd indices 3 to 9 plus the UPtel, GPtel, RFtel and
            ' PFPtel positions.
            lRecord.PoleD14 = in_Vysledok(2) + in_Vysledok(4) + in_Vysledok(6) + in_Vysledok(8) + in_Vysledok(OSPnec)
            lRecord.PoleD15 = in_Vysledok(3) + in_Vysledok(5) + in_Vysledok(7) + in_Vysledok(9) + in_Vysledok(UPtel) + in_Vysledok(GPtel) + in_Vysledok(RFtel) + in_Vysledok(PFPtel)
        Else
            lRecord.Pole3 = in_zp.Nazov
            lRecord.PoleD1 = in_Vysledok(0)
            lRecord.PoleD2 = in_Vysledok(1)
        End If
        MainCollection.Add(lRecord)
    End Sub

    ''' <summary>
    ''' Returns 0 when the employee has no social insurer or no rate record is found. The rate
    ''' record is looked up for the first day of the current period (application year and Obdobie)
    ''' and filtered by the state of the employee's insurer.
    ''' </summary>
    Private Function DajSocialnePoistenie(ByVal lUow As UnitOfWorkSelneRix, ByVal lPP As tPamPracovnyPomer, ByVal lPriemernaHod As Decimal, ByVal rozsahSP As String) As Decimal
        Dim lSuma As Decimal = 0
        If lPP.Zamestnanec.SocPoistovna Is Nothing Then Return lSuma

        Dim lSocPoistovnaOdvody As tSocPoistovnaOdvody
        lSocPoistovnaOdvody = XpoSelneRixPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), lUow, New Date(lUow.AplikaciaData.ROT.AppRok.Rok, lUow.AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lPP.Zamestnanec.SocPoistovna.StatPoistovne.Oid), Nothing)
        Dim lSuma2 As Decimal = 0
        If Not lSocPoistovnaOdvody Is Nothing Then
            ' rozsahSP is read as seven flags, one per fund index 0 to 6, and must be at least
            ' seven characters long or Substring throws. Only the character "1" turns a fund on.
            For i As Integer = 0 To 6
                If rozsahSP.Substring(i, 1) = "1" Then
                    lSuma2 = lPriemernaHod * DajPercentoFondu(lSocPoistovnaOdvody, i, lPP)
                    ' Each fund is floored separately before summing. Example: a base of 1234.56
                    ' at 1.4 gives 1728.384, floored to 1728, then divided by 100 to give 17.28.
                    ' Math.Floor rounds toward negative infinity, so a negative base rounds away
                    ' from zero.
                    lSuma += System.Math.Floor(lSuma2) / 100
                End If
            Next
        End If

        Return lSuma
    End Function

    Private Function DajPercentoFondu(ByVal lPercenta As tSocPoistovnaOdvody, ByVal lFond As Integer, ByVal lPracPomer As tPamPracovnyPomer) As Decimal
        Dim lVysledok As Decimal = 0
        Dim lZnizeny As Boolean = False

        ' The reduced rates apply for the four invalidity statuses, and also when ZdravotnyStav
        ' equals the value UPtel.
        Select Case lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav
            Case enumZdravotnyStav.Invalidný_dôchodca_40_70_percent,
                enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent,
                enumZdravotnyStav.Invalidny_tretieho_stupna_status,
                enumZdravotnyStav.Invalidny_prveho_alebo_druheho_stupna_status,
                UPtel
                lZnizeny = True
            Case Else
                lZnizeny = False
        End Select

        ' Funds 0 to 6 map in order to the Np, Sp, Ip, Pvn, Up, Gp and Rfs employer rates. Any
        ' other index leaves the result at 0. IIf evaluates both rate properties and returns
        ' Object, which is then converted to Decimal.
        Select Case lFond
            Case 0
                lVysledok = IIf(lZnizeny, lPercenta.NpOdvodZamestnavatelZnizeny, lPercenta.NpOdvodZamestnavatel)
            Case 1
                lVysledok = IIf(lZnizeny, lPercenta.SpOdvodZamestnavatelZnizeny, lPercenta.SpOdvodZamestnavatel)
            Case 2
                lVysledok = IIf(lZnizeny, lPercenta.IpOdvodZamestnavatelZnizeny, lPercenta.IpOdvodZamestnavatel)
            Case 3
                lVysledok = IIf(lZnizeny, lPercenta.PvnOdvodZamestnavatelZnizeny, lPercenta.PvnOdvodZamestnavatel)
            Case 4
                lVysledok = IIf(lZnizeny, lPercenta.UpOdvodZamestnavatelZnizeny, lPercenta.UpOdvodZamestnavatel)
            Case 5
                lVysledok = IIf(lZnizeny, lPercenta.GpOdvodZamestnavatelZnizeny, lPercenta.GpOdvodZamestnavatel)
            Case 6
                lVysledok = IIf(lZnizeny, lPercenta.RfsOdvodZamestnavatelZnizeny, lPercenta.RfsOdvodZamestnavatel)
        End Select

        Return lVysledok
    End Function

    ''' <summary>
    ''' Returns 0 early only when rozsahZP is exactly "0" and the employee type code differs from
    ''' PFPtel. Any other rozsahZP, including an empty string, goes on to the rate lookup.
    ''' ZdravotnaPoist is dereferenced without a check, so it must be set.
    ''' </summary>
    Private Function DajZdravotnePoistenie(ByVal lUow As UnitOfWorkSelneRix, ByVal lPP As tPamPracovnyPomer, ByVal lPriemernaHod As Decimal, ByVal rozsahZP As String) As Decimal
        Dim lPoistne As Decimal = 0
        If rozsahZP = "0" AndAlso lPP.Parametre.DruhRLFO.TypZamestnancaSPcislo <> PFPtel Then Return lPoistne

        Dim lPercenta As tZdravPoistovnaOdvody
        ' FindObject returns one record with PlatnostOd on or after 1 January of the application
        ' year for the insurer's state. Which record comes back when several qualify is not fixed
        ' by this criteria.
        lPercenta = lUow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse(String.Format("{0}>=? And OdvodPreStat.Oid=?", "PlatnostOd"), New DateTime(lUow.AplikaciaData.ROT.AppRok.Rok.ToInteger, 1, 1), lPP.Zamestnanec.PamKmenParametre.ZdravotnaPoist.StatPoistovne.Oid))
        If Not lPercenta Is Nothing Then
            ' When the type code equals PFPtel, the early return above is skipped but this check
            ' is also skipped, so the result stays 0.
            If lPP.Parametre.DruhRLFO.TypZamestnancaSPcislo <> PFPtel Then
                Select Case lPP.Zamestnanec.PamKmenParametre.ZdravotnyStav
                    Case enumZdravotnyStav.Invalidný_dôchodca_40_70_percent,
                         enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent,
                         enumZdravotnyStav.Invalidny_tretieho_stupna_status,
                         enumZdravotnyStav.Invalidny_prveho_alebo_druheho_stupna_status,
                         UPtel
                        ' Same rounding as the social funds: floor of base times rate, then
                        ' divided by 100. Example: 1000 at 10 gives 100.00. The reduced rate uses
                        ' the same status set as DajPercentoFondu.
                        lPoistne = System.Math.Floor(lPriemernaHod * lPercenta.OdvodZamestnavatelZnizeny) / 100
                    Case Else
                        lPoistne = System.Math.Floor(lPriemernaHod * lPercenta.OdvodZamestnavatel) / 100
                End Select
            End If
        End If

        Return lPoistne
    End Function

End Class
End Namespace
