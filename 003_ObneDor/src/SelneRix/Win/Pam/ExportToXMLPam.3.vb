' Builds the XML for the irregular statement to the social insurer and writes one XML element per
' insured employee. ReplaceAllNodeVPPForSP finds the insurer, the own organization and the
' irregular statement for lAktualnyMesiac and lAktualnyRok, then fills the header nodes of lXml
' and their summed total. It then walks the statement's attachments, sorted by back year and
' month, passing each to PridajPrilohuDoVykazuVPP, and saves. PridajPrilohuMVPPText2022 writes one
' poistneZamestnanca element whose attributes come from a monthly statement attachment. Both
' methods share lXml, uow and PouzivatelPam, and every amount is written with two decimals and a
' dot as the separator.
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pam

    Partial Public Class ExportToXMLPam

        ''' <summary>
        ''' Fills and saves the statement XML, or returns without saving when the insurer, the own
        ''' organization, the statement or its attachments are missing. When in_ClassSP is given it
        ''' must be a TlacakVykazySP, whose lookup supplies the insurer; otherwise the insurer is
        ''' looked up by name. A charakterDavky of 2 gives typVykazu "O", and any other value gives
        ''' "R". Sort properties the caller passes in triedenie come before the back year and month
        ''' added here.
        ''' </summary>
        Private Sub ReplaceAllNodeVPPForSP(ByVal vppType As String, ByRef in_ClassSP As Object, Optional charakterDavky As Integer = 1, Optional ByVal triedenie As SortingCollection = Nothing)
            Dim socPoistovna As tSocPoistovna = Nothing
            If in_ClassSP IsNot Nothing Then
                socPoistovna = CType(CType(in_ClassSP, TlacakVykazySP).BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna)
            Else
                socPoistovna = uow.FindObject(Of tSocPoistovna)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))
            End If
            ' Exits before any node is written, so no XML file is saved for this call.
            If socPoistovna Is Nothing Then Exit Sub
            Dim firmaItem As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.VlastnaOrganizacia
            If firmaItem Is Nothing Then Exit Sub
            ' The statement is matched on the current month, the current year and the insurer's
            ' Oid together.
            Dim VykazSocPoistNepravidelny As tVykazSocialnaPoistovnaNepravidelny = CType(uow.FindObject(GetType(tVykazSocialnaPoistovnaNepravidelny), DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tVykazSocialnaPoistovnaNepravidelny.Mesiac)}=? And {NameOf(tVykazSocialnaPoistovnaNepravidelny.Rok)}=? And {NameOf(tVykazSocialnaPoistovnaNepravidelny.SocPoistovna)}.{NameOf(tSocPoistovna.Oid)}=?", lAktualnyMesiac, lAktualnyRok, socPoistovna.Oid)), tVykazSocialnaPoistovnaNepravidelny)
            ' A statement with no attachments produces no output at all, not even the header.
            If VykazSocPoistNepravidelny Is Nothing OrElse VykazSocPoistNepravidelny.PrilohyVykazu.Count = 0 Then Exit Sub
            Dim nastaveniaGlobal As tNastaveniaPamGlobal = CType(uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam
            ' When no account is set for statements, the organization's main account is stored
            ' into the settings. Reload then makes PamUcetNaVykazy visible for the bank nodes
            ' filled further down.
            If nastaveniaGlobal.PamUcetNaVykazy Is Nothing Then
                If firmaItem.HlavnyUcet IsNot Nothing Then
                    DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(firmaItem.HlavnyUcet.Oid, uow.AplikaciaData)
                    nastaveniaGlobal.Reload()
                End If
            End If
            ' Author details are written only when a payroll user is set, and phone and mail only
            ' when they have values.
            lXml.SetNodeValue("variabilnySymbol", socPoistovna?.VariabilnySymbol)
            If PouzivatelPam IsNot Nothing Then
                lXml.SetNodeValue("priezvisko", PouzivatelPam.Priezvisko)
                lXml.SetNodeValue("meno", PouzivatelPam.Meno)
                If Not IsNothing(PouzivatelPam.Telefon) Then
                    lXml.SetNodeValueByParentName("fOsoba", "tel", PouzivatelPam.Telefon)
                End If
                If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
                    lXml.SetNodeValueByParentName("fOsoba", "mail", PouzivatelPam.Mail)
                End If
            End If

            ' The statement number and payment period point to the month after the processed one.
            ' For example, year 2023 and month 12 give d = 1 Jan 2024, so cisloVykazu is
            ' "01992024" and obdobieVyplPrijmov is "012024".
            Dim d As Date = New Date(CInt(lAktualnyRok), CInt(lAktualnyMesiac), 1, 0, 0, 0).AddMonths(1)
            lXml.SetNodeValue("cisloVykazu", d.Month.ToString.PadLeft(2, "0"c) & "99" & d.Year.ToString)
            lXml.SetNodeValue("obdobieVyplPrijmov", d.Month.ToString.PadLeft(2, "0"c) & d.Year.ToString)
            lXml.SetNodeValue("typVykazu", IIf(charakterDavky = 2, "O", "R").ToString)
            lXml.SetNodeValue("nazov", firmaItem.Nazov)
            If Not IsNothing(firmaItem.Telefon) Then
                ' Phone and mail here are objects, and their Cislo value is what goes under the
                ' identifikacia parent.
                lXml.SetNodeValueByParentName("identifikacia", "tel", firmaItem.Telefon?.Cislo)
            End If
            If Not IsNothing(firmaItem.Mail) Then
                lXml.SetNodeValueByParentName("identifikacia", "mail", firmaItem.Mail?.Cislo)
            End If
            If Not IsNothing(firmaItem.DIC) Then
                ' The tax number is cut to its first 10 characters when longer, for example
                ' "12345678901" becomes "1234567890".
                If firmaItem.DIC.Length > 10 Then
                    lXml.SetNodeValue("dic", firmaItem.DIC.Substring(0, 10))
                Else
                    lXml.SetNodeValue("dic", firmaItem.DIC)
                End If
            End If
            ' Bank name and IBAN are written only when an account for statements exists, even
            ' after the fallback above.
            If nastaveniaGlobal.PamUcetNaVykazy IsNot Nothing Then
                If nastaveniaGlobal.PamUcetNaVykazy.BankUstav IsNot Nothing Then lXml.SetNodeValue("nazovSidloBanky", nastaveniaGlobal.PamUcetNaVykazy.BankUstav.Nazov)
                lXml.SetNodeValue("iban", nastaveniaGlobal.PamUcetNaVykazy.IBAN)
            End If
            ' The format "############0.00" has no group separator, keeps at least one integer
            ' digit and rounds to two decimals. Replacing "," turns a comma-decimal culture's
            ' "1234,50" into "1234.50".
            lXml.SetNodeValue("npZamnec", String.Format("{0:############0.00}", VykazSocPoistNepravidelny.NPZamestnanec).ToString.Replace(",", "."))
            lXml.SetNodeValue("npZamtel", String.Format("{0:############0.00}", VykazSocPoistNepravidelny.NPZamestnavatel).ToString.Replace(",", "."))
            lXml.SetNodeValue("spZamnec", String.Format("{0:############0.00}", VykazSocPoistNepravidelny.SPZamestnanec).ToString.Replace(",", "."))
            lXml.SetNodeValue("spZamtel", String.Format("{0:############0.00}", VykazSocPoistNepravidelny.SPZamestnavatel).ToString.Replace(",", "."))
            lXml.SetNodeValue("ipZamnec", String.Format("{0:############0.00}", VykazSocPoistNepravidelny.IPZamestnanec).ToString.Replace(",", "."))
            lXml.SetNodeValue("ipZamtel", String.Format("{0:############0.00}", VykazSocPoistNepravidelny.IPZamestnavatel).ToString.Replace(",", "."))
            lXml.SetNodeValue("pvnZamnec", String.Format("{0:############0.00}", VykazSocPoistNepravidelny.PvNZamestnanec).ToString.Replace(",", "."))
            lXml.SetNodeValue("pvnZamtel", String.Format("{0:############0.00}", VykazSocPoistNepravidelny.PvNZamestnavatel).ToString.Replace(",", "."))
            lXml.SetNodeValue("upZamtel", String.Format("{0:############0.00}", VykazSocPoistNepravidelny.UPZamestnavatel).ToString.Replace(",", "."))
            ' The employee shares for UP, GP and RFS are always written as 0.00.
            lXml.SetNodeValue("upZamnec", String.Format("{0:############0.00}", 0.0).ToString.Replace(",", "."))
            lXml.SetNodeValue("gpZamtel", String.Format("{0:############0.00}", VykazSocPoistNepravidelny.GPZamestnavatel).ToString.Replace(",", "."))
            lXml.SetNodeValue("gpZamnec", String.Format("{0:############0.00}", 0.0).ToString.Replace(",", "."))
            lXml.SetNodeValue("rfsZamtel", String.Format("{0:############0.00}", VykazSocPoistNepravidelny.RFSZamestnavatel).ToString.Replace(",", "."))
            lXml.SetNodeValue("rfsZamnec", String.Format("{0:############0.00}", 0.0).ToString.Replace(",", "."))
            ' The total adds the eleven non-zero shares written above. It matches the sum of the
            ' emitted nodes before each one is rounded.
            Dim sum As Decimal = VykazSocPoistNepravidelny.NPZamestnanec + VykazSocPoistNepravidelny.NPZamestnavatel + VykazSocPoistNepravidelny.SPZamestnanec + VykazSocPoistNepravidelny.SPZamestnavatel + VykazSocPoistNepravidelny.IPZamestnanec + VykazSocPoistNepravidelny.IPZamestnavatel + VykazSocPoistNepravidelny.PvNZamestnanec + VykazSocPoistNepravidelny.PvNZamestnavatel
            sum += VykazSocPoistNepravidelny.UPZamestnavatel + VykazSocPoistNepravidelny.GPZamestnavatel + VykazSocPoistNepravidelny.RFSZamestnavatel
            ' Spaces are also stripped here, so the total carries no whitespace.
            lXml.SetNodeValue("spoluPoistne", String.Format("{0:############0.00}", sum).ToString.Replace(",", ".").Replace(" ", String.Empty))
            If PouzivatelPam IsNot Nothing Then
                lXml.SetNodeValue("zostavil", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko)
            End If
            ' Today's date is passed under the key "datum".
            AddDateToDictionary("datum", Today)

            ' pindex is the zero-based position, and pindex + 1 is passed as the one-based
            ' sequence number.
            Dim pindex As Integer = 0
            ' A missing sort collection is created so the back year and month keys can always be
            ' appended.
            If triedenie Is Nothing Then triedenie = New SortingCollection()
            triedenie.Add(New SortProperty("RokSpatne", DevExpress.Xpo.DB.SortingDirection.Ascending))
            triedenie.Add(New SortProperty("MesiacSpatne", DevExpress.Xpo.DB.SortingDirection.Ascending))
            ' Assigning Sorting reorders the collection, so attachments are emitted oldest back
            ' period first.
            VykazSocPoistNepravidelny.PrilohyVykazu.Sorting = triedenie
            ' Each attachment gets the next consecutive index, e.g. three attachments get 0/1, 1/2
            ' and 2/3.
            For Each dz As tVykazSocPoistPrilNepravidelny In VykazSocPoistNepravidelny.PrilohyVykazu
                PridajPrilohuDoVykazuVPP(dz, pindex, pindex + 1)
                pindex = pindex + 1
            Next
            ' Saves once, after the header and every attachment element have been written.
            lXml.SaveXML()
        End Sub

        ''' <summary>
        ''' Writes one poistneZamestnanca element for an attachment, with porc as its pc sequence
        ''' number; prilohaIndex is not read here. The attributes are written in a fixed order:
        ''' identity, days, employee type, assessment bases, contributions, then strike and excluded
        ''' periods.
        ''' </summary>
        Private Sub PridajPrilohuMVPPText2022(ByVal prilohaVykazu As tVykazSocialnaPoistovnaPriloha, ByVal prilohaIndex As Integer, porc As Integer)
            lXml.StartElementText("poistneZamestnanca")

            lXml.ZapisAtributElementText(String.Empty, "pc", String.Empty, porc.ToString)
            ' rc is written only when the employment has an employee, trimmed of spaces.
            If prilohaVykazu.PracovnyPomer?.Zamestnanec IsNot Nothing Then lXml.ZapisAtributElementText(String.Empty, "rc", String.Empty, CType(prilohaVykazu.PracovnyPomer.Zamestnanec, tOsoba).RodneCislo.Trim)
            ' icpv is always 12 characters: empty gives twelve zeros, and "12345" is padded to
            ' "000000012345".
            If String.IsNullOrEmpty(prilohaVykazu.PracovnyPomer.ICPVznec) Then
                lXml.ZapisAtributElementText(String.Empty, "icpv", String.Empty, "000000000000")
            Else
                lXml.ZapisAtributElementText(String.Empty, "icpv", String.Empty, prilohaVykazu.PracovnyPomer.ICPVznec.Trim().PadLeft(12, "0"c))
            End If
            lXml.ZapisAtributElementText(String.Empty, "pocDni", String.Empty, prilohaVykazu.KalenarneDni.ToString)
            ' The stored type is remapped for the output. ZECDDPP becomes ZECD3V. ZECD1B or
            ' ZECD1DPP with a positive employee SP base become ZECD1V, and ZECD2B or ZECD2DPP
            ' likewise become ZECD2V. Anything else is written unchanged, and no typZec is written
            ' when the type is not set.
            If prilohaVykazu.PracovnyPomer?.Parametre?.DruhRLFO IsNot Nothing Then
                If prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP = "ZECDDPP" Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD3V")
                ElseIf "|ZECD1B|ZECD1DPP|".Contains("|" & prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD1V")
                ElseIf "|ZECD2B|ZECD2DPP|".Contains("|" & prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") AndAlso prilohaVykazu.VZSPZamestnanec > 0 Then
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2V")
                Else
                    lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
                End If
            End If
            ' An empty exception code is written as "0".
            lXml.ZapisAtributElementText(String.Empty, "vynimkaVZ", String.Empty, IIf(String.IsNullOrEmpty(prilohaVykazu.VynimkaVZ), "0", prilohaVykazu.VynimkaVZ).ToString)
            If Not String.IsNullOrEmpty(prilohaVykazu.RozsahSPstr) Then
                ' For a non-empty value, "2".Contains is true only for exactly "2", so rozsahSP
                ' appears only in that case.
                If "2".Contains(prilohaVykazu.RozsahSPstr) Then lXml.ZapisAtributElementText(String.Empty, "rozsahSP", String.Empty, prilohaVykazu.RozsahSPstr)
            End If
            ' Assessment bases follow, employer bases first and then employee bases, each
            ' formatted like the header amounts.
            lXml.ZapisAtributElementText(String.Empty, "vzNp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZNPZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzSp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZSPZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzIp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZIPZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzPvn", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZPvNZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzUp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZUPZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzGp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZGPZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzRfs", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZRFSZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecNp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZNPZamestnanec).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecSp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZSPZamestnanec).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecIp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZIPZamestnanec).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecPvn", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZPvNZamestnanec).ToString.Replace(",", "."))
            ' The employee bases for UP, GP and RFS are fixed at 0.00.
            lXml.ZapisAtributElementText(String.Empty, "vzZecUp", String.Empty, String.Format("{0:############0.00}", 0.0).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecGp", String.Empty, String.Format("{0:############0.00}", 0.0).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "vzZecRfs", String.Empty, String.Format("{0:############0.00}", 0.0).ToString.Replace(",", "."))
            'pridane 2020
            If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then lXml.ZapisAtributElementText(String.Empty, "vzZecOsp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZOSPZamestnanec).ToString.Replace(",", "."))
            'koniec
            lXml.ZapisAtributElementText(String.Empty, "npZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.NPZamestnavatel).ToString.Replace(",", "."))
            ' Contributions are written per fund as an employer and employee pair. The employee
            ' side of UP, GP and RFS is always 0.00.
            lXml.ZapisAtributElementText(String.Empty, "npZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.NPZamestnanec).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "spZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.SPZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "spZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.SPZamestnanec).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "ipZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.IPZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "ipZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.IPZamestnanec).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "pvnZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.PvNZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "pvnZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.PvNZamestnanec).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "upZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.UPZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "upZamnec", String.Empty, String.Format("{0:############0.00}", 0.0).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "gpZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.GPZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "gpZamnec", String.Empty, String.Format("{0:############0.00}", 0.0).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "rfsZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.RFSZamestnavatel).ToString.Replace(",", "."))
            lXml.ZapisAtributElementText(String.Empty, "rfsZamnec", String.Empty, String.Format("{0:############0.00}", 0.0).ToString.Replace(",", "."))
            'pridane 2020
            If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then lXml.ZapisAtributElementText(String.Empty, "ospZamnec", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.OSPZamestnanec).ToString.Replace(",", "."))
            'koniec
            '2022
            If prilohaVykazu.PracovnyPomer.PoistenecPFP AndAlso uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202203 Then
                ' The PFP base and employer contribution are written only for PFP-insured
                ' employments when the period (year times 100 plus month) is 202203 or later.
                lXml.ZapisAtributElementText(String.Empty, "vzPfp", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.VZPfpZamestnavatel).ToString.Replace(",", "."))
                lXml.ZapisAtributElementText(String.Empty, "pfpZamtel", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.PfpZamestnavatel).ToString.Replace(",", "."))
            End If
            '2022
            lXml.ZapisAtributElementText(String.Empty, "pocDniStrajku", String.Empty, prilohaVykazu.DniStrajku.ToString)
            ' The period day count is written only when positive.
            If prilohaVykazu.DniObdPar26 > 0 Then lXml.ZapisAtributElementText(String.Empty, "pocDniObdobia", String.Empty, prilohaVykazu.DniObdPar26.ToString)
            ' Comparing a Date with Nothing tests for the default date, so unset exclusion dates
            ' are left out. Set dates are written as dd.MM.yyyy.
            If prilohaVykazu.VylucDobyObdobieOd <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "vylucDobyObdobieOd", String.Empty, prilohaVykazu.VylucDobyObdobieOd.ToString("dd.MM.yyyy"))
            If prilohaVykazu.VylucDobyObdobieDo <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "vylucDobyObdobieDo", String.Empty, prilohaVykazu.VylucDobyObdobieDo.ToString("dd.MM.yyyy"))
            lXml.ZapisAtributElementText(String.Empty, "vylucDobyTrva", String.Empty, prilohaVykazu.VylucDobyTrva.ToString)
            ' Worked hours are written only for periods from 202301 onward, with two decimals.
            If uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202301 Then lXml.ZapisAtributElementText(String.Empty, "pocetHodin", String.Empty, String.Format("{0:############0.00}", prilohaVykazu.OdpracovaneHodiny).ToString.Replace(",", "."))

            ' Closes the poistneZamestnanca element opened at the start, so every start has its
            ' matching end.
            lXml.EndElement()
        End Sub
    End Class
End Namespace
