' Serializes one employee's social-insurance contribution record from an irregular-income report
' attachment into XML. There is a layout for 2022 and one for 2021. Each method opens a
' poistneZamestnanca element on the class-level writer lXml, writes the period, identifiers,
' employee type, assessment bases and contributions in a fixed order, and then closes the element,
' so each call that finishes yields one complete record. Both methods read the shared unit of work
' uow for the application period and for the employment parameters of the reported month. Every
' amount goes through the same format, which forces two decimals and a dot separator whatever the
' culture.
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
    Partial Public Class ExportToXMLPam

#Region "Pomocne funkcie"

        '2022
        Private Sub PridajPrilohuDoVykazuVPPText2022(prilohaVykazu As tVykazSocPoistPrilNepravidelny, prilohaIndex As Integer, porc As Integer)
            ' Opens the record for the 2022 layout. Every value written until the EndElement call
            ' at the end of the method belongs to this element, so an exception thrown in between
            ' leaves the element open on lXml.
            lXml.StartElementText("poistneZamestnanca")
            Dim pamKriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("PamMzdyVypocet.PracPomer.Zamestnanec.Oid=? And Rok=? And Mesiac=?", prilohaVykazu.PracovnyPomer.Zamestnanec.Oid, prilohaVykazu.Rok, prilohaVykazu.Mesiac)
            Dim vyplacomPP As Decimal
            vyplacomPP = 0D
            ' porc is the running order number supplied by the caller and becomes the record's pc
            ' value.
            lXml.ZapisAtributElementText(String.Empty, "pc", String.Empty, porc.ToString())

            ' The period is a two-digit month followed by a four-digit year. A nonzero
            ' MesiacSpatne marks a retroactive attachment, whose own month and year replace the
            ' report's. For example, MesiacSpatne 11 with RokSpatne 2021 gives "112021", while
            ' Mesiac 3 with Rok 2022 and no retro month gives "032022".
            If prilohaVykazu.MesiacSpatne = 0 Then
                lXml.ZapisAtributElementText(String.Empty, "obdobie", String.Empty, prilohaVykazu.Mesiac.ToString().PadLeft(2, "0"c) + prilohaVykazu.Rok.ToString())
            Else
                lXml.ZapisAtributElementText(String.Empty, "obdobie", String.Empty, prilohaVykazu.MesiacSpatne.ToString().PadLeft(2, "0"c) + prilohaVykazu.RokSpatne.ToString())
            End If
            ' The birth number is trimmed of surrounding spaces and omitted entirely when no
            ' employee is linked to the attachment.
            If prilohaVykazu.Zamestnanec IsNot Nothing Then
                lXml.ZapisAtributElementText(String.Empty, "rc", String.Empty, prilohaVykazu.Zamestnanec.RodneCislo.Trim)
            End If

            ' The application year and zero-padded period are concatenated into a yyyymm number,
            ' so 2020 and 12 become 202012, and icpv is skipped only for that one period.
            ' Otherwise a non-empty ICPVznec is trimmed and left-padded with zeros to 12
            ' characters, so "4711" is written as "000000004711".
            If Not String.IsNullOrEmpty(prilohaVykazu.PracovnyPomer.ICPVznec) AndAlso (CInt(uow.AplikaciaData.ROT.AppRok.Rok & uow.AplikaciaData.ROT.Obdobie.ToString().PadLeft(2, "0"c)) <> 202012) Then lXml.ZapisAtributElementText(String.Empty, "icpv", String.Empty, prilohaVykazu.PracovnyPomer.ICPVznec.Trim().PadLeft(12, "0"c)) 'Toto sa vynimocne riesi v roku 2020 za december
            lXml.ZapisAtributElementText(String.Empty, "pocDni", String.Empty, prilohaVykazu.KalenarneDni.ToString())

            '-----------------------------------------------------------------------------
            ' Typ zamestnanca sa prebera z tPamPracovnyPomerParametre. Nie je ulozeny na vykaze.
            Dim pamParam = DirectCast(uow.FindObject(GetType(tPamPracovnyPomerParametre), CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomerParametre.Rodic)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamPracovnyPomerParametre.Mesiac)}=? And {NameOf(tPamPracovnyPomerParametre.Rok)}=?", prilohaVykazu.PracovnyPomer.Oid, prilohaVykazu.MesiacSpatne, prilohaVykazu.RokSpatne)), tPamPracovnyPomerParametre)
            ' The parameters are looked up for the retroactive month and year, and uow.FindObject
            ' returns Nothing when no row matches, which sends control to the fallback branch that
            ' uses the employment's current Parametre. If a row is found but has no DruhRLFO, no
            ' typZec is written at all and the fallback is not tried.
            If pamParam IsNot Nothing Then
                If pamParam.DruhRLFO IsNot Nothing Then
                    ' Wrapping both the list and the looked-up code in pipes turns this into an
                    ' exact match against ZECD1NB or ZECD1DPN, so a shorter code such as ZECD1
                    ' cannot match as a substring. These two types are remapped only when
                    ' VZSPZamestnanec is positive; with a zero base the stored type is written
                    ' unchanged by the final Else.
                    If "|ZECD1NB|ZECD1DPN|".Contains($"|{pamParam.DruhRLFO.TypZamestnancaSP}|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                        ' The retro month and year must form a valid date here, so this branch
                        ' expects MesiacSpatne between 1 and 12. June 2018 and earlier periods get
                        ' ZECD1N; July 2018 onward get ZECD1NV.
                        If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1N")
                        Else
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1NV")
                        End If
                    ElseIf "|ZECD2NB|ZECD2DPN|".Contains($"|{pamParam.DruhRLFO.TypZamestnancaSP}|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                        If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2N")
                        Else
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2NV")
                        End If
                    Else
                        ' Any other type code is passed through exactly as stored on DruhRLFO.
                        lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, pamParam.DruhRLFO.TypZamestnancaSP)
                    End If
                End If
            Else
                ' Fallback when no parameters exist for the retro month. Every link down to
                ' DruhRLFO is null-checked, and if any is missing, typZec is left out; otherwise
                ' the same mapping as above is applied to the employment's current parameters.
                If prilohaVykazu.PracovnyPomer IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    If "|ZECD1NB|ZECD1DPN|".Contains($"|{prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP}|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                        If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1N")
                        Else
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1NV")
                        End If
                    ElseIf "|ZECD2NB|ZECD2DPN|".Contains($"|{prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP}|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                        If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2N")
                        Else
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2NV")
                        End If
                    Else
                        lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                    End If
                End If
            End If
            '-----------------------------------------------------------------------------

            lXml.ZapisAtributElementText(String.Empty, "vynimkaVZ", String.Empty, prilohaVykazu.VynimkaVZ)
            ' Only "2" and the empty string pass this test, because every string contains the
            ' empty string. A null RozsahSPstr would make Contains throw.
            If "2".Contains(prilohaVykazu.RozsahSPstr) Then lXml.ZapisAtributElementText(String.Empty, "rozsahSP", String.Empty, prilohaVykazu.RozsahSPstr)

            ' Each amount uses a custom format with no group separators, at least one integer
            ' digit and exactly two decimals, and then any comma produced by the current culture
            ' is swapped for a dot. For example, 1234.5 formats as "1234,50" under a comma culture
            ' and is written as "1234.50", and 0 becomes "0.00". Employer-side assessment bases
            ' come first.
            lXml.ZapisAtributElementText(String.Empty, "vzNp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZNPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzSp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZSPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzIp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZIPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzPvn", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZPvNZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzUp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZUPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzGp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZGPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzRfs", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZRFSZamestnavatel).ToString().Replace(",", "."))

            ' Employee-side assessment bases follow; only NP, SP, IP and PvN take values from the
            ' attachment.
            lXml.ZapisAtributElementText(String.Empty, "vzZecNp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZNPZamestnanec).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecSp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZSPZamestnanec).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecIp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZIPZamestnanec).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecPvn", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZPvNZamestnanec).ToString().Replace(",", "."))
            '-----------------------------------------------------------------------------
            ' UP, GP, RFS
            lXml.ZapisAtributElementText(String.Empty, "vzZecUp", String.Empty, String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
            ' Like vzZecUp just above, the employee GP and RFS bases are fixed at 0.00 from a
            ' literal, whatever the attachment holds.
            lXml.ZapisAtributElementText(String.Empty, "vzZecGp", String.Empty, String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecRfs", String.Empty, String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
            '-----------------------------------------------------------------------------

            If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
                ' vzZecOsp appears only when the employment is flagged ObecPolicajt, the insurer
                ' has MaObecnuPoliciu, and the application period, not the attachment's period, is
                ' April 2020 or later. Parametre is dereferenced here without a null check, so it
                ' must exist.
                lXml.ZapisAtributElementText(String.Empty, "vzZecOsp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZOspZamestnanec).ToString().Replace(",", "."))
            End If

            ' Contributions follow in employer/employee pairs per fund, in the same fund order as
            ' the bases.
            lXml.ZapisAtributElementText(String.Empty, "npZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.NPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "npZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.NPZamestnanec).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "spZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.SPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "spZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.SPZamestnanec).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "ipZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.IPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "ipZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.IPZamestnanec).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "pvnZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.PvNZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "pvnZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.PvNZamestnanec).ToString().Replace(",", "."))

            '-----------------------------------------------------------------------------
            ' UP, GP, RFS
            lXml.ZapisAtributElementText(String.Empty, "upZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.UPZamestnavatel).ToString().Replace(",", "."))
            ' Employee contributions to UP, GP and RFS are written as literal zero, while the
            ' employer parts come from the attachment.
            lXml.ZapisAtributElementText(String.Empty, "upZamnec", String.Empty, String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "gpZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.GPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "gpZamnec", String.Empty, String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "rfsZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.RFSZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "rfsZamnec", String.Empty, String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
            '-----------------------------------------------------------------------------

            If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
                ' This uses the same three-part condition as vzZecOsp, so the base and the
                ' contribution for this item are either both present or both absent.
                lXml.ZapisAtributElementText(String.Empty, "ospZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.OSPZamestnanec).ToString().Replace(",", "."))
            End If

            ' A yyyymm integer of the attachment's effective period, e.g. Rok 2022 and Mesiac 3
            ' give 202203, or the retro month and year when MesiacSpatne is set. It gates the
            ' fields that apply only from a given period.
            Dim spojeneObdobie As Integer
            If prilohaVykazu.MesiacSpatne = 0 Then
                spojeneObdobie = CInt(prilohaVykazu.Rok.ToString() + prilohaVykazu.Mesiac.ToString().PadLeft(2, "0"c))
            Else
                spojeneObdobie = CInt(prilohaVykazu.RokSpatne.ToString() + prilohaVykazu.MesiacSpatne.ToString().PadLeft(2, "0"c))
            End If

            ' The PFP base and employer contribution are written only for PoistenecPFP employments
            ' with an effective period of March 2022 or later. A retro line for February 2022
            ' (202202) therefore omits them even in this layout.
            If prilohaVykazu.PracovnyPomer.PoistenecPFP AndAlso spojeneObdobie >= 202203 Then
                lXml.ZapisAtributElementText(String.Empty, "vzPfp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZPfpZamestnavatel).ToString().Replace(",", "."))
                lXml.ZapisAtributElementText(String.Empty, "pfpZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.PfpZamestnavatel).ToString().Replace(",", "."))
            End If
            ' poSkonceni and pocDniStrajku are always written, using the default string form of
            ' their values.
            lXml.ZapisAtributElementText(String.Empty, "poSkonceni", String.Empty, prilohaVykazu.PoSkonceni.ToString())
            lXml.ZapisAtributElementText(String.Empty, "pocDniStrajku", String.Empty, prilohaVykazu.DniStrajku.ToString())
            ' pocDniObdobia is omitted when DniObdPar26 is zero or negative.
            If prilohaVykazu.DniObdPar26 > 0 Then lXml.ZapisAtributElementText(String.Empty, "pocDniObdobia", String.Empty, prilohaVykazu.DniObdPar26.ToString())
            ' Comparing a Date with Nothing tests for the default date, so unset dates are
            ' omitted. Set dates are written as day.month.year, e.g. 5 March 2022 as "05.03.2022".
            ' The end date is written before the start date.
            If prilohaVykazu.VylucDobyObdobieDo <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "vylucDobyObdobieDo", String.Empty, prilohaVykazu.VylucDobyObdobieDo.ToString("dd.MM.yyyy"))
            If prilohaVykazu.VylucDobyObdobieOd <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "vylucDobyObdobieOd", String.Empty, prilohaVykazu.VylucDobyObdobieOd.ToString("dd.MM.yyyy"))
            ' vylucDobyTrva is always written, even when both dates above were omitted.
            lXml.ZapisAtributElementText(String.Empty, "vylucDobyTrva", String.Empty, prilohaVykazu.VylucDobyTrva.ToString())

            ' pocetHodin is added only for effective periods from January 2023 onward, so a retro
            ' line for December 2022 carries no worked hours while one for January 2023 does.
            If spojeneObdobie >= 202301 Then
                lXml.ZapisAtributElementText(String.Empty, "pocetHodin", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.OdpracovaneHodiny).ToString().Replace(",", "."))
            End If

            ' Closes the poistneZamestnanca element opened at the start of the method.
            lXml.EndElement()
        End Sub

        '2021
        Private Sub PridajPrilohuDoVykazuVPPText2021(prilohaVykazu As tVykazSocPoistPrilNepravidelny, prilohaIndex As Integer, porc As Integer)
            ' Builds the 2021 layout of the same record. The fields and conditions match the 2022
            ' variant up to vylucDobyTrva, but there is no effective-period value, no PFP items
            ' and no pocetHodin.
            lXml.StartElementText("poistneZamestnanca")
            Dim pamKriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("PamMzdyVypocet.PracPomer.Zamestnanec.Oid=? And Rok=? And Mesiac=?", prilohaVykazu.PracovnyPomer.Zamestnanec.Oid, prilohaVykazu.Rok, prilohaVykazu.Mesiac)
            Dim vyplacomPP As Decimal
            vyplacomPP = 0D
            ' The caller's order number becomes pc, exactly as in the 2022 layout.
            lXml.ZapisAtributElementText(String.Empty, "pc", String.Empty, porc.ToString())

            ' Same month-then-year rule; a retro attachment for month 7 of 2020 gives "072020".
            If prilohaVykazu.MesiacSpatne = 0 Then
                lXml.ZapisAtributElementText(String.Empty, "obdobie", String.Empty, prilohaVykazu.Mesiac.ToString().PadLeft(2, "0"c) + prilohaVykazu.Rok.ToString())
            Else
                lXml.ZapisAtributElementText(String.Empty, "obdobie", String.Empty, prilohaVykazu.MesiacSpatne.ToString().PadLeft(2, "0"c) + prilohaVykazu.RokSpatne.ToString())
            End If

            ' The birth number is trimmed and left out when no employee is linked.
            If prilohaVykazu.Zamestnanec IsNot Nothing Then lXml.ZapisAtributElementText(String.Empty, "rc", String.Empty, prilohaVykazu.Zamestnanec.RodneCislo.Trim)

            ' Same icpv rule: it is suppressed only when the application period concatenates to
            ' 202012; otherwise it is zero-padded to 12 characters.
            If Not String.IsNullOrEmpty(prilohaVykazu.PracovnyPomer.ICPVznec) AndAlso (CInt(uow.AplikaciaData.ROT.AppRok.Rok & uow.AplikaciaData.ROT.Obdobie.ToString().PadLeft(2, "0"c)) <> 202012) Then lXml.ZapisAtributElementText(String.Empty, "icpv", String.Empty, prilohaVykazu.PracovnyPomer.ICPVznec.Trim().PadLeft(12, "0"c)) 'Toto sa vynimocne riesi v roku 2020 za december
            lXml.ZapisAtributElementText(String.Empty, "pocDni", String.Empty, prilohaVykazu.KalenarneDni.ToString())

            '-----------------------------------------------------------------------------
            ' Typ zamestnanca sa prebera z tPamPracovnyPomerParametre. Nie je ulozeny na vykaze.
            Dim pamParam = DirectCast(uow.FindObject(GetType(tPamPracovnyPomerParametre), CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomerParametre.Rodic)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamPracovnyPomerParametre.Mesiac)}=? And {NameOf(tPamPracovnyPomerParametre.Rok)}=?", prilohaVykazu.PracovnyPomer.Oid, prilohaVykazu.MesiacSpatne, prilohaVykazu.RokSpatne)), tPamPracovnyPomerParametre)
            ' The lookup uses the retro month and year. A found row without DruhRLFO writes no
            ' typZec, and no row at all falls back to the employment's current Parametre.
            If pamParam IsNot Nothing Then
                If pamParam.DruhRLFO IsNot Nothing Then
                    ' Exact pipe-delimited match on the ZECD1 pair; the remap needs a positive
                    ' VZSPZamestnanec, otherwise the stored code is written as is.
                    If "|ZECD1NB|ZECD1DPN|".Contains($"|{pamParam.DruhRLFO.TypZamestnancaSP}|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                        ' MesiacSpatne must be between 1 and 12 for a valid date. Before July 2018
                        ' this gives ZECD1N; from then on it gives ZECD1NV.
                        If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1N")
                        Else
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1NV")
                        End If
                    ElseIf "|ZECD2NB|ZECD2DPN|".Contains($"|{pamParam.DruhRLFO.TypZamestnancaSP}|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                        If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2N")
                        Else
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2NV")
                        End If
                    Else
                        lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, pamParam.DruhRLFO.TypZamestnancaSP)
                    End If
                End If
            Else
                ' Fallback path with full null checks; any missing link simply omits typZec.
                If prilohaVykazu.PracovnyPomer IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                    If "|ZECD1NB|ZECD1DPN|".Contains($"|{prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP}|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                        If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1N")
                        Else
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1NV")
                        End If
                    ElseIf "|ZECD2NB|ZECD2DPN|".Contains($"|{prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP}|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                        If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2N")
                        Else
                            lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2NV")
                        End If
                    Else
                        lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                    End If
                End If
            End If
            '-----------------------------------------------------------------------------

            lXml.ZapisAtributElementText(String.Empty, "vynimkaVZ", String.Empty, prilohaVykazu.VynimkaVZ)
            ' Same filter: "2" or an empty string is written, and a null value throws.
            If "2".Contains(prilohaVykazu.RozsahSPstr) Then lXml.ZapisAtributElementText(String.Empty, "rozsahSP", String.Empty, prilohaVykazu.RozsahSPstr)

            ' Same amount format as in the 2022 variant: two decimals, no grouping, comma replaced
            ' by dot, so 980 becomes "980.00".
            lXml.ZapisAtributElementText(String.Empty, "vzNp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZNPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzSp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZSPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzIp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZIPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzPvn", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZPvNZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzUp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZUPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzGp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZGPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzRfs", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZRFSZamestnavatel).ToString().Replace(",", "."))

            lXml.ZapisAtributElementText(String.Empty, "vzZecNp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZNPZamestnanec).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecSp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZSPZamestnanec).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecIp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZIPZamestnanec).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecPvn", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZPvNZamestnanec).ToString().Replace(",", "."))
            '-----------------------------------------------------------------------------
            ' UP, GP, RFS
            lXml.ZapisAtributElementText(String.Empty, "vzZecUp", String.Empty, String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
            ' The employee GP and RFS bases are fixed zeros here too, alongside vzZecUp.
            lXml.ZapisAtributElementText(String.Empty, "vzZecGp", String.Empty, String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecRfs", String.Empty, String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
            '-----------------------------------------------------------------------------

            If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
                ' Written only under the same ObecPolicajt, MaObecnuPoliciu and
                ' application-period-from-April-2020 conditions as in the 2022 variant.
                lXml.ZapisAtributElementText(String.Empty, "vzZecOsp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZOspZamestnanec).ToString().Replace(",", "."))
            End If

            lXml.ZapisAtributElementText(String.Empty, "npZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.NPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "npZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.NPZamestnanec).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "spZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.SPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "spZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.SPZamestnanec).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "ipZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.IPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "ipZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.IPZamestnanec).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "pvnZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.PvNZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "pvnZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.PvNZamestnanec).ToString().Replace(",", "."))

            '-----------------------------------------------------------------------------
            ' UP, GP, RFS
            lXml.ZapisAtributElementText(String.Empty, "upZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.UPZamestnavatel).ToString().Replace(",", "."))
            ' The employee UP, GP and RFS contributions are literal zeros, while the employer
            ' values come from the attachment.
            lXml.ZapisAtributElementText(String.Empty, "upZamnec", String.Empty, String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "gpZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.GPZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "gpZamnec", String.Empty, String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "rfsZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.RFSZamestnavatel).ToString().Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "rfsZamnec", String.Empty, String.Format("{0:############0.00}", 0.0).ToString().Replace(",", "."))
            '-----------------------------------------------------------------------------

            If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
                ' This repeats the vzZecOsp condition, so the base and the contribution stay
                ' paired.
                lXml.ZapisAtributElementText(String.Empty, "ospZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.OSPZamestnanec).ToString().Replace(",", "."))
            End If

            ' No PFP items precede these fields, because this layout computes no effective period
            ' to gate them.
            lXml.ZapisAtributElementText(String.Empty, "poSkonceni", String.Empty, prilohaVykazu.PoSkonceni.ToString())
            lXml.ZapisAtributElementText(String.Empty, "pocDniStrajku", String.Empty, prilohaVykazu.DniStrajku.ToString())
            If prilohaVykazu.DniObdPar26 > 0 Then lXml.ZapisAtributElementText(String.Empty, "pocDniObdobia", String.Empty, prilohaVykazu.DniObdPar26.ToString())
            ' Default dates are left out. Set ones are formatted dd.MM.yyyy, with the end date
            ' written before the start date.
            If prilohaVykazu.VylucDobyObdobieDo <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "vylucDobyObdobieDo", String.Empty, prilohaVykazu.VylucDobyObdobieDo.ToString("dd.MM.yyyy"))
            If prilohaVykazu.VylucDobyObdobieOd <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "vylucDobyObdobieOd", String.Empty, prilohaVykazu.VylucDobyObdobieOd.ToString("dd.MM.yyyy"))
            lXml.ZapisAtributElementText(String.Empty, "vylucDobyTrva", String.Empty, prilohaVykazu.VylucDobyTrva.ToString())

            ' Closes the record; unlike the 2022 layout, no pocetHodin is written before it.
            lXml.EndElement()
        End Sub


#End Region

    End Class
End Namespace
