' Builds the social insurance report exports for the payroll module. PridajPrilohuMVPP appends one
' poistneZamestnanca element per employee to the class-level lXml builder and sets each attribute
' by element name and index. ReplaceAllNodesVPPforSPTrieda2026 fills a typed VPPType object graph
' from three sources: the own organisation, the chosen tSocPoistovna, and the stored
' tVykazSocialnaPoistovnaNepravidelny for lAktualnyMesiac and lAktualnyRok. It then serializes
' that graph to lCielovyXMLsubor. Both routines rely on state declared elsewhere in the partial
' class, such as lXml, uow, lCielovyXMLsubor and PouzivatelPam. In the second routine the order is
' fixed: header, totals, contacts, attachments, file write, attachment of the file, and finally
' CommitChanges.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam

Partial Public Class ExportToXMLPam

#Disable Warning IDE1006 ' Naming Styles
#Enable Warning IDE1006 ' Naming Styles

    ''' <summary>
    ''' Writes one employee row into lXml. Each attribute is first created with AddAttribute and
    ''' then filled by SetElementValueByIndexAndAttribute. Both calls address the element by
    ''' prilohaIndex, so the index selects which poistneZamestnanca gets the values. porc is written
    ''' as pc, and attributes appear in the order of the calls here.
    ''' </summary>
    Private Sub PridajPrilohuMVPP(prilohaVykazu As Data.tVykazSocialnaPoistovnaPriloha, prilohaIndex As Integer, porc As Integer)

        ' The element has to exist before any attribute can be added at prilohaIndex.
        lXml.AddElement("poistneZamestnancov", "poistneZamestnanca")

        ' vylucDobyTrva is always written, whatever its value.
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vylucDobyTrva")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vylucDobyTrva", prilohaVykazu.VylucDobyTrva.ToString)

        ' In VB, comparing a Date with Nothing compares it with the Date default value. An unset
        ' date therefore omits the attribute instead of writing the default date. The dd.MM.yyyy
        ' format gives a two-digit day and month.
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

        ' rc is written only when both the employment and its employee are present. The employee
        ' is cast to tOsoba, and its RodneCislo is trimmed of surrounding spaces.
        If prilohaVykazu.PracovnyPomer IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Zamestnanec IsNot Nothing Then
            lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "rc")
            lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "rc", CType(prilohaVykazu.PracovnyPomer.Zamestnanec, Data.tOsoba).RodneCislo.Trim)
        End If

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "pocDni")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "pocDni", prilohaVykazu.KalenarneDni.ToString)

        ' typZec needs the whole chain PracovnyPomer.Parametre.DruhRLFO; if any link is missing,
        ' the attribute is not added at all. The code ZECDDPP is written as ZECD3V, and any other
        ' TypZamestnancaSP passes through unchanged.
        If prilohaVykazu.PracovnyPomer IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
            lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "typZec")
            If prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP = "ZECDDPP" Then
                lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "typZec", "ZECD3V")
            Else
                lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "typZec", prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
            End If

        End If


        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vynimkaVZ")
        ' An empty or missing VynimkaVZ is exported as "0". IIf returns Object, which is why
        ' ToString is applied to its result.
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vynimkaVZ", IIf(String.IsNullOrEmpty(prilohaVykazu.VynimkaVZ), "0", prilohaVykazu.VynimkaVZ).ToString)
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "rozsahSP")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "rozsahSP", prilohaVykazu.RozsahSPstr)

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzNp")
        ' Amounts use a custom format with one required integer digit, two decimals and no
        ' grouping. Any comma is then replaced with a dot, so the output does not depend on the
        ' culture's decimal separator. For example, 1234.5 becomes "1234,50" under a comma culture
        ' and ends as "1234.50"; 0.5 gives "0.50" and 2.345 gives "2.35". Every amount below uses
        ' the same pattern.
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzNp", String.Format("{0:############0.00}", prilohaVykazu.VZNPZamestnavatel).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzSp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzSp", String.Format("{0:############0.00}", prilohaVykazu.VZSPZamestnavatel).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzIp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzIp", String.Format("{0:############0.00}", prilohaVykazu.VZIPZamestnavatel).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzPvn")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzPvn", String.Format("{0:############0.00}", prilohaVykazu.VZPvNZamestnavatel).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzUp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzUp", String.Format("{0:############0.00}", prilohaVykazu.VZUPZamestnavatel).ToString.Replace(",", "."))
        ' UP, GP and RFS bases are exported for the employer side only.
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzGp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzGp", String.Format("{0:############0.00}", prilohaVykazu.VZGPZamestnavatel).ToString.Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzRfs")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzRfs", String.Format("{0:############0.00}", prilohaVykazu.VZRFSZamestnavatel).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzZecNp")
        ' The vzZec attributes take the Zamestnanec bases, while the vz attributes above take the
        ' Zamestnavatel bases of the same kinds.
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzZecNp", String.Format("{0:############0.00}", prilohaVykazu.VZNPZamestnanec).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzZecSp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzZecSp", String.Format("{0:############0.00}", prilohaVykazu.VZSPZamestnanec).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzZecIp")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzZecIp", String.Format("{0:############0.00}", prilohaVykazu.VZIPZamestnanec).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "vzZecPvn")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "vzZecPvn", String.Format("{0:############0.00}", prilohaVykazu.VZPvNZamestnanec).ToString.Replace(",", "."))


        ' Contributions follow as pairs for NP, SP, IP and PvN: the Zamestnavatel value goes to
        ' the Zamtel attribute and the Zamestnanec value to the Zamnec attribute.
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "npZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "npZamtel", String.Format("{0:############0.00}", prilohaVykazu.NPZamestnavatel).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "npZamnec")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "npZamnec", String.Format("{0:############0.00}", prilohaVykazu.NPZamestnanec).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "spZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "spZamtel", String.Format("{0:############0.00}", prilohaVykazu.SPZamestnavatel).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "spZamnec")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "spZamnec", String.Format("{0:############0.00}", prilohaVykazu.SPZamestnanec).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "ipZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "ipZamtel", String.Format("{0:############0.00}", prilohaVykazu.IPZamestnavatel).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "ipZamnec")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "ipZamnec", String.Format("{0:############0.00}", prilohaVykazu.IPZamestnanec).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "pvnZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "pvnZamtel", String.Format("{0:############0.00}", prilohaVykazu.PvNZamestnavatel).ToString.Replace(",", "."))

        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "pvnZamnec")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "pvnZamnec", String.Format("{0:############0.00}", prilohaVykazu.PvNZamestnanec).ToString.Replace(",", "."))

        ' UP, GP and RFS contributions exist here only as Zamtel attributes.
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "upZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "upZamtel", String.Format("{0:############0.00}", prilohaVykazu.UPZamestnavatel).ToString.Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "gpZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "gpZamtel", String.Format("{0:############0.00}", prilohaVykazu.GPZamestnavatel).ToString.Replace(",", "."))
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "rfsZamtel")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "rfsZamtel", String.Format("{0:############0.00}", prilohaVykazu.RFSZamestnavatel).ToString.Replace(",", "."))

        ' pocDniStrajku is always written, even when it is zero. pocDniObdobia is added only for a
        ' positive DniObdPar26; zero or negative values leave it out.
        lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "pocDniStrajku")
        lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "pocDniStrajku", prilohaVykazu.DniStrajku.ToString)
        If prilohaVykazu.DniObdPar26 > 0 Then
            lXml.AddAttribute("poistneZamestnanca", prilohaIndex, "pocDniObdobia")
            lXml.SetElementValueByIndexAndAttribute("poistneZamestnanca", prilohaIndex, "pocDniObdobia", prilohaVykazu.DniObdPar26.ToString)
        End If


    End Sub

    ''' <summary>
    ''' Builds the typed report for the selected or default insurance office and writes it as UTF-8
    ''' XML. When in_ClassSP is given, it must be a TlacakVykazySP whose lookup editor holds the
    ''' office. charakterDavky chooses the report type. When triedenie is given, it replaces the
    ''' attachment ordering. Nothing is written if the own organisation or the office is missing.
    ''' </summary>
    Private Sub ReplaceAllNodesVPPforSPTrieda2026(ByRef in_ClassSP As Object, Optional charakterDavky As Integer = 1, Optional triedenie As DevExpress.Xpo.SortingCollection = Nothing)

        Dim XMLVpp As New Data.vpp2026.VPPType
        Dim file As System.IO.FileInfo
        Dim cisloUctu As String

        Dim vlastnaOrg As Data.tOrganizacia = CType(uow.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        ' Without an own organisation there is no employer identity, so the method stops silently,
        ' before the info window opens.
        If vlastnaOrg Is Nothing Then Exit Sub

        Dim lSociálnaPoisťovna As Data.tSocPoistovna
        If in_ClassSP IsNot Nothing Then
            lSociálnaPoisťovna = CType(CType(in_ClassSP, TlacakVykazySP).BGridLookUpEditXnoSPSK.EditValue, Data.tSocPoistovna)
        Else
            ' Without a form, the office is looked up by its exact Nazov. If no record matches,
            ' the check below ends the method.
            lSociálnaPoisťovna = uow.FindObject(Of Data.tSocPoistovna)(CriteriaOperator.Parse($"{NameOf(Data.tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))
        End If

        If lSociálnaPoisťovna Is Nothing Then Exit Sub

        ' Warnings collected during the build are listed in this window, whose title carries the
        ' target path.
        Dim infoList As New Fw.Win.InfoList(uow.AplikaciaData.odkazAplikaciaWin)
        infoList.ShowWindow()
        infoList.NastavNadpis("Upozornenia pri vytváraní XML: " & lCielovyXMLsubor)

        ' The export period is the month after the application period. Period 3 of year Y gives
        ' month 4 of Y, and period 12 rolls over through AddMonths to month 1 of Y+1.
        Dim zobrazDatumAsplatnost As Date = New Date(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1, 0, 0, 0)
        zobrazDatumAsplatnost = zobrazDatumAsplatnost.AddMonths(1)

        ' Two-digit month followed by the year: month 4 of Y gives "04" then Y.
        XMLVpp.obdobieVyplPrijmov = $"{zobrazDatumAsplatnost.Month.ToString.PadLeft(2, "0")}{zobrazDatumAsplatnost.Year}"

        ' Uses the same month and year as obdobieVyplPrijmov, with the fixed 99 between them.
        XMLVpp.cisloVykazu = $"{zobrazDatumAsplatnost.Month.ToString.PadLeft(2, "0")}99{zobrazDatumAsplatnost.Year.ToString}"
        Dim datumVyplaty As Date = DajDatumVyplaty(vlastnaOrg)

        XMLVpp.typDoc = Data.vpp2026.VPPTypeTypDoc.VPP00001
        ' charakterDavky 2 maps to O, and every other value, including the default 1, maps to R.
        ' The outer CType is needed because IIf returns Object.
        XMLVpp.typVykazu = CType(IIf(charakterDavky = 2, Data.vpp2026.VPPTypeTypVykazu.O, Data.vpp2026.VPPTypeTypVykazu.R), Data.vpp2026.VPPTypeTypVykazu)

        XMLVpp.zamestnavatel = New Data.vpp2026.ZamestnavatelType
        XMLVpp.zamestnavatel.identifikacia = New Data.vpp2026.IdentifikaciaType
        XMLVpp.zamestnavatel.identifikacia.variabilnySymbol = lSociálnaPoisťovna.VariabilnySymbol

        XMLVpp.zamestnavatel.identifikacia.identifikator = New Data.vpp2026.identifikatorType
        ' DIC takes precedence over ICO, and only the first ten characters of DIC are sent. If
        ' both are empty, a warning is shown and identifikator gets no item, but the export
        ' continues.
        If Not String.IsNullOrEmpty(vlastnaOrg.DIC) Then
            XMLVpp.zamestnavatel.identifikacia.identifikator.ItemElementName = Data.vpp2026.ItemChoiceType.DIC
            XMLVpp.zamestnavatel.identifikacia.identifikator.Item = vlastnaOrg.DIC.Substring(0, 10)
        ElseIf Not String.IsNullOrEmpty(vlastnaOrg.ICO) Then
            XMLVpp.zamestnavatel.identifikacia.identifikator.ItemElementName = Data.vpp2026.ItemChoiceType.ico
            XMLVpp.zamestnavatel.identifikacia.identifikator.Item = vlastnaOrg.ICO
        Else
            Fw.Win.Info.Vystraha("Zamestnávateľ nemá vyplnené DIČ/IČO (vlastná organizácia).")
        End If
        XMLVpp.zamestnavatel.identifikacia.nazov = vlastnaOrg.Nazov
        ' Telefon is preferred over Mobil. If neither is set, only a warning is shown and tel
        ' stays unset.
        If vlastnaOrg.Telefon IsNot Nothing Then
            XMLVpp.zamestnavatel.identifikacia.tel = vlastnaOrg.Telefon.Cislo
        ElseIf vlastnaOrg IsNot Nothing AndAlso vlastnaOrg.Mobil IsNot Nothing Then
            XMLVpp.zamestnavatel.identifikacia.tel = vlastnaOrg.Mobil.Cislo
        Else
            Fw.Win.Info.Vystraha("Zamestnávateľ nemá vyplnené telefónne alebo mobilné číslo!")
        End If

        ' Mail is optional and is left out without a warning.
        If vlastnaOrg.Mail IsNot Nothing Then
            XMLVpp.zamestnavatel.identifikacia.mail = vlastnaOrg.Mail.Cislo
        End If

        Dim Nastavenia = CType(uow.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalPam
        ' The IBAN comes from the PAM settings and has its spaces removed, so a grouped IBAN
        ' becomes one continuous string. An account with an empty IBAN leaves ucet unset without a
        ' warning. A missing account only warns, and the export continues in both cases.
        If Nastavenia.PamUcetNaVykazy IsNot Nothing Then
            cisloUctu = Nastavenia.PamUcetNaVykazy.IBAN
            If Not String.IsNullOrEmpty(cisloUctu) Then
                cisloUctu = cisloUctu.Replace(" ", String.Empty)
                XMLVpp.zamestnavatel.ucet = New Data.vpp2026.UcetType
                XMLVpp.zamestnavatel.ucet.iban = cisloUctu
            End If
        Else
            Fw.Win.Info.Vystraha("Zamestnávateľ nemá uvedený účet.",
                                 "Nastaveniach PAM vyberte účet zamestnávateľa.")
        End If


        Dim lKumulativVykazSP As Data.tVykazSocialnaPoistovnaNepravidelny
        ' The stored report for the class-level month and year and for this office, matched by
        ' Oid, supplies both the totals and the attachment rows. Its month is not the shifted
        ' export period computed above.
        lKumulativVykazSP = CType(uow.FindObject(GetType(Data.tVykazSocialnaPoistovnaNepravidelny),
                                                 CriteriaOperator.Parse($"{NameOf(Data.tVykazSocialnaPoistovnaNepravidelny.Mesiac)}=? And {NameOf(Data.tVykazSocialnaPoistovnaNepravidelny.Rok)}=? And {NameOf(Data.tVykazSocialnaPoistovnaNepravidelny.SocPoistovna)}.{NameOf(XPObjectBase.Oid)}=?",
                                                                        lAktualnyMesiac, lAktualnyRok, lSociálnaPoisťovna.Oid)), Data.tVykazSocialnaPoistovnaNepravidelny)


        ' The totals are Decimal values that XmlSerializer formats with invariant culture. That is
        ' why no comma replacement is needed here, unlike in PridajPrilohuMVPP.
        XMLVpp.poistne = New Data.vpp2026.PoistneUhrnType
        XMLVpp.poistne.np = New Data.vpp2026.PoistneUhrnTypeNP
        XMLVpp.poistne.np.npZamtel = lKumulativVykazSP.NPZamestnavatel
        XMLVpp.poistne.np.npZamnec = lKumulativVykazSP.NPZamestnanec

        XMLVpp.poistne.sp = New Data.vpp2026.PoistneUhrnTypeSP
        XMLVpp.poistne.sp.spZamtel = lKumulativVykazSP.SPZamestnavatel
        XMLVpp.poistne.sp.spZamnec = lKumulativVykazSP.SPZamestnanec

        XMLVpp.poistne.ip = New Data.vpp2026.PoistneUhrnTypeIP
        XMLVpp.poistne.ip.ipZamtel = lKumulativVykazSP.IPZamestnavatel
        XMLVpp.poistne.ip.ipZamnec = lKumulativVykazSP.IPZamestnanec

        XMLVpp.poistne.pvn = New Data.vpp2026.PoistneUhrnTypePvn
        XMLVpp.poistne.pvn.pvnZamtel = lKumulativVykazSP.PvNZamestnavatel
        XMLVpp.poistne.pvn.pvnZamnec = lKumulativVykazSP.PvNZamestnanec


        XMLVpp.poistne.up = New Data.vpp2026.PoistneUhrnTypeUP
        XMLVpp.poistne.up.upZamtel = lKumulativVykazSP.UPZamestnavatel
        ' The employee parts of UP, GP and RFS are always exported as zero.
        XMLVpp.poistne.up.upZamnec = Decimal.Zero

        XMLVpp.poistne.gp = New Data.vpp2026.PoistneUhrnTypeGP
        XMLVpp.poistne.gp.gpZamtel = lKumulativVykazSP.GPZamestnavatel
        XMLVpp.poistne.gp.gpZamnec = Decimal.Zero

        XMLVpp.poistne.rfs = New Data.vpp2026.PoistneUhrnTypeRfs
        XMLVpp.poistne.rfs.rfsZamtel = lKumulativVykazSP.RFSZamestnavatel
        XMLVpp.poistne.rfs.rfsZamnec = Decimal.Zero

        ' osp is added only when three things hold: the office has MaObecnuPoliciu, the employee
        ' OSP amount is positive, and the application period is on or after the fixed cutoff
        ' below. Otherwise osp stays Nothing and the serializer omits it.
        If lSociálnaPoisťovna.MaObecnuPoliciu Then
            If lKumulativVykazSP.OSPZamestnanec > 0 Then
                If New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
                    XMLVpp.poistne.osp = New Data.vpp2026.PoistneUhrnTypeOsp
                    XMLVpp.poistne.osp.ospZamnec = lKumulativVykazSP.OSPZamestnanec
                End If
            End If

        End If

        Dim aktualneObdobieMenšiePrac As Boolean = False
        ' pfp is emitted when at least one attachment's employment is marked PoistenecPFP and
        ' ObdobieRokMesiac reaches the fixed threshold. The loop stops at the first match.
        For Each lVykazSPprilohaNepr As Data.tVykazSocPoistPrilNepravidelny In lKumulativVykazSP.PrilohyVykazu
            If lVykazSPprilohaNepr.PracovnyPomer.PoistenecPFP AndAlso uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202203 Then
                aktualneObdobieMenšiePrac = True
                Exit For
            End If
        Next

        If aktualneObdobieMenšiePrac Then
            XMLVpp.poistne.pfp = New Data.vpp2026.PoistneUhrnTypePfp()
            XMLVpp.poistne.pfp.pfpZamtel = lKumulativVykazSP.PfpZamestnavatel
        End If

        'vrcholové uzle
        Dim lSucetP As Decimal
        ' spoluPoistne adds the stored amounts directly, including OSPZamestnanec and
        ' PfpZamestnavatel, whether or not the osp and pfp nodes were emitted. For example, NP 10
        ' and 20 plus SP 30 and 40, with everything else zero, gives 100.
        lSucetP += lKumulativVykazSP.NPZamestnanec
        lSucetP += lKumulativVykazSP.NPZamestnavatel

        lSucetP += lKumulativVykazSP.SPZamestnanec
        lSucetP += lKumulativVykazSP.SPZamestnavatel

        lSucetP += lKumulativVykazSP.IPZamestnanec
        lSucetP += lKumulativVykazSP.IPZamestnavatel

        lSucetP += lKumulativVykazSP.PvNZamestnanec
        lSucetP += lKumulativVykazSP.PvNZamestnavatel

        lSucetP += lKumulativVykazSP.UPZamestnavatel
        lSucetP += lKumulativVykazSP.GPZamestnavatel
        lSucetP += lKumulativVykazSP.RFSZamestnavatel
        lSucetP += lKumulativVykazSP.OSPZamestnanec

        lSucetP += lKumulativVykazSP.PfpZamestnavatel

        XMLVpp.poistne.spoluPoistne = lSucetP


        Dim lZodpovednaOsoba As Data.tOsoba = lSociálnaPoisťovna.ZodpovednaOsoba
        ' fOsoba needs both a logged-in PAM user and a responsible person on the office. The name
        ' comes from ZodpovednaOsoba, while phone and mail come from the user. If either
        ' prerequisite is missing, the same responsible-person warning is listed. A missing phone
        ' or mail only adds warning rows.
        If PouzivatelPam IsNot Nothing AndAlso lZodpovednaOsoba IsNot Nothing Then
            XMLVpp.fOsoba = New Data.vpp2026.FOsobaType
            XMLVpp.fOsoba.priezvisko = lZodpovednaOsoba.Priezvisko
            XMLVpp.fOsoba.meno = lZodpovednaOsoba.Meno
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                XMLVpp.fOsoba.tel = PouzivatelPam.Telefon
            Else
                infoList.PridajRiadok("Prihlásený používateľ nemá vyplnené číslo telefón!", "Doplňte chýbajúce údaje",
                                    Fw.Base.EnumObrazok.Vystraha)
            End If
            If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
                XMLVpp.fOsoba.mail = PouzivatelPam.Mail
            Else
                infoList.PridajRiadok("Prihlásený používateľ nemá vyplnený e-mail!", "Doplňte chýbajúce údaje",
                                                Fw.Base.EnumObrazok.Vystraha)

            End If

        Else
            infoList.PridajRiadok("V číselníku Sociálnej poisťovni nie je zadaná zodpovedná osoba!", "Doplňte chýbajúce údaje", Fw.Base.EnumObrazok.Vystraha)
        End If

        ' Records the user's full name and today's date in dd.MM.yyyy format.
        If PouzivatelPam IsNot Nothing Then
            XMLVpp.vystavenie = New Data.vpp2026.VystavenieType
            XMLVpp.vystavenie.zostavil = $"{PouzivatelPam.Meno} {PouzivatelPam.Priezvisko}"
            XMLVpp.vystavenie.datum = Today.ToString("dd.MM.yyyy")
        End If

        ' Sorting is set before the loop below, so it fixes the attachment order and therefore
        ' which index each row receives.
        If triedenie Is Nothing Then
            ' Sorting.Add appends the RodneCislo ascending sort to any sorting already on the
            ' collection, rather than replacing it.
            lKumulativVykazSP.PrilohyVykazu.Sorting.Add(New DevExpress.Xpo.SortProperty($"{NameOf(Data.tVykazSocPoistPrilNepravidelny.Zamestnanec)}.{NameOf(Data.tOsoba.RodneCislo)}", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Else
            lKumulativVykazSP.PrilohyVykazu.Sorting = triedenie
        End If


        XMLVpp.priloha = New Data.vpp2026.PrilohaType
        ' The index starts at 1 and grows by one per attachment. It is passed to
        ' PridajPrilohuVPPTrieda2026 together with each row.
        Dim prilohaIndexPom As Integer = 1

        For Each vykazZam As Data.tVykazSocPoistPrilNepravidelny In lKumulativVykazSP.PrilohyVykazu
            Dim zam As Data.vpp2026.PoistneZamestnancaType
            zam = PridajPrilohuVPPTrieda2026(vykazZam, prilohaIndexPom)
            ' The returned object is cast to the collection's element type before it is added.
            XMLVpp.priloha.poistneZamestnancov.Add(CType(zam, Data.vpp2026.PoistneZamestnancovTypePoistneZamestnanca))
            prilohaIndexPom += 1
        Next

        ' Uloženie XMLVpp ako XML súbor
        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(Data.vpp2026.VPPType))
        ' Maps the default namespace to the report schema and declares xsi, so the root element
        ' carries these declarations instead of generated prefixes.
        Dim namespaces As New System.Xml.Serialization.XmlSerializerNamespaces()
        namespaces.Add("", "http://socpoist.sk/xsd/vpp2026")
        namespaces.Add("xsi", "http://www.w3.org/2001/XMLSchema-instance")
        Dim xmlSettings As New System.Xml.XmlWriterSettings()

        ' Output is indented UTF-8 with an XML declaration.
        xmlSettings.Indent = True
        xmlSettings.Encoding = System.Text.Encoding.UTF8

        xmlSettings.OmitXmlDeclaration = False

        ' FileMode.Create overwrites any existing file at lCielovyXMLsubor. The Using blocks flush
        ' and close the writer and the stream before the file is read again below.
        Using fs As New System.IO.FileStream(lCielovyXMLsubor, System.IO.FileMode.Create)
            Using xmlWriter As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(fs, xmlSettings)
                ' Passing True writes the declaration with standalone set to yes.
                xmlWriter.WriteStartDocument(True)
                serializer.Serialize(xmlWriter, XMLVpp, namespaces)
            End Using
        End Using

        ' The FileInfo is created after the streams are closed, so it refers to the finished file.
        file = New System.IO.FileInfo(lCielovyXMLsubor)

        If file IsNot Nothing Then
            ' The file is handed to VytvorPrilohuZFileInfo together with the tSocPoistovna type
            ' before the commit. Whatever that call changes in uow is therefore saved by
            ' CommitChanges.
            VytvorPrilohuZFileInfo(CType(uow, Data.UnitOfWorkEcoSun), file, GetType(Data.tSocPoistovna),
                                   Nothing)
        End If


        uow.CommitChanges()

        If file IsNot Nothing Then
            ' The success row is added last; the window stays open and also shows any earlier
            ' warnings.
            infoList.PridajRiadok("Výkaz poistenia a príspevkov vytvorený.", lCielovyXMLsubor,
                                              Fw.Base.EnumObrazok.Ok)
        End If

    End Sub


End Class
End Namespace
