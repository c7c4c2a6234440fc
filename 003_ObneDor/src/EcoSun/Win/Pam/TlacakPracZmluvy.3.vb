' Builds the rows behind employment-contract print templates, and can turn one rendered template
' into an RTF attachment of an employment record. PripravMainKolekciuTemp uses the tree node's
' parent index to decide what MainCollection and TypCollection hold: either the selected records
' themselves or new tTlacakPam rows filled with organization, employee and payroll text.
' VytvoritRtfSúborAUlozitDoPrilohy calls it first, then prepares and runs a Snap report on that
' collection with RTF export. It reads the exported file from the temp folder into a tPamPriloha
' and commits it when printing. While printing, the user's NeotvaratPoExporte setting is switched
' on for the run and put back afterwards.
Imports System.IO
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Namespace EcoSun.Win.Pam
Partial Public Class TlacakPracZmluvy
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Through its ByRef parameters the caller gets the report, the user's earlier
    ''' NeotvaratPoExporte value and the attachment. When lIdemTlacit is False, the attachment is
    ''' filled but not saved, and the user setting is left untouched.
    ''' </summary>
    Private Sub VytvoritRtfSúborAUlozitDoPrilohy(in_Sablona As String, in_popis As String, ByRef rptSnap As SnapPrehladBase, lIdemTlacit As Boolean, Optional ByRef lNastaveniePoExporte As Boolean = False, Optional ByRef lPrilohaZml As tPamPriloha = Nothing)
        ' Rebuilds MainCollection first, so the report's data source and the attachment's link
        ' below both use the rows for the current selection.
        PripravMainKolekciuTemp()

        If lIdemTlacit Then
            coTlacim = eTypTlace.RTF
        End If

        Dim lRtfSuborPom As String

        rptSnap = PripravSnap(in_Sablona, oTlacakTree.NodeNazov, oSnapHelperEcosun)
        ' Passes the commercial register text from the global settings to the template as the
        ' report parameter Obchodný_register.
        rptSnap.oSnapDataSourceDictionary.SetReportParameter(Uow.AplikaciaDataEcoSun.Nastavenia.Global.ObchodnyRegister, "Obchodný_register")
        ' RTF is set both on the parent print parameters and on a fresh TypExportuRpt given to the
        ' report.
        parentTlacakParam.oTypExportuRpt.TypExportTo = ObneDor.Fw.Win.TypExportuRpt.eTypExportType.xlRtf
        rptSnap.oTypExportuRpt = New Fw.Win.TypExportuRpt
        rptSnap.oTypExportuRpt.TypExportTo = ObneDor.Fw.Win.TypExportuRpt.eTypExportType.xlRtf

        PripravDataSourceSnap(rptSnap, oTlacakTree.NodeNazov)

        ' The user's current value goes back to the caller through lNastaveniePoExporte before it
        ' can be overwritten, so it can be restored at the end.
        lNastaveniePoExporte = CType(MainCollection.Session, UnitOfWorkEcoSun).AplikaciaData.NastaveniaFw.Uzivatel.NeotvaratPoExporte
        ' While printing, the exported file is not opened, because it is only read back into the
        ' attachment below.
        If lIdemTlacit Then CType(MainCollection.Session, UnitOfWorkEcoSun).AplikaciaData.NastaveniaFw.Uzivatel.NeotvaratPoExporte = True
        SpustiSnap(rptSnap)

        lPrilohaZml = New tPamPriloha(MainCollection.Session)
        ' Links the attachment to the first item of MainCollection, so the collection needs at
        ' least one item at this point.
        lPrilohaZml.PracovnyPomer = MainCollection(0)

        ' The file name comes from the template name alone. For example, template "ZmluvaA" is
        ' read from the obnedor folder in the temp path as "ZmluvaA.rtf".
        lRtfSuborPom = Path.Combine(Path.Combine(Path.GetTempPath, "obnedor"), in_Sablona & ".rtf")
        ' Fills the attachment's data from the exported RTF, passing in_popis along with it.
        PridajPrilohu.NaplnPrilohuZoSuboru(lRtfSuborPom, in_popis, lPrilohaZml, False)
        If lIdemTlacit Then
            ' Data?.Length gives Nothing when Data is Nothing, and If treats that as False, so
            ' missing content and empty content both lead to the warning.
            If lPrilohaZml.Data?.Length > 0 Then
                lPrilohaZml.SaveAndCommit()
                Info.Oznam("Zmluva - " & in_popis & " je v prílohe pracovného pomeru")
            Else
                Info.Vystraha("Zmluva nebola vygenerovaná!")
            End If

            ' Restores the saved setting only in the printing path, which is also the only path
            ' that changed it.
            CType(MainCollection.Session, UnitOfWorkEcoSun).AplikaciaData.NastaveniaFw.Uzivatel.NeotvaratPoExporte = lNastaveniePoExporte
        End If
    End Sub
    ''' <summary>
    ''' Branches on oTlacakTree.ParentIndex. tTlacakPam rows carry generic Pole fields whose meaning
    ''' each template fixes. Every branch that creates tTlacakPam rows first calls
    ''' lInitPAM.ZmazTlacakPam; branches that reuse selected records do not.
    ''' </summary>
    Public Sub PripravMainKolekciuTemp()
        Dim lPracPomer As XPQuery(Of tPamPracovnyPomer)
        Dim lMzdy As XPQuery(Of tPamMzdove)
        ' The payroll month and year are used only for the period texts and sums in case 4003.
        Dim lMes As Integer = Uow.AplikaciaData.ROT.Obdobie
        Dim lRok As Integer = CInt(Uow.AplikaciaData.ROT.AppRok.Rok)
        Dim lPom As Object = Nothing
        Dim lPracPomerMain As tPamPracovnyPomer = Nothing


        Select Case oTlacakTree.ParentIndex
            ' Each selected employment becomes one row. Pole1 to Pole4 hold the organization and
            ' its first statutory person, Pole5 to Pole11 the employee, Pole13 a wage amount,
            ' Pole14 the Uvazok hours and Pole15 the contract end.
            Case 21, 25, 210, 310
                lInitPAM.ZmazTlacakPam(Uow.AplikaciaData)
                TypCollection = GetType(tTlacakPam)

                MainCollection = New XPCollectionSunDisplay(Uow, TypCollection)
                For Each p As tPamPracovnyPomer In SelectedCollection
                    Dim lTlacakPol As New tTlacakPam(Uow)
                    lTlacakPol.PracovnyPomer = p
                    Dim lOrgan As tOrganizacia = CType(CType(Uow, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
                    If lOrgan IsNot Nothing Then
                        lTlacakPol.Pole1 = lOrgan.Nazov
                        lTlacakPol.Pole2 = lOrgan.PostovaAdresa?.CelaAdresa
                        lTlacakPol.Pole3 = lOrgan.ICO
                        lTlacakPol.Pole4 = CType(CType(Uow, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1?.CeleMeno
                    End If
                    If p.Zamestnanec IsNot Nothing Then
                        lTlacakPol.Pole5 = p.Zamestnanec.CeleMeno
                        lTlacakPol.Pole6 = p.Zamestnanec.PostovaAdresa?.CelaAdresa
                        lTlacakPol.Pole7 = p.Zamestnanec.DatumNarodenia.ToString("dd.MM.yyyy")
                        lTlacakPol.Pole8 = p.Zamestnanec.MiestoNarodenia?.NazovObce
                        lTlacakPol.Pole9 = p.Zamestnanec.RodneCislo
                        lTlacakPol.Pole10 = p.Zamestnanec.OSC.ToString
                        lTlacakPol.Pole11 = p.Zamestnanec.COP
                    End If
                    ' This test uses the node's own Index, not ParentIndex. Node 25 therefore
                    ' takes the prefix match, while the other parent indexes use the exact code
                    ' M002.
                    If oTlacakTree.Index = 25 Then
                        ' Takes the maximum amount among this employment's wage items whose code
                        ' starts with M0187. With no matching rows Evaluate returns Nothing, which
                        ' CDec turns into 0, so the field prints as 0.00.
                        Dim lCiastka As Decimal = CDec(Uow.Evaluate(GetType(tPamMzdove), CriteriaOperator.Parse($"Max({NameOf(tPamMzdove.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdove.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)} like 'M0187%' AND {NameOf(tPamMzdove.PamPracovnyPomer)}=?", p.Oid)))
                        ' Example: 1234.565 becomes 1234.57 because midpoints round away from
                        ' zero. It is then formatted with the current culture's decimal separator.
                        lCiastka = Math.Round(lCiastka, 2, MidpointRounding.AwayFromZero)
                        lTlacakPol.Pole13 = String.Format("{0:0.00}", lCiastka)
                    Else
                        Dim lCiastka As Decimal = CDec(Uow.Evaluate(GetType(tPamMzdove), CriteriaOperator.Parse($"Max({NameOf(tPamMzdove.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdove.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=? AND {NameOf(tPamMzdove.PamPracovnyPomer)}=?",
                    "M002", p.Oid)))
                        lCiastka = Math.Round(lCiastka, 2, MidpointRounding.AwayFromZero)
                        lTlacakPol.Pole13 = String.Format("{0:0.00}", lCiastka)
                    End If
                    ' Two decimals with at least one integer digit, so 7.5 prints as 7.50.
                    lTlacakPol.Pole14 = p.Parametre.UvazokHodin.ToString("#0.00")
                    If p.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Neurčitú Then
                        lTlacakPol.Pole15 = "neurčito"
                    Else
                        ' Comparing a Date with Nothing compares it with Date.MinValue, so an
                        ' unset end date leaves Pole15 empty instead of printing the minimum date.
                        If p.DobaUrcitaDo <> Nothing Then
                            lTlacakPol.Pole15 = p.DobaUrcitaDo.ToString("dd.MM.yyyy")
                        Else
                            lTlacakPol.Pole15 = String.Empty
                        End If
                    End If

                    NaplnZakladneMzdovePolozky(Uow, lTlacakPol)

                    MainCollection.Add(lTlacakPol)
                Next

            ' Builds a single row holding organization data only, with no selection involved.
            ' Pole2 takes the billing address here instead of the postal one.
            Case 4401
                lInitPAM.ZmazTlacakPam(Uow.AplikaciaData)
                TypCollection = GetType(tTlacakPam)
                MainCollection = New XPCollectionSunDisplay(Uow, TypCollection)
                Dim lTlacakPol As New tTlacakPam(Uow)

                If lTlacakPol.PlatoveKategorie IsNot Nothing Then
                    Dim lCountPlatKat As Integer = lTlacakPol.PlatoveKategorie.Count
                End If

                Dim lOrgan As tOrganizacia = CType(CType(Uow, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
                If lOrgan IsNot Nothing Then
                    lTlacakPol.Pole1 = lOrgan.Nazov
                    lTlacakPol.Pole2 = lOrgan.FakturacnaAdresa?.CelaAdresa
                    lTlacakPol.Pole3 = lOrgan.ICO
                    lTlacakPol.Pole4 = CType(CType(Uow, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1?.CeleMeno
                End If
                MainCollection.Add(lTlacakPol)
            ' Iterates selected employees (tPamKmen) rather than employments. It adds the
            ' organization's phone, mail and city, today's date in short form and the current
            ' user's name.
            Case 27
                lInitPAM.ZmazTlacakPam(Uow.AplikaciaData)
                TypCollection = GetType(tTlacakPam)
                MainCollection = New XPCollectionSunDisplay(Uow, TypCollection)

                For Each p As tPamKmen In SelectedCollection
                    Dim lTlacakPol As New tTlacakPam(Uow)
                    lTlacakPol.Zamestnanec = p
                    Dim lOrgan As tOrganizacia = CType(CType(Uow, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
                    If lOrgan IsNot Nothing Then
                        lTlacakPol.Pole1 = lOrgan.Nazov
                        lTlacakPol.Pole2 = lOrgan.PostovaAdresa?.CelaAdresa
                        lTlacakPol.Pole3 = lOrgan.ICO
                        lTlacakPol.Pole4 = CType(CType(Uow, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1?.CeleMeno
                        lTlacakPol.Pole5 = lOrgan.Telefon?.Cislo
                        lTlacakPol.Pole6 = lOrgan.Mail?.Cislo
                        lTlacakPol.Pole7 = lOrgan.PostovaAdresa?.Mesto
                    End If
                    lTlacakPol.Pole8 = Now.ToShortDateString

                    Dim lUzivatel As tUzivatel = CType(CType(Uow, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel
                    If lUzivatel IsNot Nothing Then
                        lTlacakPol.Pole10 = lUzivatel.CeleMeno
                    End If

                    MainCollection.Add(lTlacakPol)
                Next

            ' Selected employees go into a new collection as they are. No tTlacakPam rows are
            ' made, so nothing is cleared first.
            Case 30
                TypCollection = GetType(tPamKmen)
                MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                For Each Zamestnanec As tPamKmen In SelectedCollection
                    MainCollection.Add(Zamestnanec)

                Next

            ' Builds one master row with the organization name, its city and today's date, plus
            ' one detail row per selected employment in its Polozky. Only the master row is added
            ' to MainCollection.
            Case 51
                lInitPAM.ZmazTlacakPam(Uow.AplikaciaData)
                TypCollection = GetType(tTlacakPam)
                MainCollection = New XPCollectionSunDisplay(Uow, TypCollection)

                Dim lHlavny As New tTlacakPam(Uow)
                lHlavny.Pole1 = Uow.VlastnaOrganizacia.Nazov
                lHlavny.Pole2 = Uow.VlastnaOrganizacia.PostovaAdresa.Mesto
                lHlavny.Pole3 = Now.ToString("dd.MM.yyyy")
                MainCollection.Add(lHlavny)

                For Each p As tPamPracovnyPomer In SelectedCollection
                    Dim lTlacakPolP As New tTlacakPamPolozky(Uow)
                    lTlacakPolP.Priezvisko = p.Zamestnanec.Priezvisko
                    lTlacakPolP.Meno = p.Zamestnanec.Meno
                    lTlacakPolP.DatumNarodenia = p.Zamestnanec.DatumNarodenia.ToString("dd.MM.yyyy")
                    lTlacakPolP.RodneCislo = p.Zamestnanec.RodneCislo
                    With lTlacakPolP
                        If p.Zamestnanec.Titul IsNot Nothing Then
                            .Titul = p.Zamestnanec.Titul.Titul
                        End If
                        If p.Zamestnanec.TitulZa IsNot Nothing Then
                            .TitulZa = p.Zamestnanec.TitulZa.TitulZa
                        End If
                        lHlavny.Polozky.Add(lTlacakPolP)
                    End With
                Next
            ' Cases 32 and 33 hand the selection itself to MainCollection without building rows.
            Case 32
                TypCollection = GetType(tPamInfoKartaObcanEU)
                MainCollection = SelectedCollection
            Case 33
                TypCollection = GetType(tPamInfoKartaObcanEU)
                MainCollection = SelectedCollection
            ' Builds one row per employment for the current payroll period, combining contract
            ' data with sums taken from tPamMzdyVypocet for lMes and lRok.
            Case 4003
                lInitPAM.ZmazTlacakPam(Uow.AplikaciaData)
                TypCollection = GetType(tTlacakPam)
                MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)

                ' Built once for all rows. It is the current user's person name, followed by phone
                ' and mail when present, giving "Name, Phone, Mail" or just "Name".
                Dim lKontaktnaOsoba As String = String.Empty
                Dim lAktUzivatel As tUzivatel = Uow.AplikaciaData.AktualnyUzivatelFromUnit(Uow)
                Dim lOsoba As tOsoba = Nothing
                If lAktUzivatel IsNot Nothing Then
                    lOsoba = CType(CType(Uow, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).AktualnaOsobaFromUnit(lAktUzivatel, Uow, Nothing)
                    If lOsoba IsNot Nothing Then
                        lKontaktnaOsoba = lOsoba.CeleMeno
                        If lOsoba.Telefon IsNot Nothing Then
                            lKontaktnaOsoba &= ", " & lOsoba.Telefon.CisloNormal
                        End If
                        If lOsoba.Mail IsNot Nothing Then
                            lKontaktnaOsoba &= ", " & lOsoba.Mail.Cislo
                        End If
                    End If
                End If

                For Each p As tPamPracovnyPomer In SelectedCollection
                    Dim lTlacakPol As New tTlacakPam(Uow)
                    lTlacakPol.PracovnyPomer = p
                    Dim lOrgan As tOrganizacia = CType(CType(Uow, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
                    If lOrgan IsNot Nothing Then
                        lTlacakPol.Pole1 = lOrgan.Nazov
                        lTlacakPol.Pole2 = lOrgan.PostovaAdresa?.CelaAdresa
                        lTlacakPol.Pole3 = lOrgan.ICO
                    End If
                    If p.Zamestnanec IsNot Nothing Then
                        lTlacakPol.Pole5 = p.Zamestnanec.CeleMeno
                        lTlacakPol.Pole6 = p.Zamestnanec.PostovaAdresa?.CelaAdresa
                        lTlacakPol.Pole7 = p.Zamestnanec.DatumNarodenia.ToString("dd.MM.yyyy")
                    End If
                    lTlacakPol.Pole8 = p.Zaciatok.ToString("dd.MM.yyyy")
                    If p.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Neurčitú Then
                        lTlacakPol.Pole9 = "neurčito"
                    Else
                        If p.DobaUrcitaDo <> Nothing Then
                            lTlacakPol.Pole9 = p.DobaUrcitaDo.ToString("dd.MM.yyyy")
                        Else
                            lTlacakPol.Pole9 = String.Empty
                        End If
                    End If
                    ' Period text as month/year without zero padding, so month 3 gives "3/"
                    ' followed by the year.
                    lTlacakPol.Pole11 = lMes.ToString & "/" & lRok.ToString
                    ' When no calculation row matches, Evaluate returns Nothing and String.Format
                    ' prints an empty string. This differs from the CDec path of case 21, which
                    ' prints 0.00.
                    lTlacakPol.Pole12 = String.Format("{0:0.00}", Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum(HrubaMzda)"),
                                                                    CriteriaOperator.Parse($"PracPomer=? And Mesiac=? And Rok=?", p, lMes, lRok)))
                    lTlacakPol.Pole13 = String.Format("{0:0.00}", Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum(CistyPrijem)"),
                                                                    CriteriaOperator.Parse($"PracPomer=? And Mesiac=? And Rok=?", p, lMes, lRok)))
                    lTlacakPol.Pole21 = String.Format("{0:0.00}", Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"),
                                                                    CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=?", p, lMes, lRok)))
                    ' The following period wraps at December. Month 12 gives "1/" with the next
                    ' year, while month 5 gives "6/" with the same year.
                    If lMes = 12 Then
                        lTlacakPol.Pole14 = "1" & "/" & (lRok + 1).ToString
                    Else
                        lTlacakPol.Pole14 = (lMes + 1).ToString & "/" & lRok.ToString
                    End If
                    lTlacakPol.Pole15 = String.Format("{0:0.00}", Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum(DanovyBonus)"),
                                                                    CriteriaOperator.Parse($"PracPomer=? And Mesiac=? And Rok=?", p, lMes, lRok)))
                    ' Sums only items coded M1_136 for this employment in the chosen month and
                    ' year.
                    lTlacakPol.Pole16 = String.Format("{0:0.00}", Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum(Ciastka)"),
                                                                    CriteriaOperator.Parse($"PracovnyPomer=? And MzdovaPolozka.Kod IN('M1_136') And Mesiac=? And Rok=?", p, lMes, lRok)))
                    ' Uses ?. because lOrgan may be Nothing, in which case the organization fields
                    ' above are also left unset.
                    lTlacakPol.Pole19 = lOrgan?.PostovaAdresa?.Mesto
                    ' Pole20 stays unset when no contact person could be resolved for the current
                    ' user.
                    If Not String.IsNullOrEmpty(lKontaktnaOsoba) Then
                        lTlacakPol.Pole20 = lKontaktnaOsoba
                    End If

                    MainCollection.Add(lTlacakPol)
                Next

            ' Any other parent index prints the selected employments themselves, added one by one
            ' to a new collection.
            Case Else
                TypCollection = GetType(tPamPracovnyPomer)
                MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)
                For Each p As tPamPracovnyPomer In SelectedCollection
                    MainCollection.Add(p)
                Next

        End Select

    End Sub

End Class
End Namespace
