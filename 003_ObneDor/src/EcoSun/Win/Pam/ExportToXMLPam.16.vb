' Writes one tVykazSocPoistPrilNepravidelny record as a poistneZamestnanca XML element through the
' class's shared lXml writer, in one of two styles. PridajPrilohuDoVykazuVPPText streams the
' attributes one after another between StartElementText and EndElement. PridajPrilohuDoVykazuVPP
' instead appends a child under poistneZamestnancov and then addresses it by element name and
' prilohaIndex for every attribute. Both read the record's properties, use the uow field for
' lookups and settings, format amounts with the same fixed pattern and a point as the decimal
' mark, and build obdobie the same way. Only the text variant remaps typZec and can add the Osp
' amounts.
Imports System.Data.SqlClient
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam



    ''' <summary>
    ''' Streams one poistneZamestnanca element. Every attribute write must fall between the
    ''' StartElementText call below and the closing EndElement, so new attributes belong before the
    ''' final EndElement. porc becomes the pc attribute.
    ''' </summary>
    Private Sub PridajPrilohuDoVykazuVPPText(ByVal prilohaVykazu As tVykazSocPoistPrilNepravidelny, ByVal prilohaIndex As Integer, ByVal porc As Integer)
        ' Opens the element that all following ZapisAtributElementText calls attach their
        ' attributes to, until EndElement closes it.
        lXml.StartElementText("poistneZamestnanca")
        Dim dobaUcast As CriteriaOperator = CriteriaOperator.Parse("PamMzdyVypocet.PracPomer.Zamestnanec.Oid=? And Rok=? And Mesiac=?", prilohaVykazu.PracovnyPomer.Zamestnanec.Oid, prilohaVykazu.Rok, prilohaVykazu.Mesiac)
        Dim denSpolu As Decimal = 0
        ' pc takes the running number passed in by the caller, not anything stored on the record.
        lXml.ZapisAtributElementText(String.Empty, "pc", String.Empty, porc.ToString())

        ' A MesiacSpatne of 0 means no separate back period is set, so obdobie falls back to
        ' Mesiac and Rok. Either way the month is zero-padded to two digits and the year follows
        ' directly, e.g. month 7 gives "07" plus the year, six characters for a four-digit year.
        If prilohaVykazu.MesiacSpatne = 0 Then
            lXml.ZapisAtributElementText(String.Empty, "obdobie", String.Empty, prilohaVykazu.Mesiac.ToString.PadLeft(2, "0"c) + prilohaVykazu.Rok.ToString)
        Else
            lXml.ZapisAtributElementText(String.Empty, "obdobie", String.Empty, prilohaVykazu.MesiacSpatne.ToString.PadLeft(2, "0"c) + prilohaVykazu.RokSpatne.ToString)
        End If

        ' rc is written only when an employee is attached. The DirectCast requires the object to
        ' be a tOsoba at runtime, and Trim strips padding from RodneCislo.
        If prilohaVykazu.Zamestnanec IsNot Nothing Then
            lXml.ZapisAtributElementText(String.Empty, "rc", String.Empty, DirectCast(prilohaVykazu.Zamestnanec, tOsoba).RodneCislo.Trim())
        End If

        ' pocDni is always written, taken from KalenarneDni as a plain integer string.
        lXml.ZapisAtributElementText(String.Empty, "pocDni", String.Empty, prilohaVykazu.KalenarneDni.ToString())

        ' Looks up the per-month parameter record for this employment. NameOf keeps the property
        ' paths tied to the real members, so the parsed text is "Rodic.Oid=? And Mesiac=? And
        ' Rok=?". The lookup always uses MesiacSpatne and RokSpatne, even when obdobie above used
        ' Mesiac and Rok.
        Dim paramPP As tPamPracovnyPomerParametre = uow.FindObject(Of tPamPracovnyPomerParametre)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomerParametre.Rodic)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamPracovnyPomerParametre.Mesiac)}=? And {NameOf(tPamPracovnyPomerParametre.Rok)}=?", prilohaVykazu.PracovnyPomer.Oid, prilohaVykazu.MesiacSpatne, prilohaVykazu.RokSpatne))
        ' When a monthly record exists, only its DruhRLFO decides typZec. If that record has no
        ' DruhRLFO, no typZec is written and the employment's general Parametre are not consulted.
        If paramPP IsNot Nothing Then
            If paramPP.DruhRLFO IsNot Nothing Then
                ' Wrapping the value in pipes makes this an exact-member test against the list.
                ' For example, "ZECD1N" gives "|ZECD1N|", which is not a substring of
                ' "|ZECD1NB|ZECD1DPN|", so it skips this branch. The remap also needs a positive
                ' VZSPZamestnanec; otherwise the raw code is written in the final Else.
                If "|ZECD1NB|ZECD1DPN|".Contains("|" & paramPP.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                    ' Picks the output code by comparing the first day of the back period with the
                    ' fixed cutoff. Building that date needs MesiacSpatne between 1 and 12 and a
                    ' valid RokSpatne, or the Date constructor throws.
                    If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                        lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1N")
                    Else
                        lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1NV")
                    End If
                ElseIf "|ZECD2NB|ZECD2DPN|".Contains("|" & paramPP.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                    If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                        lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2N")
                    Else
                        lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2NV")
                    End If
                Else
                    ' Any code outside the two remapped groups, or a remapped group with zero
                    ' VZSPZamestnanec, is passed through unchanged.
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, paramPP.DruhRLFO.TypZamestnancaSP)
                End If
            End If
        Else
            ' Fallback when no monthly parameter record exists. It repeats the same remapping,
            ' reading DruhRLFO from the employment's current Parametre, and each link is
            ' null-checked so a missing one simply omits typZec.
            If prilohaVykazu.PracovnyPomer IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
                If "|ZECD1NB|ZECD1DPN|".Contains("|" & prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                    If New Date(prilohaVykazu.RokSpatne, prilohaVykazu.MesiacSpatne, 1) < New Date(2018, 7, 1) Then
                        lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1N")
                    Else
                        lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1NV")
                    End If
                ElseIf "|ZECD2NB|ZECD2DPN|".Contains("|" & prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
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
        ' vynimkaVZ and rozsahSP are passed as the record's string values, with no formatting.
        lXml.ZapisAtributElementText(String.Empty, "vynimkaVZ", String.Empty, prilohaVykazu.VynimkaVZ)
        lXml.ZapisAtributElementText(String.Empty, "rozsahSP", String.Empty, prilohaVykazu.RozsahSPstr)

        ' Every amount uses the pattern "############0.00": at least one integer digit, exactly
        ' two decimals and no group separators. Under a culture with a comma decimal mark, 1234.5
        ' formats as "1234,50", and Replace turns it into "1234.50". Because the pattern emits no
        ' grouping, the only comma Replace can hit is the decimal mark.
        lXml.ZapisAtributElementText(String.Empty, "vzNp", String.Empty, $"{prilohaVykazu.VZNPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzSp", String.Empty, $"{prilohaVykazu.VZSPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzIp", String.Empty, $"{prilohaVykazu.VZIPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzPvn", String.Empty, $"{prilohaVykazu.VZPvNZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzUp", String.Empty, $"{prilohaVykazu.VZUPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzGp", String.Empty, $"{prilohaVykazu.VZGPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzRfs", String.Empty, $"{prilohaVykazu.VZRFSZamestnavatel:############0.00}".ToString().Replace(",", "."))
        ' The vzZec attributes carry the employee-side values, while the vz attributes above carry
        ' the employer-side ones.
        lXml.ZapisAtributElementText(String.Empty, "vzZecNp", String.Empty, $"{prilohaVykazu.VZNPZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzZecSp", String.Empty, $"{prilohaVykazu.VZSPZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzZecIp", String.Empty, $"{prilohaVykazu.VZIPZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzZecPvn", String.Empty, $"{prilohaVykazu.VZPvNZamestnanec:############0.00}".ToString().Replace(",", "."))
        ' These three vzZec attributes are always written as the constant "0.00" rather than from
        ' any record property.
        lXml.ZapisAtributElementText(String.Empty, "vzZecUp", String.Empty, $"{0.0:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzZecGp", String.Empty, $"{0.0:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "vzZecRfs", String.Empty, $"{0.0:############0.00}".ToString().Replace(",", "."))

        ' vzZecOsp is added only when all three hold: the employment's Parametre has ObecPolicajt
        ' set, the report's SocPoistovna has MaObecnuPoliciu set, and the application's current
        ' period (AppRok.Rok with Obdobie from uow.AplikaciaData.ROT) is on or after the cutoff.
        ' The date test uses the application period, not the attachment's period. Parametre is
        ' dereferenced here without a null check, so it must be set.
        If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
            lXml.ZapisAtributElementText(String.Empty, "vzZecOsp", String.Empty, $"{prilohaVykazu.VZOspZamestnanec:############0.00}".ToString().Replace(",", "."))
        End If

        ' Employer-side (Zamtel) and employee-side (Zamnec) amounts alternate in pairs, formatted
        ' like the base amounts above.
        lXml.ZapisAtributElementText(String.Empty, "npZamtel", String.Empty, $"{prilohaVykazu.NPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "npZamnec", String.Empty, $"{prilohaVykazu.NPZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "spZamtel", String.Empty, $"{prilohaVykazu.SPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "spZamnec", String.Empty, $"{prilohaVykazu.SPZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "ipZamtel", String.Empty, $"{prilohaVykazu.IPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "ipZamnec", String.Empty, $"{prilohaVykazu.IPZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "pvnZamtel", String.Empty, $"{prilohaVykazu.PvNZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "pvnZamnec", String.Empty, $"{prilohaVykazu.PvNZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "upZamtel", String.Empty, $"{prilohaVykazu.UPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        ' The employee halves for up, gp and rfs are fixed at "0.00", while their employer halves
        ' come from the record.
        lXml.ZapisAtributElementText(String.Empty, "upZamnec", String.Empty, $"{0.0:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "gpZamtel", String.Empty, $"{prilohaVykazu.GPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "gpZamnec", String.Empty, $"{0.0:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "rfsZamtel", String.Empty, $"{prilohaVykazu.RFSZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.ZapisAtributElementText(String.Empty, "rfsZamnec", String.Empty, $"{0.0:############0.00}".ToString().Replace(",", "."))

        ' Same three-part condition as for vzZecOsp, so the two Osp attributes are written
        ' together or not at all.
        If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
            lXml.ZapisAtributElementText(String.Empty, "ospZamnec", String.Empty, $"{prilohaVykazu.OSPZamestnanec:############0.00}".ToString().Replace(",", "."))
        End If

        ' PoSkonceni and DniStrajku are written through their default ToString, so their text
        ' depends on those properties' types.
        lXml.ZapisAtributElementText(String.Empty, "poSkonceni", String.Empty, prilohaVykazu.PoSkonceni.ToString())
        lXml.ZapisAtributElementText(String.Empty, "pocDniStrajku", String.Empty, prilohaVykazu.DniStrajku.ToString())

        ' pocDniObdobia is left out entirely when DniObdPar26 is zero or negative, instead of
        ' being written as 0.
        If prilohaVykazu.DniObdPar26 > 0 Then
            lXml.ZapisAtributElementText(String.Empty, "pocDniObdobia", String.Empty, prilohaVykazu.DniObdPar26.ToString())
        End If

        ' An unset Date equals Nothing, the default Date value, so this attribute appears only for
        ' a real date. In a custom format string the dots are literal, so the output is always
        ' day.month.year with dots, whatever the culture.
        If prilohaVykazu.VylucDobyObdobieDo <> Nothing Then
            lXml.ZapisAtributElementText(String.Empty, "vylucDobyObdobieDo", String.Empty, prilohaVykazu.VylucDobyObdobieDo.ToString("dd.MM.yyyy"))
        End If

        If prilohaVykazu.VylucDobyObdobieOd <> Nothing Then
            lXml.ZapisAtributElementText(String.Empty, "vylucDobyObdobieOd", String.Empty, prilohaVykazu.VylucDobyObdobieOd.ToString("dd.MM.yyyy"))
        End If

        ' vylucDobyTrva is written unconditionally, even when both bounding dates above were
        ' omitted.
        lXml.ZapisAtributElementText(String.Empty, "vylucDobyTrva", String.Empty, prilohaVykazu.VylucDobyTrva.ToString())

        ' Closes the element opened by StartElementText. Without this call, later output from the
        ' caller would nest inside this employee's element.
        lXml.EndElement()
    End Sub


    ''' <summary>
    ''' Builds the same kind of element in place. It appends a new poistneZamestnanca under
    ''' poistneZamestnancov, then targets it by name and prilohaIndex, so the caller's prilohaIndex
    ''' must point at the element appended here. typZec is written as stored, with no remapping, and
    ''' the Osp and fixed-zero employee attributes of the text variant are not produced.
    ''' </summary>
    Private Sub PridajPrilohuDoVykazuVPP(ByVal prilohaVykazu As tVykazSocPoistPrilNepravidelny, ByVal prilohaIndex As Integer, ByVal porc As Integer)

        Dim dobaUcast As CriteriaOperator = CriteriaOperator.Parse("PamMzdyVypocet.PracPomer.Zamestnanec.Oid=? And Rok=? And Mesiac=?", prilohaVykazu.PracovnyPomer.Zamestnanec.Oid, prilohaVykazu.Rok, prilohaVykazu.Mesiac)
        Dim denSpolu As Decimal = 0
        ' Creates the empty child that every following AddAttribute and
        ' SetElementValueByIndexAndAttribute pair fills in.
        lXml.AddElement("poistneZamestnancov", "poistneZamestnanca")
        ' Each attribute is first added and then given its value with the same name and index. A
        ' Set without the matching Add would target an attribute that was never created.
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vylucDobyTrva")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vylucDobyTrva", prilohaVykazu.VylucDobyTrva.ToString())

        ' Same rule as the text variant: the Od and Do bounds are added only when they differ from
        ' the default Date, and they use the literal-dot day.month.year format.
        If prilohaVykazu.VylucDobyObdobieOd <> Nothing Then
            lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vylucDobyObdobieOd")
            lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vylucDobyObdobieOd", prilohaVykazu.VylucDobyObdobieOd.ToString("dd.MM.yyyy"))
        End If

        If prilohaVykazu.VylucDobyObdobieDo <> Nothing Then
            lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vylucDobyObdobieDo")
            lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vylucDobyObdobieDo", prilohaVykazu.VylucDobyObdobieDo.ToString("dd.MM.yyyy"))
        End If

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "pc")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "pc", porc.ToString())

        ' rc needs the employee object to be a tOsoba at runtime for the DirectCast.
        If prilohaVykazu.Zamestnanec IsNot Nothing Then
            lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "rc")
            lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "rc", DirectCast(prilohaVykazu.Zamestnanec, tOsoba).RodneCislo.Trim())
        End If

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "pocDni")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "pocDni", prilohaVykazu.KalenarneDni.ToString())

        ' typZec depends on an employee being present, then takes TypZamestnancaSP straight from
        ' the employment's current Parametre. PracovnyPomer.Parametre itself is assumed non-null
        ' here.
        If prilohaVykazu.Zamestnanec IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
            lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "typZec")
            lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "typZec", prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
        End If

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vynimkaVZ")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vynimkaVZ", prilohaVykazu.VynimkaVZ)
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "rozsahSP")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "rozsahSP", prilohaVykazu.RozsahSPstr)
        ' Amounts follow the same fixed two-decimal pattern, with a comma decimal mark replaced by
        ' a point, so the values match the text variant.
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzNp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzNp", $"{prilohaVykazu.VZNPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzSp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzSp", $"{prilohaVykazu.VZSPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzIp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzIp", $"{prilohaVykazu.VZIPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzPvn")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzPvn", $"{prilohaVykazu.VZPvNZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzUp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzUp", $"{prilohaVykazu.VZUPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzGp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzGp", $"{prilohaVykazu.VZGPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzRfs")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzRfs", $"{prilohaVykazu.VZRFSZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzZecNp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzZecNp", $"{prilohaVykazu.VZNPZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzZecSp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzZecSp", $"{prilohaVykazu.VZSPZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzZecIp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzZecIp", $"{prilohaVykazu.VZIPZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzZecPvn")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzZecPvn", $"{prilohaVykazu.VZPvNZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "npZamtel")
        ' String.Format with the same pattern gives the same text as the interpolated form used on
        ' the neighbouring lines.
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "npZamtel", String.Format("{0:############0.00}".ToString(), prilohaVykazu.NPZamestnavatel).Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "npZamnec")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "npZamnec", $"{prilohaVykazu.NPZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "spZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "spZamtel", $"{prilohaVykazu.SPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "spZamnec")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "spZamnec", $"{prilohaVykazu.SPZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "ipZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "ipZamtel", $"{prilohaVykazu.IPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "ipZamnec")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "ipZamnec", $"{prilohaVykazu.IPZamestnanec:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "pvnZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "pvnZamtel", $"{prilohaVykazu.PvNZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "pvnZamnec")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "pvnZamnec", $"{prilohaVykazu.PvNZamestnanec:############0.00}".ToString().Replace(",", "."))
        ' Only employer-side values are written for up, gp and rfs; this variant adds no
        ' employee-side attribute for them.
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "upZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "upZamtel", $"{prilohaVykazu.UPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "gpZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "gpZamtel", $"{prilohaVykazu.GPZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "rfsZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "rfsZamtel", $"{prilohaVykazu.RFSZamestnavatel:############0.00}".ToString().Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "pocDniStrajku")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "pocDniStrajku", prilohaVykazu.DniStrajku.ToString())

        ' The attribute is added once before the branch, so each branch only has to set its value.
        ' The rule is the same as in the text variant: MesiacSpatne of 0 selects Mesiac and Rok,
        ' and the month is padded to two digits.
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "obdobie")

        If prilohaVykazu.MesiacSpatne = 0 Then
            lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "obdobie", prilohaVykazu.Mesiac.ToString.PadLeft(2, "0"c) + prilohaVykazu.Rok.ToString)
        Else
            lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "obdobie", prilohaVykazu.MesiacSpatne.ToString.PadLeft(2, "0"c) + prilohaVykazu.RokSpatne.ToString)
        End If

        ' vynimkaVZ is added and set a second time here with the same value taken from the record.
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vynimkaVZ")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vynimkaVZ", prilohaVykazu.VynimkaVZ)

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "poSkonceni")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "poSkonceni", prilohaVykazu.PoSkonceni.ToString())

        ' As in the text variant, pocDniObdobia is added only for a positive DniObdPar26, so zero
        ' or negative values leave the attribute absent.
        If prilohaVykazu.DniObdPar26 > 0 Then
            lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "pocDniObdobia")
            lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "pocDniObdobia", prilohaVykazu.DniObdPar26.ToString())
        End If

    End Sub


End Class
End Namespace
